''' <summary>
''' Business entity of the grape-variety table TABHHVI: it loads the company's varieties with the
''' names of their warehouse (xx_codmaga, TABMAGA) and MAF register (xx_codrmaf, TABHHRM), keeps those
''' names in step when the codes change, adds a new record at the end, checks a record before it is
''' saved and saves, deletes and restores through the base class.
''' </summary>
Public Class CLE15HHVI
    Inherits CLE__BASE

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
    ''' Reads the company's varieties and adds the warehouse and MAF register names. The column checks
    ''' are attached after the load, so filling the names does not count as a change.
    ''' </summary>
    Public Overrides Function Apri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            strDittaCorrente = strDitta
            If Not ocldBase.LeggiTabellaSemplice(strDitta, strNomeTabella, ds) Then Return False
            Dim dt As DataTable = ds.Tables(strNomeTabella)
            dt.Columns.Add("xx_codmaga", GetType(String))
            dt.Columns.Add("xx_codrmaf", GetType(String))
            For Each dr As DataRow In dt.Rows
                dr("xx_codmaga") = Descrizione(dr("tb_codmaga"), "TABMAGA")
                dr("xx_codrmaf") = Descrizione(dr("tb_codrmaf"), "TABHHRM")
            Next
            ocldBase.SetTableDefaultValueFromDB(strNomeTabella, ds)
            SetDefaultValue(ds)

            dsShared = ds
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanging, AddressOf BeforeColUpdate
            AddHandler dsShared.Tables(strNomeTabella).ColumnChanged, AddressOf AfterColUpdate
            dsShared.AcceptChanges()
            bHasChanges = False
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>The name of a warehouse or register code; "" for no code or an unknown one.</summary>
    Private Function Descrizione(ByVal oCodice As Object, ByVal strTabella As String) As String
        Dim strDesc As String = ""
        If NTSCInt(oCodice) <> 0 Then ocldBase.ValCodiceDb(NTSCInt(oCodice).ToString, strDittaCorrente, strTabella, "N", strDesc, Nothing)
        Return strDesc
    End Function

    ''' <summary>A new record has no code until the user gives one (0 is a valid code).</summary>
    Public Overrides Sub SetDefaultValue(ByRef ds As DataSet)
        Try
            With ds.Tables(strNomeTabella)
                .Columns("codditt").DefaultValue = strDittaCorrente
                .Columns("tb_codhhvi").DefaultValue = DBNull.Value
                .Columns("tb_obsoleto").DefaultValue = "N"
                .Columns("xx_codmaga").DefaultValue = ""
                .Columns("xx_codrmaf").DefaultValue = ""
            End With
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    ''' <summary>Adds an empty record after the others, so that the form's MoveLast selects it.</summary>
    Public Overridable Function Nuovo() As Boolean
        Try
            With dsShared.Tables(strNomeTabella)
                .Rows.Add(.NewRow())
            End With
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>A warehouse must exist in TABMAGA; its name goes to xx_codmaga.</summary>
    Public Overridable Function BeforeColUpdate_tb_codmaga(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return ControllaCodice(e, "TABMAGA", "xx_codmaga", oApp.Tr(Me, 128230023169174613, "Codice magazzino |" & NTSCStr(e.ProposedValue) & "| non corretto"))
    End Function

    ''' <summary>A MAF register must exist in TABHHRM; its name goes to xx_codrmaf.</summary>
    Public Overridable Function BeforeColUpdate_tb_codrmaf(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) As Boolean
        Return ControllaCodice(e, "TABHHRM", "xx_codrmaf", oApp.Tr(Me, 128230023169174614, "Codice registro MAF |" & NTSCStr(e.ProposedValue) & "| non corretto"))
    End Function

    Private Function ControllaCodice(ByVal e As DataColumnChangeEventArgs, ByVal strTabella As String, ByVal strColDesc As String, ByVal strErr As String) As Boolean
        Dim strDesc As String = ""
        Try
            If NTSCInt(e.ProposedValue) <> 0 AndAlso Not ocldBase.ValCodiceDb(NTSCInt(e.ProposedValue).ToString, strDittaCorrente, strTabella, "N", strDesc, Nothing) Then
                ThrowRemoteEvent(New NTSEventArgs("", strErr))
                e.ProposedValue = e.Row(e.Column.ColumnName)
                Return False
            End If
            e.Row(strColDesc) = strDesc
            Return True
        Catch ex As Exception
            GestErr(ex, Me, "")
            Return False
        End Try
    End Function

    ''' <summary>Code, description, warehouse and MAF register are required, and a code may stand only once.</summary>
    Public Overrides Function TestPreSalva() As Boolean
        Try
            Dim dt As DataTable = dsShared.Tables(strNomeTabella)
            For Each dr As DataRow In dt.Select(Nothing, Nothing, DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                If dr("tb_codhhvi") Is DBNull.Value Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641772, "Inserire il codice vitigno.")))
                    Return False
                End If
                If NTSCStr(dr("tb_deshhvi")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641773, "Inserire la descrizione del vitigno.")))
                    Return False
                End If
                If NTSCInt(dr("tb_codmaga")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641774, "Inserire il codice magazzino.")))
                    Return False
                End If
                If NTSCInt(dr("tb_codrmaf")) = 0 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641775, "Inserire il codice registro MAF.")))
                    Return False
                End If
                If dt.Select("tb_codhhvi = " & NTSCInt(dr("tb_codhhvi"))).Length > 1 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 128230021759641776, "Codice vitigno |" & NTSCInt(dr("tb_codhhvi")) & "| già inserito.")))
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
