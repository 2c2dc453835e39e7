Imports System.Timers

Imports System.Data.SqlClient

Imports SytaVan.CLE__CLIENTE
Imports SytaVan.CLN__STD
Imports SytaVan.CLDP__STD
Imports SytaVan.CLU4_DEFINIZIONI

Partial Public Class FRM15CONF
    Inherits FRM__CHIL


    'Dichiarazione controlli

End Class
