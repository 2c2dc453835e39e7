' Reads and maintains one member's data for a company: the member's tabhhsoci row joined to
' anagra, the member's plot rows in tabhhviso, and a summary of productive surfaces grouped by
' main grape code. GetData gathers all three into a single DataSet, tables TABHHSOCI, TABHHVISO
' and TABUVA, and adds xx_ display columns filled with descriptions resolved through ValCodiceDb.
' SalvaVitigni writes TABHHVISO back by deleting every stored row of the member and reinserting
' the dataset rows in one transaction. RicalcoloRese recalculates the quantities of every plot row
' of the company from the ar_hhresa value that GetCampoTabella reads from artico. Errors are
' passed to GestErr, and failure is reported through the return value.
Imports System.Data.Common
Imports SytaVan.CLN__STD

Public Class CLD15ANCO
	Inherits CLD__BASE

	Public Overridable Function LeggiComuneIstat(ByVal strDitta As String, ByVal Istat As String, ByRef Comune As String) As Boolean
		' Comune is cleared before the query, so a caller that gets no match receives an empty
		' string rather than a stale value.
		LeggiComuneIstat = False

		Dim strSQL As String = ""
		Dim dstTemp As New DataTable
		Try
			Comune = ""

			strSQL = "SELECT * FROM Comuni "
			strSQL += "WHERE co_codistat = " & CStrSQL(Istat)
			dstTemp = OpenRecordset(strSQL)
			' Only an exact single match fills Comune. With zero or several matching rows the
			' function still returns True and Comune stays empty, so True means only that the
			' query ran.
			If dstTemp.Rows.Count = 1 Then
				Comune = NTSCStr(dstTemp.Rows(0).Item("co_denom"))
			End If
			LeggiComuneIstat = True

		Catch ex As Exception
			LeggiComuneIstat = False
			GestErr(ex, Me, strSQL)
		End Try

	End Function

	'-----------------------------------------
	' Funzione che recupera i dati del conto in questione in ANAGRA e TABHHSOCI
	Public Overridable Function GetData(ByVal strDitta As String, ByVal iConto As Integer, ByRef ds As DataSet) As Boolean

		Dim strSQL As String = ""
		Dim strResult As String = ""
		Dim dstTemp As New DataTable
		Try

			' The account must validate in ANAGRA first. If it does not, the function returns
			' False and ds is left untouched.
			If ValCodiceDb(iConto.ToString, strDitta, "ANAGRA", "N", strResult) Then

				strSQL = "SELECT tabhhsoci.*, "
				strSQL += "anagra.an_descr1 AS xx_descr1, anagra.an_descr2 AS xx_descr2, anagra.an_indir AS xx_indir, anagra.an_cap AS xx_cap, anagra.an_citta AS xx_citta, "
				strSQL += "anagra.an_prov AS xx_prov, anagra.an_telef AS xx_telef, anagra.an_cell AS xx_cell, anagra.an_faxtlx AS xx_faxtlx, anagra.an_email AS xx_email, "
				strSQL += "an_tpsogiva AS xx_tpsogiva, an_omocodice AS xx_omocodice "
				strSQL += "FROM tabhhsoci "
				' This is an inner join, so a member with an anagra row but no tabhhsoci row
				' yields no rows here. The block below handles that case.
				strSQL += "INNER JOIN anagra ON tabhhsoci.codditt = anagra.codditt AND tabhhsoci.an_conto = anagra.an_conto "
				strSQL += "WHERE tabhhsoci.codditt = " & CStrSQL(strDitta) & " AND tabhhsoci.an_conto = " & iConto

				ds = OpenRecordset(strSQL, , "TABHHSOCI")

				Dim strSQLInsert As String
				' A missing tabhhsoci row is created with only codditt and an_conto, and the same
				' query is rerun so the join returns it. The iConto > 0 guard prevents a row from
				' being created for account 0 or a negative account.
				If ds.Tables("TABHHSOCI").Rows.Count = 0 And iConto > 0 Then
					strSQLInsert = "INSERT INTO tabhhsoci(codditt, an_conto) "
					strSQLInsert += "VALUES (" & CStrSQL(strDitta) & ", " & iConto.ToString & ")"
					Execute(strSQLInsert)

					ds = OpenRecordset(strSQL, , "TABHHSOCI")
				End If

				' These columns are not in the database. They exist only in the DataTable and are
				' filled row by row below for display.
				With ds.Tables("TABHHSOCI").Columns
					.Add(New DataColumn("xx_codiva", GetType(System.String)))
					.Add(New DataColumn("xx_rappresentante", GetType(System.String)))
				End With

				' Calcolo valore iva 
				Dim riga As DataRow
				Dim strTemp As String
				For Each riga In ds.Tables("TABHHSOCI").Rows()
					riga("xx_codiva") = ""
					riga("xx_rappresentante") = ""

					' A description is looked up only for a positive code. When ValCodiceDb fails,
					' xx_codiva keeps the empty value set just above.
					If NTSCInt(riga("an_codiva")) > 0 Then
						strResult = ""
						If ValCodiceDb(riga("an_codiva").ToString, strDitta, "TABCIVA", "N", strResult) Then
							riga("xx_codiva") = strResult
						End If
					End If

					If NTSCInt(riga("an_rappresentante")) > 0 Then
						strResult = ""
						' This overload also returns the matching anagra row in dstTemp. The
						' representative text is built only when exactly one row comes back.
						If ValCodiceDb(riga("an_rappresentante").ToString, strDitta, "ANAGRA", "N", strResult, dstTemp) Then
							If dstTemp.Rows.Count = 1 Then

								' Creo la descrizione del rappresentante
								strTemp = NTSCStr(dstTemp.Rows(0).Item("an_descr1")) + vbCrLf
								strTemp += NTSCStr(dstTemp.Rows(0).Item("an_descr2")) + vbCrLf
								strTemp += NTSCStr(dstTemp.Rows(0).Item("an_indir")) + vbCrLf
								' The last line joins postal code, city and province with single
								' spaces. For example, "12345", "X" and "YY" give "12345 X YY".
								' The earlier lines are separated by vbCrLf.
								strTemp += NTSCStr(dstTemp.Rows(0).Item("an_cap")) + " " + NTSCStr(dstTemp.Rows(0).Item("an_citta")) + " " + NTSCStr(dstTemp.Rows(0).Item("an_prov"))
								riga("xx_rappresentante") = strTemp

							End If
						End If
					End If
				Next


				' Leggo i dati dei conferimenti
				strSQL = "SELECT * "
				strSQL += "FROM tabhhviso "
				strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & iConto
				' Passing ds adds TABHHVISO to the same DataSet, so the caller receives all three
				' tables in one object.
				ds = OpenRecordset(strSQL, , "TABHHVISO", ds)
				With ds.Tables("TABHHVISO").Columns
					.Add(New DataColumn("xx_desuva", GetType(System.String)))
					.Add(New DataColumn("xx_desuva1", GetType(System.String)))
					.Add(New DataColumn("xx_desuva2", GetType(System.String)))
					.Add(New DataColumn("xx_desuva3", GetType(System.String)))
					.Add(New DataColumn("xx_desuva4", GetType(System.String)))
					.Add(New DataColumn("xx_desuva5", GetType(System.String)))
				End With

				' Calcolo della descrizione delle uva
				For Each riga In ds.Tables("TABHHVISO").Rows()
					riga("xx_desuva") = ""
					riga("xx_desuva1") = ""
					riga("xx_desuva2") = ""
					riga("xx_desuva3") = ""
					riga("xx_desuva4") = ""
					riga("xx_desuva5") = ""

					' Each of the six grape slots, the main one plus five others, is resolved on
					' its own. An empty code leaves its description empty, and a code ARTICO does
					' not validate also leaves it empty.
					If NTSCStr(riga("vs_codiceuva")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva") = strResult
						End If
					End If
					If NTSCStr(riga("vs_codiceuva1")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva1").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva1") = strResult
						End If
					End If
					If NTSCStr(riga("vs_codiceuva2")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva2").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva2") = strResult
						End If
					End If
					If NTSCStr(riga("vs_codiceuva3")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva3").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva3") = strResult
						End If
					End If
					If NTSCStr(riga("vs_codiceuva4")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva4").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva4") = strResult
						End If
					End If
					If NTSCStr(riga("vs_codiceuva5")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("vs_codiceuva5").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_desuva5") = strResult
						End If
					End If
				Next


				' Leggo i dati dai conferimenti riassunti per UVA
				strSQL = "SELECT vs_codiceuva AS tb_coduva, SUM(vs_suptotale) AS tb_suptotale, SUM(vs_supvitata) AS tb_supvitata, SUM(vs_supdoc) AS tb_supdoc "
				strSQL += "FROM tabhhviso "
				strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & iConto & " AND vs_produttivo = 'S'"
				strSQL += " GROUP BY vs_codiceuva "
				ds = OpenRecordset(strSQL, , "TABUVA", ds)
				With ds.Tables("TABUVA").Columns
					.Add(New DataColumn("xx_descrizione", GetType(System.String)))
				End With

				' Calcolo della descrizione delle uva
				For Each riga In ds.Tables("TABUVA").Rows()
					riga("xx_descrizione") = ""
					If NTSCStr(riga("tb_coduva")) > "" Then
						strResult = ""
						If ValCodiceDb(riga("tb_coduva").ToString, strDitta, "ARTICO", "S", strResult) Then
							riga("xx_descrizione") = strResult
						End If
					End If
				Next

				GetData = True
			Else
				GetData = False
			End If

		Catch ex As System.Exception
			' GetData is not assigned here, so it returns the default False. ds may hold only the
			' tables loaded before the error.
			GestErr(ex, Me, strSQL)
		End Try

	End Function

	''' <summary>
	''' This is a full replacement: the dataset must hold the member's complete set of plots,
	''' because any stored row missing from TABHHVISO is deleted and not reinserted.
	''' </summary>
	Public Overridable Function SalvaVitigni(ByRef ds As DataSet, ByVal strDitta As String, ByVal iConto As Integer) As Boolean

		SalvaVitigni = False

		Dim strSQL As String = ""
		Dim strSQLValues As String = ""
		Dim conn As Common.DbConnection = Nothing
		Dim iRowCount As Integer = 0
		Try
			conn = ApriDB()

			ApriTrans(conn)
			' The delete runs inside the transaction, so a failed insert later rolls it back and
			' the stored rows survive.
			strSQL = "DELETE tabhhviso "
			strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & iConto

			iRowCount = Execute(strSQL, , conn)
			' An Execute result of -1 is treated as failure. The code rolls back and closes here,
			' then throws. The Catch block checks IsInTrans and conn.State, so it does not roll
			' back or close a second time.
			If iRowCount = -1 Then
				If IsInTrans Then AnnullaTrans()
				conn.Close()
				Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di salvataggio conferente."))
			End If


			' The column part of the INSERT is built once from the table schema and reused for
			' every row. Each row supplies only its VALUES list, built with the same prefix
			' arguments.
			strSQL = "INSERT INTO TABHHVISO " & GetQueryInsertField(ds.Tables("TABHHVISO"), "vs_", "", "vs_")

			For Each rowBan As DataRow In ds.Tables("TABHHVISO").Rows
				' Rows marked Deleted are skipped. Since the stored rows were already removed,
				' deleting a row in the dataset is enough to remove it from the database. Added,
				' modified and unchanged rows are all reinserted.
				If rowBan.RowState() <> DataRowState.Deleted Then
					strSQLValues = GetQueryInsertValue(ds.Tables("TABHHVISO"), rowBan, "vs_", "", "vs_")
					iRowCount = Execute(strSQL & " VALUES " & strSQLValues, , conn)

					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di scrittura conferimento: Conferimento non salvato"))
					End If
				End If
			Next

			ChiudiTrans()
			conn.Close()

			' Row states are reset only after the commit. After a failure the dataset keeps its
			' pending changes, so the same data can be saved again.
			ds.AcceptChanges()

			SalvaVitigni = True

		Catch ex As Exception
			If IsInTrans Then AnnullaTrans()
			If conn.State = ConnectionState.Open Then conn.Close()
			SalvaVitigni = False
			GestErr(ex, Me, strSQL)
		End Try
	End Function

	''' <summary>
	''' Recalculates quantities for every plot row of the company, not one member. All updates share
	''' one transaction, so one failed update undoes them all.
	''' </summary>
	Public Overridable Sub RicalcoloRese(ByVal strDitta As String)

		Dim strSQL As String = ""
		Dim conn As Common.DbConnection = Nothing
		Dim iRowCount As Integer = 0
		Try
			conn = ApriDB()
			ApriTrans(conn)

			Dim dstData As DataTable
			Dim decResa As Decimal
			strSQL = "SELECT * FROM tabhhviso "
			strSQL += "WHERE codditt = " & CStrSQL(strDitta)
			' Every plot row of the company is read here, without filtering by member.
			dstData = OpenRecordset(strSQL, , conn)

			' Aggiorno le rese dei conferimenti
			For Each riga As DataRow In dstData.Rows

				' Se c'è la uva principale
				If NTSCDec(riga("vs_supdoc")) > 0 Then
					' GetCampoTabella returns "0" when the article is missing or ar_hhresa is
					' null, so the quantity becomes 0 in that case.
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					' The quantity is yield times surface divided by 10000. For example, resa 120
					' and vs_supdoc 5000 give 120 * 5000 / 10000 = 60.
					strSQL += "SET vs_qlidoc = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					' A single row is addressed by company, vs_conto and vs_progr, all taken from
					' the row read above.
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

				' Se c'è la prima uva resistente
				If NTSCStr(riga("vs_codiceuva1")).Trim > "" Then
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva1")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					' The first secondary grape uses its own yield with the main surface. With
					' resa 80 and vs_supdoc 5000, vs_qlidoc1 becomes 40, and this value is
					' independent of vs_qlidoc.
					strSQL += "SET vs_qlidoc1 = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

				' Se c'è la seconda uva resistente
				If NTSCStr(riga("vs_codiceuva2")).Trim > "" Then
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva2")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					' The same yield-times-surface rule as above fills vs_qlidoc2 from the article
					' of vs_codiceuva2.
					strSQL += "SET vs_qlidoc2 = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

				' Se c'è la terza uva resistente
				If NTSCStr(riga("vs_codiceuva3")).Trim > "" Then
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva3")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					strSQL += "SET vs_qlidoc3 = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

				' Se c'è la quarta uva resistente
				If NTSCStr(riga("vs_codiceuva4")).Trim > "" Then
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva4")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					strSQL += "SET vs_qlidoc4 = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

				' Se c'è la quinta uva resistente
				If NTSCStr(riga("vs_codiceuva5")).Trim > "" Then
					' The fifth slot follows the same pattern. Any -1 from Execute aborts the
					' whole recalculation.
					decResa = NTSCDec(GetCampoTabella("artico", "ar_hhresa", "ar_codart = " & CStrSQL(riga("vs_codiceuva5")) & " AND codditt = " & CStrSQL(strDitta)))
					strSQL = "UPDATE tabhhviso "
					strSQL += "SET vs_qlidoc5 = " & CDblSQL(((decResa * NTSCDec(riga("vs_supdoc"))) / 10000)) & " "
					strSQL += "WHERE codditt = " & CStrSQL(strDitta) & " AND vs_conto = " & NTSCInt(riga("vs_conto")) & " AND vs_progr = " & NTSCInt(riga("vs_progr"))

					iRowCount = Execute(strSQL, , conn)
					If iRowCount = -1 Then
						If IsInTrans Then AnnullaTrans()
						conn.Close()
						Throw New NTSException(oApp.Tr(Me, 1277912213696871212, "Si è verificato un errore in fase di aggiornamento rese."))
					End If
				End If

			Next

			ChiudiTrans()
			conn.Close()

		Catch ex As Exception
			If IsInTrans Then AnnullaTrans()
			If conn.State = ConnectionState.Open Then conn.Close()
			GestErr(ex, Me, strSQL)
		End Try

	End Sub

	' Funzione che recupera un campo dal DB
	Public Overridable Function GetCampoTabella(ByVal NomeTabella As String, ByVal NomeCampo As String, ByVal ClausolaWhere As String) As String

		Dim strSQL As String = ""
		Dim dstRese As DataTable
		Dim ValueField As String = "0"

		Try
			strSQL = "SELECT " & NomeCampo & " AS ValoreCampo FROM " & NomeTabella & " WHERE " & ClausolaWhere
			dstRese = OpenRecordset(strSQL)
			If dstRese.Rows.Count > 0 Then
				If Not IsDBNull(dstRese.Rows(0).Item("ValoreCampo")) Then
					ValueField = dstRese.Rows(0).Item("ValoreCampo").ToString()
				End If
			End If
			' Only the rows are cleared. The returned string was copied out before this call.
			dstRese.Clear()

		Catch ex As Exception
			ValueField = ""
			GestErr(ex, Me, strSQL)
		End Try

		Return ValueField

	End Function

End Class
