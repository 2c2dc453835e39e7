Imports Xunit

<Collection("db")>
Public Class FRO__CLIETests
    Private Const Ditta As String = "T018"
    ''' <summary>
    ''' The seed tests expect the lookup to report this code as found, while XX0000 below is the
    ''' unknown one.
    ''' </summary>
    Private Const Noto As String = "IT00VRA00001Z"

    Public Sub New()
        UsaDitta(Ditta)
        Sql("DELETE FROM anagra WHERE codditt = @d", "@d", Ditta)
        Sql("DELETE FROM destdiv WHERE codditt = @d", "@d", Ditta)
        ' an_hhdestinead 3 points the customer at destination 3.
        Sql("INSERT INTO anagra (codditt, an_conto, an_descr1, an_hhdestinead) VALUES (@d, 1001, 'Cliente Uno', 3)", "@d", Ditta)
        ' 9991 sits beside the normal codes 1 and 3, but it is missing from the list FRO__DESG
        ' shows and must stay unchanged.
        Sql("INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest) VALUES (@d, 1001, 1, 'Magazzino'), (@d, 1001, 3, 'Deposito'), (@d, 1001, 9991, 'Domicilio fiscale')", "@d", Ditta)
        RegistroSeed.Avvia()
        ' Points the seed lookup at RegistroSeed, which is started on the line above. {0} marks
        ' where the code goes.
        Environment.SetEnvironmentVariable("SYTAVAN_SEED_URL", RegistroSeed.Prefisso & "seed_list.jsp?Lang=it&Excnr={0}&offset=1")
        Risposte()
    End Sub

    ''' <summary>Runs azione on the form of type T once it is shown (modally), while the caller waits in ShowDialog.</summary>
    Private Shared Sub AllApertura(Of T As Form)(ByVal azione As Action(Of T))
        ' A Tick-based Timer fires on the UI thread through the message loop. That loop keeps
        ' running inside ShowDialog, so the timer can reach the modal form while the caller is
        ' blocked.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form counts, so the action waits until the dialog
                                ' is actually shown.
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                ' The timer is stopped and disposed before the action runs, so a
                                ' tick raised while the action pumps messages cannot run it twice.
                                tm.Stop()
                                tm.Dispose()
                                azione(f)
                                ' Closing the form ends ShowDialog and returns control to the
                                ' blocked caller.
                                f.Close()
                            End Sub
        ' Must be called before the call that opens the dialog, because that call blocks until the
        ' form closes.
        tm.Start()
    End Sub

    ''' <summary>Types strTesto in the box and leaves it.</summary>
    Private Shared Sub Scrivi(ByVal ed As NTSTextBox, ByVal strTesto As String)
        ed.Text = strTesto
        ed.NTSValida()
    End Sub

    Private Shared Function Cliente() As DataRow
        Return Sql("SELECT * FROM anagra WHERE codditt = @d AND an_conto = 1001", "@d", Ditta).Rows(0)
    End Function

    Private Shared Function Dest(ByVal nCod As Integer) As DataRow
        ' SingleOrDefault returns Nothing for a missing code, which the null-conditional use in
        ' the unsaved-address test relies on.
        Return Sql("SELECT * FROM destdiv WHERE codditt = @d AND dd_conto = 1001 AND dd_coddest = @c", "@d", Ditta, "@c", nCod).Rows.Cast(Of DataRow).SingleOrDefault
    End Function

    <Fact>
    Public Sub CampiCliente_SalvatiInAnagraERiletti()
        Using f = Apri(Of FRO__CLIE)("1001")
            Scrivi(f.edAn_hhaccisa, "IT00ABC")
            f.cbAn_hhtipodestinazione.EditValue = "2"
            Scrivi(f.edAn_hhoramattino1, "0830")
            f.cbAn_hhchiusolun.EditValue = "M"
            f.ckAn_hhconsegnacantina.Checked = True
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Cliente()
        Assert.Equal({"IT00ABC", "2", "0830", "M", "S"}, {r("an_hhaccisa"), r("an_hhtipodestinazione"), r("an_hhoramattino1"), r("an_hhchiusolun"), r("an_hhconsegnacantina")}.Select(Function(v) NTSCStr(v)).ToArray)
        Using f = Apri(Of FRO__CLIE)("1001")
            Assert.Equal("IT00ABC", f.edAn_hhaccisa.Text)
            Assert.Equal("2", NTSCStr(f.cbAn_hhtipodestinazione.EditValue))
            Assert.True(f.ckAn_hhconsegnacantina.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Seed_CodiceNotoVerificatoOggi_IgnotoTolto()
        ' The second code is preset as verified with an old date, so the test can see an unknown
        ' code clear both values.
        Sql("UPDATE anagra SET an_hhaccisaver2 = 'S', an_hhaccisadata2 = '2024-05-02' WHERE codditt = @d", "@d", Ditta)
        Using f = Apri(Of FRO__CLIE)("1001")
            Scrivi(f.edAn_hhaccisa, Noto)
            f.cmdSeed1.PerformClick()
            ' At least one shown message must name the holder that the lookup returns for Noto.
            Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("Cantina Sociale Esempio"))
            Assert.True(f.ckAn_hhaccisaver.Checked)
            Assert.Equal(Today, f.edAn_hhaccisadata.TextData)
            Scrivi(f.edAn_hhaccisa2, "XX0000")
            f.cmdSeed2.PerformClick()
            ' An unknown code unticks the check and blanks the date. After saving, these are
            ' stored as "N" and NULL.
            Assert.False(f.ckAn_hhaccisaver2.Checked)
            Assert.Equal("", f.edAn_hhaccisadata2.Text)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Cliente()
        Assert.Equal("S", r("an_hhaccisaver"))
        Assert.Equal(Today, CDate(r("an_hhaccisadata")))
        Assert.Equal("N", r("an_hhaccisaver2"))
        Assert.Equal(DBNull.Value, r("an_hhaccisadata2"))
    End Sub

    <Fact>
    Public Sub DestinatarioEad_GestioneApreLIndirizzoDelCodice_ScrittoInDestdiv()
        Using f = Apri(Of FRO__CLIE)("1001")
            Dim codici As String() = Nothing, strMostrato As String = ""
            ' Registered before NTSZoomGestisci, which opens FRO__DESG modally and blocks until
            ' the action closes it.
            AllApertura(Of FRO__DESG)(Sub(d)
                                          codici = d.dsDesg.Tables("DESTDIV").Rows.Cast(Of DataRow).Select(Function(r) NTSCStr(r("dd_coddest"))).ToArray
                                          strMostrato = d.edDd_coddest.Text
                                          Scrivi(d.edDd_nomdest, "Deposito nord")
                                      End Sub)
            f.edAn_hhdestinead.NTSZoomGestisci()
            ' The list offers 1 and 3 but not 9991, and it opens on 3, the customer's
            ' an_hhdestinead.
            Assert.Equal({"1", "3"}, codici)
            Assert.Equal("3", strMostrato)
            ' The name typed in the dialog reaches destdiv only through this customer save.
            f.tlbSalva.PerformClick()
        End Using
        Assert.Equal("Deposito nord", Dest(3)("dd_nomdest"))
        Assert.Equal("Magazzino", Dest(1)("dd_nomdest"))
        Assert.Equal("Domicilio fiscale", Dest(9991)("dd_nomdest"))
    End Sub

    <Fact>
    Public Sub DestinatarioEad_Gestione_TieneGliIndirizziNonSalvati()
        Using f = Apri(Of FRO__CLIE)("1001")
            ' These rows are added to the form's DataSet but not saved. The values are in column
            ' order: company, account, code, name.
            f.dsClie.Tables("DESTDIV").Rows.Add(Ditta, 1001, 7, "Non salvato")
            f.dsClie.Tables("DESTDIV").Rows.Add(Ditta, 1001, 8, "Altro non salvato")
            ' The action does nothing, and opening and closing the dialog must not drop the
            ' unsaved rows.
            AllApertura(Of FRO__DESG)(Sub(d) Return)
            f.edAn_hhdestinead.NTSZoomGestisci()
            f.tlbSalva.PerformClick()
        End Using
        ' ?. turns a missing row into Nothing, so a dropped address fails the compare instead of
        ' throwing.
        Assert.Equal({"Magazzino", "Non salvato", "Altro non salvato"}, {1, 7, 8}.Select(Function(c) NTSCStr(Dest(c)?("dd_nomdest"))).ToArray)
    End Sub

    <Fact>
    Public Sub LuogoDestEad_SenzaCodice_NuovoIndirizzo()
        Using f = Apri(Of FRO__CLIE)("1001")
            AllApertura(Of FRO__DESG)(Sub(d)
                                          Scrivi(d.edDd_nomdest, "Cantina di arrivo")
                                          d.tlbNuovo.PerformClick()
                                          Scrivi(d.edDd_nomdest, "Secondo arrivo")
                                      End Sub)
            ' an_hhluogodestead was never seeded, so the dialog starts a new address, and New then
            ' starts another.
            f.edAn_hhluogodestead.NTSZoomGestisci()
            f.tlbSalva.PerformClick()
        End Using
        ' The new codes 4 and 5 follow 3, so 9991 is not taken as the highest code.
        Assert.Equal("Cantina di arrivo", Dest(4)("dd_nomdest"))
        Assert.Equal("Secondo arrivo", Dest(5)("dd_nomdest"))
        ' The count is the three seeded destinations plus the two new ones.
        Assert.Equal(5, Sql("SELECT * FROM destdiv WHERE codditt = @d", "@d", Ditta).Rows.Count)
    End Sub

    <Fact>
    Public Sub Zoom_ElencaAncheGliIndirizziNonSalvati()
        Using f = Apri(Of FRO__CLIE)("1001")
            f.dsClie.Tables("DESTDIV").Rows.Add(Ditta, 1001, 7, "Non salvato")
            f.edAn_hhdestinead.Focus()
            ' Code 7 exists only in the DataSet, yet the zoom must offer it.
            NTSZOOM.Scelte.Enqueue("7")
            f.tlbZoom.PerformClick()
            Assert.Equal("7", f.edAn_hhdestinead.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CampiDestinazione_SalvatiInDestdiv()
        Using f = Apri(Of FRO__CLIE)("1001")
            AllApertura(Of FRO__DESG)(Sub(d)
                                          d.cbDd_hhchiusolun.EditValue = "M"
                                          Scrivi(d.edDd_hhoramattino1, "0800")
                                          d.ckDd_hhconsegnacantina.Checked = True
                                      End Sub)
            ' No action switches address, so the typed fields land on destination 3, the one the
            ' dialog opens on.
            f.edAn_hhdestinead.NTSZoomGestisci()
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Dest(3)
        Assert.Equal({"M", "0800", "S"}, {r("dd_hhchiusolun"), r("dd_hhoramattino1"), r("dd_hhconsegnacantina")}.Select(Function(v) NTSCStr(v)).ToArray)
    End Sub

    <Fact>
    Public Sub SeedDestinazione_VerificataOggi_ResistePassandoAdAltraDestinazione()
        Using f = Apri(Of FRO__CLIE)("1001")
            Dim bSpuntata As Boolean
            AllApertura(Of FRO__DESG)(Sub(d)
                                          Scrivi(d.edDd_hhaccisa, Noto)
                                          d.cmdSeed1.PerformClick()
                                          bSpuntata = d.ckDd_hhaccisaver.Checked
                                          ' Switching to another address before closing must not
                                          ' lose the verification set on destination 3.
                                          d.lsDest.SelectedIndex = 0
                                      End Sub)
            f.edAn_hhdestinead.NTSZoomGestisci()
            Assert.True(bSpuntata)
            f.tlbSalva.PerformClick()
        End Using
        Dim r = Dest(3)
        Assert.Equal("S", r("dd_hhaccisaver"))
        Assert.Equal(Today, CDate(r("dd_hhaccisadata")))
        ' Destination 1 must not inherit the verified flag.
        Assert.NotEqual("S", NTSCStr(Dest(1)("dd_hhaccisaver")))
    End Sub
End Class
