''' <summary>
''' Container for a list of generic operations; the list starts as Nothing.
''' </summary>
Public Class cGENERICOOperazioni
    Public Property GENERICOOperazioni As List(Of cGENERICOOperazione)

End Class
