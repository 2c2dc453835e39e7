' Stand-in for the host's document entities (a plain one: the host's document engine is not rebuilt):
' CLEMGDOCU, the base of the warehouse and sales document entities, and CLEVEBOLL ("BEVEBOLL"), the
' document entity the parts create their documents through. A document is a header row in TESTMAG
' (tm_* columns, et_* in dttET, table TESTA) and its rows in MOVMAG (mm_*, ec_* in dttEC, table CORPO).
' The check switches the parts set are kept as plain fields; a row is checked only for its article.
Imports MySqlConnector

Public Class CLEMGDOCU
    Inherits CLE__BASE

    Public dttET As DataTable
    Public dttEC As DataTable
    ''' <summary>The rows of the components of a row (dtrHT), kept with the document and not written.</summary>
    Public dttECIMP As DataTable
    Public dtrHT As DataRow
    Public bDocEmesso As Boolean
    Public bInNuovoDocSilent As Boolean
    Public bInCreaDocDaGnor As Boolean
    Public bInImportRigheOrd As Boolean
    Public bInImportRigheDiba As Boolean
    Public strTestEsist As String = "S"
    Public strTestSottoCosto As String = "S"
    Public strTestScomin As String = "S"
    Public bTestEsistPerComm As Boolean = True
    Public bDisabilitaCheckDateAnteriori As Boolean
    Public bNoDatValDistinta As Boolean
    Public bDisabilitaMsgQuantZero As Boolean
    Public bModuloCRM As Boolean
    Public bIsCRMUser As Boolean
    Public bCambioSerieMantieniNumero As Boolean
    Public bLottoNew As Boolean
    Public bNonValidare As Boolean
    Public lNoModifQuantSuColli As Integer
    Public SetHasChangesET As Boolean
    ''' <summary>True while the document in dttET is not yet in TESTMAG.</summary>
    Protected bNuovoDoc As Boolean
    ''' <summary>The tables of the header and the rows, their column prefixes (et_/ec_ in TESTA/CORPO) and the number's name (an order's: testord/movord, numord).</summary>
    Protected strTabT As String = "testmag", strTabC As String = "movmag", strPreT As String = "tm_", strPreC As String = "mm_", strNum As String = "numdoc"

    Public Overridable Function InitExt() As Boolean
        Return True
    End Function

    ''' <summary>Puts the document flags and check switches back to their defaults.</summary>
    Public Overridable Sub ResetVar()
        bDocEmesso = False : bInNuovoDocSilent = False : bInCreaDocDaGnor = False
        bInImportRigheOrd = False : bInImportRigheDiba = False
        strTestEsist = "S" : strTestSottoCosto = "S" : strTestScomin = "S" : bTestEsistPerComm = True
        bDisabilitaCheckDateAnteriori = False : bNoDatValDistinta = False
    End Sub

    ''' <summary>A table of ds (TESTA, CORPO ...) read from the database table, its tm_/mm_ columns named et_/ec_.</summary>
    Private Function Leggi(ByVal ds As DataSet, ByVal strNome As String, ByVal strTabella As String, ByVal strSQL As String, ByVal par() As Object) As DataTable
        Dim dt As DataTable = CLD__BASE.EseguiConParametri(strSQL, par)
        dt.TableName = strTabella
        Dim dsTmp As New DataSet
        dsTmp.Tables.Add(dt)
        ocldBase.SetTableDefaultValueFromDB(strTabella, dsTmp)
        dsTmp.Tables.Remove(dt)
        For Each c As DataColumn In dt.Columns
            If c.ColumnName.StartsWith(strPreT) Then c.ColumnName = "et_" & c.ColumnName.Substring(3)
            If c.ColumnName.StartsWith(strPreC) Then c.ColumnName = "ec_" & c.ColumnName.Substring(3)
        Next
        dt.TableName = strNome
        If ds.Tables.Contains(strNome) Then ds.Tables.Remove(strNome)
        ds.Tables.Add(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Opens a document into ds: TESTA (its header, with the account's name in xx_conto), TESTAC (the
    ''' same header row), CORPO (its rows), CORPOIMP (empty); the carrier's name in xx_vettor. With bNew, or for a document that is not
    ''' there, the tables are empty. True unless the reading fails.
    ''' </summary>
    Public Overridable Function ApriDoc(ByVal strDitta As String, ByVal bNew As Boolean, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumdoc As Integer, ByRef ds As DataSet) As Boolean
        Try
            strDittaCorrente = strDitta
            If ds Is Nothing Then ds = New DataSet
            Dim par() As Object = {"@d", strDitta, "@t", strTipork, "@a", nAnno, "@s", strSerie, "@n", If(bNew, -1, lNumdoc)}
            Dim t As String = strTabT, p As String = strPreT
            dttET = Leggi(ds, "TESTA", t, "SELECT " & t & ".*, an_descr1 AS xx_conto, tb_desvett AS xx_vettor FROM " & t & " LEFT JOIN anagra ON anagra.codditt = " & t & ".codditt AND an_conto = " & p & "conto" &
                          " LEFT JOIN tabvett ON tabvett.codditt = " & t & ".codditt AND tb_codvett = " & p & "vettor" &
                          " WHERE " & t & ".codditt = @d AND " & p & "tipork = @t AND " & p & "anno = @a AND " & p & "serie = @s AND " & p & strNum & " = @n", par)
            p = strPreC
            dttEC = Leggi(ds, "CORPO", strTabC, "SELECT * FROM " & strTabC & " WHERE codditt = @d AND " & p & "tipork = @t AND " & p & "anno = @a AND " & p & "serie = @s AND " & p & strNum & " = @n ORDER BY " & p & "riga", par)
            If ds.Tables.Contains("TESTAC") Then ds.Tables.Remove("TESTAC")
            Dim dtc As DataTable = dttET.Copy
            dtc.TableName = "TESTAC"
            ds.Tables.Add(dtc)
            If ds.Tables.Contains("CORPOIMP") Then ds.Tables.Remove("CORPOIMP")
            dttECIMP = dttEC.Clone
            dttECIMP.TableName = "CORPOIMP"
            ds.Tables.Add(dttECIMP)
            dsShared = ds
            bNuovoDoc = bNew
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts a new document: one header row with its key in dttET, no rows. A number 0 takes the
    ''' next one of that type, year and series in TESTMAG.
    ''' </summary>
    Public Overridable Function NuovoDocumento(ByVal strDitta As String, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByRef lNumdoc As Integer, ByVal strModello As String) As Boolean
        Try
            If Not ApriDoc(strDitta, True, strTipork, nAnno, strSerie, 0, dsShared) Then Return False
            If lNumdoc = 0 Then
                lNumdoc = NTSCInt(CLD__BASE.EseguiConParametri("SELECT COALESCE(MAX(" & strPreT & strNum & "), 0) + 1 FROM " & strTabT & " WHERE codditt = @d AND " & strPreT & "tipork = @t AND " & strPreT & "anno = @a AND " & strPreT & "serie = @s",
                                                               "@d", strDitta, "@t", strTipork, "@a", nAnno, "@s", strSerie).Rows(0)(0))
            End If
            Dim r As DataRow = dttET.NewRow
            r("codditt") = strDitta : r("et_tipork") = strTipork : r("et_anno") = nAnno : r("et_serie") = strSerie : r("et_" & strNum) = lNumdoc
            dttET.Rows.Add(r)
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Accepts a row of the table: its article must be in ARTICO; an empty description takes the article's.</summary>
    Private Function ControllaRiga(ByVal dt As DataTable, ByVal nRow As Integer, ByVal bDelete As Boolean) As Boolean
        If bDelete OrElse nRow < 0 Then Return True
        Dim r As DataRow = dt.Rows(nRow)
        If r.RowState = DataRowState.Deleted Then Return True
        Dim art As DataTable = CLD__BASE.EseguiConParametri("SELECT ar_descr FROM artico WHERE codditt = @d AND ar_codart = @c", "@d", strDittaCorrente, "@c", NTSCStr(r("ec_codart")))
        If art.Rows.Count = 0 Then
            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 0, "Articolo |" & NTSCStr(r("ec_codart")) & "| inesistente")))
            Return False
        End If
        If dt.Columns.Contains("ec_descr") AndAlso NTSCStr(r("ec_descr")) = "" Then r("ec_descr") = art.Rows(0)("ar_descr")
        Return True
    End Function

    Public Function RecordSalva(ByVal nRow As Integer) As Boolean
        Return RecordSalva(nRow, False, Nothing)
    End Function

    Public Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean) As Boolean
        Return RecordSalva(nRow, bDelete, Nothing)
    End Function

    ''' <summary>Accepts row nRow of dttEC (no database access); a deleted row is always accepted.</summary>
    Public Overridable Function RecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
        Return ControllaRiga(dttEC, nRow, bDelete)
    End Function

    Public Function CorpoImpRecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean) As Boolean
        Return CorpoImpRecordSalva(nRow, bDelete, Nothing)
    End Function

    ''' <summary>Accepts row nRow of dttECIMP, as RecordSalva does for dttEC.</summary>
    Public Overridable Function CorpoImpRecordSalva(ByVal nRow As Integer, ByVal bDelete As Boolean, ByRef dtrDeleted As DataRow) As Boolean
        Return ControllaRiga(dttECIMP, nRow, bDelete)
    End Function

    ''' <summary>Whether row nRow of dttEC may be deleted: always.</summary>
    Public Overridable Function CorpoTestPreCancella(ByVal nRow As Integer) As Boolean
        Return True
    End Function

    ''' <summary>Each row's value (quantity x price, 2 decimals), their sum as the header's goods, and with the "Bolli" amount its total.</summary>
    Public Overridable Function CalcolaTotali() As Boolean
        Dim tot As Decimal = 0
        For Each r As DataRow In dttEC.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            r("ec_valore") = Math.Round(NTSCDec(r("ec_quant")) * NTSCDec(r("ec_prezzo")), 2, MidpointRounding.AwayFromZero)
            tot += NTSCDec(r("ec_valore"))
        Next
        dttET.Rows(0)("et_totmerce") = tot
        dttET.Rows(0)("et_totdoc") = tot + NTSCDec(dttET.Rows(0)("et_bolli"))
        Return True
    End Function

    ''' <summary>The units of measure (tb_codumis, tb_desumis).</summary>
    Public Overridable Function CaricaUnMis() As DataTable
        Return CLD__BASE.EseguiConParametri("SELECT tb_codumis, tb_desumis FROM tabumis ORDER BY tb_codumis")
    End Function

    ''' <summary>Inserts a row of dttET or dttEC into its table: the columns the table has, DB defaults for the empty ones.</summary>
    Private Sub Inserisci(ByVal c As MySqlConnection, ByVal t As MySqlTransaction, ByVal strTabella As String, ByVal r As DataRow)
        Dim colonne As New List(Of String)
        Dim valori As New List(Of Object)
        For Each nome As String In CLD__BASE.ColonneDb(strTabella).Rows.Cast(Of DataRow).Select(Function(x) CStr(x("nome")))
            Dim campo As String = If(nome.StartsWith(strPreT) OrElse nome.StartsWith(strPreC), If(nome.StartsWith(strPreT), "et_", "ec_") & nome.Substring(3), nome)
            If Not r.Table.Columns.Contains(campo) OrElse r(campo) Is DBNull.Value Then Continue For
            colonne.Add(nome)
            valori.Add(r(campo))
        Next
        Using cmd As New MySqlCommand("INSERT INTO " & strTabella & " (" & String.Join(", ", colonne) & ") VALUES (" & String.Join(", ", colonne.Select(Function(n, i) "@v" & i)) & ")", c, t)
            For i As Integer = 0 To valori.Count - 1
                cmd.Parameters.AddWithValue("@v" & i, valori(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Writes the document in one transaction: the header to TESTMAG and the rows with an article (with
    ''' the header's key) to MOVMAG; an opened document is written over; "D" deletes it. True when done;
    ''' False, writing nothing, for a document with no row of an article.
    ''' </summary>
    Public Overridable Function SalvaDocumento(ByVal strState As String) As Boolean
        Try
            Dim h As DataRow = dttET.Rows(0)
            Dim chiave() As String = {"tipork", "anno", "serie", strNum}
            Dim righe As List(Of DataRow) = dttEC.Rows.Cast(Of DataRow).Where(Function(x) x.RowState <> DataRowState.Deleted AndAlso NTSCStr(x("ec_codart")).Trim <> "").ToList
            If strState <> "D" AndAlso righe.Count = 0 Then Return False
            Using c As MySqlConnection = CLD__BASE.NuovaConnessione(), t As MySqlTransaction = c.BeginTransaction
                If strState = "D" OrElse Not bNuovoDoc Then
                    For Each tab As String In {strTabC, strTabT}
                        Dim p As String = If(tab = strTabC, strPreC, strPreT)
                        Using cmd As New MySqlCommand("DELETE FROM " & tab & " WHERE codditt = @d" & String.Concat(chiave.Select(Function(k) " AND " & p & k & " = @" & k)), c, t)
                            cmd.Parameters.AddWithValue("@d", h("codditt"))
                            For Each k As String In chiave
                                cmd.Parameters.AddWithValue("@" & k, h("et_" & k))
                            Next
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                End If
                If strState <> "D" Then
                    Inserisci(c, t, strTabT, h)
                    ' A new document takes its number in the numbering of its type, series and year (LegNuma reads the next one).
                    If bNuovoDoc Then
                        Using cmd As New MySqlCommand("INSERT INTO tabnuma (codditt, tb_numtipo, tb_numserie, tb_numcodl, tb_numval) VALUES (@d, @t, @s, @a, @n) ON DUPLICATE KEY UPDATE tb_numval = GREATEST(tb_numval, @n)", c, t)
                            cmd.Parameters.AddWithValue("@d", h("codditt"))
                            cmd.Parameters.AddWithValue("@t", h("et_tipork"))
                            cmd.Parameters.AddWithValue("@s", h("et_serie"))
                            cmd.Parameters.AddWithValue("@a", h("et_anno"))
                            cmd.Parameters.AddWithValue("@n", h("et_" & strNum))
                            cmd.ExecuteNonQuery()
                        End Using
                    End If
                    For Each r As DataRow In righe
                        r("codditt") = h("codditt")
                        For Each k As String In chiave
                            r("ec_" & k) = h("et_" & k)
                        Next
                        Inserisci(c, t, strTabC, r)
                    Next
                End If
                t.Commit()
            End Using
            If strState = "D" Then
                dttET.Clear() : dttEC.Clear()
            End If
            dttET.AcceptChanges() : dttEC.AcceptChanges()
            bNuovoDoc = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function
End Class

''' <summary>The host's delivery note / document entity ("BEVEBOLL"): the document entity of CLEMGDOCU.</summary>
Public Class CLEVEBOLL
    Inherits CLEMGDOCU
End Class
