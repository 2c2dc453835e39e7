' Stand-in for the licence key decoder of the 15gradi modules (Chiave15gradi): the real decoder is not
' to be had, and a licence check stays in force, so no key ever decodes: Decodifica gives no fields.
Public Class Chiave15gradi
    Public Shared Function Decodifica(ByVal strChiave As String) As String
        Return ""
    End Function
End Class
