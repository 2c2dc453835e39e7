Imports Bn
Imports SytaVan.CLDataSet
Imports DevExpress.Utils

Partial Class FRM15PAMC
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pn15Gradi = New SytaVan.NTSPanel()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.fl15Gradi = New SytaVan.NTSFlowLayoutPanel()
        Me.fmPrincipale = New SytaVan.NTSGroupBox()
        Me.lbpmc_codart = New SytaVan.NTSLabel()
        Me.edPmc_codart = New SytaVan.NTSTextBoxStr()
        Me.lbXx_codart = New SytaVan.NTSLabel()
        Me.lbXx_pigiatura = New SytaVan.NTSLabel()
        Me.lbPmc_tipobf = New SytaVan.NTSLabel()
        Me.edPmc_tipobf = New SytaVan.NTSTextBoxNum()
        Me.edPmc_pigiatura = New SytaVan.NTSTextBoxNum()
        Me.lbXx_tipobf = New SytaVan.NTSLabel()
        Me.lbPmc_pigiatura = New SytaVan.NTSLabel()
        Me.lbPmc_acquisto = New SytaVan.NTSLabel()
        Me.lbXx_acquisto = New SytaVan.NTSLabel()
        Me.edPmc_acquisto = New SytaVan.NTSTextBoxNum()
        Me.fmPigiato = New SytaVan.NTSGroupBox()
        Me.lbPmc_tipobfsvinatura = New SytaVan.NTSLabel()
        Me.edPmc_pigiatocausalecar = New SytaVan.NTSTextBoxNum()
        Me.lbXx_tipobfsvinatura = New SytaVan.NTSLabel()
        Me.edPmc_tipobfsvinatura = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_pigiatocausale = New SytaVan.NTSLabel()
        Me.lbPmc_tipobfsfecciatura = New SytaVan.NTSLabel()
        Me.lbXx_tipobfsfecciatura = New SytaVan.NTSLabel()
        Me.edPmc_tipobfsfecciatura = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_tipobfpigiatura = New SytaVan.NTSLabel()
        Me.lbPmc_pigiatocausalecar = New SytaVan.NTSLabel()
        Me.lbXx_tipobfpigiatura = New SytaVan.NTSLabel()
        Me.edPmc_tipobfpigiatura = New SytaVan.NTSTextBoxNum()
        Me.fmRaspi = New SytaVan.NTSGroupBox()
        Me.lbPmc_graspicausale = New SytaVan.NTSLabel()
        Me.edPmc_graspicausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_graspicausale = New SytaVan.NTSLabel()
        Me.lbXx_graspicod = New SytaVan.NTSLabel()
        Me.lbPmc_graspicod = New SytaVan.NTSLabel()
        Me.edPmc_graspicod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_graspigiorni = New SytaVan.NTSLabel()
        Me.edPmc_graspigiorni = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_graspiperc = New SytaVan.NTSLabel()
        Me.edPmc_graspiperc = New SytaVan.NTSTextBoxNum()
        Me.fmMostoKG = New SytaVan.NTSGroupBox()
        Me.lbPmc_mostokgcausalecar = New SytaVan.NTSLabel()
        Me.edPmc_mostokgcausalecar = New SytaVan.NTSTextBoxNum()
        Me.lbXx_mostokgcausalecar = New SytaVan.NTSLabel()
        Me.lbPmc_mostokgcausale = New SytaVan.NTSLabel()
        Me.edPmc_mostokgcausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_mostokgcausale = New SytaVan.NTSLabel()
        Me.lbXx_mostokgcod = New SytaVan.NTSLabel()
        Me.lbPmc_mostokgcod = New SytaVan.NTSLabel()
        Me.edPmc_mostokgcod = New SytaVan.NTSTextBoxStr()
        Me.fmVinaccia = New SytaVan.NTSGroupBox()
        Me.lbPmc_vinacciacausale = New SytaVan.NTSLabel()
        Me.edPmc_vinacciacausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_vinacciacausale = New SytaVan.NTSLabel()
        Me.lbXx_vinacciacod = New SytaVan.NTSLabel()
        Me.lbPmc_vinacciacod = New SytaVan.NTSLabel()
        Me.edPmc_vinacciacod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_vinacciagiorni = New SytaVan.NTSLabel()
        Me.edPmc_vinacciagiorni = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.NtsTextBoxNum1 = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_vinacciaperc = New SytaVan.NTSLabel()
        Me.edPmc_vinacciaperc = New SytaVan.NTSTextBoxNum()
        Me.fmMPF = New SytaVan.NTSGroupBox()
        Me.lbPmc_mostocausalecar = New SytaVan.NTSLabel()
        Me.edPmc_mostocausalecar = New SytaVan.NTSTextBoxNum()
        Me.lbXx_mostocausalecar = New SytaVan.NTSLabel()
        Me.lbPmc_mostocausale = New SytaVan.NTSLabel()
        Me.edPmc_mostocausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_mostocausale = New SytaVan.NTSLabel()
        Me.lbXx_mostocod = New SytaVan.NTSLabel()
        Me.lbPmc_mostocod = New SytaVan.NTSLabel()
        Me.edPmc_mostocod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_mostogiorni = New SytaVan.NTSLabel()
        Me.edPmc_mostogiorni = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_massavolmpf = New SytaVan.NTSLabel()
        Me.edPmc_massavolmpf = New SytaVan.NTSTextBoxNum()
        Me.ckPmc_aggmassavolmpf = New SytaVan.NTSCheckBox()
        Me.ckPmc_aggvascampf = New SytaVan.NTSCheckBox()
        Me.fmFeccia1 = New SytaVan.NTSGroupBox()
        Me.lbPmc_feccia1causale = New SytaVan.NTSLabel()
        Me.edPmc_feccia1causale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_feccia1causale = New SytaVan.NTSLabel()
        Me.lbXx_feccia1cod = New SytaVan.NTSLabel()
        Me.lbPmc_fecccia1cod = New SytaVan.NTSLabel()
        Me.edPmc_feccia1cod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_feccia1giorni = New SytaVan.NTSLabel()
        Me.edPmc_feccia1giorni = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_feccia1perc = New SytaVan.NTSLabel()
        Me.edPmc_feccia1perc = New SytaVan.NTSTextBoxNum()
        Me.fmVinonuovo = New SytaVan.NTSGroupBox()
        Me.lbPmc_vinofercausalecar = New SytaVan.NTSLabel()
        Me.edPmc_vinofercausalecar = New SytaVan.NTSTextBoxNum()
        Me.lbXx_vinofercausalecar = New SytaVan.NTSLabel()
        Me.lbPmc_vinofercausale = New SytaVan.NTSLabel()
        Me.edPmc_vinofercausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_vinofercausale = New SytaVan.NTSLabel()
        Me.lbXx_vinofercod = New SytaVan.NTSLabel()
        Me.lbPmc_vinofercod = New SytaVan.NTSLabel()
        Me.edPmc_vinofercod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_vinofergiorni = New SytaVan.NTSLabel()
        Me.edPmc_vinofergiorni = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_massavol = New SytaVan.NTSLabel()
        Me.edPmc_massavol = New SytaVan.NTSTextBoxNum()
        Me.ckPmc_aggmassavol = New SytaVan.NTSCheckBox()
        Me.ckPmc_aggvasca = New SytaVan.NTSCheckBox()
        Me.fmFeccia2 = New SytaVan.NTSGroupBox()
        Me.lbPmc_feccia2causale = New SytaVan.NTSLabel()
        Me.edPmc_feccia2causale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_feccia2causale = New SytaVan.NTSLabel()
        Me.lbXx_feccia2cod = New SytaVan.NTSLabel()
        Me.lbPmc_feccia1cod = New SytaVan.NTSLabel()
        Me.edPmc_feccia2cod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_feccia2giorni = New SytaVan.NTSLabel()
        Me.edPmc_feccia2giorni = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_feccia2perc = New SytaVan.NTSLabel()
        Me.edPmc_feccia2perc = New SytaVan.NTSTextBoxNum()
        Me.fmVino = New SytaVan.NTSGroupBox()
        Me.lbPmc_vinocausale = New SytaVan.NTSLabel()
        Me.edPmc_vinocausale = New SytaVan.NTSTextBoxNum()
        Me.lbXx_vinocausale = New SytaVan.NTSLabel()
        Me.lbXx_vinocod = New SytaVan.NTSLabel()
        Me.lbPmc_vinocod = New SytaVan.NTSLabel()
        Me.edPmc_vinocod = New SytaVan.NTSTextBoxStr()
        Me.lbPmc_vinogiorni = New SytaVan.NTSLabel()
        Me.edPmc_vinogiorni = New SytaVan.NTSTextBoxNum()
        Me.lbXx_pigiatocausalecar = New SytaVan.NTSLabel()
        Me.lbXx_pigiatocausale = New SytaVan.NTSLabel()
        Me.edPmc_pigiatocod = New SytaVan.NTSTextBoxStr()
        Me.edPmc_pigiatocausale = New SytaVan.NTSTextBoxNum()
        Me.lbPmc_pigiatocod = New SytaVan.NTSLabel()
        Me.lbXx_pigiatocod = New SytaVan.NTSLabel()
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
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbSimulazione = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampavideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pn15Gradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn15Gradi.SuspendLayout()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        Me.fl15Gradi.SuspendLayout()
        CType(Me.fmPrincipale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPrincipale.SuspendLayout()
        CType(Me.edPmc_codart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_tipobf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_pigiatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_acquisto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPigiato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPigiato.SuspendLayout()
        CType(Me.edPmc_pigiatocausalecar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_tipobfsvinatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_tipobfsfecciatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_tipobfpigiatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRaspi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRaspi.SuspendLayout()
        CType(Me.edPmc_graspicausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_graspicod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_graspigiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_graspiperc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMostoKG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmMostoKG.SuspendLayout()
        CType(Me.edPmc_mostokgcausalecar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_mostokgcausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_mostokgcod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmVinaccia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmVinaccia.SuspendLayout()
        CType(Me.edPmc_vinacciacausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinacciacod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinacciagiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsTextBoxNum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinacciaperc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMPF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmMPF.SuspendLayout()
        CType(Me.edPmc_mostocausalecar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_mostocausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_mostocod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_mostogiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_massavolmpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPmc_aggmassavolmpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPmc_aggvascampf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFeccia1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFeccia1.SuspendLayout()
        CType(Me.edPmc_feccia1causale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia1cod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia1giorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia1perc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmVinonuovo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmVinonuovo.SuspendLayout()
        CType(Me.edPmc_vinofercausalecar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinofercausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinofercod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinofergiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_massavol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPmc_aggmassavol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPmc_aggvasca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFeccia2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFeccia2.SuspendLayout()
        CType(Me.edPmc_feccia2causale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia2cod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia2giorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_feccia2perc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmVino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmVino.SuspendLayout()
        CType(Me.edPmc_vinocausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinocod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_vinogiorni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_pigiatocod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPmc_pigiatocausale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn15Gradi
        '
        Me.pn15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pn15Gradi.Appearance.Options.UseBackColor = True
        Me.pn15Gradi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pn15Gradi.Controls.Add(Me.NtsPanel1)
        Me.pn15Gradi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn15Gradi.Location = New System.Drawing.Point(0, 20)
        Me.pn15Gradi.Name = "pn15Gradi"
        Me.pn15Gradi.Size = New System.Drawing.Size(698, 498)
        '
        'NtsPanel1
        '
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = True
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.fl15Gradi)
        Me.NtsPanel1.Controls.Add(Me.lbXx_pigiatocausalecar)
        Me.NtsPanel1.Controls.Add(Me.lbXx_pigiatocausale)
        Me.NtsPanel1.Controls.Add(Me.edPmc_pigiatocod)
        Me.NtsPanel1.Controls.Add(Me.edPmc_pigiatocausale)
        Me.NtsPanel1.Controls.Add(Me.lbPmc_pigiatocod)
        Me.NtsPanel1.Controls.Add(Me.lbXx_pigiatocod)
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.Size = New System.Drawing.Size(698, 498)
        '
        'fl15Gradi
        '
        Me.fl15Gradi.AllowDrop = True
        Me.fl15Gradi.AutoScroll = True
        Me.fl15Gradi.Controls.Add(Me.fmPrincipale)
        Me.fl15Gradi.Controls.Add(Me.fmPigiato)
        Me.fl15Gradi.Controls.Add(Me.fmRaspi)
        Me.fl15Gradi.Controls.Add(Me.fmMostoKG)
        Me.fl15Gradi.Controls.Add(Me.fmVinaccia)
        Me.fl15Gradi.Controls.Add(Me.fmMPF)
        Me.fl15Gradi.Controls.Add(Me.fmFeccia1)
        Me.fl15Gradi.Controls.Add(Me.fmVinonuovo)
        Me.fl15Gradi.Controls.Add(Me.fmFeccia2)
        Me.fl15Gradi.Controls.Add(Me.fmVino)
        Me.fl15Gradi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fl15Gradi.Location = New System.Drawing.Point(0, 0)
        Me.fl15Gradi.Name = "fl15Gradi"
        Me.fl15Gradi.Size = New System.Drawing.Size(698, 498)
        Me.fl15Gradi.TabIndex = 10
        '
        'fmPrincipale
        '
        Me.fmPrincipale.AllowDrop = True
        Me.fmPrincipale.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPrincipale.Appearance.Options.UseBackColor = True
        Me.fmPrincipale.Controls.Add(Me.lbpmc_codart)
        Me.fmPrincipale.Controls.Add(Me.edPmc_codart)
        Me.fmPrincipale.Controls.Add(Me.lbXx_codart)
        Me.fmPrincipale.Controls.Add(Me.lbXx_pigiatura)
        Me.fmPrincipale.Controls.Add(Me.lbPmc_tipobf)
        Me.fmPrincipale.Controls.Add(Me.edPmc_tipobf)
        Me.fmPrincipale.Controls.Add(Me.edPmc_pigiatura)
        Me.fmPrincipale.Controls.Add(Me.lbXx_tipobf)
        Me.fmPrincipale.Controls.Add(Me.lbPmc_pigiatura)
        Me.fmPrincipale.Controls.Add(Me.lbPmc_acquisto)
        Me.fmPrincipale.Controls.Add(Me.lbXx_acquisto)
        Me.fmPrincipale.Controls.Add(Me.edPmc_acquisto)
        Me.fmPrincipale.Location = New System.Drawing.Point(4, 4)
        Me.fmPrincipale.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPrincipale.Name = "fmPrincipale"
        Me.fmPrincipale.Size = New System.Drawing.Size(688, 120)
        Me.fmPrincipale.Text = "PRINCIPALE"
        Me.fmPrincipale.Tile = True
        Me.fmPrincipale.TileIndex = 0
        '
        'lbpmc_codart
        '
        Me.lbpmc_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbpmc_codart.Location = New System.Drawing.Point(4, 24)
        Me.lbpmc_codart.Name = "lbpmc_codart"
        Me.lbpmc_codart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbpmc_codart.Size = New System.Drawing.Size(140, 20)
        Me.lbpmc_codart.Text = "Codice Uva"
        Me.lbpmc_codart.UseMnemonic = False
        '
        'edPmc_codart
        '
        Me.edPmc_codart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_codart.EditValue = ""
        Me.edPmc_codart.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_codart.Name = "edPmc_codart"
        Me.edPmc_codart.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_codart.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_codart.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_codart.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.edPmc_codart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_codart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_codart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_codart.Properties.MaxLength = 65536
        Me.edPmc_codart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_codart.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_codart
        '
        Me.lbXx_codart.AutoEllipsis = True
        Me.lbXx_codart.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codart.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_codart.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_codart.Name = "lbXx_codart"
        Me.lbXx_codart.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_codart.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_codart.UseMnemonic = False
        '
        'lbXx_pigiatura
        '
        Me.lbXx_pigiatura.AutoEllipsis = True
        Me.lbXx_pigiatura.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_pigiatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_pigiatura.Location = New System.Drawing.Point(276, 96)
        Me.lbXx_pigiatura.Name = "lbXx_pigiatura"
        Me.lbXx_pigiatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_pigiatura.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_pigiatura.UseMnemonic = False
        '
        'lbPmc_tipobf
        '
        Me.lbPmc_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_tipobf.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_tipobf.Name = "lbPmc_tipobf"
        Me.lbPmc_tipobf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_tipobf.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_tipobf.Text = "Tipo bolla/ft. carico uva"
        Me.lbPmc_tipobf.UseMnemonic = False
        '
        'edPmc_tipobf
        '
        Me.edPmc_tipobf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_tipobf.EditValue = "0"
        Me.edPmc_tipobf.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_tipobf.Name = "edPmc_tipobf"
        Me.edPmc_tipobf.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_tipobf.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_tipobf.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_tipobf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_tipobf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_tipobf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_tipobf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_tipobf.Properties.MaxLength = 65536
        Me.edPmc_tipobf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_tipobf.Size = New System.Drawing.Size(124, 20)
        '
        'edPmc_pigiatura
        '
        Me.edPmc_pigiatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_pigiatura.EditValue = "0"
        Me.edPmc_pigiatura.Location = New System.Drawing.Point(148, 96)
        Me.edPmc_pigiatura.Name = "edPmc_pigiatura"
        Me.edPmc_pigiatura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_pigiatura.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_pigiatura.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_pigiatura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_pigiatura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_pigiatura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_pigiatura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_pigiatura.Properties.MaxLength = 65536
        Me.edPmc_pigiatura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_pigiatura.Size = New System.Drawing.Size(124, 20)
        '
        'lbXx_tipobf
        '
        Me.lbXx_tipobf.AutoEllipsis = True
        Me.lbXx_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_tipobf.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_tipobf.Name = "lbXx_tipobf"
        Me.lbXx_tipobf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_tipobf.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_tipobf.UseMnemonic = False
        '
        'lbPmc_pigiatura
        '
        Me.lbPmc_pigiatura.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_pigiatura.Location = New System.Drawing.Point(4, 96)
        Me.lbPmc_pigiatura.Name = "lbPmc_pigiatura"
        Me.lbPmc_pigiatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_pigiatura.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_pigiatura.Text = "Causale pigiatura (S)"
        Me.lbPmc_pigiatura.UseMnemonic = False
        '
        'lbPmc_acquisto
        '
        Me.lbPmc_acquisto.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_acquisto.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_acquisto.Name = "lbPmc_acquisto"
        Me.lbPmc_acquisto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_acquisto.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_acquisto.Text = "Causale acquisto uva (C)"
        Me.lbPmc_acquisto.UseMnemonic = False
        '
        'lbXx_acquisto
        '
        Me.lbXx_acquisto.AutoEllipsis = True
        Me.lbXx_acquisto.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_acquisto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_acquisto.Location = New System.Drawing.Point(276, 72)
        Me.lbXx_acquisto.Name = "lbXx_acquisto"
        Me.lbXx_acquisto.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_acquisto.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_acquisto.UseMnemonic = False
        '
        'edPmc_acquisto
        '
        Me.edPmc_acquisto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_acquisto.EditValue = "0"
        Me.edPmc_acquisto.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_acquisto.Name = "edPmc_acquisto"
        Me.edPmc_acquisto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_acquisto.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_acquisto.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_acquisto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_acquisto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_acquisto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_acquisto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_acquisto.Properties.MaxLength = 65536
        Me.edPmc_acquisto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_acquisto.Size = New System.Drawing.Size(124, 20)
        '
        'fmPigiato
        '
        Me.fmPigiato.AllowDrop = True
        Me.fmPigiato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPigiato.Appearance.Options.UseBackColor = True
        Me.fmPigiato.Controls.Add(Me.lbPmc_tipobfsvinatura)
        Me.fmPigiato.Controls.Add(Me.edPmc_pigiatocausalecar)
        Me.fmPigiato.Controls.Add(Me.lbXx_tipobfsvinatura)
        Me.fmPigiato.Controls.Add(Me.edPmc_tipobfsvinatura)
        Me.fmPigiato.Controls.Add(Me.lbPmc_pigiatocausale)
        Me.fmPigiato.Controls.Add(Me.lbPmc_tipobfsfecciatura)
        Me.fmPigiato.Controls.Add(Me.lbXx_tipobfsfecciatura)
        Me.fmPigiato.Controls.Add(Me.edPmc_tipobfsfecciatura)
        Me.fmPigiato.Controls.Add(Me.lbPmc_tipobfpigiatura)
        Me.fmPigiato.Controls.Add(Me.lbPmc_pigiatocausalecar)
        Me.fmPigiato.Controls.Add(Me.lbXx_tipobfpigiatura)
        Me.fmPigiato.Controls.Add(Me.edPmc_tipobfpigiatura)
        Me.fmPigiato.Location = New System.Drawing.Point(4, 132)
        Me.fmPigiato.Margin = New System.Windows.Forms.Padding(4)
        Me.fmPigiato.Name = "fmPigiato"
        Me.fmPigiato.Size = New System.Drawing.Size(688, 120)
        Me.fmPigiato.Text = "TIPI BOLLA/FATTURA"
        Me.fmPigiato.Tile = True
        Me.fmPigiato.TileIndex = 1
        '
        'lbPmc_tipobfsvinatura
        '
        Me.lbPmc_tipobfsvinatura.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_tipobfsvinatura.Location = New System.Drawing.Point(4, 72)
        Me.lbPmc_tipobfsvinatura.Name = "lbPmc_tipobfsvinatura"
        Me.lbPmc_tipobfsvinatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_tipobfsvinatura.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_tipobfsvinatura.Text = "Tipo bolla/ft. svinatura"
        Me.lbPmc_tipobfsvinatura.UseMnemonic = False
        '
        'edPmc_pigiatocausalecar
        '
        Me.edPmc_pigiatocausalecar.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_pigiatocausalecar.EditValue = "0"
        Me.edPmc_pigiatocausalecar.Location = New System.Drawing.Point(88, 120)
        Me.edPmc_pigiatocausalecar.Name = "edPmc_pigiatocausalecar"
        Me.edPmc_pigiatocausalecar.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_pigiatocausalecar.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_pigiatocausalecar.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_pigiatocausalecar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_pigiatocausalecar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_pigiatocausalecar.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_pigiatocausalecar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_pigiatocausalecar.Properties.MaxLength = 65536
        Me.edPmc_pigiatocausalecar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_pigiatocausalecar.Size = New System.Drawing.Size(84, 20)
        Me.edPmc_pigiatocausalecar.Visible = False
        '
        'lbXx_tipobfsvinatura
        '
        Me.lbXx_tipobfsvinatura.AutoEllipsis = True
        Me.lbXx_tipobfsvinatura.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobfsvinatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_tipobfsvinatura.Location = New System.Drawing.Point(276, 72)
        Me.lbXx_tipobfsvinatura.Name = "lbXx_tipobfsvinatura"
        Me.lbXx_tipobfsvinatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_tipobfsvinatura.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_tipobfsvinatura.UseMnemonic = False
        '
        'edPmc_tipobfsvinatura
        '
        Me.edPmc_tipobfsvinatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_tipobfsvinatura.EditValue = "0"
        Me.edPmc_tipobfsvinatura.Location = New System.Drawing.Point(148, 72)
        Me.edPmc_tipobfsvinatura.Name = "edPmc_tipobfsvinatura"
        Me.edPmc_tipobfsvinatura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_tipobfsvinatura.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_tipobfsvinatura.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_tipobfsvinatura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_tipobfsvinatura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_tipobfsvinatura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_tipobfsvinatura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_tipobfsvinatura.Properties.MaxLength = 65536
        Me.edPmc_tipobfsvinatura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_tipobfsvinatura.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_pigiatocausale
        '
        Me.lbPmc_pigiatocausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_pigiatocausale.Location = New System.Drawing.Point(4, 120)
        Me.lbPmc_pigiatocausale.Name = "lbPmc_pigiatocausale"
        Me.lbPmc_pigiatocausale.Size = New System.Drawing.Size(68, 20)
        Me.lbPmc_pigiatocausale.Text = "Causale (S)"
        Me.lbPmc_pigiatocausale.UseMnemonic = False
        Me.lbPmc_pigiatocausale.Visible = False
        '
        'lbPmc_tipobfsfecciatura
        '
        Me.lbPmc_tipobfsfecciatura.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_tipobfsfecciatura.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_tipobfsfecciatura.Name = "lbPmc_tipobfsfecciatura"
        Me.lbPmc_tipobfsfecciatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_tipobfsfecciatura.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_tipobfsfecciatura.Text = "Tipo bolla/ft. sfecciatura"
        Me.lbPmc_tipobfsfecciatura.UseMnemonic = False
        '
        'lbXx_tipobfsfecciatura
        '
        Me.lbXx_tipobfsfecciatura.AutoEllipsis = True
        Me.lbXx_tipobfsfecciatura.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobfsfecciatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_tipobfsfecciatura.Location = New System.Drawing.Point(276, 48)
        Me.lbXx_tipobfsfecciatura.Name = "lbXx_tipobfsfecciatura"
        Me.lbXx_tipobfsfecciatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_tipobfsfecciatura.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_tipobfsfecciatura.UseMnemonic = False
        '
        'edPmc_tipobfsfecciatura
        '
        Me.edPmc_tipobfsfecciatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_tipobfsfecciatura.EditValue = "0"
        Me.edPmc_tipobfsfecciatura.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_tipobfsfecciatura.Name = "edPmc_tipobfsfecciatura"
        Me.edPmc_tipobfsfecciatura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_tipobfsfecciatura.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_tipobfsfecciatura.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_tipobfsfecciatura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_tipobfsfecciatura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_tipobfsfecciatura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_tipobfsfecciatura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_tipobfsfecciatura.Properties.MaxLength = 65536
        Me.edPmc_tipobfsfecciatura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_tipobfsfecciatura.Size = New System.Drawing.Size(124, 20)
        '
        'lbPmc_tipobfpigiatura
        '
        Me.lbPmc_tipobfpigiatura.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_tipobfpigiatura.Location = New System.Drawing.Point(4, 24)
        Me.lbPmc_tipobfpigiatura.Name = "lbPmc_tipobfpigiatura"
        Me.lbPmc_tipobfpigiatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_tipobfpigiatura.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_tipobfpigiatura.Text = "Tipo bolla/ft. pigiatura"
        Me.lbPmc_tipobfpigiatura.UseMnemonic = False
        '
        'lbPmc_pigiatocausalecar
        '
        Me.lbPmc_pigiatocausalecar.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_pigiatocausalecar.Location = New System.Drawing.Point(4, 144)
        Me.lbPmc_pigiatocausalecar.Name = "lbPmc_pigiatocausalecar"
        Me.lbPmc_pigiatocausalecar.Size = New System.Drawing.Size(72, 20)
        Me.lbPmc_pigiatocausalecar.Text = "Causale (C)"
        Me.lbPmc_pigiatocausalecar.UseMnemonic = False
        Me.lbPmc_pigiatocausalecar.Visible = False
        '
        'lbXx_tipobfpigiatura
        '
        Me.lbXx_tipobfpigiatura.AutoEllipsis = True
        Me.lbXx_tipobfpigiatura.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobfpigiatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_tipobfpigiatura.Location = New System.Drawing.Point(276, 24)
        Me.lbXx_tipobfpigiatura.Name = "lbXx_tipobfpigiatura"
        Me.lbXx_tipobfpigiatura.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Ellipsis
        Me.lbXx_tipobfpigiatura.Size = New System.Drawing.Size(380, 20)
        Me.lbXx_tipobfpigiatura.UseMnemonic = False
        '
        'edPmc_tipobfpigiatura
        '
        Me.edPmc_tipobfpigiatura.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_tipobfpigiatura.EditValue = "0"
        Me.edPmc_tipobfpigiatura.Location = New System.Drawing.Point(148, 24)
        Me.edPmc_tipobfpigiatura.Name = "edPmc_tipobfpigiatura"
        Me.edPmc_tipobfpigiatura.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edPmc_tipobfpigiatura.Properties.Appearance.Options.UseBackColor = True
        Me.edPmc_tipobfpigiatura.Properties.Appearance.Options.UseTextOptions = True
        Me.edPmc_tipobfpigiatura.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPmc_tipobfpigiatura.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPmc_tipobfpigiatura.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPmc_tipobfpigiatura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPmc_tipobfpigiatura.Properties.MaxLength = 65536
        Me.edPmc_tipobfpigiatura.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPmc_tipobfpigiatura.Size = New System.Drawing.Size(124, 20)
        '
        'fmRaspi
        '
        Me.fmRaspi.AllowDrop = True
        Me.fmRaspi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRaspi.Appearance.Options.UseBackColor = True
        Me.fmRaspi.Controls.Add(Me.lbPmc_graspicausale)
        Me.fmRaspi.Controls.Add(Me.edPmc_graspicausale)
        Me.fmRaspi.Controls.Add(Me.lbXx_graspicausale)
        Me.fmRaspi.Controls.Add(Me.lbXx_graspicod)
        Me.fmRaspi.Controls.Add(Me.lbPmc_graspicod)
        Me.fmRaspi.Controls.Add(Me.edPmc_graspicod)
        Me.fmRaspi.Controls.Add(Me.lbPmc_graspigiorni)
        Me.fmRaspi.Controls.Add(Me.edPmc_graspigiorni)
        Me.fmRaspi.Controls.Add(Me.lbPmc_graspiperc)
        Me.fmRaspi.Controls.Add(Me.edPmc_graspiperc)
        Me.fmRaspi.Location = New System.Drawing.Point(4, 260)
        Me.fmRaspi.Margin = New System.Windows.Forms.Padding(4)
        Me.fmRaspi.Name = "fmRaspi"
        Me.fmRaspi.Size = New System.Drawing.Size(688, 120)
        Me.fmRaspi.Text = "RASPI"
        Me.fmRaspi.Tile = True
        Me.fmRaspi.TileIndex = 2
        '
        'lbPmc_graspicausale
        '
        Me.lbPmc_graspicausale.BackColor = System.Drawing.Color.Transparent
        Me.lbPmc_graspicausale.Location = New System.Drawing.Point(4, 48)
        Me.lbPmc_graspicausale.Name = "lbPmc_graspicausale"
        Me.lbPmc_graspicausale.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.Rect
        Me.lbPmc_graspicausale.Size = New System.Drawing.Size(140, 20)
        Me.lbPmc_graspicausale.Text = "Causale (C)"
        Me.lbPmc_graspicausale.UseMnemonic = False
        '
        'edPmc_graspicausale
        '
        Me.edPmc_graspicausale.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPmc_graspicausale.EditValue = "0"
        Me.edPmc_graspicausale.Location = New System.Drawing.Point(148, 48)
        Me.edPmc_graspicausale.Name = "edPmc_graspicausale"
        Me.edPmc_graspicausale.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub


End Class
