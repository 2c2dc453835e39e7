' Collects the header of a distinta (year, date, number, trial or definitive) and the filters used
' to load testord rows into oCleDica. On load the form fills the header from company and numbering
' tables and resets every filter to its widest range. On OK it takes one of two paths. When
' oCleDica.dsSenuShared holds rows in TTOLTOMO, each listed row is loaded on its own. Otherwise
' one WHERE clause is built from the filter controls and passed to CaricaImpegni. Both paths copy
' the header to oCleDica and leave the outcome in bOK, which cancel sets to False.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP

Partial Public Class FRM15DICN
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Fills the header and the filter defaults. Any exception goes to GestErr and leaves the
    ''' controls not yet reached with their previous contents. This includes ValCodiceDb returning
    ''' no rows, which makes Rows(0) fail.
    ''' </summary>
    Public Overridable Sub FRM15SECO_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            'settaggio dei controlli
            InitControls()

            'Anno Distinta
            Dim dtTemp As New DataTable

            ' Reads the TABANAZ record of the current company into dtTemp. The tb_escomp value of
            ' its first row becomes the distinta year, which later also sets the start date
            ' filter.
            oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "TABANAZ", "S", "", dtTemp, "", "", "")
            edAnnoDis.Text = NTSCInt(dtTemp.Rows(0).Item("tb_escomp")).ToString

            edDataDis.Text = Today.ToShortDateString

            Dim ds As New DataSet
            ' With bAnnoDistinta set, the number comes from LegNuma for the chosen year and the
            ' run defaults to definitive. Otherwise the run defaults to trial and the number is
            ' tb_progcar + 1 from TABHHDIBE record 1, e.g. 41 when tb_progcar holds 40.
            If oCleDica.bAnnoDistinta Then
                edNumDis.TextInt = oCleDica.LegNuma("H?", "H?", NTSCShort(edAnnoDis.Text))
                rbDefinitiva.Checked = True
            Else
                rbProva.Checked = True
                oCleDica.oCldDica.LeggiTabellaSemplice(DittaCorrente, "TABHHDIBE", ds, False, "tb_coddibe = 1", "tb_coddibe")
                edNumDis.Text = (NTSCInt(ds.Tables(0).Rows(0).Item("tb_progcar")) + 1).ToString
            End If

            ' The defaults span everything: accounts 0 to 999999999, dates up to 31/12/2099,
            ' numbers 0 to 999999999, and series from empty to Z. They only take effect once
            ' ckTutto is cleared and the matching radio button is chosen.
            edContoDa.Text = "0"
            edContoA.Text = "999999999"

            edDataA.Text = IntSetDate("31/12/2099")
            ' The start date takes the year loaded above, so year Y gives 01/01/Y.
            edDataDa.Text = IntSetDate("01/01/" & edAnnoDis.Text)

            edNumDa.Text = "0"
            edNumA.Text = "999999999"

            edSerieDa.Text = ""
            edSerieA.Text = "Z"

            ckDatiContabili.Checked = False

            ' With ckTutto checked, SelezioneOrdini filters by year alone and ignores every other
            ' control.
            ckTutto.Checked = True
            rbTuttiClienti.Checked = True
            rbTutteDate.Checked = True
            rbTuttiNumeri.Checked = True

            ' The 40 list slots start at 0. A slot joins the filter only when its number is above
            ' zero, so zeroed slots add nothing.
            edNum01.Text = "0"
            edNum02.Text = "0"
            edNum03.Text = "0"
            edNum04.Text = "0"
            edNum05.Text = "0"
            edNum06.Text = "0"
            edNum07.Text = "0"
            edNum08.Text = "0"
            edNum09.Text = "0"
            edNum10.Text = "0"
            edNum11.Text = "0"
            edNum12.Text = "0"
            edNum13.Text = "0"
            edNum14.Text = "0"
            edNum15.Text = "0"
            edNum16.Text = "0"
            edNum17.Text = "0"
            edNum18.Text = "0"
            edNum19.Text = "0"
            edNum20.Text = "0"
            edNum21.Text = "0"
            edNum22.Text = "0"
            edNum23.Text = "0"
            edNum24.Text = "0"
            edNum25.Text = "0"
            edNum26.Text = "0"
            edNum27.Text = "0"
            edNum28.Text = "0"
            edNum29.Text = "0"
            edNum30.Text = "0"
            edNum31.Text = "0"
            edNum32.Text = "0"
            edNum33.Text = "0"
            edNum34.Text = "0"
            edNum35.Text = "0"
            edNum36.Text = "0"
            edNum37.Text = "0"
            edNum38.Text = "0"
            edNum39.Text = "0"
            edNum40.Text = "0"

            edSerie01.Text = ""
            edSerie02.Text = ""
            edSerie03.Text = ""
            edSerie04.Text = ""
            edSerie05.Text = ""
            edSerie06.Text = ""
            edSerie07.Text = ""
            edSerie08.Text = ""
            edSerie09.Text = ""
            edSerie10.Text = ""
            edSerie11.Text = ""
            edSerie12.Text = ""
            edSerie13.Text = ""
            edSerie14.Text = ""
            edSerie15.Text = ""
            edSerie16.Text = ""
            edSerie17.Text = ""
            edSerie18.Text = ""
            edSerie19.Text = ""
            edSerie20.Text = ""
            edSerie21.Text = ""
            edSerie22.Text = ""
            edSerie23.Text = ""
            edSerie24.Text = ""
            edSerie25.Text = ""
            edSerie26.Text = ""
            edSerie27.Text = ""
            edSerie28.Text = ""
            edSerie29.Text = ""
            edSerie30.Text = ""
            edSerie31.Text = ""
            edSerie32.Text = ""
            edSerie33.Text = ""
            edSerie34.Text = ""
            edSerie35.Text = ""
            edSerie36.Text = ""
            edSerie37.Text = ""
            edSerie38.Text = ""
            edSerie39.Text = ""
            edSerie40.Text = ""

            lbRagsoc01.Text = ""
            lbRagsoc02.Text = ""
            lbRagsoc03.Text = ""
            lbRagsoc04.Text = ""
            lbRagsoc05.Text = ""
            lbRagsoc06.Text = ""
            lbRagsoc07.Text = ""
            lbRagsoc08.Text = ""
            lbRagsoc09.Text = ""
            lbRagsoc10.Text = ""
            lbRagsoc11.Text = ""
            lbRagsoc12.Text = ""
            lbRagsoc13.Text = ""
            lbRagsoc14.Text = ""
            lbRagsoc15.Text = ""
            lbRagsoc16.Text = ""
            lbRagsoc17.Text = ""
            lbRagsoc18.Text = ""
            lbRagsoc19.Text = ""
            lbRagsoc20.Text = ""
            lbRagsoc21.Text = ""
            lbRagsoc22.Text = ""
            lbRagsoc23.Text = ""
            lbRagsoc24.Text = ""
            lbRagsoc25.Text = ""
            lbRagsoc26.Text = ""
            lbRagsoc27.Text = ""
            lbRagsoc28.Text = ""
            lbRagsoc29.Text = ""
            lbRagsoc30.Text = ""
            lbRagsoc31.Text = ""
            lbRagsoc32.Text = ""
            lbRagsoc33.Text = ""
            lbRagsoc34.Text = ""
            lbRagsoc35.Text = ""
            lbRagsoc36.Text = ""
            lbRagsoc37.Text = ""
            lbRagsoc38.Text = ""
            lbRagsoc39.Text = ""
            lbRagsoc40.Text = ""

            GctlTipoDoc = " "
            GctlSetRoules()
            GctlApplicaDefaultValue(False)
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try

    End Sub

    ''' <summary>
    ''' Cancel leaves bOK False before closing, so the form reports that no selection was made.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnnulla.Click
        bOK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the loading path, then closes the form. An exception from SelezioneOrdini reaches
    ''' the Catch here, which restores the cursor and keeps the form open. SelezioneOrdiniSingoli
    ''' catches its own exceptions, so the form still closes after it.
    ''' </summary>
    Public Overridable Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Try
            Cursor = Cursors.WaitCursor

            ' The per-row path runs only when dsSenuShared exists and its TTOLTOMO table has at
            ' least one row. A Nothing dataset or an empty table both fall back to the
            ' filter-based selection.
            If Not oCleDica.dsSenuShared Is Nothing Then
                If oCleDica.dsSenuShared.Tables("TTOLTOMO").Rows.Count > 0 Then
                    SelezioneOrdiniSingoli()
                Else
                    SelezioneOrdini()
                End If
            Else
                SelezioneOrdini()
            End If


            Cursor = Cursors.Default
            Me.Close()
        Catch ex As Exception
            GestErr(ex, Me, "")
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Loads each row listed in TTOLTOMO separately, after InitDsDistinta has run once. The loop
    ''' stops at the first failed load, and bOK takes the last result, so one failure leaves bOK
    ''' False even if earlier rows loaded.
    ''' </summary>
    Private Sub SelezioneOrdiniSingoli()
        Try
            Dim bRes As Boolean = False

            Dim sCriteri As String

            Dim rw As DataRow

            oCleDica.InitDsDistinta()

            For Each rw In oCleDica.dsSenuShared.Tables("TTOLTOMO").Rows
                ' Each WHERE matches a single testord row by company, tt_motipork, tt_moanno,
                ' tt_moserie and tt_monumord, and only while td_hhprogdis is 0. The tt_olprogr
                ' value of the same row is passed to CaricaImpegniSingoli with it.
                sCriteri = String.Format("WHERE testord.codditt = {0} AND td_hhprogdis = 0 AND td_tipork = {1} AND td_anno = {2} AND td_serie = {3} AND td_numord = {4}", _
                   CStrSQL(oApp.Ditta), CStrSQL(rw("tt_motipork")), NTSCInt(rw("tt_moanno")), CStrSQL(rw("tt_moserie")), NTSCInt(rw("tt_monumord")))

                bRes = oCleDica.CaricaImpegniSingoli(NTSCInt(rw("tt_olprogr")), sCriteri)

                If Not bRes Then Exit For
            Next rw

            ' Here the header values reach oCleDica after the loads, whereas SelezioneOrdini
            ' assigns them before calling CaricaImpegni.
            oCleDica.AnnoDistinta = NTSCInt(edAnnoDis.Text)
            oCleDica.DataDistinta = NTSCDate(edDataDis.Text)
            oCleDica.NumDistinta = NTSCInt(edNumDis.Text)
            oCleDica.StampaDefinitiva = rbDefinitiva.Checked

            bOK = bRes
        Catch ex As Exception
            ' The exception is reported but not rethrown, so bOK keeps whatever value it had
            ' before and cmdOK_Click still closes the form.
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds one WHERE string from the filter controls and hands it to CaricaImpegni. There is no
    ''' Try here, so errors rise to cmdOK_Click and keep the form open.
    ''' </summary>
    Private Sub SelezioneOrdini()
        Dim sCriteri As String

        ' This base filter always applies: current company, td_tipork R, td_hhprogdis 0 and
        ' td_flevas N. The optional parts below are appended with AND.
        sCriteri = String.Format("WHERE testord.codditt = {0} AND td_tipork = {1} AND td_hhprogdis = {2} ", CStrSQL(oApp.Ditta), CStrSQL("R"), "0")

        sCriteri &= " AND td_flevas = 'N'"

        ' With ckTutto cleared, the year filter is kept and the customer, date and number filters
        ' are added as their radio buttons select. With ckTutto checked, only the year is added in
        ' the Else branch.
        If Not ckTutto.Checked Then
            sCriteri &= " AND td_anno = " & NTSCInt(edAnnoDis.Text).ToString

            If rbAlcuniClienti.Checked Then
                sCriteri &= String.Format(" AND (td_conto BETWEEN {0} AND {1})", NTSCInt(edContoDa.Text), NTSCInt(edContoA.Text))
            End If

            If rbAlcuneDate.Checked Then
                sCriteri &= String.Format(" AND (td_datord BETWEEN {0} AND {1})", CDataSQL(edDataDa.Text), CDataSQL(edDataA.Text))
            End If

            If rbAlcuniNumeri.Checked Then
                ' Empty series bounds become a single space and are written back into the text
                ' boxes. The comparisons and the SQL then work with a real one-character value.
                If edSerieDa.Text = "" Then edSerieDa.Text = " "
                If edSerieA.Text = "" Then edSerieA.Text = " "

                ' Equal series give a plain number range within that series. Different series
                ' match three parts: the start series from edNumDa up, the end series up to
                ' edNumA, and every series strictly between them. For A/100 to C/50, A from 100, C
                ' up to 50 and all of B match.
                If edSerieDa.Text = edSerieA.Text Then
                    sCriteri &= String.Format(" AND (td_numord BETWEEN {0} AND {1}) AND td_serie = {2}", NTSCInt(edNumDa.Text), NTSCInt(edNumA.Text), CStrSQL(edSerieA.Text))
                Else
                    sCriteri &= String.Format(" AND ((td_serie = {0} AND td_numord >= {1}) OR (td_serie = {2} AND td_numord <= {3}) OR (td_serie > {4} AND td_serie < {5}))", CStrSQL(edSerieDa.Text), NTSCInt(edNumDa.Text), CStrSQL(edSerieA.Text), NTSCInt(edNumA.Text), CStrSQL(edSerieDa.Text), CStrSQL(edSerieA.Text))
                End If
            Else
                ' The 40-slot list applies whenever rbAlcuniNumeri is not checked, including with
                ' rbTuttiNumeri. When every slot number is 0, tmpStr stays empty and no number
                ' filter is added.
                Dim tmpStr As String = ""

                ' Each slot with a number above zero adds an OR term. PadRight(1) turns an empty
                ' series into one space, the same blank series used by the range branch.
                If NTSCInt(edNum01.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie01.Text.PadRight(1, " "c)), NTSCInt(edNum01.Text))
                End If
                If NTSCInt(edNum02.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie02.Text.PadRight(1, " "c)), NTSCInt(edNum02.Text))
                End If
                If NTSCInt(edNum03.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie03.Text.PadRight(1, " "c)), NTSCInt(edNum03.Text))
                End If
                If NTSCInt(edNum04.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie04.Text.PadRight(1, " "c)), NTSCInt(edNum04.Text))
                End If
                If NTSCInt(edNum05.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie05.Text.PadRight(1, " "c)), NTSCInt(edNum05.Text))
                End If
                If NTSCInt(edNum06.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie06.Text.PadRight(1, " "c)), NTSCInt(edNum06.Text))
                End If
                If NTSCInt(edNum07.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie07.Text.PadRight(1, " "c)), NTSCInt(edNum07.Text))
                End If
                If NTSCInt(edNum08.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie08.Text.PadRight(1, " "c)), NTSCInt(edNum08.Text))
                End If
                If NTSCInt(edNum09.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie09.Text.PadRight(1, " "c)), NTSCInt(edNum09.Text))
                End If
                If NTSCInt(edNum10.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie10.Text.PadRight(1, " "c)), NTSCInt(edNum10.Text))
                End If
                If NTSCInt(edNum11.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie11.Text.PadRight(1, " "c)), NTSCInt(edNum11.Text))
                End If
                If NTSCInt(edNum12.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie12.Text.PadRight(1, " "c)), NTSCInt(edNum12.Text))
                End If
                If NTSCInt(edNum13.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie13.Text.PadRight(1, " "c)), NTSCInt(edNum13.Text))
                End If
                If NTSCInt(edNum14.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie14.Text.PadRight(1, " "c)), NTSCInt(edNum14.Text))
                End If
                If NTSCInt(edNum15.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie15.Text.PadRight(1, " "c)), NTSCInt(edNum15.Text))
                End If
                If NTSCInt(edNum16.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie16.Text.PadRight(1, " "c)), NTSCInt(edNum16.Text))
                End If
                If NTSCInt(edNum17.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie17.Text.PadRight(1, " "c)), NTSCInt(edNum17.Text))
                End If
                If NTSCInt(edNum18.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie18.Text.PadRight(1, " "c)), NTSCInt(edNum18.Text))
                End If
                If NTSCInt(edNum19.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie19.Text.PadRight(1, " "c)), NTSCInt(edNum19.Text))
                End If
                If NTSCInt(edNum20.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie20.Text.PadRight(1, " "c)), NTSCInt(edNum20.Text))
                End If
                If NTSCInt(edNum21.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie21.Text.PadRight(1, " "c)), NTSCInt(edNum21.Text))
                End If
                If NTSCInt(edNum22.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie22.Text.PadRight(1, " "c)), NTSCInt(edNum22.Text))
                End If
                If NTSCInt(edNum23.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie23.Text.PadRight(1, " "c)), NTSCInt(edNum23.Text))
                End If
                If NTSCInt(edNum24.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie24.Text.PadRight(1, " "c)), NTSCInt(edNum24.Text))
                End If
                If NTSCInt(edNum25.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie25.Text.PadRight(1, " "c)), NTSCInt(edNum25.Text))
                End If
                If NTSCInt(edNum26.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie26.Text.PadRight(1, " "c)), NTSCInt(edNum26.Text))
                End If
                If NTSCInt(edNum27.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie27.Text.PadRight(1, " "c)), NTSCInt(edNum27.Text))
                End If
                If NTSCInt(edNum28.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie28.Text.PadRight(1, " "c)), NTSCInt(edNum28.Text))
                End If
                If NTSCInt(edNum29.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie29.Text.PadRight(1, " "c)), NTSCInt(edNum29.Text))
                End If
                If NTSCInt(edNum30.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie30.Text.PadRight(1, " "c)), NTSCInt(edNum30.Text))
                End If
                If NTSCInt(edNum31.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie31.Text.PadRight(1, " "c)), NTSCInt(edNum31.Text))
                End If
                If NTSCInt(edNum32.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie32.Text.PadRight(1, " "c)), NTSCInt(edNum32.Text))
                End If
                If NTSCInt(edNum33.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie33.Text.PadRight(1, " "c)), NTSCInt(edNum33.Text))
                End If
                If NTSCInt(edNum34.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie34.Text.PadRight(1, " "c)), NTSCInt(edNum34.Text))
                End If
                If NTSCInt(edNum35.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie35.Text.PadRight(1, " "c)), NTSCInt(edNum35.Text))
                End If
                If NTSCInt(edNum36.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie36.Text.PadRight(1, " "c)), NTSCInt(edNum36.Text))
                End If
                If NTSCInt(edNum37.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie37.Text.PadRight(1, " "c)), NTSCInt(edNum37.Text))
                End If
                If NTSCInt(edNum38.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie38.Text.PadRight(1, " "c)), NTSCInt(edNum38.Text))
                End If
                If NTSCInt(edNum39.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie39.Text.PadRight(1, " "c)), NTSCInt(edNum39.Text))
                End If
                If NTSCInt(edNum40.Text) > 0 Then
                    tmpStr &= String.Format(" OR (td_serie = {0} AND td_numord = {1})", CStrSQL(edSerie40.Text.PadRight(1, " "c)), NTSCInt(edNum40.Text))
                End If

                ' Substring(4) drops the leading " OR " of the first term. With slot 1 = A/5 and
                ' slot 3 = blank/7, the result is AND ((td_serie = A AND td_numord = 5) OR
                ' (td_serie = blank AND td_numord = 7)), with the series quoted by CStrSQL.
                If tmpStr > "" Then sCriteri &= " AND (" & tmpStr.Substring(4) & ")"
            End If
        Else
            ' ckTutto checked: only the distinta year narrows the base filter.
            sCriteri &= " AND td_anno = " & NTSCInt(edAnnoDis.Text).ToString
        End If

        ' The header values are set on oCleDica before CaricaImpegni runs with the finished
        ' criteria.
        oCleDica.AnnoDistinta = NTSCInt(edAnnoDis.Text)
        oCleDica.DataDistinta = NTSCDate(edDataDis.Text)
        oCleDica.NumDistinta = NTSCInt(edNumDis.Text)
        oCleDica.StampaDefinitiva = rbDefinitiva.Checked

        ' bOK mirrors the Boolean returned by CaricaImpegni.
        If oCleDica.CaricaImpegni(sCriteri) Then
            bOK = True
        Else
            bOK = False
        End If
    End Sub

    ''' <summary>
    ''' A start of 0 means no lower bound and is left untouched, along with the end.
    ''' </summary>
    Public Overridable Sub edContoDa_Validated(sender As System.Object, e As System.EventArgs) Handles edContoDa.Validated
        Try
            If edContoDa.Text <> "0" Then
                ' A start above the end is rejected, and both bounds go back to 0 and 999999999.
                ' Otherwise the end is set equal to the start, narrowing the range to one account:
                ' typing 150 with the end at 999999999 makes the end 150. The error therefore
                ' shows only after the end was lowered first.
                If NTSCInt(edContoDa.Text) > NTSCInt(edContoA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128581693721677709, "Il codice cliente iniziale non può essere superiore a quello finale"))
                    edContoA.Text = "999999999"
                    edContoDa.Text = "0"
                Else
                    edContoA.Text = edContoDa.Text
                End If
            End If
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub
End Class
