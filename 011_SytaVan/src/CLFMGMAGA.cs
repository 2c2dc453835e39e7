/*
 * Exposes the inherited oCldMaga object as a CLHMGMAGA. The cast result is cached in _oClhMaga so
 * callers do not recast it on each access.
 */
namespace SytaVan
{
    using Microsoft.VisualBasic.CompilerServices;
    using SytaVan.My;

    /// <summary> 
    /// Classe                     : CLFMGMAGA
    /// Descrizione                : Possibili personalizzazioni su anagrafe articoli 
    /// </summary>
    public class CLFMGMAGA : CLEMGMAGA
    {
        
        public CLHMGMAGA _oClhMaga;

      #region Public

        public CLFMGMAGA() : base()
        {
        }

        public CLHMGMAGA oClhMaga
        {
            get
            {
                // The cast runs only while the field is null, so a value assigned through the
                // setter is kept. A null oCldMaga leaves the field null, so the cast is retried on
                // the next read.
                if (_oClhMaga == null)
                    _oClhMaga = (CLHMGMAGA)oCldMaga;
                return _oClhMaga;
            }

            set => _oClhMaga = value;
        }

      #endregion
    }

}
