/*
 * Checks the FRMVEFIDO form for company T029 on three testmag rows: two of account 1001, one with
 * a 50-character D.A. number, and one of account 1002. Each test re-seeds the rows in the
 * constructor. The tests load an account, by typing it or by the open parameter, and then read
 * grid cells by column header.
 */
using System.Windows.Forms;
using Xunit;
using static SytaVan.CsTests.Ambiente;

namespace SytaVan.CsTests
{
    [Collection("db")]
    public class FROVEFIDOTests
    {
        private const string Ditta = "T029";
        /// <summary>
        /// Fifty characters long: "DA-", four groups of "0123456789-", then "ABC".
        /// </summary>
        private const string Lungo = "DA-0123456789-0123456789-0123456789-0123456789-ABC";

        public FROVEFIDOTests()
        {
            UsaDitta(Ditta);
            Sql("DELETE FROM testmag WHERE codditt = @d", "@d", Ditta);
            Sql("REPLACE INTO anagra (codditt, an_conto, an_descr1) VALUES (@d, 1001, 'Enoteca Rossi')", "@d", Ditta);
            Sql("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_datdoc, tm_conto, tm_hhdaa, tm_hhDA, tm_hhCMRNumero) VALUES " +
                "(@d, 'B', 2024, ' ', 1, '2024-03-01', 1001, 'DR1', 'DA7', 'C9'), (@d, 'B', 2024, ' ', 2, '2024-03-02', 1001, 'DR2', @l, 'C8'), " +
                "(@d, 'B', 2024, ' ', 3, '2024-03-03', 1002, 'DRX', 'DAX', 'CX')", "@d", Ditta, "@l", Lungo);
            NTSMessaggi.Mostrati.Clear();
        }

        /// <summary>
        /// Finds the column by header text rather than position, so column order does not matter.
        /// It returns null when no header matches, which makes the caller's Assert.Equal fail.
        /// </summary>
        private static string Cella(FROVEFIDO f, int nRiga, string strCaption)
        {
            DataGridView t = f.grSedoc.Table;
            foreach (DataGridViewColumn c in t.Columns)
                if (c.HeaderText == strCaption) return t.Rows[nRiga].Cells[c.Index].FormattedValue.ToString();
            return null;
        }

        [Fact]
        public void ClienteDigitato_ColonneDraftDaCmrConINumeriDeiSuoiDocumenti()
        {
            using (var f = (FROVEFIDO)Apri("FRMVEFIDO"))
            {
                f.edConto.Text = "1001";
                // NTSValida runs after Text is set, and the asserts below expect it to have loaded
                // the name and the documents.
                f.edConto.NTSValida();
                Assert.Equal("Enoteca Rossi", f.lbConto.Text);
                Assert.Equal(2, f.grvSedoc.RowCount);
                Assert.Equal("DR1", Cella(f, 0, "Numero DRAFT"));
                Assert.Equal("DA7", Cella(f, 0, "Numero D.A."));
                Assert.Equal("C9", Cella(f, 0, "Numero CMR"));
            }
        }

        [Fact]
        public void InitControls_ColonneTestoConDidascaliaTradottaENumeriLunghiInteri()
        {
            // "1001" is passed as strParam, so the account is loaded on opening without typing.
            using (var f = (FROVEFIDO)Apri("FRMVEFIDO", "1001"))
            {
                Assert.Equal(new[] { "Numero DRAFT", "Numero D.A.", "Numero CMR" }, new[] { f.tm_hhdaa.ToolTip, f.tm_hhda.ToolTip, f.tm_hhCMRNumero.ToolTip });
                // Row 1 holds the 50-character value, expected whole in the cell.
                Assert.Equal(Lungo, Cella(f, 1, "Numero D.A."));
                // No message may be raised while opening.
                Assert.Empty(NTSMessaggi.Mostrati);
            }
        }
    }
}
