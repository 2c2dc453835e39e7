Partial Class FRM15ANCO
    Inherits SytaVan.FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbRecordCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRecordRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRicalcoloRese As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
Public WithEvents pn15Gradi As SytaVan.NTSPanel
Public WithEvents lbAn_conto As SytaVan.NTSLabel
Public WithEvents edAn_conto As SytaVan.NTSTextBoxNum
Public WithEvents lbXx_descr1 As SytaVan.NTSLabel
Public WithEvents lbXx_descr2 As SytaVan.NTSLabel
Public WithEvents edXx_descr1 As SytaVan.NTSLabel
Public WithEvents lbXx_indir As SytaVan.NTSLabel
Public WithEvents edXx_descr2 As SytaVan.NTSLabel
Public WithEvents lbXx_citta As SytaVan.NTSLabel
Public WithEvents lbXx_cap As SytaVan.NTSLabel
Public WithEvents pnTop As SytaVan.NTSPanel
Public WithEvents grTerreni As SytaVan.NTSGrid
Public WithEvents grvTerreni As SytaVan.NTSGridView
Public WithEvents pnBottom As SytaVan.NTSPanel
Public WithEvents tsSoci As SytaVan.NTSTabControl
Public WithEvents NtsTabPage1 As SytaVan.NTSTabPage
Public WithEvents NtsTabPage2 As SytaVan.NTSTabPage
Public WithEvents NtsTabPage3 As SytaVan.NTSTabPage
Public WithEvents grVigneti As SytaVan.NTSGrid
Public WithEvents grvVigneti As SytaVan.NTSGridView
Public WithEvents NtsPanel4 As SytaVan.NTSPanel
Public WithEvents tb_coduva As SytaVan.NTSGridColumn
Public WithEvents tb_suptotale As SytaVan.NTSGridColumn
Public WithEvents tb_supvitata As SytaVan.NTSGridColumn
Public WithEvents tb_supdoc As SytaVan.NTSGridColumn
Public WithEvents vs_conto As SytaVan.NTSGridColumn
Public WithEvents vs_progr As SytaVan.NTSGridColumn
Public WithEvents vs_comune As SytaVan.NTSGridColumn
Public WithEvents vs_istat As SytaVan.NTSGridColumn
Public WithEvents vs_foglio As SytaVan.NTSGridColumn
Public WithEvents vs_mappale As SytaVan.NTSGridColumn
Public WithEvents vs_suptotale As SytaVan.NTSGridColumn
Public WithEvents vs_supvitata As SytaVan.NTSGridColumn
Public WithEvents vs_proprio As SytaVan.NTSGridColumn
Public WithEvents vs_vigneto As SytaVan.NTSGridColumn
Public WithEvents vs_annoimpianto As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva As SytaVan.NTSGridColumn
Public WithEvents xx_desuva As SytaVan.NTSGridColumn
Public WithEvents vs_matricoladoc As SytaVan.NTSGridColumn
Public WithEvents vs_supdoc As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva1 As SytaVan.NTSGridColumn
Public WithEvents xx_desuva1 As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc1 As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva2 As SytaVan.NTSGridColumn
Public WithEvents xx_desuva2 As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc2 As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva3 As SytaVan.NTSGridColumn
Public WithEvents xx_desuva3 As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc3 As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva4 As SytaVan.NTSGridColumn
Public WithEvents xx_desuva4 As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc4 As SytaVan.NTSGridColumn
Public WithEvents vs_codiceuva5 As SytaVan.NTSGridColumn
Public WithEvents xx_desuva5 As SytaVan.NTSGridColumn
Public WithEvents vs_qlidoc5 As SytaVan.NTSGridColumn
Public WithEvents vs_clone As SytaVan.NTSGridColumn
End Class
