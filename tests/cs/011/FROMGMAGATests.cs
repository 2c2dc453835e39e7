/*
 * Checks the form opened through the menu as FRMMGMAGA against two tabmaga rows of company T011:
 * code 1 with an empty tb_hhcodiceicqrf and code 2 with 'IT-DEP-02'. xUnit builds a new instance
 * for each test, so the constructor re-seeds these rows before every test. The tests look at the
 * grid's last column on opening, typing into it, saving through the toolbar, and the type of the
 * entity behind the form.
 */
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static SytaVan.CsTests.Ambiente;

namespace SytaVan.CsTests
{
    [Collection("db")]
    public class FROMGMAGATests
    {
        private const string Ditta = "T011";

        public FROMGMAGATests()
        {
            UsaDitta(Ditta);
            // Deleting the company's rows first means each test starts from exactly these two
            // rows, whatever an earlier test saved.
            Sql("DELETE FROM tabmaga WHERE codditt = @d", "@d", Ditta);
            Sql("INSERT INTO tabmaga (codditt, tb_codmaga, tb_desmaga, tb_hhcodiceicqrf) VALUES (@d, 1, 'Cantina', ''), (@d, 2, 'Deposito', 'IT-DEP-02')", "@d", Ditta);
            // The message list in Ambiente is static and shared, so it is emptied of messages from
            // earlier tests.
            NTSMessaggi.Mostrati.Clear();
        }

        /// <summary>
        /// Reads the stored value straight from the table rather than from the form. Rows[0] throws
        /// if the code has no row.
        /// </summary>
        private static string Codice(int nMaga)
        {
            return Sql("SELECT tb_hhcodiceicqrf FROM tabmaga WHERE codditt = @d AND tb_codmaga = @m", "@d", Ditta, "@m", nMaga).Rows[0][0].ToString();
        }

        [Fact]
        public void Apri_ColonnaCodiceIcqrfUltimaConIlValoreDelMagazzino()
        {
            using (var f = (FROMGMAGA)Apri("FRMMGMAGA"))
            {
                DataGridView t = f.grMaga.Table;
                Assert.Equal("Codice ICQRF", t.Columns[t.ColumnCount - 1].HeaderText);
                // Rows[1] is the second grid row, so this expects code 2 to be listed second.
                Assert.Equal("IT-DEP-02", t.Rows[1].Cells[t.ColumnCount - 1].FormattedValue);
            }
        }

        [Fact]
        public void Digitazione_CodiceIcqrfTenutoADieciCaratteri()
        {
            using (var f = (FROMGMAGA)Apri("FRMMGMAGA"))
            {
                DataGridView t = f.grMaga.Table;
                t.CurrentCell = t.Rows[0].Cells[t.ColumnCount - 1];
                // Twelve characters are typed. The next lines expect only the first ten,
                // "ABCDEFGHIJ", to be kept.
                Digita(t, "ABCDEFGHIJKL");
                // PostEditor commits the cell editor's text to the row before it is read back.
                f.grvMaga.PostEditor();
                Assert.Equal("ABCDEFGHIJ", f.grvMaga.GetFocusedRowCellValue(f.tb_hhcodiceicqrf));
            }
        }

        [Fact]
        public void Salva_CodiceIcqrfScrittoInTabmagaERiletto()
        {
            using (var f = (FROMGMAGA)Apri("FRMMGMAGA"))
            {
                // The value goes on the focused row, which Codice(1) later reads, so the focused
                // row on opening is expected to be code 1.
                f.grvMaga.SetFocusedRowCellValue(f.tb_hhcodiceicqrf, "IT-ABC-01");
                f.tlbSalva.PerformClick();
            }
            // This is checked after the using block has disposed the form, so the save must
            // already have reached the table.
            Assert.Equal("IT-ABC-01", Codice(1));
            using (var f = (FROMGMAGA)Apri("FRMMGMAGA"))
                Assert.Equal("IT-ABC-01", f.grvMaga.GetFocusedRowCellValue(f.tb_hhcodiceicqrf));
        }

        [Fact]
        public void Apri_EntitaEDatiSonoLeSostituzioniDellaParte()
        {
            using (var f = (FROMGMAGA)Apri("FRMMGMAGA"))
                Assert.IsType<CLHMGMAGA>(f.oClfMaga.oClhMaga);
        }
    }
}
