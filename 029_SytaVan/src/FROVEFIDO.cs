/*
 * Extends the FRMVEFIDO form by adding three columns to its grvSedoc grid, captioned "Numero
 * DRAFT", "Numero D.A." and "Numero CMR" and bound to the fields tm_hhdaa, tm_hhda and
 * tm_hhCMRNumero. InitializeComponent builds the columns after the base setup has run.
 * InitControls then passes each caption through oApp.Tr and sets the column parameters.
 * InitializeComponent must run before InitControls, because InitControls calls methods on the
 * column objects and they stay null until then.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace SytaVan
{
	public class FROVEFIDO : FRMVEFIDO
	{
		[CompilerGenerated]
		[AccessedThroughProperty("edhhDAA")]
		private NTSTextBoxStr _edhhDAA;

		[CompilerGenerated]
		[AccessedThroughProperty("lbhhDAA")]
		private NTSLabel _lbhhDAA;

		[CompilerGenerated]
		[AccessedThroughProperty("edhhDA")]
		private NTSTextBoxStr _edhhDA;

		[CompilerGenerated]
		[AccessedThroughProperty("lbhhDA")]
		private NTSLabel _lbhhDA;

		[CompilerGenerated]
		[AccessedThroughProperty("edhhCMRNumero")]
		private NTSTextBoxStr _edhhCMRNumero;

		[CompilerGenerated]
		[AccessedThroughProperty("lbhhCMRNumero")]
		private NTSLabel _lbhhCMRNumero;

		/// <summary>
		/// Holds the three added grid columns, which stay null until InitializeComponent creates
		/// them.
		/// </summary>
		[CompilerGenerated]
		[AccessedThroughProperty("tm_hhdaa")]
		private NTSGridColumn _tm_hhdaa;

		[CompilerGenerated]
		[AccessedThroughProperty("tm_hhda")]
		private NTSGridColumn _tm_hhda;

		[CompilerGenerated]
		[AccessedThroughProperty("tm_hhCMRNumero")]
		private NTSGridColumn _tm_hhCMRNumero;
		public virtual NTSTextBoxStr edhhDAA
		{
			[CompilerGenerated]
			get
			{
				return _edhhDAA;
			}
			// Synchronized makes each setter call hold a lock on the form instance, so concurrent
			// assignments to one form run one at a time.
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_edhhDAA = value;
			}
		}

		public virtual NTSLabel lbhhDAA
		{
			[CompilerGenerated]
			get
			{
				return _lbhhDAA;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_lbhhDAA = value;
			}
		}

		public virtual NTSTextBoxStr edhhDA
		{
			[CompilerGenerated]
			get
			{
				return _edhhDA;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_edhhDA = value;
			}
		}

		public virtual NTSLabel lbhhDA
		{
			[CompilerGenerated]
			get
			{
				return _lbhhDA;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_lbhhDA = value;
			}
		}

		public virtual NTSTextBoxStr edhhCMRNumero
		{
			[CompilerGenerated]
			get
			{
				return _edhhCMRNumero;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_edhhCMRNumero = value;
			}
		}

		public virtual NTSLabel lbhhCMRNumero
		{
			[CompilerGenerated]
			get
			{
				return _lbhhCMRNumero;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_lbhhCMRNumero = value;
			}
		}

		public virtual NTSGridColumn tm_hhdaa
		{
			[CompilerGenerated]
			get
			{
				return _tm_hhdaa;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tm_hhdaa = value;
			}
		}

		public virtual NTSGridColumn tm_hhda
		{
			[CompilerGenerated]
			get
			{
				return _tm_hhda;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tm_hhda = value;
			}
		}

		public virtual NTSGridColumn tm_hhCMRNumero
		{
			[CompilerGenerated]
			get
			{
				return _tm_hhCMRNumero;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tm_hhCMRNumero = value;
			}
		}

		public FROVEFIDO()
		{
		}

		/// <summary>
		/// Base setup runs first, then the three columns are created, given fixed field names and
		/// sort support, and added to grvSedoc at visible indexes 28, 29 and 30, after any columns
		/// the base form placed before them.
		/// </summary>
		public override void InitializeComponent()
		{
			base.InitializeComponent();
			tm_hhdaa = new NTSGridColumn();
			tm_hhda = new NTSGridColumn();
			tm_hhCMRNumero = new NTSGridColumn();
			tm_hhdaa.AppearanceCell.Options.UseBackColor = true;
			tm_hhdaa.AppearanceCell.Options.UseTextOptions = true;
			tm_hhdaa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
			tm_hhdaa.Caption = "Numero DRAFT";
			tm_hhdaa.Enabled = true;
			tm_hhdaa.FieldName = "tm_hhdaa";
			tm_hhdaa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText;
			tm_hhdaa.Name = "tm_hhdaa";
			tm_hhdaa.NTSRepositoryComboBox = null;
			tm_hhdaa.NTSRepositoryItemCheck = null;
			tm_hhdaa.NTSRepositoryItemText = null;
			tm_hhdaa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
			tm_hhdaa.Visible = true;
			tm_hhdaa.VisibleIndex = 28;
			tm_hhda.AppearanceCell.Options.UseBackColor = true;
			tm_hhda.AppearanceCell.Options.UseTextOptions = true;
			tm_hhda.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
			tm_hhda.Caption = "Numero D.A.";
			tm_hhda.Enabled = true;
			tm_hhda.FieldName = "tm_hhda";
			tm_hhda.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText;
			tm_hhda.Name = "tm_hhda";
			tm_hhda.NTSRepositoryComboBox = null;
			tm_hhda.NTSRepositoryItemCheck = null;
			tm_hhda.NTSRepositoryItemText = null;
			tm_hhda.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
			tm_hhda.Visible = true;
			tm_hhda.VisibleIndex = 29;
			tm_hhCMRNumero.AppearanceCell.Options.UseBackColor = true;
			tm_hhCMRNumero.AppearanceCell.Options.UseTextOptions = true;
			tm_hhCMRNumero.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
			tm_hhCMRNumero.Caption = "Numero CMR";
			tm_hhCMRNumero.Enabled = true;
			tm_hhCMRNumero.FieldName = "tm_hhCMRNumero";
			tm_hhCMRNumero.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText;
			tm_hhCMRNumero.Name = "tm_hhCMRNumero";
			tm_hhCMRNumero.NTSRepositoryComboBox = null;
			tm_hhCMRNumero.NTSRepositoryItemCheck = null;
			tm_hhCMRNumero.NTSRepositoryItemText = null;
			tm_hhCMRNumero.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
			tm_hhCMRNumero.Visible = true;
			tm_hhCMRNumero.VisibleIndex = 30;
			grvSedoc.Columns.Add(tm_hhdaa);
			grvSedoc.Columns.Add(tm_hhda);
			grvSedoc.Columns.Add(tm_hhCMRNumero);
		}

		public override void InitControls()
		{
			base.InitControls();
			Control form = this;
			// The call with false here and the call with true after the try block bracket all
			// column setup.
			base.InitControlsBeginEndInit(ref form, false);
			object self;
			try
			{
				// self is passed by ref, so the call may replace it. It is reset to this before
				// each call so that every translation gets the form itself.
				self = this;
				// Each caption goes through oApp.Tr with its own numeric key and the same text
				// already set as Caption in InitializeComponent.
				tm_hhdaa.NTSSetParamSTR(ref oMenu, oApp.Tr(ref self, 129055174941790376L, "Numero DRAFT"), 0, true);
				self = this;
				tm_hhda.NTSSetParamSTR(ref oMenu, oApp.Tr(ref self, 129055174941790377L, "Numero D.A."), 0, true);
				self = this;
				tm_hhCMRNumero.NTSSetParamSTR(ref oMenu, oApp.Tr(ref self, 129055174941790379L, "Numero CMR"), 0, true);
			}
			catch (Exception ex)
			{
				// An exception stops the remaining column calls and is passed to CLN__STD.GestErr
				// with the form, then swallowed, so InitControls still returns normally.
				ProjectData.SetProjectError(ex);
				self = this;
				CLN__STD.GestErr(ex, ref self, "");
				ProjectData.ClearProjectError();
			}
			// This closing call runs whether or not setup failed, since the catch never rethrows.
			form = this;
			base.InitControlsBeginEndInit(ref form, true);
		}
	}
}
