Partial Class FRM15DIBE
    Inherits FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents fmSIANReale As SytaVan.NTSGroupBox
    Public WithEvents fmSIANTest As SytaVan.NTSGroupBox
    Public WithEvents lbTb_utentewstest As SytaVan.NTSLabel
    Public WithEvents edTb_utentewstest As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_passwordwstest As SytaVan.NTSLabel
    Public WithEvents edTb_passwordwstest As SytaVan.NTSTextBoxStr

    ''' <summary>
    ''' modulo base
    ''' </summary>
    Protected Moduli_P As Integer = 548
    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property

    ''' <summary>
    ''' modulo espositore
    ''' </summary>
    Protected ModuliExt_P As Integer = 0
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property

    ''' <summary>
    ''' modulo interposizione a vuoto
    ''' </summary>
    Protected ModuliSup_P As Integer = 0
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property

    ''' <summary>
    ''' modulo interposizione stessa specie
    ''' </summary>
    Protected ModuliSupExt_P As Integer = 0
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property

    ''' <summary>
    ''' modulo distillazione
    ''' </summary>
    Protected ModuliPtn_P As Integer = 0
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property

    ''' <summary>
    ''' modulo distillazione
    ''' </summary>
    Protected ModuliPtnExt_P As Integer = 0
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    Public dcDibe As BindingSource = New BindingSource

    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tsTab As SytaVan.NTSTabControl
    Public WithEvents TabPage1 As SytaVan.NTSTabPage
    Public WithEvents TabPage2 As SytaVan.NTSTabPage
    Public WithEvents pnDibe1 As SytaVan.NTSPanel
    Public WithEvents pnDibe2 As SytaVan.NTSPanel
    Public WithEvents edtb_progcar As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progacc As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdaa As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_codacc As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_cauzione As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_SpeditoreDenominazione As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_SpeditoreIndirizzo As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_SpeditoreNumeroCivico As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_SpeditoreCAP As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_SpeditoreLocalita As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_UfficioDoganale As SytaVan.NTSTextBoxStr
    Public WithEvents edtb_dataacc As SytaVan.NTSTextBoxData
    Public WithEvents edtb_saldoprecS As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_saldoprecC As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_datadaa As SytaVan.NTSTextBoxData
    Public WithEvents edtb_saldo As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_numdaa As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progregimb As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdataimb As SytaVan.NTSTextBoxData
    Public WithEvents edtb_progregvuo As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdatavuo As SytaVan.NTSTextBoxData
    Public WithEvents edtb_progregvinif As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdatavinif As SytaVan.NTSTextBoxData
    Public WithEvents edtb_progregfrizzanti As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdatafrizzanti As SytaVan.NTSTextBoxData
    Public WithEvents edtb_progregMCR As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdataMCR As SytaVan.NTSTextBoxData
    Public WithEvents edtb_progregspumanti As SytaVan.NTSTextBoxNum
    Public WithEvents edtb_progdataspumanti As SytaVan.NTSTextBoxData
    Public WithEvents edtb_saldoPrec As SytaVan.NTSTextBoxNum
    Public WithEvents lbtb_progcar As SytaVan.NTSLabel
    Public WithEvents lbtb_progacc As SytaVan.NTSLabel
    Public WithEvents lbtb_progdaa As SytaVan.NTSLabel
    Public WithEvents lbtb_codacc As SytaVan.NTSLabel
    Public WithEvents lbtb_cauzione As SytaVan.NTSLabel
    Public WithEvents lbtb_SpeditoreDenominazione As SytaVan.NTSLabel
    Public WithEvents lbtb_SpeditoreIndirizzo As SytaVan.NTSLabel
    Public WithEvents lbTb_SpeditoreNumeroCivico As SytaVan.NTSLabel
    Public WithEvents lbtb_SpeditoreCAP As SytaVan.NTSLabel
    Public WithEvents lbtb_SpeditoreLocalita As SytaVan.NTSLabel
    Public WithEvents lbtb_UfficioDoganale As SytaVan.NTSLabel
    Public WithEvents lbtb_dataacc As SytaVan.NTSLabel
    Public WithEvents lbtb_saldoprecS As SytaVan.NTSLabel
    Public WithEvents lbtb_saldoprecC As SytaVan.NTSLabel
End Class
