' Edits one row per state code in the TABHHAL table: the code, a description, start and end
' validity dates, and four families of rate columns. The dataset dsHhal is filled and saved by
' oCleHhal, and the controller dcHhal sits between the dataset and the editors. Every toolbar
' action that leaves the current row (new, navigation, print, exit), and also closing the form,
' calls Salva first and stops if it returns False. nEditMode is set by SetStato and read when the
' description editor gets focus, and the focus of that editor decides which kind of zoom tlbZoom
' opens. Load must open the data and set the controller's source before Bindcontrols runs; only
' then does it position the row from the caller's parameters.
Imports DevExpress.XtraBars
Imports SytaVan.CLN__STD
Imports SytaVan.CLN_ELAB
Imports SytaVan.CLN__CLDP
Imports System.Data.SqlClient
Imports SytaVan.CLE__APP

Partial Public Class FRM15HHAL
    Inherits FRM__CHIL

#Region "Dichiarazioni"
#End Region

#Region "Controlli generali enhaced"
    ''' <summary>
    ''' Clears any existing bindings on the form, then maps each editor to its tabhhal column. The
    ''' columns are the code, the description, the two dates, and four rate families of 17 columns
    ''' each (a base column plus suffixes 1 to 16). At the end, one call binds all the mapped
    ''' editors to dcHhal.
    ''' </summary>
    Overridable Sub Bindcontrols()
        Try
            NTSFormClearDataBinding(Me)
            ' The key editor's Enabled state is toggled by SetStato, tlbNuovo, Salva, tlbCancella
            ' and tlbRipristina, depending on whether the row shown is new.
            edtb_codstat.NTSDbField = "tabhhal.tb_codstat"
            edTb_desstat.NTSDbField = "tabhhal.tb_desstat"
            edTb_iniz.NTSDbField = "tabhhal.tb_iniz"
            edTb_fine.NTSDbField = "tabhhal.tb_fine"
            edTb_alvt.NTSDbField = "tabhhal.tb_alvt"
            edTb_alvt1.NTSDbField = "tabhhal.tb_alvt1"
            edTb_alvt2.NTSDbField = "tabhhal.tb_alvt2"
            edTb_alvt3.NTSDbField = "tabhhal.tb_alvt3"
            edTb_alvt4.NTSDbField = "tabhhal.tb_alvt4"
            edTb_alvt5.NTSDbField = "tabhhal.tb_alvt5"
            edTb_alvt6.NTSDbField = "tabhhal.tb_alvt6"
            edTb_alvt7.NTSDbField = "tabhhal.tb_alvt7"
            edTb_alvt8.NTSDbField = "tabhhal.tb_alvt8"
            edTb_alvt9.NTSDbField = "tabhhal.tb_alvt9"
            edTb_alvt10.NTSDbField = "tabhhal.tb_alvt10"
            edTb_alvt11.NTSDbField = "tabhhal.tb_alvt11"
            edTb_alvt12.NTSDbField = "tabhhal.tb_alvt12"
            edTb_alvt13.NTSDbField = "tabhhal.tb_alvt13"
            edTb_alvt14.NTSDbField = "tabhhal.tb_alvt14"
            edTb_alvt15.NTSDbField = "tabhhal.tb_alvt15"
            edTb_alvt16.NTSDbField = "tabhhal.tb_alvt16"
            edTb_alvs.NTSDbField = "tabhhal.tb_alvs"
            edTb_alvs1.NTSDbField = "tabhhal.tb_alvs1"
            edTb_alvs2.NTSDbField = "tabhhal.tb_alvs2"
            edTb_alvs3.NTSDbField = "tabhhal.tb_alvs3"
            edTb_alvs4.NTSDbField = "tabhhal.tb_alvs4"
            edTb_alvs5.NTSDbField = "tabhhal.tb_alvs5"
            edTb_alvs6.NTSDbField = "tabhhal.tb_alvs6"
            edTb_alvs7.NTSDbField = "tabhhal.tb_alvs7"
            edTb_alvs8.NTSDbField = "tabhhal.tb_alvs8"
            edTb_alvs9.NTSDbField = "tabhhal.tb_alvs9"
            edTb_alvs10.NTSDbField = "tabhhal.tb_alvs10"
            edTb_alvs11.NTSDbField = "tabhhal.tb_alvs11"
            edTb_alvs12.NTSDbField = "tabhhal.tb_alvs12"
            edTb_alvs13.NTSDbField = "tabhhal.tb_alvs13"
            edTb_alvs14.NTSDbField = "tabhhal.tb_alvs14"
            edTb_alvs15.NTSDbField = "tabhhal.tb_alvs15"
            edTb_alvs16.NTSDbField = "tabhhal.tb_alvs16"
            edTb_alet.NTSDbField = "tabhhal.tb_alet"
            edTb_alet1.NTSDbField = "tabhhal.tb_alet1"
            edTb_alet2.NTSDbField = "tabhhal.tb_alet2"
            edTb_alet3.NTSDbField = "tabhhal.tb_alet3"
            edTb_alet4.NTSDbField = "tabhhal.tb_alet4"
            edTb_alet5.NTSDbField = "tabhhal.tb_alet5"
            edTb_alet6.NTSDbField = "tabhhal.tb_alet6"
            edTb_alet7.NTSDbField = "tabhhal.tb_alet7"
            edTb_alet8.NTSDbField = "tabhhal.tb_alet8"
            edTb_alet9.NTSDbField = "tabhhal.tb_alet9"
            edTb_alet10.NTSDbField = "tabhhal.tb_alet10"
            edTb_alet11.NTSDbField = "tabhhal.tb_alet11"
            edTb_alet12.NTSDbField = "tabhhal.tb_alet12"
            edTb_alet13.NTSDbField = "tabhhal.tb_alet13"
            edTb_alet14.NTSDbField = "tabhhal.tb_alet14"
            edTb_alet15.NTSDbField = "tabhhal.tb_alet15"
            edTb_alet16.NTSDbField = "tabhhal.tb_alet16"
            edTb_alpi.NTSDbField = "tabhhal.tb_alpi"
            edTb_alpi1.NTSDbField = "tabhhal.tb_alpi1"
            edTb_alpi2.NTSDbField = "tabhhal.tb_alpi2"
            edTb_alpi3.NTSDbField = "tabhhal.tb_alpi3"
            edTb_alpi4.NTSDbField = "tabhhal.tb_alpi4"
            edTb_alpi5.NTSDbField = "tabhhal.tb_alpi5"
            edTb_alpi6.NTSDbField = "tabhhal.tb_alpi6"
            edTb_alpi7.NTSDbField = "tabhhal.tb_alpi7"
            edTb_alpi8.NTSDbField = "tabhhal.tb_alpi8"
            edTb_alpi9.NTSDbField = "tabhhal.tb_alpi9"
            edTb_alpi10.NTSDbField = "tabhhal.tb_alpi10"
            edTb_alpi11.NTSDbField = "tabhhal.tb_alpi11"
            edTb_alpi12.NTSDbField = "tabhhal.tb_alpi12"
            edTb_alpi13.NTSDbField = "tabhhal.tb_alpi13"
            edTb_alpi14.NTSDbField = "tabhhal.tb_alpi14"
            edTb_alpi15.NTSDbField = "tabhhal.tb_alpi15"
            edTb_alpi16.NTSDbField = "tabhhal.tb_alpi16"
            ' This call connects the mapped editors to dcHhal. When only one row remains, Delete
            ' and Restore clear these bindings and add them back around the removal of that row.
            NTSFormAddDataBinding(dcHhal, Me)

        Catch ex As Exception
            ' On an exception the error is reported and the form stays open with whatever mappings
            ' were already set.
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters. Combos and controls are set up first, then the data is opened and
    ''' accepted, then the mode is set, then the controls are bound and the rules activated. Only
    ''' then is a row created or chosen.
    ''' </summary>
    Overridable Sub FRM15HHAL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CaricaCombo()
            InitControls()


            ' The label text is built line by line with CR/LF breaks. It tells the user to enter 0
            ' for states whose rate is zero, and 999 as the text describes.
            lbInfo.Text = "Indicare gli importi della cauzione come da tabella pubblicata sul sito della Comunità Europea." & vbCrLf
            lbInfo.Text = lbInfo.Text & "https://ec.europa.eu/taxation_customs/tedb/#/simple-search" & vbCrLf
            lbInfo.Text = lbInfo.Text & "E' possibile registrarsi sul sito per ricevere notifica delle modifiche alle aliquote" & vbCrLf
            lbInfo.Text = lbInfo.Text & "https://ec.europa.eu/taxation_customs/tedb/#/notifications" & vbCrLf
            lbInfo.Text = lbInfo.Text & "Alcuni stati hanno aliquote pari a 0 €. Inserire comunque lo stato indicando 0 come valore dell'aliquota." & vbCrLf
            lbInfo.Text = lbInfo.Text & "Inserire il valore 999 per indicare le aliquote ridotte non gestire dallo stato."

            ' Apri fills dsHhal with the rows for the current company.
            If Not oCleHhal.Apri(DittaCorrente, dsHhal) Then Me.Close()
            '*** Collegamento del DATACONTROLLER al DATASET
            dcHhal.DataSource = dsHhal.Tables("TABHHAL")

            '*** Accettazione delle Modifiche del DATASET dopo la chiusura del cursore 
            dsHhal.AcceptChanges()

            ' SetStato(1) is called here only when rows exist. With an empty table the key and
            ' dates are enabled by tlbNuovo instead.
            If dsHhal.Tables("TABHHAL").Rows.Count > 0 Then
                'imposto in visualizzazione
                SetStato(1)
            End If

            Bindcontrols()

            '*** Attivazione delle Regole
            GctlSetRoules()

            ' With no rows, the form opens straight into a new record, once the controls are bound.
            If dsHhal.Tables("TABHHAL").Rows.Count = 0 Then
                ' tlbNuovo runs Salva first. Because AcceptChanges has just marked the loaded rows
                ' as unchanged, that gate normally lets the new record through without a prompt.
                tlbNuovo_ItemClick(tlbNuovo, Nothing)
            End If

            ' Refreshes the bound controls and puts the cursor on the first row, so any search
            ' driven by the call parameters starts from position 0.
            dcHhal.ResetBindings(False)
            dcHhal.MoveFirst()

            ' The first five characters of strParam select the action. "NUOV;" asks for a new
            ' record; any other prefix treats the text from character 6 on as a state code to
            ' locate. Example: for "ABCD;IT", Left gives "ABCD;" and Mid gives "IT".
            If Not oCallParams Is Nothing Then
                If Strings.Left(oCallParams.strParam, 5) = "NUOV;" Then
                    ' If the empty-table branch above already produced a single Added row, that
                    ' row is kept rather than creating a second one.
                    If dsHhal.Tables("TABHHAL").Rows.Count = 1 And dsHhal.Tables("TABHHAL").Rows(0).RowState = DataRowState.Added Then
                        'Continua nell'inserimento
                    Else
                        tlbNuovo_ItemClick(Me, Nothing)
                    End If
                Else
                    If Mid(oCallParams.strParam, 6) <> "" Then
                        ' Linear scan of the controller's list that stops at the first matching
                        ' code. If no code matches, the position stays on the first row.
                        For i As Integer = 0 To dcHhal.List.Count - 1
                            If DirectCast(dcHhal.Item(i), DataRowView).Item("tb_codstat").ToString = Mid(oCallParams.strParam, 6) Then
                                dcHhal.Position = i
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' nEditMode becomes 1 only through SetStato(1). In browse mode, entering the description
    ''' enables the zoom, and tlbZoom then searches by state because this editor has focus.
    ''' </summary>
    Overridable Sub edTb_desstat_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edTb_desstat.Enter
        If nEditMode = 1 Then
            'Gestione Zoom
            tlbZoom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mode 1 means browsing an existing record: code and validity dates are locked, the
    ''' description is open for the state zoom and focus goes to the first rate. Any other value
    ''' opens the key and the dates for a new record, with the description disabled.
    ''' </summary>
    Overridable Sub SetStato(ByVal nSetStato As Integer)
        Try
            nEditMode = nSetStato

            ' In browse mode focus goes to the first rate editor. In the other branch focus is set
            ' on the key before the dates are enabled.
            If nSetStato = 1 Then
                edtb_codstat.Enabled = False
                edTb_desstat.Enabled = True
                edTb_iniz.Enabled = False
                edTb_fine.Enabled = False
                edTb_alvt.Focus()
            Else
                edtb_codstat.Enabled = True
                edTb_desstat.Enabled = False
                edtb_codstat.Focus()
                edTb_iniz.Enabled = True
                edTb_fine.Enabled = True
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Salva returns False on Cancel, on a failed rule check or save, or after a caught exception;
    ''' any of these keeps the form open. On the Exit button path Salva has already run once before
    ''' Close, so this is a second check.
    ''' </summary>
    Overridable Sub FRM15HHAL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not Salva() Then
                e.Cancel = True
            End If
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the controller and the dataset. An exception here is caught and nothing further is
    ''' done with it.
    ''' </summary>
    Overridable Sub FRM15HHAL_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcHhal.Dispose()
            dsHhal.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when nothing changed, when the user answers No (changes are then undone), or
    ''' when the save succeeds. It returns False on Cancel or when the rule check or the save fails. If an
    ''' exception is caught, the result keeps its default of False, so callers stay on the record
    ''' and FormClosing cancels the close.
    ''' </summary>
    Overridable Function Salva() As Boolean
        Dim selezione As System.Windows.Forms.DialogResult
        Try
            'controlla se è uscito dall'ultimo controllo
            ValidaLastControl()
            If oCleHhal.RecordIsChanged Then
                ' The rules activated by GctlSetRoules in Load are checked before the question is
                ' asked. If they fail, False is returned without any prompt.
                If Not GctlControllaOutNotEqual() Then Return False

                selezione = oApp.MsgBoxInfoYesNoCancel_DefYes(oApp.Tr(Me, 127791952559218750, "Salvo le aliquote accisa per lo stato indicato?"))
                If selezione = System.Windows.Forms.DialogResult.Cancel Then
                    Salva = False
                    Exit Function
                ElseIf selezione = System.Windows.Forms.DialogResult.Yes Then
                    ' Salva(False) is the plain save; the delete path passes True instead. After a
                    ' successful save, with rows present, the key is locked because the row now
                    ' exists.
                    If Not oCleHhal.Salva(False) Then
                        Salva = False
                        Exit Function
                    Else
                        If dsHhal.Tables("TABHHAL").Rows.Count > 0 Then
                            edtb_codstat.Enabled = False
                        End If
                    End If
                End If
                ' On No, restore is called with sender Nothing. That skips its confirmation and
                ' undoes the changes directly.
                If selezione = System.Windows.Forms.DialogResult.No Then
                    tlbRipristina_ItemClick(Nothing, Nothing)
                End If
            End If
            ' Reached when nothing changed, when the answer was No, or after a successful save on
            ' Yes.
            Salva = True
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Salva runs first, so changes to the current row are settled before a row is added. MoveLast
    ''' is then used to reach the row Nuovo created.
    ''' </summary>
    Overridable Sub tlbNuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            'SALVATAGGIO DEL RECORD IMPUTER
            If Not Salva() Then Exit Sub
            'creiamo un nuovo record
            oCleHhal.Nuovo()
            dcHhal.MoveLast()

            ' SetStato is not called here, so nEditMode keeps its previous value. The key and the
            ' dates are enabled directly instead.
            Me.edtb_codstat.Enabled = True
            edTb_iniz.Enabled = True
            edTb_fine.Enabled = True
            'se clicco su nuovo, il cursore va su codstat
            edtb_codstat.Focus()
            ' Default values are applied first, and then the end date is set to 31/12/2099.
            ' Because the text is written after the defaults, it overrides any default for that
            ' field.
            GctlApplicaDefaultValue(False)
            edTb_fine.Text = "31/12/2099"
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbSalva_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            ' The result is not used; if the save fails or is cancelled, the row simply stays as
            ' it is.
            Salva()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        ' bDeleteOnly marks that the table's only row is being deleted. Bindings are then removed
        ' before the row disappears and are added back once a new row exists. The Catch also adds
        ' them back if anything throws in between.
        Dim bDeleteOnly As Boolean = False
        Try
            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791952085312500, "Cancellare le aliquote accisa relatve allo stato indicato?"))
                Case System.Windows.Forms.DialogResult.No
                Case System.Windows.Forms.DialogResult.Yes
                    If dsHhal.Tables("TABHHAL").Rows.Count = 1 Then
                        'solo un rekord da cancellare
                        bDeleteOnly = True
                        NTSFormClearDataBinding(Me)
                    End If
                    'Cancella
                    Dim drCanc As DataRow = DirectCast(dcHhal.Item(dcHhal.Position), DataRowView).Row
                    dcHhal.RemoveAt(dcHhal.Position)
                    'Salva su disco
                    If Not oCleHhal.Salva(True) Then
                        If drCanc.RowState = DataRowState.Deleted Then drCanc.RejectChanges()
                        If bDeleteOnly Then NTSFormAddDataBinding(dcHhal, Me)
                        Exit Sub
                    End If
                    ' After the last row is deleted, a new record is started, bindings are
                    ' restored and the key is opened. Otherwise the remaining current row is shown
                    ' with the key locked.
                    If bDeleteOnly Then
                        'invia comando Nuovo
                        tlbNuovo_ItemClick(tlbNuovo, Nothing)
                        NTSFormAddDataBinding(dcHhal, Me)
                        bDeleteOnly = False
                        Me.edtb_codstat.Enabled = True
                    Else
                        Me.edtb_codstat.Enabled = False
                    End If
            End Select
        Catch ex As Exception
            If bDeleteOnly Then NTSFormAddDataBinding(dcHhal, Me)
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Dim bUndoOnly As Boolean = False
        Dim selezione As System.Windows.Forms.DialogResult

        Try
            '************************************ VALIDA ' OutValide
            ValidaLastControl()
            ' A Nothing sender comes from Salva's No answer and is treated as Yes without
            ' prompting. A toolbar click asks first.
            If Not sender Is Nothing Then
                selezione = oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791952835468750, "Ripristinare le modifiche apportate alle aliquote accisa per lo stato indicatoo?"))
            Else
                selezione = DialogResult.Yes
            End If
            Select Case selezione
                Case System.Windows.Forms.DialogResult.No
                    Exit Sub
                Case System.Windows.Forms.DialogResult.Yes
                    ' Example: the table holds one row in the Added state. Undoing it leaves no
                    ' row to bind, so the bindings are cleared, the row is restored away, a new
                    ' record is started and the bindings are added back.
                    If dsHhal.Tables("TABHHAL").Rows.Count = 1 And dsHhal.Tables("TABHHAL").Rows(0).RowState = DataRowState.Added Then
                        bUndoOnly = True
                        NTSFormClearDataBinding(Me)
                    End If
                    'Annulla Modifiche
                    oCleHhal.Ripristina(dcHhal.Position, dcHhal.Filter)
                    If bUndoOnly Then
                        tlbNuovo_ItemClick(tlbNuovo, Nothing)
                        NTSFormAddDataBinding(dcHhal, Me)
                        bUndoOnly = False
                        Me.edtb_codstat.Enabled = True
                    Else
                        Me.edtb_codstat.Enabled = False
                    End If
            End Select
        Catch ex As Exception
            If bUndoOnly Then NTSFormAddDataBinding(dcHhal, Me)
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim strCodstat As String
        Dim Index As Integer
        Dim oMyRis As CLE__CLDP

        Try
            ' Variabili Locali
            Index = 0
            ' With the description focused, the zoom picks a state and jumps to its row. Any other
            ' focused editor gets the standard zoom.
            If edTb_desstat.Focused = True Then
                oMyRis = New CLE__CLDP
                '************************************ VALIDA ' OutValide
                ValidaLastControl()
                ' Jumping to another row is refused while the current row has unsaved changes. The
                ' user must save or restore first.
                If oCleHhal.RecordIsChanged Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 127791222149531250, "Salvare o ripristinare le modifiche prima di selezionare un nuovo abbinamento aliquote accisa"))
                    Exit Sub
                End If
                ' Porta il codice stato in NTSZOOM.strIn
                NTSZOOM.strIn = edtb_codstat.Text
                ' Apre la prima tabella della sequenza codici per lo ZOOM
                NTSZOOM.ZoomStrIn("ZOOMTABSTAT", DittaCorrente, oMyRis)
                ' Verifica di Input Valido
                strCodstat = NTSZOOM.strIn
                ' If the code differs, the list is scanned for the first row with that code and
                ' the position moves there. If no row has that code, the position stays where it
                ' was.
                If strCodstat <> edtb_codstat.Text Then
                    ' Cerca lo stato
                    With dcHhal.List
                        For Index = 0 To .Count - 1
                            If DirectCast(dcHhal.Item(Index), DataRowView).Item("tb_codstat").ToString = strCodstat Then
                                dcHhal.Position = Index
                                Exit For
                            End If
                        Next Index
                    End With
                End If
            Else
                NTSCallStandardZoom()
            End If

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Sends the F1 keystroke and waits until it has been processed, which triggers the help.
        SendKeys.SendWait("{F1}")
    End Sub

    Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' Salva gates the exit; FormClosing then calls Salva again during Close.
            If Not Salva() Then Exit Sub
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbPrimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrimo.ItemClick
        Try
            ' Each of the four navigation buttons passes the Salva gate before moving, so pending
            ' changes are saved, undone or kept with the move cancelled.
            If Not Salva() Then Exit Sub
            dcHhal.MoveFirst()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbPrecedente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPrecedente.ItemClick
        Try
            If Not Salva() Then Exit Sub
            dcHhal.MovePrevious()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbSuccessivo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSuccessivo.ItemClick
        Try
            If Not Salva() Then Exit Sub
            dcHhal.MoveNext()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbUltimo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbUltimo.ItemClick
        Try
            If Not Salva() Then Exit Sub
            dcHhal.MoveLast()
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Try
            If Not Salva() Then Exit Sub
            ' The print button passes 1 and the video-print button passes 0. This value goes to
            ' ReportPEInit as the destination.
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Try
            If Not Salva() Then Exit Sub
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

    Overridable Sub tlbDesLingua_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDesLingua.ItemClick
    End Sub

    Overridable Sub tlbCalcolaScadenze_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCalcolaScadenze.ItemClick

    End Sub

    Overridable Sub tlbImpostaStampante_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbImpostaStampante.ItemClick
        ' Opens the report setup for this form.
        oMenu.ReportImposta(Me)
    End Sub

    ''' <summary>
    ''' ReportPEInit returns a two-dimensional array with one column per report. In each column, row
    ''' 0 holds the handle used by the print calls and row 2 holds the selection formula, which is
    ''' resolved against the form with an empty strFormula.
    ''' </summary>
    Overridable Sub Stampa(ByVal nDestin As Integer)
        Dim vetStampe As Object
        Dim i As Integer = 0
        Dim strFormula As String = ""
        Dim Errore As Integer = 0

        Try

            strFormula = ""
            vetStampe = oMenu.ReportPEInit(oApp.Ditta, Me, "BS15HHAL", "Reports1", " ", 0, nDestin, "BS15HHAL.RPT", False, "Aliquote Accisa", False)

            ' With no report set up (Nothing), nothing is printed.
            If vetStampe Is Nothing Then
                Exit Sub
            End If

            ' The loop starts at column 1, so column 0 of the second dimension is never printed.
            ' Example: if UBound is 2, the reports in columns 1 and 2 each get their formula set
            ' and are then printed.
            For i = 1 To UBound(vetStampe, 2)
                'imposto i parametri
                Errore = oMenu.PESetSelectionFormula(NTSCInt(vetStampe.GetValue(0, i)), CrpeResolveFormula(Me, CStr(vetStampe.GetValue(2, i)), strFormula))

                'stampo
                Errore = oMenu.ReportPEVai(NTSCInt(vetStampe.GetValue(0, i)))
            Next

        Catch ex As Exception
            GestErr(ex, Me)
        End Try
    End Sub

#End Region

End Class
