' Opens a document into the form and extends its line table with extra columns, then binds the
' result to the form's controls and grid. Apri normalises the series and checks the number, then
' has oCleBoll fill dsBoll. It adds xex_ columns to CORPO and fills them for each line from that
' line's article record, read through oCleTele. It then checks that TESTA has a row and binds
' TESTA, TESTAC and CORPO. Two entity-event handlers scan "|"-separated event codes. The remaining
' methods write progressive counters, quantities and transport defaults as "RECENT" settings under
' "BS15ACTL", and LeggiProgressiviRecent reads the counters and quantities back.
Imports SytaVan.CLN__STD

Partial Public Class FRM15ACTL
  Inherits FRM__CHIL

  ''' <summary>
  ''' Opens the document chosen by type, year, series and number. If ApriDoc returns False or TESTA
  ''' comes back empty, the method leaves without rebinding. Exceptions go to GestErr, and the
  ''' Finally block restores the default cursor on every exit path, including the early ones.
  ''' </summary>
  Public Overridable Sub Apri()
    Try
      ' The series is uppercased, and an empty series is replaced by a single space. The handler
      ' is detached around that assignment so edAlfdoc_ValidatedAndChanged does not run for it,
      ' then reattached.
      edSerieDoc.Text = edSerieDoc.Text.ToUpper()
      If edSerieDoc.Text = "" Then
        RemoveHandler edSerieDoc.ValidatedAndChanged, AddressOf edAlfdoc_ValidatedAndChanged
        edSerieDoc.Text = " "
        AddHandler edSerieDoc.ValidatedAndChanged, AddressOf edAlfdoc_ValidatedAndChanged
      End If
      ValidaLastControl()

      ' A number that converts to 0 stops the open here, before the cursor changes or the bindings
      ' are cleared.
      If NTSCInt(edNumDoc.Text) = 0 Then
        oApp.MsgBoxErr(oApp.Tr(Me, 127791222115312500, "Prima di aprire un nuovo documento è necessario indicare il numero del documento"))
        Exit Sub
      End If


      Cursor = Cursors.WaitCursor
      ' Bindings are cleared before dsBoll is refilled and are rebuilt by Bindcontrols at the end.
      ' An early exit after this point leaves the form unbound.
      NTSFormClearDataBinding(Me)

      ' ApriDoc fills dsBoll from the current company and the header fields. When it returns
      ' False, no message is shown here and the Finally block still resets the cursor.
      If Not oCleBoll.ApriDoc(DittaCorrente, False, cbTipoDoc.SelectedValue.ToString, NTSCInt(edAnnoDoc.Text), edSerieDoc.Text, NTSCInt(edNumDoc.Text), dsBoll) Then
        Exit Sub
      End If


      ' These columns are added after ApriDoc, so only the loop below and later code give them
      ' values. Rows whose article lookup fails keep DBNull in all of them.
      Dim cl As DataColumnCollection = dsBoll.Tables("CORPO").Columns
      cl.Add(New DataColumn("xex_tipoimballaggio", GetType(String)))
      cl.Add(New DataColumn("xex_uumlogistica", GetType(String)))
      cl.Add(New DataColumn("xex_pesolordo", GetType(Decimal)))
      cl.Add(New DataColumn("xex_pesonetto", GetType(Decimal)))
      cl.Add(New DataColumn("xex_densita", GetType(Decimal)))
      cl.Add(New DataColumn("xex_densita15", GetType(Decimal)))
      cl.Add(New DataColumn("xex_temperatura", GetType(Decimal)))
      cl.Add(New DataColumn("xex_dimensioni", GetType(Decimal)))
      cl.Add(New DataColumn("xex_volume", GetType(Decimal)))
      cl.Add(New DataColumn("xex_contatore", GetType(Decimal)))
      cl.Add(New DataColumn("xex_marchio", GetType(String)))
      cl.Add(New DataColumn("xex_cpa", GetType(String)))
      cl.Add(New DataColumn("xex_taric", GetType(String)))
      cl.Add(New DataColumn("xex_cadd", GetType(String)))
      cl.Add(New DataColumn("xex_numeroimballaggi", GetType(Decimal)))
      cl.Add(New DataColumn("xex_identificativosigilli", GetType(String)))
      cl.Add(New DataColumn("xex_infosigilli", GetType(String)))
      cl = Nothing

      ' For each line, the article is looked up by ec_codart, with the value quoted by CStrSQL,
      ' into a fresh DataSet. When the lookup returns True, the first returned article row
      ' supplies the configured fields.
      For Each dr As DataRow In dsBoll.Tables("CORPO").Rows
        Dim dsTemp As DataSet = New DataSet()
        If oCleTele.oCldTele.LeggiTabellaSemplice(oCleTele.strDittaCorrente, "artico", dsTemp, False, String.Format("ar_codart = {0}", CStrSQL(NTSCStr(dr("ec_codart"))))) Then
          ' The article field read here is not fixed: its name comes from
          ' DatiElab.CampoTipoImballaggio, as do the names of the density, CPA, TARIC, CADD and
          ' plate fields below.
          dr("xex_tipoimballaggio") = NTSCStr(dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoTipoImballaggio))
          dr("xex_uumlogistica") = "kg"
          dr("xex_pesolordo") = 0
          ' Net weight and, further down, the number of packages are both taken from ec_colli.
          ' Gross weight, temperature, dimensions and counter start at 0, and the unit is "kg".
          dr("xex_pesonetto") = dr("ec_colli")
          ' A configured density name beginning with "mm_" is read from the line itself after
          ' turning "mm_" into "ec_". String.Replace changes every occurrence, so "mm_x" becomes
          ' "ec_x". Any other name is read from the article record. The same choice applies to the
          ' density at 15.
          If oCleTele.oCldTele.DatiElab.CampoMovimentoDensita.StartsWith("mm_") Then
            dr("xex_densita") = dr(oCleTele.oCldTele.DatiElab.CampoMovimentoDensita.Replace("mm_", "ec_"))
            dr("xex_densita15") = dr(oCleTele.oCldTele.DatiElab.CampoMovimentoDensita15.Replace("mm_", "ec_"))
          Else
            dr("xex_densita") = dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoMovimentoDensita)
            dr("xex_densita15") = dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoMovimentoDensita15)
          End If
          dr("xex_temperatura") = 0
          dr("xex_dimensioni") = 0
          ' The volume is the net quantity divided by xex_densita15, rounded to two decimals
          ' with Math.Round's default to-even rounding. For example, 8400 / 0.84 = 10000.00. If
          ' xex_densita15 converts to zero, the volume of that line is set to 0.
          If NTSCDec(dr("xex_densita15")) <> 0 Then
            dr("xex_volume") = Math.Round(NTSCDec(dr("ec_colli")) / NTSCDec(dr("xex_densita15")), 2)
          Else
            dr("xex_volume") = 0
          End If
          dr("xex_contatore") = 0
          dr("xex_marchio") = ""
          dr("xex_cpa") = dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoArticoloCPA)
          ' ec_codnomc is overwritten on the line with the article's ar_codnomc.
          dr("ec_codnomc") = dsTemp.Tables("artico").Rows(0).Item("ar_codnomc")
          dr("xex_taric") = dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoArticoloTaric)
          dr("xex_cadd") = dsTemp.Tables("artico").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoArticoloCadd)
          ' Lines whose package type is "VL" get 0 packages; all other lines get ec_colli.
          If NTSCStr(dr("xex_tipoimballaggio")) = "VL" Then
            dr("xex_numeroimballaggi") = 0
          Else
            dr("xex_numeroimballaggi") = dr("ec_colli")
          End If
          dr("xex_identificativosigilli") = ""
          dr("xex_infosigilli") = ""

          ' When the plate field is configured as an "mm_" field, each line whose mapped "ec_"
          ' value is non-blank after trimming overwrites edIdentificativoTrasporto. The last such
          ' line therefore wins, unless the header check below applies.
          If oCleTele.oCldTele.DatiElab.CampoTargaCamion.StartsWith("mm_") AndAlso NTSCStr(dr(oCleTele.oCldTele.DatiElab.CampoTargaCamion.Replace("mm_", "ec_"))).Trim() > "" Then
            edIdentificativoTrasporto.Text = NTSCStr(dr(oCleTele.oCldTele.DatiElab.CampoTargaCamion.Replace("mm_", "ec_"))).Trim()
          End If

        End If
      Next

      ' Only TESTA's changes are accepted here; the CORPO rows filled above keep their modified
      ' state.
      dsBoll.Tables("TESTA").AcceptChanges()
      ' The empty-header check runs after the line loop, so the lines are already enriched when
      ' this message appears and the method exits.
      If dsBoll.Tables("TESTA").Rows.Count = 0 Then
        oApp.MsgBoxErr(oApp.Tr(Me, 127791222115468750, "Non è stato trovato nessun documento con le caratteristiche richieste"))
        Exit Sub
      End If
      ' With a "tm_" plate field, the first header row's "et_" value, when non-blank, sets the
      ' transport identifier. This replaces any value taken from the lines.
      If oCleTele.oCldTele.DatiElab.CampoTargaCamion.StartsWith("tm_") AndAlso NTSCStr(dsBoll.Tables("TESTA").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoTargaCamion.Replace("tm_", "et_"))).Trim() > "" Then
        edIdentificativoTrasporto.Text = NTSCStr(dsBoll.Tables("TESTA").Rows(0).Item(oCleTele.oCldTele.DatiElab.CampoTargaCamion.Replace("tm_", "et_"))).Trim()
      End If
      ' The header and its companion table are bound through their own currency managers, and each
      ' is moved to the first row. The grid is bound to the lines through dcBollRighe rather than
      ' directly to the table.
      dcBoll.DataSource = dsBoll.Tables("TESTA")
      dcBoll.MoveFirst()
      dcBollc.DataSource = dsBoll.Tables("TESTAC")
      dcBollc.MoveFirst()
      dcBollRighe.DataSource = dsBoll.Tables("CORPO")
      grRighe.DataSource = dcBollRighe

      Bindcontrols()
      ' The flag is set after Bindcontrols, so it ends False whatever the binding step left in it.
      oCleBoll.SetHasChangesET = False
    Catch ex As Exception
      GestErr(ex, Me, "")
    Finally

      Cursor = Cursors.Default

    End Try


  End Sub


  ''' <summary>
  ''' The handler runs only when IsMyThrowRemoteEvent is True, and it calls the base handler before
  ''' its own scan. Each "|"-separated part is matched on its first ten characters; Strings.Left
  ''' returns the whole part when it is shorter. Only "ELABORAMES" parts act here, copying the event
  ''' message into lbStatus.
  ''' </summary>
  Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As NTSEventArgs)

    If Not IsMyThrowRemoteEvent() Then
      Exit Sub
    End If

    MyBase.GestisciEventiEntity(sender, e)

    Try
      ' TipoEvento is a "|"-separated list whose parts begin with a ten-character code; a part
      ' shorter than ten characters matches no code.
      If e.TipoEvento.Trim.Length < 10 Then
        Exit Sub
      End If

      For Each sApp As String In e.TipoEvento.Split("|"c)
        Select Case Strings.Left(sApp, 10)
          Case "ELABORAMES"
            lbStatus.Text = e.Message
        End Select

      Next
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try

  End Sub

  ''' <summary>
  ''' The handler has the same filter and split as GestisciEventiEntity but does not call the base
  ''' handler. Its "ELABORAMES" case has an empty body, so no event part changes the form; only
  ''' exceptions reach GestErr.
  ''' </summary>
  Public Sub GestisciEventiEntityVEBOLL(ByVal sender As Object, ByRef e As NTSEventArgs)

    If Not IsMyThrowRemoteEvent() Then
      Exit Sub
    End If

    Try
      If e.TipoEvento.Trim.Length < 10 Then
        Exit Sub
      End If

      For Each sApp As String In e.TipoEvento.Split("|"c)
        Select Case Strings.Left(sApp, 10)
          Case "ELABORAMES"
        End Select

      Next
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try

  End Sub

  ''' <summary>
  ''' Reads back the keys written by SalvaProgressiviRecent, each defaulting to "0". Counters pass
  ''' through NTSCInt. Quantities pass through NTSCDec and are formatted "#,##0.000", so 1234.5
  ''' shows as "1,234.500" under a culture that uses comma grouping and a dot decimal.
  ''' </summary>
  Public Overridable Sub LeggiProgressiviRecent()
    edProgrGasolioAutotrazione.Text = NTSCInt(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "ProgrGasolioAutotrazione", "0", " ", "0")).ToString
    edProgrGasolioAgricolo.Text = NTSCInt(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "ProgrGasolioAgricolo", "0", " ", "0")).ToString
    edProgrKerosene.Text = NTSCInt(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "ProgrKerosene", "0", " ", "0")).ToString

    edGasolioAutotrazioneCaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneCaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAutotrazioneCaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneCaricoLT", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAutotrazioneScaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneScaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAutotrazioneScaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneScaricoLT", "0", " ", "0")).ToString("#,##0.000")

    edGasolioRiscaldamentoScaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioRiscaldamentoScaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edGasolioRiscaldamentoScaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioRiscaldamentoScaricoLT", "0", " ", "0")).ToString("#,##0.000")

    edGasolioAgricoloCaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloCaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAgricoloCaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloCaricoLT", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAgricoloScaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloScaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edGasolioAgricoloScaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloScaricoLT", "0", " ", "0")).ToString("#,##0.000")

    edKeroseneCaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "KeroseneCaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edKeroseneCaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "KeroseneCaricoLT", "0", " ", "0")).ToString("#,##0.000")
    edKeroseneScaricoKG.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "KeroseneScaricoKG", "0", " ", "0")).ToString("#,##0.000")
    edKeroseneScaricoLT.Text = NTSCDec(oMenu.GetSettingBus("BS15ACTL", "RECENT", ".", "KeroseneScaricoLT", "0", " ", "0")).ToString("#,##0.000")

  End Sub

  ''' <summary>
  ''' Values are normalised through NTSCInt or NTSCDec before saving, so non-numeric text is stored
  ''' as its converted number. Decimal.ToString() has no grouping: a field showing "1,234.500" is
  ''' stored as "1234.500", and LeggiProgressiviRecent formats it again on load.
  ''' </summary>
  Public Overridable Sub SalvaProgressiviRecent()
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "ProgrGasolioAutotrazione", NTSCInt(edProgrGasolioAutotrazione.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "ProgrGasolioAgricolo", NTSCInt(edProgrGasolioAgricolo.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "ProgrKerosene", NTSCInt(edProgrKerosene.Text).ToString, " ", False, True, False)

    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneCaricoKG", NTSCDec(edGasolioAutotrazioneCaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneCaricoLT", NTSCDec(edGasolioAutotrazioneCaricoLT.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneScaricoKG", NTSCDec(edGasolioAutotrazioneScaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAutotrazioneScaricoLT", NTSCDec(edGasolioAutotrazioneScaricoLT.Text).ToString, " ", False, True, False)

    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioRiscaldamentoScaricoKG", NTSCDec(edGasolioRiscaldamentoScaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioRiscaldamentoScaricoLT", NTSCDec(edGasolioRiscaldamentoScaricoLT.Text).ToString, " ", False, True, False)

    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloCaricoKG", NTSCDec(edGasolioAgricoloCaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloCaricoLT", NTSCDec(edGasolioAgricoloCaricoLT.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloScaricoKG", NTSCDec(edGasolioAgricoloScaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "GasolioAgricoloScaricoLT", NTSCDec(edGasolioAgricoloScaricoLT.Text).ToString, " ", False, True, False)

    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "KeroseneCaricoKG", NTSCDec(edKeroseneCaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "KeroseneCaricoLT", NTSCDec(edKeroseneCaricoLT.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "KeroseneScaricoKG", NTSCDec(edKeroseneScaricoKG.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "KeroseneScaricoLT", NTSCDec(edKeroseneScaricoLT.Text).ToString, " ", False, True, False)

  End Sub
  ''' <summary>
  ''' Saves the current transport and document settings under "EDAS"-prefixed keys in the same
  ''' "RECENT" section. Combos store their SelectedValue, check boxes store NTSCStr of their Boolean
  ''' state, and numeric fields pass through NTSCInt or NTSCDec as in SalvaProgressiviRecent.
  ''' </summary>
  Public Overridable Sub SalvaEdasRecent()
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoDoc", NTSCStr(cbTipoDoc.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASAnnoDoc", NTSCInt(edAnnoDoc.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASSerieDoc", NTSCStr(edSerieDoc.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASInvioDifferito", NTSCStr(ckInvioDifferito.Checked), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASTrasportoRinfusa", NTSCStr(ckTrasportoRinfusa.Checked), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASNessunVersamento", NTSCStr(ckNessunVersamento.Checked), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoMessaggio", NTSCStr(cbTipoMessaggio.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASUMTrasporto", NTSCStr(cbUMTrasporto.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASDurataTrasporto", NTSCInt(edDurataTrasporto.Text).ToString, " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASResponsabileTrasporto", NTSCStr(cbResponsabileTrasporto.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoSpeditore", NTSCStr(cbTipoSpeditore.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASModTrasporto", NTSCStr(cbModTrasporto.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceSpeditore", NTSCStr(edCodiceSpeditore.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASCognomeConducente", NTSCStr(edCognomeConducente.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASNomeConducente", NTSCStr(edNomeConducente.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASTipoDestinazione", NTSCStr(cbTipoDestinazione.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASUfficioDestinazione", NTSCStr(edUfficioDestinazione.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceFiscaleProprietario", NTSCStr(edCodiceFiscaleProprietario.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASCodiceFiscaleSoggettoObbligato", NTSCStr(edCodiceFiscaleSoggettoObbligato.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASCodicePagamento", NTSCStr(edCodicePagamento.Text), " ", False, True, False)

    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASUnitaTrasporto", NTSCStr(cbUnitaTrasporto.SelectedValue), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASIdentificativoTrasporto", NTSCStr(edIdentificativoTrasporto.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASIdentificazioneSigilli", NTSCStr(edIdentificazioneSigilli.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASInformazioniSigilli", NTSCStr(edInformazioniSigilli.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASInformazioniAggiuntive", NTSCStr(edInformazioniAggiuntive.Text), " ", False, True, False)
    oMenu.SaveSettingBus("BS15ACTL", "RECENT", ".", "EDASPesoAVuoto", NTSCDec(edPesoAVuoto.Text).ToString, " ", False, True, False)
  End Sub

End Class
