' Stand-in for the host's shared business object CLELBMENU (the menu's oCleComm, handed to the
' entities): the document-model and plant checks the parts call.
Public Class CLELBMENU
    ''' <summary>The document models whose documents another model evades: the host's models are not in this database (none).</summary>
    Public Overridable Function ListaModelliCheSonoEvasiDaModello(ByVal strDitta As String, ByVal strModello As String) As DataTable
        Return New DataTable("MODELLI")
    End Function

    ''' <summary>Whether a series may be used at the user's plant: every series, unless plants are managed and the plant is none.</summary>
    Public Overridable Function CheckSerieStabAbilitata(ByVal strDitta As String, ByVal dtoGestStab As DTOGESTSTAB, ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String) As Boolean
        Return Not dtoGestStab.bGestStab OrElse dtoGestStab.nCodStab <> 0
    End Function
End Class
