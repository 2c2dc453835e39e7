Partial Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    Friend WithEvents SolnonexGroupBox1 As SytaVan.NTSGroupBox
    Friend WithEvents SolnonexPanel1 As SytaVan.NTSPanel
    Friend WithEvents SolnonexGroupBox2 As SytaVan.NTSGroupBox
End Class
