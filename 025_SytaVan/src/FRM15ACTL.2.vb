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
  ''' Callers can only read this value; it is held in Moduli_P, so any change has to be made through
  ''' that field inside the class.
  ''' </summary>
  Public ReadOnly Property Moduli() As Integer                                         'Moduli acquisti
    Get
      Return Moduli_P
    End Get
  End Property
  ''' <summary>
  ''' Kept apart from Moduli and backed by its own field, ModuliExt_P, so the two values can differ
  ''' and neither overrides the other.
  ''' </summary>
  Public ReadOnly Property ModuliExt() As Integer
    Get
      Return ModuliExt_P
    End Get
  End Property
  ''' <summary>
  ''' Backed by ModuliSup_P with the same read-only rule; it is not computed from Moduli or
  ''' ModuliExt.
  ''' </summary>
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

  ''' <summary>
  ''' Backed by ModuliPtn_P, and ModuliPtnExt below by its own field; the pair follows the same
  ''' read-only rule as the others.
  ''' </summary>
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
  ''' Declared WithEvents so Handles clauses can attach to these controls; assigning a new instance
  ''' moves those handlers to it and detaches them from the old one.
  ''' </summary>
  Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl

  Public WithEvents tlbMain As SytaVan.SOLNONEXBar

  Public WithEvents tlbElabora As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbStrumenti As SytaVan.SOLNONEXBarSubItem
  Public WithEvents tlbSbloccaMovimenti As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbEvidenziaDoc10Righe As SytaVan.SOLNONEXBarMenuItem
  Public WithEvents tlbControllaArticoli As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbMarcaArticoli As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbStampa As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbStampaVideo As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbGuida As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbEsci As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents tlbZoom As SytaVan.SOLNONEXBarButtonItem
  Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Public WithEvents fmFiltri As SytaVan.SOLNONEXGroupBox
  Public WithEvents lbStatus As SytaVan.SOLNONEXLabel
  Public WithEvents edDatini As SytaVan.SOLNONEXTextBoxData
  Public WithEvents lbDatini As SytaVan.SOLNONEXLabel
  Public WithEvents edDatfin As SytaVan.SOLNONEXTextBoxData
  Public WithEvents lbDatfin As SytaVan.SOLNONEXLabel
  Public WithEvents lboxOperazioni As SytaVan.SOLNONEXListBox
  Public WithEvents lbTb_codmaga As SytaVan.SOLNONEXLabel
  Public WithEvents edTb_codmaga As SytaVan.SOLNONEXTextBoxNum
  Public WithEvents edEt_tipobf As SytaVan.SOLNONEXTextBoxNum
  Public WithEvents lbet_tipobf As SytaVan.SOLNONEXLabel
  Public WithEvents lbXx_tipobf As SytaVan.SOLNONEXLabel
  Public WithEvents lbXx_codmaga As SytaVan.SOLNONEXLabel
  Public WithEvents ckOmettiNominativi As SytaVan.SOLNONEXCheckBox
  Public WithEvents ckAggiornaProgressivi As SytaVan.SOLNONEXCheckBox
  ''' <summary>
  ''' Within Namespace SytaVan the unqualified type names resolve to the SytaVan controls, so they
  ''' are the same types as the qualified declarations.
  ''' </summary>
  Public WithEvents ckDefinitiva As SOLNONEXCheckBox
  Public WithEvents SolnonexPanel1 As SOLNONEXPanel
  Public WithEvents ckOperazioniAnonime As SytaVan.SOLNONEXCheckBox
  Public WithEvents pnStampaRegistro As SytaVan.SOLNONEXPanel
  Public WithEvents opTipoStampa1 As SytaVan.SOLNONEXRadioButton
  Public WithEvents opTipoStampa0 As SytaVan.SOLNONEXRadioButton
  Public WithEvents lbTipoStampa As SytaVan.SOLNONEXLabel
  Public WithEvents cbTipoDeposito As SytaVan.SOLNONEXComboBox
  Public WithEvents lbTipoDeposito As SytaVan.SOLNONEXLabel
  Public WithEvents tcAccise As SytaVan.SOLNONEXTabControl
  Public WithEvents tpStampaRegistro As SytaVan.SOLNONEXTabPage
  Public WithEvents lbRegistroKerosene As SytaVan.SOLNONEXLabel
  Public WithEvents lbRegistroGasolioAgricolo As SytaVan.SOLNONEXLabel
  Public WithEvents lbRegistroGasolioAuto As SytaVan.SOLNONEXLabel
  Public WithEvents tpGeneraFile As SytaVan.SOLNONEXTabPage
  Public WithEvents pnGeneraFile As SytaVan.SOLNONEXPanel
  Public WithEvents cmdStampaRegistro3 As SytaVan.SOLNONEXButton
  Public WithEvents cmdStampaRegistro2 As SytaVan.SOLNONEXButton
  Public WithEvents cmdStampaRegistro1 As SytaVan.SOLNONEXButton
  Public WithEvents edGasolioRiscaldamentoScaricoLT As SOLNONEXTextBoxNum
  Public WithEvents edGasolioRiscaldamentoScaricoKG As SOLNONEXTextBoxNum
  Public WithEvents lbArticoloGasolioRiscaldamento As SOLNONEXLabel
  Public WithEvents edGasolioAutotrazioneScaricoLT As SOLNONEXTextBoxNum
  Public WithEvents edGasolioAutotrazioneScaricoKG As SOLNONEXTextBoxNum
  Public WithEvents edGasolioAutotrazioneCaricoLT As SOLNONEXTextBoxNum
  Public WithEvents edGasolioAutotrazioneCaricoKG As SOLNONEXTextBoxNum
  Public WithEvents lbArticoloGasolioAutotrazione As SOLNONEXLabel
  Public WithEvents edGasolioAgricoloScaricoLT As SOLNONEXTextBoxNum
  Public WithEvents edGasolioAgricoloScaricoKG As SOLNONEXTextBoxNum
  Public WithEvents edGasolioAgricoloCaricoLT As SOLNONEXTextBoxNum
#End Region

End Class
