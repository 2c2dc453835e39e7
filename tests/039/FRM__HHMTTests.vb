Imports Xunit

<Collection("db")>
Public Class FRM__HHMTTests
    Inherits GrigliaCodiciTests(Of FRM__HHMT)

    Public Sub New()
        MyBase.New("T039", "hhmt")
    End Sub
End Class
