''' <summary>
''' Data class of the deposit register prints (BD15RVUO). It fills the work tables TTHHSTVUO and
''' TTHHSTVUOR from the empties movements MOVHHVUO for one instance id, marks the movements printed
''' in the final register (mvv_flstdef = "S") and releases them again. A movement of type "R" is a
''' return and lowers the balance; any other type is a delivery and raises it.
''' </summary>
Public Class CLD15RVUO
	Inherits CLD__BASE

	' Delivered, returned and signed quantity of a movement, for the sums below.
	Private Const strConsegnati As String = "CASE WHEN mvv_tipo <> 'R' THEN mvv_quant ELSE 0 END"
	Private Const strResi As String = "CASE WHEN mvv_tipo = 'R' THEN mvv_quant ELSE 0 END"
	Private Const strSegno As String = "CASE WHEN mvv_tipo = 'R' THEN -mvv_quant ELSE mvv_quant END"

	''' <summary>
	''' The register from datini to datfin: in TTHHSTVUO one row a movement not yet printed in the
	''' final register, in date order, with the article's running balance; in TTHHSTVUOR one row an
	''' article with its balance before the movements listed (those before datini and those already
	''' printed final), what was delivered and returned in them, and the balance at the end. TipoStampa "DEF" then marks the movements printed as final.
	''' </summary>
	Public Overridable Function InserDatiTTHH0(ByVal lIITT As Integer, ByVal strDitta As String, ByVal TipoStampa As String, ByVal datini As String, ByVal datfin As String) As Boolean
		Dim dIni As Date = NTSCDate(datini).Date
		Dim dFin As Date = NTSCDate(datfin).Date
		Dim dicSaldo As New Dictionary(Of String, Integer)
		Dim lstPar As New List(Of Object)
		Dim strValori As New List(Of String)
		Dim nRiga As Integer = 0

		EseguiConParametri("INSERT INTO tthhstvuor (codditt, instid, tt_codart, tt_desart, tt_precedente, tt_consegnati, tt_resi, tt_saldo, tt_tipost) " &
			"SELECT @ditta, @inst, mvv_codart, MAX(COALESCE(ar_descr, '')), " &
			"SUM(CASE WHEN mvv_datdoc < @ini OR mvv_flstdef <> 'N' THEN " & strSegno & " ELSE 0 END), " &
			"SUM(CASE WHEN mvv_datdoc >= @ini AND mvv_flstdef = 'N' THEN " & strConsegnati & " ELSE 0 END), " &
			"SUM(CASE WHEN mvv_datdoc >= @ini AND mvv_flstdef = 'N' THEN " & strResi & " ELSE 0 END), " &
			"SUM(" & strSegno & "), @tipo " &
			"FROM movhhvuo LEFT JOIN artico ON artico.codditt = movhhvuo.codditt AND ar_codart = mvv_codart " &
			"WHERE movhhvuo.codditt = @ditta AND mvv_datdoc < @fin1 GROUP BY mvv_codart ORDER BY mvv_codart",
			"@ditta", strDitta, "@inst", lIITT, "@ini", dIni, "@fin1", dFin.AddDays(1), "@tipo", TipoStampa)

		For Each dr As DataRow In EseguiConParametri("SELECT tt_codart, tt_precedente FROM tthhstvuor WHERE codditt = @ditta AND instid = @inst", "@ditta", strDitta, "@inst", lIITT).Rows
			dicSaldo(NTSCStr(dr("tt_codart")).ToUpper) = NTSCInt(dr("tt_precedente"))
		Next

		Dim dtMov As DataTable = EseguiConParametri("SELECT mvv_datdoc, mvv_conto, COALESCE(an_descr1, '') AS an_descr1, mvv_codart, COALESCE(ar_descr, '') AS ar_descr, mvv_tipo, mvv_quant " &
			"FROM movhhvuo LEFT JOIN anagra ON anagra.codditt = movhhvuo.codditt AND an_conto = mvv_conto " &
			"LEFT JOIN artico ON artico.codditt = movhhvuo.codditt AND ar_codart = mvv_codart " &
			"WHERE movhhvuo.codditt = @ditta AND mvv_datdoc >= @ini AND mvv_datdoc < @fin1 AND mvv_flstdef = 'N' ORDER BY mvv_datdoc, mvv_progr",
			"@ditta", strDitta, "@ini", dIni, "@fin1", dFin.AddDays(1))
		lstPar.AddRange(New Object() {"@ditta", strDitta, "@inst", lIITT, "@tipo", TipoStampa})
		For Each dr As DataRow In dtMov.Rows
			Dim strArt As String = NTSCStr(dr("mvv_codart")).ToUpper
			Dim nQuant As Integer = NTSCInt(dr("mvv_quant"))
			Dim bReso As Boolean = NTSCStr(dr("mvv_tipo")) = "R"
			If Not dicSaldo.ContainsKey(strArt) Then dicSaldo(strArt) = 0
			dicSaldo(strArt) += If(bReso, -nQuant, nQuant)
			nRiga += 1
			Dim p As String = "@r" & nRiga & "_"
			strValori.Add("(@ditta, @inst, " & p & "0, " & p & "1, " & p & "2, " & p & "3, " & p & "4, " & p & "5, " & p & "6, " & p & "7, " & p & "8, " & p & "9, @tipo)")
			lstPar.AddRange(New Object() {p & "0", nRiga, p & "1", dr("mvv_datdoc"), p & "2", dr("mvv_conto"), p & "3", dr("an_descr1"), p & "4", dr("mvv_codart"),
				p & "5", dr("ar_descr"), p & "6", dr("mvv_tipo"), p & "7", If(bReso, 0, nQuant), p & "8", If(bReso, nQuant, 0), p & "9", dicSaldo(strArt)})
		Next
		If strValori.Count > 0 Then
			EseguiConParametri("INSERT INTO tthhstvuo (codditt, instid, tt_riga, tt_datdoc, tt_conto, tt_descr, tt_codart, tt_desart, tt_tipo, tt_consegnati, tt_resi, tt_saldo, tt_tipost) VALUES " &
				String.Join(", ", strValori), lstPar.ToArray)
		End If

		If TipoStampa = "DEF" Then
			EseguiConParametri("UPDATE movhhvuo SET mvv_flstdef = 'S' WHERE codditt = @ditta AND mvv_datdoc >= @ini AND mvv_datdoc < @fin1 AND mvv_flstdef = 'N'",
				"@ditta", strDitta, "@ini", dIni, "@fin1", dFin.AddDays(1))
		End If
		Return True
	End Function

	''' <summary>
	''' The summary: in TTHHSTVUO one row an account and article within the bounds, with the balance
	''' before datini, what was delivered and returned up to datfin, and the balance at the end.
	''' </summary>
	Public Overridable Function InserDatiTTHH1(ByVal lIITT As Integer, ByVal strDitta As String, ByVal TipoStampa As String, ByVal datini As Date, ByVal datfin As Date, ByVal DaConto As Integer, ByVal AConto As Integer, ByVal DaCodart As String, ByVal ACodart As String) As Boolean
		EseguiConParametri("INSERT INTO tthhstvuo (codditt, instid, tt_conto, tt_descr, tt_codart, tt_desart, tt_precedente, tt_consegnati, tt_resi, tt_saldo, tt_tipost) " &
			"SELECT @ditta, @inst, mvv_conto, MAX(COALESCE(an_descr1, '')), mvv_codart, MAX(COALESCE(ar_descr, '')), " &
			"SUM(CASE WHEN mvv_datdoc < @ini THEN " & strSegno & " ELSE 0 END), " &
			"SUM(CASE WHEN mvv_datdoc >= @ini THEN " & strConsegnati & " ELSE 0 END), " &
			"SUM(CASE WHEN mvv_datdoc >= @ini THEN " & strResi & " ELSE 0 END), " &
			"SUM(" & strSegno & "), @tipo " &
			"FROM movhhvuo LEFT JOIN anagra ON anagra.codditt = movhhvuo.codditt AND an_conto = mvv_conto " &
			"LEFT JOIN artico ON artico.codditt = movhhvuo.codditt AND ar_codart = mvv_codart " &
			"WHERE movhhvuo.codditt = @ditta AND mvv_datdoc < @fin1 AND mvv_conto BETWEEN @daconto AND @aconto AND mvv_codart BETWEEN @dacod AND @acod " &
			"GROUP BY mvv_conto, mvv_codart ORDER BY mvv_conto, mvv_codart",
			"@ditta", strDitta, "@inst", lIITT, "@ini", datini.Date, "@fin1", datfin.Date.AddDays(1), "@daconto", DaConto, "@aconto", AConto,
			"@dacod", DaCodart, "@acod", ACodart, "@tipo", TipoStampa)
		Return True
	End Function

	''' <summary>Releases the company's movements printed in the final register from DataSblocco on.</summary>
	Public Overridable Function SbloccaMovimenti(ByVal strDitta As String, ByVal DataSblocco As Date) As Boolean
		EseguiConParametri("UPDATE movhhvuo SET mvv_flstdef = 'N' WHERE codditt = @ditta AND mvv_datdoc >= @dat AND mvv_flstdef = 'S'",
			"@ditta", strDitta, "@dat", DataSblocco.Date)
		Return True
	End Function

	''' <summary>Empties a work table of the rows whose id column sTTID holds lIITTid.</summary>
	Public Overridable Sub ResetTable(ByVal NomeTabella As String, ByVal sTTID As String, ByVal lIITTid As Integer)
		EseguiConParametri("DELETE FROM " & NomeTabella.ToLower & " WHERE " & sTTID & " = @id", "@id", lIITTid)
	End Sub
End Class
