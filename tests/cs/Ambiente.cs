using System;
using System.Data;
using System.Reflection;
using System.Globalization;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace SytaVan.CsTests
{
    /// <summary>
    /// What the C# parts' tests share (as tests/Ambiente.vb for the others): the program's objects as the
    /// menu makes them (it-IT culture, CLE__APP, CLE__MENU), messages kept instead of shown, a form opened by
    /// class name as the menu opens it, and SQL with parameters on the test database.
    /// </summary>
    public static class Ambiente
    {
        private static CLE__MENU oMenu_P;

        public static CLE__MENU oMenu
        {
            get
            {
                Thread.CurrentThread.CurrentCulture = new CultureInfo("it-IT");
                if (oMenu_P == null)
                {
                    CultureInfo.DefaultThreadCurrentCulture = new CultureInfo("it-IT");
                    NTSMessaggi.Automatico = true;
                    oMenu_P = new CLE__MENU(new CLE__APP());
                }
                return oMenu_P;
            }
        }

        /// <summary>Makes the company the current one, with its TABANAZ row (each part's tests use their own).</summary>
        public static void UsaDitta(string strDitta)
        {
            oMenu.App.Ditta = strDitta;
            Sql("REPLACE INTO tabanaz (codditt, tb_azrags, tb_escomp) VALUES (@d, @r, 2024)", "@d", strDitta, "@r", "Cantina " + strDitta);
        }

        /// <summary>Opens a host program as the menu does (with the parts' overrides in place), then Show.</summary>
        public static Form Apri(string strClasse, string strParam = "")
        {
            Form f = oMenu.ApriForm(strClasse, "", new CLE__CLDP { strParam = strParam });
            Assert.NotNull(f);
            f.Show();
            Application.DoEvents();
            return f;
        }

        /// <summary>Types the text in the grid's current cell, key by key, as the user does (Mono's SendKeys needs a window manager).</summary>
        public static void Digita(DataGridView t, string strTesto)
        {
            t.BeginEdit(true);
            var wndProc = typeof(Control).GetMethod("WndProc", BindingFlags.NonPublic | BindingFlags.Instance);
            foreach (char c in strTesto)
                wndProc.Invoke(t.EditingControl, new object[] { Message.Create(t.EditingControl.Handle, 0x102, new IntPtr(c), IntPtr.Zero) });
            Application.DoEvents();
        }

        public static DataTable Sql(string strSQL, params object[] parametri)
        {
            var m = oMenu;
            return CLD__BASE.EseguiConParametri(strSQL, parametri);
        }
    }

    /// <summary>The tests use one database and the shared message queue: they run one at a time.</summary>
    [CollectionDefinition("db", DisableParallelization = true)]
    public class DbCollection
    {
    }
}
