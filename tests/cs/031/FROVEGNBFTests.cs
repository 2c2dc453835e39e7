/*
 * Checks FRMVEGNBF for company T031, whose constructor empties testprb, movprb, testmag and movmag
 * and seeds one note with two rows. Genera opens the form, checks its entity is CLFVEGNBF, sets
 * year 2024 and presses Ok, so every test starts after a generation. Two tests read the generated
 * testmag and movmag rows from the database. The others call CLHVEGNBF.GetRiga directly and send
 * remote events to the CLEVEBOLL held by the form.
 */
using System.Data;
using Xunit;
using static SytaVan.CsTests.Ambiente;

namespace SytaVan.CsTests
{
    /// <summary>
    /// Documents generated from pick notes in the host program FRMVEGNBF, opened as FROVEGNBF with its entity
    /// CLFVEGNBF: note W/2024/A/5 of customer 1001 with D.A. and CMR numbers and two rows, one in vat V3.
    /// </summary>
    [Collection("db")]
    public class FROVEGNBFTests
    {
        private const string Ditta = "T031";

        public FROVEGNBFTests()
        {
            UsaDitta(Ditta);
            // Table names come from the fixed array and only the company goes in as a parameter.
            foreach (string t in new[] { "testprb", "movprb", "testmag", "movmag" })
                Sql("DELETE FROM " + t + " WHERE codditt = @d", "@d", Ditta);
            Sql("REPLACE INTO artico (codditt, ar_codart, ar_descr) VALUES (@d, 'ROSSO75', 'Rosso 0,75'), (@d, 'BIANCO75', 'Bianco 0,75')", "@d", Ditta);
            Sql("INSERT INTO testprb (codditt, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_codhhtd, tm_hhDA, tm_hhCMRNumero) VALUES (@d, 2024, 'A', 5, 1001, 'R', 'DA1', 'C9')", "@d", Ditta);
            // Row 1 carries container 3 and vat 'V3'. Row 2 carries 0 and an empty vat, for
            // checking that empty values pass through.
            Sql("INSERT INTO movprb (codditt, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_quant, mm_codhhcn, mm_hhvasca) VALUES " +
                "(@d, 2024, 'A', 5, 1, 'ROSSO75', 12, 3, 'V3'), (@d, 2024, 'A', 5, 2, 'BIANCO75', 6, 0, '')", "@d", Ditta);
            NTSMessaggi.Mostrati.Clear();
        }

        private static FROVEGNBF Genera()
        {
            var f = (FROVEGNBF)Apri("FRMVEGNBF");
            // The entity type is checked before generating, so the test fails early if the form
            // does not hold CLFVEGNBF.
            Assert.IsType<CLFVEGNBF>(f.oCleGnbf);
            f.edAnno.Text = "2024";
            f.cmdOk.PerformClick();
            return f;
        }

        [Fact]
        public void Genera_LaTestataPrendeDaENumeroCmrDellaNota()
        {
            // The empty using block disposes the form at once; only what generation wrote to the
            // database is checked.
            using (Genera()) { }
            DataTable t = Sql("SELECT tm_codhhtd, tm_hhDA, tm_hhCMRNumero FROM testmag WHERE codditt = @d AND tm_tipork = 'B'", "@d", Ditta);
            Assert.Single(t.Rows);
            Assert.Equal("R", t.Rows[0]["tm_codhhtd"]);
            Assert.Equal("DA1", t.Rows[0]["tm_hhDA"]);
            Assert.Equal("C9", t.Rows[0]["tm_hhCMRNumero"]);
            // After generation, tm_flevas on the note is expected to be 'S'.
            Assert.Equal("S", Sql("SELECT tm_flevas FROM testprb WHERE codditt = @d", "@d", Ditta).Rows[0][0]);
        }

        [Fact]
        public void Genera_LeRigheTengonoContenitoreEVasca()
        {
            using (Genera()) { }
            DataTable r = Sql("SELECT mm_riga, mm_codart, mm_codhhcn, mm_hhvasca FROM movmag WHERE codditt = @d ORDER BY mm_riga", "@d", Ditta);
            Assert.Equal(2, r.Rows.Count);
            Assert.Equal(3, CLN__STD.NTSCInt(r.Rows[0]["mm_codhhcn"]));
            Assert.Equal("V3", r.Rows[0]["mm_hhvasca"]);
            // The empty vat must come back as "", not DBNull, or this equality fails.
            Assert.Equal("", r.Rows[1]["mm_hhvasca"]);
        }

        [Fact]
        public void GetRiga_RigaInesistente_NessunaRigaSenzaErrore()
        {
            using (var f = Genera())
            {
                DataRow riga = Sql("SELECT * FROM movprb WHERE codditt = @d AND mm_riga = 1", "@d", Ditta).Rows[0];
                // The row number changes only in the in-memory row, never in the table, so GetRiga
                // is asked for a row that does not exist.
                riga["mm_riga"] = 9;
                // dtt starts null and is passed by ref. Assert.Empty(dtt.Rows) throws if GetRiga
                // leaves it null.
                DataTable dtt = null;
                NTSMessaggi.Mostrati.Clear();
                // GetRiga is expected to return true with an empty table and no message.
                Assert.True(((CLHVEGNBF)f.oClfGnbf.oCldGnbf).GetRiga(Ditta, riga, ref dtt));
                Assert.Empty(dtt.Rows);
                Assert.Empty(NTSMessaggi.Mostrati);
            }
        }

        [Fact]
        public void EventoEliminaCau_ToglieLaRigaIndicata()
        {
            using (var f = Genera())
            {
                CLEVEBOLL boll = f.oClfGnbf.oCleBoll;
                DataSet ds = null;
                // The generated document is expected to be number 1, series A, type B of 2024.
                Assert.True(boll.ApriDoc(Ditta, false, "B", 2024, "A", 1, ref ds));
                Assert.Equal(2, boll.dttEC.Rows.Count);
                // "2|x" names row 2. After the event, only the row with ec_riga 1 remains.
                boll.ThrowRemoteEvent(new NTSEventArgs("ELIMINACAU", "2|x"));
                Assert.Single(boll.dttEC.Rows);
                Assert.Equal(1, CLN__STD.NTSCInt(boll.dttEC.Rows[0]["ec_riga"]));
                // A shorter code before it in the list does not stop the deletion.
                boll.ThrowRemoteEvent(new NTSEventArgs("GRIAGG|ELIMINACAU", "1|x"));
                Assert.Empty(boll.dttEC.Rows);
            }
        }
    }
}
