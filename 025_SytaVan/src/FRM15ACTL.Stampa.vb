' Drives the print and elaboration side of the FRM15ACTL form: lookup dialogs for the account,
' destination, document and series fields; validation of the deposit-type and warehouse codes;
' building the telematic register; and printing registers 1 to 3. Stampa copies the on-screen
' flags, register progressives and KG/LT carico/scarico quantities into
' oCleTele.oCldTele.DatiElab, runs ElaboraRegistroTelematico and lists the resulting operations.
' StampaRegistro prints one register through the report engine, filtered by company and register
' number. It can then copy the DatiElab values back into those same fields and save and reload
' them. Exceptions are caught and passed to GestErr together with the form.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STD.CLE__LOG
Imports SytaVan.CLE__CLDP
Imports System.IO
Partial Public Class FRM15ACTL
  Inherits FRM__CHIL

	''' <summary>
	''' The focused control picks the lookup, tested in this order: account, destination, document
	''' number or type, series, and otherwise the standard zoom. Only the first matching branch
	''' runs.
	''' </summary>
	Public Overridable Sub tlbZoom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
		Dim oParam As CLE__CLDP = New CLE__CLDP
		Dim strAppo As String
		Try
			If edEt_conto.Focused Then
				SetFastZoom(edEt_conto.Text, oParam)
				Me.NTSZOOM.strIn = edEt_conto.Text
				oParam.bVisGriglia = True
				oParam.bTipoProposto = True
				oParam.nMastro = 0      ' Cliente/Fornitore
				oParam.strTipo = "C"
				Me.NTSZOOM.ZoomStrIn("ZOOMANAGRA", Me.DittaCorrente, oParam)
				' The field is written only when the zoom returned a different code, so a
				' cancelled zoom that leaves strIn unchanged keeps the typed text.
				If Me.NTSZOOM.strIn <> edEt_conto.Text Then
					edEt_conto.NTSTextDB = Me.NTSZOOM.strIn
				End If
			Else
				If edEt_coddest.Focused Then
					' A destination lookup needs an account first; an account that converts to 0
					' shows the message and opens nothing.
					If NTSCInt(edEt_conto.Text) = 0 Then
						oApp.MsgBoxInfo(oApp.Tr(Me, 128776135470888001, "Indicare prima il conto destinazione."))
						Exit Sub
					End If
					strAppo = NTSCStr(edEt_conto.Text)
					SetFastZoom(strAppo, oParam)
					Me.NTSZOOM.strIn = NTSCStr(edEt_conto.Text)
					' The numeric account is handed to the destination zoom in lContoCF, while the
					' raw text also goes in strIn.
					oParam.lContoCF = NTSCInt(edEt_conto.Text)
					Me.NTSZOOM.ZoomStrIn("ZOOMDESTDIV", Me.DittaCorrente, oParam)
					If Me.NTSZOOM.strIn <> NTSCStr(edEt_conto.Text) Then
						edEt_coddest.NTSTextDB = Me.NTSZOOM.strIn
					End If
				Else
					If edNumDoc.Focused Or cbTipoDoc.Focused Then
						oParam.nTipologia = 1       'Vendite
						oParam.strTipo = cbTipoDoc.SelectedValue.ToString
						oParam.strAlfpar = edSerieDoc.Text
						oParam.nAnno = NTSCInt(edAnnoDoc.Text)
						' strIn is emptied first so that an empty strIn afterwards means no
						' document was picked, and the routine leaves before Apri.
						Me.NTSZOOM.strIn = ""
						Me.NTSZOOM.ZoomStrIn("ZOOMDOCUMENTI", Me.DittaCorrente, oParam)
						If Me.NTSZOOM.strIn = "" Then Exit Sub
						'
						If oParam.oParam IsNot Nothing Then
							dttOpens = CType(oParam.oParam, DataTable).Copy
							CType(oParam.oParam, DataTable).Clear()
							oParam.oParam = Nothing
						End If
						'
						If dttOpens.Rows.Count > 1 Then
							'Ad un giro di zoom devo mettere "in pancia" tm_tipork,tm_anno,tm_serie,tm_numdoc
							'Perchè potrei aprire il documento in "append" mode, ossia inserendo a quei valori un nuovo numdoc
							cbTipoDoc.SelectedValue = dttOpens.Rows(0)!tm_tipork.ToString
							edAnnoDoc.Text = dttOpens.Rows(0)!tm_anno.ToString
							edSerieDoc.Text = dttOpens.Rows(0)!tm_serie.ToString
							edNumDoc.Text = dttOpens.Rows(0)!tm_numdoc.ToString
						Else
							' With one row or none, dttOpens is emptied and the series and number
							' come from oParam.strAlfpar and lNumpar instead. With, say, three
							' rows, the key fields come from row 0 as above.
							dttOpens.Clear()
							edSerieDoc.Text = oParam.strAlfpar
							edNumDoc.Text = oParam.lNumpar.ToString
						End If
						' Apri runs in both cases, after type, year, series and number have been
						' set.
						Apri()
					Else
						If edSerieDoc.Focused Then
							' A series lookup needs a year; a year that converts to 0 stops here
							' with a message.
							If NTSCInt(edAnnoDoc.Text) = 0 Then
								oApp.MsgBoxInfo(oApp.Tr(Me, 130512728416683717, "Indicare prima l'anno"))
								Exit Sub
							End If
							SetFastZoom(edSerieDoc.Text, oParam)       'Siccome ho già un testo (forse da mascherare) lo passo come parametro 
							oParam.strDescr = NTSCStr(cbTipoDoc.SelectedValue)
							oParam.lContoCF = NTSCInt(edAnnoDoc.Text)       'Lo uso come anno
							Me.NTSZOOM.strIn = ""
							Me.NTSZOOM.ZoomStrIn("ZOOMSERIE", Me.DittaCorrente, oParam)
							' The series is replaced only when the zoom returned a non-empty
							' strOut.
							If oParam.strOut <> "" Then edSerieDoc.NTSTextDB = oParam.strOut
						Else
							NTSCallStandardZoom()
						End If
					End If
				End If
			End If
		Catch Err As Exception
			GestErr(Err, Me, "")
		End Try
	End Sub

	''' <summary>
	''' Validation is delegated to oCleTele, which returns the description and any error text
	''' through its arguments.
	''' </summary>
	Public Overridable Sub edEt_tipobf_Validated(sender As Object, e As EventArgs) Handles edEt_tipobf.Validated
		Dim strDescrBF As String = ""
		Dim strErrori As String = ""
		Try
			' Without oCleTele nothing is checked and the typed value stays as it is.
			If oCleTele Is Nothing Then Exit Sub
			If Not oCleTele.edTipobf_Validated(NTSCInt(edEt_tipobf.Text), strDescrBF, strErrori) Then
				oApp.MsgBoxErr(strErrori)
				' On failure the code falls back to "0" and the description is blanked, so the
				' field never keeps a rejected code.
				edEt_tipobf.Text = "0"
				lbXx_tipobf.Text = ""
			Else
				lbXx_tipobf.Text = strDescrBF
				' Only type "0" re-enables edDatfin; any other valid type leaves its enabled state
				' unchanged.
				If edEt_tipobf.Text = "0" Then
					edDatfin.Enabled = True
				Else
					'Facciamo prendere tutto, altrimenti qui ci vuole gestione del P_IVA
				End If
			End If
		Catch Err As Exception
			GestErr(Err, Me, "")
		End Try
	End Sub

	''' <summary>
	''' Same pattern as the deposit-type check: delegate to oCleTele, then reset to "0" and clear
	''' the label on failure.
	''' </summary>
	Public Overridable Sub edEt_codmaga_Validated(sender As Object, e As EventArgs) Handles edTb_codmaga.Validated
		Dim strDescrMag As String = ""
		Dim strErrori As String = ""
		Try
			If oCleTele Is Nothing Then Exit Sub
			If Not oCleTele.edCodmaga_Validated(NTSCInt(edTb_codmaga.Text), strDescrMag, strErrori) Then
				oApp.MsgBoxErr(strErrori)
				edTb_codmaga.Text = "0"
				lbXx_codmaga.Text = ""
			Else
				lbXx_codmaga.Text = strDescrMag
			End If
		Catch Err As Exception
			GestErr(Err, Me, "")
		End Try
	End Sub

	''' <summary>
	''' Each of the three buttons passes its register number to StampaRegistro. That number sets
	''' both the report filter and which group of fields may be refreshed afterwards.
	''' </summary>
	Public Overridable Sub cmdStampaRegistro1_Click(sender As Object, e As EventArgs) Handles cmdStampaRegistro1.Click
		StampaRegistro("1")
	End Sub

	Public Overridable Sub cmdStampaRegistro2_Click(sender As Object, e As EventArgs) Handles cmdStampaRegistro2.Click
		StampaRegistro("2")
	End Sub

	Public Overridable Sub cmdStampaRegistro3_Click(sender As Object, e As EventArgs) Handles cmdStampaRegistro3.Click
		StampaRegistro("3")
	End Sub

  Public Overridable Sub edAlfdoc_ValidatedAndChanged(ByVal sender As Object, ByVal e As EventArgs) Handles edSerieDoc.ValidatedAndChanged
    Dim strAppo As String = ""
    Try
      ' The text is uppercased first and then limited by TestSerieMaxLen. Each assignment happens
      ' only when the value actually changes.
      If edSerieDoc.Text <> edSerieDoc.Text.ToUpper Then edSerieDoc.Text = edSerieDoc.Text.ToUpper
      strAppo = TestSerieMaxLen(edSerieDoc.Text, True)      '<---- Massimo 2 caratteri 
      If strAppo <> edSerieDoc.Text Then edSerieDoc.Text = strAppo
      ' The number resets to "0" unless oCleBoll says a series change keeps it; when oCleBoll is
      ' Nothing, the number is kept.
      If Me.oCleBoll IsNot Nothing AndAlso Not Me.oCleBoll.bCambioSerieMantieniNumero Then
        edNumDoc.Text = "0"
      End If
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

  Public Overridable Sub edNumDoc_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles edNumDoc.KeyDown
    Try
      ' Enter opens the document only when Val of the number is strictly between 0 and 999999999.
      ' Blank or "0" gives Val 0 and does nothing.
      If e.KeyCode = Keys.Enter And Val(edNumDoc.Text) > 0 And Val(edNumDoc.Text) < 999999999 Then
        Apri()
        Me.NTSKeyDownEnterNotEmulateTabNow()
      End If
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Loads the elaboration inputs from the form, runs the register elaboration and shows its
  ''' operation list. The CSV and PDF it produces are offered only under IsBis.
  ''' </summary>
  Public Overridable Sub Stampa(ByVal nDestin As Integer)
    Dim strNomeFile As String = ""
    Dim strNomeRpt As String = ""
    Dim strTitolo3 As String = ""
    Dim strNomeFilePDF As String = ""
    Dim strNomeFileCSV As String = ""
    ' ________________________________________________________ MARK end Dichiarazione Locali

    Try
      'Controlli e variabili specifiche di stampa
      Me.ValidaLastControl()
      lbStatus.Text = ""
      strNomeRpt = "Reports1"
      strNomeFile = "bs15ACTL.RPT"
      ' The test is on the raw text, so only exactly "0" gives the short title "Movimenti dal
      ' <datini> al <datfin>"; anything else appends the warehouse code and description.
      If edTb_codmaga.Text = "0" Then
        strTitolo3 = "Movimenti dal " + edDatini.Text + " al " + edDatfin.Text
      Else
        strTitolo3 = "Movimenti dal " + edDatini.Text + " al " + edDatfin.Text + " - Magazzino " + edTb_codmaga.Text + " - " + lbXx_codmaga.Text
      End If
      lbStatus.Text = "Elaborazione in corso ...."
      ' DoEvents lets the status label repaint before the elaboration keeps the UI thread busy.
      Application.DoEvents()
      oCleTele.bElaborazioneDefinitva = ckDefinitiva.Checked
      oCleTele.bOmettiNominativi = ckOmettiNominativi.Checked
      oCleTele.bStampaRiepilogoGiacenze = ckAggiornaProgressivi.Checked
      oCleTele.oCldTele.DatiElab.bOperazioniAnonime = ckOperazioniAnonime.Checked
      ' These progressives and quantities are the same DatiElab properties that StampaRegistro
      ' later copies back into these fields. The two routines therefore share this state.
      oCleTele.oCldTele.DatiElab.ProgrRegistro1 = NTSCInt(edProgrGasolioAutotrazione.Text)
      oCleTele.oCldTele.DatiElab.ProgrRegistro2 = NTSCInt(edProgrGasolioAgricolo.Text)
      oCleTele.oCldTele.DatiElab.ProgrRegistro3 = NTSCInt(edProgrKerosene.Text)
      oCleTele.oCldTele.DatiElab.GasolioAutotrazioneCaricoKG = NTSCDec(edGasolioAutotrazioneCaricoKG.Text)
      oCleTele.oCldTele.DatiElab.GasolioAutotrazioneCaricoLT = NTSCDec(edGasolioAutotrazioneCaricoLT.Text)
      oCleTele.oCldTele.DatiElab.GasolioAutotrazioneScaricoKG = NTSCDec(edGasolioAutotrazioneScaricoKG.Text)
      oCleTele.oCldTele.DatiElab.GasolioAutotrazioneScaricoLT = NTSCDec(edGasolioAutotrazioneScaricoLT.Text)
      oCleTele.oCldTele.DatiElab.GasolioRiscaldamentoScaricoKG = NTSCDec(edGasolioRiscaldamentoScaricoKG.Text)
      oCleTele.oCldTele.DatiElab.GasolioRiscaldamentoScaricoLT = NTSCDec(edGasolioRiscaldamentoScaricoLT.Text)
      oCleTele.oCldTele.DatiElab.GasolioAgricoloCaricoKG = NTSCDec(edGasolioAgricoloCaricoKG.Text)
      oCleTele.oCldTele.DatiElab.GasolioAgricoloCaricoLT = NTSCDec(edGasolioAgricoloCaricoLT.Text)
      oCleTele.oCldTele.DatiElab.GasolioAgricoloScaricoKG = NTSCDec(edGasolioAgricoloScaricoKG.Text)
      oCleTele.oCldTele.DatiElab.GasolioAgricoloScaricoLT = NTSCDec(edGasolioAgricoloScaricoLT.Text)
      oCleTele.oCldTele.DatiElab.KeroseneCaricoKG = NTSCDec(edKeroseneCaricoKG.Text)
      oCleTele.oCldTele.DatiElab.KeroseneCaricoLT = NTSCDec(edKeroseneCaricoLT.Text)
      oCleTele.oCldTele.DatiElab.KeroseneScaricoKG = NTSCDec(edKeroseneScaricoKG.Text)
      oCleTele.oCldTele.DatiElab.KeroseneScaricoLT = NTSCDec(edKeroseneScaricoLT.Text)
      ' Operazioni is emptied so that the list below shows only what this run adds.
      Operazioni.Clear()
      oCleTele.ElaboraRegistroTelematico(oCleTele.oCldTele.DatiElab.Percorso,
                                         NTSCInt(edTb_codmaga.Text),
                                         NTSCInt(edEt_tipobf.Text),
                                         edDatini.Text,
                                         edDatfin.Text,
                                         Operazioni,
                                         strNomeFileCSV, strNomeFilePDF, cbTipoDeposito.SelectedValue)
      lbStatus.Text = "Stampa in corso ...."
      lboxOperazioni.Items.Clear()
      For Each strOperazione As String In Operazioni
        lboxOperazioni.Items.Add(strOperazione)
      Next
      ' Each file is shown only if it exists, so an empty or missing name from the elaboration is
      ' skipped quietly.
      If IsBis() Then
        If File.Exists(strNomeFileCSV) Then IS_ShowFileOnSbc(strNomeFileCSV, True)
        If File.Exists(strNomeFilePDF) Then IS_ShowFileOnSbc(strNomeFilePDF, True)
      End If
      lbStatus.Text = "Pronto"
      Application.DoEvents()
    Catch Err As Exception
      GestErr(Err, Me, "")
    End Try
  End Sub

  ''' <summary>
  ''' Prints one register and optionally refreshes that register's fields from DatiElab. It uses
  ''' whatever DatiElab holds at that moment, which Stampa fills from these same fields before
  ''' elaborating.
  ''' </summary>
  Public Overridable Sub StampaRegistro(ByVal Registro As String)

    Dim nRet As Integer = 0
    Dim strSelect As String = ""
    Dim strNomeFile As String = ""
    Dim strNomeRpt As String = ""
    Dim xMatrice
    ' ________________________________________________________ MARK end Dichiarazione Locali

    Try
      'Controlli e variabili specifiche di stampa
      Me.ValidaLastControl()
      lbStatus.Text = ""
      strNomeRpt = "Reports1"
      strNomeFile = "BS15ACTL.RPT"
      lbStatus.Text = "Stampa in corso ...."
      Application.DoEvents()

      strSelect = ""
      ' ReportPEInit returns a two-dimensional array describing the reports to run; Nothing means
      ' there is nothing to print.
      xMatrice = oMenu.ReportPEInit(oApp.Ditta, Me, "BN15ACTL", strNomeRpt, " ", 0, 0, strNomeFile, False, "Stampa registro accise", False)
      If xMatrice Is Nothing Then Exit Sub
      ' Columns run from 1 to the upper bound of dimension 2, so column 0 is never used. Row 0
      ' holds the report handle and row 2 the formula passed to CrpeResolveFormula.
      For nIndice As Integer = 1 To UBound(xMatrice, 2)
        ' The doubled braces are String.Format escapes, giving literal {tthhregaccise.codditt} and
        ' {tthhregaccise.tt_registro} field references. The filter is the same for every report in
        ' the loop.
        strSelect = String.Format("{{tthhregaccise.codditt}} = {0} AND {{tthhregaccise.tt_registro}} = {1}", ConvStrRpt(DittaCorrente), ConvStrRpt(Registro))
        nRet = oMenu.PESetSelectionFormula(NTSCInt(CType(xMatrice, Array).GetValue(0, nIndice)), CrpeResolveFormula(Me, CStr(CType(xMatrice, Array).GetValue(2, nIndice)), strSelect))
        nRet = oMenu.ReportPEVai(NTSCInt(CType(xMatrice, Array).GetValue(0, nIndice)))
      Next nIndice

      'Qui è dopo la stampa è stata eseguita!!!! 
      If ckAggiornaProgressivi.Checked Then
        ' The question defaults to No, so pressing Enter leaves the fields untouched.
        If oApp.MsgBoxInfoYesNo_DefNo("Aggiornare i progressivi del registro?") = Windows.Forms.DialogResult.Yes Then
          If Registro = "1" Then
            edProgrGasolioAutotrazione.Text = oCleTele.oCldTele.DatiElab.ProgrRegistro1.ToString
            ' The "#,##0.000" format always shows three decimals with grouping, so 1234.5 becomes
            ' 1,234.500, using the current culture's separators.
            edGasolioAutotrazioneCaricoKG.Text = oCleTele.oCldTele.DatiElab.GasolioAutotrazioneCaricoKG.ToString("#,##0.000")
            edGasolioAutotrazioneCaricoLT.Text = oCleTele.oCldTele.DatiElab.GasolioAutotrazioneCaricoLT.ToString("#,##0.000")
            edGasolioAutotrazioneScaricoKG.Text = oCleTele.oCldTele.DatiElab.GasolioAutotrazioneScaricoKG.ToString("#,##0.000")
            edGasolioAutotrazioneScaricoLT.Text = oCleTele.oCldTele.DatiElab.GasolioAutotrazioneScaricoLT.ToString("#,##0.000")
            edGasolioRiscaldamentoScaricoKG.Text = oCleTele.oCldTele.DatiElab.GasolioRiscaldamentoScaricoKG.ToString("#,##0.000")
            edGasolioRiscaldamentoScaricoLT.Text = oCleTele.oCldTele.DatiElab.GasolioRiscaldamentoScaricoLT.ToString("#,##0.000")
          ElseIf Registro = "2" Then
            edProgrGasolioAgricolo.Text = oCleTele.oCldTele.DatiElab.ProgrRegistro2.ToString
            edGasolioAgricoloCaricoKG.Text = oCleTele.oCldTele.DatiElab.GasolioAgricoloCaricoKG.ToString("#,##0.000")
            edGasolioAgricoloCaricoLT.Text = oCleTele.oCldTele.DatiElab.GasolioAgricoloCaricoLT.ToString("#,##0.000")
            edGasolioAgricoloScaricoKG.Text = oCleTele.oCldTele.DatiElab.GasolioAgricoloScaricoKG.ToString("#,##0.000")
            edGasolioAgricoloScaricoLT.Text = oCleTele.oCldTele.DatiElab.GasolioAgricoloScaricoLT.ToString("#,##0.000")
          ElseIf Registro = "3" Then
            edProgrKerosene.Text = oCleTele.oCldTele.DatiElab.ProgrRegistro3.ToString
            edKeroseneCaricoKG.Text = oCleTele.oCldTele.DatiElab.KeroseneCaricoKG.ToString("#,##0.000")
            edKeroseneCaricoLT.Text = oCleTele.oCldTele.DatiElab.KeroseneCaricoLT.ToString("#,##0.000")
            edKeroseneScaricoKG.Text = oCleTele.oCldTele.DatiElab.KeroseneScaricoKG.ToString("#,##0.000")
            edKeroseneScaricoLT.Text = oCleTele.oCldTele.DatiElab.KeroseneScaricoLT.ToString("#,##0.000")
          End If
          ' The values are saved first and then re-read, so the fields end up showing what was
          ' stored.
          SalvaProgressiviRecent()
          LeggiProgressiviRecent()
        End If
      End If
      ' The status goes back to "Pronto" only on success; an exception leaves the last status text
      ' in place.
      lbStatus.Text = "Pronto"
      Application.DoEvents()
    Catch ex As Exception
      GestErr(ex, Me, "")
    End Try
  End Sub

End Class
