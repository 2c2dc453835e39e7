Partial Public Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice sorgente.
    Public Overridable Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15HHAL))
        Me.lbTb_codstat = New SytaVan.NTSLabel()
        Me.lbTb_alvt = New SytaVan.NTSLabel()
        Me.edTb_alvt = New SytaVan.NTSTextBoxNum()
        Me.lbTb_iniz = New SytaVan.NTSLabel()
        Me.edTb_iniz = New SytaVan.NTSTextBoxData()
        Me.edTb_desstat = New SytaVan.NTSTextBoxStr()
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbPrimo = New SytaVan.NTSBarButtonItem()
        Me.tlbPrecedente = New SytaVan.NTSBarButtonItem()
        Me.tlbSuccessivo = New SytaVan.NTSBarButtonItem()
        Me.tlbUltimo = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbDesLingua = New SytaVan.NTSBarButtonItem()
        Me.tlbCalcolaScadenze = New SytaVan.NTSBarButtonItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.edTb_fine = New SytaVan.NTSTextBoxData()
        Me.lbTb_fine = New SytaVan.NTSLabel()
        Me.tsAliquote = New SytaVan.NTSTabControl()
        Me.NtsTabPage4 = New SytaVan.NTSTabPage()
        Me.NtsGroupBox3 = New SytaVan.NTSGroupBox()
        Me.edTb_alpi16 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi15 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi14 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi13 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi12 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi11 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi10 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi9 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi8 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi7 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi6 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi5 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi4 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi3 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi2 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alpi1 = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alpi16 = New SytaVan.NTSLabel()
        Me.lbTb_alpi15 = New SytaVan.NTSLabel()
        Me.lbTb_alpi14 = New SytaVan.NTSLabel()
        Me.lbTb_alpi13 = New SytaVan.NTSLabel()
        Me.lbTb_alpi12 = New SytaVan.NTSLabel()
        Me.lbTb_alpi11 = New SytaVan.NTSLabel()
        Me.lbTb_alpi10 = New SytaVan.NTSLabel()
        Me.lbTb_alpi5 = New SytaVan.NTSLabel()
        Me.lbTb_alpi9 = New SytaVan.NTSLabel()
        Me.lbTb_alpi8 = New SytaVan.NTSLabel()
        Me.lbTb_alpi7 = New SytaVan.NTSLabel()
        Me.lbTb_alpi6 = New SytaVan.NTSLabel()
        Me.lbTb_alpi4 = New SytaVan.NTSLabel()
        Me.lbTb_alpi3 = New SytaVan.NTSLabel()
        Me.lbTb_alpi2 = New SytaVan.NTSLabel()
        Me.lbTb_alpi1 = New SytaVan.NTSLabel()
        Me.NtsPanel3 = New SytaVan.NTSPanel()
        Me.edTb_alpi = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alpi = New SytaVan.NTSLabel()
        Me.NtsTabPage1 = New SytaVan.NTSTabPage()
        Me.pnTabPage1 = New SytaVan.NTSPanel()
        Me.fmTabPage1 = New SytaVan.NTSGroupBox()
        Me.edTb_alvt16 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt15 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt14 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt13 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt12 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt11 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt10 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt9 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt8 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt7 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt6 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt5 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt4 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt3 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt2 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvt1 = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alvt16 = New SytaVan.NTSLabel()
        Me.lbTb_alvt15 = New SytaVan.NTSLabel()
        Me.lbTb_alvt14 = New SytaVan.NTSLabel()
        Me.lbTb_alvt13 = New SytaVan.NTSLabel()
        Me.lbTb_alvt12 = New SytaVan.NTSLabel()
        Me.lbTb_alvt11 = New SytaVan.NTSLabel()
        Me.lbTb_alvt10 = New SytaVan.NTSLabel()
        Me.lbTb_alvt5 = New SytaVan.NTSLabel()
        Me.lbTb_alvt9 = New SytaVan.NTSLabel()
        Me.lbTb_alvt8 = New SytaVan.NTSLabel()
        Me.lbTb_alvt7 = New SytaVan.NTSLabel()
        Me.lbTb_alvt6 = New SytaVan.NTSLabel()
        Me.lbTb_alvt4 = New SytaVan.NTSLabel()
        Me.lbTb_alvt3 = New SytaVan.NTSLabel()
        Me.lbTb_alvt2 = New SytaVan.NTSLabel()
        Me.lbTb_alvt1 = New SytaVan.NTSLabel()
        Me.pnTabPage1Top = New SytaVan.NTSPanel()
        Me.NtsTabPage2 = New SytaVan.NTSTabPage()
        Me.NtsGroupBox1 = New SytaVan.NTSGroupBox()
        Me.edTb_alvs16 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs15 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs14 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs13 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs12 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs11 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs10 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs9 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs8 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs7 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs6 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs5 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs4 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs3 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs2 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alvs1 = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alvs16 = New SytaVan.NTSLabel()
        Me.lbTb_alvs15 = New SytaVan.NTSLabel()
        Me.lbTb_alvs14 = New SytaVan.NTSLabel()
        Me.lbTb_alvs13 = New SytaVan.NTSLabel()
        Me.lbTb_alvs12 = New SytaVan.NTSLabel()
        Me.lbTb_alvs11 = New SytaVan.NTSLabel()
        Me.lbTb_alvs10 = New SytaVan.NTSLabel()
        Me.lbTb_alvs5 = New SytaVan.NTSLabel()
        Me.lbTb_alvs9 = New SytaVan.NTSLabel()
        Me.lbTb_alvs8 = New SytaVan.NTSLabel()
        Me.lbTb_alvs7 = New SytaVan.NTSLabel()
        Me.lbTb_alvs6 = New SytaVan.NTSLabel()
        Me.lbTb_alvs4 = New SytaVan.NTSLabel()
        Me.lbTb_alvs3 = New SytaVan.NTSLabel()
        Me.lbTb_alvs2 = New SytaVan.NTSLabel()
        Me.lbTb_alvs1 = New SytaVan.NTSLabel()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.edTb_alvs = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alvs = New SytaVan.NTSLabel()
        Me.NtsTabPage3 = New SytaVan.NTSTabPage()
        Me.NtsGroupBox2 = New SytaVan.NTSGroupBox()
        Me.edTb_alet16 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet15 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet14 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet13 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet12 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet11 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet10 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet9 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet8 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet7 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet6 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet5 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet4 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet3 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet2 = New SytaVan.NTSTextBoxNum()
        Me.edTb_alet1 = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alet16 = New SytaVan.NTSLabel()
        Me.lbTb_alet15 = New SytaVan.NTSLabel()
        Me.lbTb_alet14 = New SytaVan.NTSLabel()
        Me.lbTb_alet13 = New SytaVan.NTSLabel()
        Me.lbTb_alet12 = New SytaVan.NTSLabel()
        Me.lbTb_alet11 = New SytaVan.NTSLabel()
        Me.lbTb_alet10 = New SytaVan.NTSLabel()
        Me.lbTb_alet5 = New SytaVan.NTSLabel()
        Me.lbTb_alet9 = New SytaVan.NTSLabel()
        Me.lbTb_alet8 = New SytaVan.NTSLabel()
        Me.lbTb_alet7 = New SytaVan.NTSLabel()
        Me.lbTb_alet6 = New SytaVan.NTSLabel()
        Me.lbTb_alet4 = New SytaVan.NTSLabel()
        Me.lbTb_alet3 = New SytaVan.NTSLabel()
        Me.lbTb_alet2 = New SytaVan.NTSLabel()
        Me.lbTb_alet1 = New SytaVan.NTSLabel()
        Me.NtsPanel2 = New SytaVan.NTSPanel()
        Me.edTb_alet = New SytaVan.NTSTextBoxNum()
        Me.lbTb_alet = New SytaVan.NTSLabel()
        Me.pnTop = New SytaVan.NTSPanel()
        Me.lbInfo = New System.Windows.Forms.TextBox()
        Me.edtb_codstat = New SytaVan.NTSTextBoxStr()
        Me.pnAliquote = New SytaVan.NTSPanel()
        Me.pnMain = New SytaVan.NTSPanel()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_iniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_desstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_fine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsAliquote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsAliquote.SuspendLayout()
        Me.NtsTabPage4.SuspendLayout()
        CType(Me.NtsGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsGroupBox3.SuspendLayout()
        CType(Me.edTb_alpi16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alpi1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel3.SuspendLayout()
        CType(Me.edTb_alpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnTabPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPage1.SuspendLayout()
        CType(Me.fmTabPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTabPage1.SuspendLayout()
        CType(Me.edTb_alvt16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTabPage1Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTabPage1Top.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.NtsGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsGroupBox1.SuspendLayout()
        CType(Me.edTb_alvs16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alvs1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.edTb_alvs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage3.SuspendLayout()
        CType(Me.NtsGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsGroupBox2.SuspendLayout()
        CType(Me.edTb_alet16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_alet1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel2.SuspendLayout()
        CType(Me.edTb_alet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edtb_codstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnAliquote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnAliquote.SuspendLayout()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbTb_codstat
        '
        Me.lbTb_codstat.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codstat.Location = New System.Drawing.Point(4, 4)
        Me.lbTb_codstat.Name = "lbTb_codstat"
        Me.lbTb_codstat.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbTb_codstat.Size = New System.Drawing.Size(96, 20)
        Me.lbTb_codstat.Text = "Codice stato"
        Me.lbTb_codstat.UseMnemonic = False
        '
        'lbTb_alvt
        '
        Me.lbTb_alvt.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_alvt.Location = New System.Drawing.Point(4, 4)
        Me.lbTb_alvt.Name = "lbTb_alvt"
        Me.lbTb_alvt.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbTb_alvt.Size = New System.Drawing.Size(140, 20)
        Me.lbTb_alvt.Text = "Aliquota normale"
        Me.lbTb_alvt.UseMnemonic = False
        '
        'edTb_alvt
        '
        Me.edTb_alvt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alvt.EditValue = "0"
        Me.edTb_alvt.Location = New System.Drawing.Point(148, 4)
        Me.edTb_alvt.Name = "edTb_alvt"
        Me.edTb_alvt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alvt.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alvt.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alvt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alvt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alvt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alvt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alvt.Properties.MaxLength = 65536
        Me.edTb_alvt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alvt.Size = New System.Drawing.Size(72, 20)
        '
        'lbTb_iniz
        '
        Me.lbTb_iniz.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_iniz.Location = New System.Drawing.Point(4, 28)
        Me.lbTb_iniz.Name = "lbTb_iniz"
        Me.lbTb_iniz.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbTb_iniz.Size = New System.Drawing.Size(96, 20)
        Me.lbTb_iniz.Text = "Data inizio"
        Me.lbTb_iniz.UseMnemonic = False
        '
        'edTb_iniz
        '
        Me.edTb_iniz.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_iniz.EditValue = "01/01/1900"
        Me.edTb_iniz.Location = New System.Drawing.Point(104, 28)
        Me.edTb_iniz.Name = "edTb_iniz"
        Me.edTb_iniz.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_iniz.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_iniz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_iniz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_iniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_iniz.Properties.MaxLength = 65536
        Me.edTb_iniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_iniz.Size = New System.Drawing.Size(100, 20)
        '
        'edTb_desstat
        '
        Me.edTb_desstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_desstat.EditValue = ""
        Me.edTb_desstat.Location = New System.Drawing.Point(172, 4)
        Me.edTb_desstat.Name = "edTb_desstat"
        Me.edTb_desstat.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.edTb_desstat.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edTb_desstat.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_desstat.Properties.Appearance.Options.UseForeColor = True
        Me.edTb_desstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_desstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_desstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_desstat.Properties.MaxLength = 65536
        Me.edTb_desstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_desstat.Size = New System.Drawing.Size(252, 20)
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbPrimo, Me.tlbPrecedente, Me.tlbSuccessivo, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbUltimo, Me.tlbStrumenti, Me.tlbDesLingua, Me.tlbCalcolaScadenze, Me.tlbImpostaStampante})
        Me.NtsBarManager1.MaxItemId = 26
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrimo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrecedente), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSuccessivo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbUltimo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbPrimo
        '
        Me.tlbPrimo.Caption = "Primo"
        Me.tlbPrimo.Glyph = CType(resources.GetObject("tlbPrimo.Glyph"), System.Drawing.Image)
        Me.tlbPrimo.Id = 5
        Me.tlbPrimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.tlbPrimo.Name = "tlbPrimo"
        Me.tlbPrimo.Visible = True
        '
        'tlbPrecedente
        '
        Me.tlbPrecedente.Caption = "Precedente"
        Me.tlbPrecedente.Glyph = CType(resources.GetObject("tlbPrecedente.Glyph"), System.Drawing.Image)
        Me.tlbPrecedente.Id = 6
        Me.tlbPrecedente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.tlbPrecedente.Name = "tlbPrecedente"
        Me.tlbPrecedente.Visible = True
        '
        'tlbSuccessivo
        '
        Me.tlbSuccessivo.Caption = "Successivo"
        Me.tlbSuccessivo.Glyph = CType(resources.GetObject("tlbSuccessivo.Glyph"), System.Drawing.Image)
        Me.tlbSuccessivo.Id = 7
        Me.tlbSuccessivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.tlbSuccessivo.Name = "tlbSuccessivo"
        Me.tlbSuccessivo.Visible = True
        '
        'tlbUltimo
        '
        Me.tlbUltimo.Caption = "Ultimo"
        Me.tlbUltimo.Glyph = CType(resources.GetObject("tlbUltimo.Glyph"), System.Drawing.Image)
        Me.tlbUltimo.Id = 20
        Me.tlbUltimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys))
        Me.tlbUltimo.Name = "tlbUltimo"
        Me.tlbUltimo.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.Id = 22
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDesLingua), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCalcolaScadenze), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante, True)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        '
        'tlbDesLingua
        '
        Me.tlbDesLingua.Caption = "Descrizioni in lingua"
        Me.tlbDesLingua.Id = 23
        Me.tlbDesLingua.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys))
        Me.tlbDesLingua.Name = "tlbDesLingua"
        Me.tlbDesLingua.Visible = True
        '
        'tlbCalcolaScadenze
        '
        Me.tlbCalcolaScadenze.Caption = "Calcola scadenze"
        Me.tlbCalcolaScadenze.Id = 24
        Me.tlbCalcolaScadenze.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbCalcolaScadenze.Name = "tlbCalcolaScadenze"
        Me.tlbCalcolaScadenze.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.Id = 25
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.Id = 16
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.Id = 17
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 18
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 19
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.NtsBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(644, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 511)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(644, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.NtsBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 483)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(644, 28)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 483)
        '
        'edTb_fine
        '
        Me.edTb_fine.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_fine.EditValue = "01/01/1900"
        Me.edTb_fine.Location = New System.Drawing.Point(373, 28)
        Me.edTb_fine.Name = "edTb_fine"
        Me.edTb_fine.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_fine.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_fine.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_fine.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_fine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_fine.Properties.MaxLength = 65536
        Me.edTb_fine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_fine.Size = New System.Drawing.Size(99, 20)
        '
        'lbTb_fine
        '
        Me.lbTb_fine.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_fine.Location = New System.Drawing.Point(312, 28)
        Me.lbTb_fine.Name = "lbTb_fine"
        Me.lbTb_fine.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Raised
        Me.lbTb_fine.Size = New System.Drawing.Size(56, 20)
        Me.lbTb_fine.Text = "Data fine"
        Me.lbTb_fine.UseMnemonic = False
        '
        'tsAliquote
        '
        Me.tsAliquote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsAliquote.Location = New System.Drawing.Point(0, 0)
        Me.tsAliquote.Name = "tsAliquote"
        Me.tsAliquote.SelectedTabPage = Me.NtsTabPage1
        Me.tsAliquote.Size = New System.Drawing.Size(644, 339)
        Me.tsAliquote.TabIndex = 41
        Me.tsAliquote.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage3, Me.NtsTabPage4})
        '
        'NtsTabPage4
        '
        Me.NtsTabPage4.AllowDrop = True
        Me.NtsTabPage4.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.NtsTabPage4.Appearance.Header.Options.UseFont = True
        Me.NtsTabPage4.Controls.Add(Me.NtsGroupBox3)
        Me.NtsTabPage4.Controls.Add(Me.NtsPanel3)
        Me.NtsTabPage4.Enable = True
        Me.NtsTabPage4.Name = "NtsTabPage4"
        Me.NtsTabPage4.Size = New System.Drawing.Size(642, 311)
        Me.NtsTabPage4.Text = "&4 - Prodotti intermedi"
        '
        'NtsGroupBox3
        '
        Me.NtsGroupBox3.AllowDrop = True
        Me.NtsGroupBox3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsGroupBox3.Appearance.Options.UseBackColor = True
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi16)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi15)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi14)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi13)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi12)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi11)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi10)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi9)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi8)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi7)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi6)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi5)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi4)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi3)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi2)
        Me.NtsGroupBox3.Controls.Add(Me.edTb_alpi1)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi16)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi15)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi14)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi13)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi12)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi11)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi10)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi5)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi9)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi8)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi7)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi6)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi4)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi3)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi2)
        Me.NtsGroupBox3.Controls.Add(Me.lbTb_alpi1)
        Me.NtsGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsGroupBox3.Location = New System.Drawing.Point(0, 39)
        Me.NtsGroupBox3.Name = "NtsGroupBox3"
        Me.NtsGroupBox3.Size = New System.Drawing.Size(642, 272)
        Me.NtsGroupBox3.Text = "ALIQUOTE RIDOTTE"
        '
        'edTb_alpi16
        '
        Me.edTb_alpi16.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi16.EditValue = "0"
        Me.edTb_alpi16.Location = New System.Drawing.Point(460, 192)
        Me.edTb_alpi16.Name = "edTb_alpi16"
        Me.edTb_alpi16.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi16.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi16.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi16.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi16.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi16.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi16.Properties.MaxLength = 65536
        Me.edTb_alpi16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi16.Size = New System.Drawing.Size(72, 20)
        '
        'edTb_alpi15
        '
        Me.edTb_alpi15.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi15.EditValue = "0"
        Me.edTb_alpi15.Location = New System.Drawing.Point(460, 168)
        Me.edTb_alpi15.Name = "edTb_alpi15"
        Me.edTb_alpi15.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi15.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi15.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi15.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi15.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi15.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi15.Properties.MaxLength = 65536
        Me.edTb_alpi15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi15.Size = New System.Drawing.Size(72, 20)
        '
        'edTb_alpi14
        '
        Me.edTb_alpi14.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi14.EditValue = "0"
        Me.edTb_alpi14.Location = New System.Drawing.Point(460, 144)
        Me.edTb_alpi14.Name = "edTb_alpi14"
        Me.edTb_alpi14.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi14.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi14.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi14.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi14.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi14.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi14.Properties.MaxLength = 65536
        Me.edTb_alpi14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi14.Size = New System.Drawing.Size(72, 20)
        '
        'edTb_alpi13
        '
        Me.edTb_alpi13.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_alpi13.EditValue = "0"
        Me.edTb_alpi13.Location = New System.Drawing.Point(460, 120)
        Me.edTb_alpi13.Name = "edTb_alpi13"
        Me.edTb_alpi13.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_alpi13.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_alpi13.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_alpi13.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_alpi13.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_alpi13.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_alpi13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_alpi13.Properties.MaxLength = 65536
        Me.edTb_alpi13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_alpi13.Size = New System.Drawing.Size(72, 20)
        '
        'edTb_alpi12
        '
        Me.edTb_alpi12.Cursor = System.Windows.Forms.Cursors.Default
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
