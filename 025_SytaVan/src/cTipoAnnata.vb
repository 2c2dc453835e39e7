''' <summary>
''' Pairs an integer code with a decimal percentage, both set together through the constructor. The
''' constructor's Anno argument becomes Codice, so the code is a year value.
''' </summary>
Public Class cTipoAnnata
    Private mCodice As Integer
    Property Codice() As Integer
        Get
            Return mCodice
        End Get
        Set(ByVal Value As Integer)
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
    Sub New(ByVal Anno As Integer, ByVal Perc As Decimal)
        Codice = Anno
        Percentuale = Perc
    End Sub
End Class
