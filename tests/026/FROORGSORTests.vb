Imports Xunit

' Customer orders in the host program FRMORGSOR, opened by the menu as FROORGSOR with its entity CLFORGSOR:
' customer 1001 (mandatory delivery "1"), wine SOAVE with a quota of 100 (80 booked, check "B"), container 6
' (24 pieces, 2,5 kg), package CONF1 (OLIO 1 at 5, VAT 4; PASTA 2 at 2, VAT 10; SOAVE 1 at 6, VAT 22).
<Collection("db")>
Public Class FROORGSORTests
    Private Const Ditta As String = "T026"

    ''' <summary>
    ''' Each test starts from the same data: the listed tables are emptied for this company, the
    ''' stored options of the three programs are removed, and the customer, articles, quota,
    ''' container, package and prices are inserted again. Quantity control is switched off here, and
    ''' the tests that need it switch it back on.
    ''' </summary>
    Public Sub New()
        UsaDitta(Ditta)
        For Each t As String In {"testord", "movord", "testmag", "movmag", "anagra", "anaext", "destdiv", "artico", "tabhhas", "tabhhcn", "tabhhvp", "tabhhdibe", "tabhhtd", "movdis", "hostprezzi", "analotti"}
            Sql("DELETE FROM " & t & " WHERE codditt = @d", "@d", Ditta)
        Next
        ' hostsettings keys each row by program name, a bar and the company, so only this
        ' company's settings for these three programs are removed.
        Sql("DELETE FROM hostsettings WHERE prog IN (@o, @b, @l)", "@o", "BSORGSOR|" & Ditta, "@b", "BSVEBOLL|" & Ditta, "@l", "BSLBMENU|" & Ditta)
        Sql("INSERT INTO anagra (codditt, an_conto, an_descr1, an_tipo, an_hhtipoconstass) VALUES (@d, 1001, 'Bar Rossi', 'C', '1'), (@d, 2001, 'Vetreria Bio', 'F', ' ')", "@d", Ditta)
        Sql("INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_hhtipoconstass) VALUES (@d, 1001, 1, 'Magazzino', '3')", "@d", Ditta)
        Sql("INSERT INTO artico (codditt, ar_codart, ar_descr, ar_minord, ar_famprod, ar_codiva) VALUES (@d, 'SOAVE', 'Soave', 12, 'VIN', 1022), (@d, 'CONF1', 'Confezione', 0, 'CONF', 1022)," &
            " (@d, 'OLIO', 'Olio', 0, 'ALI', 1004), (@d, 'PASTA', 'Pasta', 0, 'ALI', 1010), (@d, 'IVA04', 'Quota 4', 0, '', 1004), (@d, 'IVA10', 'Quota 10', 0, '', 1010), (@d, 'IVA22', 'Quota 22', 0, '', 1022)", "@d", Ditta)
        Sql("INSERT INTO tabhhas (codditt, tb_anno, tb_codhhar, tb_codconto, tb_qtaasse, tb_qtaord, tb_controllo) VALUES (@d, 0, 'SOAVE', 1001, 100, 80, 'B')", "@d", Ditta)
        Sql("INSERT INTO tabhhcn (codditt, tb_codhhcn, tb_deshhcn, tb_pezzi, tb_peso) VALUES (@d, 6, 'Cartone', 24, 2.5)", "@d", Ditta)
        Sql("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES (@d, 'CONF1', 1, 'OLIO', 1), (@d, 'CONF1', 2, 'PASTA', 2), (@d, 'CONF1', 3, 'SOAVE', 1)", "@d", Ditta)
        Sql("INSERT INTO hostprezzi (codditt, codart, conto, prezzo) VALUES (@d, 'OLIO', 1001, 5), (@d, 'PASTA', 1001, 2), (@d, 'SOAVE', 1001, 6)", "@d", Ditta)
        ' "0" turns the option off; tests that want an option on write "-1".
        Opzione("PDB_AttivaCtrlQta", "0")
        ' Risposte is called here with no answers; tests pass the reply they need just before the
        ' step that shows a question.
        Risposte()
    End Sub

    ''' <summary>
    ''' Writes one option under section 'Opzioni', subsection '.', for program strProg and this
    ''' company. Options read under BSVEBOLL are written by passing that name as strProg.
    ''' </summary>
    Private Sub Opzione(ByVal strChiave As String, ByVal strValore As String, Optional ByVal strProg As String = "BSORGSOR")
        Sql("REPLACE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES (@p, 'Opzioni', '.', @k, @v)", "@p", strProg & "|" & Ditta, "@k", strChiave, "@v", strValore)
    End Sub

    ''' <summary>The order form as the menu opens it: the part's FROORGSOR (a Friend class) with its entity CLFORGSOR.</summary>
    Private Function Ordini(Optional ByVal strParam As String = "") As FRMORGSOR
        ' The two type checks make the test fail if the menu builds the base form or a different
        ' entity, since the tests read members that only FROORGSOR and CLFORGSOR set up.
        Dim f = Apri(Of FRMORGSOR)(strParam)
        Assert.Equal("FROORGSOR", f.GetType.Name)
        Assert.IsType(Of CLFORGSOR)(f.oCleGsor)
        Return f
    End Function

    ''' <summary>A new reorder for customer 1001 (delivery date given, so that it can be saved).</summary>
    Private Function Nuovo(Optional ByVal lConto As Integer = 1001) As FRMORGSOR
        Dim f = Ordini()
        ' Row 0 of dttET is the header of the new order. Setting et_conto here runs the entity's
        ' account handling, which copies values such as et_hhtipoconstass from the customer.
        f.oCleGsor.dttET.Rows(0)("et_conto") = lConto
        f.oCleGsor.dttET.Rows(0)("et_hhdataconstass") = Date.Today.AddDays(5)
        Return f
    End Function

    ''' <summary>A row typed in the grid, then left (the entity accepts it).</summary>
    Private Function Riga(ByVal f As FRMORGSOR, ByVal strCodart As String, ParamArray valori() As Object) As Boolean
        ' valori holds name/value pairs set in order after the article code. For example, Riga(f,
        ' "PASTA", "ec_codhhcn", 6, "ec_colli", 5) sets the container first and then the boxes. An
        ' odd count makes valori(i + 1) go out of range.
        f.grvRighe.AddNewRow()
        f.grvRighe.SetFocusedRowCellValue("ec_codart", strCodart)
        For i As Integer = 0 To valori.Length - 1 Step 2
            f.grvRighe.SetFocusedRowCellValue(CStr(valori(i)), valori(i + 1))
        Next
        ' The Boolean from UpdateCurrentRow is what callers assert when they need the row
        ' accepted. A rejected value can still leave the row changed, as in the quota test where
        ' the quantity returns to 0.
        Return f.grvRighe.UpdateCurrentRow()
    End Function

    ''' <summary>A control the part's designer adds (a member of the Friend class FROORGSOR).</summary>
    Private Function Campo(ByVal f As FRMORGSOR, ByVal strNome As String) As Control
        ' CallByName reads the control by name at run time, because the static type FRMORGSOR does
        ' not expose the controls the subclass's designer adds.
        Return CType(CallByName(f, strNome, CallType.Get), Control)
    End Function

    Private Function Testo(ByVal f As FRMORGSOR, ByVal strNome As String) As String
        Return Campo(f, strNome).Text
    End Function

    Private Function Frequenti(ByVal f As FRMORGSOR) As DevExpress.XtraBars.BarItem
        ' Single throws if the bar manager has no item, or more than one, named tlbFrequenti.
        Return f.NtsBarManager1.Items.Single(Function(i) i.Name = "tlbFrequenti")
    End Function

    Private Function Qtaord() As Integer
        ' The constructor inserts a single tabhhas row for this company, so row 0 is the SOAVE
        ' quota of customer 1001.
        Return NTSCInt(Sql("SELECT tb_qtaord FROM tabhhas WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Function

    <Fact>
    Public Sub Apri_GruppoGradiColonneEPulsanteFrequenti()
        Using f = Nuovo()
            ' The test checks where the added group and panel sit, that the grid has four more
            ' columns from position 12 onward (Skip(11)), that the record toolbar links the
            ' Frequenti button, that the delivery-type combo offers six choices, and that the
            ' load-list field is locked.
            Assert.Same(f.flMain, Campo(f, "fm15Gradi").Parent)
            Assert.Same(f.pnWingBottom, Campo(f, "fm15GAssegnato").Parent)
            Assert.Equal({"ec_codhhcn", "ec_deshhcn", "ec_hhfldisbase", "ec_hhflrigaconf"}, f.grvRighe.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn).Skip(11).Select(Function(c) c.FieldName))
            Assert.Contains(Frequenti(f), f.tlbMnuRecord.LinksPersistInfo.Select(Function(l) l.Item))
            Assert.Equal(6, CType(CType(Campo(f, "cbEt_hhtipoconstass"), NTSComboBox).DataSource, DataTable).Rows.Count)
            Assert.False(Campo(f, "edEt_hhprogdis").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Conto_ConsegnaTassativaDalClienteODallaDestinazione()
        Using f = Nuovo()
            ' Choosing account 1001 copies the customer's own an_hhtipoconstass "1". Choosing
            ' destination 1 then overrides it with the destination's "3".
            Assert.Equal("1", f.oCleGsor.dttET.Rows(0)("et_hhtipoconstass"))
            Assert.Equal("Consegna tassativa solo il", Testo(f, "cbEt_hhtipoconstass"))
            f.oCleGsor.dttET.Rows(0)("et_coddest") = 1
            Assert.Equal("3", f.oCleGsor.dttET.Rows(0)("et_hhtipoconstass"))
        End Using
    End Sub

    <Fact>
    Public Sub Conto_FornitoreNonBio_RifiutatoSeNonConfermato()
        ' With the bio check on ("-1") and supplier 2001 flagged 'N' in anaext, answering No to
        ' the question sets the account back to 0.
        Opzione("PDB_ControlloBio", "-1")
        Sql("INSERT INTO anaext (codditt, ax_conto, ax_tipork, ax_check1) VALUES (@d, 2001, 'F', 'N')", "@d", Ditta)
        Using f = Ordini()
            Risposte(DialogResult.No)
            f.oCleGsor.dttET.Rows(0)("et_conto") = 2001
            Assert.Equal(0, NTSCInt(f.oCleGsor.dttET.Rows(0)("et_conto")))
            Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("Fornitori Bio"))
        End Using
    End Sub

    <Fact>
    Public Sub Riga_PannelloAssegnatoDelCliente()
        Using f = Nuovo()
            ' The panel shows quota 100, booked 80 and remainder 100 − 80 = 20. The typed 5 is not
            ' in the booked figure, because nothing has been saved yet.
            Riga(f, "SOAVE", "ec_quant", 5)
            Assert.Equal({"100", "80", "20"}, {"edAssegnato", "edPrenotato", "edRimanenza"}.Select(Function(n) Testo(f, n)))
            ' The title carries the quota's check code B, taken from tb_controllo.
            Assert.Equal("ASSEGNATO CLIENTE (B)", Testo(f, "fm15GAssegnato"))
        End Using
    End Sub

    <Fact>
    Public Sub Quantita_OltreLAssegnatoBloccata_TornaAZero()
        Using f = Nuovo()
            ' A quantity of 30 exceeds the remainder of 20 (100 − 80), so the quantity goes back
            ' to 0 and the message is shown, even though quantity control is off.
            Riga(f, "SOAVE", "ec_quant", 30)
            Assert.Equal(0D, NTSCDec(f.oCleGsor.dttEC.Rows(0)("ec_quant")))
            Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("superato l'assegnato per il cliente"))
        End Using
    End Sub

    <Fact>
    Public Sub Salva_PrenotaLaQuantitaUnaVoltaECancellaLaRestituisce()
        Using f = Nuovo()
            ' Saving 10 books it: 80 + 10 = 90. The empty new row added before saving must not
            ' produce a second movord row, and the count of 1 checks this. Deleting then gives the
            ' 10 back, returning to 80.
            Assert.True(Riga(f, "SOAVE", "ec_quant", 10))
            f.grvRighe.AddNewRow()
            f.tlbSalva.PerformClick()
            Assert.Equal(90, Qtaord())
            Assert.Equal(1, Sql("SELECT COUNT(*) FROM movord WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Equal(80, Qtaord())
        End Using
        Using f = Nuovo()
            Riga(f, "SOAVE", "ec_quant", 8)
            f.tlbSalva.PerformClick()
            ' Saving 8 gives 88. Changing the row to 12 and saving books only the difference of 4,
            ' giving 92. The second save, with nothing changed, adds nothing. Deleting returns all
            ' 12, so the quota is back at 80 and no testord row remains.
            f.grvRighe.SetFocusedRowCellValue("ec_quant", 12)
            f.tlbSalva.PerformClick()
            f.tlbSalva.PerformClick()
            Assert.Equal(92, Qtaord())
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
        End Using
        Assert.Equal(80, Qtaord())
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM testord WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Colli_QuantitaDalContenitoreEPesoNelTotale()
        ' With quantity control on, container 6 fills in its description and sets quantity = 5
        ' boxes × 24 pieces = 120. The header weight becomes 5 × 2.5 kg = 12.5.
        Opzione("PDB_AttivaCtrlQta", "-1")
        Using f = Nuovo()
            Riga(f, "PASTA", "ec_codhhcn", 6, "ec_colli", 5)
            Dim r = f.oCleGsor.dttEC.Rows(0)
            Assert.Equal("Cartone", r("ec_deshhcn"))
            Assert.Equal(120D, NTSCDec(r("ec_quant")))
            Assert.Equal(12.5D, NTSCDec(f.oCleGsor.dttET.Rows(0)("et_peso")))
        End Using
    End Sub

    <Fact>
    Public Sub Colli_MultiploDelMinimoOrdinabile()
        ' SOAVE has ar_minord 12; typing 3 boxes must give 36 in ec_colli, which is 3 × 12.
        Opzione("PDB_AttivaMinimoOrdinabile", "-1")
        Using f = Nuovo()
            Riga(f, "SOAVE", "ec_colli", 3)
            Assert.Equal(36D, NTSCDec(f.oCleGsor.dttEC.Rows(0)("ec_colli")))
        End Using
    End Sub

    <Fact>
    Public Sub Salva_ScontoMerceChiedeLaProvvigioneDellAgente()
        Opzione("PDB_AttivaCtrlProvv", "-1")
        ' Agent 5 gets one step in tabhhvp, with quantity 10, goods discount 1 and commission 3.
        ' The order has 10 boxes of PASTA plus 1 OLIO marked "M". Saving shows the expected
        ' commission 3, and after the Yes answer no testord row is written.
        Sql("INSERT INTO tabhhvp (codditt, tb_codcage, tb_quant_1, tb_scmerce_1, tb_pprov_1) VALUES (@d, 5, 10, 1, 3)", "@d", Ditta)
        Using f = Nuovo()
            f.oCleGsor.dttET.Rows(0)("et_codagen") = 5
            Riga(f, "PASTA", "ec_colli", 10)
            Riga(f, "OLIO", "ec_colli", 1, "ec_stasino", "M")
            Risposte(DialogResult.Yes)
            f.tlbSalva.PerformClick()
            Assert.Contains(NTSMessaggi.Mostrati, Function(m) m.Contains("provvigione da applicare dovrebbe essere pari a |3"))
        End Using
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM testord WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Confezione_PrezzoRipartitoSulleRigheIva()
        ' The package family and the three VAT article codes are read from BSVEBOLL options.
        For Each o In {({"PDB_FamigliaConfezioni", "CONF"}), ({"PDB_ArticoloIVA04", "IVA04"}), ({"PDB_ArticoloIVA10", "IVA10"}), ({"PDB_ArticoloIVA22", "IVA22"})}
            Opzione(o(0), o(1), "BSVEBOLL")
        Next
        Using f = Nuovo()
            ' The components are priced for customer 1001: OLIO 1 × 5 = 5 at VAT 4, PASTA 2 × 2 =
            ' 4 at VAT 10, SOAVE 1 × 6 = 6 at VAT 22, for a total of 15. The package price of 30
            ' is split in the same proportion: 30 × 5/15 = 10, 30 × 4/15 = 8, 30 × 6/15 = 12.
            Riga(f, "CONF1", "ec_quant", 1, "ec_prezzo", 30)
            Dim righe = f.oCleGsor.dttEC.Select("ec_hhflrigaconf = 'S'", "ec_codart")
            Assert.Equal({"IVA04", "IVA10", "IVA22"}, righe.Select(Function(r) NTSCStr(r("ec_codart"))))
            Assert.Equal({10D, 8D, 12D}, righe.Select(Function(r) NTSCDec(r("ec_prezzo"))))
            Dim conf = f.oCleGsor.dttEC.Select("ec_codart = 'CONF1'").Single
            ' The package row keeps price 0 and carries the typed 30 in ec_misura2. The VAT rows
            ' are flagged 'S', come in code order IVA04, IVA10, IVA22, and are coloured OrangeRed.
            Assert.Equal(0D, NTSCDec(conf("ec_prezzo")))
            Assert.Equal(30D, NTSCDec(conf("ec_misura2")))
            Assert.Equal(Color.OrangeRed.ToArgb, NTSCInt(righe(0)("backcolor_row")))
        End Using
        ' A component with no article after a VAT 4 one: its value goes to the 22 share.
        Sql("INSERT INTO artico (codditt, ar_codart, ar_famprod) VALUES (@d, 'CONF2', 'CONF')", "@d", Ditta)
        Sql("INSERT INTO movdis (codditt, md_coddb, md_riga, md_codfigli, md_quant) VALUES (@d, 'CONF2', 1, 'OLIO', 1), (@d, 'CONF2', 2, 'TAPPO', 1)", "@d", Ditta)
        Sql("INSERT INTO hostprezzi (codditt, codart, conto, prezzo) VALUES (@d, 'TAPPO', 1001, 5)", "@d", Ditta)
        Using f = Nuovo()
            ' For CONF2, OLIO is worth 5 and TAPPO 5, a total of 10. Each half of the 20 therefore
            ' gives 20 × 5/10 = 10, one share to IVA04 and one to IVA22.
            Riga(f, "CONF2", "ec_quant", 1, "ec_prezzo", 20)
            Dim righe = f.oCleGsor.dttEC.Select("ec_hhflrigaconf = 'S'", "ec_codart")
            Assert.Equal({"IVA04", "IVA22"}, righe.Select(Function(r) NTSCStr(r("ec_codart"))))
            Assert.Equal({10D, 10D}, righe.Select(Function(r) NTSCDec(r("ec_prezzo"))))
        End Using
    End Sub

    <Fact>
    Public Sub Frequenti_AggiungeLeRigheConLaQuantitaScritta()
        ' One delivery note dated five days ago, for customer 1001 with 12 SOAVE, falls inside the
        ' 60-day window and the one-document limit set below.
        Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc) VALUES (@d, 'B', 2024, ' ', 1, 1001, @t)", "@d", Ditta, "@t", Date.Today.AddDays(-5))
        Sql("INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant) VALUES (@d, 'B', 2024, ' ', 1, 1, 'SOAVE', 12)", "@d", Ditta)
        Opzione("PDB_GiorniSelezioneFrequenti", "60", "BSVEBOLL")
        Opzione("PDB_DocumentiSelezioneFrequenti", "1", "BSVEBOLL")
        Opzione("PDB_FrequentiImporta", "-1")
        Using f = Nuovo()
            Dim bOk As Boolean = True
            ' A timer drives the dialog, because the Frequenti click has not returned while
            ' FRMHHFREO is open. Every 50 ms it looks for the visible dialog and stops itself. It
            ' then either types 5 in the first row and presses OK, or just closes the dialog.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.OfType(Of FRMHHFREO).FirstOrDefault
                                   If d Is Nothing OrElse Not d.Visible Then Return
                                   t.Stop()
                                   If Not bOk Then d.Close() : Return
                                   d.dsFrequenti.Tables(0).Rows(0)("fr_qtaric") = 5
                                   d.cmdOk.PerformClick()
                               End Sub
            t.Start()
            Frequenti(f).PerformClick()
            ' A single row is added, with the quantity typed in the dialog (5), not the 12 from
            ' the past note.
            Dim r = f.oCleGsor.dttEC.Rows.Cast(Of DataRow).Single
            Assert.Equal("SOAVE", r("ec_codart"))
            Assert.Equal(5D, NTSCDec(r("ec_quant")))
            ' The dialog closed without OK: the zero-quantity message is on again.
            bOk = False
            ' The same handler runs again; with bOk now False it closes the dialog without OK.
            t.Start()
            Frequenti(f).PerformClick()
            Assert.False(f.oCleGsor.bDisabilitaMsgQuantZero)
        End Using
    End Sub

    <Fact>
    Public Sub Cancella_OrdineInDistintaDiCaricoRifiutato()
        ' Order 7 has td_hhprogdis 3, so it is on a load list; deletion is refused and the row
        ' stays in testord.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_hhprogdis) VALUES (@d, 'R', @a, ' ', 7, 1001, 3)", "@d", Ditta, "@a", Date.Today.Year)
        ' The parameter gives type, year, series and number, matching the keys of the inserted
        ' order 7.
        Using f = Ordini("APRI;R;" & Date.Today.Year & "; ;7")
            Risposte(DialogResult.Yes)
            f.tlbCancella.PerformClick()
            Assert.Contains("Ordine presente in distinta di carico, impossibile annullare.", NTSMessaggi.Mostrati)
        End Using
        Assert.Equal(1, Sql("SELECT COUNT(*) FROM testord WHERE codditt = @d", "@d", Ditta).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ZoomLotto_SceglieIlLottoDellArticolo()
        Sql("INSERT INTO analotti (codditt, alo_codart, alo_lotto, alo_lottox) VALUES (@d, 'SOAVE', 1, 'L24'), (@d, 'OLIO', 2, 'X1')", "@d", Ditta)
        Using f = Nuovo()
            Riga(f, "SOAVE", "ec_quant", 1)
            ' The grid gets focus and handles pending messages before the current cell is set, so
            ' the zoom button acts on the lot cell of row 0.
            f.grRighe.Table.Focus()
            Application.DoEvents()
            f.grRighe.Table.CurrentCell = f.grRighe.Table.Rows(0).Cells("xxo_lottox")
            ' The queued "L24" is the choice the zoom returns.
            NTSZOOM.Scelte.Enqueue("L24")
            f.tlbZoom.PerformClick()
            Assert.Equal("L24", f.oCleGsor.dttEC.Rows(0)("xxo_lottox"))
        End Using
    End Sub

    <Fact>
    Public Sub Nuovo_DocumentoGradiDallaTabellaDibe()
        ' Dibe code 1 points to document code 7, which the new order receives in et_codhhtd.
        ' Setting 9, which is not in tabhhtd, is refused with a message and 7 stays.
        Sql("INSERT INTO tabhhdibe (codditt, tb_coddibe, tb_codic) VALUES (@d, 1, 7)", "@d", Ditta)
        Sql("INSERT INTO tabhhtd (codditt, tb_codhhtd, tb_deshhtd) VALUES (@d, 7, 'Riordino')", "@d", Ditta)
        Using f = Nuovo()
            Assert.Equal(7, NTSCInt(f.oCleGsor.dttET.Rows(0)("et_codhhtd")))
            f.oCleGsor.dttET.Rows(0)("et_codhhtd") = 9
            Assert.Equal(7, NTSCInt(f.oCleGsor.dttET.Rows(0)("et_codhhtd")))
            Assert.Contains("Codice documento 15Gradi inesistente", NTSMessaggi.Mostrati)
        End Using
    End Sub

    <Fact>
    Public Sub Duplica_AzzeraLaDistintaDiCarico()
        ' The copy of order 7 gets number 8, and its load-list progressive, year and sequence all
        ' go back to 0.
        Sql("INSERT INTO testord (codditt, td_tipork, td_anno, td_serie, td_numord, td_conto, td_hhprogdis, td_hhannodis, td_hhseqdis) VALUES (@d, 'R', @a, ' ', 7, 1001, 3, 2024, 2)", "@d", Ditta, "@a", Date.Today.Year)
        Using f = Ordini("APRI;R;" & Date.Today.Year & "; ;7")
            f.tlbDuplica.PerformClick()
            Dim h = f.oCleGsor.dttET.Rows(0)
            Assert.Equal({8, 0, 0, 0}, {"et_numord", "et_hhprogdis", "et_hhannodis", "et_hhseqdis"}.Select(Function(c) NTSCInt(h(c))))
        End Using
    End Sub
End Class
