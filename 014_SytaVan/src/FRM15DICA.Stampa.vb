' Prints the load manifest reports for the selected orders. Stampa opens a processing log,
' reserves one instance id for six temporary report tables and has oCleDica fill them from the
' selected orders. It then prints the report files chosen by the form's checkboxes for the sender,
' recipient and carrier sections, followed by packaging, wine and label summaries. Every report
' goes through the same steps: ReportPEInit returns a job table, and each job gets a record
' selection, its configured formulas and the manifest date, number, comment and order strings
' before ReportPEVai runs it. The Finally block restores the cursor, closes the log, offers to
' open it and clears the temporary tables for the instance id.
Imports System.Math
Imports System.IO

Partial Public Class FRM15DICA
  Inherits FRM__CHIL

#Region " Stampa "
  ''' <summary>
  ''' nDestin is never inspected here. It is passed unchanged to every ReportPEInit call, so one
  ''' value governs the destination of all reports printed in a run. Because the method is
  ''' Overridable, a derived form can replace the whole printing sequence, including the table reset
  ''' and the log handling.
  ''' </summary>
  Public Overridable Sub Stampa(ByVal nDestin As Integer)
    ' nRis holds the return value of the latest engine call and is overwritten by the next one.
    ' The method reads none of these values, so the flow only changes when ReportPEInit returns
    ' Nothing or an exception is thrown.
    Dim nRis As Integer = 0
    ' This empty value never reaches a report, because sMiste is rebuilt from the instance id and
    ' company before any mixed report uses it.
    Dim sMiste As String = ""

    ' i walks the job columns of the table returned by ReportPEInit, from column 1 up to
    ' UBound(oObj, 2). Column 0 is never visited.
    Dim i As Integer
    ' j walks rows 3 to 12 of the current job column, which hold formula names. Row j + 10 of the
    ' same column holds each name's template.
    Dim j As Integer
    Dim sDisc As String

    Dim sImb As String = "BSVICONF.rpt"
    ' sTipoDoc is read only by the labels report at the end, where it becomes the ETICHETTA
    ' formula.
    Dim sTipoDoc As String
    Dim sVini As String
    Dim sEtic As String
    Dim sConf As String
    ' oObj is a two-dimensional job table read through GetValue(row, column). It is reassigned for
    ' each report, so a value read from it always belongs to the report being set up at that
    ' moment.
    Dim oObj As Object

    Try
      ' The cursor goes back to default in Finally on every exit path, including an early Exit Sub
      ' or an exception.
      Cursor = Cursors.WaitCursor
      'Apre il file di log
      If Not oCleDica.LogStart("BN15DICA", "Distinta di carico") Then
        ' A False from LogStart ends the method before any table is touched or any report is
        ' printed. The Finally block still runs.
        Exit Sub
      End If

      ' One instance id ties together all six temporary tables and the filters built below. Every
      ' selection formula in this method requires instid to equal this id, so rows stored under
      ' another id never reach these reports.
      oCleDica.lIIGedisc = oMenu.GetTblInstId("TTHHSTDISC", False)

      'Cancella le tabelle temporanee in base al numero del giro ditta da rielaborare (giro ditta auto negato)
      oMenu.ResetTblInstId("TTHHSTDISC", False, oCleDica.lIIGedisc)
      ' Clearing all six tables before processing means the reports see only rows written during
      ' this call, even if an earlier run with the same id left rows behind. The same six resets
      ' are repeated in Finally.
      oMenu.ResetTblInstId("TTHHSTCONF", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTETIC", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTIMB", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTVINI", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTMISTE", False, oCleDica.lIIGedisc)

      'Mette le righe degli ordini selezionati nel file oppure restituisce false perchè nessun ordinesel.
      If Not oCleDica.ElaboraOrdini(ckEtichette.Checked, ckFileSpedizioniere.Checked, ckFileSpedizioniere2.Checked) Then
        ' When ElaboraOrdini returns False, nothing is printed and the method ends here; Finally
        ' clears the tables again. The ckEtichette and two ckFileSpedizioniere values are passed
        ' in at this point, so what gets written into the tables depends on those boxes at the
        ' moment of printing.
        Exit Sub
      End If

      ' A single space, not an empty string, is what reaches the ETICHETTA formula through
      ' ConvStrRpt at the end of the method.
      sTipoDoc = " "

      'Setta la selection formula per la distinta
      '-------------------------------------------
      sDisc = "{TTHHSTDISC.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTDISC.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
      ' sMiste filters TTHHSTMISTE and is used only by the mixed-load reports.
      sMiste = "{TTHHSTMISTE.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTMISTE.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
      ' This assignment replaces the initial value of sImb before any read. From here on sImb is
      ' the TTHHSTIMB filter used by the packaging totals report.
      sImb = "{TTHHSTIMB.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTIMB.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
      ' sVini filters TTHHSTVINI with the same two conditions. It is used only by the wine totals
      ' report printed under ckTotali.
      sVini = "{TTHHSTVINI.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTVINI.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
      ' sEtic filters TTHHSTETIC and is used only by the labels report printed under ckEtichette.
      sEtic = "{TTHHSTETIC.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTETIC.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)
      sConf = "{TTHHSTCONF.instid}=" & oCleDica.lIIGedisc & " AND " & "{TTHHSTCONF.codditt} = " & CLN__STD.CStrSQL(DittaCorrente)

      ' The sender section runs only when oCleDica's bMittente is set and ckMittente is ticked.
      ' The report-type checkboxes inside this section are shared with the recipient and carrier
      ' sections, so one ticked type prints once for each enabled party. For example, ckVini with
      ' all three parties enabled prints bsvimit2, bsvides2 and bsvivet2, in that order.
      If oCleDica.bMittente And ckMittente.Checked Then
        If ckClientiOrdini.Checked Then
          ' Reports1 is the section passed for every non-mixed party report. bsvimitt.RPT is the
          ' sender clients/orders layout, and its jobs are filtered with sDisc.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvimitt.RPT", False, "Distinta di Carico Mittente: CLIENTI/ORDINI")
          ' Exit Sub here skips every remaining report of every section, not just this one.
          ' Finally still restores the cursor, closes the log and clears the tables.
          If oObj Is Nothing Then Exit Sub
          ' One job is run per column, starting at column 1, so a report whose table holds several
          ' job columns prints them in column order. With UBound 0, the loop body never runs and
          ' nothing is printed for this report.
          For i = 1 To UBound(oObj, 2)
            ' Row 0 of each column is the job handle. Row 2 is the selection template, which
            ' CrpeResolveFormula combines with sDisc.
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            ' Rows 3 to 12 hold up to ten formula names and rows 13 to 22 their templates. For j =
            ' 3 the name is in row 3 and its template in row 13; for j = 12 they are in rows 12
            ' and 22. A blank or space-only name skips the pair. These templates are resolved with
            ' an empty string, whereas the selection template in row 2 is combined with a filter.
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            ' The five fixed formulas below are set after the configured ones and take the same
            ' values in every job of every party report. DATDIS comes from
            ' DataDistinta.ToShortDateString, so its text follows the current culture's short date
            ' pattern before ConvDataRpt converts it.
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            ' NUMDIS is the manifest number converted to text and passed through ConvStrRpt, the
            ' same conversion used for MSG and the two order strings.
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            ' MSG takes the comment box text as it is when printing starts. Editing edCommento
            ' after that does not change the jobs already run.
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            ' ReportPEVai runs the job once its selection and all formulas are set. Calling it
            ' earlier would run the job without the values set after it.
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckViniConfezioni.Checked Then
          ' bsvimitr.RPT is the sender wines/packages layout, filtered with sDisc. This block
          ' matches the clients/orders block apart from the file and title, so a change to the
          ' formula list has to be made in every copy throughout the method.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvimitr.RPT", False, "Distinta di Carico Mittente: VINI/CONFEZIONI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If


        ' The sender wines report, bsvimit2.RPT, uses the same Reports1 section and sDisc filter.
        ' It prints only when ckVini is ticked, whatever ckViniConfezioni says.
        If ckVini.Checked Then
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvimit2.RPT", False, "Distinta di Carico Mittente: VINI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If


        ' The sender deliveries report, bsvidigm.RPT, is selected by ckGiroConsegne. Its jobs get
        ' the same five fixed formulas as the other party reports.
        If ckGiroConsegne.Checked Then
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvidigm.RPT", False, "Distinta di Carico Mittente: CONSEGNE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        ' The sender packaging report, bsvimirc.RPT, is the last non-mixed sender report. The
        ' mixed block follows it.
        If ckImballi.Checked Then
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvimirc.RPT", False, "Distinta di Carico Mittente: IMBALLI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                       CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        ' AndAlso keeps ElaboraMista from being called when ckMiste is clear. It is called with
        ' "M" and a zero carrier code. Only a True result lets the three mixed sender reports
        ' print; a False result skips them, and the method goes on with the recipient section.
        If ckMiste.Checked AndAlso oCleDica.ElaboraMista("M", 0) Then
          'Emissione report vini/confezioni miste
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisr.RPT", False, "Distinta di Carico Mittente: VINI/CONFEZIONI MISTE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            ' Mixed reports read TTHHSTMISTE through sMiste, not the manifest table behind sDisc.
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            ' NOME and VETTORE are set only for the mixed layouts. NOME gets fixed text already
            ' wrapped in report quotes. VETTORE is an empty quoted string for the sender and
            ' recipient parties, while the carrier section puts the looked-up carrier description
            ' there.
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'MITTENTE VINI/CONFEZIONI MISTE'")
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i

          'Emissione report vini 
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisb.RPT", False, "Distinta di Carico Mittente: VINI MISTE")
          ' The mixed wines layout, bsvimisb.RPT, reads TTHHSTMISTE through sMiste like the other
          ' two mixed reports. Its NOME text is set independently of the title argument passed to
          ' ReportPEInit.
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'MITTENTE VINI CONFEZIONI MISTE'")
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i

          'Emissione report imballi
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisc.RPT", False, "Distinta di Carico Mittente: IMBALLI MISTE")
          ' The mixed packaging layout, bsvimisc.RPT, is the third and last mixed sender report. A
          ' Nothing result here also stops the recipient, carrier and summary reports.
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'MITTENTE IMBALLI CONFEZIONI MISTE'")
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i

        End If
      End If

      ' The recipient section mirrors the sender section: bDestinatario from oCleDica and
      ' ckDestinatario must both be set. The same report-type checkboxes then choose among the
      ' bsvide*.RPT layouts, all filtered with sDisc.
      If oCleDica.bDestinatario And ckDestinatario.Checked Then
        If ckClientiOrdini.Checked Then
          ' bsvidest.RPT is the recipient clients/orders layout and prints under ckClientiOrdini,
          ' just as bsvimitt does for the sender.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvidest.RPT", False, "Distinta di Carico Destinatario: CLIENTI/ORDINI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckViniConfezioni.Checked Then
          ' bsvidesr.RPT is the recipient wines/packages layout, chosen by ckViniConfezioni.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvidesr.RPT", False, "Distinta di Carico Destinatario: VINI/CONFEZIONI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckVini.Checked Then
          ' bsvides2.RPT is the recipient wines layout, chosen by ckVini.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvides2.RPT", False, "Distinta di Carico Destinatario: VINI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If
 

        If ckGiroConsegne.Checked Then
          ' bsvidigd.RPT is the recipient deliveries layout, chosen by ckGiroConsegne.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvidigd.RPT", False, "Distinta di Carico Destinatario: CONSEGNE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                       CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckImballi.Checked Then
          ' bsviderc.RPT is the recipient packaging layout, chosen by ckImballi.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsviderc.RPT", False, "Distinta di Carico Destinatario: IMBALLI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                       CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        ' The recipient mixed reports depend on ElaboraMista being called with "D" and a zero
        ' carrier code. Because the sender call with "M" happened earlier, the recipient mixed
        ' reports always print after the sender ones.
        If ckMiste.Checked AndAlso oCleDica.ElaboraMista("D", 0) Then
          'Emissione report vini/confezioni miste
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisr.RPT", False, "Distinta di Carico Destinatario: VINI/CONFEZIONI MISTE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'DESTINATARIO VINI/CONFEZIONI MISTE'")
            ' As for the sender, VETTORE is an empty quoted string, so the mixed recipient layouts
            ' show no carrier name.
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i

          'Emissione report vini 
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisb.RPT", False, "Distinta di Carico Destinatario: VINI MISTE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'DESTINATARIO VINI CONFEZIONI MISTE'")
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i

          'Emissione report imballi
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                    "", 0, nDestin, "bsvimisc.RPT", False, "Distinta di Carico Destinatario: IMBALLI MISTE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                      "'DESTINATARIO IMBALLI CONFEZIONI MISTE'")
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", "''")
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

      End If

      ' The carrier section needs bVettore from oCleDica and ckVettore. Its non-mixed reports
      ' print once with sDisc for all carriers together; only the mixed reports further down are
      ' split per carrier.
      If oCleDica.bVettore And ckVettore.Checked Then
        If ckClientiOrdini.Checked Then
          ' bsvivett.RPT is the carrier clients/orders layout, chosen by ckClientiOrdini.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvivett.RPT", False, "Distinta di Carico Vettore: CLIENTI/ORDINI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckViniConfezioni.Checked Then
          ' bsvivetr.RPT is the carrier wines/packages layout, chosen by ckViniConfezioni.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvivetr.RPT", False, "Distinta di Carico Vettore: VINI/CONFEZIONI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                     CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckVini.Checked Then
          ' bsvivet2.RPT is the carrier wines layout, chosen by ckVini.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvivet2.RPT", False, "Distinta di Carico Vettore: VINI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckGiroConsegne.Checked Then
          ' bsvidigv.RPT is the carrier deliveries layout, chosen by ckGiroConsegne.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsvidigv.RPT", False, "Distinta di Carico Vettore: CONSEGNE")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                       CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        If ckImballi.Checked Then
          ' bsviverc.RPT is the carrier packaging layout, chosen by ckImballi. It is the last
          ' report before the per-carrier mixed reports.
          oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports1", _
                                    "", 0, nDestin, "bsviverc.RPT", False, "Distinta di Carico Vettore: IMBALLI")
          If oObj Is Nothing Then Exit Sub
          For i = 1 To UBound(oObj, 2)
            nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                               CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sDisc))
            For j = 3 To 12
              If Trim(oObj.GetValue(j, i)) <> "" Then
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                         oObj.GetValue(j, i), _
                         CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
              End If
            Next
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                      CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                      CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                      CLN__STD.ConvStrRpt(edCommento.Text))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini))
            nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                      CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
            nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
          Next i
        End If

        ' iaVett collects the distinct carrier codes of the selected orders. New Integer(1) starts
        ' it with two zero slots. For carriers 7, 3, 7: 7 is not found in slot 0, so the array
        ' grows to three slots and 7 goes in slot 1, giving 0,7,0. Then 3 goes in slot 2, giving
        ' 0,7,3,0. The second 7 is found and skipped. Slot 0 and the top slot therefore stay zero.
        Dim iaVett() As Integer = New Integer(1) {}
        Dim n As Integer = 0
        Dim bTrovato As Boolean = False
        Dim rsTESTORD As DataRow
        For Each rsTESTORD In _
            dsDica.Tables("TESTORD").Select("td_acuradi = 'V' AND xx_flsel = 'S'")
          ' bTrovato must be cleared for each order; otherwise one match would stop all later
          ' carriers from being added.
          bTrovato = False
          ' The search covers indexes 0 to UBound - 1, which is every stored code plus slot 0 but
          ' not the empty top slot. A td_vettor of 0 matches slot 0, so a zero code is never
          ' added.
          For n = 0 To UBound(iaVett, 1) - 1
            ' td_vettor is converted with NTSCInt before the comparison, so the same conversion is
            ' applied to stored codes and searched codes.
            If iaVett(n) = CLN__STD.NTSCInt(rsTESTORD("td_vettor")) Then
              bTrovato = True
            End If
          Next
          If Not bTrovato Then
            ' ReDim Preserve grows the array by one slot and keeps the codes already stored. The
            ' new code is then written one below the new top, so the top slot stays zero for the
            ' next search.
            ReDim Preserve iaVett(UBound(iaVett, 1) + 1)
            iaVett(UBound(iaVett, 1) - 1) = CLN__STD.NTSCInt(rsTESTORD("td_vettor"))
          End If
        Next

        ' With ckMiste clear, the carrier list is built but not used, and no per-carrier mixed
        ' report prints.
        If ckMiste.Checked Then
          For n = 0 To UBound(iaVett, 1) - 1
            ' iaVett(n) > 0 skips slot 0 and any zero slot. Because of AndAlso, ElaboraMista runs
            ' only for real carrier codes, with "V" and the code. A False result skips just that
            ' carrier. For the list 0,7,3,0, the loop tries 7 and then 3, so six mixed reports
            ' print: three for carrier 7, then three for carrier 3.
            If iaVett(n) > 0 AndAlso oCleDica.ElaboraMista("V", iaVett(n)) Then

              'Devo aver trovato almeno 1 vini o conf o imballo associato e aggancio la descriz 
              Dim sRagS As String = ""
              ' sRagS is declared inside the loop body, so it starts empty for each carrier.
              ' Whatever it holds after ValCodiceDb has looked up the code in TABVETT becomes
              ' VETTORE on all three mixed reports of that carrier.
              oMenu.ValCodiceDb(iaVett(n).ToString, _
                                DittaCorrente, "TABVETT", "N", sRagS)

              'Emissione report vini/confezioni miste
              oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                        "", 0, nDestin, "bsvimisr.RPT", False, "Distinta di Carico Vettore: VINI/CONFEZIONI MISTE")
              ' Exit Sub inside the carrier loop also abandons the carriers not yet processed, as
              ' well as the summary and labels reports.
              If oObj Is Nothing Then Exit Sub
              For i = 1 To UBound(oObj, 2)
                nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                                   CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
                For j = 3 To 12
                  If Trim(oObj.GetValue(j, i)) <> "" Then
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                             oObj.GetValue(j, i), _
                             CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
                  End If
                Next
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                          CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                          CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                          CLN__STD.ConvStrRpt(edCommento.Text))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                          "'VETTORE VINI/CONFEZIONI MISTE'")
                ' Unlike the NOME text, which is already quoted, the carrier description goes
                ' through ConvStrRpt. A description containing characters that matter to the
                ' report formula is therefore handled by that conversion.
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", _
                                          CLN__STD.ConvStrRpt(sRagS))
                nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
              Next i

              'Emissione report vini 
              oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                        "", 0, nDestin, "bsvimisb.RPT", False, "Distinta di Carico Vettore: VINI MISTE")
              If oObj Is Nothing Then Exit Sub
              For i = 1 To UBound(oObj, 2)
                nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                                   CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
                For j = 3 To 12
                  If Trim(oObj.GetValue(j, i)) <> "" Then
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                             oObj.GetValue(j, i), _
                             CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
                  End If
                Next
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                          CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                          CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                          CLN__STD.ConvStrRpt(edCommento.Text))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
                ' The same sRagS value is reused for the second mixed report of this carrier, so
                ' all three reports of one carrier show the same name.
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", "'VETTORE VINI CONFEZIONI MISTE'")
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", CLN__STD.ConvStrRpt(sRagS))
                nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
              Next i

              'Emissione report imballi
              oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports6", _
                                        "", 0, nDestin, "bsvimisc.RPT", False, "Distinta di Carico Vettore: IMBALLI MISTE")
              If oObj Is Nothing Then Exit Sub
              For i = 1 To UBound(oObj, 2)
                nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                                   CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sMiste))
                For j = 3 To 12
                  If Trim(oObj.GetValue(j, i)) <> "" Then
                    nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                             oObj.GetValue(j, i), _
                             CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
                  End If
                Next
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                          CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                          CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                          CLN__STD.ConvStrRpt(edCommento.Text))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                          CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NOME", _
                                          "'VETTORE IMBALLI CONFEZIONI MISTE'")
                ' This is the last report for the current carrier; the loop then moves to the next
                ' code in iaVett.
                nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "VETTORE", CLN__STD.ConvStrRpt(sRagS))
                nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
              Next i

            End If
          Next
        End If

      End If


      'Report Riepilogativo imballi
      If ckTotali.Checked Then
        ' The packaging totals report uses the "Reports2" section and the TTHHSTIMB filter held in
        ' sImb.
        oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports2", _
                                  "", 0, nDestin, "bsviimbr.RPT", False, "Distinta Riepilogativa: Tutti gli imablli")
        ' A Nothing result here also cancels the wine totals and labels reports that follow.
        If oObj Is Nothing Then Exit Sub
        For i = 1 To UBound(oObj, 2)
          ' sImb selects rows from TTHHSTIMB rather than the manifest table. The summary therefore
          ' covers everything written for this instance id and company, regardless of which party
          ' sections printed.
          nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                             CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sImb))
          For j = 3 To 12
            If Trim(oObj.GetValue(j, i)) <> "" Then
              nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                       oObj.GetValue(j, i), _
                       CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
            End If
          Next
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                    CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                    CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                    CLN__STD.ConvStrRpt(edCommento.Text))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                    CLN__STD.ConvStrRpt(oCleDica.strOrdini))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                    CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
          nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
        Next i


        'Report Riepilogativo vini
        oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports3", _
                                  "", 0, nDestin, "bsvivinr.RPT", False, "Distinta Riepilogativa: Tutti i vini")
        ' The wine totals use the Reports3 section and sVini, which selects from TTHHSTVINI. They
        ' print only under ckTotali, right after the packaging totals, whatever the party
        ' checkboxes say.
        If oObj Is Nothing Then Exit Sub
        For i = 1 To UBound(oObj, 2)
          nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                             CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sVini))
          For j = 3 To 12
            If Trim(oObj.GetValue(j, i)) <> "" Then
              nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                       oObj.GetValue(j, i), _
                       CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
            End If
          Next
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "DATDIS", _
                                    CLN__STD.ConvDataRpt(oCleDica.DataDistinta.ToShortDateString))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "NUMDIS", _
                                    CLN__STD.ConvStrRpt(oCleDica.NumDistinta.ToString))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "MSG", _
                                    CLN__STD.ConvStrRpt(edCommento.Text))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI", _
                                    CLN__STD.ConvStrRpt(oCleDica.strOrdini))
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "STRORDINI2", _
                                    CLN__STD.ConvStrRpt(oCleDica.strOrdini2))
          nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
        Next i

      End If

      'Emissione riepilogo etichette 
      If ckEtichette.Checked Then
        ' The labels report uses the Reports4 section and sEtic. ckEtichette was also passed to
        ' ElaboraOrdini, so the rows this report selects depend on that checkbox having been
        ' ticked when the orders were processed.
        oObj = oMenu.ReportPEInit(DittaCorrente, Me, "BS15DICA", "Reports4", "", 0, nDestin, "bsvietic.RPT", False, "Distinta Riepilogativa: Etichette")
        If oObj Is Nothing Then Exit Sub
        For i = 1 To UBound(oObj, 2)
          nRis = oMenu.PESetSelectionFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                                             CrpeResolveFormula(Me, CStr(oObj.GetValue(2, i)), sEtic))
          For j = 3 To 12
            If Trim(oObj.GetValue(j, i)) <> "" Then
              nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), _
                       oObj.GetValue(j, i), _
                       CrpeResolveFormula(Me, CStr(oObj.GetValue(j + 10, i)), ""))
            End If
          Next
          ' Unlike every other report, only ETICHETTA is set after the configured formulas.
          ' DATDIS, NUMDIS, MSG and the order strings are not given to the labels jobs.
          nRis = oMenu.PESetFormula(CLN__STD.NTSCInt(oObj.GetValue(0, i)), "ETICHETTA", _
                                    CLN__STD.ConvStrRpt(sTipoDoc))
          nRis = oMenu.ReportPEVai(CLN__STD.NTSCInt(oObj.GetValue(0, i)))
        Next i
      End If

      ' The completion line is written only when the code reaches this point, meaning no early
      ' exit and no exception occurred. The log can then contain it before LogStop closes the file
      ' in Finally.
      oCleDica.LogWrite(oApp.Tr(Me, 128142148726012168, "Elaborazione/stampa Distinta di carico ultimata."))
      Cursor = Cursors.Default

    Catch ex As Exception
      ' GestErr receives any exception from the table preparation, ElaboraOrdini, ElaboraMista,
      ' the lookups or the engine calls. Reports still pending are not printed, and Finally runs
      ' afterwards.
      CLN__STD.GestErr(ex, Me)

    Finally

      Cursor = Cursors.Default

      'Chiude il file di log
      oCleDica.LogStop()

      ' LogError is checked after LogStop, so the prompt is about a log that has already been
      ' closed. The question defaults to Yes.
      If oCleDica.LogError Then
        If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, _
                                               128142144354795741, _
                                               "Esistono dei messaggi nel file di log della Elaborazione/stampa " & _
                                               "Distinta di carico. Visualizzare il file?")) = DialogResult.Yes Then
          ' Process.Start opens the log file in Notepad and returns without waiting, so the
          ' temporary tables below are cleared while the file may still be open on screen.
          Process.Start("notepad", oCleDica.LogFileName)
        End If
      End If

      ' Clearing the six tables again leaves no rows under this instance id once the method ends,
      ' whether it finished normally, returned early or caught an exception. The reset order
      ' differs from the one at the start, but each table is cleared independently.
      oMenu.ResetTblInstId("TTHHSTDISC", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTCONF", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTMISTE", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTIMB", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTVINI", False, oCleDica.lIIGedisc)
      oMenu.ResetTblInstId("TTHHSTETIC", False, oCleDica.lIIGedisc)


    End Try
  End Sub
#End Region


End Class
