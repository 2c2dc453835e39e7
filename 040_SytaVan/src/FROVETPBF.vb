''' <summary>
''' Maintains bolla/fattura type records, adding two operation combos and a grid of row settings
''' bound to the TABHHTPBF table of dsTpbf. PosizionaGriglia reloads that grid for the code shown in
''' edTb_codtpbf. It runs after form load, after the new, duplicate, delete and zoom toolbar
''' actions, and whenever the focused row of grvLista changes, so the grid follows the current
''' record. While it rebinds, bInApriGriglia is set, and the grid's focus handler returns at once.
''' GestisciEventiEntity answers remote "CODTPBF__:" requests with the current code.
''' </summary>
Public Class FROVETPBF
    Inherits FRMVETPBF

    ''' <summary>
    ''' Sits between dsTpbf's TABHHTPBF table and grImpostazioneRighe; Bindcontrols and
    ''' PosizionaGriglia both point it back at that table.
    ''' </summary>
    Public dcImpostazioneRighe As New BindingSource
    ''' <summary>
    ''' True only while PosizionaGriglia rebinds the grid; the Finally block resets it even when
    ''' loading fails.
    ''' </summary>
    Public bInApriGriglia As Boolean = False

    ''' <summary>
    ''' The setup runs between InitControlsBeginEndInit(Me, False) and (Me, True); errors are caught
    ''' and passed to GestErr, so the closing call is still reached.
    ''' </summary>
    Overrides Sub InitControls()
        Call MyBase.InitControls()
        Call InitControlsBeginEndInit(Me, False)
        Try
            ' Each lookup table stores the saved code in "cod" and the shown text in "val";
            ' AcceptChanges leaves the rows unchanged rather than added.
            Dim dtTipoOperativita As New DataTable
            dtTipoOperativita.Columns.Add("cod", GetType(String))
            dtTipoOperativita.Columns.Add("val", GetType(String))
            dtTipoOperativita.Rows.Add("0", "Una volta")
            dtTipoOperativita.Rows.Add("3", "Fino a richiesta cambio seq.")
            dtTipoOperativita.AcceptChanges()

            Dim dtStatoFisico As New DataTable
            dtStatoFisico.Columns.Add("cod", GetType(String))
            dtStatoFisico.Columns.Add("val", GetType(String))
            ' An empty code is offered as "Qualsiasi", so a blank stato fisico is a valid choice.
            dtStatoFisico.Rows.Add("", "Qualsiasi")
            dtStatoFisico.Rows.Add("1", "Sfuso")
            dtStatoFisico.Rows.Add("2", "Imbottigliato/confezionato")
            dtStatoFisico.Rows.Add("3", "Imbottigliato senza etichetta")
            dtStatoFisico.AcceptChanges()

            Dim dtCalcolo As New DataTable
            dtCalcolo.Columns.Add("cod", GetType(String))
            dtCalcolo.Columns.Add("val", GetType(String))
            ' Codes are single operator characters, with "N" for no calculation and "=" for a
            ' total.
            dtCalcolo.Rows.Add("N", "Nessuno")
            dtCalcolo.Rows.Add("+", "Somma")
            dtCalcolo.Rows.Add("-", "Sottrazione")
            dtCalcolo.Rows.Add("*", "Moltiplicazione")
            dtCalcolo.Rows.Add("/", "Divisione")
            dtCalcolo.Rows.Add("=", "Totale")
            dtCalcolo.AcceptChanges()

            ' These two combos only get a caption here; CaricaCombo fills their lists.
            cbTb_hhcodope.NTSSetParam("Codice operazione telematico")
            cbTb_hhgestvuoti.NTSSetParam("Gestione vuoti")

            grvImpostazioneRighe.NTSSetParam(oMenu, oApp.Tr(Me, 128230023165574451, "Impostazione righe"))
            tbf_codhhsf.NTSSetParamCMB(oMenu, "Stato fisico", dtStatoFisico, "val", "cod")
            tbf_codcaum.NTSSetParamNUMTabe(oMenu, "Codice causale", 87)

            ' Both numeric fields take 0 to 9999, with "0" as the default.
            tbf_codtpbf.NTSSetParamNUM(oMenu, "Codice tipo bolla/fattura", "0", 4, 0, 9999)
            tbf_progr.NTSSetParamNUM(oMenu, "Progressivo", "0", 4, 0, 9999)

            tbf_descr.NTSSetParamSTR(oMenu, "Descrizione", 50, False)
            tbf_elehhct.NTSSetParamSTR(oMenu, "Elenco categorie", 50, True)
            tbf_codhhct.NTSSetParamSTR(oMenu, "Codice categoria", 30, True)
            tbf_codhhct.NTSSetParamZoom("ZOOMTABHHCT")
            xx_deshhct.NTSSetParamSTR(oMenu, "Descrizione categoria", 250, True)
            xx_descaum.NTSSetParamSTR(oMenu, "Descrizione causale", 50, True)

            tbf_tipoop.NTSSetParamCMB(oMenu, oApp.Tr(Me, 128279343548116157, "Tipo operatività"), dtTipoOperativita, "val", "cod")
            ' Both checkboxes store "S" when ticked and "N" when not.
            tbf_opzionale.NTSSetParamCHK(oMenu, "Opzionale", "S", "N")
            tbf_vasca.NTSSetParamCHK(oMenu, "Vasca obbligatoria", "S", "N")
            tbf_calcolo.NTSSetParamCMB(oMenu, "Calcolo", dtCalcolo, "val", "cod")

            ' The type-code column is hidden and locked, and the two description columns are
            ' read-only, so the user edits only the remaining columns.
            grvImpostazioneRighe.Columns.Item("tbf_codtpbf").Visible = False
            grvImpostazioneRighe.Columns("tbf_codtpbf").OptionsColumn.ReadOnly = True
            grvImpostazioneRighe.Columns("xx_descaum").OptionsColumn.ReadOnly = True
            grvImpostazioneRighe.Columns("xx_deshhct").OptionsColumn.ReadOnly = True

        Catch exc As Exception
            Call GestErr(exc, Me, "")
        End Try
        Call InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' The first row has a single space as its code, labelled "Non movimenta". The TABHHOP rows of
    ''' the current company follow it. If LeggiTabellaSemplice returns False, the space row is the
    ''' only choice.
    ''' </summary>
    Overrides Sub CaricaCombo()
        Call MyBase.CaricaCombo()
        Try

            Dim dtCodiceOperazione As New DataTable
            Dim dtGestioneVuoti As New DataTable
            Dim dsHhop As New DataSet

            With dtCodiceOperazione
                .Columns.Add("cod", GetType(String))
                .Columns.Add("val", GetType(String))
                .Rows.Add(" ", "Non movimenta")
                Dim drHhop As DataRow
                If oMenu.LeggiTabellaSemplice(oCleTpbf.strDittaCorrente, "TABHHOP", dsHhop) Then
                    For Each drHhop In dsHhop.Tables(0).Rows
                        .Rows.Add(NTSCStr(drHhop!tb_codhhop), NTSCStr(drHhop!tb_deshhop))
                    Next
                End If
                .AcceptChanges()
            End With

            With cbTb_hhcodope
                .DataSource = dtCodiceOperazione
                .ValueMember = "cod"
                .DisplayMember = "val"
            End With

            With dtGestioneVuoti
                .Columns.Add("cod", GetType(String))
                .Columns.Add("val", GetType(String))
                .Rows.Add("N", "Non gestisce i vuoti")
                .Rows.Add("I", "Addebito/accredito immediato")
                .Rows.Add("D", "Addebito/accredito differito")
                .AcceptChanges()
            End With

            With cbTb_hhgestvuoti
                .DataSource = dtGestioneVuoti
                .ValueMember = "cod"
                .DisplayMember = "val"
            End With

        Catch exc As Exception
            Call GestErr(exc, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Bindings are cleared first, then the two combos are mapped to tabtpbf columns and the grid
    ''' is bound. The NTSDbField values are set before the final NTSFormAddDataBinding call on
    ''' dcTpbf.
    ''' </summary>
    Overrides Sub Bindcontrols()
        Call MyBase.Bindcontrols()
        Call NTSFormClearDataBinding(Me)

        cbTb_hhcodope.NTSDbField = "tabtpbf.tb_hhcodope"
        cbTb_hhgestvuoti.NTSDbField = "tabtpbf.tb_hhgestvuoti"

        dcImpostazioneRighe.DataSource = dsTpbf.Tables("TABHHTPBF")
        grImpostazioneRighe.DataSource = dcImpostazioneRighe

        Call NTSFormAddDataBinding(dcTpbf, Me)
    End Sub

    Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)
        Dim arrMsg() As String
        Dim nIndex As Integer = 0
        ' The base handler is skipped as well when the event is not this form's own.
        If Not IsMyThrowRemoteEvent() Then
            Return
        End If
        Call MyBase.GestisciEventiEntity(sender, e)
        Try
            ' Each segment is matched on its first 10 characters, and "CODTPBF__:" is exactly 10
            ' long.
            If e.TipoEvento.Length < 10 Then
                Return
            End If
            ' Segments are pipe-separated; for "CODTPBF__:|OTHER" the first segment matches and
            ' RetValue becomes edTb_codtpbf.Text. If several segments match, the last one sets the
            ' value.
            arrMsg = e.TipoEvento.Split("|"c)
            For nIndex = 0 To arrMsg.Length - 1
                Select Case Strings.Left(arrMsg(nIndex), 10)
                    Case "CODTPBF__:"
                        e.RetValue = edTb_codtpbf.Text
                End Select
            Next
        Catch exc As Exception
            Call GestErr(exc, Me, "")
        End Try
    End Sub

    Overrides Sub FRMVETPBF_Load(sender As Object, e As EventArgs)
        ' The base load runs first, so the code field is filled before the grid is read.
        MyBase.FRMVETPBF_Load(sender, e)
        Call PosizionaGriglia()
    End Sub

    Public Overridable Sub PosizionaGriglia()
        Try
            bInApriGriglia = True
            ' The code text is converted to a Short, e.g. "12" becomes 12, and passed to the
            ' entity loader.
            Dim nCodice As Short = NTSCShort(edTb_codtpbf.Text)
            ' The entity must be a CLFVETPBF; otherwise the cast throws and GestErr handles it.
            DirectCast(oCleTpbf, CLFVETPBF).ApriImpostazioneRighe(nCodice)
            dcImpostazioneRighe.DataSource = dsTpbf.Tables("TABHHTPBF")
            ' Accepting changes after the reload keeps the loaded rows from counting as pending
            ' edits.
            dsTpbf.Tables("TABHHTPBF").AcceptChanges()
            grImpostazioneRighe.DataSource = dcImpostazioneRighe
            bInApriGriglia = False
            ' The flag is cleared before this call, so the handler gets past its guard; a Nothing
            ' argument is passed because no real focus change took place.
            grvImpostazioneRighe_NTSFocusedRowChanged(grvImpostazioneRighe, Nothing)
        Catch exc As Exception
            Call GestErr(exc, Me, "")
        Finally
            bInApriGriglia = False
        End Try
    End Sub

    Overrides Sub tlbNuovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Each toolbar override runs the base action first, then reloads the grid for whatever
        ' record that action leaves current.
        Call MyBase.tlbNuovo_ItemClick(sender, e)
        Call PosizionaGriglia()
    End Sub

    Overrides Sub tlbDuplica_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call MyBase.tlbDuplica_ItemClick(sender, e)
        Call PosizionaGriglia()
    End Sub

    Overrides Sub tlbCancella_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call MyBase.tlbCancella_ItemClick(sender, e)
        Call PosizionaGriglia()
    End Sub

    Overrides Sub tlbZoom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call MyBase.tlbZoom_ItemClick(sender, e)
        Call PosizionaGriglia()
    End Sub

    Public Overridable Sub grvLista_NTSFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvLista.NTSFocusedRowChanged
        Try
            ' Moving to another record in the list reloads the row settings for it.
            PosizionaGriglia()
        Catch exc As Exception
            Call GestErr(exc, Me, "")
        End Try
    End Sub

    Public Overridable Sub grvImpostazioneRighe_NTSFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvImpostazioneRighe.NTSFocusedRowChanged
        ' Beyond this guard the handler has no statements; it is Overridable, so derived forms can
        ' add behaviour that the guard still protects during reloads.
        If bInApriGriglia Then Exit Sub
    End Sub

End Class
