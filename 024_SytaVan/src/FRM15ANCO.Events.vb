' Manages a form that loads, edits, deletes, restores and prints one "conferente" record held in
' dsAnco (table TABHHSOCI), together with its vineyard rows (TABHHVISO) and grape rows (TABUVA).
' Loading, saving, restoring and row-level work are delegated to oCleAnco, while the form handles
' binding and prompts. SetStato drives the UI: state 1 means a record is open and the tabs are
' usable, and any other value unlocks the account field and blanks the header. The usual path is
' edAn_conto validation, then Apri, Bindcontrols and SetStato(1). Delete, restore and save then
' return the form to state 0, 1 or 2, and printing always runs Salva before anything else.
Imports SytaVan
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports SytaVan.CLN__STD
Partial Public Class FRM15ANCO
    Inherits FRM__CHIL

#Region " Toolbar (click) "

    ''' <summary>
    ''' Asks for confirmation, removes the current record from dcAnco and saves immediately through
    ''' oCleAnco.Salva(True). On failure it undoes the removal locally, so the record stays on
    ''' screen unchanged.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            If vbYes = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128165218874725093L, "Cancellare il conferente?")) Then
                ' With a single row, the form's bindings are cleared before the removal, so the
                ' controls are not left bound to a table that becomes empty.
                If dsAnco.Tables("TABHHSOCI").Rows.Count = 1 Then
                    Me.NTSFormClearDataBinding(Me)
                End If
                ' The DataRow is captured before RemoveAt so the same row can still be reached and
                ' rolled back if the save fails.
                Dim drCanc As DataRow = DirectCast(dcAnco.Item(dcAnco.Position), DataRowView).Row
                dcAnco.RemoveAt(dcAnco.Position)
                If oCleAnco.Salva(True) Then
                    ' After a successful delete, the form stays in edit state if rows remain.
                    ' Otherwise it starts a new record, rebinds and enters state 2, which SetStato
                    ' treats like state 0 for the header reset.
                    If dsAnco.Tables("TABHHSOCI").Rows.Count > 0 Then
                        SetStato(1)
                    Else
                        tlbNuovo_ItemClick(Nothing, Nothing)
                        Bindcontrols()
                        SetStato(2)
                    End If
                Else
                    ' RejectChanges is applied only when the row really is marked Deleted.
                    ' ResetItem and Bindcontrols then refresh the controls on the restored row.
                    If drCanc.RowState = DataRowState.Deleted Then drCanc.RejectChanges()
                    dcAnco.ResetItem(dcAnco.Position)
                    Bindcontrols()
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved changes to the current record and puts the form back in state 0. A Nothing
    ''' sender skips the prompt, which is how Salva calls it when the user answers No.
    ''' </summary>
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Dim myResult As DialogResult
        Try
            If sender Is Nothing Then 'richiamata da sub (NON da toolbar sullo specifico)
                myResult = vbYes
            Else
                myResult = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128161218583108793L, "Ripristinare le modifiche apportate al conferente?"))
            End If
            If vbYes = myResult Then
                ' Same single-row precaution as in delete: bindings are cleared before Ripristina
                ' rebuilds the data.
                If dsAnco.Tables("TABHHSOCI").Rows.Count = 1 Then 'Se ho inserito un record su un database vergine
                    Me.NTSFormClearDataBinding(Me)
                End If
                ' Position and Filter are passed so the entity can locate the bound row as the
                ' user sees it through any active filter.
                oCleAnco.Ripristina(dcAnco.Position, dcAnco.Filter)
                SetStato(0)
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Me.NTSCallStandardZoom()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try
            SendKeys.SendWait("{F1}")
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampa2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overridable Sub tlbStampaVideo2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused vineyard row only when the grid has focus, so a row is never deleted
    ''' from a grid the user is not looking at.
    ''' </summary>
    Public Overridable Sub tlbRecordCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordCancella.ItemClick
        Dim drow As DataRow = Nothing

        Try
            If grvVigneti.Focused = False Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129055183334459246L, "Posizionarsi prima nella griglia e selezionare la riga da cancellare"))
                Return
            End If
            Cursor = Cursors.WaitCursor
            ' On success the UVE total is recomputed to reflect the removed row. The grid then
            ' scrolls back to its left edge and focus moves to the municipality column.
            If grvVigneti.NTSDeleteRigaCorrente(dcVigneti, True, drow) Then
                oCleAnco.AggiornaTotaleUVE()
                grvVigneti.LeftCoord = 0
                grvVigneti.FocusedColumn = vs_comune
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            ' The wait cursor is reset in Finally, so it is restored on the early-return paths
            ' too.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Restores the focused vineyard row in two phases: the grid check, then the entity restore.
    ''' The grid's After step runs only if the entity restore succeeded.
    ''' </summary>
    Public Overridable Sub tlbRecordRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRecordRipristina.ItemClick
        Try
            If grvVigneti.Focused = False Then
                oApp.MsgBoxErr(oApp.Tr(Me, 127791222115937500L, "Posizionarsi prima nella griglia e selezionare la riga da ripristinare"))
                Return
            End If
            If grvVigneti.NTSRipristinaRigaCorrenteBefore(dcVigneti, True) Then
                If oCleAnco.RecordRipristina(dcVigneti.Position, dcVigneti.Filter) Then
                    grvVigneti.NTSRipristinaRigaCorrenteAfter()
                End If
                ' The UVE total is recomputed whenever the Before check passes, even if
                ' RecordRipristina returned False.
                oCleAnco.AggiornaTotaleUVE()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates yields for all DOC grapes after a prompt that defaults to No. This button is
    ''' enabled only outside edit state, as set by SetStato.
    ''' </summary>
    Public Overridable Sub tlbRicalcoloRese_ItemClick(sender As System.Object, e As System.EventArgs) Handles tlbRicalcoloRese.ItemClick
        Try
            Dim RetVal As DialogResult
            RetVal = oApp.MsgBoxInfoYesNo_DefNo("Ricalcolo le rese di tutte le uve doc?")
            If RetVal = Windows.Forms.DialogResult.Yes Then
                oCleAnco.RicalcoloRese()
                oApp.MsgBoxInfo("Ricalcolo terminato.")
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

#Region " Events Handlers "

    Private Sub edAn_conto_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAn_conto.Validated
        ' Any account text other than "0" opens that record. For example, typing 125 and leaving
        ' the field calls Apri(125).
        If edAn_conto.Text <> "0" Then
            Me.Apri(NTSCInt(edAn_conto.Text))
        End If
    End Sub

    ''' <summary>
    ''' Clicking a grape row filters the vineyard grid to that grape code. Single quotes are doubled
    ''' for the filter expression, so a code O'X becomes 'O''X'.
    ''' </summary>
    Private Sub grvTerreni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvTerreni.Click
        Dim drow As DataRow

        drow = grvTerreni.NTSGetCurrentDataRow()

        If Not drow Is Nothing Then
            Dim sCoduva As String

            sCoduva = NTSCStr(drow("tb_coduva"))
            ' An empty grape code leaves the current filter in place. Only a click with no current
            ' row clears the filter.
            If sCoduva > "" Then
                If Not dcVigneti Is Nothing Then
                    dcVigneti.Filter = String.Format("vs_codiceuva = '{0}'", sCoduva.Replace("'", "''"))
                End If
            End If
        Else
            If Not dcVigneti Is Nothing Then
                dcVigneti.Filter = ""
            End If
        End If
    End Sub

    Public Overridable Sub tsSoci_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tsSoci.SelectedPageChanged
        Try
            Cursor = Cursors.WaitCursor
            ' The row delete and restore buttons are enabled only on the third tab (index 2). The
            ' handlers for those buttons still check that the vineyard grid has focus.
            If e.Page.Equals(tsSoci.TabPages(2)) Then
                tlbRecordCancella.Enabled = True
                tlbRecordRipristina.Enabled = True
            Else
                tlbRecordCancella.Enabled = False
                tlbRecordRipristina.Enabled = False
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean, ByRef dsOut As DataSet) As Boolean
        Try
            ' While the account field has focus, the lookup is redirected to the ANAGRA_FOR table.
            ' In every other case the requested table name is passed through unchanged.
            If edAn_conto.ContainsFocus Then
                strTabName = "ANAGRA_FOR"
            Else
            End If

            Return MyBase.NTSGetDataAutocompletamento(strTabName, strDescr, IsCrmUser, dsOut)
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

#End Region

#Region " Metodi propri della form "

    ''' <summary>
    ''' Loads the record for iConto into dsAnco. Binding and edit state happen only if the load
    ''' succeeds and the account is positive. A failed load forces iConto to 0, so the form falls
    ''' back to state 0.
    ''' </summary>
    Public Overridable Sub Apri(ByVal iConto As Integer)
        oCleAnco.iConto = iConto

        If Not oCleAnco.Apri(DittaCorrente, dsAnco) Then
            iConto = 0
        End If

        If iConto > 0 Then
            dcAnco.DataSource = dsAnco.Tables("TABHHSOCI")
            Bindcontrols()
            ' ResetBindings(False) refreshes the bound controls with the freshly loaded values
            ' without treating it as a schema change.
            dcAnco.ResetBindings(False)
            SetStato(1)
        Else
            SetStato(0)
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the whole form. Bindings are cleared first, each control is told its TABHHSOCI
    ''' column through NTSDbField, and the controls are finally bound to dcAnco in one call.
    ''' </summary>
    Public Overridable Sub Bindcontrols()
        Try
            Me.NTSFormClearDataBinding(Me)

            edAn_cciaa.NTSDbField = "TABHHSOCI.an_cciaa"
            edAn_capsoc.NTSDbField = "TABHHSOCI.an_capsoc"
            edAn_cittanasc.NTSDbField = "TABHHSOCI.an_cittanasc"
            edAn_codfistitolare1.NTSDbField = "TABHHSOCI.an_codfistitolare1"
            edAn_codfistitolare2.NTSDbField = "TABHHSOCI.an_codfistitolare2"
            edAn_codiva.NTSDbField = "TABHHSOCI.an_codiva"
            edAn_datammissione.NTSDbField = "TABHHSOCI.an_datammissione"
            edAn_datnasc.NTSDbField = "TABHHSOCI.an_datnasc"
            edAn_datvar.NTSDbField = "TABHHSOCI.an_datvar"
            edAn_maxsottoscr.NTSDbField = "TABHHSOCI.an_maxsottoscr"
            edAn_note1.NTSDbField = "TABHHSOCI.an_note1"
            edAn_note2.NTSDbField = "TABHHSOCI.an_note2"
            edAn_note3.NTSDbField = "TABHHSOCI.an_note3"
            edAn_note4.NTSDbField = "TABHHSOCI.an_note4"
            edAn_note5.NTSDbField = "TABHHSOCI.an_note5"
            edAn_parivatitolare1.NTSDbField = "TABHHSOCI.an_parivatitolare1"
            edAn_parivatitolare2.NTSDbField = "TABHHSOCI.an_parivatitolare2"
            edAn_perc1.NTSDbField = "TABHHSOCI.an_perc1"
            edAn_Perc2.NTSDbField = "TABHHSOCI.an_perc2"
            edAn_provnasc.NTSDbField = "TABHHSOCI.an_provnasc"
            ckAn_pivaver.NTSText.NTSDbField = "TABHHSOCI.an_pivaver"
            edAn_prsez.NTSDbField = "TABHHSOCI.an_prsez"
            edAn_quotaanno.NTSDbField = "TABHHSOCI.an_quotaanno"
            edAn_rappresentante.NTSDbField = "TABHHSOCI.an_rappresentante"
            edAn_scadreimpianto.NTSDbField = "TABHHSOCI.an_scadreimpianto"
            edAn_sottoscr.NTSDbField = "TABHHSOCI.an_sottoscr"
            edAn_suppar.NTSDbField = "TABHHSOCI.an_suppar"
            edAn_supreimpianto.NTSDbField = "TABHHSOCI.an_supreimpianto"
            edAn_suptot.NTSDbField = "TABHHSOCI.an_suptot"
            edXx_descr1.NTSDbField = "TABHHSOCI.xx_descr1"
            edXx_descr2.NTSDbField = "TABHHSOCI.xx_descr2"
            edXx_cap.NTSDbField = "TABHHSOCI.xx_cap"
            edXx_cell.NTSDbField = "TABHHSOCI.xx_cell"
            edXx_email.NTSDbField = "TABHHSOCI.xx_email"
            edXx_faxtlx.NTSDbField = "TABHHSOCI.xx_faxtlx"
            edXx_indir.NTSDbField = "TABHHSOCI.xx_indir"
            edXx_telef.NTSDbField = "TABHHSOCI.xx_telef"
            edXx_citta.NTSDbField = "TABHHSOCI.xx_citta"
            edXx_prov.NTSDbField = "TABHHSOCI.xx_prov"
            lbXx_codiva.NTSDbField = "TABHHSOCI.xx_codiva"
            cbAn_assegno.NTSDbField = "TABHHSOCI.an_assegno"
            cbAn_codselez.NTSDbField = "TABHHSOCI.an_codselez"
            cbAn_conftot.NTSDbField = "TABHHSOCI.an_conftot"
            cbAn_fattauto.NTSDbField = "TABHHSOCI.an_fattauto"
            cbAn_penali.NTSDbField = "TABHHSOCI.an_penali"
            cbAn_premi.NTSDbField = "TABHHSOCI.an_premi"
            cbAn_sesso.NTSDbField = "TABHHSOCI.an_sesso"
            cbAn_tipcon.NTSDbField = "TABHHSOCI.an_tipcon"
            cbAn_tipsup.NTSDbField = "TABHHSOCI.an_tipsup"
            edXx_rappresentante.NTSDbField = "TABHHSOCI.xx_rappresentante"


            ' The grids are bound to their own binding sources, so filtering dcVigneti (see
            ' grvTerreni_Click) does not affect the header record.
            dcVigneti.DataSource = dsAnco.Tables("TABHHVISO")
            ' AcceptChanges commits the current state of every table in dsAnco, so change tracking
            ' for the vineyard and grape rows starts from this point.
            dsAnco.AcceptChanges()

            grVigneti.DataSource = dcVigneti

            dcTerreni.DataSource = dsAnco.Tables("TABUVA")
            grTerreni.DataSource = dcTerreni

            Me.NTSFormAddDataBinding(dcAnco, Me)

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when there is nothing to save or when the user saved or discarded changes, and
    ''' returns False to block the caller. Stampa and StampaElenco stop when it returns False.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ' The last edited control is validated first, so a value still being typed reaches the
            ' data before RecordIsChanged is checked.
            MyBase.ValidaLastControl()
            If oCleAnco.RecordIsChanged Then
                ' Checks and the prompt happen only when an account is loaded (a number greater
                ' than 0). Otherwise the method returns True without saving.
                If NTSCInt(edAn_conto.Text) > 0 Then
                    If GctlControllaOutNotEqual() = False Then
                        Return False
                    End If
                    If Not oCleAnco.TestPreSalva Then
                        Return False
                    End If
                    Select Case oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 128167832379378693L, "Salvo il conferente?"))
                        Case vbCancel
                            Return False
                        Case vbYes
                            If Not oCleAnco.Salva(False) Then
                                Return False
                            End If
                            If dsAnco.Tables("TABHHSOCI").Rows.Count = 1 Then 'Se ho inserito un record su un database vergine
                                Me.NTSFormClearDataBinding(Me)
                            End If
                            ' After a successful save, the form restores and returns to state 0,
                            ' so the user must reopen the record to continue editing it.
                            oCleAnco.Ripristina(dcAnco.Position, dcAnco.Filter)
                            SetStato(0)
                        Case vbNo
                            ' Answering No discards changes through the restore handler without a
                            ' second prompt, and the method still returns True.
                            tlbRipristina_ItemClick(Nothing, Nothing)
                    End Select
                End If
            Else
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the mode in nEditMode. Value 1 locks the account field and enables the tabs. Any
    ''' other value unlocks the account field, blanks the header fields, clears the TABUVA rows and
    ''' returns to the first tab.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nSetStato As Integer)
        Try
            Me.nEditMode = nSetStato
            If nSetStato = 1 Then '1 in Edit
                edAn_conto.Enabled = False
                tsSoci.Enabled = True
                tlbRicalcoloRese.Enabled = False
            Else
                tlbRicalcoloRese.Enabled = True
                edAn_conto.Enabled = True
                tsSoci.Enabled = False
                edAn_conto.Text = "0"
                edXx_descr1.Text = ""
                edXx_descr2.Text = ""
                edXx_cap.Text = ""
                edXx_cell.Text = ""
                edXx_citta.Text = ""
                edXx_email.Text = ""
                edXx_faxtlx.Text = ""
                edXx_indir.Text = ""
                edXx_prov.Text = ""
                edXx_telef.Text = ""
                edAn_parivatitolare1.Text = ""
                edAn_parivatitolare2.Text = ""
                edAn_codfistitolare1.Text = ""
                edAn_codfistitolare2.Text = ""
                ckAn_pivaver.Checked = False
                edAn_cciaa.Text = ""
                cbAn_codselez.SelectedIndex = 0
                dsAnco.Tables("TABUVA").Rows.Clear()
                tsSoci.SelectedTabPageIndex = 0
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the chosen report. nDestin is 1 from tlbStampa and 0 from tlbStampaVideo, and it is
    ''' passed straight to ReportPEInit. Pending edits are resolved through Salva first, then a
    ''' filter dialog collects the options.
    ''' </summary>
    Public Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim CrpeArg As Object = Nothing
        Dim nRet As Integer = 0
        Dim SelFormula As String = ""
        Dim nI As Integer

        Dim Fm15ANST As FRM15ANST = Nothing

        Try
            If Salva() = False Then Return

            Fm15ANST = New FRM15ANST

            Fm15ANST.Init( _
                oMenu, _
                Nothing, _
                DittaCorrente, _
                Nothing)

            ' The dialog shares this form's oCleAnco and receives its RemoteEvent only while it is
            ' shown modally. The handler is removed as soon as ShowDialog returns.
            AddHandler oCleAnco.RemoteEvent, AddressOf Fm15ANST.GestisciEventiEntity
            Fm15ANST.oCleAnco = Me.oCleAnco
            Fm15ANST.edCodUva.Text = ""
            Fm15ANST.edDaConferente.Text = "999999999"
            Fm15ANST.edDaConferente.Text = "0"
            ' The default range 0 to 999999999 selects every account unless the user narrows it.
            Fm15ANST.edAConferente.Text = "999999999"
            Fm15ANST.ShowDialog()
            RemoveHandler oCleAnco.RemoteEvent, AddressOf Fm15ANST.GestisciEventiEntity

            If Fm15ANST.bOk = False Then
                Return
            End If

            Dim nDaConto As Integer = NTSCInt(Fm15ANST.edDaConferente.Text)
            Dim nAConto As Integer = NTSCInt(Fm15ANST.edAConferente.Text)
            Dim nTipoStampa As Integer = NTSCInt(Fm15ANST.cbTipoStampa.SelectedValue)
            Dim sCodSelez As String = NTSCStr(Fm15ANST.cbCodSelez.SelectedValue)
            Dim sCodVitigno As String = NTSCStr(Fm15ANST.edCodUva.Text).Trim

            ' Builds the selection formula. For example, a range of 10 to 20 gives
            ' "{ANAGRA.codditt} = '<company>' And {ANAGRA.an_conto} >= 10 AND {ANAGRA.an_conto} <=
            ' 20 AND {ANAGRA.an_tipo} = 'F'".
            SelFormula = "{ANAGRA.codditt} = '" & DittaCorrente & "'"

            SelFormula &= " And {ANAGRA.an_conto} >= " & nDaConto.ToString
            SelFormula &= " AND {ANAGRA.an_conto} <= " & nAConto.ToString

            SelFormula &= " AND {ANAGRA.an_tipo} = 'F'"

            ' The selection code "COSO" matches both CONF and SOSP, and "XXXX" adds no condition.
            ' Any other code must match exactly.
            If sCodSelez = "COSO" Then
                SelFormula &= " AND ({TABHHSOCI.an_codselez} = 'CONF' OR {TABHHSOCI.an_codselez} = 'SOSP')"
            ElseIf sCodSelez <> "XXXX" Then
                SelFormula &= " AND {TABHHSOCI.an_codselez} = '" & sCodSelez & "'"
            End If

            ' The print type picks the report file. Types 4, 5 and 6 share the Reports4 section.
            ' Only type 6 adds a grape-code condition, with quotes doubled. Any other value leaves
            ' CrpeArg Nothing, and the method returns below.
            Select Case nTipoStampa
                Case 1 ' Lista fornitori qualificati
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports1", " ", 0, nDestin, "BSVISOCI.RPT", False, "Lista fornitori qualificati", False)
                Case 2 ' Anagrafica completa
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports2", " ", 0, nDestin, "BSVISCCO.RPT", False, "Anagrafica completa", False)
                Case 3 ' Etichette 
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports3", " ", 0, nDestin, "BSVISCET.RPT", False, "Etichette", False)
                Case 4 ' Riepilogo Uve
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports4", " ", 0, nDestin, "BSVISCRU.RPT", False, "Riepilogo Uve", False)
                Case 5 ' Riepilogo Uve (totale aziendale)
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports4", " ", 0, nDestin, "BSVISCRT.RPT", False, "Riepilogo Uve totale", False)
                Case 6 ' Riepilogo conferenti x uva
                    CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIANCO", "Reports4", " ", 0, nDestin, "BSVIUVSC.RPT", False, "Riepilogo conferenti per uva", False)
                    If sCodVitigno.Trim > "" Then
                        SelFormula &= " AND {TABHHVISO.vs_codiceuva} = '" & sCodVitigno.Replace("'", "''") & "'"
                    End If
            End Select

            If CrpeArg Is Nothing Then Return

            ' CrpeArg is a two-dimensional array with one column per report job. Row 0 holds the
            ' job handle and row 2 a formula template that CrpeResolveFormula merges with
            ' SelFormula before the job runs.
            For nI = LBound(CrpeArg, 2) To UBound(CrpeArg, 2)
                nRet = oMenu.PESetSelectionFormula(NTSCInt(CrpeArg(0, nI)), CrpeResolveFormula(Me, CStr(CrpeArg(2, nI)), SelFormula))
                nRet = oMenu.ReportPEVai(NTSCInt(CrpeArg(0, nI)))
            Next nI

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            ' The dialog is disposed in Finally, so it is released on the early returns and on
            ' errors as well.
            If Not Fm15ANST Is Nothing Then
                Fm15ANST.Dispose()
            End If
            Fm15ANST = Nothing
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prints the vineyard-to-article list with the same job loop as Stampa, but with an empty
    ''' selection formula and no dialog. Pending edits are still resolved through Salva first.
    ''' </summary>
    Public Overridable Sub StampaElenco(ByVal nDestin As Integer)
        Dim CrpeArg As Object
        Dim nRet As Integer = 0
        Dim SelFormula As String = ""

        Try
            If Salva() = False Then Return

            SelFormula = ""

            'stampa anagrafica vitigni-articoli
            CrpeArg = oMenu.ReportPEInit(oApp.Ditta, Me, "BSVIAnco", "Reports2", " ", 0, nDestin, "BSVIVIAR.RPT", False, "Vitigni - Articoli", False)
            If CrpeArg Is Nothing Then Return

            Dim nI As Integer
            For nI = LBound(CrpeArg, 2) To UBound(CrpeArg, 2)
                nRet = oMenu.PESetSelectionFormula(NTSCInt(CrpeArg(0, nI)), CrpeResolveFormula(Me, CStr(CrpeArg(2, nI)), SelFormula))
                nRet = oMenu.ReportPEVai(NTSCInt(CrpeArg(0, nI)))
            Next nI

        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

#End Region

End Class
