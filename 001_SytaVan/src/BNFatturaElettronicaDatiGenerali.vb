''' <summary>
''' Data holders for a line's discount or surcharge and its typed article codes.
''' </summary>
Public Class ScontoMaggiorazione
    Property Tipo As String = "SC"
    Property Percentuale As Decimal = 0
    Property Importo As Decimal = 0
End Class

Public Class TipoCodiceArticolo
    Property CodiceTipo As String = ""
    Property CodiceValore As String = ""
End Class
