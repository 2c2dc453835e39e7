Imports System.Reflection

''' <summary>
''' Business entity of the containers table TABHHCN: it loads the company's containers with the
''' description of their article (xx_codart), checks the article code against ARTICO and saves the
''' grid's rows through the base class.
''' </summary>
Public Class CLE15HHCN
    Inherits CLE__BASE

    ''' <summary>
    ''' These module values are set only here and are read only through the read-only properties
    ''' below, so they stay fixed for the instance's lifetime.
    ''' </summary>
    Private Moduli_P As Integer = 512
    Private ModuliExt_P As Integer = 0
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli() As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt() As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup() As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt() As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn() As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt() As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    ''' <summary>
    ''' Reads the company's containers and adds the article description xx_codart. The column checks
    ''' are attached after the load, so filling the descriptions does not count as a change.
    ''' </summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            ' The company is stored first because SetDefaultValue uses it as the codditt default
            ' and BeforeColUpdate_tb_codart validates article codes against it.
            strDittaCorrente = strDitta
            If Not ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds) Then Return False
            Dim dt As DataTable = ds.Tables(strNomeTabella)
            ' The description column is added after the read, so every loaded row gets a value in
            ' the loop below.
            dt.Columns.Add("xx_codart", GetType(String))
            For Each dr As DataRow In dt.Rows
                Dim strDesc As String = ""
                ' Only non-blank codes are looked up, and the lookup's result is not checked, so a
                ' row keeps whatever strDesc holds after the call, or "" for a blank code.
                If NTSCStr(dr("tb_codart")).Trim <> "" Then ocldBase.ValCodiceDb(NTSCStr(dr("tb_codart")), strDitta, "ARTICO", "S", strDesc, Nothing)
                dr("xx_codart") = strDesc
            Next
            ' SetDefaultValue runs after the database defaults, so its values win for the columns
            ' it sets.
            ocldBase.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)

            dsShared = ds
            ' The column handlers are attached only after the descriptions are filled, so filling
            ' them runs no validation.
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            ' AcceptChanges marks every loaded row unchanged and bHasChanges is cleared, so the
            ' form starts with nothing to save.
            dsShared.AcceptChanges()
            bHasChanges = False
            Return True
        Catch ex As Exception
            ' Any failure is reported through GestErr, and Apri returns False so the caller knows
            ' the data did not open.
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
        Try
            With ds.Tables(strNomeTabella)
                ' This needs strDittaCorrente already set, as Apri does before calling here, or
                ' new rows get the wrong company.
                .Columns("codditt").DefaultValue = strDittaCorrente
                .Columns("tb_deshhcn").DefaultValue = ""
                .Columns("tb_codart").DefaultValue = ""
                .Columns("tb_scamag").DefaultValue = "N"
                .Columns("xx_codart").DefaultValue = ""
            End With
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>An article code is put in upper case and must exist in ARTICO; its description goes to xx_codart.</summary>
    Public Overridable Function BeforeColUpdate_tb_codart(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Dim strDesc As String = ""
        Try
            ' A blank code is accepted without a lookup and clears the description at the end.
            If e.ProposedValue.ToString.Trim <> "" Then
                ' The value is rewritten only when it differs, so "ab1" becomes "AB1" before the
                ' ARTICO lookup.
                If e.ProposedValue.ToString <> e.ProposedValue.ToString.ToUpper Then e.ProposedValue = e.ProposedValue.ToString.ToUpper
                If Not ocldBase.ValCodiceDb(e.ProposedValue.ToString, strDittaCorrente, "ARTICO", "S", strDesc, Nothing) Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230023169174612, "Codice articolo |" & e.ProposedValue.ToString & "| non corretto")))
                    ' On an unknown code the proposed value is reset to the row's current value,
                    ' so the column keeps its old code, and the early return leaves xx_codart
                    ' unchanged.
                    e.ProposedValue = e.Row(e.Column.ColumnName)
                    Return False
                End If
            End If
            e.Row("xx_codart") = strDesc
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Code and description are required, and a code may stand only once.</summary>
    Public Overrides Function TestPreSalva() As Boolean
        Try
            Dim dt As DataTable = dsShared.Tables(strNomeTabella)
            ' Only added and modified rows are checked, so unchanged and deleted rows never block
            ' a save.
            For Each dr As DataRow In dt.Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                If NTSCInt(dr("tb_codhhcn")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641769, "Inserire un codice contenitore diverso da zero.")))
                    Return False
                End If
                If NTSCStr(dr("tb_deshhcn")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641770, "Inserire la descrizione del contenitore.")))
                    Return False
                End If
                ' This search covers the table's current rows, including unchanged ones, so a new
                ' row reusing code 5 from an existing row gives two matches and stops the save.
                If dt.Select("tb_codhhcn = " & NTSCInt(dr("tb_codhhcn"))).Length > 1 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641771, "Codice contenitore |" & NTSCInt(dr("tb_codhhcn")) & "| già inserito.")))
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function
End Class
