Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Class FRM15ACTL
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM15ACTL))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager()
        Me.tlbMain = New SytaVan.NTSBar()
        Me.tlbElabora = New SytaVan.NTSBarButtonItem()
        Me.tlbZoom = New SytaVan.NTSBarButtonItem()
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem()
        Me.tlbControllaArticoli = New SytaVan.NTSBarButtonItem()
        Me.tlbMarcaArticoli = New SytaVan.NTSBarButtonItem()
        Me.tlbSbloccaMovimenti = New SytaVan.NTSBarButtonItem()
        Me.tlbEvidenziaDoc10Righe = New SytaVan.NTSBarMenuItem()
        Me.tlbStampa = New SytaVan.NTSBarButtonItem()
        Me.tlbStampaVideo = New SytaVan.NTSBarButtonItem()
        Me.tlbGuida = New SytaVan.NTSBarButtonItem()
        Me.tlbEsci = New SytaVan.NTSBarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.fmFiltri = New SytaVan.NTSGroupBox()
        Me.opTipoStampa1 = New SytaVan.NTSRadioButton()
        Me.opTipoStampa0 = New SytaVan.NTSRadioButton()
        Me.cbTipoDeposito = New SytaVan.NTSComboBox()
        Me.lbTipoDeposito = New SytaVan.NTSLabel()
        Me.lbTipoStampa = New SytaVan.NTSLabel()
        Me.ckOperazioniAnonime = New SytaVan.NTSCheckBox()
        Me.ckOmettiNominativi = New SytaVan.NTSCheckBox()
        Me.ckDefinitiva = New SytaVan.NTSCheckBox()
        Me.lbXx_codmaga = New SytaVan.NTSLabel()
        Me.lbXx_tipobf = New SytaVan.NTSLabel()
        Me.edEt_tipobf = New SytaVan.NTSTextBoxNum()
        Me.lbet_tipobf = New SytaVan.NTSLabel()
        Me.lbTb_codmaga = New SytaVan.NTSLabel()
        Me.edTb_codmaga = New SytaVan.NTSTextBoxNum()
        Me.edDatini = New SytaVan.NTSTextBoxData()
        Me.lbDatini = New SytaVan.NTSLabel()
        Me.edDatfin = New SytaVan.NTSTextBoxData()
        Me.lbDatfin = New SytaVan.NTSLabel()
        Me.pnStampaRegistro = New SytaVan.NTSPanel()
        Me.cmdStampaRegistro3 = New SytaVan.NTSButton()
        Me.cmdStampaRegistro2 = New SytaVan.NTSButton()
        Me.cmdStampaRegistro1 = New SytaVan.NTSButton()
        Me.edGasolioRiscaldamentoScaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edGasolioRiscaldamentoScaricoKG = New SytaVan.NTSTextBoxNum()
        Me.lbArticoloGasolioRiscaldamento = New SytaVan.NTSLabel()
        Me.edGasolioAutotrazioneScaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAutotrazioneScaricoKG = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAutotrazioneCaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAutotrazioneCaricoKG = New SytaVan.NTSTextBoxNum()
        Me.lbArticoloGasolioAutotrazione = New SytaVan.NTSLabel()
        Me.edGasolioAgricoloScaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAgricoloScaricoKG = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAgricoloCaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edGasolioAgricoloCaricoKG = New SytaVan.NTSTextBoxNum()
        Me.lbArticoloGasolioAgricolo = New SytaVan.NTSLabel()
        Me.edKeroseneScaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edKeroseneScaricoKG = New SytaVan.NTSTextBoxNum()
        Me.edKeroseneCaricoLT = New SytaVan.NTSTextBoxNum()
        Me.edKeroseneCaricoKG = New SytaVan.NTSTextBoxNum()
        Me.lbArticoloKerosne = New SytaVan.NTSLabel()
        Me.edProgrKerosene = New SytaVan.NTSTextBoxNum()
        Me.edProgrGasolioAgricolo = New SytaVan.NTSTextBoxNum()
        Me.edProgrGasolioAutotrazione = New SytaVan.NTSTextBoxNum()
        Me.lbRegistroKerosene = New SytaVan.NTSLabel()
        Me.lbRegistroGasolioAgricolo = New SytaVan.NTSLabel()
        Me.lbRegistroGasolioAuto = New SytaVan.NTSLabel()
        Me.ckAggiornaProgressivi = New SytaVan.NTSCheckBox()
        Me.lboxOperazioni = New SytaVan.NTSListBox()
        Me.lbStatus = New SytaVan.NTSLabel()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.tcAccise = New SytaVan.NTSTabControl()
        Me.tpEDAS = New SytaVan.NTSTabPage()
        Me.flEDAS = New SytaVan.NTSFlowLayoutPanel()
        Me.fmDocumento = New SytaVan.NTSGroupBox()
        Me.cbTipoDoc = New SytaVan.NTSComboBox()
        Me.edAnnoDoc = New SytaVan.NTSTextBoxNum()
        Me.edNumDoc = New SytaVan.NTSTextBoxNum()
        Me.edSerieDoc = New SytaVan.NTSTextBoxStr()
        Me.fmTestataDoc = New SytaVan.NTSGroupBox()
        Me.edUfficioDestinazione = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel11 = New SytaVan.NTSLabel()
        Me.cbTipoDestinazione = New SytaVan.NTSComboBox()
        Me.NtsLabel10 = New SytaVan.NTSLabel()
        Me.edEt_vettor = New SytaVan.NTSTextBoxNum()
        Me.lbEt_vettor = New SytaVan.NTSLabel()
        Me.lbXx_vettor = New SytaVan.NTSLabel()
        Me.lbXx_coddest = New SytaVan.NTSLabel()
        Me.lbEt_coddest = New SytaVan.NTSLabel()
        Me.edEt_coddest = New SytaVan.NTSTextBoxNum()
        Me.edEt_oriniz = New SytaVan.NTSTextBoxNum()
        Me.edEt_dtiniz = New SytaVan.NTSTextBoxData()
        Me.lbEt_dtiniz = New SytaVan.NTSLabel()
        Me.lbXx_conto = New SytaVan.NTSLabel()
        Me.lbet_datdoc = New SytaVan.NTSLabel()
        Me.edEt_conto = New SytaVan.NTSTextBoxNum()
        Me.edet_datdoc = New SytaVan.NTSTextBoxData()
        Me.lbEt_conto = New SytaVan.NTSLabel()
        Me.fmRigheDoc = New SytaVan.NTSGroupBox()
        Me.grRighe = New SytaVan.NTSGrid()
        Me.grvRighe = New SytaVan.NTSGridView()
        Me.xx_sel = New SytaVan.NTSGridColumn()
        Me.ec_riga = New SytaVan.NTSGridColumn()
        Me.ec_matric = New SytaVan.NTSGridColumn()
        Me.ec_codart = New SytaVan.NTSGridColumn()
        Me.ec_descr = New SytaVan.NTSGridColumn()
        Me.ec_desint = New SytaVan.NTSGridColumn()
        Me.ec_unmis = New SytaVan.NTSGridColumn()
        Me.ec_colli = New SytaVan.NTSGridColumn()
        Me.ec_ump = New SytaVan.NTSGridColumn()
        Me.ec_quant = New SytaVan.NTSGridColumn()
        Me.ec_preziva = New SytaVan.NTSGridColumn()
        Me.ec_prezvalc = New SytaVan.NTSGridColumn()
        Me.ec_prezzo = New SytaVan.NTSGridColumn()
        Me.ec_scont1 = New SytaVan.NTSGridColumn()
        Me.ec_scont2 = New SytaVan.NTSGridColumn()
        Me.ec_scont3 = New SytaVan.NTSGridColumn()
        Me.ec_scont4 = New SytaVan.NTSGridColumn()
        Me.ec_scont5 = New SytaVan.NTSGridColumn()
        Me.ec_scont6 = New SytaVan.NTSGridColumn()
        Me.ec_scontp = New SytaVan.NTSGridColumn()
        Me.ec_causale = New SytaVan.NTSGridColumn()
        Me.xxo_causale = New SytaVan.NTSGridColumn()
        Me.ec_magaz = New SytaVan.NTSGridColumn()
        Me.xxo_magaz = New SytaVan.NTSGridColumn()
        Me.ec_codagen = New SytaVan.NTSGridColumn()
        Me.xxo_desagen = New SytaVan.NTSGridColumn()
        Me.ec_flprov1val = New SytaVan.NTSGridColumn()
        Me.ec_provv = New SytaVan.NTSGridColumn()
        Me.ec_vprovv = New SytaVan.NTSGridColumn()
        Me.ec_codagen2 = New SytaVan.NTSGridColumn()
        Me.xxo_desagen2 = New SytaVan.NTSGridColumn()
        Me.ec_flprov2val = New SytaVan.NTSGridColumn()
        Me.ec_provv2 = New SytaVan.NTSGridColumn()
        Me.ec_vprovv2 = New SytaVan.NTSGridColumn()
        Me.ec_codagen3 = New SytaVan.NTSGridColumn()
        Me.xxo_desagen3 = New SytaVan.NTSGridColumn()
        Me.ec_flprov3val = New SytaVan.NTSGridColumn()
        Me.ec_provv3 = New SytaVan.NTSGridColumn()
        Me.ec_vprovv3 = New SytaVan.NTSGridColumn()
        Me.ec_codagen4 = New SytaVan.NTSGridColumn()
        Me.xxo_desagen4 = New SytaVan.NTSGridColumn()
        Me.ec_flprov4val = New SytaVan.NTSGridColumn()
        Me.ec_provv4 = New SytaVan.NTSGridColumn()
        Me.ec_vprovv4 = New SytaVan.NTSGridColumn()
        Me.ec_codagen5 = New SytaVan.NTSGridColumn()
        Me.xxo_desagen5 = New SytaVan.NTSGridColumn()
        Me.ec_flprov5val = New SytaVan.NTSGridColumn()
        Me.ec_provv5 = New SytaVan.NTSGridColumn()
        Me.ec_vprovv5 = New SytaVan.NTSGridColumn()
        Me.ec_controp = New SytaVan.NTSGridColumn()
        Me.xxo_controp = New SytaVan.NTSGridColumn()
        Me.ec_codiva = New SytaVan.NTSGridColumn()
        Me.xxo_codiva = New SytaVan.NTSGridColumn()
        Me.ec_stasino = New SytaVan.NTSGridColumn()
        Me.ec_codcfam = New SytaVan.NTSGridColumn()
        Me.xxo_codcfam = New SytaVan.NTSGridColumn()
        Me.ec_commeca = New SytaVan.NTSGridColumn()
        Me.xxo_commeca = New SytaVan.NTSGridColumn()
        Me.ec_subcommeca = New SytaVan.NTSGridColumn()
        Me.ec_ivmid = New SytaVan.NTSGridColumn()
        Me.xxo_lottox = New SytaVan.NTSGridColumn()
        Me.ec_codcena = New SytaVan.NTSGridColumn()
        Me.xxo_codcena = New SytaVan.NTSGridColumn()
        Me.ec_note = New SytaVan.NTSGridColumn()
        Me.ec_causale2 = New SytaVan.NTSGridColumn()
        Me.xxo_causale2 = New SytaVan.NTSGridColumn()
        Me.ec_magaz2 = New SytaVan.NTSGridColumn()
        Me.xxo_magaz2 = New SytaVan.NTSGridColumn()
        Me.ec_valore = New SytaVan.NTSGridColumn()
        Me.ec_contocontr = New SytaVan.NTSGridColumn()
        Me.xxo_contocon = New SytaVan.NTSGridColumn()
        Me.ec_codclie = New SytaVan.NTSGridColumn()
        Me.xxo_codclie = New SytaVan.NTSGridColumn()
        Me.ec_misura1 = New SytaVan.NTSGridColumn()
        Me.ec_misura2 = New SytaVan.NTSGridColumn()
        Me.ec_misura3 = New SytaVan.NTSGridColumn()
        Me.xxo_codarfo = New SytaVan.NTSGridColumn()
        Me.ec_perqta = New SytaVan.NTSGridColumn()
        Me.ec_flkit = New SytaVan.NTSGridColumn()
        Me.ec_ktriga = New SytaVan.NTSGridColumn()
        Me.ec_umprz = New SytaVan.NTSGridColumn()
        Me.ec_fase = New SytaVan.NTSGridColumn()
        Me.xxo_fase = New SytaVan.NTSGridColumn()
        Me.ec_pmtaskid = New SytaVan.NTSGridColumn()
        Me.xxo_pmtaskid = New SytaVan.NTSGridColumn()
        Me.xxo_pmqtares = New SytaVan.NTSGridColumn()
        Me.xxo_pmqtarim = New SytaVan.NTSGridColumn()
        Me.xxo_pmvalres = New SytaVan.NTSGridColumn()
        Me.xxo_pmvalrim = New SytaVan.NTSGridColumn()
        Me.ec_pmsalcon = New SytaVan.NTSGridColumn()
        Me.xxo_pmqtadisda = New SytaVan.NTSGridColumn()
        Me.xxo_pmvaldisda = New SytaVan.NTSGridColumn()
        Me.xxo_darave = New SytaVan.NTSGridColumn()
        Me.ec_ubicaz = New SytaVan.NTSGridColumn()
        Me.xxo_codtagl = New SytaVan.NTSGridColumn()
        Me.ec_flprznet = New SytaVan.NTSGridColumn()
        Me.ec_codtpro = New SytaVan.NTSGridColumn()
        Me.xxo_codtpro = New SytaVan.NTSGridColumn()
        Me.ec_datini = New SytaVan.NTSGridColumn()
        Me.ec_datfin = New SytaVan.NTSGridColumn()
        Me.ec_ortipo = New SytaVan.NTSGridColumn()
        Me.ec_oranno = New SytaVan.NTSGridColumn()
        Me.ec_orserie = New SytaVan.NTSGridColumn()
        Me.ec_ornum = New SytaVan.NTSGridColumn()
        Me.ec_orriga = New SytaVan.NTSGridColumn()
        Me.ec_salcon = New SytaVan.NTSGridColumn()
        Me.ec_commen = New SytaVan.NTSGridColumn()
        Me.ec_codnomc = New SytaVan.NTSGridColumn()
        Me.ec_massakg = New SytaVan.NTSGridColumn()
        Me.ec_massaum2 = New SytaVan.NTSGridColumn()
        Me.ec_valstat = New SytaVan.NTSGridColumn()
        Me.ec_proorig = New SytaVan.NTSGridColumn()
        Me.ec_percvst = New SytaVan.NTSGridColumn()
        Me.ec_prtipo = New SytaVan.NTSGridColumn()
        Me.ec_pranno = New SytaVan.NTSGridColumn()
        Me.ec_prserie = New SytaVan.NTSGridColumn()
        Me.ec_prnum = New SytaVan.NTSGridColumn()
        Me.ec_prriga = New SytaVan.NTSGridColumn()
        Me.ec_cltipo = New SytaVan.NTSGridColumn()
        Me.ec_clanno = New SytaVan.NTSGridColumn()
        Me.ec_clserie = New SytaVan.NTSGridColumn()
        Me.ec_clnum = New SytaVan.NTSGridColumn()
        Me.ec_clriga = New SytaVan.NTSGridColumn()
        Me.ec_nptipo = New SytaVan.NTSGridColumn()
        Me.ec_npanno = New SytaVan.NTSGridColumn()
        Me.ec_npserie = New SytaVan.NTSGridColumn()
        Me.ec_npnum = New SytaVan.NTSGridColumn()
        Me.ec_npriga = New SytaVan.NTSGridColumn()
        Me.ec_npqtadis = New SytaVan.NTSGridColumn()
        Me.ec_npcoldis = New SytaVan.NTSGridColumn()
        Me.ec_npvaldis = New SytaVan.NTSGridColumn()
        Me.ec_npsalcon = New SytaVan.NTSGridColumn()
        Me.ec_nprcoleva = New SytaVan.NTSGridColumn()
        Me.ec_nprquaeva = New SytaVan.NTSGridColumn()
        Me.ec_nprflevas = New SytaVan.NTSGridColumn()
        Me.ec_nprvalore = New SytaVan.NTSGridColumn()
        Me.xxo_vallordo = New SytaVan.NTSGridColumn()
        Me.ec_actipo = New SytaVan.NTSGridColumn()
        Me.ec_acanno = New SytaVan.NTSGridColumn()
        Me.ec_acserie = New SytaVan.NTSGridColumn()
        Me.ec_acnum = New SytaVan.NTSGridColumn()
        Me.ec_accodiva = New SytaVan.NTSGridColumn()
        Me.ec_cctipo = New SytaVan.NTSGridColumn()
        Me.ec_ccanno = New SytaVan.NTSGridColumn()
        Me.ec_ccserie = New SytaVan.NTSGridColumn()
        Me.ec_ccnum = New SytaVan.NTSGridColumn()
        Me.ec_ccriga = New SytaVan.NTSGridColumn()
        Me.xxo_valrigaic = New SytaVan.NTSGridColumn()
        Me.ec_flcom = New SytaVan.NTSGridColumn()
        Me.ec_flelab = New SytaVan.NTSGridColumn()
        Me.ec_valorev = New SytaVan.NTSGridColumn()
        Me.ec_coddivi = New SytaVan.NTSGridColumn()
        Me.xxo_coddivi = New SytaVan.NTSGridColumn()
        Me.ec_cvtipo = New SytaVan.NTSGridColumn()
        Me.ec_cvanno = New SytaVan.NTSGridColumn()
        Me.ec_cvserie = New SytaVan.NTSGridColumn()
        Me.ec_cvnum = New SytaVan.NTSGridColumn()
        Me.ec_cvriga = New SytaVan.NTSGridColumn()
        Me.xxo_codalt = New SytaVan.NTSGridColumn()
        Me.ec_flprzmod = New SytaVan.NTSGridColumn()
        Me.ec_flsc1mod = New SytaVan.NTSGridColumn()
        Me.ec_flsc2mod = New SytaVan.NTSGridColumn()
        Me.ec_flsc3mod = New SytaVan.NTSGridColumn()
        Me.ec_flsc4mod = New SytaVan.NTSGridColumn()
        Me.ec_flsc5mod = New SytaVan.NTSGridColumn()
        Me.ec_flsc6mod = New SytaVan.NTSGridColumn()
        Me.ec_flprov1mod = New SytaVan.NTSGridColumn()
        Me.ec_flprov2mod = New SytaVan.NTSGridColumn()
        Me.ec_flprov3mod = New SytaVan.NTSGridColumn()
        Me.ec_flprov4mod = New SytaVan.NTSGridColumn()
        Me.ec_flprov5mod = New SytaVan.NTSGridColumn()
        Me.ec_codrepr1 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr2 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr3 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr4 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr5 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr6 = New SytaVan.NTSGridColumn()
        Me.ec_codrepr1out = New SytaVan.NTSGridColumn()
        Me.ec_codrepr2out = New SytaVan.NTSGridColumn()
        Me.ec_codrepr3out = New SytaVan.NTSGridColumn()
        Me.ec_codrepr4out = New SytaVan.NTSGridColumn()
        Me.ec_codrepr5out = New SytaVan.NTSGridColumn()
        Me.ec_codrepr6out = New SytaVan.NTSGridColumn()
        Me.ec_tiporiga = New SytaVan.NTSGridColumn()
        Me.ec_scpercdiff = New SytaVan.NTSGridColumn()
        Me.ec_scvaldiff = New SytaVan.NTSGridColumn()
        Me.ec_prov1percdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov1valdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov2percdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov2valdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov3percdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov3valdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov4percdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov4valdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov5percdiff = New SytaVan.NTSGridColumn()
        Me.ec_prov5valdiff = New SytaVan.NTSGridColumn()
        Me.xxo_valoreiva = New SytaVan.NTSGridColumn()
        Me.xxo_percricarico = New SytaVan.NTSGridColumn()
        Me.xxo_percmargine = New SytaVan.NTSGridColumn()
        Me.xxo_marginevalore = New SytaVan.NTSGridColumn()
        Me.ec_commeca2 = New SytaVan.NTSGridColumn()
        Me.xxo_commeca2 = New SytaVan.NTSGridColumn()
        Me.ec_subcommeca2 = New SytaVan.NTSGridColumn()
        Me.ec_ubicaz2 = New SytaVan.NTSGridColumn()
        Me.ec_disbas = New SytaVan.NTSGridColumn()
        Me.ec_disbasvers = New SytaVan.NTSGridColumn()
        Me.ec_ciclo = New SytaVan.NTSGridColumn()
        Me.ec_ciclovers = New SytaVan.NTSGridColumn()
        Me.ec_revdis = New SytaVan.NTSGridColumn()
        Me.xxo_prznet = New SytaVan.NTSGridColumn()
        Me.xxo_valorelav = New SytaVan.NTSGridColumn()
        Me.ec_mgainvia = New SytaVan.NTSGridColumn()
        Me.ec_dtvaldb = New SytaVan.NTSGridColumn()
        Me.xxo_art62 = New SytaVan.NTSGridColumn()
        Me.ec_scontv = New SytaVan.NTSGridColumn()
        Me.ec_costorel = New SytaVan.NTSGridColumn()
        Me.ec_costoreldt = New SytaVan.NTSGridColumn()
        Me.xex_pesolordo = New SytaVan.NTSGridColumn()
        Me.xex_pesonetto = New SytaVan.NTSGridColumn()
        Me.xex_densita = New SytaVan.NTSGridColumn()
        Me.xex_densita15 = New SytaVan.NTSGridColumn()
        Me.xex_temperatura = New SytaVan.NTSGridColumn()
        Me.xex_dimensioni = New SytaVan.NTSGridColumn()
        Me.xex_volume = New SytaVan.NTSGridColumn()
        Me.xex_contatore = New SytaVan.NTSGridColumn()
        Me.xex_marchio = New SytaVan.NTSGridColumn()
        Me.xex_cpa = New SytaVan.NTSGridColumn()
        Me.xex_taric = New SytaVan.NTSGridColumn()
        Me.xex_cadd = New SytaVan.NTSGridColumn()
        Me.xex_uumlogistica = New SytaVan.NTSGridColumn()
        Me.xex_tipoimballaggio = New SytaVan.NTSGridColumn()
        Me.xex_numeroimballaggi = New SytaVan.NTSGridColumn()
        Me.xex_identificativosigilli = New SytaVan.NTSGridColumn()
        Me.xex_infosigilli = New SytaVan.NTSGridColumn()
        Me.fmDatiEDAS = New SytaVan.NTSGroupBox()
        Me.edNomeConducente = New SytaVan.NTSTextBoxStr()
        Me.edCognomeConducente = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel9 = New SytaVan.NTSLabel()
        Me.NtsLabel8 = New SytaVan.NTSLabel()
        Me.edCodiceSpeditore = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel7 = New SytaVan.NTSLabel()
        Me.cbModTrasporto = New SytaVan.NTSComboBox()
        Me.cbTipoSpeditore = New SytaVan.NTSComboBox()
        Me.cbResponsabileTrasporto = New SytaVan.NTSComboBox()
        Me.edDurataTrasporto = New SytaVan.NTSTextBoxNum()
        Me.cbUMTrasporto = New SytaVan.NTSComboBox()
        Me.cbTipoMessaggio = New SytaVan.NTSComboBox()
        Me.NtsLabel6 = New SytaVan.NTSLabel()
        Me.ckNessunVersamento = New SytaVan.NTSCheckBox()
        Me.NtsLabel5 = New SytaVan.NTSLabel()
        Me.NtsLabel4 = New SytaVan.NTSLabel()
        Me.NtsLabel3 = New SytaVan.NTSLabel()
        Me.NtsLabel2 = New SytaVan.NTSLabel()
        Me.ckTrasportoRinfusa = New SytaVan.NTSCheckBox()
        Me.ckInvioDifferito = New SytaVan.NTSCheckBox()
        Me.NtsLabel1 = New SytaVan.NTSLabel()
        Me.fmVersamento = New SytaVan.NTSGroupBox()
        Me.edImportoVersamento = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel17 = New SytaVan.NTSLabel()
        Me.edCodicePagamento = New SytaVan.NTSTextBoxNum()
        Me.edDataVersamento = New SytaVan.NTSTextBoxData()
        Me.edIDTelematicoVersamento = New SytaVan.NTSTextBoxStr()
        Me.edCodiceFiscaleSoggettoObbligato = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel16 = New SytaVan.NTSLabel()
        Me.NtsLabel15 = New SytaVan.NTSLabel()
        Me.NtsLabel14 = New SytaVan.NTSLabel()
        Me.NtsLabel13 = New SytaVan.NTSLabel()
        Me.edCodiceFiscaleProprietario = New SytaVan.NTSTextBoxStr()
        Me.NtsLabel12 = New SytaVan.NTSLabel()
        Me.fmTrasporto = New SytaVan.NTSGroupBox()
        Me.edPesoAVuoto = New SytaVan.NTSTextBoxNum()
        Me.NtsLabel23 = New SytaVan.NTSLabel()
        Me.edInformazioniAggiuntive = New SytaVan.NTSTextBoxStr()
        Me.edInformazioniSigilli = New SytaVan.NTSTextBoxStr()
        Me.edIdentificazioneSigilli = New SytaVan.NTSTextBoxStr()
        Me.edIdentificativoTrasporto = New SytaVan.NTSTextBoxStr()
        Me.cbUnitaTrasporto = New SytaVan.NTSComboBox()
        Me.NtsLabel18 = New SytaVan.NTSLabel()
        Me.NtsLabel19 = New SytaVan.NTSLabel()
        Me.NtsLabel20 = New SytaVan.NTSLabel()
        Me.NtsLabel21 = New SytaVan.NTSLabel()
        Me.NtsLabel22 = New SytaVan.NTSLabel()
        Me.tpGeneraFile = New SytaVan.NTSTabPage()
        Me.pnGeneraFile = New SytaVan.NTSPanel()
        Me.tpStampaRegistro = New SytaVan.NTSTabPage()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFiltri.SuspendLayout()
        CType(Me.opTipoStampa1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTipoStampa0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoDeposito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOperazioniAnonime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOmettiNominativi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDefinitiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_tipobf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTb_codmaga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatfin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnStampaRegistro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnStampaRegistro.SuspendLayout()
        CType(Me.edGasolioRiscaldamentoScaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioRiscaldamentoScaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAutotrazioneScaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAutotrazioneScaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAutotrazioneCaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAutotrazioneCaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAgricoloScaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAgricoloScaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAgricoloCaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edGasolioAgricoloCaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edKeroseneScaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edKeroseneScaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edKeroseneCaricoLT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edKeroseneCaricoKG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProgrKerosene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProgrGasolioAgricolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProgrGasolioAutotrazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAggiornaProgressivi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lboxOperazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.tcAccise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcAccise.SuspendLayout()
        Me.tpEDAS.SuspendLayout()
        Me.flEDAS.SuspendLayout()
        CType(Me.fmDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDocumento.SuspendLayout()
        CType(Me.cbTipoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAnnoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSerieDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTestataDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTestataDoc.SuspendLayout()
        CType(Me.edUfficioDestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoDestinazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_vettor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_coddest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_oriniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_dtiniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_conto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edet_datdoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRigheDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRigheDoc.SuspendLayout()
        CType(Me.grRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDatiEDAS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDatiEDAS.SuspendLayout()
        CType(Me.edNomeConducente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCognomeConducente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodiceSpeditore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbModTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoSpeditore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbResponsabileTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDurataTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUMTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoMessaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckNessunVersamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTrasportoRinfusa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckInvioDifferito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmVersamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmVersamento.SuspendLayout()
        CType(Me.edImportoVersamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodicePagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataVersamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIDTelematicoVersamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodiceFiscaleSoggettoObbligato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodiceFiscaleProprietario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTrasporto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTrasporto.SuspendLayout()
        CType(Me.edPesoAVuoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edInformazioniAggiuntive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edInformazioniSigilli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIdentificazioneSigilli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIdentificativoTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUnitaTrasporto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGeneraFile.SuspendLayout()
        CType(Me.pnGeneraFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGeneraFile.SuspendLayout()
        Me.tpStampaRegistro.SuspendLayout()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbElabora, Me.tlbStrumenti, Me.tlbStampa, Me.tlbStampaVideo, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci, Me.tlbSbloccaMovimenti, Me.tlbMarcaArticoli, Me.tlbControllaArticoli, Me.tlbEvidenziaDoc10Righe})
        Me.NtsBarManager1.MaxItemId = 12
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbElabora), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbStampa, False), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.tlbStampaVideo, False), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbElabora
        '
        Me.tlbElabora.Caption = "Elabora"
        Me.tlbElabora.Glyph = CType(resources.GetObject("tlbElabora.Glyph"), System.Drawing.Image)
        Me.tlbElabora.Id = 5
        Me.tlbElabora.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.tlbElabora.Name = "tlbElabora"
        Me.tlbElabora.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Id = 10
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbStrumenti
        '
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Id = 6
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbControllaArticoli), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMarcaArticoli), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSbloccaMovimenti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEvidenziaDoc10Righe, True)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.tlbStrumenti.Visible = True
        '
        'tlbControllaArticoli
        '
        Me.tlbControllaArticoli.Caption = "Controlla articoli senza categoria"
        Me.tlbControllaArticoli.Id = 9
        Me.tlbControllaArticoli.Name = "tlbControllaArticoli"
        Me.tlbControllaArticoli.Visible = True
        '
        'tlbMarcaArticoli
        '
        Me.tlbMarcaArticoli.Caption = "Marca articoli senza categoria"
        Me.tlbMarcaArticoli.Id = 8
        Me.tlbMarcaArticoli.Name = "tlbMarcaArticoli"
        Me.tlbMarcaArticoli.Visible = True
        '
        'tlbSbloccaMovimenti
        '
        Me.tlbSbloccaMovimenti.Caption = "Sblocca movimenti inviati al portale"
        Me.tlbSbloccaMovimenti.Id = 7
        Me.tlbSbloccaMovimenti.Name = "tlbSbloccaMovimenti"
        Me.tlbSbloccaMovimenti.Visible = True
        '
        'tlbEvidenziaDoc10Righe
        '
        Me.tlbEvidenziaDoc10Righe.Caption = "Evidenzia doc. con oltre 10 prodotti"
        Me.tlbEvidenziaDoc10Righe.Id = 11
        Me.tlbEvidenziaDoc10Righe.Name = "tlbEvidenziaDoc10Righe"
        Me.tlbEvidenziaDoc10Righe.NTSIsCheckBox = True
        Me.tlbEvidenziaDoc10Righe.Visible = True
        '
        'tlbStampa
        '
        Me.tlbStampa.Caption = "Stampa"
        Me.tlbStampa.Glyph = CType(resources.GetObject("tlbStampa.Glyph"), System.Drawing.Image)
        Me.tlbStampa.Id = 1
        Me.tlbStampa.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.tlbStampa.Name = "tlbStampa"
        Me.tlbStampa.Visible = True
        '
        'tlbStampaVideo
        '
        Me.tlbStampaVideo.Caption = "StampaVideo"
        Me.tlbStampaVideo.Glyph = CType(resources.GetObject("tlbStampaVideo.Glyph"), System.Drawing.Image)
        Me.tlbStampaVideo.Id = 2
        Me.tlbStampaVideo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.tlbStampaVideo.Name = "tlbStampaVideo"
        Me.tlbStampaVideo.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 3
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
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
        Me.barDockControlTop.Size = New System.Drawing.Size(985, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 511)
        Me.barDockControlBottom.Manager = Me.NtsBarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(985, 0)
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
        Me.barDockControlRight.Location = New System.Drawing.Point(985, 28)
        Me.barDockControlRight.Manager = Me.NtsBarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 483)
        '
        'fmFiltri
        '
        Me.fmFiltri.AllowDrop = True
        Me.fmFiltri.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFiltri.Appearance.Options.UseBackColor = True
        Me.fmFiltri.Controls.Add(Me.opTipoStampa1)
        Me.fmFiltri.Controls.Add(Me.opTipoStampa0)
        Me.fmFiltri.Controls.Add(Me.cbTipoDeposito)
        Me.fmFiltri.Controls.Add(Me.lbTipoDeposito)
        Me.fmFiltri.Controls.Add(Me.lbTipoStampa)
        Me.fmFiltri.Controls.Add(Me.ckOperazioniAnonime)
        Me.fmFiltri.Controls.Add(Me.ckOmettiNominativi)
        Me.fmFiltri.Controls.Add(Me.ckDefinitiva)
        Me.fmFiltri.Controls.Add(Me.lbXx_codmaga)
        Me.fmFiltri.Controls.Add(Me.lbXx_tipobf)
        Me.fmFiltri.Controls.Add(Me.edEt_tipobf)
        Me.fmFiltri.Controls.Add(Me.lbet_tipobf)
        Me.fmFiltri.Controls.Add(Me.lbTb_codmaga)
        Me.fmFiltri.Controls.Add(Me.edTb_codmaga)
        Me.fmFiltri.Controls.Add(Me.edDatini)
        Me.fmFiltri.Controls.Add(Me.lbDatini)
        Me.fmFiltri.Controls.Add(Me.edDatfin)
        Me.fmFiltri.Controls.Add(Me.lbDatfin)
        Me.fmFiltri.Dock = System.Windows.Forms.DockStyle.Top
        Me.fmFiltri.Location = New System.Drawing.Point(0, 0)
        Me.fmFiltri.Name = "fmFiltri"
        Me.fmFiltri.Size = New System.Drawing.Size(983, 132)
        Me.fmFiltri.Text = "OPZIONI:"
        '
        'opTipoStampa1
        '
        Me.opTipoStampa1.Location = New System.Drawing.Point(848, 48)
        Me.opTipoStampa1.Name = "opTipoStampa1"
        Me.opTipoStampa1.NTSPictureChecked = ""
        Me.opTipoStampa1.NTSPictureUnchecked = ""
        Me.opTipoStampa1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoStampa1.Properties.Appearance.Options.UseBackColor = True
        Me.opTipoStampa1.Properties.AutoHeight = False
        Me.opTipoStampa1.Properties.Caption = "Completa"
        Me.opTipoStampa1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.opTipoStampa1.Size = New System.Drawing.Size(92, 20)
        Me.opTipoStampa1.Visible = False
        '
        'opTipoStampa0
        '
        Me.opTipoStampa0.EditValue = True
        Me.opTipoStampa0.Location = New System.Drawing.Point(836, 48)
        Me.opTipoStampa0.Name = "opTipoStampa0"
        Me.opTipoStampa0.NTSPictureChecked = ""
        Me.opTipoStampa0.NTSPictureUnchecked = ""
        Me.opTipoStampa0.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoStampa0.Properties.Appearance.Options.UseBackColor = True
        Me.opTipoStampa0.Properties.AutoHeight = False
        Me.opTipoStampa0.Properties.Caption = "Ridotta"
        Me.opTipoStampa0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.opTipoStampa0.Size = New System.Drawing.Size(80, 20)
        Me.opTipoStampa0.Visible = False
        '
        'cbTipoDeposito
        '
        Me.cbTipoDeposito.EditValue = "NtsComboBox1"
        Me.cbTipoDeposito.Location = New System.Drawing.Point(192, 24)
        Me.cbTipoDeposito.Name = "cbTipoDeposito"
        Me.cbTipoDeposito.Properties.AutoHeight = False
        Me.cbTipoDeposito.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoDeposito.Properties.DropDownRows = 30
        Me.cbTipoDeposito.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbTipoDeposito.Size = New System.Drawing.Size(464, 20)
        '
        'lbTipoDeposito
        '
        Me.lbTipoDeposito.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoDeposito.Location = New System.Drawing.Point(4, 24)
        Me.lbTipoDeposito.Name = "lbTipoDeposito"
        Me.lbTipoDeposito.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.flabBordoBottomRight
        Me.lbTipoDeposito.Size = New System.Drawing.Size(184, 20)
        Me.lbTipoDeposito.Text = "Tipo deposito"
        Me.lbTipoDeposito.UseMnemonic = False
        '
        'lbTipoStampa
        '
        Me.lbTipoStampa.BackColor = System.Drawing.Color.Transparent
        Me.lbTipoStampa.Location = New System.Drawing.Point(916, 48)
        Me.lbTipoStampa.Name = "lbTipoStampa"
        Me.lbTipoStampa.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.flabBordoBottomRight
        Me.lbTipoStampa.Size = New System.Drawing.Size(84, 20)
        Me.lbTipoStampa.Text = "Tipo stampa"
        Me.lbTipoStampa.UseMnemonic = False
        Me.lbTipoStampa.Visible = False
        '
        'ckOperazioniAnonime
        '
        Me.ckOperazioniAnonime.Location = New System.Drawing.Point(848, 96)
        Me.ckOperazioniAnonime.Name = "ckOperazioniAnonime"
        Me.ckOperazioniAnonime.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.flabBordoBottomRight
        Me.ckOperazioniAnonime.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOperazioniAnonime.Properties.Appearance.Options.UseBackColor = True
        Me.ckOperazioniAnonime.Properties.Appearance.Options.UseTextOptions = True
        Me.ckOperazioniAnonime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckOperazioniAnonime.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckOperazioniAnonime.Properties.AutoHeight = False
        Me.ckOperazioniAnonime.Properties.Caption = "Operazioni carico/scarico anonime per prodotti confezionati"
        Me.ckOperazioniAnonime.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckOperazioniAnonime.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckOperazioniAnonime.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckOperazioniAnonime.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckOperazioniAnonime.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckOperazioniAnonime.Size = New System.Drawing.Size(352, 20)
        Me.ckOperazioniAnonime.Visible = False
        '
        'ckOmettiNominativi
        '
        Me.ckOmettiNominativi.Location = New System.Drawing.Point(848, 72)
        Me.ckOmettiNominativi.Name = "ckOmettiNominativi"
        Me.ckOmettiNominativi.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.flabBordoBottomRight
        Me.ckOmettiNominativi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOmettiNominativi.Properties.Appearance.Options.UseBackColor = True
        Me.ckOmettiNominativi.Properties.Appearance.Options.UseTextOptions = True
        Me.ckOmettiNominativi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckOmettiNominativi.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckOmettiNominativi.Properties.AutoHeight = False
        Me.ckOmettiNominativi.Properties.Caption = "Non stampa nominativi"
        Me.ckOmettiNominativi.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckOmettiNominativi.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckOmettiNominativi.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckOmettiNominativi.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckOmettiNominativi.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckOmettiNominativi.Size = New System.Drawing.Size(184, 20)
        Me.ckOmettiNominativi.Visible = False
        '
        'ckDefinitiva
        '
        Me.ckDefinitiva.Location = New System.Drawing.Point(848, 24)
        Me.ckDefinitiva.Name = "ckDefinitiva"
        Me.ckDefinitiva.NTSBordeStyle = SytaVan.NTSCheckBox.NTSBorderStyle.flabBordoBottomRight
        Me.ckDefinitiva.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDefinitiva.Properties.Appearance.Options.UseBackColor = True
        Me.ckDefinitiva.Properties.Appearance.Options.UseTextOptions = True
        Me.ckDefinitiva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ckDefinitiva.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ckDefinitiva.Properties.AutoHeight = False
        Me.ckDefinitiva.Properties.Caption = "Trasmissione definitiva"
        Me.ckDefinitiva.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.ckDefinitiva.Properties.ImageOptions.ImageChecked = CType(resources.GetObject("ckDefinitiva.Properties.ImageOptions.ImageChecked"), System.Drawing.Image)
        Me.ckDefinitiva.Properties.ImageOptions.ImageUnchecked = CType(resources.GetObject("ckDefinitiva.Properties.ImageOptions.ImageUnchecked"), System.Drawing.Image)
        Me.ckDefinitiva.Size = New System.Drawing.Size(184, 20)
        Me.ckDefinitiva.Visible = False
        '
        'lbXx_codmaga
        '
        Me.lbXx_codmaga.AutoEllipsis = True
        Me.lbXx_codmaga.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_codmaga.Location = New System.Drawing.Point(280, 96)
        Me.lbXx_codmaga.Name = "lbXx_codmaga"
        Me.lbXx_codmaga.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.flabBordor
        Me.lbXx_codmaga.Size = New System.Drawing.Size(376, 20)
        Me.lbXx_codmaga.UseMnemonic = False
        '
        'lbXx_tipobf
        '
        Me.lbXx_tipobf.AutoEllipsis = True
        Me.lbXx_tipobf.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_tipobf.Location = New System.Drawing.Point(280, 72)
        Me.lbXx_tipobf.Name = "lbXx_tipobf"
        Me.lbXx_tipobf.NTSBordeStyle = SytaVan.NTSLabel.NTSBorderStyle.flabBordor
        Me.lbXx_tipobf.Size = New System.Drawing.Size(376, 20)
        Me.lbXx_tipobf.UseMnemonic = False
        '
        'edEt_tipobf
        '
        Me.edEt_tipobf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edEt_tipobf.EditValue = "0"
        Me.edEt_tipobf.Location = New System.Drawing.Point(192, 72)
        Me.edEt_tipobf.Name = "edEt_tipobf"
        Me.edEt_tipobf.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edEt_tipobf.Properties.Appearance.Options.UseBackColor = True
        Me.edEt_tipobf.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_tipobf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_tipobf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_tipobf.Properties.AppearanceDisabled.Options.UseForeColor = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
    End Sub

End Class
