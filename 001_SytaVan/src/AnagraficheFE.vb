''' <summary>The seller's fiscal data: VAT id, tax code, name and tax regime.</summary>
Public Class AnagraficaCedente
    Public Property IdFiscaleIVA As New IdFiscale
    Public Property CodiceFiscale As String = ""
    Public Property Denominazione As String = ""
    Public Property RegimeFiscale As RegimeFiscaleEnum
End Class

''' <summary>The fiscal data of the buyer and of the parties acting for it: VAT id, tax code, name.</summary>
Public Class AnagraficaTitoloFiscale
    Public Property IdFiscaleIVA As New IdFiscale
    Public Property CodiceFiscale As String = ""
    Public Property Denominazione As String = ""
End Class

''' <summary>The buyer's fiscal representative (no member is written).</summary>
Public Class AnagraficaFiscale
End Class

''' <summary>The carrier's data (no member is written).</summary>
Public Class AnagraficaVettore
End Class

''' <summary>Further management data of an invoice line (no member is written).</summary>
Public Class AltriDatiGestionali
End Class
