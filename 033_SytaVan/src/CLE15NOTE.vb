''' <summary>
''' Business entity of the customer notes HHNOTEC: it loads the company's notes of the account and
''' date range set by the form (Conto, DaData, AData; unset means no bound), looks the account up in
''' ANAGRA and saves the grid's rows through the base class.
''' </summary>
Public Class CLE15NOTE
    Inherits CLE__BASE

    Public Conto As Integer = 0
    Public DaData As Date = Date.MinValue
    Public AData As Date = Date.MinValue

    ''' <summary>
    ''' Reads the notes of the company and keeps those of the filter; the account description
    ''' tb_desconto comes with them. The column checks are attached after the load.
    ''' </summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            strDittaCorrente = strDitta
            If dsShared IsNot Nothing AndAlso dsShared.Tables.Contains(strNomeTabella) Then
                RemoveHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
                RemoveHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            End If
            If Not ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds) Then Return False
            For Each dr As DataRow In ds.Tables(strNomeTabella).Rows
                If (Conto > 0 AndAlso NTSCInt(dr("tb_conto")) <> Conto) OrElse _
                   (DaData > Date.MinValue AndAlso NTSCDate(dr("tb_datanota")) < DaData) OrElse _
                   (AData > Date.MinValue AndAlso NTSCDate(dr("tb_datanota")) > AData) Then dr.Delete()
            Next
            ds.Tables(strNomeTabella).AcceptChanges()
            ocldBase.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)

            dsShared = ds
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Account 0 means no account; any other must be in ANAGRA, and its name comes back in strDescr.</summary>
    Public Overridable Function edConto_Validated(ByVal nConto As Integer, ByRef strDescr As String, ByRef strMsg As String) As Boolean
        strDescr = ""
        strMsg = ""
        Try
            If nConto = 0 Then Return True
            If Not ocldBase.ValCodiceDb(nConto.ToString, strDittaCorrente, "ANAGRA", "N", strDescr, Nothing) Then
                strMsg = oApp.Tr(Me, 128595426235156251, "Codice conto |" & nConto & "| non corretto")
                Return False
            End If
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>The account typed in a row must exist; its name goes to tb_desconto.</summary>
    Public Overridable Function BeforeColUpdate_tb_conto(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strDescr As String = ""
        Dim strMsg As String = ""
        Try
            If Not edConto_Validated(NTSCInt(e.ProposedValue), strDescr, strMsg) Then
                ThrowRemoteEvent(New NTSEventArgs("", strMsg))
                e.ProposedValue = e.Row(e.Column.ColumnName)
                Return False
            End If
            e.Row("tb_desconto") = strDescr
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Nothing refers to a note, so any note may be deleted.</summary>
    Public Overridable Function TestPreCancella(ByVal dr As DataRow) As Boolean
        Return True
    End Function
End Class
