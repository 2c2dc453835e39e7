Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    Public dcPAMC As BindingSource = New BindingSource

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Richiesto da Progettazione Windows Form
    Private components As IContainer

    Public WithEvents pn15Gradi As SytaVan.NTSPanel
    Public WithEvents fmRaspi As SytaVan.NTSGroupBox
    Public WithEvents lbpmc_codart As SytaVan.NTSLabel
    Public WithEvents edPmc_codart As SytaVan.NTSTextBoxStr
    Public WithEvents lbPmc_tipobf As SytaVan.NTSLabel
    Public WithEvents edPmc_tipobf As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_tipobf As SytaVan.NTSLabel
    Public WithEvents lbPmc_acquisto As SytaVan.NTSLabel
    Public WithEvents edPmc_acquisto As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_acquisto As SytaVan.NTSLabel
    Public WithEvents lbPmc_pigiatura As SytaVan.NTSLabel
    Public WithEvents edPmc_pigiatura As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_pigiatura As SytaVan.NTSLabel
    Public WithEvents lbPmc_graspigiorni As SytaVan.NTSLabel
    Public WithEvents edPmc_graspigiorni As SytaVan.NTSTextBoxNum
    Public WithEvents lbPmc_graspiperc As SytaVan.NTSLabel
    Public WithEvents edPmc_graspiperc As SytaVan.NTSTextBoxNum

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager

    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbPrimo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbPrecedente As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSuccessivo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbUltimo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampavideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSimulazione As SytaVan.NTSBarButtonItem

    Public WithEvents ckPmc_aggmassavol As SytaVan.NTSCheckBox
    Public WithEvents ckPmc_aggvasca As SytaVan.NTSCheckBox
    Public WithEvents ckPmc_aggmassavolmpf As SytaVan.NTSCheckBox
    Public WithEvents ckPmc_aggvascampf As SytaVan.NTSCheckBox

    Public WithEvents lbXx_codart As SytaVan.NTSLabel
    Public WithEvents fmMPF As SytaVan.NTSGroupBox
    Public WithEvents lbPmc_mostocausale As SytaVan.NTSLabel
    Public WithEvents edPmc_mostocausale As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_mostocausale As SytaVan.NTSLabel
    Public WithEvents lbXx_mostocod As SytaVan.NTSLabel
    Public WithEvents lbPmc_mostocod As SytaVan.NTSLabel
    Public WithEvents edPmc_mostocod As SytaVan.NTSTextBoxStr
    Public WithEvents lbPmc_mostogiorni As SytaVan.NTSLabel
    Public WithEvents edPmc_mostogiorni As SytaVan.NTSTextBoxNum
    Public WithEvents lbPmc_massavolmpf As SytaVan.NTSLabel
    Public WithEvents edPmc_massavolmpf As SytaVan.NTSTextBoxNum
    Public WithEvents fmVinaccia As SytaVan.NTSGroupBox
    Public WithEvents lbPmc_vinacciacausale As SytaVan.NTSLabel

End Class
