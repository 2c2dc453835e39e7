''' <summary>
''' Business entity of the excise rates per foreign state TABHHAL: it reads the company's rows with
''' the state's name (tb_desstat, from TABSTAT, shown and not saved), checks the state code typed
''' and saves, restores and adds rows through the base class.
''' </summary>
Public Class CLE15HHAL
    Inherits CLE__BASE

    ''' <summary>Reads the rows of the company with each state's name; the column checks are attached after the load.</summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            strDittaCorrente = strDitta
            If Not ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds) Then Return False
            Dim dt As DataTable = ds.Tables(strNomeTabella)
            dt.Columns.Add("tb_desstat", GetType(String)).DefaultValue = ""
            For Each dr As DataRow In dt.Rows
                Dim strDescr As String = ""
                ocldBase.ValCodiceDb(NTSCStr(dr("tb_codstat")), strDitta, "TABSTAT", "S", strDescr)
                dr("tb_desstat") = strDescr
            Next
            dt.AcceptChanges()
            ocldBase.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)

            dsShared = ds
            AddHandler dt.ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dt.ColumnChanged, AddressOf AfterColUpdate
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>After the base's work the row's edit ends, so that Salva finds the row changed.</summary>
    Public Overrides Sub AfterColUpdate(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        MyBase.AfterColUpdate(sender, e)
        e.Row.EndEdit()
    End Sub

    ''' <summary>The state typed must be in TABSTAT; its name goes to tb_desstat.</summary>
    Public Overridable Sub BeforeColUpdate_tb_codstat(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strDescr As String = ""
        If NTSCStr(e.ProposedValue).Trim <> "" AndAlso Not ocldBase.ValCodiceDb(NTSCStr(e.ProposedValue), strDittaCorrente, "TABSTAT", "S", strDescr) Then
            ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 0, "Codice stato estero |" & NTSCStr(e.ProposedValue) & "| non corretto")))
            e.ProposedValue = e.Row(e.Column.ColumnName)
            Return
        End If
        e.Row("tb_desstat") = strDescr
    End Sub
End Class
