namespace SytaVan
{
    using SytaVan.My;

    /// <summary> 
    /// Classe                     : CLHMGMAGA
    /// Descrizione                : Possibili personalizzazioni su anagrafe articoli 
    /// </summary>
    public class CLHMGMAGA : CLDMGMAGA
    {

      #region Public

        /// <summary>
        /// Adds no behaviour yet; it exists so CLFMGMAGA can reach it through oClhMaga.
        /// </summary>
        public CLHMGMAGA() : base()
        {
        }

      #endregion
    }

}
