Imports System.Xml.Linq
Imports Xunit

' The entity of TABHHIT as the menu runs it (stubs/Menu EseguiEntita): created as "BE15HHIT", Init on
' TABHHIT, Apri of the company; the SIAN import against the registry stand-in (stubs/Sian).
<Collection("db")>
Public Class CLE15HHITTests
    ''' <summary>
    ''' Company code that scopes every DELETE, INSERT and SELECT in this class, so these rows stay
    ''' apart from other companies' rows in the shared database.
    ''' </summary>
    Private Const Ditta As String = "T006"
    ''' <summary>
    ''' Texts of the entity's RemoteEvent notifications whose TipoEvento is empty; the tests assert
    ''' on this list instead of on any dialog.
    ''' </summary>
    Private ReadOnly Messaggi As New List(Of String)
    ''' <summary>
    ''' The one DataSet that Apri fills for the class instance; the tests read and edit its
    ''' "TABHHIT" table directly, so Entita must be called only once per test.
    ''' </summary>
    Private ReadOnly ds As New DataSet

    ''' <summary>
    ''' xUnit builds a fresh instance for each test, so every test starts from the same three
    ''' TABHHIT rows and one TABHHDIBE row, after the previous run's rows for the company are
    ''' deleted.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"tabhhit", "tabhhdibe", "tabhhdi", "tabmaga"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' Each row has its own tb_idinterno (T6A, T6B, T6C), which the duplicate-id and
        ' file-import tests rely on; the descriptions let the SIAN import assert that C1 and P1
        ' receive codes and X1 does not.
        Sql("INSERT INTO tabhhit (codditt, tb_codhhit, tb_deshhit, tb_idinterno) VALUES (@d, 'C1', 'Collina Sei 2020 SFUSO', 'T6A'), (@d, 'P1', '6002 IMBO.', 'T6B'), (@d, 'X1', 'Altro SFUSO', 'T6C')", "@d", Ditta)
        ' The ICQRF office, web service user, password and CUAA here are the same values the SIAN
        ' test writes into the registry file, so the import can match them; one test empties
        ' tb_codiceicqrf to reach the early stop.
        Sql("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_codiceicqrf, tb_utentews, tb_passwordws, tb_cuaapersonagiuridica) VALUES (@d, 1, 'T006/1', 'T006U', 'pw6', 'T0060000001')", "@d", Ditta)
        Risposte()
    End Sub

    ''' <summary>
    ''' Builds the entity by name, subscribes to its messages before Init and Apri so that messages
    ''' raised while opening are caught too, and fills ds for the company; each step is asserted so
    ''' a failed setup fails the test here.
    ''' </summary>
    Private Function Entita() As CLE15HHIT
        Dim o As Object = Nothing
        Assert.True(NTSIstanziaDll(oMenu.App.ServerDir, oMenu.App.NetDir, "BE15HHIT", "BE15HHIT", o, ""))
        Dim ent As CLE15HHIT = CType(o, CLE15HHIT)
        ' Events with a non-empty TipoEvento are ignored, so only plain messages end up in
        ' Messaggi.
        AddHandler ent.RemoteEvent, Sub(s As Object, ByRef e As NTSEventArgs) If e.TipoEvento = "" Then Messaggi.Add(e.Message)
        ' Init must come before Apri, which reads the table named here for the company.
        ent.Init(oMenu.App, Nothing, oMenu, "TABHHIT", False, "", "")
        Assert.True(ent.Apri(Ditta, ds))
        Return ent
    End Function

    ''' <summary>
    ''' Reads straight from the database rather than from ds, so assertions see only what was
    ''' actually written; SingleOrDefault returns Nothing when the code is absent, which the save
    ''' test uses to prove nothing was written.
    ''' </summary>
    Private Function Riga(ByVal strCodice As String) As DataRow
        Return Sql("SELECT * FROM tabhhit WHERE codditt = @d AND tb_codhhit = @c", "@d", Ditta, "@c", strCodice).Rows.Cast(Of DataRow).SingleOrDefault
    End Function

    <Fact>
    Public Sub Apri_RigheDellaDitta_NessunaModifica_RigaNuovaConIDefault()
        Dim ent = Entita()
        Dim dt As DataTable = ds.Tables("TABHHIT")
        ' The order C1, P1, X1 is asserted as well, so later tests can address X1 as Rows(2).
        Assert.Equal({"C1", "P1", "X1"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("tb_codhhit"))))
        Assert.False(ent.bHasChanges)
        ' GetChanges returns Nothing only when no row is added, modified or deleted, so this
        ' proves Apri leaves the table with no pending changes.
        Assert.Null(dt.GetChanges)
        Dim nuova As DataRow = dt.NewRow
        Assert.Equal(Ditta, nuova("codditt"))
        ' The default for a new row is a single space, not empty, which is what Salva later
        ' rejects as a missing id.
        Assert.Equal(" ", nuova("tb_idinterno"))
    End Sub

    <Fact>
    Public Sub Modifica_CodiceInMaiuscolo_CodiceGiaUsatoRestaIlVecchioConMessaggio()
        Dim ent = Entita()
        Dim dt As DataTable = ds.Tables("TABHHIT")
        ' Rows(2) is X1; " ab " comes back trimmed and in upper case as "AB", and the change alone
        ' sets bHasChanges.
        dt.Rows(2)("tb_codhhit") = " ab "
        Assert.Equal("AB", dt.Rows(2)("tb_codhhit"))
        Assert.True(ent.bHasChanges)
        ' "t6a" in upper case is T6A, already held by C1, so the entity keeps X1's previous T6C
        ' and raises the duplicate message.
        dt.Rows(2)("tb_idinterno") = "t6a"
        Assert.Equal("T6C", dt.Rows(2)("tb_idinterno"))
        Assert.Contains("Il codice inserito è già stato utilizzato. Inserire un codice non utilizzato", Messaggi)
    End Sub

    <Fact>
    Public Sub Salva_SenzaIdInterno_Messaggio_NienteScritto_PoiRigaInTabhhit()
        Dim ent = Entita()
        Dim r As DataRow = ds.Tables("TABHHIT").NewRow
        r("tb_codhhit") = "n1"
        r("tb_deshhit") = "Nuovo"
        ds.Tables("TABHHIT").Rows.Add(r)
        ' The new row still carries the blank default id, so Salva returns False with exactly one
        ' message and writes nothing; "n1" is looked up as "N1" because codes are stored in upper
        ' case.
        Assert.False(ent.Salva(False))
        Assert.Equal("Inserire un |codice| valido.", Messaggi.Single)
        Assert.Null(Riga("N1"))
        ' The rejected row stays pending in ds, so setting the id and calling Salva again writes
        ' it, with "t6n" stored as "T6N".
        r("tb_idinterno") = "t6n"
        Assert.True(ent.Salva(False))
        Assert.Equal("T6N", Riga("N1")("tb_idinterno"))
    End Sub

    <Fact>
    Public Sub AggiornaDaSian_IProdottiDelRegistroDannoICodiciAlleRigheCheLiDescrivono()
        ' Gives the code 6001 the description 'Collina Sei'; the assertions expect the product
        ' with dopigp 6001 to reach C1 and the one with 6002 to reach P1, whose description starts
        ' with 6002.
        Sql("INSERT INTO tabhhdi (codditt, tb_codhhdi, tb_deshhdi) VALUES (@d, 6001, 'Collina Sei')", "@d", Ditta)
        RegistroSian.Avvia()
        Dim reg As XDocument = XDocument.Load(RegistroSian.FileDati)
        ' Removes entries whose cuaa, or when cuaa is absent whose username, starts with T006, so
        ' reruns do not add duplicates; entries with neither attribute give "" and are kept.
        reg.Root.Elements.Where(Function(e) If(If(e.@cuaa, e.@username), "").StartsWith("T006")).Remove()
        reg.Root.Add(<utente ambiente="reale" username="T006U" password="pw6"/>,
                     <azienda cuaa="T0060000001" icqrf="T006/1">
                         <prodotto codprimario="T61" codsecondario="01" categoria="VINO" classificazione="DOP" statofisico="SFUSO" dopigp="6001"/>
                         <prodotto codprimario="T62" codsecondario="02" categoria="VINO" classificazione="IGP" statofisico="SFUSO" dopigp="6002"/>
                     </azienda>)
        ' Saved before the entity is created, so the import reads this registry content.
        reg.Save(RegistroSian.FileDati)
        Entita().AggiornaDaSian()
        Assert.Empty(Messaggi)
        ' Each matched row gets its primary and secondary code, e.g. C1 gets "T61" and "01",
        ' joined here as "T61/01".
        Assert.Equal("T61/01", Riga("C1")("tb_codprimario") & "/" & Riga("C1")("tb_codsecondario"))
        Assert.Equal("T62/02", Riga("P1")("tb_codprimario") & "/" & Riga("P1")("tb_codsecondario"))
        Assert.Equal("", Riga("X1")("tb_codprimario"))
    End Sub

    <Fact>
    Public Sub AggiornaDaSian_SenzaICQRF_MessaggioENessunaChiamata()
        ' With an empty ICQRF code the import stops with a single message before any row is
        ' touched, so C1 keeps its empty code.
        Sql("UPDATE tabhhdibe SET tb_codiceicqrf = '' WHERE codditt = @d", "@d", Ditta)
        Entita().AggiornaDaSian()
        Assert.Equal("Manca il codice ICQRF nella tabella dati generali. Aggiornamento interrotto.", Messaggi.Single)
        Assert.Equal("", Riga("C1")("tb_codprimario"))
    End Sub

    <Fact>
    Public Sub AggiornaDaFile_LaRigaDellIdDellaColonna37PrendeLeColonne3E4()
        Dim strFile As String = IO.Path.Combine(oMenu.App.AscDir, "T006.csv")
        ' Header of 38 columns, c0 to c37.
        Dim intestazione As String = String.Join(",", Enumerable.Range(0, 38).Select(Function(i) "c" & i))
        ' Column 0 is a quoted field, columns 1 to 36 are filler except 3 ("P9") and 4 ("S9"), and
        ' column 37 holds T6C, for 38 fields in all.
        Dim strRiga As String = """Socio""," & String.Join(",", Enumerable.Range(1, 36).Select(Function(i) If(i = 3, "P9", If(i = 4, "S9", "x")))) & ",T6C"
        ' LF line endings and an empty line between header and data; the assertions expect the
        ' empty line to be skipped and the data row still to be read.
        IO.File.WriteAllText(strFile, intestazione & vbLf & vbLf & strRiga & vbLf, Text.Encoding.UTF8)
        Entita().AggiornaDaFile(strFile)
        ' T6C is X1's tb_idinterno, so X1 takes columns 3 and 4 as its codes while C1 stays empty.
        Assert.Equal("P9/S9", Riga("X1")("tb_codprimario") & "/" & Riga("X1")("tb_codsecondario"))
        Assert.Equal("", Riga("C1")("tb_codprimario"))
    End Sub

    <Fact>
    Public Sub LeggeICQRF_DelMagazzino_SoloSeCodificato()
        ' Store 1 has its ICQRF code padded with spaces and store 2 has none; store 3 does not
        ' exist.
        Sql("INSERT INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_hhcodiceicqrf) VALUES (@d, 1, 'Cantina', ' T006/M '), (@d, 2, 'Deposito', '')", "@d", Ditta)
        Dim ent = Entita(), strIcqrf As String = "", strErr As String = ""
        ' The padded value comes back trimmed as "T006/M".
        Assert.True(ent.LeggeICQRF(1, strIcqrf, strErr))
        Assert.Equal("T006/M", strIcqrf)
        ' An existing store with an empty code returns False too; only the missing store's error
        ' text is checked.
        Assert.False(ent.LeggeICQRF(2, strIcqrf, strErr))
        Assert.False(ent.LeggeICQRF(3, strIcqrf, strErr))
        Assert.Equal("Codice magazzino inesistente.", strErr)
    End Sub
End Class
