''' <summary>
''' Pairs a string code with a decimal percentage. Both are plain read/write properties with no
''' validation or defaults beyond Nothing and zero.
''' </summary>
Public Class cVarieta
    Private mCodice As String
    Property Codice() As String
        Get
            Return mCodice
        End Get
        Set(ByVal Value As String)
            mCodice = Value
        End Set
    End Property

    Private mPercentuale As Decimal
    Property Percentuale() As Decimal
        Get
            Return mPercentuale
        End Get
        Set(ByVal Value As Decimal)
            mPercentuale = Value
        End Set
    End Property
End Class
