Imports System.Data.SqlClient
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLN__STR
Imports SytaVan.CLS6SMCA
Imports SytaVan.CLS6ARCA
Imports SytaVan.CLSARCA
Imports SytaVan.CLSATCA
Imports SytaVan.CLS4CLCA
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM15ANCO
    Inherits FRM__CHIL

#Region " Parametri CALLPARAMS "
#End Region

    ' [IMPORTANTE] : 04/08/2011 cambiato il nome con cui viene gestito DataCore1 -> dcAnco. SEE DATASET
    ' Permette di lavorare con il datacore senza problemi (dsAnco)
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' These members are Public, so other forms and classes can read or replace them. A control
    ''' already bound to an instance stays bound to that instance if the field is later reassigned.
    ''' </summary>
    Public oCleAnco As CLE15ANCO
    Public dsAnco As System.Data.DataSet
    ''' <summary>
    ''' nEditMode starts at zero until it is set.
    ''' </summary>
    Public nEditMode As Integer

#Region " Codice generato da Progettazione Windows Form "

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

#End Region

End Class
