Partial Class FRM15DIBE
  Inherits FRM__CHIL

  'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
  'Può essere modificata in Progettazione Windows Form.  
  'Non modificarla mediante l'editor del codice.
  Public Overridable Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.NtsBarManager1 = New NTSBarManager()
    Me.tlbMain = New SytaVan.NTSBar()
    Me.tlbSalva = New SytaVan.NTSBarButtonItem()
    Me.tlbRipristina = New SytaVan.NTSBarButtonItem()
    Me.tlbZoom = New SytaVan.NTSBarButtonItem()
    Me.tlbGuida = New SytaVan.NTSBarButtonItem()
    Me.tlbEsci = New SytaVan.NTSBarButtonItem()
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.tsTab = New SytaVan.NTSTabControl()
    Me.TabPage3 = New SytaVan.NTSTabPage()
    Me.pnSIAN = New SytaVan.NTSPanel()
    Me.flSIAN = New SytaVan.NTSFlowLayoutPanel()
    Me.fmSIAN = New SytaVan.NTSGroupBox()
    Me.cmdVerificaSIANReale = New SytaVan.NTSButton()
    Me.lbAltriIcqrf = New SytaVan.NTSLabel()
    Me.edTb_codiceicqrf = New SytaVan.NTSTextBoxStr()
    Me.lbTb_codiceicqrf = New SytaVan.NTSLabel()
    Me.edTb_passwordws = New SytaVan.NTSTextBoxStr()
    Me.lbTb_passwordws = New SytaVan.NTSLabel()
    Me.edTb_utentews = New SytaVan.NTSTextBoxStr()
    Me.lbTb_utentews = New SytaVan.NTSLabel()
    Me.edTb_cuaapersonagiuridica = New SytaVan.NTSTextBoxStr()
    Me.edTb_cuaapersonafisica = New SytaVan.NTSTextBoxStr()
    Me.lbTb_cuaapersonagiuridica = New SytaVan.NTSLabel()
    Me.lbTb_cuaapersonafisica = New SytaVan.NTSLabel()
    Me.TabPage1 = New SytaVan.NTSTabPage()
    Me.pnDibe1 = New SytaVan.NTSPanel()
    Me.FlDibe1 = New SytaVan.NTSFlowLayoutPanel()
    Me.FmProgressivi = New SytaVan.NTSGroupBox()
    Me.lbTb_ultaggdopigp = New SytaVan.NTSLabel()
    Me.edTb_ultaggdopigp = New SytaVan.NTSTextBoxData()
    Me.lbtb_progacc = New SytaVan.NTSLabel()
    Me.edtb_progcar = New SytaVan.NTSTextBoxNum()
    Me.edtb_dataacc = New SytaVan.NTSTextBoxData()
    Me.edtb_progacc = New SytaVan.NTSTextBoxNum()
    Me.lbtb_progcar = New SytaVan.NTSLabel()
    Me.edtb_progregvuo = New SytaVan.NTSTextBoxNum()
    Me.lbtb_dataacc = New SytaVan.NTSLabel()
    Me.lbtb_progregvuo = New SytaVan.NTSLabel()
    Me.lbtb_numdaa = New SytaVan.NTSLabel()
    Me.lbtb_datadaa = New SytaVan.NTSLabel()
    Me.edtb_numdaa = New SytaVan.NTSTextBoxNum()
    Me.edtb_datadaa = New SytaVan.NTSTextBoxData()
    Me.lbtb_progdatavuo = New SytaVan.NTSLabel()
    Me.edtb_progdatavuo = New SytaVan.NTSTextBoxData()
    Me.FmAccise = New SytaVan.NTSGroupBox()
    Me.lbtb_saldoprecC = New SytaVan.NTSLabel()
    Me.edtb_saldoprecS = New SytaVan.NTSTextBoxNum()
    Me.edtb_saldoprecC = New SytaVan.NTSTextBoxNum()
    Me.lbtb_saldo = New SytaVan.NTSLabel()
    Me.lbtb_saldoprecS = New SytaVan.NTSLabel()
    Me.edtb_saldo = New SytaVan.NTSTextBoxNum()
    Me.edtb_saldoPrec = New SytaVan.NTSTextBoxNum()
    Me.lbtb_saldoPrec = New SytaVan.NTSLabel()
    Me.FmVecchiRegistri = New SytaVan.NTSGroupBox()
    Me.lbtb_progregimb = New SytaVan.NTSLabel()
    Me.lbtb_progregMCR = New SytaVan.NTSLabel()
    Me.edtb_progregMCR = New SytaVan.NTSTextBoxNum()
    Me.edtb_progregspumanti = New SytaVan.NTSTextBoxNum()
    Me.edtb_progregfrizzanti = New SytaVan.NTSTextBoxNum()
    Me.lbtb_progregspumanti = New SytaVan.NTSLabel()
    Me.edtb_progregvinif = New SytaVan.NTSTextBoxNum()
    Me.lbtb_progregfrizzanti = New SytaVan.NTSLabel()
    Me.edtb_progdataimb = New SytaVan.NTSTextBoxData()
    Me.edtb_progdataMCR = New SytaVan.NTSTextBoxData()
    Me.edtb_progdataspumanti = New SytaVan.NTSTextBoxData()
    Me.lbtb_progregvinif = New SytaVan.NTSLabel()
    Me.edtb_progregimb = New SytaVan.NTSTextBoxNum()
    Me.lbtb_progdataimb = New SytaVan.NTSLabel()
    Me.edtb_progdatavinif = New SytaVan.NTSTextBoxData()
    Me.lbtb_progdataMCR = New SytaVan.NTSLabel()
    Me.lbtb_progdatavinif = New SytaVan.NTSLabel()
    Me.lbtb_progdataspumanti = New SytaVan.NTSLabel()
    Me.lbtb_progdatafrizzanti = New SytaVan.NTSLabel()
    Me.edtb_progdatafrizzanti = New SytaVan.NTSTextBoxData()
    Me.TabPage2 = New SytaVan.NTSTabPage()
    Me.pnDibe2 = New SytaVan.NTSPanel()
    Me.FlDibe2 = New SytaVan.NTSFlowLayoutPanel()
    Me.fmSpeditore = New SytaVan.NTSGroupBox()
    Me.cbTb_tipodeposito = New SytaVan.NTSComboBox()
    Me.lbTb_tipodeposito = New SytaVan.NTSLabel()
    Me.lbTb_codfiscpariva = New SytaVan.NTSLabel()
    Me.edTb_codfiscpariva = New SytaVan.NTSTextBoxStr()
    Me.lbtb_codacc = New SytaVan.NTSLabel()
    Me.edtb_codacc = New SytaVan.NTSTextBoxStr()
    Me.lbtb_SpeditoreDenominazione = New SytaVan.NTSLabel()
    Me.edtb_UfficioDoganale = New SytaVan.NTSTextBoxStr()
    Me.edtb_SpeditoreLocalita = New SytaVan.NTSTextBoxStr()
    Me.lbtb_UfficioDoganale = New SytaVan.NTSLabel()
    Me.edtb_SpeditoreCAP = New SytaVan.NTSTextBoxStr()
    Me.lbtb_SpeditoreLocalita = New SytaVan.NTSLabel()
    Me.edtb_SpeditoreNumeroCivico = New SytaVan.NTSTextBoxStr()
    Me.lbtb_SpeditoreCAP = New SytaVan.NTSLabel()
    Me.edtb_SpeditoreIndirizzo = New SytaVan.NTSTextBoxStr()
    Me.lbTb_SpeditoreNumeroCivico = New SytaVan.NTSLabel()
    Me.edtb_SpeditoreDenominazione = New SytaVan.NTSTextBoxStr()
    Me.lbtb_SpeditoreIndirizzo = New SytaVan.NTSLabel()
    Me.FmLuogoSpedizione = New SytaVan.NTSGroupBox()
    Me.edTb_LuogoSpedLocalita = New SytaVan.NTSTextBoxStr()
    Me.edTb_LuogoSpedCAP = New SytaVan.NTSTextBoxStr()
    Me.lbTb_LuogoSpedLocalita = New SytaVan.NTSLabel()
    Me.edTb_LuogoSpedNumeroCivico = New SytaVan.NTSTextBoxStr()
    Me.lbTb_LuogoSpedCAP = New SytaVan.NTSLabel()
    Me.edTb_LuogoSpedIndirizzo = New SytaVan.NTSTextBoxStr()
    Me.lbTb_LuogoSpedNumeroCivico = New SytaVan.NTSLabel()
    Me.lbTb_LuogoSpedIndirizzo = New SytaVan.NTSLabel()
    Me.lbTb_LuogoSpedAccisa = New SytaVan.NTSLabel()
    Me.edTb_LuogoSpedAccisa = New SytaVan.NTSTextBoxStr()
    Me.lbTb_LuogoSpedDenominazione = New SytaVan.NTSLabel()
    Me.edTb_LuogoSpedDenominazione = New SytaVan.NTSTextBoxStr()
    Me.fmGaranzia = New SytaVan.NTSGroupBox()
    Me.cbTb_TipologiaGaranti = New SytaVan.NTSComboBox()
    Me.lbTb_SpeditoreContoGaranzia = New SytaVan.NTSLabel()
    Me.cbTb_SpeditoreTipologiaGaranzia = New SytaVan.NTSComboBox()
    Me.edTb_SpeditoreContoGaranzia = New SytaVan.NTSTextBoxStr()
    Me.lbTb_TipologiaGaranti = New SytaVan.NTSLabel()
    Me.lbTb_SpeditoreTipologiaGaranzia = New SytaVan.NTSLabel()
    Me.FmParametriDogane = New SytaVan.NTSGroupBox()
    Me.edTb_PasswordKeystore = New SytaVan.NTSTextBoxStr()
    Me.lbTb_PasswordKeystore = New SytaVan.NTSLabel()
    Me.edTb_PasswordTelematico = New SytaVan.NTSTextBoxStr()
    Me.lbTb_PasswordTelematico = New SytaVan.NTSLabel()
    Me.edTb_UtenteTelematico = New SytaVan.NTSTextBoxStr()
    Me.lbTb_UtenteTelematico = New SytaVan.NTSLabel()
    Me.edTb_ProgressivoSede = New SytaVan.NTSTextBoxStr()
    Me.edTb_CodiceUA = New SytaVan.NTSTextBoxStr()
    Me.lbTb_ProgressivoSede = New SytaVan.NTSLabel()
    Me.lbTb_CodiceUA = New SytaVan.NTSLabel()
    Me.FmRepository = New SytaVan.NTSGroupBox()
    Me.edTb_SezioneDoganale = New SytaVan.NTSTextBoxStr()
    Me.lbTb_SezioneDoganale = New SytaVan.NTSLabel()
    Me.cbTb_TipoImballaggio = New SytaVan.NTSComboBox()
    Me.lbTb_TipoImballaggio = New SytaVan.NTSLabel()
    Me.edTb_FileCertificato = New SytaVan.NTSTextBoxStr()
    Me.lbTb_FileCertificato = New SytaVan.NTSLabel()
    Me.edTb_CartellaDestinazione = New SytaVan.NTSTextBoxStr()
    Me.lbTb_CartellaDestinazione = New SytaVan.NTSLabel()
    Me.edtb_cauzione = New SytaVan.NTSTextBoxNum()
    Me.lbtb_cauzione = New SytaVan.NTSLabel()
    Me.TabPage4 = New SytaVan.NTSTabPage()
    Me.pnDibe3 = New SytaVan.NTSPanel()
    Me.flDibe3 = New SytaVan.NTSFlowLayoutPanel()
    Me.fmAttivazione = New SytaVan.NTSGroupBox()
    Me.edVersioneBusiness = New SytaVan.NTSTextBoxStr()
    Me.lbVersioneBusiness = New SytaVan.NTSLabel()
    Me.edUtentiBusiness = New SytaVan.NTSTextBoxStr()
    Me.lbUtentiBusiness = New SytaVan.NTSLabel()
    Me.edChiaveAttivazione = New SytaVan.NTSMemoBox()
    Me.lbMatricolaBusiness = New SytaVan.NTSLabel()
    Me.edMatricolaBusiness = New SytaVan.NTSTextBoxStr()
    Me.lbPartitaIvaBusiness = New SytaVan.NTSLabel()
    Me.edPartitaIvaBusiness = New SytaVan.NTSTextBoxStr()
    Me.lbMatricola15gradi = New SytaVan.NTSLabel()
    Me.edMatricola15gradi = New SytaVan.NTSTextBoxStr()
    Me.lbChiaveAttivazione = New SytaVan.NTSLabel()
    Me.edtb_progdaa = New SytaVan.NTSTextBoxNum()
    Me.lbtb_progdaa = New SytaVan.NTSLabel()
    Me.fmSIANReale = New SytaVan.NTSGroupBox()
    Me.fmSIANTest = New SytaVan.NTSGroupBox()
    Me.cmdVerificaSIANTest = New SytaVan.NTSButton()
    Me.lbTb_utentewstest = New SytaVan.NTSLabel()
    Me.edTb_utentewstest = New SytaVan.NTSTextBoxStr()
    Me.lbTb_passwordwstest = New SytaVan.NTSLabel()
    Me.edTb_passwordwstest = New SytaVan.NTSTextBoxStr()
    CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tsTab, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tsTab.SuspendLayout()
    Me.TabPage3.SuspendLayout()
    CType(Me.pnSIAN, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnSIAN.SuspendLayout()
    Me.flSIAN.SuspendLayout()
    CType(Me.fmSIAN, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmSIAN.SuspendLayout()
    CType(Me.edTb_codiceicqrf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_passwordws.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_utentews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_cuaapersonagiuridica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_cuaapersonafisica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage1.SuspendLayout()
    CType(Me.pnDibe1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnDibe1.SuspendLayout()
    Me.FlDibe1.SuspendLayout()
    CType(Me.FmProgressivi, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmProgressivi.SuspendLayout()
    CType(Me.edTb_ultaggdopigp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progcar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_dataacc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progacc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progregvuo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_numdaa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_datadaa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdatavuo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FmAccise, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmAccise.SuspendLayout()
    CType(Me.edtb_saldoprecS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_saldoprecC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_saldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_saldoPrec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FmVecchiRegistri, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmVecchiRegistri.SuspendLayout()
    CType(Me.edtb_progregMCR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progregspumanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progregfrizzanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progregvinif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdataimb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdataMCR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdataspumanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progregimb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdatavinif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdatafrizzanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage2.SuspendLayout()
    CType(Me.pnDibe2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnDibe2.SuspendLayout()
    Me.FlDibe2.SuspendLayout()
    CType(Me.fmSpeditore, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmSpeditore.SuspendLayout()
    CType(Me.cbTb_tipodeposito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_codfiscpariva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_codacc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_UfficioDoganale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_SpeditoreLocalita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_SpeditoreCAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_SpeditoreNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_SpeditoreIndirizzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_SpeditoreDenominazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FmLuogoSpedizione, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmLuogoSpedizione.SuspendLayout()
    CType(Me.edTb_LuogoSpedLocalita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_LuogoSpedCAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_LuogoSpedNumeroCivico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_LuogoSpedIndirizzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_LuogoSpedAccisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_LuogoSpedDenominazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.fmGaranzia, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmGaranzia.SuspendLayout()
    CType(Me.cbTb_TipologiaGaranti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbTb_SpeditoreTipologiaGaranzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_SpeditoreContoGaranzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FmParametriDogane, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmParametriDogane.SuspendLayout()
    CType(Me.edTb_PasswordKeystore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_PasswordTelematico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_UtenteTelematico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_ProgressivoSede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_CodiceUA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FmRepository, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FmRepository.SuspendLayout()
    CType(Me.edTb_SezioneDoganale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbTb_TipoImballaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_FileCertificato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_CartellaDestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_cauzione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage4.SuspendLayout()
    CType(Me.pnDibe3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnDibe3.SuspendLayout()
    Me.flDibe3.SuspendLayout()
    CType(Me.fmAttivazione, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmAttivazione.SuspendLayout()
    CType(Me.edVersioneBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edUtentiBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edChiaveAttivazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edMatricolaBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edPartitaIvaBusiness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edMatricola15gradi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edtb_progdaa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.fmSIANReale, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmSIANReale.SuspendLayout()
    CType(Me.fmSIANTest, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fmSIANTest.SuspendLayout()
    CType(Me.edTb_utentewstest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.edTb_passwordwstest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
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
    Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbSalva, Me.tlbRipristina, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci})
    Me.NtsBarManager1.MaxItemId = 5
    '
    'tlbMain
    '
    Me.tlbMain.BarName = "tlbMain"
    Me.tlbMain.DockCol = 0
    Me.tlbMain.DockRow = 0
    Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
    Me.tlbMain.OptionsBar.AllowQuickCustomization = False
    Me.tlbMain.OptionsBar.DisableClose = True
    Me.tlbMain.OptionsBar.DrawDragBorder = False
    Me.tlbMain.OptionsBar.UseWholeRow = True
    Me.tlbMain.Text = "tlbMain"
    '
    'tlbSalva
    '
    Me.tlbSalva.Caption = "Salva"
    Me.tlbSalva.Id = 0
    Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
    Me.tlbSalva.Name = "tlbSalva"
    Me.tlbSalva.Visible = True
    '
    'tlbRipristina
    '
    Me.tlbRipristina.Caption = "Ripristina"
    Me.tlbRipristina.Id = 1
    Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
    Me.tlbRipristina.Name = "tlbRipristina"
    Me.tlbRipristina.Visible = True
    '
    'tlbZoom
    '
    Me.tlbZoom.Caption = "Zoom"
    Me.tlbZoom.Id = 2
    Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
    Me.tlbZoom.Name = "tlbZoom"
    Me.tlbZoom.Visible = True
    '
    'tlbGuida
    '
    Me.tlbGuida.Caption = "Guida"
    Me.tlbGuida.Id = 3
    Me.tlbGuida.Name = "tlbGuida"
    Me.tlbGuida.Visible = True
    '
    'tlbEsci
    '
    Me.tlbEsci.Caption = "Esci"
    Me.tlbEsci.Id = 4
    Me.tlbEsci.Name = "tlbEsci"
    Me.tlbEsci.Visible = True
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Manager = Me.NtsBarManager1
    Me.barDockControlTop.Size = New System.Drawing.Size(800, 20)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 500)
    Me.barDockControlBottom.Manager = Me.NtsBarManager1
    Me.barDockControlBottom.Size = New System.Drawing.Size(800, 0)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
    Me.barDockControlLeft.Manager = Me.NtsBarManager1
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 480)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(800, 20)
    Me.barDockControlRight.Manager = Me.NtsBarManager1
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 480)
    '
    'tsTab
    '
    Me.tsTab.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tsTab.Location = New System.Drawing.Point(0, 20)
    Me.tsTab.Name = "tsTab"
    Me.tsTab.SelectedTabPage = Me.TabPage3
    Me.tsTab.Size = New System.Drawing.Size(800, 480)
    Me.tsTab.TabIndex = 45
    Me.tsTab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4})
    '
    'TabPage3
    '
    Me.TabPage3.AllowDrop = True
    Me.TabPage3.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.TabPage3.Appearance.Header.Options.UseFont = True
    Me.TabPage3.Controls.Add(Me.pnSIAN)
    Me.TabPage3.Enable = True
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.Size = New System.Drawing.Size(798, 452)
    Me.TabPage3.Text = "&3 - Credenziali SIAN"
    '
    'pnSIAN
    '
    Me.pnSIAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnSIAN.Controls.Add(Me.flSIAN)
    Me.pnSIAN.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnSIAN.Location = New System.Drawing.Point(0, 0)
    Me.pnSIAN.Name = "pnSIAN"
    Me.pnSIAN.Size = New System.Drawing.Size(798, 452)
    '
    'flSIAN
    '
    Me.flSIAN.AllowDrop = True
    Me.flSIAN.AutoScroll = True
    Me.flSIAN.Controls.Add(Me.fmSIAN)
    Me.flSIAN.Controls.Add(Me.fmSIANReale)
    Me.flSIAN.Controls.Add(Me.fmSIANTest)
    Me.flSIAN.Dock = System.Windows.Forms.DockStyle.Fill
    Me.flSIAN.Location = New System.Drawing.Point(0, 0)
    Me.flSIAN.Name = "flSIAN"
    Me.flSIAN.Size = New System.Drawing.Size(798, 452)
    Me.flSIAN.TabIndex = 0
    '
    'fmSIAN
    '
    Me.fmSIAN.AllowDrop = True
    Me.fmSIAN.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.fmSIAN.Appearance.Options.UseBackColor = True
    Me.fmSIAN.Controls.Add(Me.lbAltriIcqrf)
    Me.fmSIAN.Controls.Add(Me.edTb_codiceicqrf)
    Me.fmSIAN.Controls.Add(Me.lbTb_codiceicqrf)
    Me.fmSIAN.Controls.Add(Me.edTb_cuaapersonagiuridica)
    Me.fmSIAN.Controls.Add(Me.edTb_cuaapersonafisica)
    Me.fmSIAN.Controls.Add(Me.lbTb_cuaapersonagiuridica)
    Me.fmSIAN.Controls.Add(Me.lbTb_cuaapersonafisica)
    Me.fmSIAN.Location = New System.Drawing.Point(4, 4)
    Me.fmSIAN.Margin = New System.Windows.Forms.Padding(4)
    Me.fmSIAN.Name = "fmSIAN"
    Me.fmSIAN.Size = New System.Drawing.Size(456, 120)
    Me.fmSIAN.Text = "PARAMETRI SIAN"
    Me.fmSIAN.Tile = True
    Me.fmSIAN.TileIndex = 0
    '
    'cmdVerificaSIANReale
    '
    Me.cmdVerificaSIANReale.Location = New System.Drawing.Point(360, 32)
    Me.cmdVerificaSIANReale.Name = "cmdVerificaSIANReale"
    Me.cmdVerificaSIANReale.Size = New System.Drawing.Size(76, 26)
    Me.cmdVerificaSIANReale.Text = "Verifica"
    '
    'lbAltriIcqrf
    '
    Me.lbAltriIcqrf.AutoEllipsis = True
    Me.lbAltriIcqrf.BackColor = System.Drawing.Color.Transparent
    Me.lbAltriIcqrf.Location = New System.Drawing.Point(4, 96)
    Me.lbAltriIcqrf.Name = "lbAltriIcqrf"
    Me.lbAltriIcqrf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrame
    Me.lbAltriIcqrf.Size = New System.Drawing.Size(432, 20)
    Me.lbAltriIcqrf.Text = "(inserire nella tabella depositi se l'azienda ha più codici ICQRF)"
    Me.lbAltriIcqrf.UseMnemonic = False
    '
    'edTb_codiceicqrf
    '
    Me.edTb_codiceicqrf.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_codiceicqrf.EditValue = " "
    Me.edTb_codiceicqrf.Location = New System.Drawing.Point(148, 72)
    Me.edTb_codiceicqrf.Name = "edTb_codiceicqrf"
    Me.edTb_codiceicqrf.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_codiceicqrf.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_codiceicqrf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_codiceicqrf.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_codiceicqrf.Properties.AutoHeight = False
    Me.edTb_codiceicqrf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_codiceicqrf.Properties.MaxLength = 65536
    Me.edTb_codiceicqrf.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_codiceicqrf.Size = New System.Drawing.Size(132, 20)
    '
    'lbTb_codiceicqrf
    '
    Me.lbTb_codiceicqrf.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_codiceicqrf.Location = New System.Drawing.Point(4, 72)
    Me.lbTb_codiceicqrf.Name = "lbTb_codiceicqrf"
    Me.lbTb_codiceicqrf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_codiceicqrf.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_codiceicqrf.Text = "Codice ICQRF principale"
    Me.lbTb_codiceicqrf.UseMnemonic = False
    '
    'edTb_passwordws
    '
    Me.edTb_passwordws.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_passwordws.EditValue = " "
    Me.edTb_passwordws.Location = New System.Drawing.Point(152, 48)
    Me.edTb_passwordws.Name = "edTb_passwordws"
    Me.edTb_passwordws.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_passwordws.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_passwordws.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_passwordws.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_passwordws.Properties.AutoHeight = False
    Me.edTb_passwordws.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_passwordws.Properties.MaxLength = 65536
    Me.edTb_passwordws.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_passwordws.Size = New System.Drawing.Size(132, 20)
    '
    'lbTb_passwordws
    '
    Me.lbTb_passwordws.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_passwordws.Location = New System.Drawing.Point(4, 48)
    Me.lbTb_passwordws.Name = "lbTb_passwordws"
    Me.lbTb_passwordws.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_passwordws.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_passwordws.Text = "Password webservice"
    Me.lbTb_passwordws.UseMnemonic = False
    '
    'edTb_utentews
    '
    Me.edTb_utentews.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_utentews.EditValue = " "
    Me.edTb_utentews.Location = New System.Drawing.Point(152, 24)
    Me.edTb_utentews.Name = "edTb_utentews"
    Me.edTb_utentews.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_utentews.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_utentews.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_utentews.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_utentews.Properties.AutoHeight = False
    Me.edTb_utentews.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_utentews.Properties.MaxLength = 65536
    Me.edTb_utentews.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_utentews.Size = New System.Drawing.Size(132, 20)
    '
    'lbTb_utentews
    '
    Me.lbTb_utentews.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_utentews.Location = New System.Drawing.Point(4, 24)
    Me.lbTb_utentews.Name = "lbTb_utentews"
    Me.lbTb_utentews.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_utentews.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_utentews.Text = "Utente webservice"
    Me.lbTb_utentews.UseMnemonic = False
    '
    'edTb_cuaapersonagiuridica
    '
    Me.edTb_cuaapersonagiuridica.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_cuaapersonagiuridica.EditValue = " "
    Me.edTb_cuaapersonagiuridica.Location = New System.Drawing.Point(148, 48)
    Me.edTb_cuaapersonagiuridica.Name = "edTb_cuaapersonagiuridica"
    Me.edTb_cuaapersonagiuridica.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_cuaapersonagiuridica.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_cuaapersonagiuridica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_cuaapersonagiuridica.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_cuaapersonagiuridica.Properties.AutoHeight = False
    Me.edTb_cuaapersonagiuridica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_cuaapersonagiuridica.Properties.MaxLength = 65536
    Me.edTb_cuaapersonagiuridica.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_cuaapersonagiuridica.Size = New System.Drawing.Size(132, 20)
    '
    'edTb_cuaapersonafisica
    '
    Me.edTb_cuaapersonafisica.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_cuaapersonafisica.EditValue = " "
    Me.edTb_cuaapersonafisica.Location = New System.Drawing.Point(148, 24)
    Me.edTb_cuaapersonafisica.Name = "edTb_cuaapersonafisica"
    Me.edTb_cuaapersonafisica.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_cuaapersonafisica.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_cuaapersonafisica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_cuaapersonafisica.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_cuaapersonafisica.Properties.AutoHeight = False
    Me.edTb_cuaapersonafisica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_cuaapersonafisica.Properties.MaxLength = 65536
    Me.edTb_cuaapersonafisica.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_cuaapersonafisica.Size = New System.Drawing.Size(132, 20)
    '
    'lbTb_cuaapersonagiuridica
    '
    Me.lbTb_cuaapersonagiuridica.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_cuaapersonagiuridica.Location = New System.Drawing.Point(4, 48)
    Me.lbTb_cuaapersonagiuridica.Name = "lbTb_cuaapersonagiuridica"
    Me.lbTb_cuaapersonagiuridica.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_cuaapersonagiuridica.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_cuaapersonagiuridica.Text = "CUAA Persona Giuridica"
    Me.lbTb_cuaapersonagiuridica.UseMnemonic = False
    '
    'lbTb_cuaapersonafisica
    '
    Me.lbTb_cuaapersonafisica.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_cuaapersonafisica.Location = New System.Drawing.Point(4, 24)
    Me.lbTb_cuaapersonafisica.Name = "lbTb_cuaapersonafisica"
    Me.lbTb_cuaapersonafisica.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_cuaapersonafisica.Size = New System.Drawing.Size(140, 20)
    Me.lbTb_cuaapersonafisica.Text = "CUAA Persona Fisica"
    Me.lbTb_cuaapersonafisica.UseMnemonic = False
    '
    'TabPage1
    '
    Me.TabPage1.AllowDrop = True
    Me.TabPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.TabPage1.Appearance.Header.Options.UseFont = True
    Me.TabPage1.Controls.Add(Me.pnDibe1)
    Me.TabPage1.Enable = True
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.Size = New System.Drawing.Size(798, 452)
    Me.TabPage1.Text = "&1 - Progr. registri"
    '
    'pnDibe1
    '
    Me.pnDibe1.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnDibe1.Appearance.Options.UseBackColor = True
    Me.pnDibe1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnDibe1.Controls.Add(Me.FlDibe1)
    Me.pnDibe1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnDibe1.Location = New System.Drawing.Point(0, 0)
    Me.pnDibe1.Name = "pnDibe1"
    Me.pnDibe1.Size = New System.Drawing.Size(798, 452)
    '
    'FlDibe1
    '
    Me.FlDibe1.AllowDrop = True
    Me.FlDibe1.AutoScroll = True
    Me.FlDibe1.Controls.Add(Me.FmProgressivi)
    Me.FlDibe1.Controls.Add(Me.FmAccise)
    Me.FlDibe1.Controls.Add(Me.FmVecchiRegistri)
    Me.FlDibe1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.FlDibe1.Location = New System.Drawing.Point(0, 0)
    Me.FlDibe1.Name = "FlDibe1"
    Me.FlDibe1.Size = New System.Drawing.Size(798, 452)
    Me.FlDibe1.TabIndex = 105
    '
    'FmProgressivi
    '
    Me.FmProgressivi.AllowDrop = True
    Me.FmProgressivi.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.FmProgressivi.Appearance.Options.UseBackColor = True
    Me.FmProgressivi.Controls.Add(Me.lbTb_ultaggdopigp)
    Me.FmProgressivi.Controls.Add(Me.edTb_ultaggdopigp)
    Me.FmProgressivi.Controls.Add(Me.lbtb_progacc)
    Me.FmProgressivi.Controls.Add(Me.edtb_progcar)
    Me.FmProgressivi.Controls.Add(Me.edtb_dataacc)
    Me.FmProgressivi.Controls.Add(Me.edtb_progacc)
    Me.FmProgressivi.Controls.Add(Me.lbtb_progcar)
    Me.FmProgressivi.Controls.Add(Me.edtb_progregvuo)
    Me.FmProgressivi.Controls.Add(Me.lbtb_dataacc)
    Me.FmProgressivi.Controls.Add(Me.lbtb_progregvuo)
    Me.FmProgressivi.Controls.Add(Me.lbtb_numdaa)
    Me.FmProgressivi.Controls.Add(Me.lbtb_datadaa)
    Me.FmProgressivi.Controls.Add(Me.edtb_numdaa)
    Me.FmProgressivi.Controls.Add(Me.edtb_datadaa)
    Me.FmProgressivi.Controls.Add(Me.lbtb_progdatavuo)
    Me.FmProgressivi.Controls.Add(Me.edtb_progdatavuo)
    Me.FmProgressivi.Location = New System.Drawing.Point(4, 4)
    Me.FmProgressivi.Margin = New System.Windows.Forms.Padding(4)
    Me.FmProgressivi.Name = "FmProgressivi"
    Me.FmProgressivi.Size = New System.Drawing.Size(224, 248)
    Me.FmProgressivi.Text = "PROGRESSIVI"
    Me.FmProgressivi.Tile = True
    Me.FmProgressivi.TileIndex = 0
    '
    'lbTb_ultaggdopigp
    '
    Me.lbTb_ultaggdopigp.BackColor = System.Drawing.Color.Transparent
    Me.lbTb_ultaggdopigp.Location = New System.Drawing.Point(4, 192)
    Me.lbTb_ultaggdopigp.Name = "lbTb_ultaggdopigp"
    Me.lbTb_ultaggdopigp.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbTb_ultaggdopigp.Size = New System.Drawing.Size(120, 20)
    Me.lbTb_ultaggdopigp.Text = "Ult. agg. DOP/IGP"
    Me.lbTb_ultaggdopigp.UseMnemonic = False
    '
    'edTb_ultaggdopigp
    '
    Me.edTb_ultaggdopigp.Cursor = System.Windows.Forms.Cursors.Default
    Me.edTb_ultaggdopigp.Location = New System.Drawing.Point(128, 192)
    Me.edTb_ultaggdopigp.Name = "edTb_ultaggdopigp"
    Me.edTb_ultaggdopigp.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edTb_ultaggdopigp.Properties.Appearance.Options.UseBackColor = True
    Me.edTb_ultaggdopigp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edTb_ultaggdopigp.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edTb_ultaggdopigp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edTb_ultaggdopigp.Properties.MaxLength = 65536
    Me.edTb_ultaggdopigp.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edTb_ultaggdopigp.Size = New System.Drawing.Size(92, 20)
    '
    'lbtb_progacc
    '
    Me.lbtb_progacc.BackColor = System.Drawing.Color.Transparent
    Me.lbtb_progacc.Location = New System.Drawing.Point(4, 24)
    Me.lbtb_progacc.Name = "lbtb_progacc"
    Me.lbtb_progacc.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbtb_progacc.Size = New System.Drawing.Size(120, 20)
    Me.lbtb_progacc.Text = "Progr. registro accisa"
    Me.lbtb_progacc.UseMnemonic = False
    '
    'edtb_progcar
    '
    Me.edtb_progcar.Cursor = System.Windows.Forms.Cursors.Default
    Me.edtb_progcar.Location = New System.Drawing.Point(128, 72)
    Me.edtb_progcar.Name = "edtb_progcar"
    Me.edtb_progcar.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edtb_progcar.Properties.Appearance.Options.UseBackColor = True
    Me.edtb_progcar.Properties.Appearance.Options.UseTextOptions = True
    Me.edtb_progcar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edtb_progcar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edtb_progcar.Properties.MaxLength = 65536
    Me.edtb_progcar.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edtb_progcar.Size = New System.Drawing.Size(92, 20)
    '
    'edtb_dataacc
    '
    Me.edtb_dataacc.Cursor = System.Windows.Forms.Cursors.Default
    Me.edtb_dataacc.Location = New System.Drawing.Point(128, 48)
    Me.edtb_dataacc.Name = "edtb_dataacc"
    Me.edtb_dataacc.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edtb_dataacc.Properties.Appearance.Options.UseBackColor = True
    Me.edtb_dataacc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edtb_dataacc.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edtb_dataacc.Properties.AutoHeight = False
    Me.edtb_dataacc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edtb_dataacc.Properties.MaxLength = 65536
    Me.edtb_dataacc.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edtb_dataacc.Size = New System.Drawing.Size(92, 20)
    '
    'edtb_progacc
    '
    Me.edtb_progacc.Cursor = System.Windows.Forms.Cursors.Default
    Me.edtb_progacc.Location = New System.Drawing.Point(128, 24)
    Me.edtb_progacc.Name = "edtb_progacc"
    Me.edtb_progacc.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edtb_progacc.Properties.Appearance.Options.UseBackColor = True
    Me.edtb_progacc.Properties.Appearance.Options.UseTextOptions = True
    Me.edtb_progacc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edtb_progacc.Properties.AutoHeight = False
    Me.edtb_progacc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edtb_progacc.Properties.MaxLength = 65536
    Me.edtb_progacc.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edtb_progacc.Size = New System.Drawing.Size(92, 20)
    '
    'lbtb_progcar
    '
    Me.lbtb_progcar.BackColor = System.Drawing.Color.Transparent
    Me.lbtb_progcar.Location = New System.Drawing.Point(4, 72)
    Me.lbtb_progcar.Name = "lbtb_progcar"
    Me.lbtb_progcar.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.LineFrameAll
    Me.lbtb_progcar.Size = New System.Drawing.Size(120, 20)
    Me.lbtb_progcar.Text = "Nr. distinta di carico"
    Me.lbtb_progcar.UseMnemonic = False
    '
    'edtb_progregvuo
    '
    Me.edtb_progregvuo.Cursor = System.Windows.Forms.Cursors.Default
    Me.edtb_progregvuo.Location = New System.Drawing.Point(128, 96)
    Me.edtb_progregvuo.Name = "edtb_progregvuo"
    Me.edtb_progregvuo.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.edtb_progregvuo.Properties.Appearance.Options.UseBackColor = True
    Me.edtb_progregvuo.Properties.Appearance.Options.UseTextOptions = True
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
  End Sub
End Class
