' Event handlers for a form that opens, creates, saves, deletes and prints records of the
' MOVHHCONF table. The work goes through oCleConf, and the form binds the first record to its
' editors through dcConf and a RIEPILOGO summary table to a grid. The handlers share the dsConf
' dataset, the dcConf binder and oCleConf. Opening, creating, printing and closing all call Salva
' first, and they stop if it fails. A loaded dataset has its bindings cleared before it is
' replaced, is accepted as unchanged, and is then rebound and switched to state 1 through
' SetStato.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns


Partial Public Class FRM15CONF
    Inherits FRM__CHIL

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below can attach the toolbar, panel and
    ''' editor events.
    ''' </summary>
    Public WithEvents tlbApri As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents pnMovimento As NTSPanel
    Public WithEvents edcu_datareg As NTSTextBoxData
    Public WithEvents edcu_numreg As NTSTextBoxNum
    Public WithEvents edcu_anno As NTSTextBoxNum
    Public WithEvents edcu_conto As NTSTextBoxNum
    Public WithEvents edcu_netto As NTSTextBoxNum
    Public WithEvents edcu_tara As NTSTextBoxNum
    Public WithEvents edcu_lordo As NTSTextBoxNum
    Public WithEvents cbcu_centro As NTSComboBox

    ''' <summary>
    ''' The value of PDB_TipoStampaDocumento decides what is printed. "C" prints the record report,
    ''' "D" prints the linked document and "E" prints both, in that order. Both parts read row 0 of
    ''' MOVHHCONF, so a record must already be open. nDestin is passed unchanged to ReportPEInit:
    ''' the print button uses 1 and the preview button uses 0.
    ''' </summary>
    Overridable Sub Stampa(ByVal nDestin As Integer)
        Try
            Dim Report As Array
            Dim nSize As Integer
            Dim nSelectionFormula As Integer
            Dim nRiga As Integer
            Dim strFormula As String
            Dim pathReport As String
            Dim i As Integer
            Dim strTipoStampa As String


            If oCleConf.PDB_TipoStampaDocumento = "C" OrElse oCleConf.PDB_TipoStampaDocumento = "E" Then
                'Conferimento
                strTipoStampa = "BSVICONF.rpt"
                pathReport = "Reports1"

                ' Only the company code is quoted. Year, number and centre are appended as bare
                ' numbers taken from row 0.
                strFormula = "{MOVHHCONF.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
                strFormula += " AND {MOVHHCONF.cu_anno} = " & dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_anno").ToString()
                strFormula += " AND {MOVHHCONF.cu_numreg} = " & dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_numreg").ToString()
                strFormula += " AND {MOVHHCONF.cu_centro} = " & dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_centro").ToString()

                ' ReportPEInit returns a two-dimensional array with one column per report, where
                ' column i runs from 1 to UBound(Report, 2). Row 0 holds the report handle and row
                ' 2 holds the selection template. Nothing is returned when there is nothing to
                ' print.
                Report = oMenu.ReportPEInit(DittaCorrente, Me, "BS15CONF", pathReport, "", 0, nDestin, strTipoStampa, False, "Stampa conferimento", False)
                If Report Is Nothing Then Exit Sub
                nSize = UBound(Report, 2) 'Numero di report da stampare
                For i = 1 To nSize
                    ' CrpeResolveFormula merges the template in row 2 with the filter built above,
                    ' and the result is set as that report's record selection.
                    nSelectionFormula = oMenu.PESetSelectionFormula(NTSCInt(Report(0, i)), CrpeResolveFormula(Me, Report(2, i), strFormula))

                    ' Rows 3 to 12 hold formula names and rows 13 to 22 hold their values, offset
                    ' by 10. For example, the name in Report(5, i) gets the value in Report(15,
                    ' i). Blank names are skipped.
                    For nRiga = 3 To 12
                        If Trim(Report(nRiga, i)) <> "" Then
                            nSelectionFormula = oMenu.PESetFormula(NTSCInt(Report(0, i)), Report(nRiga, i), CrpeResolveFormula(Me, Report(nRiga + 10, i), ""))
                        End If
                    Next
                    Dim nTotDisp As Decimal = 0
                    Dim nTotConfer As Decimal = 0

                    ' Both totals start at 0 before RiepilogoSocioStampa is called. They are then
                    ' formatted with two decimals in the current culture and wrapped in single
                    ' quotes, so the report receives them as text literals.
                    oCleConf.RiepilogoSocioStampa(nTotConfer, nTotDisp)
                    nSelectionFormula = oMenu.PESetFormula(NTSCInt(Report(0, i)), "TOTCONFERITO", "'" & nTotConfer.ToString("N2") & "'")
                    nSelectionFormula = oMenu.PESetFormula(NTSCInt(Report(0, i)), "TOTDISPONIBILE", "'" & nTotDisp.ToString("N2") & "'")

                    'Stampa report preparato nell'array
                    nSelectionFormula = oMenu.ReportPEVai(NTSCInt(Report(0, i)))
                Next
            End If

            If oCleConf.PDB_TipoStampaDocumento = "D" OrElse oCleConf.PDB_TipoStampaDocumento = "E" Then
                'Documento di Reso
                strTipoStampa = "BSVEBOLL.rpt"
                pathReport = "Reports1"

                ' This branch uses ConvStrRpt for quoting, where the first branch used CStrSQL.
                ' The filter excludes rows whose mm_stasino is 'N' and matches the linked document
                ' by type, year, series and number taken from the cu_rif fields.
                strFormula = "{MOVMAG.codditt} = " & CLN__STD.ConvStrRpt(DittaCorrente)
                strFormula += " AND {MOVMAG.mm_stasino} <> 'N'"
                strFormula += " AND ("
                strFormula += "{MOVMAG.mm_tipork} = " & CLN__STD.ConvStrRpt(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork").ToString())
                strFormula += " AND {MOVMAG.mm_anno} = " & NTSCInt(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_rifanno").ToString())
                strFormula += " AND {MOVMAG.mm_serie} = " & CLN__STD.ConvStrRpt(NTSCStr(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_rifserie")))
                strFormula += " AND {MOVMAG.mm_numdoc} = " & NTSCInt(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_rifnumdoc"))
                ' Only when the linked type is "B" are rows with mm_stasino 'D' also excluded.
                If NTSCStr(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork").ToString()) = "B" Then
                    strFormula += " AND {MOVMAG.mm_stasino} <> 'D'"
                End If
                strFormula += ")"


                If strFormula.Length = 0 Then
                    Exit Sub
                End If
                ' The linked document type is passed as the fifth argument; the first branch
                ' passes an empty string there.
                Report = oMenu.ReportPEInit(DittaCorrente, Me, "BSVEBOLL", pathReport, NTSCStr(dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_riftipork").ToString()), 0, nDestin, strTipoStampa, False, "Stampa documento", False)
                If Report Is Nothing Then Exit Sub
                nSize = UBound(Report, 2) 'Numero di report da stampare
                For i = 1 To nSize
                    nSelectionFormula = oMenu.PESetSelectionFormula(NTSCInt(Report(0, i)), CrpeResolveFormula(Me, Report(2, i), strFormula))
                    For nRiga = 3 To 12
                        If Trim(Report(nRiga, i)) <> "" Then
                            nSelectionFormula = oMenu.PESetFormula(NTSCInt(Report(0, i)), Report(nRiga, i), CrpeResolveFormula(Me, Report(nRiga + 10, i), ""))
                        End If

                    Next
                    'Stampa report preparato nell'array
                    nSelectionFormula = oMenu.ReportPEVai(NTSCInt(Report(0, i)))
                Next
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub FRM15CONF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Controls are initialised before oCleConf reads its settings and starts its timer.
            ' The timer is stopped again in FormClosed. The form then starts in state 0 with rules
            ' and default values applied.
            InitControls()
            oCleConf.LeggiRegistro()
            oCleConf.AttivaTimer()
            edPesoBilancia.Text = "0"
            edcu_lordo.Text = "0"

            SetStato(0, False)

            GctlSetRoules()

            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub FRM15CONF_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is cancelled whenever Salva reports failure. This call passes 0 and True,
            ' while the toolbar handlers pass -1 and False.
            If Salva(0, True) = False Then e.Cancel = True
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub FRM15CONF_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' dcConf is disposed unconditionally, but dsConf only when it exists, because it is
            ' first created by ApriDoc.
            dcConf.Dispose()
            If Not dsConf Is Nothing Then
                dsConf.Dispose()
            End If
            oCleConf.DisattivaTimer()
        Catch ex As Exception

        End Try

    End Sub

    Overrides Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, ByVal IsCrmUser As Boolean, ByRef dsOut As DataSet) As Boolean
        Dim bOk As Boolean = True
        Try
            ' While the account editor has focus, autocompletion searches ANAGRA_FOR whatever
            ' table was requested. This matches the zoom below, which looks up accounts of type
            ' "F".
            If edcu_conto.ContainsFocus Then
                strTabName = "ANAGRA_FOR"
            End If
            bOk = MyBase.NTSGetDataAutocompletamento(strTabName, strDescr, IsCrmUser, dsOut)
        Catch ex As Exception
            GestErr(ex, Me, "")
            bOk = False
        End Try
        Return bOk
    End Function

    Overridable Sub tlbApri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Try
            ' Pending changes are saved first, and a failed save aborts the open. A registration
            ' number of 0 is rejected before any lookup is made.
            If Salva(-1, False) = False Then Exit Sub
            ValidaLastControl()
            If NTSCInt(edcu_numreg.Text) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 127791222115361453, "Prima di aprire un conferimento è necessario indicare il numero del conferimento"))
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            ' Bindings are cleared before ApriDoc receives dsConf, so no editor stays bound to the
            ' table being reloaded.
            NTSFormClearDataBinding(Me)

            If oCleConf.ApriDoc(DittaCorrente, False, NTSCInt(edcu_anno.Text), NTSCInt(cbcu_centro.SelectedValue), NTSCInt(edcu_numreg.Text), dsConf) = False Then
                Exit Sub
            End If
            ' Accepting the freshly loaded rows marks them unchanged, and bHasChanges is reset at
            ' the end for the same reason.
            dsConf.AcceptChanges()

            If dsConf.Tables("MOVHHCONF").Rows.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 127791222115361454, "Non è stato trovato nessun conferimento con le caratteristiche richieste"))
                Exit Sub
            End If

            dcConf.DataSource = dsConf.Tables("MOVHHCONF")
            dcConf.MoveFirst()
            Bindcontrols()

            dcConfSocio.DataSource = dsConf.Tables("RIEPILOGO")
            grSocio.DataSource = dcConfSocio
            SetStato(1, False)

            ' Any cu_vinificato value other than "N" triggers only an informational message; the
            ' record still opens.
            If dsConf.Tables("MOVHHCONF").Rows(0).Item("cu_vinificato").ToString <> "N" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 127791222115361455, "Il conferimento aperto è collegato a movimenti di vinificazione automatici."))
            End If

            oCleConf.bHasChanges = False

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Overridable Sub tlbCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try

            ' Only Yes deletes. The call goes through SalvaConferimento with mode "D" and the same
            ' year, centre and number keys used to open the record. On success the form returns to
            ' state 0 and the number field is reset to "0" and selected, ready for the next entry.
            Select Case oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 127791222115361456, "Cancellare il conferimento?"))
                Case DialogResult.Yes
                    Cursor = Cursors.WaitCursor
                    If oCleConf.SalvaConferimento("D", NTSCInt(edcu_anno.Text), NTSCInt(cbcu_centro.SelectedValue), NTSCInt(edcu_numreg.Text)) = False Then
                        Exit Sub
                    End If

                    SetStato(0, False)
                    edcu_numreg.Text = "0"
                    edcu_numreg.SelectAll()
                Case DialogResult.No
                    Exit Sub
            End Select

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Overridable Sub tlb_Nuovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        'salvo il movimento aperto o in corso

        Dim nProg As Integer = 0
        Try
            ' The current record is saved and the form is restored before a new number is
            ' requested. NuovoNumero returns 0 to signal failure, and in that case nothing else
            ' changes.
            If Salva(-1, False) = False Then Exit Sub
            Ripristina()
            ValidaLastControl()
            nProg = oCleConf.NuovoNumero(NTSCInt(cbcu_centro.SelectedValue), NTSCInt(edcu_anno.Text))

            If nProg = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 127791222115000123, "Errore durante l'assegnazione del numero conferimento."))
                Exit Sub
            End If
            edcu_numreg.Text = nProg.ToString() 'memorizzo la progressiva all'interno del movimento

            Cursor = Cursors.WaitCursor

            NTSFormClearDataBinding(Me)

            ' The dataset is loaded empty (number 0, second argument True) only when it is missing
            ' or has fewer than two tables. Otherwise the existing MOVHHCONF and RIEPILOGO tables
            ' are reused.
            If dsConf Is Nothing OrElse dsConf.Tables.Count < 2 Then
                If oCleConf.ApriDoc(DittaCorrente, True, NTSCInt(edcu_anno.Text), NTSCInt(cbcu_centro.SelectedValue), 0, dsConf) = False Then
                    Exit Sub
                End If
            End If

            ' NuovoDocumento prepares the new record from year, number and date. After that,
            ' MOVHHCONF alone is accepted before the bindings and default values are reapplied.
            If oCleConf.NuovoDocumento(NTSCInt(edcu_anno.Text), NTSCInt(edcu_numreg.Text), NTSCDate(edcu_datareg.Text)) = False Then Exit Sub

            dsConf.Tables("MOVHHCONF").AcceptChanges()
            dcConf.DataSource = dsConf.Tables("MOVHHCONF")
            dcConfSocio.DataSource = dsConf.Tables("RIEPILOGO")
            Bindcontrols()
            GctlApplicaDefaultValue(False)
            SetStato(1, False)
            ' Delete stays disabled because the new record has not been stored yet.
            tlbCancella.Enabled = False

        Catch ex As Exception
            GestErr(ex, Me, "")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Overridable Sub tlb_Aggiorna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        Try
            Salva(-1, False)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbRipristina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            RipristinaConferimento()
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick

        Dim FastZoomDef As New CLE__CLDP
        Try
            ' With the account editor focused, the account zoom runs pre-filtered to type "F" and
            ' mastro 0. Its result is written back through NTSTextDB only when it differs from the
            ' current text.
            If edcu_conto.Focused Then
                SetFastZoom(edcu_conto.Text, FastZoomDef)
                NTSZOOM.strIn = edcu_conto.Text
                FastZoomDef.bVisGriglia = True
                FastZoomDef.bTipoProposto = True
                FastZoomDef.nMastro = 0
                FastZoomDef.strTipo = "F"
                NTSZOOM.ZoomStrIn("ZOOMANAGRA", DittaCorrente, FastZoomDef)
                If NTSZOOM.strIn <> edcu_conto.Text Then
                    edcu_conto.NTSTextDB = NTSZOOM.strIn
                End If
            ElseIf edcu_conto.Focused Or edcu_anno.Focused Or cbcu_centro.Focused Or edcu_numreg.Focused Then
                ' The record lookup runs only while pnMovimento is hidden. It is filtered by the
                ' selected centre and year.
                If pnMovimento.Visible Then
                    Exit Sub
                End If
                FastZoomDef.nTipologia = -1
                FastZoomDef.nMagaz = NTSCInt(cbcu_centro.SelectedValue)
                FastZoomDef.nAnno = NTSCInt(edcu_anno.Text)
                NTSZOOM.strIn = ""
                NTSZOOM.ZoomStrIn("ZOOMCONFERIMENTI", DittaCorrente, FastZoomDef)

                ' An empty strIn means the zoom was closed without a choice. Otherwise the chosen
                ' number and centre are copied into the key fields and opened exactly as the Open
                ' button would.
                If NTSZOOM.strIn = "" Then Exit Sub
                edcu_numreg.Text = FastZoomDef.lNumreg.ToString
                cbcu_centro.SelectedValue = FastZoomDef.nMagaz.ToString
                tlbApri_ItemClick(Me, Nothing)
            Else
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Help is raised by sending an F1 keystroke to the focused control.
        SendKeys.SendWait("{F1}")
    End Sub

    Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    Overridable Sub tlbStampa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampa.ItemClick
        Dim bNuovo As Boolean = False
        Try
            bNuovo = oCleConf.bNew
            ' Saving is attempted only while Save is enabled, and a failed save cancels printing.
            ' Stampa(1) and Stampa(0) differ only in the destination passed on.
            If tlbSalva.Enabled Then
                If Salva(-1, False) = False Then
                    Exit Sub
                End If
            End If
            Stampa(1)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Overridable Sub tlbStampaVideo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaVideo.ItemClick
        Dim bNuovo As Boolean = False
        Try
            bNuovo = oCleConf.bNew
            If tlbSalva.Enabled Then
                If Salva(-1, False) = False Then
                    Exit Sub
                End If
            End If
            Stampa(0)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    Private Sub tlbPesoBilancia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbPesoBilancia.ItemClick
        Try


            ' The value in edPesoBilancia is copied into whichever of gross, tare or net has
            ' focus. When none of them is focused, nothing happens.
            If edcu_lordo.Focused Then
                edcu_lordo.Text = NTSCDec(edPesoBilancia.Text).ToString
            ElseIf edcu_tara.Focused Then
                edcu_tara.Text = NTSCDec(edPesoBilancia.Text).ToString
            ElseIf edcu_netto.Focused Then
                edcu_netto.Text = NTSCDec(edPesoBilancia.Text).ToString
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Private Sub edcu_conto_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edcu_conto.EditValueChanged
        ' Keeps the caret at the end after every change, including the sign changes made in
        ' EditValueChanging.
        edcu_conto.SelectionLength = 0
        edcu_conto.SelectionStart = edcu_conto.Text.Length

    End Sub

    Private Sub edcu_conto_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles edcu_conto.EditValueChanging

        ' Values from 1 to 9999 are stored negated, and values below -10000 are stored positive.
        ' For example, 123 becomes -123 and -12345 becomes 12345, while 0, 10000 and -10000 pass
        ' through unchanged.
        If NTSCInt(e.NewValue) > 0 AndAlso NTSCInt(e.NewValue) < 10000 Then
            e.NewValue = NTSCInt(e.NewValue) * -1
        End If
        If NTSCInt(e.NewValue) < 0 AndAlso NTSCInt(e.NewValue) < -10000 Then
            e.NewValue = NTSCInt(e.NewValue) * -1
        End If
    End Sub

    Private Sub edcu_netto_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles edcu_netto.Enter
        Dim nNetto As Decimal
        'Memorizza automaticamente il peso netto di riga
        'come la differenza tra il lordo e la tara


        If NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_lordo")) > 0 AndAlso NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_tara")) <> 0 Then
            ' Works only when the current row's gross is above 0 and its tare is non-zero, and
            ' writes to the MOVHHCONF row at dcConf.Position. For example, gross 1200 and tare 200
            ' give a net of 1000. That net is stored silently when the existing net is 0. If the
            ' existing net is 950, the user is asked first, with No as the default.
            nNetto = NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_lordo")) - NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_tara"))
            If nNetto > 0 Then
                If NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_netto")) = 0 Then
                    dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_netto") = nNetto
                ElseIf nNetto <> NTSCDec(dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_netto")) Then
                    If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 128039950429843124, "Modificare il peso netto?")) = DialogResult.Yes Then
                        dsConf.Tables("MOVHHCONF").Rows(dcConf.Position).Item("cu_netto") = nNetto

                    End If

                End If
            End If

        End If

    End Sub

    Private Sub cbcu_centro_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbcu_centro.SelectedIndexChanged
        ' The selected centre is pushed into oCleConf as a Short each time the selection changes.
        oCleConf.CentroRaccolta = NTSCShort(cbcu_centro.SelectedValue)
    End Sub

    Private Sub edcu_numreg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles edcu_numreg.KeyDown
        Try
            ' Enter opens the typed number only when Val gives a positive number and Open is
            ' enabled. Non-numeric text gives 0 and is ignored. The And operator evaluates all
            ' three tests before deciding.
            If e.KeyCode = Keys.Enter And Val(edcu_numreg.Text) > 0 And tlbApri.Enabled Then
                tlbApri_ItemClick(Me, Nothing)
                NTSKeyDownEnterNotEmulateTabNow()
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
End Class
