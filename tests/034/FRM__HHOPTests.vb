Imports Xunit

<Collection("db")>
Public Class FRM__HHOPTests
    Inherits GrigliaCodiciTests(Of FRM__HHOP)

    Public Sub New()
        ' All fixture work happens in the GrigliaCodiciTests base; this constructor only passes it
        ' company T034 and the table arguments.
        MyBase.New("T034", "hhop", "tb_catscarico", "A;B", "tb_catcarico", "C", "tb_ordine", 1)
    End Sub
End Class
