Public Class cGENERICOOperazioni
    ''' <summary>
    ''' Holds cGENERICOOperazione items and is not created here, so it starts as Nothing.
    ''' </summary>
    Public Property GENERICOOperazioni As System.Collections.Generic.List(Of cGENERICOOperazione)
End Class
