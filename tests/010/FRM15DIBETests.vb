Imports System.Xml.Linq
Imports Xunit

' The general data (TABHHDIBE) of the test's company, its activation data under a profile of its own,
' and the SIAN check against the registry stand-in (stubs/Sian) with this test's rows in its store.
<Collection("db")>
Public Class FRM15DIBETests
    Implements IDisposable
    ''' <summary>
    ''' Company code scoping every query in this class.
    ''' </summary>
    Private Const Ditta As String = "T010"
    ''' <summary>
    ''' Field initializers run before the constructor body, so this holds the profile from before
    ''' the change to "T010", and Dispose puts it back after each test.
    ''' </summary>
    Private ReadOnly strProfilo As String = oMenu.App.Profilo

    Public Sub New()
        UsaDitta(Ditta)
        ' The activation data is read under this profile, so the rows below are keyed on 'T010'.
        oMenu.App.Profilo = "T010"
        Sql("DELETE FROM tabhhdibe WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM tabhhtd WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM actkey15 WHERE re_profilo = 'T010'")
        ' One general-data record, code 1, with register counters 12 and 40, CUAA, ICQRF office,
        ' and the production and test credentials used by the SIAN checks.
        Sql("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_progcar, tb_progacc, tb_cuaapersonagiuridica, tb_codiceicqrf, tb_utentews, tb_passwordws, tb_utentewstest, tb_passwordwstest)" &
            " VALUES (@d, 1, 12, 40, 'T0100000001', 'T010/1', 'T010REALE', 'pw1', 'T010TEST', 'pw2')", "@d", Ditta)
        ' Document code 5, used to check the lookup on tb_codfiem.
        Sql("INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES (@d, 5, 'Fattura emessa')", "@d", Ditta)
        ' REPLACE, because these actkey rows are not deleted first.
        Sql("REPLACE INTO actkey (re_profilo, re_nomprop, re_valprop) VALUES ('T010', 'Matricola', 'M0001'), ('T010', 'PartitaIva', '01234567890')")
        Sql("INSERT INTO actkey15 (re_profilo, re_nomprop, re_valprop) VALUES ('T010', 'matricola15gradi', 'Q15-1')")
        Risposte()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oMenu.App.Profilo = strProfilo
    End Sub

    ''' <summary>
    ''' Reads the first row for the company; the tests leave exactly one there.
    ''' </summary>
    Private Function Riga() As DataRow
        Return Sql("SELECT * FROM tabhhdibe WHERE codditt = @d", "@d", Ditta).Rows(0)
    End Function

    ''' <summary>Types the text in the box, on its tab, and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal f As FRM15DIBE, ByVal c As NTSTextBox, ByVal testo As String)
        ' Climbs the parents to the enclosing TabPage; a control outside any tab would reach
        ' Nothing and throw.
        Dim p As Control = c
        While TypeOf p IsNot TabPage
            p = p.Parent
        End While
        f.tsTab.SelectedTab = CType(p, TabPage)
        ' The tab and the active control are set before the text, so validation runs as it would
        ' after typing into the box.
        f.ActiveControl = c
        c.Text = testo
        c.NTSValida()
    End Sub

    <Fact>
    Public Sub Apri_QuattroSchede_RecordSalvatoEDatiDiAttivazione()
        Using f = Apri(Of FRM15DIBE)()
            ' The "&" access-key markers are removed before comparing the captions.
            Assert.Equal({"1 - Progr. registri", "2 - Dati Accisa/EAD", "3 - Credenziali SIAN", "4 - Attivazione"},
                         f.tsTab.TabPages.Cast(Of TabPage).Select(Function(p) p.Text.Replace("&", "")))
            Assert.Equal("12", f.edtb_progcar.Text)
            Assert.Equal("T010REALE", f.edTb_utentews.Text)
            Assert.Equal("M0001", f.edMatricolaBusiness.Text)
            Assert.Equal("01234567890", f.edPartitaIvaBusiness.Text)
            Assert.Equal("1", f.edUtentiBusiness.Text)
            Assert.Equal("Q15-1", f.edMatricola15gradi.Text)
            Assert.False(f.oCleDibe.RecordIsChanged)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_F9_AggiornaTabhhdibe()
        Using f = Apri(Of FRM15DIBE)()
            Scrivi(f, f.edtb_progacc, "41")
            ' An empty date is saved as DBNull, while "31/12/2025" is saved as a date.
            Scrivi(f, f.edtb_dataacc, "")
            Scrivi(f, f.edtb_datadaa, "31/12/2025")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            ' Saving asks exactly this one question.
            Assert.Equal("Salvo la personalizzazione?", NTSMessaggi.Mostrati.Single)
            Assert.False(f.oCleDibe.RecordIsChanged)
        End Using
        Assert.Equal(41, CInt(Riga()("tb_progacc")))
        Assert.Equal(DBNull.Value, Riga()("tb_dataacc"))
        Assert.Equal(New Date(2025, 12, 31), Riga()("tb_datadaa"))
    End Sub

    <Fact>
    Public Sub Salva_SenzaRecord_NuovoConCodice1DellaDitta()
        ' With no record present, the save creates one with code 1 for the company.
        Sql("DELETE FROM tabhhdibe WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRM15DIBE)()
            Scrivi(f, f.edTb_codiceicqrf, "T010/9")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal("T010/9", Riga()("tb_codiceicqrf"))
        Assert.Equal(1, CInt(Riga()("tb_coddibe")))
    End Sub

    <Fact>
    Public Sub Ripristina_F8_RiportaIlValoreSalvato()
        Using f = Apri(Of FRM15DIBE)()
            Scrivi(f, f.edtb_progcar, "99")
            Risposte(DialogResult.Yes)
            f.tlbRipristina.PerformClick()
            ' Ripristina asks this single question and, on Yes, reloads 12 without writing.
            Assert.Equal("Ripristinare le modifiche apportate alla personalizzazione?", NTSMessaggi.Mostrati.Single)
            Assert.Equal("12", f.edtb_progcar.Text)
            Assert.False(f.oCleDibe.RecordIsChanged)
        End Using
        Assert.Equal(12, CInt(Riga()("tb_progcar")))
    End Sub

    ''' <summary>The registry's production and test users of this test, and its company (CUAA, ICQRF office).</summary>
    Private Shared Sub PreparaSian()
        RegistroSian.Avvia()
        Dim reg As XDocument = XDocument.Load(RegistroSian.FileDati)
        ' Removes entries whose cuaa, or when cuaa is absent whose username, starts with T010, so
        ' reruns do not duplicate them; entries with neither attribute give "" and are kept.
        reg.Root.Elements.Where(Function(e) CStr(If(e.@cuaa, If(e.@username, ""))).StartsWith("T010")).Remove()
        reg.Root.Add(<utente ambiente="reale" username="T010REALE" password="pw1"/>,
                     <utente ambiente="test" username="T010TEST" password="pw2"/>,
                     <azienda cuaa="T0100000001" icqrf="T010/1"><vaso codice="T010V1"/></azienda>)
        reg.Save(RegistroSian.FileDati)
    End Sub

    <Fact>
    Public Sub VerificaSianProduzione_CredenzialiGiuste_Riuscito()
        PreparaSian()
        Using f = Apri(Of FRM15DIBE)()
            ' Page index 2 holds the SIAN credentials and its check buttons.
            f.tsTab.SelectedTabPageIndex = 2
            Controllo(Of NTSButton)(f, "cmdVerificaSIANReale").PerformClick()
            Assert.Equal("Collegamento al SIAN (ambiente produzione) riuscito", NTSMessaggi.Mostrati.Single)
            ' Risposte() also empties Mostrati, which is why the next Single sees only the second
            ' result.
            Risposte()
            ' A CUAA missing from the registry yields the failure text with the registry's reason
            ' appended.
            f.edTb_cuaapersonagiuridica.Text = "T0109999999"
            Controllo(Of NTSButton)(f, "cmdVerificaSIANReale").PerformClick()
            Assert.Equal("Collegamento al SIAN (ambiente produzione) non riuscito:" & vbNewLine & "CUAA T0109999999 non presente nel registro (AZI001)", NTSMessaggi.Mostrati.Single)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub VerificaSianTest_UtenteSbagliato_NonRiuscitoConIlMotivo()
        PreparaSian()
        Using f = Apri(Of FRM15DIBE)()
            f.tsTab.SelectedTabPageIndex = 2
            Controllo(Of NTSButton)(f, "cmdVerificaSIANTest").PerformClick()
            Assert.Equal("Collegamento al SIAN (ambiente test) riuscito", NTSMessaggi.Mostrati.Single)
            Risposte()
            ' The production user name is not a test user, so authentication fails with the reason
            ' shown.
            f.edTb_utentewstest.Text = "T010REALE"
            Controllo(Of NTSButton)(f, "cmdVerificaSIANTest").PerformClick()
            Assert.Equal("Collegamento al SIAN (ambiente test) non riuscito:" & vbNewLine & "Utente o password non validi (AUT001)", NTSMessaggi.Mostrati.Single)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub Esci_RispostaNo_ChiudeSenzaSalvare_SalvataggioFallitoResta()
        Dim f = Apri(Of FRM15DIBE)()
        ' Code 0 is written straight into the table, outside the range 1 to 9999.
        f.dsDibe.Tables("TABHHDIBE").Rows(0)("tb_coddibe") = 0
        Risposte(DialogResult.Yes)
        f.tlbEsci.PerformClick()
        ' With Yes the exit tries to save, the save fails on the range message, and the form stays
        ' open.
        Assert.False(f.IsDisposed)
        Assert.Contains("Inserire un codice regione compreso tra 1 e 9999", NTSMessaggi.Mostrati)
        Scrivi(f, f.edtb_progcar, "13")
        Risposte(DialogResult.No)
        ' With No the form closes and discards everything, so the database keeps 12 and code 1.
        f.tlbEsci.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal(12, CInt(Riga()("tb_progcar")))
        Assert.Equal(1, CInt(Riga()("tb_coddibe")))
    End Sub

    <Fact>
    Public Sub ZoomDisattivato_Guida()
        Using f = Apri(Of FRM15DIBE)()
            Assert.False(f.tlbZoom.Enabled)
            f.tlbGuida.PerformClick()
            ' DoEvents runs any message queued by the help click before Mostrati is checked.
            Application.DoEvents()
            Assert.Empty(NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub RegoleColonne_CodiceDocumentoEDatiGeneraliDoppi_RifiutatiConMessaggio()
        ' A second record with code 2 lets the duplicate-code rule trigger.
        Sql("INSERT INTO tabhhdibe (codditt, tb_coddibe) VALUES (@d, 2)", "@d", Ditta)
        Using f = Apri(Of FRM15DIBE)()
            Dim r As DataRow = f.dsDibe.Tables("TABHHDIBE").Rows(0)
            r("tb_codfiem") = 5
            Assert.Equal("Fattura emessa", r("xx_codfiem"))
            ' Code 99 does not exist: the value reverts to 5 and a single message is shown.
            r("tb_codfiem") = 99
            Assert.Equal(5, CInt(r("tb_codfiem")))
            Assert.Equal("Codice documento 15Gradi inesistente", NTSMessaggi.Mostrati.Single)
            r("tb_coddibe") = 2
            ' Code 2 is already used by the other record, so the value reverts to 1.
            Assert.Equal(1, CInt(r("tb_coddibe")))
            Assert.StartsWith("Il codice dati generali inserito è già stato utilizzato", NTSMessaggi.Mostrati.Last)
            ' The valid change to tb_codfiem still counts as a change, and the No answer discards
            ' it at close.
            Assert.True(f.oCleDibe.bHasChanges)
            Risposte(DialogResult.No)
        End Using
    End Sub

    <Fact>
    Public Sub ChiaveAttivazione_F9_ScrittaInActkey15()
        Using f = Apri(Of FRM15DIBE)()
            Scrivi(f, f.edChiaveAttivazione, "CHIAVE-DIGITATA")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
        End Using
        Dim dt = Sql("SELECT re_nomprop, re_valprop FROM actkey15 WHERE re_profilo = 'T010' ORDER BY re_nomprop")
        ' The typed key is stored under "chiaveattivazione" next to the existing
        ' "matricola15gradi", ordered by name.
        Assert.Equal({"chiaveattivazione=CHIAVE-DIGITATA", "matricola15gradi=Q15-1"}, dt.Rows.Cast(Of DataRow).Select(Function(x) $"{x(0)}={x(1)}"))
    End Sub
End Class
