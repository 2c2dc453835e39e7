/*
 * Exposes the form's oCleGnbf as a CLFVEGNBF through a cached property.
 */
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace SytaVan
{
	public class FROVEGNBF : FRMVEGNBF
	{
		public CLFVEGNBF _oClfGnbf;

		public FROVEGNBF()
		{
		}

		public CLFVEGNBF oClfGnbf
		{
			get
			{
				if (_oClfGnbf == null)
				{
					// The cast runs on first read only and throws if oCleGnbf is another type.
					_oClfGnbf = (CLFVEGNBF)this.oCleGnbf;
				}
				return _oClfGnbf;
			}
			set
			{
				_oClfGnbf = value;
			}
		}

		public override void GestisciEventiEntity(object sender, ref NTSEventArgs e)
		{
			base.GestisciEventiEntity(RuntimeHelpers.GetObjectValue(sender), ref e);
		}
	}
}
