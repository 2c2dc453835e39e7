' Declares part of the FRM15ACTL form, which inherits FRM__CHIL. It holds six read-only integer
' properties, each returning one of the class's _P fields. It also holds the WithEvents fields for
' the form's toolbar items, filter inputs, checkboxes and tab pages. Outside callers can only read
' the property values, because none of them has a setter. Every control field is WithEvents, so
' handlers written with Handles clauses in other parts of the partial class attach to whichever
' control object the field currently holds.
Imports System.Math
Imports Bn__std.BLHelper
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports Bnveboll.VEBOLL
Imports Bnveboll
Imports Bnmgdocu.Documenti

Partial Public Class FRM15ACTL
  Inherits FRM__CHIL

#Region "Declarations private"

#Region "Declarations modules"
#Region "Declarations properties"
  ''' <summary>
  ''' Each value comes in a plain and an Ext form, and the two forms read two separate fields. No
  ''' getter combines the pair or checks it.
  ''' </summary>
  Public ReadOnly Property Moduli() As Integer                                         'Moduli acquisti
    Get
      Return Moduli_P
    End Get
  End Property
  Public ReadOnly Property ModuliExt() As Integer
    Get
      Return ModuliExt_P
    End Get
  End Property
  Public ReadOnly Property ModuliSup() As Integer                                      'Moduli acquisti e vendite
    Get
      Return ModuliSup_P
    End Get
  End Property
  Public ReadOnly Property ModuliSupExt() As Integer
    Get
      Return ModuliSupExt_P
    End Get
  End Property

  Public ReadOnly Property ModuliPtn() As Integer                                      'Moduli paghe
    Get
      Return ModuliPtn_P
    End Get
  End Property
  Public ReadOnly Property ModuliPtnExt() As Integer
    Get
      Return ModuliPtnExt_P
    End Get
  End Property

#End Region
#End Region

  ''' <summary>
  ''' The BarDockControl fields are the DevExpress dock areas for the form's top, bottom, left and
  ''' right edges.
  ''' </summary>
  Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl

  ''' <summary>
  ''' Assigning a new object to a WithEvents field detaches its Handles-bound handlers from the old
  ''' object and attaches them to the new one.
  ''' </summary>
  Public WithEvents tlbMain As SytaVan.NTSBar

  Public WithEvents tlbElabora As SytaVan.NTSBarButtonItem
  Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
  Public WithEvents tlbSbloccaMovimenti As SytaVan.NTSBarButtonItem
  ''' <summary>
  ''' This field is a menu item, while the neighbouring fields are button items and one sub-item.
  ''' </summary>
  Public WithEvents tlbEvidenziaDoc10Righe As SytaVan.NTSBarMenuItem
  Public WithEvents tlbControllaArticoli As SytaVan.NTSBarButtonItem
  Public WithEvents tlbMarcaArticoli As SytaVan.NTSBarButtonItem
  Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
  Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
  Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
  Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
  Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
  Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Public WithEvents fmFiltri As SytaVan.NTSGroupBox
  Public WithEvents lbStatus As SytaVan.NTSLabel
  ''' <summary>
  ''' The date inputs edDatini and edDatfin sit beside their labels, and those labels are separate
  ''' fields.
  ''' </summary>
  Public WithEvents edDatini As SytaVan.NTSTextBoxData
  Public WithEvents lbDatini As SytaVan.NTSLabel
  Public WithEvents edDatfin As SytaVan.NTSTextBoxData
  Public WithEvents lbDatfin As SytaVan.NTSLabel
  Public WithEvents lboxOperazioni As SytaVan.NTSListBox
  Public WithEvents lbTb_codmaga As SytaVan.NTSLabel
  ''' <summary>
  ''' These inputs are numeric text boxes, unlike the two date inputs above.
  ''' </summary>
  Public WithEvents edTb_codmaga As SytaVan.NTSTextBoxNum
  Public WithEvents edEt_tipobf As SytaVan.NTSTextBoxNum
  Public WithEvents lbet_tipobf As SytaVan.NTSLabel
  Public WithEvents lbXx_tipobf As SytaVan.NTSLabel
  Public WithEvents lbXx_codmaga As SytaVan.NTSLabel
  Public WithEvents ckOmettiNominativi As SytaVan.NTSCheckBox
  Public WithEvents ckAggiornaProgressivi As SytaVan.NTSCheckBox
  ''' <summary>
  ''' Within Namespace SytaVan the unqualified type names resolve to the SytaVan controls, so they
  ''' are the same types as the qualified declarations.
  ''' </summary>
  Public WithEvents ckDefinitiva As NTSCheckBox
  Public WithEvents SolnonexPanel1 As NTSPanel
  Public WithEvents ckOperazioniAnonime As SytaVan.NTSCheckBox
  Public WithEvents pnStampaRegistro As SytaVan.NTSPanel
  ''' <summary>
  ''' The suffixes 0 and 1 number the two print-type choices, which are separate radio button
  ''' fields.
  ''' </summary>
  Public WithEvents opTipoStampa1 As SytaVan.NTSRadioButton
  Public WithEvents opTipoStampa0 As SytaVan.NTSRadioButton
  Public WithEvents lbTipoStampa As SytaVan.NTSLabel
  Public WithEvents cbTipoDeposito As SytaVan.NTSComboBox
  Public WithEvents lbTipoDeposito As SytaVan.NTSLabel
  ''' <summary>
  ''' tpStampaRegistro and tpGeneraFile are the tab pages declared for tcAccise, and
  ''' pnStampaRegistro and pnGeneraFile are the panels declared with them.
  ''' </summary>
  Public WithEvents tcAccise As SytaVan.NTSTabControl
  Public WithEvents tpStampaRegistro As SytaVan.NTSTabPage
  Public WithEvents lbRegistroKerosene As SytaVan.NTSLabel
  Public WithEvents lbRegistroGasolioAgricolo As SytaVan.NTSLabel
  Public WithEvents lbRegistroGasolioAuto As SytaVan.NTSLabel
  Public WithEvents tpGeneraFile As SytaVan.NTSTabPage
  Public WithEvents pnGeneraFile As SytaVan.NTSPanel
  ''' <summary>
  ''' The three print buttons are separate fields, so they need either one handler each or one
  ''' handler whose Handles clause lists all three.
  ''' </summary>
  Public WithEvents cmdStampaRegistro3 As SytaVan.NTSButton
  Public WithEvents cmdStampaRegistro2 As SytaVan.NTSButton
  Public WithEvents cmdStampaRegistro1 As SytaVan.NTSButton
  ''' <summary>
  ''' Each quantity field is named for a product, a direction (Carico or Scarico) and a unit (KG or
  ''' LT). Because these are declared unqualified, they resolve to the same SytaVan types as the
  ''' qualified fields.
  ''' </summary>
  Public WithEvents edGasolioRiscaldamentoScaricoLT As NTSTextBoxNum
  Public WithEvents edGasolioRiscaldamentoScaricoKG As NTSTextBoxNum
  Public WithEvents lbArticoloGasolioRiscaldamento As NTSLabel
  Public WithEvents edGasolioAutotrazioneScaricoLT As NTSTextBoxNum
  Public WithEvents edGasolioAutotrazioneScaricoKG As NTSTextBoxNum
  Public WithEvents edGasolioAutotrazioneCaricoLT As NTSTextBoxNum
  Public WithEvents edGasolioAutotrazioneCaricoKG As NTSTextBoxNum
  Public WithEvents lbArticoloGasolioAutotrazione As NTSLabel
  Public WithEvents edGasolioAgricoloScaricoLT As NTSTextBoxNum
  Public WithEvents edGasolioAgricoloScaricoKG As NTSTextBoxNum
  Public WithEvents edGasolioAgricoloCaricoLT As NTSTextBoxNum
#End Region

End Class
