Public Class cGENERICOOperazioni
    ''' <summary>
    ''' Holds cGENERICODesignProd1 items and is not created here, so it starts as Nothing.
    ''' </summary>
    Public Property GENERICOOperazioni As System.Collections.Generic.List(Of cGENERICODesignProd1)
End Class
