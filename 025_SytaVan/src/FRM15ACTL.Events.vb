' Handles the events of the FRM15ACTL form: it fills the lookup combos, binds the header editors,
' sets defaults on load and keeps some options between sessions. CaricaCombo gives each combo
' fixed code/description pairs. Bindcontrols points the header editors at fields of the "testa"
' table and attaches the dcBoll, dcBollc and dcBollRighe sources. On load the form reads the
' TELEMATICO settings, which decide whether the eDAS tab is shown, and restores remembered values;
' FormClosing saves them again. The Elabora button either fills a cEDAS object from the form and
' calls GeneraEDAS, or checks that a deposit type is chosen and calls Stampa(0). Most handlers
' pass exceptions to GestErr with the form, so the error is shown there.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD

Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

    ' oggetti

    ' dataset

    ' bindingsources

    Public Overridable Sub CaricaCombo()
        Try

            ' Each combo gets its own DataTable with two string columns: cod is the ValueMember
            ' and val the DisplayMember. So SelectedValue returns the code string, for example "3"
            ' when the user picks "Trasporto stradale". Numeric-looking codes stay text, so any
            ' comparison with them is a string comparison.
            Dim tbTipoDoc As New DataTable
            Dim tbTipoDeposito As New DataTable
            Dim tbTipoMess As New DataTable
            Dim tbUMTrasporto As New DataTable
            Dim tbResponsabileTrasporto As New DataTable
            Dim tbTipoSpeditore As New DataTable
            Dim tbTipoDestinazione As New DataTable
            Dim tbModTrasporto As New DataTable
            Dim tbUnitaTrasporto As New DataTable


            tbTipoDoc.Columns.Add("cod", GetType(String))
            tbTipoDoc.Columns.Add("val", GetType(String))
            tbTipoDoc.Rows.Add("A", "Fattura Imm. emessa")
            tbTipoDoc.Rows.Add("B", "DDT emesso")
            tbTipoDoc.Rows.Add("C", "Corrispettivo emesso")
            tbTipoDoc.Rows.Add("E", "Nota di Addeb. emessa")
            tbTipoDoc.Rows.Add("F", "Ric.Fiscale Emessa")
            tbTipoDoc.Rows.Add("I", "Riemissione Ric.Fiscali")
            tbTipoDoc.Rows.Add("S", "Fatt.Ric.Fisc. Emessa")
            tbTipoDoc.Rows.Add("Z", "Bolla di mov. interna")
            cbTipoDoc.DataSource = tbTipoDoc
            cbTipoDoc.ValueMember = "cod"
            cbTipoDoc.DisplayMember = "val"


            tbTipoMess.Columns.Add("cod", GetType(String))
            tbTipoMess.Columns.Add("val", GetType(String))

            tbTipoMess.Rows.Add("1", "Presentazione standard")
            tbTipoMess.Rows.Add("2", "Reintroduzione in deposito commerciale di partita giacente presso utilizzatore")
            tbTipoMess.Rows.Add("3", "DAS non scorta merce art. 12 c. 4 D.D.138764/2020")

            cbTipoMessaggio.DataSource = tbTipoMess
            cbTipoMessaggio.ValueMember = "cod"
            cbTipoMessaggio.DisplayMember = "val"


            tbUMTrasporto.Columns.Add("cod", GetType(String))
            tbUMTrasporto.Columns.Add("val", GetType(String))
            tbUMTrasporto.Rows.Add("D", "Giorno")
            tbUMTrasporto.Rows.Add("H", "Ora")

            Me.cbUMTrasporto.DataSource = tbUMTrasporto
            Me.cbUMTrasporto.ValueMember = "cod"
            Me.cbUMTrasporto.DisplayMember = "val"

            tbResponsabileTrasporto.Columns.Add("cod", GetType(String))
            tbResponsabileTrasporto.Columns.Add("val", GetType(String))
            tbResponsabileTrasporto.Rows.Add("1", "Speditore")
            tbResponsabileTrasporto.Rows.Add("2", "Destinatario")
            tbResponsabileTrasporto.Rows.Add("3", "Proprietario della merce")
            tbResponsabileTrasporto.Rows.Add("4", "Altro")

            cbResponsabileTrasporto.DataSource = tbResponsabileTrasporto
            cbResponsabileTrasporto.ValueMember = "cod"
            cbResponsabileTrasporto.DisplayMember = "val"

            tbTipoSpeditore.Columns.Add("cod", GetType(String))
            tbTipoSpeditore.Columns.Add("val", GetType(String))
            tbTipoSpeditore.Rows.Add("1", "Depositario autorizzato")
            tbTipoSpeditore.Rows.Add("2", "Esercente deposito commerciale")
            tbTipoSpeditore.Rows.Add("3", "Esercente deposito contabile")

            cbTipoSpeditore.DataSource = tbTipoSpeditore
            cbTipoSpeditore.ValueMember = "cod"
            cbTipoSpeditore.DisplayMember = "val"

            tbTipoDestinazione.Columns.Add("cod", GetType(String))
            tbTipoDestinazione.Columns.Add("val", GetType(String))
            ' The destination codes skip 11 and 18, so a code cannot be worked out from the row
            ' position in the list.
            tbTipoDestinazione.Rows.Add("10", "Deposito commerciale")
            tbTipoDestinazione.Rows.Add("12", "Distributore stradale")
            tbTipoDestinazione.Rows.Add("13", "Distributore privato")
            tbTipoDestinazione.Rows.Add("14", "Deposito privato/agricolo/industriale censito")
            tbTipoDestinazione.Rows.Add("15", "Utilizzatore non censito")
            tbTipoDestinazione.Rows.Add("16", "Deposito non censito")
            tbTipoDestinazione.Rows.Add("17", "Forniture di calore in appalto")
            tbTipoDestinazione.Rows.Add("19", "Utilizzatore agevolato")

            cbTipoDestinazione.DataSource = tbTipoDestinazione
            cbTipoDestinazione.ValueMember = "cod"
            cbTipoDestinazione.DisplayMember = "val"

            tbModTrasporto.Columns.Add("cod", GetType(String))
            tbModTrasporto.Columns.Add("val", GetType(String))
            ' The transport mode codes run 0 to 5 and then 7 and 8, with no 6, so a code is not
            ' the same as its row index.
            tbModTrasporto.Rows.Add("0", "Altro")
            tbModTrasporto.Rows.Add("1", "Trasporto marittimo")
            tbModTrasporto.Rows.Add("2", "Trasporto ferroviario")
            tbModTrasporto.Rows.Add("3", "Trasporto stradale")
            tbModTrasporto.Rows.Add("4", "Trasporto aereo")
            tbModTrasporto.Rows.Add("5", "Spedizione postale")
            tbModTrasporto.Rows.Add("7", "Installazioni di trasporto fisse (oleodotto, ecc.)")
            tbModTrasporto.Rows.Add("8", "Trasporto per vie navigabili interne")

            cbModTrasporto.DataSource = tbModTrasporto
            cbModTrasporto.ValueMember = "cod"
            cbModTrasporto.DisplayMember = "val"

            tbUnitaTrasporto.Columns.Add("cod", GetType(String))
            tbUnitaTrasporto.Columns.Add("val", GetType(String))
            tbUnitaTrasporto.Rows.Add("1", "Container")
            tbUnitaTrasporto.Rows.Add("2", "Veicolo")
            tbUnitaTrasporto.Rows.Add("3", "Rimorchio")
            tbUnitaTrasporto.Rows.Add("4", "Trattore")
            tbUnitaTrasporto.Rows.Add("5", "Installazioni fisse di trasporto")

            cbUnitaTrasporto.DataSource = tbUnitaTrasporto
            cbUnitaTrasporto.ValueMember = "cod"
            cbUnitaTrasporto.DisplayMember = "val"

            tbTipoDeposito.Columns.Add("cod", GetType(String))
            tbTipoDeposito.Columns.Add("val", GetType(String))
            ' The first row has an empty code and acts as the "no choice" placeholder.
            ' FRMHHREFI_Load selects it by setting SelectedValue to "", and tlbElabora_ItemClick
            ' stops before printing while it is still selected, so removing this row changes both.
            tbTipoDeposito.Rows.Add("", "Seleziona tipo deposito")
            tbTipoDeposito.Rows.Add("ALCOAR", "ALCOAR - Depositari autorizzati per la fabbricazione di aromi")
            tbTipoDeposito.Rows.Add("ALCOAV", "ALCOAV - Deposit. autor. e oper. prof. nel settore del vino")
            tbTipoDeposito.Rows.Add("ALCODA", "ALCODA - Deposit. autor. nel settore alcole e bevande alcoliche")
            tbTipoDeposito.Rows.Add("ALCODC", "ALCODC - Dep. commerciali nel settore alcole e bevande alcoliche")
            tbTipoDeposito.Rows.Add("ALCOMB", "ALCOMB - Depositari autorizzati esercenti microbirrifici")
            tbTipoDeposito.Rows.Add("ALCOPP", "ALCOPP - Operatori prof. e rappres. fiscali alcole e bevande alc.")
            tbTipoDeposito.Rows.Add("OLIMDA", "OLIMDA - Depositari autor. nel settore dei prodotti energetici")
            tbTipoDeposito.Rows.Add("OLIMDC", "OLIMDC - Depositi commerc. nel settore dei prodotti energetici")
            tbTipoDeposito.Rows.Add("OLIMOP", "OLIMOP - Operatori prof. e rappres. fiscali prodotti energetici")
            tbTipoDeposito.Rows.Add("OLLUDA", "OLLUDA - Depositari autorizzati oli lubrificanti e bitumi")

            cbTipoDeposito.DataSource = tbTipoDeposito
            cbTipoDeposito.ValueMember = "cod"
            cbTipoDeposito.DisplayMember = "val"

        Catch ex As Exception
            ' If one table fails to build, the combos bound before it keep their data and the ones
            ' after it stay unbound.
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub Bindcontrols()
        Try

            ' bNonValidare stays raised on oCleBoll while the bindings are rebuilt. The Finally
            ' block lowers it again even when binding throws, so the flag is not left set after
            ' this method.
            oCleBoll.bNonValidare = True


            ' Clearing happens before the field names are assigned and the three sources are
            ' added, so each call starts binding from the same state.
            NTSFormClearDataBinding(Me)

            ' Each NTSDbField is written as "testa.<column>". tlbElabora_ItemClick later reads the
            ' carrier, destination, account, document date and transport start editors bound here,
            ' so changing a field name here changes what goes into the eDAS.
            edEt_vettor.NTSDbField = "testa.et_vettor"
            edEt_coddest.NTSDbField = "testa.et_coddest"
            edEt_conto.NTSDbField = "testa.et_conto"
            edet_datdoc.NTSDbField = "testa.et_datdoc"
            lbXx_vettor.NTSDbField = "testa.xx_vettor"
            lbXx_coddest.NTSDbField = "testa.xx_coddest"
            lbXx_conto.NTSDbField = "testa.xx_conto"
            edEt_oriniz.NTSDbField = "testa.et_oriniz"
            edEt_dtiniz.NTSDbField = "testa.et_dtiniz"

            NTSFormAddDataBinding(dcBoll, Me)
            NTSFormAddDataBinding(dcBollc, Me)
            NTSFormAddDataBinding(dcBollRighe, Me)


        Catch ex As Exception
            GestErr(ex, Me)
        Finally
            oCleBoll.bNonValidare = False
        End Try
    End Sub

    Public Overridable Sub FRMHHREFI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()

            ' Both ends of the period default to today, written in the current culture's short
            ' date format.
            edDatini.Text = Today.ToShortDateString
            edDatfin.Text = Today.ToShortDateString
            edEt_tipobf.Text = "0"
            edTb_codmaga.Text = "0"
            ckDefinitiva.Checked = False
            ckOmettiNominativi.Checked = False
            ckAggiornaProgressivi.Checked = False
            ' Print type option 0 starts selected, and both print type options start disabled.
            opTipoStampa0.Checked = True
            opTipoStampa0.Enabled = False
            opTipoStampa1.Enabled = False
            ckOperazioniAnonime.Checked = False
            ' Selecting the empty code shows the "Seleziona tipo deposito" placeholder, which the
            ' Elabora print branch treats as no deposit type chosen.
            cbTipoDeposito.SelectedValue = ""

            ' The register must be read before the next lines, because they use AbilitaEDAS and
            ' NomeAzienda from DatiElab.
            oCleTele.LeggiRegistro("TELEMATICO")
            ' The eDAS tab is visible only when AbilitaEDAS is true. tlbElabora_ItemClick checks
            ' the same flag before taking its eDAS branch.
            tpEDAS.Visible = oCleTele.oCldTele.DatiElab.AbilitaEDAS

            ' Opening on the first tab means Elabora takes the print branch until the user moves
            ' to the tab with index 2.
            tcAccise.SelectedTabPageIndex = 0

            GctlSetRoules()

            ' Under VB's default binary string comparison, the register print tab stays visible
            ' only when NomeAzienda is exactly "GALLEFEN", with the same letter case.
            If oCleTele.oCldTele.DatiElab.NomeAzienda <> "GALLEFEN" Then
                tpStampaRegistro.Visible = False
            End If

            ' The stored value is "-1" or "0", as written in FormClosing, and "0" is also the
            ' default. With Option Strict Off the string converts to True or False when it is
            ' assigned to Checked.
            tlbEvidenziaDoc10Righe.Checked = oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "EvidenziaDoc10Righe", "0", " ", "0")
            ' The click handler is called directly so that the restored check state is copied into
            ' DatiElab right away, without waiting for a user click.
            tlbEvidenziaDoc10Righe_ItemClick(Me, Nothing)


            ' These two calls are paired with SalvaProgressiviRecent and SalvaEdasRecent, which
            ' run in FRM15ACTL_FormClosing.
            LeggiProgressiviRecent()
            LeggiEdasRecent()

            Dim version As Integer = FileVersionInfo.GetVersionInfo(Me.GetType.Module.FullyQualifiedName).ProductPrivatePart
            Me.Text = Me.Text + String.Format(" (Versione: {0})", version)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub FRM15ACTL_ActivatedFirst(sender As Object, e As EventArgs) Handles Me.ActivatedFirst
        ' The document year comes from the LastAnnoDoc setting under BNVEBOLL for DittaCorrente.
        ' When nothing is stored, both default arguments give the current year.
        edAnnoDoc.Text = oMenu.GetSettingBusDitt(DittaCorrente, "BNVEBOLL", "Recent", ".", "LastAnnoDoc", Date.Now.Year.ToString, " ", Date.Now.Year.ToString)
    End Sub

    Public Overridable Sub FRM15ACTL_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The check state is saved as "-1" or "0", the same form the load handler reads back. IIf
        ' returns Object, which is why ToString is called.
        oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EvidenziaDoc10Righe", IIf(tlbEvidenziaDoc10Righe.Checked, "-1", "0").ToString, " ", True, True, False)


        SalvaProgressiviRecent()
        SalvaEdasRecent()

    End Sub

    Public Overridable Sub FRMHHREFI_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Two instance ids are reset on close: the one held in DatiElab and the one held on
            ' oCleTele. The Catch is empty, so an error here does not reach the user while the
            ' form closes.
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.oCldTele.DatiElab.instidTTHHREGISTRI)
            oMenu.ResetTblInstId("TTHHREGISTRI", False, oCleTele.instidTTHHREGISTRI2)

        Catch

        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is opened by sending an F1 keystroke and waiting until it has been processed.
        SendKeys.SendWait("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick

        Try

            Me.Close()

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        ' The print button calls Stampa with 1. Stampa video and the print branch of Elabora call
        ' it with 0.
        Try

            ' stampa ristampa
            Stampa(1)


        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try

            Stampa(0)


        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbElabora_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbElabora.ItemClick
        Try

            ' The eDAS branch needs three things at once: eDAS enabled, the tab with index 2
            ' selected, and at least one row in grvRighe. In any other case Elabora prints, which
            ' needs a deposit type. For example, with eDAS enabled but the first tab open, Elabora
            ' prints instead of generating.
            If oCleTele.oCldTele.DatiElab.AbilitaEDAS = True AndAlso tcAccise.SelectedTabPageIndex = 2 AndAlso grvRighe.RowCount > 0 Then

                'eDas
                If oApp.MsgBoxInfoYesNo_DefNo("Generare EDAS?") = System.Windows.Forms.DialogResult.Yes Then
                    ' Every property is assigned from the form, the bound header editors and
                    ' DatiElab before the single GeneraEDAS call at the end.
                    Dim oEdas As New cEDAS
                    oEdas.oMenu = oMenu
                    oEdas.ocldBase = oCleTele.ocldBase
                    oEdas.PercorsoFile = oCleTele.oCldTele.DatiElab.Percorso
                    ' SelectedValue here is the cod string set up in CaricaCombo, for example "B"
                    ' for "DDT emesso".
                    oEdas.TipoDocumento = cbTipoDoc.SelectedValue
                    oEdas.AnnoDocumento = NTSCInt(edAnnoDoc.Text)
                    oEdas.SerieDocumento = NTSCStr(edSerieDoc.Text).Trim
                    oEdas.NumeroDocumento = NTSCInt(edNumDoc.Text)
                    oEdas.TipoMessaggio = NTSCStr(cbTipoMessaggio.SelectedValue)
                    oEdas.InvioDifferito = ckInvioDifferito.Checked
                    oEdas.TrasportoRinfusa = ckTrasportoRinfusa.Checked
                    oEdas.UMTrasporto = NTSCStr(cbUMTrasporto.SelectedValue)
                    oEdas.DurataTrasporto = NTSCInt(edDurataTrasporto.Text)
                    oEdas.ResponsabileTrasporto = cbResponsabileTrasporto.SelectedValue
                    oEdas.TipoSpeditore = cbTipoSpeditore.SelectedValue
                    oEdas.DataInizioTrasporto = NTSCDate(edEt_dtiniz.Text)
                    oEdas.OraInizioTrasporto = NTSCDec(edEt_oriniz.Text)
                    oEdas.CodiceSpeditore = edCodiceSpeditore.Text
                    oEdas.NessunVersamento = ckNessunVersamento.Checked
                    oEdas.ModalitaTrasporto = cbModTrasporto.SelectedValue
                    oEdas.NomeConducente = edNomeConducente.Text
                    oEdas.CognomeConducente = edCognomeConducente.Text

                    'Trasportatore
                    oEdas.CodiceVettore = NTSCInt(edEt_vettor.Text)
                    oEdas.NomeVettore = NTSCStr(lbXx_vettor.Text)
                    ' The carrier's account comes from tabvett, filtered by company and carrier
                    ' code. When the result converts to 0 or less, the carrier's VAT number, tax
                    ' code and excise code are not set.
                    oEdas.ContoVett = NTSCInt(oCleTele.oCldTele.GetCampoTabella("tabvett", "tb_codforn", String.Format("codditt = {0} AND tb_codvett = {1}", CStrSQL(oCleTele.strDittaCorrente), NTSCInt(edEt_vettor.Text))))
                    If oEdas.ContoVett > 0 Then
                        oEdas.PartitaIvaVettore = oCleTele.oCldTele.GetCampoTabella("anagra", "an_pariva", String.Format("codditt = {0} AND an_conto = {1}", CStrSQL(oCleTele.strDittaCorrente), oEdas.ContoVett))
                        oEdas.CodiceFiscaleVettore = oCleTele.oCldTele.GetCampoTabella("anagra", "an_codfis", String.Format("codditt = {0} AND an_conto = {1}", CStrSQL(oCleTele.strDittaCorrente), oEdas.ContoVett))
                        ' CampoSoggettoAccisa names the column that holds the excise code. A name
                        ' starting with "an_" is read from anagra by an_conto, and one starting
                        ' with "ax_" is read from anaext by ax_conto. Any other prefix leaves
                        ' CodiceAccisaVettore unset.
                        If oCleTele.oCldTele.DatiElab.CampoSoggettoAccisa.StartsWith("an_") Then
                            oEdas.CodiceAccisaVettore = oCleTele.oCldTele.GetCampoTabella("anagra", oCleTele.oCldTele.DatiElab.CampoSoggettoAccisa, String.Format("codditt = {0} AND an_conto = {1}", CStrSQL(oCleTele.strDittaCorrente), oEdas.ContoVett))
                        End If
                        If oCleTele.oCldTele.DatiElab.CampoSoggettoAccisa.StartsWith("ax_") Then
                            oEdas.CodiceAccisaVettore = oCleTele.oCldTele.GetCampoTabella("anaext", oCleTele.oCldTele.DatiElab.CampoSoggettoAccisa, String.Format("codditt = {0} AND ax_conto = {1}", CStrSQL(oCleTele.strDittaCorrente), oEdas.ContoVett))
                        End If
                    End If

                    ' The document lines are passed as the CORPO table object of dsBoll.
                    oEdas.dtCorpo = dsBoll.Tables("CORPO")

                    oEdas.TipoDestinazione = cbTipoDestinazione.SelectedValue
                    oEdas.DataDocumento = NTSCDate(edet_datdoc.Text)
                    oEdas.UfficioDestinazione = NTSCStr(edUfficioDestinazione.Text)
                    oEdas.CodiceConto = NTSCInt(edEt_conto.Text)
                    oEdas.CodiceDestinazione = NTSCInt(edEt_coddest.Text)
                    oEdas.CampoSoggettoAccisa = oCleTele.oCldTele.DatiElab.CampoSoggettoAccisa
                    oEdas.CampoDestinazioneAccisa = oCleTele.oCldTele.DatiElab.CampoDestinazioneAccisa
                    oEdas.CodiceFiscaleProprietario = NTSCStr(edCodiceFiscaleProprietario.Text)
                    oEdas.CodiceFiscaleSoggettoObbligato = NTSCStr(edCodiceFiscaleSoggettoObbligato.Text)
                    oEdas.CodicePagamentoVersamento = NTSCInt(edCodicePagamento.Text)
                    oEdas.DataVersamento = NTSCDate(edDataVersamento.Text)
                    oEdas.ImportoVersamento = NTSCDec(edImportoVersamento.Text)
                    oEdas.IDTelematicoVersamento = NTSCStr(edIDTelematicoVersamento.Text)
                    oEdas.UnitaTrasporto = cbUnitaTrasporto.SelectedValue
                    oEdas.IdentificativoTrasporto = NTSCStr(edIdentificativoTrasporto.Text)
                    oEdas.IdentificazioneSigilli = NTSCStr(edIdentificazioneSigilli.Text)
                    oEdas.InformazioniSigilli = NTSCStr(edInformazioniSigilli.Text)
                    oEdas.InformazioniAggiuntive = NTSCStr(edInformazioniAggiuntive.Text)
                    oEdas.PesoAVuoto = NTSCDec(edPesoAVuoto.Text)
                    oEdas.PortaleFTP = oCleTele.oCldTele.DatiElab.PortaleFTP
                    oEdas.UtenteFTP = oCleTele.oCldTele.DatiElab.UtenteFTP
                    oEdas.PasswordFTP = oCleTele.oCldTele.DatiElab.PasswordFTP

                    oEdas.GeneraEDAS()

                End If
            Else
                ' The empty code belongs to the placeholder row added first in CaricaCombo. Under
                ' Option Strict Off this is a late-bound string comparison, in which a Nothing
                ' SelectedValue also equals "", so having no selection at all stops the print as
                ' well.
                If cbTipoDeposito.SelectedValue = "" Then
                    oApp.MsgBoxInfo("Selezionare il tipo di deposito")
                    Exit Sub
                End If
                ' stampa
                Stampa(0)
            End If


        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbSbloccaMovimenti_ItemClick(sender As Object, e As EventArgs) Handles tlbSbloccaMovimenti.ItemClick
        Try

            Dim ris As DialogResult = oApp.MsgBoxInfoYesNo_DefNo("Attenzione: la procedura rende nuovamente disponibili le operazioni trasmesse al portale telematico per il periodo e gli altri filtri selezionati. Sei sicuro di voler proseguire?")

            If (ris = System.Windows.Forms.DialogResult.Yes) Then
                oApp.MsgBoxInfo("Elaborazione terminata")
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbControllaArticoli_ItemClick(sender As Object, e As EventArgs) Handles tlbControllaArticoli.ItemClick
        Try

            Dim ris As DialogResult = oApp.MsgBoxInfoYesNo_DefNo("Controlla che gli articoli movimentati nel periodo abbiano la categoria telematica.")

            If (ris = System.Windows.Forms.DialogResult.Yes) Then
                oApp.MsgBoxInfo("Controllo terminato")
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

    Public Overridable Sub tlbEvidenziaDoc10Righe_ItemClick(sender As Object, e As EventArgs) Handles tlbEvidenziaDoc10Righe.ItemClick
        Try
            ' The check state is copied into DatiElab. The load handler also calls this method
            ' after restoring the saved value, so both start out the same.
            oCleTele.oCldTele.DatiElab.EvidenziaDoc10Righe = tlbEvidenziaDoc10Righe.Checked
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Public Overridable Sub tlbMarcaArticoli_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbMarcaArticoli.ItemClick
        Try

            Dim ris As DialogResult = oApp.MsgBoxInfoYesNo_DefNo("Attenzione: la procedura esclude tutti gli articoli che non hanno categoria telematica del periodo indicato. Sei sicuro di voler proseguire?")

            If (ris = System.Windows.Forms.DialogResult.Yes) Then
                oApp.MsgBoxInfo("Procedura terminata")
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try

    End Sub

End Class
