Imports System.Xml.Linq
Imports Xunit
Imports SytaVan.VinoWS

' The registry client against the stand-in registry (stubs/Sian), with this test's rows in its store.
<Collection("db")>
Public Class CLE15SIANTests
    ''' <summary>
    ''' Company code of this test's own azienda row. It starts with "T002", so the constructor's
    ''' cleanup removes it before the rows are written again.
    ''' </summary>
    Private Const Cuaa As String = "T0020000001"

    ''' <summary>
    ''' xUnit creates a new instance for every Fact, so every test starts from the same registry
    ''' data. The old T002 rows are removed, the test rows are added, and the file is saved back
    ''' where the registry reads it.
    ''' </summary>
    Public Sub New()
        UsaDitta("T002")
        RegistroSian.Avvia()
        Dim reg As XDocument = XDocument.Load(RegistroSian.FileDati)
        ' An element with neither cuaa nor username yields "", which never starts with "T002". The
        ' dopigp entries are matched by codice instead, so no added row can appear twice.
        reg.Root.Elements.Where(Function(e) CStr(If(e.@cuaa, If(e.@username, ""))).StartsWith("T002") OrElse {"2001", "2002"}.Contains(e.@codice)).Remove()
        ' Each user belongs to one ambiente. Below, the last constructor argument True goes with
        ' the "reale" user and False with the "test" user. The second company, T002ALTRA, holds
        ' product X9, which must not show up among the products read for Cuaa.
        reg.Root.Add(<utente ambiente="reale" username="T002REALE" password="pw1"/>,
                     <utente ambiente="test" username="T002TEST" password="pw2"/>,
                     <azienda cuaa=<%= Cuaa %> icqrf="T002/1">
                         <prodotto codprimario="T1" codsecondario="01" categoria="VINO" classificazione="DOP" statofisico="SFUSO" dopigp="2001"/>
                         <prodotto codprimario="T2" codsecondario="02" categoria="VINO" classificazione="IGP" statofisico="SFUSO" dopigp="2002"/>
                         <vaso codice="T002V1"/><vaso codice="T002V2"/>
                     </azienda>,
                     <azienda cuaa="T002ALTRA" icqrf="T002/2"><prodotto codprimario="X9" codsecondario="09" categoria="VINO"/></azienda>,
                     <dopigp codice="2001" descrizione="Collina T" tipologia="DOP" pregresso="P1"/>,
                     <dopigp codice="2002" descrizione="Pianura T" tipologia="IGP" pregresso=""/>)
        reg.Save(RegistroSian.FileDati)
    End Sub

    <Fact>
    Public Sub LeggiProdotti_ICodiciDelCatalogoDelCuaa_FiltratiPerClassificazione()
        Dim ris As New VisProdSiRPVOutput, strErr As String = ""
        ' The Boolean only says the call went through; a registry rejection still returns True and
        ' is reported in Esito. With all three filters empty, both products of Cuaa come back in
        ' catalogue order.
        Assert.True(New CLE15SIAN("T002REALE", "pw1", Cuaa, "T002/1", True).LeggiProdotti("", "", "", ris, strErr))
        Assert.Null(ris.Esito)
        Assert.Equal({"T1/01/2001", "T2/02/2002"}, ris.ProdCatalogo.Select(Function(p) $"{p.CodiceProdotto.CodPrimario}/{p.CodiceProdotto.CodSecondario}/{p.Designazione.CodDopIgp}"))
        ris = New VisProdSiRPVOutput
        ' "IGP" as the second filter keeps only T2, the one product classified IGP. The fresh
        ' output object keeps the first call's list out of this result.
        Assert.True(New CLE15SIAN("T002REALE", "pw1", Cuaa, "T002/1", True).LeggiProdotti("", "IGP", "", ris, strErr))
        Assert.Equal("T2", ris.ProdCatalogo.Single.CodiceProdotto.CodPrimario)
    End Sub

    <Fact>
    Public Sub LeggiVasiVinari_NellAmbienteDiProva_ConLeCredenzialiDiProva()
        Dim ris As New VisVasiSiRPVOutput, strErr As String = ""
        Assert.True(New CLE15SIAN("T002TEST", "pw2", Cuaa, "T002/1", False).LeggiVasiVinari(ris, strErr))
        Assert.Null(ris.Esito)
        Assert.Equal({"T002V1", "T002V2"}, ris.DettaglioVasi.Select(Function(v) v.CodVaso))
        ' the test environment's user is unknown to the production one
        ris = New VisVasiSiRPVOutput
        ' The same test user with True is unknown to the production environment, so the registry
        ' answers AUT001.
        Assert.True(New CLE15SIAN("T002TEST", "pw2", Cuaa, "T002/1", True).LeggiVasiVinari(ris, strErr))
        Assert.Equal("AUT001", ris.Esito.codice)
    End Sub

    <Fact>
    Public Sub LeggiCodiciDopIgp_INomiDelRegistro()
        Dim ris As New VisDopIgpSiRPVOutput, strErr As String = ""
        Assert.True(New CLE15SIAN("T002REALE", "pw1", "", "", True).LeggiCodiciDopIgp(ris, strErr))
        Assert.Null(ris.Esito)
        Dim doc As ListaDopIgp = ris.ListaDopIgp.Single(Function(d) d.CodDopIgp = "2001")
        ' The attributes descrizione, tipologia and pregresso map to Descrizione, TipologiaVino
        ' and CodPregresso. Code 2002 is listed even though its pregresso is empty.
        Assert.Equal({"Collina T", "DOP", "P1"}, {doc.Descrizione, doc.TipologiaVino, doc.CodPregresso})
        Assert.Contains(ris.ListaDopIgp, Function(d) d.CodDopIgp = "2002")
    End Sub

    <Fact>
    Public Sub PasswordErrata_EsitoDelRegistroConCodiceEMessaggio()
        Dim ris As New VisProdSiRPVOutput, strErr As String = ""
        Assert.True(New CLE15SIAN("T002REALE", "sbagliata", Cuaa, "T002/1", True).LeggiProdotti("", "", "", ris, strErr))
        Assert.Equal("AUT001", ris.Esito.codice)
        Assert.Equal("Utente o password non validi", ris.Esito.messaggio)
        ' On a rejection the product list stays Nothing rather than empty.
        Assert.Null(ris.ProdCatalogo)
    End Sub

    <Fact>
    Public Sub CuaaSconosciuto_EsitoDelRegistro()
        Dim ris As New VisVasiSiRPVOutput, strErr As String = ""
        Assert.True(New CLE15SIAN("T002REALE", "pw1", "T002NESSUNO", "", True).LeggiVasiVinari(ris, strErr))
        Assert.Equal("AZI001", ris.Esito.codice)
    End Sub

    <Fact>
    Public Sub ServizioIrraggiungibile_FalseConIlTestoDellErrore()
        ' Nothing listens on port 1 of the local machine, so the test-environment call fails at
        ' connection.
        Environment.SetEnvironmentVariable("SYTAVAN_SIAN_URL_TEST", "http://127.0.0.1:1/sian/test")
        Try
            Dim ris As New VisVasiSiRPVOutput, strErr As String = ""
            ' Failing to connect is the case that returns False. The error text goes to strErr,
            ' and the same text goes into Esito.messaggio.
            Assert.False(New CLE15SIAN("T002TEST", "pw2", Cuaa, "T002/1", False).LeggiVasiVinari(ris, strErr))
            Assert.NotEqual("", strErr)
            Assert.Equal(strErr, ris.Esito.messaggio)
        Finally
            ' Clearing the variable in Finally lets the other tests in the db collection reach the
            ' registry again.
            Environment.SetEnvironmentVariable("SYTAVAN_SIAN_URL_TEST", Nothing)
        End Try
    End Sub
End Class
