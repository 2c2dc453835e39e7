Partial Class FRM15HHAL
    Inherits SytaVan.FRM__CHIL

    Friend WithEvents SolnonexGroupBox1 As SytaVan.SOLNONEXGroupBox
    Friend WithEvents SolnonexPanel1 As SytaVan.SOLNONEXPanel
    Friend WithEvents SolnonexGroupBox2 As SytaVan.SOLNONEXGroupBox
End Class
