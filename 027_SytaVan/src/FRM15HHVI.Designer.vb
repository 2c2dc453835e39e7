Partial Class FRM15HHVI
    Inherits SytaVan.FRM__CHIL

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents pn15Gradi As SytaVan.NTSPanel
    Public WithEvents fmProgressivi As SytaVan.NTSGroupBox
    Public WithEvents lbTb_codhhvi As SytaVan.NTSLabel
    Public WithEvents edTb_codhhvi As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_deshhvi As SytaVan.NTSLabel
    Public WithEvents edTb_deshhvi As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_codmaga As SytaVan.NTSLabel
    Public WithEvents edTb_codmaga As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_codmaga As SytaVan.NTSLabel
    Public WithEvents lbTb_codrmaf As SytaVan.NTSLabel
    Public WithEvents edTb_codrmaf As SytaVan.NTSTextBoxNum
    Public WithEvents lbXx_codrmaf As SytaVan.NTSLabel
    Public WithEvents lbTb_descr2 As SytaVan.NTSLabel
    Public WithEvents edTb_descr2 As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_codesteso As SytaVan.NTSLabel
    Public WithEvents edTb_codesteso As SytaVan.NTSTextBoxStr
    Public WithEvents lbTb_carper As SytaVan.NTSLabel
    Public WithEvents edTb_carper As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_scarper As SytaVan.NTSLabel
    Public WithEvents edTb_scarper As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_carprog As SytaVan.NTSLabel
    Public WithEvents edTb_carprog As SytaVan.NTSTextBoxNum
    Public WithEvents lbTb_scarprog As SytaVan.NTSLabel
    Public WithEvents edTb_scarprog As SytaVan.NTSTextBoxNum
    Public WithEvents ckTb_obsoleto As SytaVan.NTSCheckBox
    Public WithEvents tlbStampa2 As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampavideo2 As SytaVan.NTSBarButtonItem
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
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15HHVI))
        Me.pn15Gradi = New SytaVan.NTSPanel()
        Me.lbTb_codhhvi = New SytaVan.NTSLabel()
        Me.edTb_codhhvi = New SytaVan.NTSTextBoxNum()
        Me.lbTb_deshhvi = New SytaVan.NTSLabel()
        Me.edTb_deshhvi = New SytaVan.NTSTextBoxStr()
        Me.lbTb_codmaga = New SytaVan.NTSLabel()
        Me.edTb_codmaga = New SytaVan.NTSTextBoxNum()
        Me.lbXx_codmaga = New SytaVan.NTSLabel()
        Me.lbTb_codrmaf = New SytaVan.NTSLabel()
        Me.edTb_codrmaf = New SytaVan.NTSTextBoxNum()
        Me.lbXx_codrmaf = New SytaVan.NTSLabel()
        Me.lbTb_descr2 = New SytaVan.NTSLabel()
        Me.edTb_descr2 = New SytaVan.NTSTextBoxStr()
        Me.lbTb_codesteso = New SytaVan.NTSLabel()
        Me.edTb_codesteso = New SytaVan.NTSTextBoxStr()
        Me.ckTb_obsoleto = New SytaVan.NTSCheckBox()
        Me.fmProgressivi = New SytaVan.NTSGroupBox()
        Me.lbTb_carper = New SytaVan.NTSLabel()
        Me.edTb_carper = New SytaVan.NTSTextBoxNum()
        Me.lbTb_scarper = New SytaVan.NTSLabel()
        Me.edTb_scarper = New SytaVan.NTSTextBoxNum()
        Me.lbTb_carprog = New SytaVan.NTSLabel()
        Me.edTb_carprog = New SytaVan.NTSTextBoxNum()
        Me.lbTb_scarprog = New SytaVan.NTSLabel()
        Me.edTb_scarprog = New SytaVan.NTSTextBoxNum()
        Me.tlbStampa2 = New SytaVan.NTSBarButtonItem()
        Me.tlbStampavideo2 = New SytaVan.NTSBarButtonItem()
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
        CType(Me.edTb_codhhvi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_deshhvi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_codmaga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_codrmaf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_descr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_codesteso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTb_obsoleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProgressivi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmProgressivi.SuspendLayout()
        CType(Me.edTb_carper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_scarper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_carprog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_scarprog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pn15Gradi
        '
        Me.pn15Gradi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pn15Gradi.Appearance.Options.UseBackColor = True
        Me.pn15Gradi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pn15Gradi.Controls.Add(Me.lbTb_codhhvi)
        Me.pn15Gradi.Controls.Add(Me.edTb_codhhvi)
        Me.pn15Gradi.Controls.Add(Me.lbTb_deshhvi)
        Me.pn15Gradi.Controls.Add(Me.edTb_deshhvi)
        Me.pn15Gradi.Controls.Add(Me.lbTb_codmaga)
        Me.pn15Gradi.Controls.Add(Me.edTb_codmaga)
        Me.pn15Gradi.Controls.Add(Me.lbXx_codmaga)
        Me.pn15Gradi.Controls.Add(Me.lbTb_codrmaf)
        Me.pn15Gradi.Controls.Add(Me.edTb_codrmaf)
        Me.pn15Gradi.Controls.Add(Me.lbXx_codrmaf)
        Me.pn15Gradi.Controls.Add(Me.lbTb_descr2)
        Me.pn15Gradi.Controls.Add(Me.edTb_descr2)
        Me.pn15Gradi.Controls.Add(Me.lbTb_codesteso)
        Me.pn15Gradi.Controls.Add(Me.edTb_codesteso)
        Me.pn15Gradi.Controls.Add(Me.ckTb_obsoleto)
        Me.pn15Gradi.Controls.Add(Me.fmProgressivi)
        Me.pn15Gradi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn15Gradi.Location = New System.Drawing.Point(0, 29)
        Me.pn15Gradi.Name = "pn15Gradi"
        Me.pn15Gradi.Size = New System.Drawing.Size(550, 291)
        '
        'lbTb_codhhvi
        '
        Me.lbTb_codhhvi.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codhhvi.Location = New System.Drawing.Point(8, 23)
        Me.lbTb_codhhvi.Name = "lbTb_codhhvi"
        Me.lbTb_codhhvi.Size = New System.Drawing.Size(78, 13)
        Me.lbTb_codhhvi.Text = "Codice vitigno"
        Me.lbTb_codhhvi.UseMnemonic = False
        '
        'edTb_codhhvi
        '
        Me.edTb_codhhvi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codhhvi.Location = New System.Drawing.Point(136, 20)
        Me.edTb_codhhvi.Name = "edTb_codhhvi"
        Me.edTb_codhhvi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codhhvi.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codhhvi.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_codhhvi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_codhhvi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codhhvi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codhhvi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codhhvi.Properties.MaxLength = 65536
        Me.edTb_codhhvi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codhhvi.Size = New System.Drawing.Size(65, 20)
        '
        'lbTb_deshhvi
        '
        Me.lbTb_deshhvi.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_deshhvi.Location = New System.Drawing.Point(8, 48)
        Me.lbTb_deshhvi.Name = "lbTb_deshhvi"
        Me.lbTb_deshhvi.Size = New System.Drawing.Size(61, 13)
        Me.lbTb_deshhvi.Text = "Descrizione"
        Me.lbTb_deshhvi.UseMnemonic = False
        '
        'edTb_deshhvi
        '
        Me.edTb_deshhvi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_deshhvi.Location = New System.Drawing.Point(136, 45)
        Me.edTb_deshhvi.Name = "edTb_deshhvi"
        Me.edTb_deshhvi.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_deshhvi.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_deshhvi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_deshhvi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_deshhvi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_deshhvi.Properties.MaxLength = 65536
        Me.edTb_deshhvi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_deshhvi.Size = New System.Drawing.Size(250, 20)
        '
        'lbTb_codmaga
        '
        Me.lbTb_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codmaga.Location = New System.Drawing.Point(8, 73)
        Me.lbTb_codmaga.Name = "lbTb_codmaga"
        Me.lbTb_codmaga.Size = New System.Drawing.Size(99, 13)
        Me.lbTb_codmaga.Text = "Magazzino"
        Me.lbTb_codmaga.UseMnemonic = False
        '
        'edTb_codmaga
        '
        Me.edTb_codmaga.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codmaga.Location = New System.Drawing.Point(136, 70)
        Me.edTb_codmaga.Name = "edTb_codmaga"
        Me.edTb_codmaga.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codmaga.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codmaga.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_codmaga.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_codmaga.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codmaga.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codmaga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codmaga.Properties.MaxLength = 65536
        Me.edTb_codmaga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codmaga.Size = New System.Drawing.Size(75, 20)
        '
        'lbXx_codmaga
        '
        Me.lbXx_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codmaga.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codmaga.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_codmaga.Location = New System.Drawing.Point(230, 70)
        Me.lbXx_codmaga.Name = "lbXx_codmaga"
        Me.lbXx_codmaga.Size = New System.Drawing.Size(240, 20)
        Me.lbXx_codmaga.UseMnemonic = False
        '
        'lbTb_codrmaf
        '
        Me.lbTb_codrmaf.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codrmaf.Location = New System.Drawing.Point(8, 98)
        Me.lbTb_codrmaf.Name = "lbTb_codrmaf"
        Me.lbTb_codrmaf.Size = New System.Drawing.Size(110, 13)
        Me.lbTb_codrmaf.Text = "Registro MAF"
        Me.lbTb_codrmaf.UseMnemonic = False
        '
        'edTb_codrmaf
        '
        Me.edTb_codrmaf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codrmaf.Location = New System.Drawing.Point(136, 95)
        Me.edTb_codrmaf.Name = "edTb_codrmaf"
        Me.edTb_codrmaf.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codrmaf.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codrmaf.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_codrmaf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_codrmaf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codrmaf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codrmaf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codrmaf.Properties.MaxLength = 65536
        Me.edTb_codrmaf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codrmaf.Size = New System.Drawing.Size(75, 20)
        '
        'lbXx_codrmaf
        '
        Me.lbXx_codrmaf.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codrmaf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_codrmaf.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbXx_codrmaf.Location = New System.Drawing.Point(230, 95)
        Me.lbXx_codrmaf.Name = "lbXx_codrmaf"
        Me.lbXx_codrmaf.Size = New System.Drawing.Size(240, 20)
        Me.lbXx_codrmaf.UseMnemonic = False
        '
        'lbTb_descr2
        '
        Me.lbTb_descr2.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_descr2.Location = New System.Drawing.Point(8, 148)
        Me.lbTb_descr2.Name = "lbTb_descr2"
        Me.lbTb_descr2.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_descr2.Text = "Descrizione 2"
        Me.lbTb_descr2.UseMnemonic = False
        '
        'edTb_descr2
        '
        Me.edTb_descr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_descr2.Location = New System.Drawing.Point(136, 145)
        Me.edTb_descr2.Name = "edTb_descr2"
        Me.edTb_descr2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_descr2.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_descr2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_descr2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_descr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_descr2.Properties.MaxLength = 65536
        Me.edTb_descr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_descr2.Size = New System.Drawing.Size(400, 20)
        '
        'lbTb_codesteso
        '
        Me.lbTb_codesteso.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_codesteso.Location = New System.Drawing.Point(8, 123)
        Me.lbTb_codesteso.Name = "lbTb_codesteso"
        Me.lbTb_codesteso.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_codesteso.Text = "Codice vitigno alfabetico"
        Me.lbTb_codesteso.UseMnemonic = False
        '
        'edTb_codesteso
        '
        Me.edTb_codesteso.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_codesteso.Location = New System.Drawing.Point(136, 120)
        Me.edTb_codesteso.Name = "edTb_codesteso"
        Me.edTb_codesteso.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_codesteso.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_codesteso.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_codesteso.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_codesteso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_codesteso.Properties.MaxLength = 65536
        Me.edTb_codesteso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_codesteso.Size = New System.Drawing.Size(150, 20)
        '
        'ckTb_obsoleto
        '
        Me.ckTb_obsoleto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTb_obsoleto.Location = New System.Drawing.Point(370, 120)
        Me.ckTb_obsoleto.Name = "ckTb_obsoleto"
        Me.ckTb_obsoleto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTb_obsoleto.Properties.Appearance.Options.UseBackColor = True
        Me.ckTb_obsoleto.Properties.Caption = "&Obsoleto"
        Me.ckTb_obsoleto.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.ckTb_obsoleto.Properties.PictureChecked = CType(resources.GetObject("ckTb_obsoleto.Properties.PictureChecked"), System.Drawing.Image)
        Me.ckTb_obsoleto.Properties.PictureUnchecked = CType(resources.GetObject("ckTb_obsoleto.Properties.PictureUnchecked"), System.Drawing.Image)
        Me.ckTb_obsoleto.Size = New System.Drawing.Size(118, 24)
        '
        'fmProgressivi
        '
        Me.fmProgressivi.AllowDrop = True
        Me.fmProgressivi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmProgressivi.Appearance.Options.UseBackColor = True
        Me.fmProgressivi.Controls.Add(Me.lbTb_carper)
        Me.fmProgressivi.Controls.Add(Me.edTb_carper)
        Me.fmProgressivi.Controls.Add(Me.lbTb_scarper)
        Me.fmProgressivi.Controls.Add(Me.edTb_scarper)
        Me.fmProgressivi.Controls.Add(Me.lbTb_carprog)
        Me.fmProgressivi.Controls.Add(Me.edTb_carprog)
        Me.fmProgressivi.Controls.Add(Me.lbTb_scarprog)
        Me.fmProgressivi.Controls.Add(Me.edTb_scarprog)
        Me.fmProgressivi.Location = New System.Drawing.Point(8, 180)
        Me.fmProgressivi.Name = "fmProgressivi"
        Me.fmProgressivi.Size = New System.Drawing.Size(528, 100)
        Me.fmProgressivi.Text = "PROGRESSIVI REGISTRI DI CARICO/SCARICO IN LITRI"
        '
        'lbTb_carper
        '
        Me.lbTb_carper.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_carper.Location = New System.Drawing.Point(8, 33)
        Me.lbTb_carper.Name = "lbTb_carper"
        Me.lbTb_carper.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_carper.Text = "Carichi periodo"
        Me.lbTb_carper.UseMnemonic = False
        '
        'edTb_carper
        '
        Me.edTb_carper.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_carper.Location = New System.Drawing.Point(131, 30)
        Me.edTb_carper.Name = "edTb_carper"
        Me.edTb_carper.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_carper.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_carper.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_carper.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_carper.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_carper.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_carper.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_carper.Properties.MaxLength = 65536
        Me.edTb_carper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_carper.Size = New System.Drawing.Size(75, 20)
        '
        'lbTb_scarper
        '
        Me.lbTb_scarper.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_scarper.Location = New System.Drawing.Point(8, 58)
        Me.lbTb_scarper.Name = "lbTb_scarper"
        Me.lbTb_scarper.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_scarper.Text = "Scarichi periodo"
        Me.lbTb_scarper.UseMnemonic = False
        '
        'edTb_scarper
        '
        Me.edTb_scarper.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_scarper.Location = New System.Drawing.Point(131, 55)
        Me.edTb_scarper.Name = "edTb_scarper"
        Me.edTb_scarper.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_scarper.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_scarper.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_scarper.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_scarper.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_scarper.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_scarper.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_scarper.Properties.MaxLength = 65536
        Me.edTb_scarper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_scarper.Size = New System.Drawing.Size(75, 20)
        '
        'lbTb_carprog
        '
        Me.lbTb_carprog.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_carprog.Location = New System.Drawing.Point(300, 33)
        Me.lbTb_carprog.Name = "lbTb_carprog"
        Me.lbTb_carprog.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_carprog.Text = "Carichi progressivi"
        Me.lbTb_carprog.UseMnemonic = False
        '
        'edTb_carprog
        '
        Me.edTb_carprog.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_carprog.Location = New System.Drawing.Point(420, 30)
        Me.edTb_carprog.Name = "edTb_carprog"
        Me.edTb_carprog.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_carprog.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_carprog.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_carprog.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_carprog.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_carprog.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_carprog.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_carprog.Properties.MaxLength = 65536
        Me.edTb_carprog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_carprog.Size = New System.Drawing.Size(75, 20)
        '
        'lbTb_scarprog
        '
        Me.lbTb_scarprog.BackColor = System.Drawing.Color.Transparent
        Me.lbTb_scarprog.Location = New System.Drawing.Point(300, 58)
        Me.lbTb_scarprog.Name = "lbTb_scarprog"
        Me.lbTb_scarprog.Size = New System.Drawing.Size(59, 13)
        Me.lbTb_scarprog.Text = "Scarichi progressivi"
        Me.lbTb_scarprog.UseMnemonic = False
        '
        'edTb_scarprog
        '
        Me.edTb_scarprog.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTb_scarprog.Location = New System.Drawing.Point(420, 55)
        Me.edTb_scarprog.Name = "edTb_scarprog"
        Me.edTb_scarprog.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edTb_scarprog.Properties.Appearance.Options.UseBackColor = True
        Me.edTb_scarprog.Properties.Appearance.Options.UseTextOptions = True
        Me.edTb_scarprog.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTb_scarprog.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTb_scarprog.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTb_scarprog.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTb_scarprog.Properties.MaxLength = 65536
        Me.edTb_scarprog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTb_scarprog.Size = New System.Drawing.Size(75, 20)
        '
        'tlbStampa2
        '
        Me.tlbStampa2.Caption = "Stampa elenco articoli"
        Me.tlbStampa2.Id = 9
        Me.tlbStampa2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys))
        Me.tlbStampa2.Name = "tlbStampa2"
        Me.tlbStampa2.Visible = True
        '
        'tlbStampavideo2
        '
        Me.tlbStampavideo2.Caption = "StampaVideo elenco articoli"
        Me.tlbStampavideo2.Id = 10
        Me.tlbStampavideo2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.tlbStampavideo2.Name = "tlbStampavideo2"
        Me.tlbStampavideo2.Visible = True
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbPrimo, Me.tlbPrecedente, Me.tlbSuccessivo, Me.tlbUltimo, Me.tlbStampa, Me.tlbStampavideo, Me.tlbStampa2, Me.tlbStampavideo2, Me.tlbEsci, Me.tlbGuida})
        Me.NtsBarManager1.MaxItemId = 14
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrimo, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbPrecedente), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSuccessivo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbUltimo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampavideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampavideo2), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Aggiorna"
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbPrimo
        '
        Me.tlbPrimo.Caption = "Primo"
        Me.tlbPrimo.Id = 5
        Me.tlbPrimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.tlbPrimo.Name = "tlbPrimo"
        Me.tlbPrimo.Visible = True
        '
        'tlbPrecedente
        '
        Me.tlbPrecedente.Caption = "Precedente"
        Me.tlbPrecedente.Id = 6
        Me.tlbPrecedente.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.tlbPrecedente.Name = "tlbPrecedente"
        Me.tlbPrecedente.Visible = True
        '
        'tlbSuccessivo
        '
        Me.tlbSuccessivo.Caption = "Successivo"
        Me.tlbSuccessivo.Id = 7
        Me.tlbSuccessivo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.tlbSuccessivo.Name = "tlbSuccessivo"
        Me.tlbSuccessivo.Visible = True
        '
        'tlbUltimo
        '
        Me.tlbUltimo.Caption = "Ultimo"
        Me.tlbUltimo.Id = 8
        Me.tlbUltimo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys))
        Me.tlbUltimo.Name = "tlbUltimo"
        Me.tlbUltimo.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 9
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampavideo
        '
        Me.tlbStampavideo.Caption = "StampaVideo"
        Me.tlbStampavideo.Id = 10
        Me.tlbStampavideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampavideo.Name = "tlbStampavideo"
        Me.tlbStampavideo.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 13
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(550, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 320)
        Me.barDockControlBottom.Size = New System.Drawing.Size(550, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 291)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(550, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 291)
        '
        'FRM15HHVI
        '
        Me.ClientSize = New System.Drawing.Size(550, 320)
        Me.Controls.Add(Me.pn15Gradi)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FRM15HHVI"
        Me.Text = "VITIGNI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pn15Gradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn15Gradi.ResumeLayout(False)
        CType(Me.edTb_codhhvi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_deshhvi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_codmaga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_codrmaf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_descr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_codesteso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTb_obsoleto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmProgressivi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmProgressivi.ResumeLayout(False)
        CType(Me.edTb_carper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_scarper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_carprog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTb_scarprog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
