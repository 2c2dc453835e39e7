/*
 * Drives the FRM15CONF form of company T020, pressing F5 in its boxes with different
 * OPZIONI/ZOOMCONFERIMENTI settings. The constructor seeds the movhhconf rows and empties the
 * shared queues. Dispose empties the zoom actions and the setting again, so no later test sees
 * them. ScegliNellaRicerca queues an action on CLE__MENU.AzioniZoomNet and returns a reader for
 * the lookup type it records. F5 then triggers the zoom, and Chiudi queues an answer before
 * disposing the form. Each test checks which lookup opened (or that none did), what the form
 * loaded, and any message kept.
 */
using System;
using System.Windows.Forms;
using Xunit;
using static SytaVan.CsTests.Ambiente;

namespace SytaVan.CsTests
{
    /// <summary>
    /// The zoom entity CLF__CZOO, which the host runs in place of CLE__CZOO, as F5 reaches it in the delivery form
    /// FRM15CONF: delivery 7 of centre 2 waits for its grade (the lookup FRM15SECO lists it), 1 of centre 1 has it.
    /// </summary>
    [Collection("db")]
    public class CLF__CZOOTests : IDisposable
    {
        private const string Ditta = "T020";

        public CLF__CZOOTests()
        {
            UsaDitta(Ditta);
            // The setting is removed here and again in Dispose, so it is gone even if an earlier
            // test failed before its own cleanup.
            Impostazione(null);
            // Only movhhconf is emptied. The other tables are written with REPLACE, so their rows
            // are rewritten with the same values on every test.
            Sql("DELETE FROM movhhconf WHERE codditt = @d", "@d", Ditta);
            Sql("REPLACE INTO tabhhra (codditt, tb_codhhra, tb_deshhra) VALUES (@d, 1, 'Centro Nord'), (@d, 2, 'Centro Sud')", "@d", Ditta);
            Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1, an_codpag, an_tipo) VALUES (@d, 20001, 'Rossi Mario', 1, 'F'), (@d, 20002, 'Bianchi Anna', 1, 'F')", "@d", Ditta);
            Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'UVADOC', 'Uva Barbera DOC')", "@d", Ditta);
            // In both rows, netto is lordo minus tara (500 − 100 = 400, 900 − 100 = 800). The
            // centre 2 row has grade 0 and the note 'SOSPESO', while the centre 1 row has grade
            // 16.
            Sql("INSERT INTO movhhconf (codditt, cu_anno, cu_centro, cu_numreg, cu_datareg, cu_conto, cu_codart, cu_lordo, cu_tara, cu_netto, cu_gradouva, cu_note) VALUES " +
                "(@d, 2024, 1, 1, '2024-09-20', 20001, 'UVADOC', 500, 100, 400, 16, ''), (@d, 2024, 2, 7, '2024-09-21', 20002, 'UVADOC', 900, 100, 800, 0, 'SOSPESO')", "@d", Ditta);
            // A stale action left by a test that never opened a lookup would otherwise run on this
            // test's first lookup.
            CLE__MENU.AzioniZoomNet.Clear();
            NTSMessaggi.Risposte.Clear();
            NTSMessaggi.Mostrati.Clear();
        }

        /// <summary>
        /// xUnit calls Dispose after each test on the instance that ran it.
        /// </summary>
        public void Dispose()
        {
            CLE__MENU.AzioniZoomNet.Clear();
            Impostazione(null);
        }

        /// <summary>The host setting OPZIONI/ZOOMCONFERIMENTI (none: null).</summary>
        private static void Impostazione(string strValore)
        {
            // The delete matches only prog and chiave, so the key is removed under any sezione or
            // sottosez. The insert always uses '.' for both.
            Sql("DELETE FROM hostsettings WHERE prog = 'OPZIONI' AND chiave = 'ZOOMCONFERIMENTI'");
            if (strValore != null)
                Sql("INSERT INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('OPZIONI', '.', '.', 'ZOOMCONFERIMENTI', @v)", "@v", strValore);
        }

        /// <summary>F5 in the box, as the user presses it.</summary>
        private static void F5(FRM15CONF f, Control c)
        {
            // Focus decides which box the shortcut acts on: edcu_numreg and edcu_conto lead to
            // different zooms in the tests below.
            c.Focus();
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F5);
            // DoEvents lets pending window messages run before the caller asserts.
            Application.DoEvents();
        }

        /// <summary>In the lookup that opens next: Ricerca, then Seleziona on the row listed; the lookup's type is kept.</summary>
        private static Func<Type> ScegliNellaRicerca()
        {
            // t stays null when no lookup opens, which the tests check with Assert.Null. The
            // returned Func reads the captured variable, so it must be called after F5.
            Type t = null;
            CLE__MENU.AzioniZoomNet.Enqueue(z =>
            {
                // The type is recorded before the cast, so it is known even if another form
                // arrives and the cast throws.
                t = z.GetType();
                var s = (FRM15SECO)z;
                // Ricerca fills the list, and only then can Seleziona pick the row listed.
                s.cmdRicerca.PerformClick();
                s.cmdSeleziona.PerformClick();
            });
            return () => t;
        }

        private static void Chiudi(FRM15CONF f)
        {
            // The No is queued before Dispose, so a question asked while the form closes finds its
            // answer waiting.
            NTSMessaggi.Risposte.Enqueue(DialogResult.No);
            f.Dispose();
        }

        [Fact]
        public void ZoomConferimenti_SenzaImpostazione_ApreIlConferimentoScelto()
        {
            var f = (FRM15CONF)Apri("FRM15CONF");
            var lookup = ScegliNellaRicerca();
            F5(f, f.edcu_numreg);
            Assert.Equal(typeof(FRM15SECO), lookup());
            Assert.Equal("7", f.edcu_numreg.Text);
            // NTSCInt turns the combo's SelectedValue into an int, so centre 2 compares as a
            // number whatever type the value has.
            Assert.Equal(2, CLN__STD.NTSCInt(f.cbcu_centro.SelectedValue));
            Assert.True(f.pnMovimento.Visible);
            Assert.Equal("20002", f.edcu_conto.Text);
            Chiudi(f);
        }

        [Fact]
        public void ZoomConferimenti_FormDellImpostazione()
        {
            // The form named after the dot, FRM15SECO, still opens with the extra ";ALTRO" part
            // present.
            Impostazione("BN15CONF.FRM15SECO;ALTRO");
            var f = (FRM15CONF)Apri("FRM15CONF");
            var lookup = ScegliNellaRicerca();
            F5(f, f.edcu_numreg);
            Assert.Equal(typeof(FRM15SECO), lookup());
            Assert.Equal("7", f.edcu_numreg.Text);
            Assert.True(f.pnMovimento.Visible);
            Chiudi(f);

            // A setting with the entity alone names the form FRM + its rest: FRM15CONF, which is no lookup.
            Impostazione("BN15CONF");
            // Messages from the first half are dropped so Assert.Single counts only the one from
            // this F5.
            NTSMessaggi.Mostrati.Clear();
            f = (FRM15CONF)Apri("FRM15CONF");
            lookup = ScegliNellaRicerca();
            F5(f, f.edcu_numreg);
            Assert.Null(lookup());
            Assert.Single(NTSMessaggi.Mostrati);
            Assert.False(f.pnMovimento.Visible);
            Chiudi(f);
        }

        [Fact]
        public void ZoomConferimenti_ImpostazioneErrata_MessaggioENienteAperto()
        {
            // "X" has neither dot nor separator. The single message kept includes the text
            // "startIndex", edcu_numreg stays "0" and the movement panel stays hidden.
            Impostazione("X");
            var f = (FRM15CONF)Apri("FRM15CONF");
            var lookup = ScegliNellaRicerca();
            F5(f, f.edcu_numreg);
            Assert.Null(lookup());
            Assert.Contains("startIndex", Assert.Single(NTSMessaggi.Mostrati));
            Assert.Equal("0", f.edcu_numreg.Text);
            Assert.False(f.pnMovimento.Visible);
            Chiudi(f);
        }

        [Fact]
        public void AltroZoom_SulSocio_ElencoStandard()
        {
            var f = (FRM15CONF)Apri("FRM15CONF");
            // F2 is pressed before F5. The choice "20002" is queued in NTSZOOM.Scelte rather than
            // in AzioniZoomNet, for the list opened on the account box.
            DevExpress.XtraBars.BarManager.EseguiScorciatoia(f, Keys.F2);
            NTSZOOM.Scelte.Enqueue("20002");
            F5(f, f.edcu_conto);
            Assert.Equal("20002", f.edcu_conto.Text);
            Chiudi(f);
        }
    }
}
