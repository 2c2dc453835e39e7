' Declares a child form's fields and read-only settings, building on the shared base form
' FRM__CHIL. Six private integers back six read-only properties one to one, so callers can read
' these values but cannot set them through the properties. The form also exposes public data
' fields (an entity object, a DataSet, two BindingSources and call parameters) alongside many
' WithEvents controls: toolbar buttons, dock controls, panels, group boxes, labels, text boxes and
' a combo box. Dispose releases the designer component container before handing off to the base
' form.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Math
Imports BnMgDocu
Imports SytaVan.CLN__STD
Imports SytaVan.CLU__STR

Partial Public Class FRM15CONF
  Inherits SytaVan.FRM__CHIL

  ''' <summary>
  ''' Moduli_P starts at 512 and the other five fields start at 0; the code here only reads them,
  ''' through the matching properties below.
  ''' </summary>
  Private Moduli_P As Integer = 512
  Private ModuliExt_P As Integer = 0
  Private ModuliSup_P As Integer = 0
  Private ModuliSupExt_P As Integer = 0
  Private ModuliPtn_P As Integer = 0
  Private ModuliPtnExt_P As Integer = 0

  ''' <summary>
  ''' The constructor body is empty, so only the base class constructor, which Visual Basic calls
  ''' implicitly, runs when the form is created.
  ''' </summary>
  Public Sub New()
  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The container is released only on an explicit Dispose (disposing True), not on a finalizer
    ' pass. The Nothing check covers the case where no component container was ever created.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    ' The base form's Dispose runs last in both the explicit and finalizer paths, so it cleans up
    ' its own resources after this class has done its part.
    MyBase.Dispose(disposing)
  End Sub

  ''' <summary>
  ''' Assigning to the property name inside the getter sets its return value. Overloads hides only a
  ''' same-signature base member, if one exists, rather than every base member with this name.
  ''' </summary>
  Public Overloads ReadOnly Property Moduli() As Integer
    Get
      Moduli = Moduli_P
    End Get
  End Property

  Public Overloads ReadOnly Property ModuliExt() As Integer
    Get
      ModuliExt = ModuliExt_P
    End Get
  End Property

  Public Overloads ReadOnly Property ModuliSup() As Integer
    Get
      ModuliSup = ModuliSup_P
    End Get
  End Property

  Public Overloads ReadOnly Property ModuliSupExt() As Integer
    Get
      ModuliSupExt = ModuliSupExt_P
    End Get
  End Property

  Public Overloads ReadOnly Property ModuliPtn() As Integer
    Get
      ModuliPtn = ModuliPtn_P
    End Get
  End Property

  Public Overloads ReadOnly Property ModuliPtnExt() As Integer
    Get
      ModuliPtnExt = ModuliPtnExt_P
    End Get
  End Property

  ''' <summary>
  ''' Declaring controls WithEvents lets Handles clauses attach to them; assigning a new control to
  ''' one of these fields moves those handlers to the new instance.
  ''' </summary>
  Public WithEvents fmDocumentoGenerato As NTSGroupBox
  Public WithEvents edcu_rifanno As NTSTextBoxNum
  Public WithEvents edcu_rifserie As NTSTextBoxStr
  Public WithEvents NtsLabel4 As NTSLabel
  Public WithEvents NtsLabel1 As NTSLabel
  Friend WithEvents edcu_riftipork As NTSTextBoxStr
  Friend WithEvents NtsLabel2 As NTSLabel
  Friend WithEvents edcu_rifnumdoc As NTSTextBoxNum
  Friend WithEvents NtsLabel3 As NTSLabel

  ''' <summary>
  ''' dcConf and dcConfSocio are created along with the form, while oCleConf, dsConf and oCallParams
  ''' start as Nothing and must be assigned before anything uses them.
  ''' </summary>
  Public oCleConf As CLE15CONF
  Public dsConf As DataSet
  Public dcConf As New BindingSource
  Public dcConfSocio As New BindingSource
  Public oCallParams As CLE__CLDP

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' These fields hold the toolbar, its buttons and the four dock controls that the bar manager
  ''' places around the form's edges.
  ''' </summary>
  Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
  Friend WithEvents tlbMain As SytaVan.NTSBar
  Friend WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbZoom As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbStampa As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbGuida As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbEsci As SytaVan.NTSBarButtonItem
  Friend WithEvents tlbPesoBilancia As SytaVan.NTSBarButtonItem
  Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
  Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
  Friend WithEvents NtsBarManager1 As SytaVan.NTSBarManager
  Friend WithEvents pnTestata As SytaVan.NTSPanel
  Friend WithEvents pnEstremiConferimento As SytaVan.NTSPanel
  Friend WithEvents pnCentral As SytaVan.NTSPanel
  Friend WithEvents fmRegistrazione As SytaVan.NTSGroupBox
  Friend WithEvents fmDocumento As SytaVan.NTSGroupBox
  Friend WithEvents fmPeso As SytaVan.NTSGroupBox
  Friend WithEvents fmSituazioneSocio As SytaVan.NTSGroupBox
  Friend WithEvents fmTestata As SytaVan.NTSGroupBox
  Friend WithEvents fmRiepilogoSocio As SytaVan.NTSGroupBox
  Friend WithEvents fmBilancia As SytaVan.NTSGroupBox
  Friend WithEvents lbcu_datareg As SytaVan.NTSLabel
  Friend WithEvents lbcu_numreg As SytaVan.NTSLabel
  Friend WithEvents lbcu_anno As SytaVan.NTSLabel
  Friend WithEvents lbxx_codart As SytaVan.NTSLabel
  Friend WithEvents lbxx_conto As SytaVan.NTSLabel
  Friend WithEvents lbcu_codart As SytaVan.NTSLabel
  Friend WithEvents lbcu_conto As SytaVan.NTSLabel
  Friend WithEvents lbcu_centro As SytaVan.NTSLabel
  Friend WithEvents edcu_codart As SytaVan.NTSTextBoxStr
  Friend WithEvents lbcu_datadoc As SytaVan.NTSLabel
  Friend WithEvents edcu_datadoc As SytaVan.NTSTextBoxData
  Friend WithEvents lbcu_numdoc As SytaVan.NTSLabel
  Friend WithEvents edcu_numdoc As SytaVan.NTSTextBoxNum
  Friend WithEvents lbcu_tipodoc As SytaVan.NTSLabel
  Friend WithEvents edcu_tipodoc As SytaVan.NTSTextBoxStr
  Friend WithEvents lbcu_netto As SytaVan.NTSLabel
  Friend WithEvents lbcu_tara As SytaVan.NTSLabel
  Friend WithEvents lbcu_lordo As SytaVan.NTSLabel
  Friend WithEvents lbcu_gradouva As SytaVan.NTSLabel
  Friend WithEvents edcu_gradouva As SytaVan.NTSTextBoxNum
  Friend WithEvents lbcu_qualitauva As SytaVan.NTSLabel
  Friend WithEvents cbcu_qualitauva As SytaVan.NTSComboBox
  Friend WithEvents lbcu_note As SytaVan.NTSLabel
  Friend WithEvents edXx_articoloprincipale As SytaVan.NTSTextBoxStr
End Class
