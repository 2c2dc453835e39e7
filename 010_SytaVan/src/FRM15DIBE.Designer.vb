Imports System.ComponentModel

Partial Class FRM15DIBE
    Inherits SytaVan.FRM__CHIL

    Private components As IContainer
    Friend WithEvents cmdVerificaSIANReale As SytaVan.NTSButton
    Friend WithEvents cmdVerificaSIANTest As NTSButton

    Public oCleDibe As CLE15DIBE
    Public dsDibe As DataSet
    Public oCallParams As CLE__CLDP

End Class
