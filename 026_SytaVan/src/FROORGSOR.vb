' Extends an order-entry form with load-list, delivery-type, pallet and counter-account fields on
' the header, and with a panel of assigned, reserved and remaining quantities. The values in that
' panel arrive only through GestisciEventiEntity, from entity events whose type starts with
' "VisAssegna". GrvRighe_RowColChange asks the entity, cast to CLFORGSOR, through VisuaAssegnato
' for the focused row. The frequent-items button opens FRMHHFREO and turns the rows it returns
' into document rows, saving each one. Both the delete button and the row editor are guarded by
' header or row flags.
Imports SytaVan.CLE__STD
Imports SytaVan.CLN__STD

Partial Class FROORGSOR

   'InitControls
   Public Overrides Sub InitControls()
      ' The base setup runs first, so the parameters set below override whatever the base assigned
      ' to the same controls.
      MyBase.InitControls()

      ' Paired with the True call at the end; exceptions inside the Try are caught, so the closing
      ' call still runs.
      InitControlsBeginEndInit(Me, False)

      Try

         ' Accepts 0 to 99999999 (8 digits); the control is then disabled, so the load-list number
         ' is shown but not typed here.
         edEt_hhprogdis.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471204535374, "Distinta di carico"), "0", 8, _
                     System.Decimal.Zero, 99999999)
         edEt_hhprogdis.Enabled = False

         edAssegnato.Text = "0"
         edPrenotato.Text = "0"
         edRimanenza.Text = "0"

         ' Numeric package code in the range 0 to 9999, with a lookup through the ZOOMTABHHCN
         ' zoom.
         ec_codhhcn.NTSSetParamNUM(Me.oMenu, Me.oApp.Tr(Me, 129048476141167293, "Cod. confezione"), "0", 4, _
                                       System.Decimal.Zero, 9999)
         ec_codhhcn.NTSSetParamZoom("ZOOMTABHHCN")

         ec_deshhcn.NTSSetParamSTR(Me.oMenu, Me.oApp.Tr(Me, 129048476271924859, "Descr. confezione"), 0, True)

         ec_hhfldisbase.NTSSetParamCHK(Me.oMenu, Me.oApp.Tr(Me, 129048474966634451, "Stampa distinta base"), "S", "N")

         ' The "S" value of this check column is read by grvRighe_ShowingEditor to lock the row.
         ec_hhflrigaconf.NTSSetParamCHK(Me.oMenu, Me.oApp.Tr(Me, 129048474966634453, "Dettaglio confezione"), "S", "N")

         ' Dates outside 01/01/1900 to 31/12/2099 are rejected by the range given here.
         edEt_hhdataconstass.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048474966634452, "Data consegna tassativa"), True, "D", NTSCDate("01/01/1900"), NTSCDate("31/12/2099"))
         ' Its items are supplied by CaricaCombo.
         cbEt_hhtipoconstass.NTSSetParam("Tipo consegna tassativa")

         edEt_hhbancalirendere.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 129048471204535394, "Bancali da rendere"), "0", 2, _
                     System.Decimal.Zero, 99)

         edEt_hhaggcontrop.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128365902169024000, "Aggiunta contropartita articolo"), "0", 4, _
                     System.Decimal.Zero, 9999)

      Catch ex As Exception
         GestErr(ex, Me, "")
      End Try

      InitControlsBeginEndInit(Me, True)
   End Sub

   ''' <summary>
   ''' Builds the delivery-type list in memory, with one row per code; "cod" is the stored value and
   ''' "val" the text shown.
   ''' </summary>
   Public Overrides Sub CaricaCombo()
      MyBase.CaricaCombo()

      Dim Dt As New DataTable

      Dt.Columns.Add("cod", GetType(String))
      Dt.Columns.Add("val", GetType(String))

      ' A single space, not an empty string, is the code for no delivery constraint.
      Dt.Rows.Add(New Object() {" ", "Nessuna"})
      Dt.Rows.Add(New Object() {"0", "Consegna tassativa entro il"})
      Dt.Rows.Add(New Object() {"1", "Consegna tassativa solo il"})
      Dt.Rows.Add(New Object() {"2", "Scarico prenotato il"})
      Dt.Rows.Add(New Object() {"3", "Consegna tassativa per il"})
      Dt.Rows.Add(New Object() {"4", "Consegna tassativa dopo il"})

      ' Marks the rows as unchanged so the list table carries no pending additions.
      Dt.AcceptChanges()

      cbEt_hhtipoconstass.DataSource = Dt
      ' Because ValueMember is "cod", the bound column TESTA.et_hhtipoconstass holds the
      ' one-character code, not the text.
      cbEt_hhtipoconstass.ValueMember = "cod"
      cbEt_hhtipoconstass.DisplayMember = "val"

   End Sub

   Public Overrides Sub Bindcontrols()
      MyBase.Bindcontrols()
      ' Existing bindings are dropped so that every control is bound again, once, through the two
      ' data sources below, including the fields assigned here.
      Me.NTSFormClearDataBinding(Me)

      Me.edEt_codhhtd.NTSDbField = "TESTA.et_codhhtd"
      Me.lbXx_codhhtd.NTSDbField = "TESTA.xx_codhhtd"
      Me.edEt_hhprogdis.NTSDbField = "TESTA.et_hhprogdis"

      Me.cbEt_hhtipoconstass.NTSDbField = "TESTA.et_hhtipoconstass"
      Me.edEt_hhdataconstass.NTSDbField = "TESTA.et_hhdataconstass"
      Me.edEt_hhbancalirendere.NTSDbField = "TESTA.et_hhbancalirendere"
      Me.edEt_hhaggcontrop.NTSDbField = "TESTA.et_hhaggcontrop"

      Me.NTSFormAddDataBinding(Me.dcGsor, Me)
      Me.NTSFormAddDataBinding(Me.dcGsorRighe, Me)
   End Sub


   Public Overrides Sub SetUnboundFiled(ByVal nStato As Integer)
      MyBase.SetUnboundFiled(nStato)

      Try

         ' Only state 0 resets the panel to its neutral caption and zero counters; other states
         ' leave the panel as it is.
         If nStato = 0 Then
            fm15GAssegnato.Text = "ASSEGNATO"

            edAssegnato.Text = "0"
            edPrenotato.Text = "0"
            edRimanenza.Text = "0"
         End If
      Catch ex As Exception
         GestErr(ex, Me, "")
      End Try

   End Sub

   Public Overrides Sub GestisciEventiEntity(ByVal sender As Object, ByRef e As SytaVan.NTSEventArgs)
      Dim sOpz() As String
      Dim i As Integer = 0
      Dim aMessage() As String

      ' Events raised for other forms are ignored before the base handler runs.
      If Not IsMyThrowRemoteEvent() Then
         Exit Sub
      End If

      MyBase.GestisciEventiEntity(sender, e)
      Try

         ' No updates are made while an order is loading.
         If bInLoadOrd Then Exit Sub

         ' Any tag shorter than 10 characters cannot hold a "VisAssegna" prefix, so the event is
         ' skipped early.
         If e.TipoEvento.Trim.Length < 10 Then
            Exit Sub
         End If

         sOpz = e.TipoEvento.Split(New Char() {"|"c})  '09/11/2010

         For i = 0 To sOpz.Length - 1

            ' Several tags can arrive joined by "|". Each one is matched on its first 10
            ' characters, which is exactly the length of "VisAssegna".
            If sOpz(i).Length >= 10 Then
               Select Case sOpz(i).Substring(0, 10)

                  Case "VisAssegna"
                     'e.message                          assegnato|prenotato|rimanenza|C/A/N|B/S
                     aMessage = e.Message.Split(New Char() {"|"c})
                     ' For example, the message "12|3|9|C|B" fills 12, 3 and 9 and sets the
                     ' caption to "ASSEGNATO CLIENTE (B)". A message that does not have exactly
                     ' five parts leaves the panel unchanged.
                     If aMessage.Length = 5 Then
                        edAssegnato.Text = aMessage(0)
                        edPrenotato.Text = aMessage(1)
                        edRimanenza.Text = aMessage(2)

                        Dim sBSMsg As String = ""
                        ' Any value other than B or S leaves the suffix empty, so the caption ends
                        ' with a trailing space.
                        If aMessage(4) = "B" Then sBSMsg = "(B)"
                        If aMessage(4) = "S" Then sBSMsg = "(S)"

                        If aMessage(3) = "C" Then fm15GAssegnato.Text = String.Format("ASSEGNATO CLIENTE {0}", sBSMsg)

                        If aMessage(3) = "A" Then fm15GAssegnato.Text = String.Format("ASSEGNATO AGENTE {0}", sBSMsg)

                        ' Any other type code leaves the current caption as it is.
                        If aMessage(3) = "N" Then fm15GAssegnato.Text = "ASSEGNATO"

                     End If

               End Select
            End If

         Next

      Catch ex As Exception
         GestErr(ex, Me, "")
      End Try
   End Sub

   ''' <summary>
   ''' Rows flagged "S" as package detail cannot be edited in the grid.
   ''' </summary>
   Public Overridable Sub grvRighe_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grvRighe.ShowingEditor
      If grvRighe.GetFocusedRowCellValue(ec_hhflrigaconf).ToString = "S" Then
         e.Cancel = True
      End If
   End Sub

   Public Overrides Function GrvRighe_RowColChange() As Boolean
      ' The base result is returned unchanged. The panel is refreshed only when the base accepted
      ' the row change.
      GrvRighe_RowColChange = MyBase.GrvRighe_RowColChange()

      If GrvRighe_RowColChange Then
         Try
            If grvRighe.NTSGetCurrentDataRow() IsNot Nothing Then
               ' The panel query uses the row's article and delivery date, together with the
               ' header's agent and account.
               CType(Me.oCleGsor, CLFORGSOR).VisuaAssegnato(grvRighe.GetFocusedRowCellValue(ec_codart).ToString,
                                                                    NTSCShort(edEt_codagen1.Text),
                                                                    NTSCDate(grvRighe.GetFocusedRowCellValue(ec_datcons)),
                                                                    NTSCInt(edEt_conto.Text))
            Else

               ' With no current row, the panel is reset the same way as in SetUnboundFiled.
               fm15GAssegnato.Text = "ASSEGNATO"

               edAssegnato.Text = "0"
               edPrenotato.Text = "0"
               edRimanenza.Text = "0"
            End If
         Catch ex As Exception
            GestErr(ex, Me, "")
         End Try

      End If
   End Function
   'ZOOM
   Public Overrides Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      Dim myControl As Control = Nothing
      Dim objParFromCallImp As New CLE__CLDP

      myControl = Me.NTSFindControlForZoom

      If myControl Is Nothing Then
         Return
      End If

      ' Fast-zoom parameters are prepared for any grid column. Only the xxo_lottox column gets the
      ' ZOOMANALOTTI lookup; other columns fall back to the base zoom.
      If myControl.GetType.ToString.IndexOf("NTSGrid") > -1 Then

         SetFastZoom(NTSCStr(grvRighe.EditingValue), objParFromCallImp)

         If grvRighe.FocusedColumn.Equals(xxo_lottox) Then

            ' The lookup needs an article code, so it stops with a message when the row has none.
            If NTSCStr(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_codart)).Trim = "" Then
               Me.oApp.MsgBoxInfo(Me.oApp.Tr(Me, 128776114956390000, "Indicare prima il codice articolo"))

               Exit Sub
            End If

            NTSZOOM.strIn = NTSCStr(grvRighe.EditingValue)

            ' The article code travels in strTipo and the row's ec_fase in nAnno.
            objParFromCallImp.strTipo = NTSCStr(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_codart))
            objParFromCallImp.nAnno = NTSCInt(grvRighe.GetRowCellValue(grvRighe.FocusedRowHandle, ec_fase))

            NTSZOOM.ZoomStrIn("ZOOMANALOTTI", DittaCorrente, objParFromCallImp)
            ' The cell is written only when the zoom returned a different value, so cancelling the
            ' zoom leaves the cell unchanged.
            If NTSZOOM.strIn <> NTSCStr(grvRighe.EditingValue) Then

               grvRighe.SetFocusedValue(NTSZOOM.strIn)

            End If
         Else
            MyBase.tlbZoom_ItemClick(sender, e)
         End If
      Else
         MyBase.tlbZoom_ItemClick(sender, e)
      End If

   End Sub

   Public Overridable Sub tlbFrequenti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbFrequenti.ItemClick

      Dim ClpPar As New CLE__CLDP
      Dim frm As FRMHHFREO = Nothing
      Dim bConfDefault As Boolean
      Dim bConfSalvato As Boolean = False
      Try

         frm = New FRMHHFREO
         ' The dialog returns its rows through ClpPar.ctlPar1, read as a DataRowCollection after
         ' the dialog closes.
         frm.Init(Me.oMenu, ClpPar, Me.DittaCorrente, Nothing)
         frm.InitEntity(Me.oCleGsor)
         frm.ShowDialog()

         ' The entity's current flag is kept, and bConfSalvato records that it was kept. Finally
         ' then restores it only after this point, so an earlier failure cannot overwrite it with
         ' the uninitialised False.
         bConfDefault = CType(Me.oCleGsor, CLEMGDOCU).bDisabilitaMsgQuantZero
         bConfSalvato = True
         If CType(Me.oCleGsor, CLFORGSOR).PDB_FrequentiImporta Then
            'disabilita messaggio conf. quindi non accettato
            CType(Me.oCleGsor, CLEMGDOCU).bDisabilitaMsgQuantZero = True
         End If


         'SALVA RIGHE
         For Each rw As DataRow In CType(ClpPar.ctlPar1, DataRowCollection)
            'ARTICOLO
            If NTSCDec(rw("fr_qtaric")) > 0 OrElse CType(Me.oCleGsor, CLFORGSOR).PDB_FrequentiImporta Then

               ' Each row that qualifies is appended at the end of dttEC, filled, then saved by
               ' index. When the save fails, the row is deleted so the table holds only saved
               ' rows.
               CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Add(CType(Me.oCleGsor, CLEMGDOCU).dttEC.NewRow)
               With CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1)

                  .Item("codditt") = "."
                  .Item("codditt") = CType(Me.oCleGsor, CLE__BASN).strDittaCorrente
                  .Item("ec_codart") = NTSCStr(rw("fr_codart"))
                  .Item("ec_quant") = NTSCDec(rw("fr_qtaric"))
                  'caricamento in sce
                  .Item("ec_stasino") = NTSCStr(rw("fr_stasino"))
               End With

               ' When PDB_FrequentiImporta is set, rows are imported even with a zero quantity.
               ' Otherwise a row needs a positive quantity, or else positive packages, and rows
               ' with neither are skipped.
               If Not CType(Me.oCleGsor, CLEMGDOCU).RecordSalva(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1, False, Nothing) Then
                  CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
               End If

               'COLLI
            ElseIf NTSCDec(rw("fr_qtariccolli")) > 0 Then

               CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Add(CType(Me.oCleGsor, CLEMGDOCU).dttEC.NewRow)
               With CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1)
                  .Item("codditt") = "."
                  .Item("codditt") = CType(Me.oCleGsor, CLE__BASN).strDittaCorrente
                  .Item("ec_codart") = NTSCStr(rw("fr_codart"))
                  .Item("ec_colli") = NTSCDec(rw("fr_qtariccolli"))
                  .Item("ec_stasino") = NTSCStr(rw("fr_stasino"))
               End With

               If Not CType(Me.oCleGsor, CLEMGDOCU).RecordSalva(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1, False, Nothing) Then
                  CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows(CType(Me.oCleGsor, CLEMGDOCU).dttEC.Rows.Count - 1).Delete()
               End If

            End If
         Next

         ' The original flag is restored on the normal path; Finally repeats this when an
         ' exception occurs.
         CType(Me.oCleGsor, CLEMGDOCU).bDisabilitaMsgQuantZero = bConfDefault

      Catch ex As Exception
         GestErr(ex, Me, "")
      Finally

         If bConfSalvato Then
            CType(Me.oCleGsor, CLEMGDOCU).bDisabilitaMsgQuantZero = bConfDefault
         End If

         ' The dialog is disposed on every path, including failures.
         If frm Is Nothing = False Then
            frm.Dispose()
         End If
         frm = Nothing

      End Try
   End Sub
   Public Overrides Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

      ' An order whose header row has a positive load-list number cannot be deleted; only then is
      ' the base delete skipped.
      If NTSCInt(CType(Me.oCleGsor, CLEMGDOCU).dttET.Rows(0)("et_hhprogdis")) > 0 Then
         Me.oApp.MsgBoxInfo(Me.oApp.Tr(Me, 128776135470882501, "Ordine presente in distinta di carico, impossibile annullare."))
      Else
         MyBase.tlbCancella_ItemClick(sender, e)
      End If

   End Sub

End Class
