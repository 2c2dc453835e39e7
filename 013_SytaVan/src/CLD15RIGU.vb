' Reads and writes delivery records (MOVHHCONF) and works out how much each account may still
' deliver, using the summed quantities declared in TABHHVISO. ApriDocumento loads one record by
' company, year, centre and registration number, then calls LetturaSituazioneSocio to add a
' RIEPILOGO table to the same DataSet. That table holds, per article, the net weight delivered in
' the year and the available quantity from QtaDisponibile. ZoomSeconf lists records that still
' have no grade, SalvaConferimento writes the grade, and AggiornaRifDoc links a record to a
' testmag document that EsisteDoc can check for. DeleteDoc removes the record loaded in the
' DataSet inside the caller's connection and transaction.
Imports System.Data.Common
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP

Public Class CLD15RIGU
   Inherits CLD__BASE

   Public nLottoSupero As Integer = 0

   ''' <summary>
   ''' Returns the next free registration number for a company, centre and year as the current
   ''' maximum plus one. ISNULL turns an empty set into 0, so the first record gets 1, and a maximum
   ''' of 41 gives 42. On an error it returns 0, which callers can tell apart from any valid number.
   ''' </summary>
   Public Overridable Function NuovoNumero(ByVal strDitta As String, ByVal CentroRaccolta As Integer, ByVal AnnoConferimento As Integer) As Integer
      Dim Numero As Integer = 0
      Dim strSQL As String = ""
      Dim dttRis As New DataTable()

      Try
         strSQL = "SELECT ISNULL(MAX(cu_numreg), 0) AS Numero FROM MOVHHCONF WHERE codditt = " & CStrSQL(strDitta)
         strSQL = strSQL & " AND cu_anno=" & AnnoConferimento.ToString
         strSQL = strSQL & " AND cu_centro=" & CentroRaccolta.ToString

         dttRis = OpenRecordset(strSQL)

         If dttRis.Rows.Count > 0 Then
            Numero = NTSCInt(dttRis.Rows(0).Item("Numero")) + 1
         End If

         dttRis.Clear()

      Catch ex As Exception
         GestErr(ex, Me, strSQL)
         Numero = 0
      End Try

      Return Numero

   End Function

   ''' <summary>
   ''' Finds the main article that Codart is derived from. It looks for declared rows where Codart
   ''' sits in any of the five vs_codiceuva1..5 slots, then sums what the account delivered of that
   ''' main article in the year. It returns the main code only when that delivered total is
   ''' non-zero, and then sets both ByRef outputs. When no main code is found, the ByRef outputs
   ''' keep whatever the caller passed in.
   ''' </summary>
   Public Overridable Function ConsegnatoPrincipale(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal AnnoConferimento As Integer, ByRef QtaPrincipale As Decimal, ByRef DispPrincipale As Decimal) As String
      Dim strCodPrincipale As String = ""
      Dim strSQL As String = ""
      Dim dttRis As New DataTable()
      Dim QtaConferita As Decimal = 0
      Dim QtaDisponibile As Decimal = 0

      Try
         'Cerco codart da cui deriva
         strSQL = "SELECT ISNULL(vs_codiceuva, '') AS CodiceUva, ISNULL(SUM(vs_qlidoc), 0) AS Qta"
         strSQL = strSQL & " FROM TABHHVISO"
         strSQL = strSQL & String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND (vs_codiceuva1 = {2} OR vs_codiceuva2 = {2} OR vs_codiceuva3 = {2} OR vs_codiceuva4 = {2} OR vs_codiceuva5 = {2})", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))
         strSQL = strSQL & " GROUP BY vs_codiceuva"

         dttRis = OpenRecordset(strSQL)

         If dttRis.Rows.Count > 0 Then
            ' Only the first grouped row is read, so when Codart is listed under several main
            ' codes, just one of them is used.
            strCodPrincipale = NTSCStr(dttRis.Rows(0).Item("CodiceUva"))
            QtaDisponibile = NTSCDec(dttRis.Rows(0).Item("Qta"))
         End If

         dttRis.Clear()

         ' The second query runs only when a main code was found, because an empty code would sum
         ' nothing useful.
         If strCodPrincipale > "" Then
            'Cerco consegnato articolo principale derivato
            strSQL = "SELECT ISNULL(SUM(cu_netto), 0) AS Qta"
            strSQL = strSQL & " FROM MOVHHCONF"
            strSQL = strSQL & String.Format(" WHERE codditt = {0} AND cu_conto = {1} AND cu_codart = {2} AND cu_anno = {3}", CStrSQL(strDitta), Conto.ToString, CStrSQL(strCodPrincipale), AnnoConferimento.ToString)

            dttRis = OpenRecordset(strSQL)

            If dttRis.Rows.Count > 0 Then
               QtaConferita = NTSCDec(dttRis.Rows(0).Item("Qta"))
            End If

            dttRis.Clear()

            ' A main article that was declared but not delivered this year counts as no main
            ' article at all. The code and both quantities are cleared so that the caller sees the
            ' same result as "not found".
            If QtaConferita = 0 Then
               strCodPrincipale = ""
               QtaPrincipale = 0
               DispPrincipale = 0
            Else
               DispPrincipale = QtaDisponibile
               QtaPrincipale = QtaConferita
            End If
         End If
      Catch ex As Exception
         GestErr(ex, Me, strSQL)
         strCodPrincipale = ""
      End Try

      Return strCodPrincipale
   End Function

   ''' <summary>
   ''' Sums one TABHHVISO column over the productive rows of an account. For grape articles (UvaDoc
   ''' True), Derivata 0 sums vs_qlidoc where the main code matches. Derivata n builds the column
   ''' names from n, so Derivata 3 sums vs_qlidoc3 where vs_codiceuva3 matches. For other articles
   ''' it sums vs_supvitata instead, and Derivata is ignored. The function name doubles as the
   ''' result variable, so an error leaves 0.
   ''' </summary>
   Public Overridable Function QtaDisponibile(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal UvaDoc As Boolean, ByVal Derivata As Integer) As Decimal
      QtaDisponibile = 0
      Dim strSQL As String = ""
      Dim dttRis As New DataTable()

      Try
         ' Derivata is put straight into the column names. The shown queries only use slots 1 to
         ' 5, and any other value names a column those queries never touch.
         If UvaDoc = True Then
            If Derivata = 0 Then
               strSQL = "SELECT ISNULL(SUM(vs_qlidoc), 0) AS Qta"
               strSQL = strSQL & " FROM TABHHVISO"

               strSQL = strSQL & String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva = {2}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))
            Else
               strSQL = String.Format("SELECT ISNULL(SUM(vs_qlidoc{0}), 0) AS Qta", Derivata.ToString)
               strSQL = strSQL & " FROM TABHHVISO"

               strSQL = strSQL & String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva{2} = {3}", CStrSQL(strDitta), Conto.ToString, Derivata.ToString, CStrSQL(Codart))
            End If

            dttRis = OpenRecordset(strSQL)

            If dttRis.Rows.Count > 0 Then
               QtaDisponibile = NTSCDec(dttRis.Rows(0).Item("Qta"))
            End If

            dttRis.Clear()
         Else
            strSQL = "SELECT ISNULL(SUM(vs_supvitata), 0) AS Qta"
            strSQL = strSQL & " FROM TABHHVISO"
            strSQL = strSQL & String.Format(" WHERE codditt = {0} AND vs_conto = {1} AND vs_produttivo = 'S' AND vs_codiceuva = {2}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart))

            dttRis = OpenRecordset(strSQL)

            If dttRis.Rows.Count > 0 Then
               QtaDisponibile = NTSCDec(dttRis.Rows(0).Item("Qta"))
            End If

            dttRis.Clear()
         End If
      Catch ex As Exception
         GestErr(ex, Me, strSQL)
         QtaDisponibile = 0
      End Try

      Return QtaDisponibile
   End Function


   ''' <summary>
   ''' Total net weight (cu_netto) delivered by one account for one article in one year. ISNULL
   ''' gives 0 when nothing was delivered, and an error also gives 0.
   ''' </summary>
   Public Overridable Function ConsegnatoContoArticolo(ByVal strDitta As String, ByVal Conto As Integer, ByVal Codart As String, ByVal Anno As Integer) As Decimal
      ConsegnatoContoArticolo = 0
      Dim strSQL As String = ""
      Dim dttRis As New DataTable()

      Try
         strSQL = "SELECT ISNULL(SUM(cu_netto), 0) AS Qta"
         strSQL = strSQL & " FROM MOVHHCONF"
         strSQL = strSQL & String.Format(" WHERE codditt = {0} AND cu_conto = {1} AND cu_codart = {2} AND cu_anno = {3}", CStrSQL(strDitta), Conto.ToString, CStrSQL(Codart), Anno.ToString)

         dttRis = OpenRecordset(strSQL)

         If dttRis.Rows.Count > 0 Then
            ConsegnatoContoArticolo = NTSCDec(dttRis.Rows(0).Item("Qta"))
         End If

         dttRis.Clear()
      Catch ex As Exception
         GestErr(ex, Me, strSQL)
         ConsegnatoContoArticolo = 0
      End Try

      Return ConsegnatoContoArticolo

   End Function

   ''' <summary>
   ''' Loads one delivery record into ds under the table name MOVHHCONF, together with the
   ''' descriptions of account, article and centre from inner joins. A record whose account, article
   ''' or centre has no matching row is therefore not returned. The xx_ columns after the
   ''' descriptions come back as empty strings or decimal(18,5) zeros, which gives every row those
   ''' columns with a fixed type. Returns False if the summary read fails or any error occurs.
   ''' </summary>
   Public Overridable Function ApriDocumento(ByVal strDitta As String, ByVal bNew As Boolean, ByVal nAnno As Integer, ByVal lCentro As Integer, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
      Dim strSQL As String = ""
      Dim Ris As Boolean = False

      Try
         strSQL = "SELECT movhhconf.*, tabhhra.tb_deshhra AS xx_centro, artico.ar_descr AS xx_codart, anagra.an_descr1 AS xx_conto, '' AS xx_articolosupero,"
         strSQL = strSQL & " CAST(0 AS decimal(18, 5)) AS xx_disponibile, CAST(0 AS decimal(18, 5)) AS xx_consegnato, CAST(0 AS decimal(18, 5)) AS xx_residuo,"
         strSQL = strSQL & " '' AS xx_articoloprincipale, CAST(0 AS decimal(18, 5)) AS xx_consegnatoprincipale, CAST(0 AS decimal(18, 5)) AS xx_gradominimouva,"
         strSQL = strSQL & " CAST(0 AS decimal(18, 5)) AS xx_superoammesso"
         strSQL = strSQL & " FROM movhhconf"
         strSQL = strSQL & " INNER JOIN anagra ON anagra.codditt = movhhconf.codditt AND cu_conto = an_conto"
         strSQL = strSQL & " INNER JOIN artico ON artico.codditt = movhhconf.codditt AND cu_codart = ar_codart"
         strSQL = strSQL & " INNER JOIN tabhhra ON tabhhra.codditt = movhhconf.codditt AND cu_centro = tb_codhhra"

         ' A new record is requested with registration number -1. When no stored row has that
         ' number, the table comes back with its columns but no rows, and lNumdoc is not used.
         If bNew = True Then
            'Nuova Scheda
            strSQL = strSQL & String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, (-1).ToString, lCentro.ToString)
         Else
            'Apri
            strSQL = strSQL & String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, lNumdoc.ToString, lCentro.ToString)
         End If

         ds = OpenRecordset(strSQL, DBTIPO.DBPRINC, "MOVHHCONF", Nothing)

         Ris = True

         ' With a loaded record, the summary is built for that record's account. Without one, it
         ' is built for account 0.
         If ds.Tables("MOVHHCONF").Rows.Count > 0 Then
            'Caricamento Lista Doveri Soci Selezionati
            Ris = LetturaSituazioneSocio(strDitta, nAnno, NTSCInt(ds.Tables("MOVHHCONF").Rows(0).Item("cu_conto")), ds)
         Else
            'Nuova Scheda
            Ris = LetturaSituazioneSocio(strDitta, nAnno, 0, ds)
         End If

         ' AcceptChanges runs only after a successful summary, so the loaded rows and the
         ' gdisponibile values written into RIEPILOGO start out unmodified. A later save would
         ' otherwise see them as pending changes.
         If Ris = True Then
            ds.AcceptChanges()
         End If

      Catch ex As Exception
         GestErr(ex, Me)
         Ris = False
      End Try

      Return Ris

   End Function

   ''' <summary>
   ''' Fills dttCentri with every collection centre of the company. Returns False and leaves
   ''' dttCentri unchanged when the query fails.
   ''' </summary>
   Public Overridable Function LeggiCentriRaccolta(ByVal strDitta As String, ByRef dttCentri As DataTable) As Boolean
      Dim strSQL As String = ""
      Dim Ris As Boolean = False

      Try
         strSQL = "SELECT tabhhra.* "
         strSQL = strSQL & " FROM tabhhra"
         strSQL = strSQL & String.Format(" WHERE tabhhra.codditt = {0}", CStrSQL(strDitta))

         dttCentri = OpenRecordset(strSQL)

         Ris = True
      Catch ex As Exception
         GestErr(ex, Me)
         Ris = False
      End Try

      Return Ris

   End Function

   ''' <summary>
   ''' Works out the same figures as LetturaSituazioneSocio for printing, for a single record only.
   ''' It reads the record, then sums that account's deliveries of that record's article in the year
   ''' into a private DataSet. TotConferito and TotDisponibile are set only when exactly one record
   ''' and one summary row exist, and are otherwise left as passed. It returns True even when the
   ''' record is not found.
   ''' </summary>
   Public Overridable Function LetturaSituazioneSocioStampa(ByVal strDitta As String, ByVal nAnno As Integer _
                                         , ByVal nCentro As Short _
                                         , ByVal lNumreg As Integer _
                                         , ByRef TotConferito As Decimal _
                                         , ByRef TotDisponibile As Decimal) As Boolean
		Dim strSQL As String = ""
		Dim strDescrArt As String = ""
		Dim Ris As Boolean = False
		Dim dttArtico As DataTable = New DataTable
		Dim dttMovhhconf As DataTable = New DataTable
		Dim ds As New DataSet
		Dim GestioneUva As Boolean = False
		Dim GestioneUvaSingola As Boolean = False
		Dim Disponibile As Decimal = 0
		Dim DisponibileUva As Decimal = 0
		Dim Derivata As Integer = 0
		Dim ContoConferimento As Integer = 0
		Dim CodArtConferimento As String = ""
		Try
			strSQL = "SELECT movhhconf.*"
			strSQL = strSQL & " FROM movhhconf"
			strSQL = strSQL & String.Format(" WHERE movhhconf.codditt = {0} AND cu_anno = {1} AND cu_numreg = {2} AND cu_centro = {3}", CStrSQL(strDitta), nAnno.ToString, lNumreg.ToString, nCentro.ToString)

			dttMovhhconf = OpenRecordset(strSQL)

			If dttMovhhconf.Rows.Count = 1 Then
				ContoConferimento = NTSCInt(dttMovhhconf.Rows(0).Item("cu_conto"))
				CodArtConferimento = NTSCStr(dttMovhhconf.Rows(0).Item("cu_codart"))

				strSQL = "SELECT cu_codart, ISNULL(SUM(cu_netto), 0) AS gconferito, CAST(0 AS decimal(18, 5)) AS gdisponibile"
				strSQL = strSQL & " FROM movhhconf"
				strSQL = strSQL & String.Format(" WHERE movhhconf.codditt = {0} AND cu_conto = {1} AND cu_anno = {2} AND cu_codart = {3}", CStrSQL(strDitta), ContoConferimento.ToString, nAnno.ToString, CStrSQL(CodArtConferimento))
				strSQL = strSQL & " GROUP BY cu_codart"

				ds = OpenRecordset(strSQL, DBTIPO.DBPRINC, "RIEPILOGO", ds)

				For Each Riga As DataRow In ds.Tables("RIEPILOGO").Rows
					' ValCodiceDb must succeed before dttArtico row 0 is read. When it fails, the
					' row keeps its gdisponibile of 0.
					Ris = ValCodiceDb(NTSCStr(Riga.Item("cu_codart")), strDitta, "ARTICO", "S", strDescrArt, dttArtico, "", "", "")

					If Ris = True Then
						' Articles of group "C" or "S" use the declared-litres columns through
						' QtaDisponibile with UvaDoc True. Every other article uses vs_supvitata
						' scaled by the article's ar_hhresa.
						If NTSCStr(dttArtico.Rows(0).Item("ar_hhgruppouva")) = "C" Or NTSCStr(dttArtico.Rows(0).Item("ar_hhgruppouva")) = "S" Then
							GestioneUva = True
						Else
							GestioneUva = False
						End If

						Disponibile = 0

						If GestioneUva = True Then
							DisponibileUva = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(Riga.Item("cu_codart")), GestioneUva, 0)

							Derivata = 1
							GestioneUvaSingola = False

							' When the main code has nothing declared, derivation slots 1 to 5 are
							' tried in order until one gives a non-zero sum. After slot 5 still
							' gives 0, Derivata is 6 and the -1 marker ends the loop. In that case
							' Disponibile stays 0.
							Do While DisponibileUva = 0
								DisponibileUva = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(Riga.Item("cu_codart")), GestioneUva, Derivata)

								GestioneUvaSingola = True
								Derivata = Derivata + 1

								If Derivata = 6 And DisponibileUva = 0 Then
									DisponibileUva = -1
								End If
							Loop

							If DisponibileUva <> -1 Then
								Disponibile = DisponibileUva
							End If
						Else
							DisponibileUva = QtaDisponibile(strDitta, ContoConferimento, NTSCStr(Riga.Item("cu_codart")), GestioneUva, 0)
							' The vs_supvitata sum is divided by 10000, multiplied by ar_hhresa
							' and rounded to 2 decimals with halves away from zero. For example,
							' 25000 and 120 give 2.5 × 120 = 300.00, and 12345 and 80 give 98.76.
							Disponibile = Math.Round((DisponibileUva / 10000) * NTSCDec(dttArtico.Rows(0).Item("ar_hhresa")), 2, MidpointRounding.AwayFromZero)
						End If

						Riga.Item("gdisponibile") = Disponibile
					End If
				Next

				If ds.Tables("RIEPILOGO").Rows.Count = 1 Then
					TotConferito = NTSCDec(ds.Tables("RIEPILOGO").Rows(0).Item("gconferito"))
					TotDisponibile = NTSCDec(ds.Tables("RIEPILOGO").Rows(0).Item("gdisponibile"))
				End If
			End If

			Ris = True
		Catch ex As Exception
			GestErr(ex, Me)
			Ris = False
		End Try
		Return Ris
	End Function


	''' <summary>
	''' Rebuilds the RIEPILOGO table in ds for one account and year. It holds one row per article
	''' with the delivered total (gconferito) and the available quantity (gdisponibile), worked out
	''' as in LetturaSituazioneSocioStampa. Any single row whose article lookup fails keeps
	''' gdisponibile 0, and the method still returns True. An exception returns False.
	''' </summary>
	Public Overridable Function LetturaSituazioneSocio(ByVal strDitta As String, ByVal nAnno As Integer, ByVal lConto As Integer, ByRef ds As DataSet) As Boolean
		Dim strSQL As String = ""
		Dim strDescrArt As String = ""
		Dim Ris As Boolean = False
		Dim dttArtico As DataTable = New DataTable
		Dim GestioneUva As Boolean = False
		Dim GestioneUvaSingola As Boolean = False
		Dim Disponibile As Decimal = 0
		Dim DisponibileUva As Decimal = 0
		Dim Derivata As Integer = 0

		Try
			' Any previous RIEPILOGO is dropped first, so loading into the same DataSet gives a
			' fresh summary instead of keeping rows from an earlier account.
			If ds.Tables.Contains("RIEPILOGO") Then
				ds.Tables.Remove("RIEPILOGO")
			End If

			strSQL = "SELECT cu_codart, ISNULL(SUM(cu_netto), 0) AS gconferito, CAST(0 AS decimal(18, 5)) AS gdisponibile"
			strSQL = strSQL & " FROM movhhconf"
			strSQL = strSQL & String.Format(" WHERE movhhconf.codditt = {0} AND cu_conto = {1} AND cu_anno = {2}", CStrSQL(strDitta), lConto.ToString, nAnno.ToString)
			strSQL = strSQL & " GROUP BY cu_codart"

			ds = OpenRecordset(strSQL, DBTIPO.DBPRINC, "RIEPILOGO", ds)

			For Each Riga As DataRow In ds.Tables("RIEPILOGO").Rows
				Ris = ValCodiceDb(NTSCStr(Riga.Item("cu_codart")), strDitta, "ARTICO", "S", strDescrArt, dttArtico, "", "", "")

				If Ris = True Then
					If NTSCStr(dttArtico.Rows(0).Item("ar_hhgruppouva")) = "C" Or NTSCStr(dttArtico.Rows(0).Item("ar_hhgruppouva")) = "S" Then
						GestioneUva = True
					Else
						GestioneUva = False
					End If

					Disponibile = 0

					If GestioneUva = True Then
						DisponibileUva = QtaDisponibile(strDitta, lConto, NTSCStr(Riga.Item("cu_codart")), GestioneUva, 0)

						Derivata = 1
						GestioneUvaSingola = False

						' Same fallback as in the print version: slots 1 to 5 are tried until one
						' is non-zero. -1 marks "none found" so that Disponibile stays 0.
						Do While DisponibileUva = 0
							DisponibileUva = QtaDisponibile(strDitta, lConto, NTSCStr(Riga.Item("cu_codart")), GestioneUva, Derivata)

							GestioneUvaSingola = True
							Derivata = Derivata + 1

							If Derivata = 6 And DisponibileUva = 0 Then
								DisponibileUva = -1
							End If
						Loop


						If DisponibileUva <> -1 Then
							Disponibile = DisponibileUva
						End If
					Else
						DisponibileUva = QtaDisponibile(strDitta, lConto, NTSCStr(Riga.Item("cu_codart")), GestioneUva, 0)
						' Non-grape articles convert the vs_supvitata sum by /10000 × ar_hhresa,
						' rounded to 2 decimals away from zero. For example, 50000 with a resa of
						' 90 gives 450.00.
						Disponibile = Math.Round((DisponibileUva / 10000) * NTSCDec(dttArtico.Rows(0).Item("ar_hhresa")), 2, MidpointRounding.AwayFromZero)
					End If

					Riga.Item("gdisponibile") = Disponibile
				End If
			Next

			Ris = True

		Catch ex As Exception
			GestErr(ex, Me)
			Ris = False
		End Try
		Return Ris
	End Function

	''' <summary>
	''' Writes the average grade to the rows that match company, centre, registration number and
	''' registration date. The year is not in the filter, so the date picks out the record. Returns
	''' True once Execute is called without an exception, whatever number of rows it affected, and
	''' False on an exception.
	''' </summary>
	Public Overridable Function SalvaConferimento(ByVal strDitta As String, ByVal Centro As Integer, ByVal Numreg As Integer, ByVal Datareg As Date, ByVal GradoMedio As Decimal) As Boolean
		Dim Ris As Boolean = False

		Try
			'SALVATAGGIO INFO SULLA UVA
			Dim strSQL As String = "UPDATE MOVHHCONF "
			strSQL = strSQL & String.Format("SET cu_gradouva = {0} ", CDblSQL(GradoMedio))
			strSQL = strSQL & String.Format("WHERE codditt = {0} AND cu_centro = {1} AND cu_numreg = {2} AND cu_datareg = {3}", CStrSQL(strDitta), Centro, Numreg, CDataSQL(Datareg))
			Execute(strSQL)

			Ris = True

		Catch ex As Exception
			GestErr(ex, Me)
		End Try

		Return Ris

	End Function

	''' <summary>
	''' Hook that does nothing and returns True. Being Overridable, it can be replaced in a derived
	''' class to run checks before a delete on the caller's connection.
	''' </summary>
	Public Overridable Function SalvaConferimentoBeforeDelete(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
		Dim strSQL As String = ""

		Try


			Return True

		Catch ex As Exception
			GestErr(ex, Me, strSQL)
		End Try
	End Function

	''' <summary>
	''' Hook that does nothing and returns True. Being Overridable, it can be replaced in a derived
	''' class to do extra work before the caller closes its transaction.
	''' </summary>
	Public Overridable Function SalvaConferimentoBeforeChiudiTrans(ByRef ds As DataSet, ByVal strState As String, ByRef strError As String, ByRef dbConn As DbConnection) As Boolean
		Dim strSQL As String = ""

		Try

			Return True

		Catch ex As Exception
			GestErr(ex, Me, strSQL)
		End Try
	End Function

	''' <summary>
	''' Deletes the record whose key is read from the first row of ds.Tables("MOVHHCONF"), so
	''' ApriDocumento or an equal load must have filled that table. The delete runs on the caller's
	''' dbConn, which belongs to its transaction.
	''' </summary>
	Public Overridable Function DeleteDoc(ByVal strState As String, ByRef ds As DataSet, ByRef dbConn As DbConnection) As Boolean
		Dim Ris As Boolean
		Dim strSQL As String = ""
		Dim nEsito As Integer

		Try
			strSQL = "DELETE FROM movhhconf WHERE"

			strSQL = strSQL & " codditt = " & CStrSQL(ds.Tables("MOVHHCONF").Rows(0).Item("codditt").ToString)
			strSQL = strSQL & " AND cu_anno = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_anno").ToString)
			strSQL = strSQL & " AND cu_centro = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_centro").ToString)
			strSQL = strSQL & " AND cu_numreg = " & CDblSQL(ds.Tables("MOVHHCONF").Rows(0).Item("cu_numreg").ToString)

			nEsito = Execute(strSQL, DBTIPO.DBPRINC, dbConn)

			' A result of -1 from Execute is taken as failure. The transaction is rolled back and
			' the connection closed before throwing, so no partial work stays open.
			If nEsito = -1 Then
				If IsInTrans() Then AnnullaTrans()
				dbConn.Close()
				Throw New NTSException(oApp.Tr(Me, 127791221369375333, "Si è verificato un errore in fase di cancellazione conferimento: Conferimento non cancellato"))
			End If

			Ris = True

			Return Ris

		Catch ex As Exception
			' The thrown error ends up here too. That is why the rollback and close are guarded by
			' IsInTrans and the connection state. Having no Return in this branch, the function
			' gives the Boolean default False.
			If IsInTrans() Then AnnullaTrans()
			If dbConn.State = ConnectionState.Open Then dbConn.Close()
			GestErr(ex, Me, strSQL)
		End Try
	End Function

   ''' <summary>
   ''' Returns the SECONF DataSet of delivery records for one company and year that have a gross
   ''' weight but no grade yet (cu_gradouva 0, cu_lordo &gt; 0), for a lookup list. Returns Nothing
   ''' on error.
   ''' </summary>
   Public Overridable Function ZoomSeconf(ByVal nAnno As Integer, ByVal lContoDa As Integer, ByVal lContoA As Integer, ByVal strDataDa As String, ByVal strDataA As String, ByVal nCentroDa As Integer, ByVal nCentroA As Integer, ByVal strCodart As String, ByVal strDitta As String) As DataSet
      Dim ds As New DataSet
      Dim strSQL As String = ""

      Try
         strSQL = "SELECT MOVHHCONF.*, an_descr1 AS xx_conto,"
         strSQL += " tb_deshhra AS xx_centro, ar_descr AS xx_codart"
         strSQL += " FROM movhhconf"
         strSQL += " INNER JOIN anagra ON movhhconf.codditt = anagra.codditt AND movhhconf.cu_conto = anagra.an_conto"
         strSQL += " INNER JOIN tabhhra ON movhhconf.codditt = tabhhra.codditt AND movhhconf.cu_centro = tabhhra.tb_codhhra"
         strSQL += " INNER JOIN artico ON movhhconf.codditt = artico.codditt AND movhhconf.cu_codart = artico.ar_codart"
         strSQL += String.Format(" WHERE cu_anno = {0} AND movhhconf.codditt = {1}", nAnno, CStrSQL(strDitta))

         ' A range filter is added only when it differs from the full default: accounts 0 to
         ' 999999999, dates 01/01/1900 to 31/12/2099, centres 0 to 9999. For example, centres 0 to
         ' 9999 add nothing, while 3 to 3 adds BETWEEN 3 AND 3.
         If lContoDa <> 0 Or lContoA <> 999999999 Then
            strSQL += " AND cu_conto BETWEEN " & lContoDa.ToString & " AND " & lContoA.ToString
         End If

         If NTSCDate(strDataDa) <> NTSCDate(IntSetDate("01/01/1900")) Or NTSCDate(strDataA) <> NTSCDate(IntSetDate("31/12/2099")) Then
            strSQL += " AND cu_datareg BETWEEN " & CDataSQL(strDataDa) & " AND " & CDataSQL(strDataA)
         End If

         If nCentroDa <> 0 Or nCentroA <> 9999 Then
            strSQL += " AND cu_centro BETWEEN " & nCentroDa.ToString & " AND " & nCentroA.ToString
         End If

         ' An empty article code means any article.
         If strCodart <> "" Then
            strSQL += " AND cu_codart = " & CStrSQL(strCodart)
         End If

         strSQL += " AND cu_gradouva = 0 AND cu_lordo > 0"

         ds = OpenRecordset(strSQL, DBTIPO.DBPRINC, "SECONF", Nothing)

         Return ds

      Catch ex As Exception
         GestErr(ex, Me)
         Return Nothing
      End Try

   End Function

   ''' <summary>
   ''' True when at least one testmag document has this type, year, series and number; TOP 1 stops
   ''' at the first match. On an error, GestErr runs and the function gives False, the Boolean
   ''' default, and the Finally clears the table on every path.
   ''' </summary>
   Public Overridable Function EsisteDoc(ByVal strDitta As String _
                                          , ByVal strTipork As String _
                                          , ByVal nAnno As Integer _
                                          , ByVal strSerie As String _
                                          , ByVal lNumdoc As Integer) As Boolean
      Dim sSQL As String = ""
      Dim dt As New DataTable
      Try
         sSQL = "SELECT TOP 1 tm_conto FROM testmag " _
                & " WHERE codditt = " & CStrSQL(strDitta) _
                & " AND tm_tipork = " & CStrSQL(strTipork) _
                & " AND tm_anno = " & nAnno.ToString _
                & " AND tm_serie = " & CStrSQL(strSerie) _
                & " AND tm_numdoc = " & lNumdoc.ToString
         dt = OpenRecordset(sSQL)
         If dt.Rows.Count = 0 Then
            Return False
         End If
         dt.Clear()
         Return True
      Catch ex As Exception
         GestErr(ex, Me, sSQL)
      Finally
         dt.Clear()
      End Try
   End Function

   ''' <summary>
   ''' Stores a link to a testmag document on the delivery record. The record is found by its own
   ''' year nAnno, centre and number, while the stored link year is AnnoDocumento, which can differ
   ''' from nAnno. Returns False when Execute returns -1 or an exception occurs.
   ''' </summary>
   Public Overridable Function AggiornaRifDoc(ByVal strDitta As String _
                                              , ByVal strTipork As String _
                                              , ByVal nAnno As Integer _
                                              , ByVal strSerie As String _
                                              , ByVal lNumdoc As Integer _
                                              , ByVal Centro As Integer _
                                              , ByVal NumReg As Integer _
                                              , ByVal AnnoDocumento As Integer) As Boolean
      Dim Ris As Integer
      Dim sSQL As String = ""
      AggiornaRifDoc = False
      Try

         'SALVATAGGIO INFO SULLA UVA
         sSQL = "UPDATE movhhconf "
         sSQL = sSQL & String.Format(" SET cu_riftipork = {0}, cu_rifanno = {1}, cu_rifserie = {2}, cu_rifnumdoc = {3}", _
                                     CStrSQL(strTipork), _
                                     AnnoDocumento, _
                                     CStrSQL(strSerie), _
                                     lNumdoc)
         sSQL = sSQL + String.Format(" WHERE codditt = {0} AND cu_anno = {1} AND cu_centro = {2} AND cu_numreg = {3}", _
                                             CStrSQL(strDitta), _
                                             nAnno, _
                                             Centro, _
                                             NumReg)

         Ris = Execute(sSQL)

         If Ris = -1 Then
            AggiornaRifDoc = False
         Else
            AggiornaRifDoc = True
         End If

      Catch ex As Exception
         GestErr(ex, Me, sSQL)
      End Try

   End Function
End Class
