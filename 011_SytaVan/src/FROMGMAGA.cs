/*
 * Adds a "Codice ICQRF" column, bound to field tb_hhcodiceicqrf, to the inherited grvMaga grid. It
 * also exposes the inherited oCleMaga as a cached CLFMGMAGA. InitializeComponent creates the
 * column, and InitControls then configures it with a translated caption. InitControls therefore
 * depends on InitializeComponent having run first, because until then the column field is null.
 */
namespace SytaVan
{
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using DevExpress.Utils;
    using DevExpress.XtraEditors;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Base;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using SytaVan.My;

    /// <summary> 
    /// Nome modulo		: FROMGMAGA
    /// </summary>
    public class FROMGMAGA : FRMMGMAGA
    {

      #region D I C H I A R A Z I O N E   V A R I A B I L I
      #region Oggetti

        public CLFMGMAGA _oClfMaga;
        [DebuggerBrowsable(DebuggerBrowsableState.Never)]
        [AccessedThroughProperty("tb_hhcodiceicqrf")]
        private NTSGridColumn _tb_hhcodiceicqrf;

      #endregion
      #endregion

      #region Public

        public CLFMGMAGA oClfMaga
        {
            get
            {
                // Same lazy pattern as the business class: the cast happens once, and a
                // setter-assigned value is never overwritten.
                if (_oClfMaga == null)
                    _oClfMaga = (CLFMGMAGA)oCleMaga;
                return _oClfMaga;
            }

            set => _oClfMaga = value;
        }

        public FROMGMAGA() : base()
        {
        }

      #endregion

      #region MprotectedDotNET


        public virtual NTSGridColumn tb_hhcodiceicqrf
        {
            get => _tb_hhcodiceicqrf;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _tb_hhcodiceicqrf = value;
        }

        public override void InitializeComponent()
        {
            base.InitializeComponent();
            this.tb_hhcodiceicqrf = new NTSGridColumn();
            this.tb_hhcodiceicqrf.AppearanceCell.Options.UseBackColor = true;
            this.tb_hhcodiceicqrf.AppearanceCell.Options.UseTextOptions = true;
            this.tb_hhcodiceicqrf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.tb_hhcodiceicqrf.Caption = "Codice ICQRF";
            this.tb_hhcodiceicqrf.Enabled = true;
            this.tb_hhcodiceicqrf.FieldName = "tb_hhcodiceicqrf";
            this.tb_hhcodiceicqrf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText;
            this.tb_hhcodiceicqrf.Name = "tb_hhcodiceicqrf";
            this.tb_hhcodiceicqrf.NTSRepositoryComboBox = null;
            this.tb_hhcodiceicqrf.NTSRepositoryItemCheck = null;
            this.tb_hhcodiceicqrf.NTSRepositoryItemMemo = null;
            this.tb_hhcodiceicqrf.NTSRepositoryItemText = null;
            this.tb_hhcodiceicqrf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False;
            this.tb_hhcodiceicqrf.OptionsFilter.AllowFilter = false;
            this.tb_hhcodiceicqrf.Visible = true;
            this.tb_hhcodiceicqrf.VisibleIndex = 225;
            this.grvMaga.Columns.Add(this.tb_hhcodiceicqrf);
        }

        public override void InitControls()
        {
            base.InitControls();
            object self = this;
            this.tb_hhcodiceicqrf.NTSSetParamSTR(ref this.oMenu, this.oApp.Tr(ref self, 129048476271931458L, "Codice ICQRF"), 10, true);
        }

      #endregion
    }

}
