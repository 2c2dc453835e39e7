Partial Class FRM15HHVA
    Inherits FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.    

    ''' <summary>
    ''' Metodo richiesto per la progettazione: non modificare
    ''' il contenuto mediante l'editor del codice.
    ''' </summary>
    Public WithEvents SolnonexBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampa As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaVideo As SytaVan.NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStrumenti As SytaVan.NTSBarSubItem
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents grTabe As SytaVan.NTSGrid
    Public WithEvents grvTabe As SytaVan.NTSGridView
    Public WithEvents tb_codhhva As SytaVan.NTSGridColumn
    Public WithEvents tb_deshhva As SytaVan.NTSGridColumn
    Public WithEvents tb_pezzi As SytaVan.NTSGridColumn
    Public WithEvents tb_capacita As SytaVan.NTSGridColumn
    Public WithEvents tb_tipovaso As SytaVan.NTSGridColumn
    Public WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Public WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tb_codicesian As SytaVan.NTSGridColumn

    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SolnonexBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem()
        Me.tlbSalva = New SytaVan.NTSBarButtonItem()
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
        Me.tlbCancella = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.grTabe = New SytaVan.NTSGrid()
        Me.grvTabe = New SytaVan.NTSGridView()
        Me.tb_codhhva = New SytaVan.NTSGridColumn()
        Me.tb_deshhva = New SytaVan.NTSGridColumn()
        Me.tb_capacita = New SytaVan.NTSGridColumn()
        Me.tb_pezzi = New SytaVan.NTSGridColumn()
        Me.tb_tipovaso = New SytaVan.NTSGridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.tb_codicesian = New SytaVan.NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolnonexBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SolnonexBarManager1
        '
        Me.SolnonexBarManager1.AllowCustomization = False
        Me.SolnonexBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.SolnonexBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.SolnonexBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.SolnonexBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.SolnonexBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.SolnonexBarManager1.Form = Me
        Me.SolnonexBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbGuida, Me.tlbEsci, Me.tlbZoom, Me.tlbStrumenti, Me.tlbImpostaStampante})
        Me.SolnonexBarManager1.MaxItemId = 17
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampa, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStampaVideo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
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
        Me.tlbSalva.Caption = "Salva"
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
        Me.tlbZoom.Id = 13
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 15
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.tlbStrumenti.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta Stampante"
        Me.tlbImpostaStampante.Id = 16
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Id = 4
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "Stampa video"
        Me.tlbStampaVideo.Id = 5
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Id = 11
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
        Me.barDockControlTop.Manager = Me.SolnonexBarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(490, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 360)
        Me.barDockControlBottom.Manager = Me.SolnonexBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(490, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.SolnonexBarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 340)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(490, 20)
        Me.barDockControlRight.Manager = Me.SolnonexBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 340)
        '
        'grTabe
        '
        Me.grTabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grTabe.Location = New System.Drawing.Point(0, 20)
        Me.grTabe.MainView = Me.grvTabe
        Me.grTabe.Name = "grTabe"
        Me.grTabe.NTSNoRidimensionamentoUltimaColonna = False
        Me.grTabe.Size = New System.Drawing.Size(490, 340)
        Me.grTabe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvTabe})
        '
        'grvTabe
        '
        Me.grvTabe.ActiveFilterEnabled = False
        Me.grvTabe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.tb_codhhva, Me.tb_deshhva, Me.tb_capacita, Me.tb_pezzi, Me.tb_tipovaso, Me.tb_codicesian})
        Me.grvTabe.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvTabe.Enabled = True
        Me.grvTabe.GridControl = Me.grTabe
        Me.grvTabe.Name = "grvTabe"
        Me.grvTabe.OptionsCustomization.AllowRowSizing = True
        Me.grvTabe.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvTabe.OptionsNavigation.UseTabKey = False
        Me.grvTabe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvTabe.OptionsView.ColumnAutoWidth = False
        Me.grvTabe.OptionsView.EnableAppearanceEvenRow = True
        Me.grvTabe.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvTabe.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvTabe.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvTabe.OptionsView.ShowGroupPanel = False
        '
        'tb_codhhva
        '
        Me.tb_codhhva.AppearanceCell.Options.UseBackColor = True
        Me.tb_codhhva.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codhhva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_codhhva.Caption = "Codice"
        Me.tb_codhhva.Enabled = True
        Me.tb_codhhva.FieldName = "tb_codhhva"
        Me.tb_codhhva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codhhva.Name = "tb_codhhva"
        Me.tb_codhhva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codhhva.OptionsFilter.AllowFilter = False
        Me.tb_codhhva.Visible = True
        Me.tb_codhhva.VisibleIndex = 0
        Me.tb_codhhva.Width = 60
        '
        'tb_deshhva
        '
        Me.tb_deshhva.AppearanceCell.Options.UseBackColor = True
        Me.tb_deshhva.AppearanceCell.Options.UseTextOptions = True
        Me.tb_deshhva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_deshhva.Caption = "Descrizione"
        Me.tb_deshhva.Enabled = True
        Me.tb_deshhva.FieldName = "tb_deshhva"
        Me.tb_deshhva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_deshhva.Name = "tb_deshhva"
        Me.tb_deshhva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_deshhva.OptionsFilter.AllowFilter = False
        Me.tb_deshhva.Visible = True
        Me.tb_deshhva.VisibleIndex = 1
        Me.tb_deshhva.Width = 160
        '
        'tb_capacita
        '
        Me.tb_capacita.AppearanceCell.Options.UseBackColor = True
        Me.tb_capacita.AppearanceCell.Options.UseTextOptions = True
        Me.tb_capacita.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_capacita.Caption = "Capacità hl"
        Me.tb_capacita.Enabled = True
        Me.tb_capacita.FieldName = "tb_capacita"
        Me.tb_capacita.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_capacita.Name = "tb_capacita"
        Me.tb_capacita.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_capacita.OptionsFilter.AllowFilter = False
        Me.tb_capacita.Visible = True
        Me.tb_capacita.VisibleIndex = 2
        Me.tb_capacita.Width = 120
        '
        'tb_pezzi
        '
        Me.tb_pezzi.AppearanceCell.Options.UseBackColor = True
        Me.tb_pezzi.AppearanceCell.Options.UseTextOptions = True
        Me.tb_pezzi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_pezzi.Caption = "Unità"
        Me.tb_pezzi.Enabled = True
        Me.tb_pezzi.FieldName = "tb_pezzi"
        Me.tb_pezzi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_pezzi.Name = "tb_pezzi"
        Me.tb_pezzi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_pezzi.OptionsFilter.AllowFilter = False
        Me.tb_pezzi.Visible = True
        Me.tb_pezzi.VisibleIndex = 3
        Me.tb_pezzi.Width = 100
        '
        'tb_tipovaso
        '
        Me.tb_tipovaso.AppearanceCell.Options.UseBackColor = True
        Me.tb_tipovaso.AppearanceCell.Options.UseTextOptions = True
        Me.tb_tipovaso.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.tb_tipovaso.Caption = "Tipo"
        Me.tb_tipovaso.Enabled = True
        Me.tb_tipovaso.FieldName = "tb_tipovaso"
        Me.tb_tipovaso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_tipovaso.Name = "tb_tipovaso"
        Me.tb_tipovaso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_tipovaso.OptionsFilter.AllowFilter = False
        Me.tb_tipovaso.Visible = True
        Me.tb_tipovaso.VisibleIndex = 4
        Me.tb_tipovaso.Width = 60
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'tb_codicesian
        '
        Me.tb_codicesian.AppearanceCell.Options.UseBackColor = True
        Me.tb_codicesian.AppearanceCell.Options.UseTextOptions = True
        Me.tb_codicesian.Caption = "Codice SIAN"
        Me.tb_codicesian.Enabled = True
        Me.tb_codicesian.FieldName = "tb_codicesian"
        Me.tb_codicesian.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.tb_codicesian.Name = "tb_codicesian"
        Me.tb_codicesian.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.tb_codicesian.OptionsFilter.AllowFilter = False
        Me.tb_codicesian.Visible = True
        Me.tb_codicesian.VisibleIndex = 5
        '
        'FRM15HHVA
        '
        Me.ClientSize = New System.Drawing.Size(490, 360)
        Me.Controls.Add(Me.grTabe)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRM15HHVA"
        Me.Text = "VASCHE/AUTOCLAVI"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolnonexBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvTabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
