' Extends the customer master form with extra customer fields: two excise codes with verification
' flags and dates, a promotion period, EAD transport fields, weekday closures, opening hours and
' delivery options, all stored in columns of the ANAGRA table. InitControls sets each new
' control's caption, length, range or checked/unchecked values, and Bindcontrols then ties the
' controls to ANAGRA through the dcClie binding source. Two buttons look an excise number up on a
' configurable web page, show the stripped text and set the matching verified flag and date from
' it. The EAD recipient and destination-place fields share the customer's DESTDIV address rows in
' dsClie. Their zoom events move a subset of those rows into a temporary dataset, edit it in the
' FRM__DESG dialog and merge it back, while the toolbar zoom offers a read-only copy for picking a
' code.
Imports System.IO
Imports System.Net

Partial Public Class FRO__CLIE
  Inherits FRM__CLIE

  ''' <summary>
  ''' Runs the base setup first, then configures the extra controls between a begin and an end init
  ''' call. The end call sits outside the Try, so it still runs when a setup line fails and GestErr
  ''' has reported the error.
  ''' </summary>
  Public Overrides Sub InitControls()
    MyBase.InitControls()

    InitControlsBeginEndInit(Me, False)
    Try
      ' Checkboxes get a caption and the two values written to the bound column: "S" when checked,
      ' "N" when not.
      With Me.ckAn_hhaccisaver : .NTSSetParam(oMenu, "Accisa verificata", "S", "N") : End With
      With Me.ckAn_hhaccisaver2 : .NTSSetParam(oMenu, "Accisa2 verificata", "S", "N") : End With
      With Me.ckAn_hhflpromo : .NTSSetParam(oMenu, "Promozione attiva", "S", "N") : End With
      ' Text fields get a caption, a maximum length and a final flag; both excise codes allow up
      ' to 30 characters.
      With Me.edAn_hhaccisa : .NTSSetParam(oMenu, "Codice accisa", 30, True) : End With
      With Me.edAn_hhaccisa2 : .NTSSetParam(oMenu, "Codice accisa 2", 30, True) : End With
      ' Date fields accept values from 01/01/1900 to 31/12/2099, built with NTSCDate from
      ' day/month/year strings.
      With Me.edAn_hhaccisadata : .NTSSetParam(oMenu, "Data verifica accisa", True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099")) : End With
      With Me.edAn_hhaccisadata2 : .NTSSetParam(oMenu, "Data verifica accisa 2", True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099")) : End With
      With Me.edAn_hhpromofin : .NTSSetParam(oMenu, "Data fine promozione", True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099")) : End With
      With Me.edAn_hhpromoini : .NTSSetParam(oMenu, "Data inizio promozione", True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099")) : End With
      ' Combo boxes get only a caption here; their item lists are not set in this method.
      With Me.cbAn_hhtipodestinazione : .NTSSetParam("Tipo destinazione EAD") : End With
      With Me.cbAn_hhtipomessaggio : .NTSSetParam("Tipo messaggio EAD") : End With
      With Me.edAn_hhcertificatoesenzione : .NTSSetParam(oMenu, "Certificato esenz. EAD", 255, True) : End With
      With Me.edAn_hhufficiodestinazione : .NTSSetParam(oMenu, "Ufficio destinazione EAD", 8, True) : End With

      ' NTSSetParamTabe is used for codes that point into another table, and the matching xx_
      ' labels bound in Bindcontrols sit next to these fields.
      With Me.edAn_hhdestinead : .NTSSetParamTabe(oMenu, "Destinatario EAD", 8) : End With
      With Me.edAn_hhluogodestead : .NTSSetParamTabe(oMenu, "Luogo destinazione EAD", 8) : End With
      With Me.edAn_hhstatoaccisa : .NTSSetParamTabe(oMenu, "Codice stato accisa", 264, True) : End With

      With Me.cbAn_hhchiusolun : .NTSSetParam("Chiusura lunedì") : End With
      With Me.cbAn_hhchiusomar : .NTSSetParam("Chiusura martedì") : End With
      With Me.cbAn_hhchiusomer : .NTSSetParam("Chiusura mercoledì") : End With
      With Me.cbAn_hhchiusogio : .NTSSetParam("Chiusura giovedì") : End With
      With Me.cbAn_hhchiusoven : .NTSSetParam("Chiusura venerdì") : End With
      With Me.cbAn_hhtipoconstass : .NTSSetParam("Consegna tassativa") : End With
      With Me.edAn_hhpreavviso : .NTSSetParam(oMenu, "Telefono per preavviso", 15, True) : End With

      ' Opening hours are four-character HHMM strings, so 0830 means half past eight.
      With Me.edAn_hhoramattino1 : .NTSSetParam(oMenu, "Apertura mattino dalle ore (HHMM)", 4, True) : End With
      With Me.edAn_hhoramattino2 : .NTSSetParam(oMenu, "Apertura mattino dalle ore (HHMM)", 4, True) : End With
      With Me.edAn_hhorapomeriggio1 : .NTSSetParam(oMenu, "Apertura pomeriggio dalle ore (HHMM)", 4, True) : End With
      With Me.edAn_hhorapomeriggio2 : .NTSSetParam(oMenu, "Apertura pomeriggio dalle ore (HHMM)", 4, True) : End With
      With ckAn_hhconsegnacantina : .NTSSetParam(oMenu, "Consegna in cantina", "S", "N") : End With
      With cbAn_hhdisposizioni : .NTSSetParam("Disposizioni") : End With
      With cbAn_hhserviziaccessori : .NTSSetParam("Servizi accessori") : End With
      With cbAn_hhinviomailtracking : .NTSSetParam("Invio mail tracking") : End With
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
    InitControlsBeginEndInit(Me, True)
  End Sub

  ''' <summary>
  ''' Both buttons share one handler, and the sender's name chooses which excise code, flag and date
  ''' it works on. cmdSeed1 uses the first set; any other sender uses the "2" set.
  ''' </summary>
  Public Overridable Sub cmdSeed_Click(sender As Object, e As EventArgs) Handles cmdSeed1.Click, cmdSeed2.Click

    ' The URL comes from the SYTAVAN_SEED_URL setting when it exists, otherwise from the built-in
    ' default. Its {0} placeholder receives the excise code exactly as typed, untrimmed and
    ' unescaped.
    Dim Source As String = CLE__APP.Impostazione("SYTAVAN_SEED_URL", "https://ec.europa.eu/taxation_customs/dds2/seed/seed_list.jsp?Lang=it&Excnr={0}&offset=1")
    Dim oAccisa As SytaVan.NTSTextBoxStr
    Dim oCheck As SytaVan.NTSCheckBox
    Dim oData As SytaVan.NTSTextBoxData
    Dim strMsgBox As String = ""

    Try
      If CType(sender, SytaVan.NTSButton).Name = "cmdSeed1" Then
        oAccisa = Me.edAn_hhaccisa
        oCheck = Me.ckAn_hhaccisaver
        oData = Me.edAn_hhaccisadata
      Else
        oAccisa = Me.edAn_hhaccisa2
        oCheck = Me.ckAn_hhaccisaver2
        oData = Me.edAn_hhaccisadata2
      End If

      ' String comparison with "" is true only for non-empty text, so a blank or all-space code
      ' skips the lookup and leaves the flag and date as they are.
      If oAccisa.Text.Trim > "" Then

        'create the web request
        Dim request As WebRequest = WebRequest.Create(String.Format(Source, oAccisa.Text))
        ' GetResponse blocks the UI thread until the server answers; network errors and HTTP error
        ' statuses throw and reach GestErr, and the flag and date stay unchanged.
        Dim response As WebResponse = request.GetResponse()

        'the reader of server
        Dim reader As Stream = response.GetResponseStream()
        Dim myReader As StreamReader = New StreamReader(reader)

        ' The HTML is stripped of tags and split on both CR and LF characters, so a CRLF pair
        ' yields an empty piece between them. The Trim check drops such pieces, and the remaining
        ' lines are rejoined with CRLF.
        For Each StrRiga In StripHTML(myReader.ReadToEnd).Split(vbCrLf.ToCharArray)
          If StrRiga.Trim > "" Then
            strMsgBox &= StrRiga & vbCrLf
          End If
        Next
        'pulisco la risposta
        response.Close()
        ' Removes a navigation phrase left over from the page so it does not show in the message
        ' box.
        strMsgBox = strMsgBox.Replace("back to the begin", "")


        'message
        oApp.MsgBoxInfo(strMsgBox)

        ' A reply starting with "nessuna" (any case, after trimming) clears the date and unchecks
        ' the flag. Any other reply, including an error page, sets today's date and checks the
        ' flag.
        If strMsgBox.Trim.ToLower.StartsWith("nessuna") Then
          oData.Text = ""
          oCheck.Checked = False
        Else
          oData.TextData = Today
          oCheck.Checked = True
        End If


      End If

    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try


  End Sub

  ''' <summary>
  ''' Opens the address dialog for the EAD recipient code. Only the DESTDIV rows of one group are
  ''' handed to the dialog and then merged back into dsClie.
  ''' </summary>
  Public Overridable Sub edAn_hhdestinead_NTSZoomGest(sender As Object, ByRef e As NTSEventArgs) Handles edAn_hhdestinead.NTSZoomGest

    Dim oParam As New CLE__CLDP
    Dim oDs As New DataSet
    Dim nRow As Integer = 0
    Dim nCodice As Integer = 0
    Dim nContoInt As Integer = 0
    Dim FRM__DESG As FRM__DESG = Nothing

    Try
      ValidaLastControl()

      ' Marks the zoom event as handled by this method.
      e.ZoomHandled = True

      ' An OPEN event edits the address whose code is stored in the current ANAGRA row, giving
      ' strParam "APRI;<code>". A non-numeric or empty stored value leaves the code at 0, so
      ' "APRI;0" is sent. Any other event asks for a new address with "NUOV;0".
      If e.TipoEvento = "OPEN" Then
        If IsNumeric(dsClie.Tables("ANAGRA").Rows(dcClie.Position).Item("an_hhdestinead")) Then
          nCodice = NTSCInt(dsClie.Tables("ANAGRA").Rows(dcClie.Position).Item("an_hhdestinead"))
        End If
        oParam.strParam = "APRI;" & nCodice
      Else
        nCodice = 0
        oParam.strParam = "NUOV;0"
      End If

      oParam.strPar1 = "Altri indirizzi"
      nContoInt = 0

      'trovo quale dei 4 indirizzi speciali
      If nCodice > 0 Then
        For nRow = 0 To dsClie.Tables("DESTDIV").Rows.Count - 1
          If nCodice = NTSCInt(dsClie.Tables("DESTDIV").Rows(nRow).Item("dd_coddest")) Then
            Select Case NTSCInt(dsClie.Tables("DESTDIV").Rows(nRow).Item("dd_coddest"))
              Case oCleClie.lDestdomf  'Stab.organizzaz./Domicilio fiscale per provvedimenti amministrativi
                oParam.strPar1 = "Stab. organizzaz./Domicilio fiscale per provvedimenti amministrativi"
                nContoInt = oCleClie.lDestdomf
              Case oCleClie.lDestsedel
                oParam.strPar1 = "Persone fisiche con residenza in Italia"
                nContoInt = oCleClie.lDestsedel
              Case oCleClie.lDestresan
                oParam.strPar1 = "Rappr. fiscale in Italia/Persone fisiche con residenza all'estero"
                nContoInt = oCleClie.lDestresan
              Case oCleClie.lDestcorr
                oParam.strPar1 = "Luogo di esercizio attività all'estero"
                nContoInt = oCleClie.lDestcorr
            End Select
          End If
        Next
      End If

      'sposto nel dataset temporaneo gli indirizzi del tipo trovato
      oDs.Tables.Add(dsClie.Tables("DESTDIV").Clone)
      ' The rows are copied into an array first because Delete inside the loop changes the Rows
      ' collection. For an empty table, Count - 1 is -1 and the array has zero elements.
      Dim aDestdiv(dsClie.Tables("DESTDIV").Rows.Count - 1) As DataRow
      dsClie.Tables("DESTDIV").Rows.CopyTo(aDestdiv, 0)
      ' With a special type, only rows with exactly that code move to the temporary table; with
      ' nContoInt 0, every row that is not one of the four special codes moves. Each moved row is
      ' imported into oDs and deleted from dsClie.
      Select Case nContoInt
        Case oCleClie.lDestdomf, oCleClie.lDestsedel, oCleClie.lDestresan, oCleClie.lDestcorr
          'cerco l'indirizzo speciale
          For nRow = 0 To aDestdiv.Length - 1
            If NTSCInt(aDestdiv(nRow).Item("dd_coddest")) = nContoInt Then
              oDs.Tables("DESTDIV").ImportRow(aDestdiv(nRow))
              aDestdiv(nRow).Delete()
            End If
          Next
        Case Else
          'cerco gli altri
          For nRow = 0 To aDestdiv.Length - 1
            If NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestdomf And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestsedel And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestresan And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestcorr Then
              oDs.Tables("DESTDIV").ImportRow(aDestdiv(nRow))
              aDestdiv(nRow).Delete()
            End If
          Next
      End Select

      ' AcceptChanges finalises the deletions, so the moved rows no longer exist in dsClie while
      ' the dialog is open. The dialog therefore sees only its own group.
      dsClie.Tables("DESTDIV").AcceptChanges()

      FRM__DESG = CType(NTSNewFormModal("FRM__DESG"), FRM__DESG)
      FRM__DESG.Init(oMenu, oParam, DittaCorrente, Nothing)
      FRM__DESG.InitEntity(oCleClie, oDs, nContoInt)

      ' When the current customer row has a non-zero an_codanag, the dialog's delete button is
      ' disabled.
      If NTSCInt(dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).Item("an_codanag")) <> 0 Then
        FRM__DESG.tlbCancella.Enabled = False
      End If

      FRM__DESG.ShowDialog()

      'Verifico gli indirizzi
      Dim aRighe(oDs.Tables("DESTDIV").Rows.Count - 1) As DataRow
      oDs.Tables("DESTDIV").Rows.CopyTo(aRighe, 0)
      For nRow = 0 To aRighe.Length - 1
        If aRighe(nRow).RowState <> DataRowState.Deleted Then
          If NTSCInt(aRighe(nRow).Item("dd_coddest")) > 0 Then
            dsClie.Tables("DESTDIV").ImportRow(aRighe(nRow))
          Else
            aRighe(nRow).Delete()
          End If
        End If
      Next
      ' The temporary tables are cleared once their rows have been copied back.
      oDs.Tables.Clear()

      ' AcceptChanges makes the returned rows Unchanged in dsClie.
      dsClie.Tables("DESTDIV").AcceptChanges()

      ' The customer is always marked changed, and an Unchanged ANAGRA row is forced to Modified,
      ' even if nothing was edited in the dialog. bRiscriviDestdiv is set in the same way.
      oCleClie.bHasChanges = True
      If dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).RowState = DataRowState.Unchanged Then
        dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).SetModified()
      End If
      oCleClie.bRiscriviDestdiv = True

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      If FRM__DESG IsNot Nothing Then
        FRM__DESG.Dispose()
      End If
      FRM__DESG = Nothing
    End Try

  End Sub

  ''' <summary>
  ''' Same flow as the recipient handler, but keyed on the an_hhluogodestead column. Both handlers
  ''' use the same special-type lookup, row move, dialog and merge-back.
  ''' </summary>
  Public Overridable Sub edAn_hhluogodestead_NTSZoomGest(sender As Object, ByRef e As NTSEventArgs) Handles edAn_hhluogodestead.NTSZoomGest

    Dim oParam As New CLE__CLDP
    Dim oDs As New DataSet
    Dim nRow As Integer = 0
    Dim nCodice As Integer = 0
    Dim nContoInt As Integer = 0
    Dim FRM__DESG As FRM__DESG = Nothing

    Try
      ValidaLastControl()

      e.ZoomHandled = True

      If e.TipoEvento = "OPEN" Then
        If IsNumeric(dsClie.Tables("ANAGRA").Rows(dcClie.Position).Item("an_hhluogodestead")) Then
          nCodice = NTSCInt(dsClie.Tables("ANAGRA").Rows(dcClie.Position).Item("an_hhluogodestead"))
        End If
        oParam.strParam = "APRI;" & nCodice
      Else
        nCodice = 0
        oParam.strParam = "NUOV;0"
      End If

      oParam.strPar1 = "Altri indirizzi"
      nContoInt = 0

      'trovo quale dei 4 indirizzi speciali
      If nCodice > 0 Then
        For nRow = 0 To dsClie.Tables("DESTDIV").Rows.Count - 1
          If nCodice = NTSCInt(dsClie.Tables("DESTDIV").Rows(nRow).Item("dd_coddest")) Then
            Select Case NTSCInt(dsClie.Tables("DESTDIV").Rows(nRow).Item("dd_coddest"))
              Case oCleClie.lDestdomf  'Stab.organizzaz./Domicilio fiscale per provvedimenti amministrativi
                oParam.strPar1 = "Stab. organizzaz./Domicilio fiscale per provvedimenti amministrativi"
                nContoInt = oCleClie.lDestdomf
              Case oCleClie.lDestsedel
                oParam.strPar1 = "Persone fisiche con residenza in Italia"
                nContoInt = oCleClie.lDestsedel
              Case oCleClie.lDestresan
                oParam.strPar1 = "Rappr. fiscale in Italia/Persone fisiche con residenza all'estero"
                nContoInt = oCleClie.lDestresan
              Case oCleClie.lDestcorr
                oParam.strPar1 = "Luogo di esercizio attività all'estero"
                nContoInt = oCleClie.lDestcorr
            End Select
          End If
        Next
      End If

      'sposto nel dataset temporaneo gli indirizzi del tipo trovato
      oDs.Tables.Add(dsClie.Tables("DESTDIV").Clone)
      Dim aDestdiv(dsClie.Tables("DESTDIV").Rows.Count - 1) As DataRow
      dsClie.Tables("DESTDIV").Rows.CopyTo(aDestdiv, 0)
      Select Case nContoInt
        Case oCleClie.lDestdomf, oCleClie.lDestsedel, oCleClie.lDestresan, oCleClie.lDestcorr
          'cerco l'indirizzo speciale
          For nRow = 0 To aDestdiv.Length - 1
            If NTSCInt(aDestdiv(nRow).Item("dd_coddest")) = nContoInt Then
              oDs.Tables("DESTDIV").ImportRow(aDestdiv(nRow))
              aDestdiv(nRow).Delete()
            End If
          Next
        Case Else
          'cerco gli altri
          For nRow = 0 To aDestdiv.Length - 1
            If NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestdomf And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestsedel And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestresan And
                NTSCInt(aDestdiv(nRow).Item("dd_coddest")) <> oCleClie.lDestcorr Then
              oDs.Tables("DESTDIV").ImportRow(aDestdiv(nRow))
              aDestdiv(nRow).Delete()
            End If
          Next
      End Select

      dsClie.Tables("DESTDIV").AcceptChanges()

      FRM__DESG = CType(NTSNewFormModal("FRM__DESG"), FRM__DESG)
      FRM__DESG.Init(oMenu, oParam, DittaCorrente, Nothing)
      FRM__DESG.InitEntity(oCleClie, oDs, nContoInt)

      If NTSCInt(dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).Item("an_codanag")) <> 0 Then
        FRM__DESG.tlbCancella.Enabled = False
      End If

      FRM__DESG.ShowDialog()

      'Verifico gli indirizzi
      Dim aRighe(oDs.Tables("DESTDIV").Rows.Count - 1) As DataRow
      oDs.Tables("DESTDIV").Rows.CopyTo(aRighe, 0)
      For nRow = 0 To aRighe.Length - 1
        If aRighe(nRow).RowState <> DataRowState.Deleted Then
          If NTSCInt(aRighe(nRow).Item("dd_coddest")) > 0 Then
            dsClie.Tables("DESTDIV").ImportRow(aRighe(nRow))
          Else
            aRighe(nRow).Delete()
          End If
        End If
      Next
      oDs.Tables.Clear()

      dsClie.Tables("DESTDIV").AcceptChanges()

      oCleClie.bHasChanges = True
      If dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).RowState = DataRowState.Unchanged Then
        dsClie.Tables("ANAGRA").Rows(oCleClie.nCurRow).SetModified()
      End If
      oCleClie.bRiscriviDestdiv = True

    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally
      If FRM__DESG IsNot Nothing Then
        FRM__DESG.Dispose()
      End If
      FRM__DESG = Nothing
    End Try

  End Sub

  ''' <summary>
  ''' Toolbar zoom: when focus is in either EAD address field, it shows a picker over the customer's
  ''' DESTDIV rows. In any other field it defers to the base implementation.
  ''' </summary>
  Public Overrides Sub tlbZoom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    Dim oParam As New CLE__CLDP
    Dim oDs As New DataSet

    If Me.edAn_hhdestinead.ContainsFocus Or Me.edAn_hhluogodestead.ContainsFocus Then

      ' The picker gets a full copy of DESTDIV, with AcceptChanges making every row Unchanged.
      ' Choices made in the picker therefore never touch dsClie itself.
      oDs.Tables.Add(dsClie.Tables("DESTDIV").Clone)
      oDs.Tables(0).TableName = "DESTDIV"
      For j As Integer = 0 To dsClie.Tables("DESTDIV").Rows.Count - 1
        oDs.Tables(0).ImportRow(dsClie.Tables("DESTDIV").Rows(j))
      Next
      oDs.Tables(0).AcceptChanges()

      ' strIn is seeded with the focused field's current text and is read back after the zoom;
      ' lContoCF is set to 1 and the dataset travels in oParam.oParam.
      NTSZOOM.strIn = IIf(Me.edAn_hhdestinead.ContainsFocus,
                          Me.edAn_hhdestinead.Text,
                          Me.edAn_hhluogodestead.Text).ToString
      oParam.lContoCF = 1
      oParam.oParam = oDs

      'Eseguo lo zoom passando al parametro vecchio valore
      NTSZOOM.ZoomStrIn("ZOOMDESTDIV", DittaCorrente, oParam)

      ' The focused field is written only when the zoom returned a different value, so a cancelled
      ' or unchanged pick leaves the text and its binding alone.
      If NTSZOOM.strIn <> IIf(Me.edAn_hhdestinead.ContainsFocus,
                              Me.edAn_hhdestinead.Text,
                              Me.edAn_hhluogodestead.Text).ToString Then
        If Me.edAn_hhdestinead.ContainsFocus Then
          Me.edAn_hhdestinead.Text = NTSZOOM.strIn
        Else
          Me.edAn_hhluogodestead.Text = NTSZOOM.strIn
        End If
      End If

    Else
      MyBase.tlbZoom_ItemClick(sender, e)
    End If

  End Sub

  ''' <summary>
  ''' Sets each extra control's NTSDbField to a "table.column" path in ANAGRA between clearing and
  ''' re-adding the form's bindings. The paths must be set before NTSFormAddDataBinding runs on
  ''' dcClie.
  ''' </summary>
  Public Overrides Sub Bindcontrols()

    MyBase.Bindcontrols()

    NTSFormClearDataBinding(Me)

    Me.edAn_hhaccisa.NTSDbField = "ANAGRA.an_hhaccisa"
    Me.edAn_hhaccisa2.NTSDbField = "ANAGRA.an_hhaccisa2"
    ' Checkboxes bind through their NTSText member rather than directly, which stores the "S"/"N"
    ' values set in InitControls.
    Me.ckAn_hhaccisaver.NTSText.NTSDbField = "ANAGRA.an_hhaccisaver"
    Me.ckAn_hhaccisaver2.NTSText.NTSDbField = "ANAGRA.an_hhaccisaver2"
    Me.ckAn_hhflpromo.NTSText.NTSDbField = "ANAGRA.an_hhflpromo"
    Me.edAn_hhaccisadata.NTSDbField = "ANAGRA.an_hhaccisadata"
    Me.edAn_hhaccisadata2.NTSDbField = "ANAGRA.an_hhaccisadata2"
    Me.edAn_hhpromoini.NTSDbField = "ANAGRA.an_hhpromoini"
    Me.edAn_hhpromofin.NTSDbField = "ANAGRA.an_hhpromofin"
    Me.cbAn_hhtipodestinazione.NTSDbField = "ANAGRA.an_hhtipodestinazione"
    Me.cbAn_hhtipomessaggio.NTSDbField = "ANAGRA.an_hhtipomessaggio"
    Me.edAn_hhcertificatoesenzione.NTSDbField = "ANAGRA.an_hhcertificatoesenzione"
    Me.edAn_hhufficiodestinazione.NTSDbField = "ANAGRA.an_hhufficiodestinazione"
    Me.edAn_hhdestinead.NTSDbField = "ANAGRA.an_hhdestinead"
    Me.edAn_hhluogodestead.NTSDbField = "ANAGRA.an_hhluogodestead"
    Me.edAn_hhstatoaccisa.NTSDbField = "ANAGRA.an_hhstatoaccisa"
    ' The xx_ labels bind to ANAGRA columns that sit beside the matching code fields.
    Me.lbXx_hhdestinead.NTSDbField = "ANAGRA.xx_hhdestinead"
    Me.lbXx_hhluogodestead.NTSDbField = "ANAGRA.xx_hhluogodestead"
    Me.lbXx_hhstatoaccisa.NTSDbField = "ANAGRA.xx_hhstatoaccisa"
    Me.cbAn_hhchiusolun.NTSDbField = "ANAGRA.an_hhchiusolun"
    Me.cbAn_hhchiusomar.NTSDbField = "ANAGRA.an_hhchiusomar"
    Me.cbAn_hhchiusomer.NTSDbField = "ANAGRA.an_hhchiusomer"
    Me.cbAn_hhchiusogio.NTSDbField = "ANAGRA.an_hhchiusogio"
    Me.cbAn_hhchiusoven.NTSDbField = "ANAGRA.an_hhchiusoven"
    Me.cbAn_hhtipoconstass.NTSDbField = "ANAGRA.an_hhtipoconstass"
    Me.edAn_hhpreavviso.NTSDbField = "ANAGRA.an_hhpreavviso"
    Me.edAn_hhoramattino1.NTSDbField = "ANAGRA.an_hhoramattino1"
    Me.edAn_hhoramattino2.NTSDbField = "ANAGRA.an_hhoramattino2"
    Me.edAn_hhorapomeriggio1.NTSDbField = "ANAGRA.an_hhorapomeriggio1"
    Me.edAn_hhorapomeriggio2.NTSDbField = "ANAGRA.an_hhorapomeriggio2"
    Me.ckAn_hhconsegnacantina.NTSText.NTSDbField = "ANAGRA.an_hhconsegnacantina"
    Me.cbAn_hhdisposizioni.NTSDbField = "ANAGRA.an_hhdisposizioni"
    Me.cbAn_hhserviziaccessori.NTSDbField = "ANAGRA.an_hhserviziaccessori"
    Me.cbAn_hhinviomailtracking.NTSDbField = "ANAGRA.an_hhinviomailtracking"

    NTSFormAddDataBinding(Me.dcClie, Me)

  End Sub

End Class
