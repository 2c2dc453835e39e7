Imports Xunit

' A document built from DDTs in the host program FRMVEFDIN, whose entity the menu creates as CLFVEFDIN:
' customer 1001 with two DDTs, each delivering 4 CASSA and taking 1 back, and a container balance of 12.
<Collection("db")>
Public Class CLFVEFDINTests
    ''' <summary>
    ''' Company code that every row and every cleanup here is filtered on.
    ''' </summary>
    Private Const Ditta As String = "T030"

    Public Sub New()
        UsaDitta(Ditta)
        ' Document headers and their extension rows, container movements and prices are emptied,
        ' since rows are added to them below with a plain INSERT.
        For Each t As String In {"testmag", "testmagc"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        Sql("DELETE FROM movhhvuo WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM hostprezzi WHERE codditt = @d", "@d", Ditta)
        Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_vuoti) VALUES (@d, 1001, 'Enoteca Rossi', 'S')", "@d", Ditta)
        Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'CASSA', 'Cassa plastica')", "@d", Ditta)
        Sql("INSERT INTO hostprezzi (codditt, codart, conto, prezzo) VALUES (@d, 'CASSA', 1001, 2.5)", "@d", Ditta)
        ' Two container movements of 14 and 2 give the balance of 12 that the class comment names.
        Sql("INSERT INTO movhhvuo (codditt, mvv_datdoc, mvv_conto, mvv_codart, mvv_tipo, mvv_quant) VALUES (@d, '2024-03-01', 1001, 'CASSA', 'C', 14), (@d, '2024-03-05', 1001, 'CASSA', 'R', 2)", "@d", Ditta)
        For n As Integer = 1 To 2
            ' Two DDTs, numbers 1 and 2, both with CMR C9 and DA DA7, the values the saved
            ' document must copy.
            Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_contodest, tm_datdoc, tm_hhCMRNumero, tm_hhDA) VALUES (@d, 'B', 2024, 'A', @n, 1001, 1001, '2024-03-10', 'C9', 'DA7')", "@d", Ditta, "@n", n)
            ' Slot 1 of each DDT: 4 CASSA delivered and 1 taken back, with the short description
            ' Cassa.
            Sql("INSERT INTO testmagc (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_hhvuoto1, tm_hhdesvuoto1, tm_hhconsvuoto1, tm_hhresovuoto1) VALUES (@d, 'B', 2024, 'A', @n, 'CASSA', 'Cassa', 4, 1)", "@d", Ditta, "@n", n)
        Next
        ' -1 turns container handling on for BSVEBOLL; one test sets it to 0 to see the containers
        ' left out.
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'Opzioni', '.', 'PDB_AttivaVuoti', '-1')", "@p", "BSVEBOLL|" & Ditta)
        Risposte()
    End Sub

    ''' <summary>Customer 1001, document type D: both DDTs ticked and linked.</summary>
    Private Function CollegaDDT() As FRMVEFDIN
        Dim f = Apri(Of FRMVEFDIN)()
        Assert.IsType(Of CLFVEFDIN)(f.oCleFdin)
        f.edConto.Text = "1001"
        ' Searching fills dttDDT with the customer's DDTs; every one is then ticked before
        ' linking.
        f.cmdCerca.PerformClick()
        For Each r As DataRow In f.dttDDT.Rows
            r("Sel") = True
        Next
        f.cmdCollega.PerformClick()
        Return f
    End Function

    Private Function Slot(ByVal f As FRMVEFDIN, ByVal strCampo As String) As Decimal
        ' Reads the first container slot of the document extension, e.g. consvuoto gives column
        ' tm_hhconsvuoto1.
        Return NTSCDec(f.oCleFdin.dttETC.Rows(0)("tm_hh" & strCampo & "1"))
    End Function

    <Fact>
    Public Sub Salva_IlDocumentoPrendeDalDDTCmrEDriveAttendance()
        Using f = CollegaDDT()
            f.cmdSalva.PerformClick()
        End Using
        Dim r = Sql("SELECT tm_numdoc, tm_conto, tm_hhCMRNumero, tm_hhDA FROM testmag WHERE codditt = @d AND tm_tipork = 'D'", "@d", Ditta)
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal("C9", r.Rows(0)("tm_hhCMRNumero"))
        Assert.Equal("DA7", r.Rows(0)("tm_hhDA"))
        ' 8 is the 4 + 4 delivered on the two DDTs.
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM testmagc WHERE codditt = @d AND tm_tipork = 'D' AND tm_hhvuoto1 = 'CASSA' AND tm_hhconsvuoto1 = 8", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Collega_DueDDT_UnSoloContenitoreConQuantitaSommateESaldoDalConto()
        Using f = CollegaDDT()
            ' Both DDTs carry CASSA, so they merge into slot 1: delivered 4 + 4 = 8, taken back 1
            ' + 1 = 2.
            Assert.Equal(8D, Slot(f, "consvuoto"))
            Assert.Equal(2D, Slot(f, "resovuoto"))
            ' Saldo 12 less 8 delivered plus 2 returned; the description from ARTICO.
            Assert.Equal(6D, Slot(f, "precvuoto"))
            Assert.Equal("Cassa plastica", f.oCleFdin.dttETC.Rows(0)("tm_hhdesvuoto1"))
            ' No second slot is filled, as both DDTs hold the same container.
            Assert.Equal("", NTSCStr(f.oCleFdin.dttETC.Rows(0)("tm_hhvuoto2")))
        End Using
    End Sub

    <Fact>
    Public Sub Collega_PrezzoDelContenitoreSoloPerIClientiConVuotiAddebitati()
        Using f = CollegaDDT()
            ' 2.5 is the price of CASSA for 1001 from hostprezzi, given while an_vuoti is S; with
            ' N the price is 0.
            Assert.Equal(2.5D, Slot(f, "przvuoto"))
        End Using
        Sql("UPDATE anagra SET an_vuoti = 'N' WHERE codditt = @d AND an_conto = 1001", "@d", Ditta)
        Using f = CollegaDDT()
            Assert.Equal(0D, Slot(f, "przvuoto"))
        End Using
    End Sub

    <Fact>
    Public Sub Collega_ConLaGestioneVuotiSpenta_NessunContenitore()
        Sql("UPDATE hostsettings SET valore = '0' WHERE prog = @p AND chiave = 'PDB_AttivaVuoti'", "@p", "BSVEBOLL|" & Ditta)
        Using f = CollegaDDT()
            ' With handling off, no container is copied, yet the CMR number still comes from the
            ' DDT.
            Assert.Equal("", NTSCStr(f.oCleFdin.dttETC.Rows(0)("tm_hhvuoto1")))
            Assert.Equal("C9", f.oCleFdin.dttET.Rows(0)("tm_hhCMRNumero"))
        End Using
    End Sub
End Class
