''' <summary>
''' Business entity of the table TABHHEB (E-Bacchus codes, EU source, 6.17): it reads the company's codes into the form's grid through the
''' base class and saves them row by row; code and description are required, and a code may stand
''' only once.
''' </summary>
Public Class CLE__HHEB
    Inherits CLE__BASE

    Private Moduli_P As Integer = &H3FFFFFFF
    Private ModuliExt_P As Integer = &H3FFFFFFF
    Private ModuliSup_P As Integer = 0
    Private ModuliSupExt_P As Integer = 0
    Private ModuliPtn_P As Integer = 0
    Private ModuliPtnExt_P As Integer = 0

    Public ReadOnly Property Moduli As Integer
        Get
            Return Moduli_P
        End Get
    End Property
    Public ReadOnly Property ModuliExt As Integer
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliSup As Integer
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ReadOnly Property ModuliSupExt As Integer
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtn As Integer
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ReadOnly Property ModuliPtnExt As Integer
        Get
            Return ModuliPtnExt_P
        End Get
    End Property

    Public Overrides Sub SetDefaultValue(ByRef ds As System.Data.DataSet)
        Try
            ' New rows belong to the current company and start with empty texts, not null.
            With ds.Tables(strNomeTabella)
                .Columns("codditt").DefaultValue = strDittaCorrente
                .Columns("tb_deshheb").DefaultValue = ""
                .Columns("tb_paese").DefaultValue = ""
            End With
        Catch ex As Exception
            GestErr(ex, Me, "")
        End Try
    End Sub

    Public Overrides Function TestPreSalva() As Boolean
        Try
            ' Only added and modified rows are checked; the code is text, compared as the table does.
            Dim dt As DataTable = dsShared.Tables(strNomeTabella)
            For Each drCurr As DataRow In dt.Select(Nothing, Nothing, DataViewRowState.ModifiedCurrent Or DataViewRowState.Added)
                If NTSCStr(drCurr.Item("tb_codhheb")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688301097271503, "Il campo 'Codice' è obbligatorio.")))
                    Return False
                End If
                If NTSCStr(drCurr.Item("tb_deshheb")).Trim = "" Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688510644092675, "Il campo 'Descrizione' è obbligatorio.")))
                    Return False
                End If
                If dt.Select("tb_codhheb = " & CStrSQL(NTSCStr(drCurr.Item("tb_codhheb")).Trim)).Length > 1 Then
                    ThrowRemoteEvent(New NTSEventArgs("", oApp.Tr(Me, 132688227516782887, "'Codice' già inserito ")))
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
