' Edits one company's settings row in the TABHHDIBE table through an entity object that is created
' at runtime from a DLL. Init must run before the form loads, because it creates oCleDibe, which
' every other method uses. Load opens the data, binds the editors to dcDibe and creates a first
' record when the table is empty. Salva is shared by the save button and by FormClosing, so
' closing is blocked whenever Salva returns False. Two buttons test the SIAN connection with
' either the production or the test credentials.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraBars
Imports System.Xml.XPath
Imports DevExpress.XtraLayout.Utils
Imports System.Reflection.Assembly

Partial Public Class FRM15DIBE
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns False when the entity cannot be created or its own Init fails, and the caller should
    ''' then not show the form. Menu and Param are ByRef but are only read here.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta        'Impostata per far vedere la CREATE poi verrà settata nella OPEN
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""        'Impostata nel designer  

        InitializeComponent()

        MinimumSize = Size        'dall'xtraform risulta disabilitato il minimize\maximize ma non il resize

        'Creo l'Entity
        Dim sErr As String = ""
        Dim oEntity As Object = Nothing
        ' The entity is created from the DLL name and class name given as strings, so its type is
        ' only resolved at runtime. On failure sErr holds the reason, which is shown between pipe
        ' characters.
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BN15DIBE", "BE15DIBE", oEntity, sErr, False, "", "") = False Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128050437330625000, "ERRORE in fase di creazione Entity:" & vbNewLine & "|" & sErr & "|"))
            Return False
        End If
        oCleDibe = oEntity
        ' The handler is attached before oCleDibe.Init, so any event the entity raises during its
        ' Init already reaches GestisciEventiEntity.
        AddHandler oCleDibe.RemoteEvent, AddressOf GestisciEventiEntity

        If oCleDibe.Init(oApp, NTSScript, oMenu.oCleComm, "TABDIBE", False, "", "") = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Builds every toolbar glyph path by appending a fixed file name to the application's child
    ''' image folder.
    ''' </summary>
    Public Overridable Sub LoadImage()
        tlbSalva.GlyphPath = (oApp.ChildImageDir & "\save.png")
        tlbRipristina.GlyphPath = (oApp.ChildImageDir & "\restore.png")
        tlbZoom.GlyphPath = (oApp.ChildImageDir & "\zoom.png")
        tlbGuida.GlyphPath = (oApp.ChildImageDir & "\help.png")
        tlbEsci.GlyphPath = (oApp.ChildImageDir & "\exit.png")
    End Sub

    ''' <summary>
    ''' Clears any earlier bindings first, so calling this again does not bind an editor twice. Each
    ''' NTSDbField names a column as "table.column", and NTSFormAddDataBinding then binds them all
    ''' to dcDibe. For that reason this must run after dcDibe.DataSource is set, as the Load handler
    ''' does.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            NTSFormClearDataBinding(Me)

            'Inizializzazione dei bindig controls
            edtb_progcar.NTSDbField = "tabhhdibe.tb_progcar"
            edtb_progacc.NTSDbField = "tabhhdibe.tb_progacc"
            edtb_progdaa.NTSDbField = "tabhhdibe.tb_progdaa"
            edtb_codacc.NTSDbField = "tabhhdibe.tb_codacc"
            edtb_cauzione.NTSDbField = "tabhhdibe.tb_cauzione"

            edtb_SpeditoreDenominazione.NTSDbField = "tabhhdibe.tb_speditoredenominazione"
            edtb_SpeditoreIndirizzo.NTSDbField = "tabhhdibe.tb_speditoreindirizzo"
            edtb_SpeditoreNumeroCivico.NTSDbField = "tabhhdibe.tb_speditorenumerocivico"
            edtb_SpeditoreCAP.NTSDbField = "tabhhdibe.tb_speditorecap"
            edtb_SpeditoreLocalita.NTSDbField = "tabhhdibe.tb_speditorelocalita"
            edtb_UfficioDoganale.NTSDbField = "tabhhdibe.tb_ufficiodoganale"
            edTb_SezioneDoganale.NTSDbField = "tabhhdibe.tb_sezionedoganale"

            edtb_dataacc.NTSDbField = "tabhhdibe.tb_dataacc"
            edtb_saldoprecC.NTSDbField = "tabhhdibe.tb_saldoprecC"
            edtb_saldoprecS.NTSDbField = "tabhhdibe.tb_saldoprecS"
            edtb_datadaa.NTSDbField = "tabhhdibe.tb_datadaa"
            edtb_saldo.NTSDbField = "tabhhdibe.tb_saldo"
            edtb_numdaa.NTSDbField = "tabhhdibe.tb_numdaa"

            edtb_progregimb.NTSDbField = "tabhhdibe.tb_progregimb"
            edtb_progdataimb.NTSDbField = "tabhhdibe.tb_progdataimb"

            edtb_progregvuo.NTSDbField = "tabhhdibe.tb_progregvuo"
            edtb_progdatavuo.NTSDbField = "tabhhdibe.tb_progdatavuo"

            edtb_progregvinif.NTSDbField = "tabhhdibe.tb_progregvinif"
            edtb_progdatavinif.NTSDbField = "tabhhdibe.tb_progdatavinif"

            edtb_progregfrizzanti.NTSDbField = "tabhhdibe.tb_progregfrizzanti"
            edtb_progdatafrizzanti.NTSDbField = "tabhhdibe.tb_progdatafrizzanti"

            edtb_progregMCR.NTSDbField = "tabhhdibe.tb_progregMCR"
            edtb_progdataMCR.NTSDbField = "tabhhdibe.tb_progdataMCR"

            edtb_progregspumanti.NTSDbField = "tabhhdibe.tb_progregspumanti"
            edtb_progdataspumanti.NTSDbField = "tabhhdibe.tb_progdataspumanti"

            edtb_saldoPrec.NTSDbField = "tabhhdibe.tb_saldoPrec"

            edTb_LuogoSpedAccisa.NTSDbField = "tabhhdibe.tb_luogospedaccisa"
            edTb_LuogoSpedDenominazione.NTSDbField = "tabhhdibe.tb_luogospeddenominazione"
            edTb_LuogoSpedIndirizzo.NTSDbField = "tabhhdibe.tb_luogospedindirizzo"
            edTb_LuogoSpedNumeroCivico.NTSDbField = "tabhhdibe.tb_luogospednumerocivico"
            edTb_LuogoSpedCAP.NTSDbField = "tabhhdibe.tb_luogospedcap"
            edTb_LuogoSpedLocalita.NTSDbField = "tabhhdibe.tb_luogospedlocalita"
            cbTb_TipoImballaggio.NTSDbField = "tabhhdibe.tb_tipoimballaggio"
            edTb_ProgressivoSede.NTSDbField = "tabhhdibe.tb_progressivosede"
            edTb_CodiceUA.NTSDbField = "tabhhdibe.tb_codiceua"
            edTb_UtenteTelematico.NTSDbField = "tabhhdibe.tb_utentetelematico"
            edTb_PasswordKeystore.NTSDbField = "tabhhdibe.tb_passwordkeystore"
            edTb_PasswordTelematico.NTSDbField = "tabhhdibe.tb_passwordtelematico"
            edTb_FileCertificato.NTSDbField = "tabhhdibe.tb_filecertificato"
            edTb_CartellaDestinazione.NTSDbField = "tabhhdibe.tb_cartelladestinazione"

            edTb_SpeditoreContoGaranzia.NTSDbField = "tabhhdibe.tb_speditorecontogaranzia"
            cbTb_TipologiaGaranti.NTSDbField = "tabhhdibe.tb_tipologiagaranti"
            cbTb_SpeditoreTipologiaGaranzia.NTSDbField = "tabhhdibe.tb_speditoretipologiagaranzia"

            edTb_codfiscpariva.NTSDbField = "tabhhdibe.tb_codfiscpariva"

            cbTb_tipodeposito.NTSDbField = "tabhhdibe.tb_tipodeposito"

            ' These columns use the xx_ prefix instead of tb_, but they are bound to the same
            ' table and row as the others.
            edMatricolaBusiness.NTSDbField = "tabhhdibe.xx_matricolabusiness"
            edMatricola15gradi.NTSDbField = "tabhhdibe.xx_matricola15gradi"
            edChiaveAttivazione.NTSDbField = "tabhhdibe.xx_chiaveattivazione"
            edPartitaIvaBusiness.NTSDbField = "tabhhdibe.xx_partitaivabusiness"
            edUtentiBusiness.NTSDbField = "tabhhdibe.xx_utentibusiness"
            edVersioneBusiness.NTSDbField = "tabhhdibe.xx_versionebusiness"

            edTb_cuaapersonafisica.NTSDbField = "tabhhdibe.tb_cuaapersonafisica"
            edTb_cuaapersonagiuridica.NTSDbField = "tabhhdibe.tb_cuaapersonagiuridica"
            edTb_utentews.NTSDbField = "tabhhdibe.tb_utentews"
            edTb_passwordws.NTSDbField = "tabhhdibe.tb_passwordws"
            edTb_utentewstest.NTSDbField = "tabhhdibe.tb_utentewstest"
            edTb_passwordwstest.NTSDbField = "tabhhdibe.tb_passwordwstest"
            edTb_ultaggdopigp.NTSDbField = "tabhhdibe.tb_ultaggdopigp"

            edTb_codiceicqrf.NTSDbField = "tabhhdibe.tb_codiceicqrf"

            NTSFormAddDataBinding(dcDibe, Me)

        Catch Ex As Exception
            ' An exception stops the sequence, so the editors after the failing line and the final
            ' NTSFormAddDataBinding call are skipped.
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub FRM15DIBE_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            'Imposto i componenti del form....
            InitControls()

            ' File_Apri fills dsDibe for DittaCorrente. A False result closes the form without
            ' binding anything.
            If oCleDibe.File_Apri(DittaCorrente, dsDibe) Then
                'Inizializzazioni generate
                dcDibe.DataSource = dsDibe.Tables("TABHHDIBE")
                ' Marks the freshly loaded rows as unchanged, so the data just read does not count
                ' as pending edits.
                dsDibe.AcceptChanges()
                Bindcontrols()

                'Inizializzazioni a mano ....
                GctlSetRoules()

                ' With an empty table the entity adds a new record, the cursor moves onto it as
                ' the last row, and the default values are applied to it.
                If dsDibe.Tables("TABHHDIBE").Rows.Count = 0 Then
                    oCleDibe.RecordNuovo()
                    dcDibe.MoveLast()
                    GctlApplicaDefaultValue(False)
                End If

                ' Refreshes the bound editors with the current row's values, then always opens on
                ' the first tab with zoom disabled.
                dcDibe.ResetBindings(False)
                tsTab.SelectedTabPageIndex = 0
                tlbZoom.Enabled = False
            Else
                Close()
            End If

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub FRM15DIBE_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Salva returns False when the user picks Cancel, when the output check or the save
            ' fails, or when an exception occurs. In each of these cases the form stays open.
            If Salva() = False Then e.Cancel = True

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Errors during disposal are swallowed, so closing always completes.
    ''' </summary>
    Public Overridable Sub FRM15DIBE_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcDibe.Dispose()

            If dsDibe IsNot Nothing Then dsDibe.Dispose()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when there was nothing to save, when the save succeeded, or when the user
    ''' chose to discard the changes.
    ''' </summary>
    Overridable Function Salva() As Boolean
        Salva = False
        Try
            ' Pushes the value of the editor still being edited into the data, so it counts in the
            ' RecordIsChanged test.
            ValidaLastControl()

            If oCleDibe.RecordIsChanged Then

                If GctlControllaOutNotEqual() = False Then Exit Function

                ' The dialog has three outcomes. Yes writes the row through File_Aggiorna, No
                ' reverts the edits, and Cancel leaves Salva False.
                Select Case oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 128056616807812500, "Salvo la personalizzazione?"))
                    Case MsgBoxResult.Cancel
                        Exit Function
                    Case MsgBoxResult.Yes
                        If oCleDibe.File_Aggiorna(False) = False Then Exit Function
                    Case MsgBoxResult.No
                        ' A Nothing sender makes the revert handler skip its own confirmation,
                        ' because the user has just answered No here.
                        tlbRipristina_ItemClick(Nothing, Nothing)
                End Select
            End If
            Salva = True

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Function

    Overridable Sub tlb_Aggiorna_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva()

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbRipristina_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            Dim Answer As DialogResult
            ' A click from the toolbar asks for confirmation first. A call with a Nothing sender,
            ' as Salva makes, reverts straight away.
            If oCleDibe.bHasChanges Then
                If sender Is Nothing Then
                    Answer = DialogResult.Yes
                Else
                    Answer = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128039950429843750, "Ripristinare le modifiche apportate alla personalizzazione?"))
                End If
                If Answer = Windows.Forms.DialogResult.Yes Then
                    ' The entity restores the record at the cursor's current position within the
                    ' current filter.
                    oCleDibe.RecordRipristina(dcDibe.Position, dcDibe.Filter)
                End If
            End If

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbZoom_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Try
            NTSCallStandardZoom()

        Catch Ex As Exception
            GestErr(Ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbGuida_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Simulates the F1 key, so the form's normal help handling runs as if the user had pressed
        ' it.
        SendKeys.SendWait("{F1}")
    End Sub

    Overridable Sub tlbEsci_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the values from the editors' Text rather than from the dataset, so credentials that
    ''' are typed but not yet saved are the ones tested. Blocco receives the failure message, and
    ''' True selects the production environment.
    ''' </summary>
    Overridable Sub cmdVerificaSIAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerificaSIANReale.Click
        Dim Blocco As String = ""

        If oCleDibe.VerificaSian(NTSCStr(edTb_utentews.Text),
                                 NTSCStr(edTb_passwordws.Text),
                                 NTSCStr(edTb_cuaapersonafisica.Text),
                                 NTSCStr(edTb_cuaapersonagiuridica.Text),
                                 NTSCStr(edTb_codiceicqrf.Text),
                                 Blocco,
                                 True) Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 128056616807811384, "Collegamento al SIAN (ambiente produzione) riuscito"))
        Else
            oApp.MsgBoxInfo(oApp.Tr(Me, 128056616807811385, "Collegamento al SIAN (ambiente produzione) non riuscito:" & vbNewLine & Blocco))
        End If
    End Sub

    ''' <summary>
    ''' Uses the test username and password pair with False for the environment flag. The CUAA
    ''' fields and the ICQRF code are the same ones the production check uses.
    ''' </summary>
    Overridable Sub cmdVerificaSIANTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerificaSIANTest.Click
        Dim Blocco As String = ""

        If oCleDibe.VerificaSian(NTSCStr(edTb_utentewstest.Text),
                                 NTSCStr(edTb_passwordwstest.Text),
                                 NTSCStr(edTb_cuaapersonafisica.Text),
                                 NTSCStr(edTb_cuaapersonagiuridica.Text),
                                 NTSCStr(edTb_codiceicqrf.Text),
                                 Blocco,
                                 False) Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 128056616807811384, "Collegamento al SIAN (ambiente test) riuscito"))
        Else
            oApp.MsgBoxInfo(oApp.Tr(Me, 128056616807811385, "Collegamento al SIAN (ambiente test) non riuscito:" & vbNewLine & Blocco))
        End If
    End Sub

End Class
