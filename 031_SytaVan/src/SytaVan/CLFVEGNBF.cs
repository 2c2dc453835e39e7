/*
 * Extends the base class to copy extra columns and handle one extra entity event. SettaTestata and
 * ScriviRigaDocDaNotaPre_Pers each run the base version first and do their own work only when it
 * returns true. SettaTestata copies twelve tm_ values into the first row of oCleBoll.dttET.
 * ScriviRigaDocDaNotaPre_Pers fetches the MOVPRB row for dtrOld through oCldGnbf and copies
 * seventeen mm_ values into dtrNew. GestisciEventiEntityBoll deletes one dttEC row when an
 * ELIMINACAU code arrives. Any exception goes to CLN__STD.GestErr, and the two bool methods then
 * return false.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Runtime.CompilerServices;

namespace SytaVan
{
	public class CLFVEGNBF : CLEVEGNBF
	{
		public CLFVEGNBF()
		{
		}

		public override bool SettaTestata(DataRow dtrNotaPre)
		{
			bool settaTestata = base.SettaTestata(dtrNotaPre);
			if (settaTestata)
			{
				try
				{
					// Only row 0 of dttET is written. If the table is empty, the
					// IndexOutOfRangeException is caught and the method returns false.
					oCleBoll.dttET.Rows[0]["et_codhhtd"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_codhhtd"]);
					oCleBoll.dttET.Rows[0]["et_hhdaa"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhdaa"]);
					oCleBoll.dttET.Rows[0]["et_hhstaracc"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhstaracc"]);
					oCleBoll.dttET.Rows[0]["et_hhevasione"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhevasione"]);
					oCleBoll.dttET.Rows[0]["et_hhDA"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhDA"]);
					oCleBoll.dttET.Rows[0]["et_hhDAMezzo"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhDAMezzo"]);
					oCleBoll.dttET.Rows[0]["et_hhDATarga"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhDATarga"]);
					oCleBoll.dttET.Rows[0]["et_hhDACond"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhDACond"]);
					oCleBoll.dttET.Rows[0]["et_hhDAIndir"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhDAIndir"]);
					oCleBoll.dttET.Rows[0]["et_hhCMRNumero"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhCMRNumero"]);
					oCleBoll.dttET.Rows[0]["et_hhCMRMotrice"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhCMRMotrice"]);
					oCleBoll.dttET.Rows[0]["et_hhCMRRimorchio"] = RuntimeHelpers.GetObjectValue(dtrNotaPre["tm_hhCMRRimorchio"]);
					settaTestata = true;
				}
				catch (Exception exc)
				{
					// Sets the Visual Basic Err state for the caught exception, then clears it
					// once GestErr has handled it.
					ProjectData.SetProjectError(exc);
					object self = this;
					CLN__STD.GestErr(exc, ref self, "");
					settaTestata = false;
					ProjectData.ClearProjectError();
				}
			}
			return settaTestata;
		}

		public override bool ScriviRigaDocDaNotaPre_Pers(ref DataRow dtrNew, ref DataRow dtrOld)
		{
			bool scriviRigaDocDaNotaPre_Pers = base.ScriviRigaDocDaNotaPre_Pers(ref dtrNew, ref dtrOld);
			if (scriviRigaDocDaNotaPre_Pers)
			{
				try
				{
					DataTable dttTmp = null;
					// The cast throws if oCldGnbf is not a CLHVEGNBF, so the method returns false.
					// dtrOld must carry the mm_anno, mm_serie, mm_numdoc and mm_riga values that
					// GetRiga uses as its key.
					if (((CLHVEGNBF)oCldGnbf).GetRiga(strDittaCorrente, dtrOld, ref dttTmp))
					{
						// A missing match (0 rows) or an ambiguous one (2 or more) returns false,
						// and dtrNew keeps whatever the base call wrote.
						if (dttTmp.Rows.Count == 1)
						{
							dtrNew["ec_codhhcn"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_codhhcn"]);
							dtrNew["ec_hhdescont"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhdescont"]);
							dtrNew["ec_hhdisbase"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhdisbase"]);
							dtrNew["ec_hhstarmaf"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarmaf"]);
							dtrNew["ec_hhcalo"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhcalo"]);
							dtrNew["ec_hhstarimb"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarimb"]);
							dtrNew["ec_hhvasca"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhvasca"]);
							dtrNew["ec_hhcapacita"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhcapacita"]);
							dtrNew["ec_hhstarmaf2"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarmaf2"]);
							dtrNew["ec_hhcuvee"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhcuvee"]);
							dtrNew["ec_hhstarfriz"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarfriz"]);
							dtrNew["ec_hhstarspum"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarspum"]);
							dtrNew["ec_hhstarmcr"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhstarmcr"]);
							dtrNew["ec_hhnatcolli"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhnatcolli"]);
							dtrNew["ec_hhmanip"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhmanip"]);
							dtrNew["ec_hhzonavit"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhzonavit"]);
							dtrNew["ec_hhparmcr"] = RuntimeHelpers.GetObjectValue(dttTmp.Rows[0]["mm_hhparmcr"]);
							scriviRigaDocDaNotaPre_Pers = true;
						}
						else
						{
							scriviRigaDocDaNotaPre_Pers = false;
						}
					}
					else
					{
						scriviRigaDocDaNotaPre_Pers = false;
					}
				}
				catch (Exception exc)
				{
					ProjectData.SetProjectError(exc);
					object self = this;
					CLN__STD.GestErr(exc, ref self, "");
					scriviRigaDocDaNotaPre_Pers = false;
					ProjectData.ClearProjectError();
				}
			}
			return scriviRigaDocDaNotaPre_Pers;
		}

		public override void GestisciEventiEntityBoll(object sender, ref NTSEventArgs e)
		{
			try
			{
				// Integer overflow in the index arithmetic below throws OverflowException instead
				// of wrapping.
				checked
				{
					base.GestisciEventiEntityBoll(RuntimeHelpers.GetObjectValue(sender), ref e);
					// Guards Substring(0, 10) below; a shorter trimmed event type cannot carry the
					// code. Individual parts shorter than 10 characters are skipped in the loop
					// below.
					if (e.TipoEvento.Trim().Length < 10)
					{
						return;
					}
					// Each part is tested on its own. For example, "XYZABCDEFG|ELIMINACAU1"
					// matches through its second part.
					string[] codici = e.TipoEvento.Split(new char[] { '|' });
					string[] parti;
					int ultimoCodice = codici.Length - 1;
					for (int i = 0; i <= ultimoCodice; i++)
					{
						if (codici[i].Length >= 10 && Operators.CompareString(codici[i].Substring(0, 10), "ELIMINACAU", false) == 0)
						{
							// The message must split into exactly two parts, such as "5|x". Only
							// the first part, the ec_riga to delete (5 here), is read.
							parti = e.Message.Split(new char[] { '|' });
							if (parti.Length == 2)
							{
								int riga = CLN__STD.NTSCInt(parti[0]);
								int ultimaRiga = oCleBoll.dttEC.Rows.Count - 1;
								for (int j = 0; j <= ultimaRiga; j++)
								{
									if (CLN__STD.NTSCInt(RuntimeHelpers.GetObjectValue(oCleBoll.dttEC.Rows[j]["ec_riga"])) == riga)
									{
										// Deletion is vetoed when CorpoTestPreCancella returns
										// false. The loop stops in both cases, so at most the
										// first row with that ec_riga is removed.
										if (!oCleBoll.CorpoTestPreCancella(j))
										{
											break;
										}
										oCleBoll.dttEC.Rows[j].Delete();
										// AcceptChanges removes the deleted row from the table at
										// once. It also commits every other pending change in
										// dttEC. Breaking straight after means the shifted indexes
										// are never read.
										oCleBoll.dttEC.AcceptChanges();
										break;
									}
								}
							}
						}
					}
				}
			}
			catch (Exception exc)
			{
				ProjectData.SetProjectError(exc);
				object self = this;
				CLN__STD.GestErr(exc, ref self, "");
				ProjectData.ClearProjectError();
			}
		}
	}
}
