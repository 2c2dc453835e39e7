Imports Xunit

<Collection("db")>
Public Class FRM__HHEBTests
    Inherits GrigliaCodiciTests(Of FRM__HHEB)

    Public Sub New()
        ' Runs the shared GrigliaCodiciTests cases for FRM__HHEB with these four values.
        MyBase.New("T032", "hheb", "tb_paese", "IT")
    End Sub
End Class
