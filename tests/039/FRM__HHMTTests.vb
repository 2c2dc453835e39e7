Imports Xunit

<Collection("db")>
Public Class FRM__HHMTTests
    Inherits GrigliaCodiciTests(Of FRM__HHMT)

    Public Sub New()
        MyBase.New("T039", "hhmt")
    End Sub

    ''' <summary>A cell entered (double click) and left without typing, by a change of row or by F2, is no change.</summary>
    <Fact>
    Public Sub CellaEntrataEUscitaSenzaScrivere_NessunaDomanda()
        Using f = Apri(Of FRM__HHMT)()
            Dim t As DataGridView = f.grHhmt.Table
            For Each esci As Action In {Sub() f.grvHhmt.FocusedRowHandle = 0, Sub() f.tlbNuovo.PerformClick()}
                t.CurrentCell = t.Rows(1).Cells(1)
                Assert.True(t.BeginEdit(True))
                esci()
            Next
            Assert.Equal(3, f.grvHhmt.RowCount)
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub
End Class
