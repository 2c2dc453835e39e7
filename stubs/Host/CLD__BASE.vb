' Stand-in for the host's data class CLD__BASE: runs the parts' SQL on MariaDB (standing in for the
' host's SQL Server) through MySqlConnector. The connection string is a setting: the environment
' variable SYTAVAN_DB, by default the local server that stubs/db/start runs. The few SQL Server forms
' the given SQL uses are turned into MariaDB's in one place, Converti.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports MySqlConnector

Public Class CLD__BASE
    Public oApp As CLE__APP
    Private Shared ReadOnly Transazioni As New Dictionary(Of DbConnection, DbTransaction)

    Public Shared ReadOnly Property StringaConnessione As String
        Get
            Return CLE__APP.Impostazione("SYTAVAN_DB", "Server=127.0.0.1;Port=3307;Database=sytavan;User ID=root;Password=;TreatTinyAsBoolean=false;AllowUserVariables=true;ConvertZeroDateTime=true;DefaultCommandTimeout=120")
        End Get
    End Property

    Public Overridable Sub Init(ByRef App As CLE__APP, Optional ByVal oScript As Object = Nothing, Optional ByVal oCleLbmenu As Object = Nothing, Optional ByVal strTabella As String = "")
        oApp = App
    End Sub

    ''' <summary>The SQL Server forms of the given SQL, turned into MariaDB's.</summary>
    Public Shared Function Converti(ByVal strSQL As String) As String
        Dim s As String = strSQL
        ' SELECT TOP n ... -> SELECT ... LIMIT n
        Dim m As Match = Regex.Match(s, "^\s*SELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s+", RegexOptions.IgnoreCase)
        If m.Success Then
            s = s.Substring(0, m.Index) & "SELECT " & m.Groups(1).Value & s.Substring(m.Index + m.Length)
            s = s.TrimEnd().TrimEnd(";"c) & " LIMIT " & m.Groups(2).Value
        End If
        s = Regex.Replace(s, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bGETDATE\s*\(\s*\)", "NOW()", RegexOptions.IgnoreCase)
        ' [dbo].[t] -> t (the schema of SQL Server's names; MariaDB's is the database)
        s = Regex.Replace(s, "\[dbo\]\.", "", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\[([^\]'\s]+)\]", "`$1`")
        s = Regex.Replace(s, "^\s*DELETE\s+(?!FROM\b)(\w+)\s+WHERE\b", "DELETE FROM $1 WHERE", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "^\s*DELETE\s+(?!FROM\b)(\w+)\s*$", "DELETE FROM $1", RegexOptions.IgnoreCase)
        ' DELETE t FROM t alias ... -> DELETE alias FROM t alias ...; UPDATE t SET ... FROM t alias JOIN ... WHERE -> UPDATE t alias JOIN ... SET ... WHERE
        s = Regex.Replace(s, "^\s*DELETE\s+(\w+)\s+FROM\s+\1\s+(?!WHERE\b)(\w+)\b", "DELETE $2 FROM $1 $2", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "^\s*UPDATE\s+(\w+)\s+SET\s+(.+?)\s+FROM\s+\1\s+(.+?)(\s+WHERE\s+(?:(?!\bWHERE\b).)*)?$", "UPDATE $1 $3 SET $2$4", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        ' ";WITH" (the semicolon T-SQL wants before a CTE) -> WITH
        s = Regex.Replace(s, "^\s*;\s*(?=WITH\b)", "", RegexOptions.IgnoreCase)
        ' WITH c AS (query) UPDATE ... JOIN c ... -> the UPDATE joined to c's query in c's place
        m = Regex.Match(s, "^\s*WITH\s+(\w+)\s+AS\s+\((.*?)\)\s*(UPDATE\b.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then s = Regex.Replace(Converti(m.Groups(3).Value), "\bJOIN\s+" & m.Groups(1).Value & "\b", "JOIN (" & m.Groups(2).Value & ") " & m.Groups(1).Value, RegexOptions.IgnoreCase)
        ' ISNUMERIC(x) -> x matched as a number
        s = Regex.Replace(s, "\bISNUMERIC\s*\(((?:[^()]|\([^()]*\))*)\)", "($1 REGEXP '^[-+]?[0-9]*[.,]?[0-9]+$$')", RegexOptions.IgnoreCase)
        ' Len(x) -> CHAR_LENGTH(x); texts joined with + (a text literal, Left or Right among them) -> CONCAT(a, b, ...)
        s = Regex.Replace(s, "\bLEN\s*\(", "CHAR_LENGTH(", RegexOptions.IgnoreCase)
        Const termine As String = "(?:'(?:[^']|'')*'|\b(?:LEFT|RIGHT)\s*\((?:[^()]|\((?:[^()]|\([^()]*\))*\))*\)|\b[A-Za-z_][\w.]*)"
        s = Regex.Replace(s, termine & "(?:\s*\+\s*" & termine & ")+", Function(x) If(Regex.IsMatch(x.Value, "^'|\+\s*'|\b(?:LEFT|RIGHT)\s*\(", RegexOptions.IgnoreCase),
                                                                              "CONCAT(" & String.Join(", ", Regex.Matches(x.Value, termine, RegexOptions.IgnoreCase).Cast(Of Match).Select(Function(t) t.Value)) & ")", x.Value), RegexOptions.IgnoreCase)
        ' IF EXISTS (query) statement ELSE [BEGIN] statement or IF EXISTS ... [END] -> the same as an anonymous block
        If Regex.IsMatch(s, "^\s*IF\s+EXISTS\b", RegexOptions.IgnoreCase) Then s = "BEGIN NOT ATOMIC " & SeEsiste(s) & "; END"
        Return s
    End Function

    ''' <summary>IF EXISTS (query) statement ELSE [BEGIN ... END] as MariaDB's IF ... THEN ...; ELSE ...; END IF (nested ones too).</summary>
    Private Shared Function SeEsiste(ByVal s As String) As String
        Dim m As Match = Regex.Match(s, "^\s*IF\s+EXISTS\s*(\((?:[^()]|\([^()]*\))*\))\s*(.*?)\s+ELSE\s+(?:BEGIN\s+(.*?)\s*END|(.*?))\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not m.Success Then Return s
        Dim altro As String = m.Groups(3).Value & m.Groups(4).Value
        If Regex.IsMatch(altro, "^\s*IF\s+EXISTS\b", RegexOptions.IgnoreCase) Then altro = SeEsiste(altro)
        Return "IF EXISTS " & m.Groups(1).Value & " THEN " & m.Groups(2).Value & "; ELSE " & altro & "; END IF"
    End Function

    Public Shared Function NuovaConnessione() As MySqlConnection
        Dim c As New MySqlConnection(StringaConnessione)
        c.Open()
        Using cmd As New MySqlCommand("SET SESSION sql_mode='NO_BACKSLASH_ESCAPES'", c)
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Public Overridable Function ApriDB(Optional ByVal tipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZI) As DbConnection
        Return NuovaConnessione()
    End Function

    Public Overridable Function ApriTrans(ByRef dbConn As DbConnection) As Boolean
        If dbConn Is Nothing Then dbConn = ApriDB()
        SyncLock Transazioni
            Transazioni(dbConn) = dbConn.BeginTransaction()
        End SyncLock
        connTrans = dbConn
        Return True
    End Function
    ''' <summary>The connection of the transaction this data class opened last.</summary>
    Private connTrans As DbConnection

    Public ReadOnly Property IsInTrans As Boolean
        Get
            SyncLock Transazioni
                Return connTrans IsNot Nothing AndAlso Transazioni.ContainsKey(connTrans)
            End SyncLock
        End Get
    End Property

    ''' <summary>Rolls back the transaction this data class opened.</summary>
    Public Overridable Function AnnullaTrans() As Boolean
        Return ChiudiTrans(connTrans, False)
    End Function

    ''' <summary>The host's customising class for this data class: none here.</summary>
    Public Property CustomClass As Object

    Public Overridable Function ChiudiTrans(Optional ByRef dbConn As DbConnection = Nothing, Optional ByVal bCommit As Boolean = True) As Boolean
        If dbConn Is Nothing Then dbConn = connTrans
        SyncLock Transazioni
            Dim t As DbTransaction = Nothing
            If dbConn IsNot Nothing AndAlso Transazioni.TryGetValue(dbConn, t) Then
                If bCommit Then t.Commit() Else t.Rollback()
                Transazioni.Remove(dbConn)
            End If
        End SyncLock
        Return True
    End Function

    Public Overridable Function RollbackTrans(ByRef dbConn As DbConnection) As Boolean
        Return ChiudiTrans(dbConn, False)
    End Function

    Public Overridable Function CommitTrans(ByRef dbConn As DbConnection) As Boolean
        Return ChiudiTrans(dbConn, True)
    End Function

    Private Shared Function Comando(ByVal strSQL As String, ByVal c As DbConnection) As MySqlCommand
        Dim cmd As New MySqlCommand(Converti(strSQL), CType(c, MySqlConnection))
        SyncLock Transazioni
            Dim t As DbTransaction = Nothing
            If Transazioni.TryGetValue(c, t) Then cmd.Transaction = CType(t, MySqlTransaction)
        End SyncLock
        Return cmd
    End Function

    ''' <summary>Runs a query and returns its rows; on the given connection when there is one.</summary>
    Public Overridable Function OpenRecordset(ByVal strSQL As String, Optional ByVal tipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZI, Optional ByVal dbConn As DbConnection = Nothing, Optional ByVal strNomeTabella As String = "") As DataTable
        Dim c As DbConnection = If(dbConn, NuovaConnessione())
        Try
            Using cmd As MySqlCommand = Comando(strSQL, c), da As New MySqlDataAdapter(cmd)
                Dim dt As New DataTable(If(strNomeTabella = "", "Table", strNomeTabella))
                da.Fill(dt)
                Return dt
            End Using
        Finally
            If dbConn Is Nothing Then c.Dispose()
        End Try
    End Function

    ''' <summary>The query alone, or on a connection (the forms below take the optional arguments).</summary>
    Public Function OpenRecordset(ByVal strSQL As String) As DataTable
        Return OpenRecordset(strSQL, CLE__APP.DBTIPO.DBAZI, CType(Nothing, DbConnection))
    End Function

    Public Function OpenRecordset(ByVal strSQL As String, ByVal tipo As CLE__APP.DBTIPO, ByVal dbConn As DbConnection) As DataTable
        Return OpenRecordset(strSQL, tipo, dbConn, "")
    End Function

    ''' <summary>Runs a query into ds (a new DataSet when Nothing) as the table strNomeTabella; a table so named already there gets the rows added (as DataAdapter.Fill).</summary>
    ''' <remarks>The name is typed Object, so that a call with Nothing (or a connection) in third place takes the DataTable form.</remarks>
    Public Overridable Function OpenRecordset(ByVal strSQL As String, Optional ByVal tipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZI, Optional ByVal strNomeTabella As Object = "Table", Optional ByVal ds As DataSet = Nothing, Optional ByVal dbConn As DbConnection = Nothing) As DataSet
        If ds Is Nothing Then ds = New DataSet
        Dim dt As DataTable = OpenRecordset(strSQL, tipo, dbConn, NTSCStr(strNomeTabella))
        If ds.Tables.Contains(strNomeTabella) Then ds.Tables(strNomeTabella).Merge(dt) Else ds.Tables.Add(dt)
        Return ds
    End Function

    ''' <summary>The next number of a numbering (type, series, year) of the company, kept in tabnuma.</summary>
    Public Overridable Function LegNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal bPar As Boolean, Optional ByVal dbConn As DbConnection = Nothing) As Integer
        Dim dt As DataTable = OpenRecordset("SELECT tb_numval FROM tabnuma WHERE codditt = " & CStrSQL(strDitta) & " AND tb_numtipo = " & CStrSQL(strTipo) & " AND tb_numserie = " & CStrSQL(strSerie) & " AND tb_numcodl = " & nAnno, CLE__APP.DBTIPO.DBAZI, dbConn)
        Return If(dt.Rows.Count = 0, 0, NTSCInt(dt.Rows(0)(0))) + 1
    End Function

    ''' <summary>
    ''' Takes number nNum of a numbering and returns it: the last one taken is raised to it, never
    ''' lowered (a number below it is the record's own, saved again).
    ''' </summary>
    Public Overridable Function AggNuma(ByVal strDitta As String, ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal nNum As Integer, ByVal bPar1 As Boolean, ByVal bPar2 As Boolean, ByRef strMsg As String, Optional ByVal dbConn As DbConnection = Nothing) As Integer
        strMsg = ""
        EseguiSu(dbConn, "INSERT INTO tabnuma (codditt, tb_numtipo, tb_numserie, tb_numcodl, tb_numval) VALUES (@d, @t, @s, @a, @n) ON DUPLICATE KEY UPDATE tb_numval = GREATEST(tb_numval, @n)",
                 "@d", strDitta, "@t", strTipo, "@s", strSerie, "@a", nAnno, "@n", nNum)
        Return nNum
    End Function

    ''' <summary>Takes the company's next accounting registration number (numbering "RC" of the date's year).</summary>
    Public Overridable Function LegAggRegcDitt(ByVal strDitta As String, ByVal strData As String, Optional ByVal dbConn As DbConnection = Nothing) As Integer
        Dim nAnno As Integer = NTSCDate(strData).Year
        Return AggNuma(strDitta, "RC", " ", nAnno, LegNuma(strDitta, "RC", " ", nAnno, True, dbConn), True, False, "", dbConn)
    End Function

    ''' <summary>The rate of a VAT code (TABCIVA).</summary>
    Public Overridable Function AliquotaIva(ByVal nCodIva As Integer) As Decimal
        Dim dt As DataTable = EseguiConParametri("SELECT tb_aliq FROM tabciva WHERE tb_codciva = @c", "@c", nCodIva)
        Return If(dt.Rows.Count = 0, 0, NTSCDec(dt.Rows(0)(0)))
    End Function

    ''' <summary>Runs a statement and returns the rows it touched.</summary>
    Public Overridable Function Execute(ByVal strSQL As String, Optional ByVal tipo As CLE__APP.DBTIPO = CLE__APP.DBTIPO.DBAZI, Optional ByVal dbConn As DbConnection = Nothing) As Integer
        Return EseguiSu(dbConn, strSQL)
    End Function

    ''' <summary>Runs a statement with parameters (@name, value pairs) on the given connection (in its transaction), else on one of its own.</summary>
    Private Shared Function EseguiSu(ByVal dbConn As DbConnection, ByVal strSQL As String, ParamArray parametri() As Object) As Integer
        Dim c As DbConnection = If(dbConn, NuovaConnessione())
        Try
            Using cmd As MySqlCommand = Comando(strSQL, c)
                For i As Integer = 0 To parametri.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(parametri(i)), parametri(i + 1))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        Finally
            If dbConn Is Nothing Then c.Dispose()
        End Try
    End Function

    ''' <summary>Runs a statement with parameters (@name, value pairs) on a connection of its own.</summary>
    Public Shared Function EseguiConParametri(ByVal strSQL As String, ParamArray parametri() As Object) As DataTable
        Using c As MySqlConnection = NuovaConnessione(), cmd As New MySqlCommand(strSQL, c), da As New MySqlDataAdapter(cmd)
            For i As Integer = 0 To parametri.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(parametri(i)), If(parametri(i + 1), DBNull.Value))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function

    ''' <summary>The columns of a database table: name -> (default value, data type, nullable, key).</summary>
    Public Shared Function ColonneDb(ByVal strTabella As String) As DataTable
        Return EseguiConParametri("SELECT LOWER(COLUMN_NAME) AS nome, COLUMN_DEFAULT AS predef, DATA_TYPE AS tipo, IS_NULLABLE AS nullo, COLUMN_KEY AS chiave FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @t ORDER BY ORDINAL_POSITION", "@t", strTabella.ToLower)
    End Function

    Public Overridable Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar1 As String, ByVal strPar2 As String) As String
        Return GetSettingBus(strProg & "|" & strDitta, strSezione, strSottosez, strChiave, strDefault, strPar1, strPar2)
    End Function

    ''' <summary>The form with the host's unused flag: the company's rows of the table, filtered and sorted.</summary>
    Public Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet, ByVal bPar As Boolean, ByVal strWhere As String, ByVal strOrderBy As String) As Boolean
        Return LeggiTabellaSemplice(strDitta, strTabella, ds, strWhere, strOrderBy)
    End Function

    ''' <summary>Reads a table of the company into ds, as a DataTable named as the table.</summary>
    Public Overridable Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet, Optional ByVal strWhere As String = "", Optional ByVal strOrderBy As String = "") As Boolean
        If ds Is Nothing Then ds = New DataSet
        Dim colonne As DataTable = ColonneDb(strTabella)
        Dim conDitta As Boolean = colonne.Select("nome = 'codditt'").Length > 0
        Dim chiave As String = String.Join(", ", colonne.Select("chiave = 'PRI'").Select(Function(r) CStr(r("nome"))))
        Dim sql As String = "SELECT * FROM " & strTabella.ToLower & If(conDitta, " WHERE codditt = @ditta", " WHERE 1 = 1")
        If strWhere <> "" Then sql &= " AND " & strWhere
        If strOrderBy <> "" Then
            sql &= " ORDER BY " & strOrderBy
        ElseIf chiave <> "" Then
            sql &= " ORDER BY " & chiave
        End If
        Dim dt As DataTable = EseguiConParametri(sql, "@ditta", strDitta)
        dt.TableName = strTabella
        If ds.Tables.Contains(strTabella) Then ds.Tables.Remove(strTabella)
        ds.Tables.Add(dt)
        Return True
    End Function

    ''' <summary>The form with a flag before the filter: the rows of the table that strWhere selects.</summary>
    Public Overridable Function LeggiTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef ds As DataSet, ByVal bPar As Boolean, ByVal strWhere As String) As Boolean
        Return LeggiTabellaSemplice(strDitta, strTabella, ds, strWhere, "")
    End Function

    ''' <summary>Sets each column's default value from the database's, or 0 / "" for a NOT NULL column without one.</summary>
    Public Overridable Sub SetTableDefaultValueFromDB(ByVal strTabella As String, ByRef ds As DataSet)
        Dim dt As DataTable = ds.Tables(strTabella)
        For Each r As DataRow In ColonneDb(strTabella).Rows
            Dim nome As String = CStr(r("nome"))
            If Not dt.Columns.Contains(nome) Then Continue For
            Dim col As DataColumn = dt.Columns(nome)
            Dim predef As Object = r("predef")
            If predef IsNot DBNull.Value AndAlso CStr(predef) <> "NULL" Then
                Dim s As String = CStr(predef).Trim("'"c)
                Try
                    col.DefaultValue = Convert.ChangeType(If(col.DataType Is GetType(Date), CObj(Date.Parse(s, Globalization.CultureInfo.InvariantCulture)), s), col.DataType, Globalization.CultureInfo.InvariantCulture)
                Catch
                End Try
            ElseIf CStr(r("nullo")) = "NO" Then
                If col.DataType Is GetType(String) Then
                    col.DefaultValue = ""
                ElseIf col.DataType IsNot GetType(Date) Then
                    col.DefaultValue = Convert.ChangeType(0, col.DataType)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the changes of dt back to the table: inserts, updates and deletes by the table's primary
    ''' key, in one transaction; the columns that the table does not have (xx_ descriptions) are left out.
    ''' </summary>
    Public Overridable Function ScriviTabellaSemplice(ByVal strDitta As String, ByVal strTabella As String, ByRef dt As DataTable, Optional ByVal strActLogProg As String = "", Optional ByVal strActLogNomOggLog As String = "", Optional ByVal strActLogDesLog As String = "") As Boolean
        Dim colonne As DataTable = ColonneDb(strTabella)
        Dim dtColonne As DataColumnCollection = dt.Columns
        Dim campi As List(Of String) = colonne.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("nome"))).Where(Function(n) dtColonne.Contains(n)).ToList
        Dim chiave As List(Of String) = colonne.Select("chiave = 'PRI'").Select(Function(r) CStr(r("nome"))).ToList
        If chiave.Count = 0 Then chiave = campi
        Dim tab As String = strTabella.ToLower
        Using c As MySqlConnection = NuovaConnessione(), t As MySqlTransaction = c.BeginTransaction
            For Each row As DataRow In dt.Rows
                Dim cmd As New MySqlCommand("", c, t)
                Select Case row.RowState
                    Case DataRowState.Added
                        cmd.CommandText = "INSERT INTO " & tab & " (" & String.Join(", ", campi) & ") VALUES (" & String.Join(", ", campi.Select(Function(n, i) "@v" & i)) & ")"
                        For i As Integer = 0 To campi.Count - 1
                            cmd.Parameters.AddWithValue("@v" & i, ValoreDb(row(campi(i))))
                        Next
                    Case DataRowState.Modified
                        cmd.CommandText = "UPDATE " & tab & " SET " & String.Join(", ", campi.Select(Function(n, i) n & " = @v" & i)) & " WHERE " & String.Join(" AND ", chiave.Select(Function(n, i) n & " = @k" & i))
                        For i As Integer = 0 To campi.Count - 1
                            cmd.Parameters.AddWithValue("@v" & i, ValoreDb(row(campi(i))))
                        Next
                        For i As Integer = 0 To chiave.Count - 1
                            cmd.Parameters.AddWithValue("@k" & i, row(chiave(i), DataRowVersion.Original))
                        Next
                    Case DataRowState.Deleted
                        cmd.CommandText = "DELETE FROM " & tab & " WHERE " & String.Join(" AND ", chiave.Select(Function(n, i) n & " = @k" & i))
                        For i As Integer = 0 To chiave.Count - 1
                            cmd.Parameters.AddWithValue("@k" & i, row(chiave(i), DataRowVersion.Original))
                        Next
                    Case Else
                        Continue For
                End Select
                cmd.ExecuteNonQuery()
            Next
            t.Commit()
        End Using
        dt.AcceptChanges()
        Return True
    End Function

    ''' <summary>The column list of an INSERT: codditt and the columns of dt whose names start with one of the prefixes.</summary>
    Public Overridable Function GetQueryInsertField(ByVal dt As DataTable, ParamArray prefissi() As String) As String
        Return "(" & String.Join(", ", CampiInsert(dt, prefissi).Select(Function(c) c.ColumnName)) & ")"
    End Function

    ''' <summary>The VALUES of an INSERT of row, as SQL literals, for the columns of GetQueryInsertField.</summary>
    Public Overridable Function GetQueryInsertValue(ByVal dt As DataTable, ByVal row As DataRow, ParamArray prefissi() As String) As String
        Return "(" & String.Join(", ", CampiInsert(dt, prefissi).Select(Function(c) LiteraleSQL(row(c)))) & ")"
    End Function

    Private Shared Function CampiInsert(ByVal dt As DataTable, ByVal prefissi() As String) As IEnumerable(Of DataColumn)
        Return dt.Columns.Cast(Of DataColumn).Where(Function(c) c.ColumnName.ToLower = "codditt" OrElse prefissi.Any(Function(p) p <> "" AndAlso c.ColumnName.StartsWith(p, StringComparison.OrdinalIgnoreCase)))
    End Function

    Private Shared Function LiteraleSQL(ByVal v As Object) As String
        If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
        If TypeOf v Is String Then Return CStrSQL(v)
        If TypeOf v Is Date Then Return CDataOraSQL(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        Return CDblSQL(v)
    End Function

    Private Shared Function ValoreDb(ByVal v As Object) As Object
        Return If(v, DBNull.Value)
    End Function

    ''' <summary>Where a table's code and description stand, for the lookups and the zoom.</summary>
    Public Shared Function CampiCodice(ByVal strTabella As String, ByRef strCodice As String, ByRef strDescr As String) As Boolean
        Select Case strTabella.ToUpper
            Case "ARTICO" : strCodice = "ar_codart" : strDescr = "ar_descr"
            Case "ANAGRA" : strCodice = "an_conto" : strDescr = "an_descr1"
            Case "TABANAZ" : strCodice = "codditt" : strDescr = "tb_azrags"
            Case "TABHHDIBE" : strCodice = "tb_coddibe" : strDescr = "tb_coddibe"
            Case "ANALOTTIX" : strCodice = "alo_lottox" : strDescr = "alo_lottox"
            Case Else
                If Not strTabella.ToUpper.StartsWith("TAB") Then Return False
                strCodice = "tb_cod" & strTabella.Substring(3).ToLower
                strDescr = "tb_des" & strTabella.Substring(3).ToLower
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Looks a code up in a table of the company: True when it exists, with its description in
    ''' strDescr and its row in dtOut.
    ''' </summary>
    Public Overridable Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String, Optional ByRef strDescr As String = "", Optional ByRef dtOut As DataTable = Nothing, Optional ByVal strPar1 As String = "", Optional ByVal strPar2 As String = "", Optional ByVal strPar3 As String = "") As Boolean
        Dim campoCod As String = "", campoDes As String = ""
        strDescr = ""
        ' ANAGRAF (the accounts of the members, as suppliers) and ANAGRAS (the ledger's accounts) are read in anagra.
        If strTabella.ToUpper = "ANAGRAF" OrElse strTabella.ToUpper = "ANAGRAS" Then strTabella = "ANAGRA"
        If Not CampiCodice(strTabella, campoCod, campoDes) Then Return False
        ' ANALOTTIX: a lot by its code (alo_lottox) among the lots of the article strPar1.
        Dim lotti As Boolean = strTabella.ToUpper = "ANALOTTIX"
        If lotti Then strTabella = "ANALOTTI"
        Dim colonne As DataTable = ColonneDb(strTabella)
        Dim conDitta As Boolean = colonne.Select("nome = 'codditt'").Length > 0 AndAlso campoCod <> "codditt"
        Dim valore As Object = If(strTipo = "S", CObj(strCodice), CObj(NTSCDec(strCodice)))
        Dim dt As DataTable = EseguiConParametri("SELECT * FROM " & strTabella.ToLower & " WHERE " & campoCod & " = @c" & If(conDitta, " AND codditt = @d", "") & If(lotti, " AND alo_codart = @a", ""), "@c", valore, "@d", strDitta, "@a", strPar1)
        dtOut = dt
        If dt.Rows.Count = 0 Then Return False
        If dt.Columns.Contains(campoDes) Then strDescr = NTSCStr(dt.Rows(0)(campoDes))
        Return True
    End Function

    ''' <summary>The host's settings, kept in the table hostsettings; the default when none is stored.</summary>
    Public Overridable Function GetSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar1 As String, ByVal strPar2 As String) As String
        Dim dt As DataTable = EseguiConParametri("SELECT valore FROM hostsettings WHERE prog = @p AND sezione = @s AND sottosez = @ss AND chiave = @k", "@p", strProg, "@s", strSezione, "@ss", strSottosez, "@k", strChiave)
        ' Nothing stored: the last argument, the default the parts give (026: "-1" turns the check on; the
        ' ScriviActlog options read " " as "not configured").
        If dt.Rows.Count = 0 Then Return strPar2
        Return NTSCStr(dt.Rows(0)(0))
    End Function

    Public Overridable Function SaveSettingBus(ByVal strProg As String, ByVal strSezione As String, ByVal strSottosez As String, ByVal strChiave As String, ByVal strValore As String, ByVal strPar1 As String, ByVal strPar2 As String, ByVal strPar3 As String) As Boolean
        EseguiConParametri("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, @s, @ss, @k, @v)", "@p", strProg, "@s", strSezione, "@ss", strSottosez, "@k", strChiave, "@v", strValore)
        Return True
    End Function
End Class
