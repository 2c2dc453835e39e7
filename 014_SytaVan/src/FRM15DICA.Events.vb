' Event handlers for a form that opens, creates, saves, prints and deletes a "distinta" (a load
' list of orders), together with the orders it contains. Most work is delegated to the business
' object oCleDica. The form reads header values back from its properties, and binds the grid
' through dcDica to the TESTORD table of dsDica, which comes from ApriDistinta or from
' oCleDica.dsShared. Toolbar actions follow a fixed order: save pending edits with Salva, call
' oCleDica, rebind the controls, then switch state with SetStato. CalcolaTotali recomputes the
' footer totals whenever the set of orders changes. SelezionaOrdini and CalcolaTotali are shared
' by several handlers.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM15DICA
    Inherits FRM__CHIL

    'Oggetto a livello di Classe

    'DataSet condiviso a livello di Classe x popolare e visualizzare i dati

    Public Overridable Overloads Sub FRM15DICA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Inizializza i controlli della maschera
            InitControls()

            'Valorizza le caratteristiche della distinta dai registri
            oCleDica.LeggiRegistro()

            ' Each shipper-file checkbox is shown only when LeggiRegistro supplied a non-blank
            ' name for it, and that name becomes its caption.
            If String.IsNullOrWhiteSpace(oCleDica.FileSpedizioniere) Then
                ckFileSpedizioniere.Visible = False
            Else
                ckFileSpedizioniere.Text = oCleDica.FileSpedizioniere
                ckFileSpedizioniere.Visible = True
            End If

            If String.IsNullOrWhiteSpace(oCleDica.FileSpedizioniere2) Then
                ckFileSpedizioniere2.Visible = False
            Else
                ckFileSpedizioniere2.Text = oCleDica.FileSpedizioniere2
                ckFileSpedizioniere2.Visible = True
            End If

            'Apre in modalità inserimento
            SetStato(StatoArchivio.Visualizzazione, False)

        Catch ex As Exception
            ' Any load failure is reported through GestErr and the form stays open in whatever
            ' state it reached.
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Overloads Sub FRM15DICA_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is vetoed when Salva reports failure, so pending changes are not lost
            ' silently; the first argument 0 matches the one used before an on-screen print.
            If Me.Salva(0, True) = False Then e.Cancel = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Overloads Sub FRM15DICA_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clean-up runs after the form is gone, so the empty Catch swallows any disposal
            ' error. dsDica is checked for Nothing because it may never have been loaded.
            dcDica.Dispose()
            If dsDica IsNot Nothing Then dsDica.Dispose()
        Catch
        End Try
    End Sub

    Public Overrides Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean, ByRef dsOut As DataSet) As Boolean
        ' Starts as True and becomes False only when the base call throws; otherwise the base
        ' result is passed through unchanged.
        NTSGetDataAutocompletamento = True
        Try
            NTSGetDataAutocompletamento = MyBase.NTSGetDataAutocompletamento(strTabName, strDescr, IsCrmUser, dsOut)
        Catch ex As Exception
            GestErr(ex, Me, "")
            NTSGetDataAutocompletamento = False
        End Try
    End Function

    Public Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Dim iNumDist As Integer, iAnnoDist As Integer

        Try
            ' Number and year are read before Salva, SetStato and ValidaLastControl run, because
            ' validating the last control can trigger a zoom that rewrites these fields; the
            ' values are written back right after.
            iNumDist = NTSCInt(edNumDist.Text)
            iAnnoDist = NTSCInt(edAnnoDis.Text)

            ' Any unsaved distinta must be saved first; if the user or Salva refuses, the open is
            ' abandoned.
            If Me.Salva(-1, False) = False Then
                Exit Sub
            End If

            Me.SetStato(StatoArchivio.Visualizzazione, False)
            Me.ValidaLastControl()

            'Rilegge il numdist per ripristinarlo nel caso sia stato modificato durante la gestione 
            'dello zoom dell'ultimo controllo modificato
            Me.edNumDist.Text = iNumDist.ToString
            Me.edAnnoDis.Text = iAnnoDist.ToString

            ' A number of 0 (including text that NTSCInt turns into 0) means nothing to open.
            If NTSCInt(edNumDist.Text) = 0 Then
                Me.oApp.MsgBoxErr(oApp.Tr(Me, 127791222115361453, "Prima di aprire una distinta di carico è necessario indicare il numero."))
                Exit Sub
            End If

            ' A missing year defaults to the current year, so typing only the number opens that
            ' number in this year.
            If NTSCInt(edAnnoDis.Text) = 0 Then
                Me.edAnnoDis.TextInt = Date.Today.Year
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Bindings are cleared before dsDica is repopulated, so controls are not left pointing
            ' at the old tables while they change.
            Me.NTSFormClearDataBinding(Me)

            If oCleDica.ApriDistinta(NTSCInt(edNumDist.Text), NTSCInt(edAnnoDis.Text), dsDica) = False Then
                Exit Sub
            End If

            ' Freshly loaded rows are marked unchanged, so only later user edits count as
            ' modifications.
            Call dsDica.AcceptChanges()

            If dsDica.Tables("TESTORD").Rows.Count = 0 Then
                Me.oApp.MsgBoxErr(oApp.Tr(Me, 127791222115361454, "Non è stata trovata nessuna distinta di carico con le caratteristiche richieste"))
                Exit Sub
            End If

            ' Header fields are filled from oCleDica only when exactly one TABHHDC header row came
            ' back; with zero rows or no table the user is warned and the header fields keep their
            ' current values.
            If dsDica.Tables.Contains("TABHHDC") AndAlso dsDica.Tables("TABHHDC").Rows.Count = 1 Then
                edNumDist.TextInt = oCleDica.NumDistinta
                edAnnoDis.TextInt = oCleDica.AnnoDistinta
                edDataDist.TextData = oCleDica.DataDistinta
                edDataSped.TextData = oCleDica.DataSpedizione
                edCodVett.TextInt = oCleDica.CodVettore
                edCommento.Text = oCleDica.Commento
            Else
                oApp.MsgBoxErr(oApp.Tr(Me, 727791222115361454, "Distinta senza testata, verrà ricreata al salvataggio"))
            End If

            ' The label shows whether the distinta is flagged as definitively printed or still a
            ' trial print.
            If oCleDica.StampaDefinitiva Then
                Me.xxTipoStampa.Text = "DEFINITIVA"
            Else
                Me.xxTipoStampa.Text = "PROVA"
            End If

            ' Totals are computed before binding, from the rows just loaded.
            CalcolaTotali()

            'Toglie il flag chiamando AcceptChanges sulla Table TESTORD
            dsDica.Tables("TESTORD").AcceptChanges()

            'Rilegge tutto da database
            dcDica.DataSource = dsDica.Tables("TESTORD")

            ' The grid goes through dcDica rather than the table directly, so dcDica.Position
            ' gives the focused row to the delete handler.
            Me.grOrdini.DataSource = dcDica

            'Rilega tutti i controlli
            Call Me.Bindcontrols()

            'Apre in modalità modifica
            Me.SetStato(StatoArchivio.Inserimento, False)

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order-management child form on the focused grid order. With no current row the
    ''' fields keep their defaults and an empty request is still sent.
    ''' </summary>
    Public Overridable Sub tlbApriOrdine_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriOrdine.ItemClick
        Dim iAnnoOrdine As Integer = 0
        Dim iNumOrdine As Integer = 0
        Dim iProgSpv As Integer = 0
        Dim strTipoOperazione As String = ""
        Dim strSerieOrdine As String = ""
        Dim strRichiamo As String = ""
        Dim drwLav As DataRow

        Try
            If grvOrdini.NTSGetCurrentDataRow IsNot Nothing Then
                drwLav = grvOrdini.NTSGetCurrentDataRow
                strTipoOperazione = "R"
                iAnnoOrdine = NTSCInt(drwLav.Item("td_anno"))
                strSerieOrdine = NTSCStr(drwLav.Item("td_serie"))
                iNumOrdine = NTSCInt(drwLav.Item("td_numord"))
                iProgSpv = 0

                drwLav = Nothing
            End If

            ' Builds a semicolon-separated request with a zero-padded year (4 digits), order
            ' number (9) and progressive (9). For year 5, series "A" and number 123 the string is
            ' "APRI;R;0005;A;000000123;000000000"; with no row it is
            ' "APRI;;0000;;000000000;000000000".
            strRichiamo = "APRI" & ";" & strTipoOperazione & ";" & _
                          Strings.Right("".PadLeft(4, "0") & NTSCStr(iAnnoOrdine), 4) & ";" & _
                          strSerieOrdine & ";" & _
                          Strings.Right("".PadLeft(9, "0") & NTSCStr(iNumOrdine), 9) & ";" & _
                          iProgSpv.ToString("".PadLeft(9, "0"))
            Me.oMenu.RunChild("BSORGSOR", "CLSORGSOR", "Gestione ordini", Me.DittaCorrente, "", "", Nothing, strRichiamo, False, True)

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' F-key style zoom: on the distinta number field it opens a dedicated lookup, anywhere else it
    ''' delegates to the standard zoom of the focused control.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim oControl As Control = Nothing
        Dim ocDCA As New CLE__CLDP
        Dim oTmp As New DataTable

        Try
            ' The dedicated lookup returns the chosen number in NTSZOOM.strIn and the year in
            ' ocDCA.nAnno, and both are written back so the pair stays consistent.
            If Me.edNumDist.Focused = True Then
                Call Me.SetFastZoom(Me.edNumDist.Text, ocDCA)
                ocDCA.bVisGriglia = True
                ocDCA.nMastro = 0
                Call Me.NTSZOOM.ZoomStrIn("ZOOMTABHHDC", Me.DittaCorrente, ocDCA)
                Me.edNumDist.NTSTextDB = Me.NTSZOOM.strIn
                Me.edAnnoDis.NTSTextDB = ocDCA.nAnno.ToString
            Else
                oControl = Me.NTSFindControlForZoom
                ' When no control supports zoom there is nothing to open and the handler returns
                ' quietly.
                If oControl Is Nothing Then Exit Sub
                Me.NTSCallStandardZoom()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            ' oTmp is cleared and disposed on every path, including the early Exit Sub.
            oTmp.Clear()
            oTmp.Dispose()
        End Try


    End Sub

    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try

            ' Deletion is offered only when VerificaEliminaDistinta allows it; otherwise the user
            ' is told the list contains fulfilled orders.
            If Me.oCleDica.VerificaEliminaDistinta(NTSCInt(Me.edNumDist.Text), NTSCInt(Me.edAnnoDis.Text)) = True Then
                Select Case Me.oApp.MsgBoxInfoYesNo_DefYes(Me.oApp.Tr(Me, 127791222115361456, "Eliminare il riferimento distinta dagli impegni visualizzati?"))
                    Case DialogResult.No
                        Exit Sub
                    Case DialogResult.Yes
                        Me.Cursor = Cursors.WaitCursor
                        ' Only the number is passed here, although the check above used number and
                        ' year. If the delete fails the form keeps its state and data.
                        If Me.oCleDica.EliminaDistinta(NTSCInt(Me.edNumDist.Text)) = False Then
                            Exit Sub
                        End If
                        ' After a successful delete the form returns to view mode with number 0,
                        ' selected so the user can type the next one straight away.
                        SetStato(StatoArchivio.Visualizzazione, False)
                        Me.edNumDist.Text = "0"
                        Me.edNumDist.SelectAll()
                End Select
            Else
                Me.oApp.MsgBoxErr(oApp.Tr(Me, 129055183334452946, "La distinta contiene ordini evasi, non è possibile cancellarla."))
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Public Overridable Sub tlbAggiungiOrdine_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAggiungiOrdine.ItemClick
        Try
            ' The pending edit is validated first so the order lookup sees current header values.
            Me.ValidaLastControl()
            'Apre lo zoom sugli ordini per effettuare la selezione
            Me.SelezionaOrdini("T")
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbRimuoviOrdine_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRimuoviOrdine.ItemClick
        Dim drwCurr As DataRow = Nothing
        Dim iPos As Integer = 0
        Try
            ' Grid focus is required so that dcDica.Position refers to a row the user actually
            ' chose.
            If grvOrdini.Focused = False Then
                Me.oApp.MsgBoxErr(oApp.Tr(Me, 129055183334459246, "Posizionarsi prima nella griglia e selezionare la riga da cancellare"))
                Exit Sub
            End If

            ' The row at the current position is checked before removal; a fulfilled order cannot
            ' leave the distinta.
            If Me.oCleDica.CorpoTestPreCancella(dcDica.Position) = False Then
                Me.oApp.MsgBoxErr(oApp.Tr(Me, 129055183754459246, "L'ordine è evaso, non è possibile eliminarlo dalla distinta."))
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The position is read before NTSDeleteRigaCorrente, which removes the current row, so
            ' RecordSalva receives the index the deleted row had.
            iPos = Me.dcDica.Position
            If Me.grvOrdini.NTSDeleteRigaCorrente(dcDica, True, drwCurr) = False Then Exit Sub
            ' The answer only changes the last argument of RecordSalva; No is the default, so the
            ' remaining orders are not renumbered unless the user asks.
            If Me.oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791219115361456, "Rinumerare la sequenza degli ordini rimasti in distinta?")) = DialogResult.Yes Then
                Me.oCleDica.RecordSalva(iPos, True, drwCurr, True)
            Else
                Me.oCleDica.RecordSalva(iPos, True, drwCurr, False)
            End If

            CalcolaTotali()

            ' The grid is scrolled back to the left edge and focus moves to the selection column,
            ' keeping it visible after the delete.
            Me.grvOrdini.LeftCoord = 0
            Me.grvOrdini.FocusedColumn = Me.xx_flsel

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Creates a new distinta through the modal FRM15DICN dialog, which works on this form's
    ''' oCleDica instance.
    ''' </summary>
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Dim oFrm15DICN As FRM15DICN = Nothing

        Try
            If Me.Salva(-1, False) = False Then
                Exit Sub
            End If

            ' Pending work is saved, then the form is reset and validated before the dialog opens.
            Me.Ripristina()

            Me.ValidaLastControl()

            oFrm15DICN = Me.NTSNewFormModal("FRM15DICN")
            Call oFrm15DICN.Init(oMenu, Nothing, Me.DittaCorrente, Nothing)
            ' The dialog receives oCleDica's RemoteEvent only while it is shown, and the handler
            ' is detached right after ShowDialog returns so the closed dialog gets no more events.
            AddHandler Me.oCleDica.RemoteEvent, AddressOf oFrm15DICN.GestisciEventiEntity
            oFrm15DICN.oCleDica = Me.oCleDica
            oFrm15DICN.ShowDialog()
            RemoveHandler Me.oCleDica.RemoteEvent, AddressOf oFrm15DICN.GestisciEventiEntity

            ' Cancelling the dialog leaves the reset form as it is.
            If oFrm15DICN.bOK = False Then
                Exit Sub
            End If

            ' The header is filled from values the dialog left on oCleDica.
            edNumDist.Text = Me.oCleDica.NumDistinta.ToString
            edAnnoDis.Text = Me.oCleDica.AnnoDistinta.ToString
            edDataDist.TextData = Me.oCleDica.DataDistinta
            edDataSped.TextData = Me.oCleDica.DataDistinta

            If oCleDica.StampaDefinitiva Then
                Me.xxTipoStampa.Text = "DEFINITIVA"
            Else
                Me.xxTipoStampa.Text = "PROVA"
            End If

            Me.Cursor = Cursors.WaitCursor

            Me.NTSFormClearDataBinding(Me)

            Me.dsDica = Nothing
            ' Because the field was cleared on the previous line, the test always passes and the
            ' form takes oCleDica's shared dataset as its data.
            If dsDica Is Nothing OrElse dsDica.Tables.Count < 1 Then dsDica = oCleDica.dsShared

            CalcolaTotali()

            'Toglie il flag chiamando AcceptChanges sulla Table TESTORD
            dsDica.Tables("TESTORD").AcceptChanges()

            'Rilegge tutto da database
            dcDica.DataSource = dsDica.Tables("TESTORD")

            Me.grOrdini.DataSource = dcDica

            'Rilega tutti i controlli
            Call Me.Bindcontrols()

            'Apre in modalità modifica
            Me.SetStato(StatoArchivio.Inserimento, False)
            ' The delete button is disabled after SetStato enables the toolbar, so a distinta
            ' created in this session cannot be deleted from here.
            Me.tlbCancella.Enabled = False

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Public Overridable Sub tlb_Salva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            ' The result of Salva is ignored here; failures are reported by Salva or by GestErr.
            Salva(-1, False)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick

        Try
            Me.RipristinaDistinta()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is opened by simulating an F1 key press on the form.
        SendKeys.SendWait("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Dim bNewOld As Boolean = New Boolean

        Try
            bNewOld = Me.oCleDica.bNew

            ' Saving happens only when the save button is enabled, i.e. when the form allows
            ' saving; the Salva argument matches the one passed to Stampa (1 here, 0 for the
            ' on-screen print).
            If Me.tlbSalva.Enabled = True Then
                If Me.Salva(1, False) = False Then
                    Exit Sub
                End If
            End If

            Call Me.Stampa(1)

            ' After printing, the form returns to view mode.
            Me.SetStato(StatoArchivio.Visualizzazione, False)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Dim bNewOld As Boolean = New Boolean

        Try
            bNewOld = Me.oCleDica.bNew

            If Me.tlbSalva.Enabled = True Then
                If Me.Salva(0, False) = False Then
                    Exit Sub
                End If
            End If

            Me.Stampa(0)

            Me.SetStato(StatoArchivio.Visualizzazione, False)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub edCodVett_ValidatedAndChanged(sender As Object, e As EventArgs) Handles edCodVett.ValidatedAndChanged
        Dim strDesc As String = ""

        Try
            ' A code of "0" clears the description and skips the lookup.
            If Me.edCodVett.Text.Trim = "0" Then
                Me.xxCodVett.Text = strDesc
            Else

                ' The code is checked against the TABVETT table and its description is returned in
                ' strDesc. An unknown code restores the previous editor value instead of keeping
                ' the invalid one.
                If Me.oMenu.ValCodiceDb(Me.edCodVett.Text.Trim, Me.DittaCorrente, "TABVETT", "N", strDesc, Nothing, "", "", "") = False Then
                    Me.oApp.MsgBoxInfo(oApp.Tr(Me, 232121640356464020, "Codice vettore inesistente."))
                    Me.edCodVett.Text = Me.edCodVett.OldEditValue.ToString
                Else
                    Me.xxCodVett.Text = strDesc
                End If

            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Marks every order in TESTORD as selected ("S" in xx_flsel) and then accepts the changes, so
    ''' the flag is not treated as a pending edit.
    ''' </summary>
    Private Sub cmdSelezionaTutto_Click(sender As Object, e As EventArgs) Handles cmdSelezionaTutto.Click
        Dim drwTestaOrd As DataRow
        Try

            ' Clearing the field makes the check below always true, so the rows flagged are those
            ' of oCleDica.dsShared.
            dsDica = Nothing
            If dsDica Is Nothing OrElse dsDica.Tables.Count < 1 Then
                dsDica = oCleDica.dsShared
            End If

            If Not dsDica Is Nothing AndAlso dsDica.Tables.Count > 0 AndAlso dsDica.Tables.Contains("TESTORD") Then

                For Each drwTestaOrd In dsDica.Tables("TESTORD").Rows
                    drwTestaOrd("xx_flsel") = "S"
                Next

                dsDica.Tables("TESTORD").AcceptChanges()
            End If

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Public Overridable Sub cmdAggiornaVettoreOrdini_Click(sender As Object, e As EventArgs) Handles cmdAggiornaVettoreOrdini.Click
        Dim drwTestaOrd As DataRow

        ' Runs only when a TESTORD table is loaded and a carrier code above 0 is set, so a cleared
        ' carrier never overwrites orders.
        If Not dsDica Is Nothing AndAlso dsDica.Tables.Count > 0 AndAlso dsDica.Tables.Contains("TESTORD") AndAlso edCodVett.TextInt > 0 Then

            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 127791222115369526, "Aggiornare il codice vettore sugli impegni selezionati?")) = DialogResult.Yes Then

                For Each drwTestaOrd In dsDica.Tables("TESTORD").Rows
                    If NTSCStr(drwTestaOrd.Item("xx_flsel")) = "S" Then
                        ' Each selected order is updated through oCleDica. Only when that succeeds
                        ' are the row's carrier code, its description and td_acuradi "V" mirrored
                        ' in the grid; rows that fail keep their old values.
                        If oCleDica.AggiornaVettoreOrdine(NTSCInt(drwTestaOrd.Item("td_anno")), NTSCStr(drwTestaOrd.Item("td_serie")), NTSCInt(drwTestaOrd.Item("td_numord")), NTSCShort(edCodVett.Text)) Then
                            drwTestaOrd.Item("td_vettor") = edCodVett.TextInt
                            drwTestaOrd.Item("xx_vettor") = xxCodVett.Text
                            drwTestaOrd.Item("td_acuradi") = "V"
                        End If
                    End If
                Next
            End If

            ' Accepting changes keeps the mirrored values from looking like unsaved grid edits;
            ' this runs even when the user answers No.
            dsDica.Tables("TESTORD").AcceptChanges()
        End If

    End Sub

    ''' <summary>
    ''' Opens the order lookup for the given kind; only "T" triggers a lookup, so any other value
    ''' leads to the empty-result exit below.
    ''' </summary>
    Public Overridable Sub SelezionaOrdini(ByVal strTipo As String)
        Dim i As Integer = 0
        Dim ocDCA As New CLE__CLDP

        Try
            'Azzero la variabile che gestisce lo zoom, per non passare valori di ritorno nel caso successivo.
            Me.NTSZOOM.strIn = ""

            Me.ValidaLastControl()

            i = 0

            Select Case strTipo
                Case "T"
                    ' The lookup filter comes from GetWhereHltd with index 0, and the results are
                    ' restricted to the current facility code of oCleDica.
                    ocDCA.strDescr = Me.oCleDica.GetWhereHltd(i)
                    ocDCA.strTipo = "A"
                    ocDCA.nTipologia = 1
                    ocDCA.nCodStab = oCleDica.dtoGestStab.nCodStab
                    Me.NTSZOOM.ZoomStrIn("ZOOMTESTORD", Me.DittaCorrente, ocDCA)

            End Select

            ' When nothing was picked, or the lookup returned no rows, the distinta is left
            ' untouched.
            If ocDCA.oParam Is Nothing OrElse DirectCast(ocDCA.oParam, DataTable).Rows.Count = 0 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            'Richiama il Metodo del BusinessObject per aggiungere gli ordini selezionati alla distinta corrente
            Me.oCleDica.AggiungiOrdini(DirectCast(ocDCA.oParam, DataTable))

            CalcolaTotali()

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Sums packages, gross weight and net weight over every TESTORD row, and ticks the mittente,
    ''' destinatario and vettore checkboxes for each td_acuradi value found ("M", "D", "V"). Boxes
    ''' are only ever set, never cleared, here.
    ''' </summary>
    Public Overridable Sub CalcolaTotali()
        Dim drwTestaOrd As DataRow
        Dim decTotColli As Decimal = 0
        Dim decTotPeso As Decimal = 0
        Dim decTotPesoNetto As Decimal = 0

        Try

            For Each drwTestaOrd In dsDica.Tables("TESTORD").Rows
                ' NTSCDec converts each cell before adding; for rows with 3 and 2 packages the
                ' total shown is "5".
                decTotColli += NTSCDec(drwTestaOrd.Item("td_totcoll"))
                decTotPeso += NTSCDec(drwTestaOrd.Item("td_peso"))
                decTotPesoNetto += NTSCDec(drwTestaOrd.Item("td_pesonetto"))

                If NTSCStr(drwTestaOrd.Item("td_acuradi")) = "M" Then
                    ckMittente.Checked = True
                End If
                If NTSCStr(drwTestaOrd.Item("td_acuradi")) = "D" Then
                    ckDestinatario.Checked = True
                End If
                If NTSCStr(drwTestaOrd.Item("td_acuradi")) = "V" Then
                    ckVettore.Checked = True
                End If
            Next

            ' Packages are shown without decimals; both weights use the application's quantity
            ' format.
            edTotColli.Text = decTotColli.ToString("N0")
            edTotPesonetto.Text = decTotPesoNetto.ToString(oApp.FormatQta)
            edTotPesoLordo.Text = decTotPeso.ToString(oApp.FormatQta)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

End Class
