' Partial form that derives from FRM__CHIL and declares its labels, typed text boxes, toolbar
' buttons, tab pages, panels and a BindingSource, along with six read-only module-activation
' flags. Construction only runs the base constructor. Dispose frees the components container
' before the base cleanup. Each flag property returns its backing field, which starts at the
' initializer value shown.
Partial Public Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    'Form esegue l'override del metodo dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing test limits the release to an explicit Dispose call, not finalization. The
        ' Nothing check skips it when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components were released, so the base form still frees its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

    Dim Moduli_P As Integer = 1073741823
    ''' <summary>
    ''' Same starting value as Moduli_P. As a bit mask, 1073741823 equals 2^30 - 1, so bits 0
    ''' through 29 are set and bit 30 and the sign bit are clear.
    ''' </summary>
    Dim ModuliExt_P As Integer = 1073741823
    ''' <summary>
    ''' This field and the next three start at zero, so no bit is set in their masks.
    ''' </summary>
    Dim ModuliSup_P As Integer = 0
    Dim ModuliSupExt_P As Integer = 0
    Dim ModuliPtn_P As Integer = 0
    Dim ModuliPtnExt_P As Integer = 0

    ''' <summary>
    ''' Created empty when the form is constructed and Protected, so derived forms can reach it. It
    ''' has no data source until one is assigned.
    ''' </summary>
    Protected dcHhal As New BindingSource()

#Region "Moduli Attivazione"

    ''' <summary>
    ''' Each property in this region has only a getter and returns its backing field unchanged, so
    ''' outside callers can read a mask but not change it.
    ''' </summary>
    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property

    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property

    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property

    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

#End Region

    ''' <summary>
    ''' WithEvents fields let handlers attach through Handles clauses. If a field is assigned a new
    ''' control, the handlers move to that control.
    ''' </summary>
    Public WithEvents lbTb_codstat As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt As SytaVan.NTSLabel
    Public WithEvents edTb_alvt As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_iniz As SytaVan.NTSLabel
    Public WithEvents edTb_iniz As SytaVan.NTSTextBoxData
    Public WithEvents edTb_desstat As SytaVan.NTSTextBoxStr
    Public WithEvents SolnonexBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' The toolbar commands cover new, save, delete, restore, zoom, record navigation, printing,
    ''' help and exit, with a tools submenu at tlbStrumenti.
    ''' </summary>
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbPrimo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbPrecedente As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSuccessivo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbUltimo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbDesLingua As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCalcolaScadenze As SytaVan.NTSBarButtonItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents edTb_fine As SytaVan.NTSTextBoxData
    Public WithEvents lbTb_fine As SytaVan.NTSLabel
    ''' <summary>
    ''' The tab control is declared separately from the four tab pages and panels that follow it.
    ''' </summary>
    Public WithEvents tsAliquote As SytaVan.NTSTabControl

    Public WithEvents SolnonexTabPage1 As SytaVan.NTSTabPage
    Public WithEvents SolnonexTabPage2 As SytaVan.NTSTabPage
    Public WithEvents SolnonexTabPage3 As SytaVan.NTSTabPage
    Public WithEvents SolnonexTabPage4 As SytaVan.NTSTabPage
    Public WithEvents pnTabPage1 As SytaVan.NTSPanel
    Public WithEvents pnAliquote As SytaVan.NTSPanel
    Public WithEvents pnMain As SytaVan.NTSPanel
    Public WithEvents pnTop As SytaVan.NTSPanel

    Public WithEvents fmTabPage1 As SytaVan.NTSGroupBox
    Public WithEvents pnTabPage1Top As SytaVan.NTSPanel
    ''' <summary>
    ''' The sixteen numbered labels are declared out of numeric order, so their suffix number does
    ''' not match their place in this list.
    ''' </summary>
    Public WithEvents lbTb_alvt16 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt15 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt14 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt13 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt12 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt11 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt10 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt5 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt9 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt8 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt7 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt6 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt4 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt3 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt2 As SytaVan.NTSLabel
    Public WithEvents lbTb_alvt1 As SytaVan.NTSLabel

End Class
