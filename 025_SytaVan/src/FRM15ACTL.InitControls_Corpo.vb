' Builds the in-memory code/description tables and configures every column of the document-lines
' grid grvRighe in one pass. Each column gets a label from oApp.Tr and a kind-specific NTSSetParam
' call (numeric, text, lookup, combo, check or date) with its width, display format and, for some
' numbers, a range. The method then attaches zoom names and links between columns, marks required
' columns and registers back-color fields. Last, it hides every column except a fixed set and
' those named xex_, and turns off row insert and delete. oCleBoll must already hold a CLEMGDOCU,
' because both the unit-of-measure table and the lot width are read from it. Everything runs
' inside one Try, so the first exception skips all later steps.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Popup
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM15ACTL
    Inherits FRM__CHIL

    ''' <summary>
    ''' Public Overridable, so a derived form can replace this setup or extend it through MyBase.
    ''' grvRighe and every ec_, xx_, xxo_ and xex_ column must exist before it runs. oCleBoll is
    ''' cast to CLEMGDOCU twice: with another type, CType throws InvalidCastException, which the
    ''' Catch reports, and every column after that point keeps its earlier setup.
    ''' </summary>
    Public Overridable Sub InitControls_Corpo()

        ' Each of these local tables has two String columns, cod and val, and feeds one combo
        ' below: dttTipoRiga goes to ec_stasino, dttKit to ec_flkit, dttTipoOrd to ec_ortipo,
        ' dttSalCon to ec_pmsalcon, dttTipoNP to ec_nptipo, dttTipoPrt to ec_tiporiga, dttTipoC to
        ' ec_cltipo and dttNTPC to xex_uumlogistica.
        Dim dttTipoRiga As New DataTable
        Dim dttKit As New DataTable
        Dim dttTipoOrd As New DataTable
        Dim dttSalCon As New DataTable
        Dim dttTipoNP As New DataTable
        Dim dttTipoPrt As New DataTable
        Dim dttTipoC As New DataTable
        Dim dttNTPC As New DataTable

        ' One Try covers the whole setup. Steps already done stay in effect when a later step
        ' throws, so a failure part-way leaves some columns configured and others untouched.
        Try
            ' Rows.Add with an Object array fills the columns by position, so each pair must list
            ' the code first and the text second to match the column order cod, val.
            dttTipoRiga.Columns.Add("cod", GetType(System.String))
            dttTipoRiga.Columns.Add("val", GetType(System.String))
            dttTipoRiga.Rows.Add(New Object() {"S", "Si"})
            dttTipoRiga.Rows.Add(New Object() {"N", "No"})
            dttTipoRiga.Rows.Add(New Object() {"B", "Solo in bolla"})
            dttTipoRiga.Rows.Add(New Object() {"D", "Solo in fattura"})
            dttTipoRiga.Rows.Add(New Object() {"O", "Omaggi (imponibile)"})
            dttTipoRiga.Rows.Add(New Object() {"M", "Sconto merce"})
            dttTipoRiga.Rows.Add(New Object() {"X", "Sconto merce NC"})
            dttTipoRiga.Rows.Add(New Object() {"P", "Omaggi (imp. + IVA)"})
            ' AcceptChanges moves the added rows from Added to Unchanged, so the table reports no
            ' pending changes and GetChanges returns Nothing for it.
            dttTipoRiga.AcceptChanges()


            dttKit.Columns.Add("cod", GetType(System.String))
            dttKit.Columns.Add("val", GetType(System.String))
            ' The "no kit" entry uses a single space as its code, not a zero-length string, so a
            ' stored value matches this row only when it is exactly one space.
            dttKit.Rows.Add(New Object() {" ", "Nessuno"})
            dttKit.Rows.Add(New Object() {"A", "Analitico"})
            dttKit.Rows.Add(New Object() {"S", "Sintetico"})
            dttKit.Rows.Add(New Object() {"B", "Comp. analitica"})
            dttKit.Rows.Add(New Object() {"T", "Comp. sintetica"})
            dttKit.AcceptChanges()

            ' The codes include the symbols "#" and "$" as well as letters, which is one reason
            ' the cod column is typed String rather than Char-based or numeric.
            dttTipoOrd.Columns.Add("cod", GetType(System.String))
            dttTipoOrd.Columns.Add("val", GetType(System.String))
            dttTipoOrd.Rows.Add(New Object() {"R", "Impegno cliente"})
            dttTipoOrd.Rows.Add(New Object() {"O", "Ordine fornitore"})
            dttTipoOrd.Rows.Add(New Object() {"H", "Ordine di produzione"})
            dttTipoOrd.Rows.Add(New Object() {"X", "Impegno Trasferimento"})
            dttTipoOrd.Rows.Add(New Object() {"Q", "Preventivo"})
            dttTipoOrd.Rows.Add(New Object() {"#", "Impegno di commessa"})
            dttTipoOrd.Rows.Add(New Object() {"V", "Impegno cliente aperto"})
            dttTipoOrd.Rows.Add(New Object() {"$", "Ordine fornitore aperto"})
            dttTipoOrd.Rows.Add(New Object() {"Y", "Impegno di produzione"})

            ' "S" and "C" here are the same pair that ec_salcon, ec_npsalcon and ec_nprflevas use
            ' as their checked and unchecked values further down.
            dttSalCon.Columns.Add("cod", GetType(System.String))
            dttSalCon.Columns.Add("val", GetType(System.String))
            dttSalCon.Rows.Add(New Object() {"S", "Saldato"})
            dttSalCon.Rows.Add(New Object() {"C", "Aperto"})
            dttSalCon.Rows.Add(New Object() {"Q", "Q"})
            dttSalCon.Rows.Add(New Object() {"V", "B"})
            dttSalCon.AcceptChanges()


            ' The table has only two rows, and "W" is its one named entry. The same code and text
            ' appear as the "W" row of dttTipoC, which feeds the C/lav. type combo.
            dttTipoNP.Columns.Add("cod", GetType(System.String))
            dttTipoNP.Columns.Add("val", GetType(System.String))
            dttTipoNP.Rows.Add(New Object() {"", ""})
            dttTipoNP.Rows.Add(New Object() {"W", "Nota di Prelievo"})
            dttTipoNP.AcceptChanges()

            ' Each code is a single letter, and "N" (Normale) is the plain row type. The table
            ' feeds the row-type combo ec_tiporiga near the end of the column setup.
            dttTipoPrt.Columns.Add("cod", GetType(System.String))
            dttTipoPrt.Columns.Add("val", GetType(System.String))
            dttTipoPrt.Rows.Add(New Object() {"N", "Normale"})
            dttTipoPrt.Rows.Add(New Object() {"S", "Sconto da Promozione"})
            dttTipoPrt.Rows.Add(New Object() {"O", "Omaggio da Promozione"})
            dttTipoPrt.Rows.Add(New Object() {"M", "Omaggio da MxN"})
            dttTipoPrt.AcceptChanges()


            ' Fourteen single-letter document codes, from A to Z with gaps. The codes are not
            ' contiguous, so code that walks this table must use the listed values and not a
            ' letter range.
            dttTipoC.Columns.Add("cod", GetType(System.String))
            dttTipoC.Columns.Add("val", GetType(System.String))
            dttTipoC.Rows.Add(New Object() {"A", "Fattura Imm. emessa"})
            dttTipoC.Rows.Add(New Object() {"B", "DDT emesso"})
            dttTipoC.Rows.Add(New Object() {"C", "Corrispettivo emesso"})
            dttTipoC.Rows.Add(New Object() {"E", "Nota di Addeb. emessa"})
            dttTipoC.Rows.Add(New Object() {"F", "Ric.Fiscale Emessa"})
            dttTipoC.Rows.Add(New Object() {"I", "Riemissione Ric.Fiscali"})
            dttTipoC.Rows.Add(New Object() {"J", "Nota Accr. ricevuta"})
            dttTipoC.Rows.Add(New Object() {"L", "Fattura Imm. ricevuta"})
            dttTipoC.Rows.Add(New Object() {"M", "DDT ricevuto"})
            dttTipoC.Rows.Add(New Object() {"N", "Nota Accr. emessa"})
            dttTipoC.Rows.Add(New Object() {"S", "Fatt.Ric.Fisc. Emessa"})
            dttTipoC.Rows.Add(New Object() {"T", "Carico da produzione"})
            dttTipoC.Rows.Add(New Object() {"W", "Nota di prelievo"})
            dttTipoC.Rows.Add(New Object() {"Z", "Bolla di mov. interna"})
            dttTipoC.AcceptChanges()

            dttUm = CType(oCleBoll, CLEMGDOCU).CaricaUnMis()
            dttUm.AcceptChanges()

            ' The codes are lower case and the displayed texts are the same letters in upper case.
            ' For example, a stored "kg" shows as "KG". "hlg" is the one three-letter code.
            dttNTPC.Columns.Add("cod", GetType(System.String))
            dttNTPC.Columns.Add("val", GetType(System.String))
            dttNTPC.Rows.Add(New Object() {"lt", "LT"})
            dttNTPC.Rows.Add(New Object() {"kg", "KG"})
            dttNTPC.Rows.Add(New Object() {"nr", "NR"})
            dttNTPC.Rows.Add(New Object() {"bt", "BT"})
            dttNTPC.Rows.Add(New Object() {"hlg", "HLG"})
            dttNTPC.AcceptChanges()

            '*** aggiunte Campo tipo Imballaggio
            Dim TipoImballaggio As New DataTable
            ' This table declares val before cod, the reverse of the tables above. Every Rows.Add
            ' below therefore passes the text first and the code second. The combo call for
            ' xex_tipoimballaggio still names the columns "val" and "cod", the same pair as the
            ' other combos.
            TipoImballaggio.Columns.Add("val", GetType(String))
            TipoImballaggio.Columns.Add("cod", GetType(String))
            ' The first row is a prompt entry rather than a packaging type. Its code has no
            ' characters, so it does not collide with any of the two-letter codes below.
            TipoImballaggio.Rows.Add("(Selezionare un elemento)", "")
            TipoImballaggio.Rows.Add("Aerosol", "AE")
            TipoImballaggio.Rows.Add("Ampolla, non protetta", "AM")
            TipoImballaggio.Rows.Add("Ampolla, protetta", "AP")
            TipoImballaggio.Rows.Add("Anello", "RG")
            TipoImballaggio.Rows.Add("Armadietto", "FO")
            TipoImballaggio.Rows.Add("Asta", "SD")
            TipoImballaggio.Rows.Add("Astuccio", "PO")
            TipoImballaggio.Rows.Add("Atomizzatore", "AT")
            TipoImballaggio.Rows.Add("Bacinella", "PU")
            TipoImballaggio.Rows.Add("Balla, compressa", "BL")
            TipoImballaggio.Rows.Add("Balla, non compressa", "BN")
            TipoImballaggio.Rows.Add("Ballone, non protetto", "BF")
            TipoImballaggio.Rows.Add("Ballone, protetto", "BP")
            TipoImballaggio.Rows.Add("Bara", "CJ")
            TipoImballaggio.Rows.Add("Barattolo metallico", "TN")
            ' Several texts repeat under different codes: Barile appears with BA, CK and KG, and
            ' Bobina, Brocca, Canestro, Fascio, Secchio and Tino each appear more than once. The
            ' text alone does not identify a row, so any lookup must go by cod.
            TipoImballaggio.Rows.Add("Barile", "BA")
            TipoImballaggio.Rows.Add("Barile", "CK")
            TipoImballaggio.Rows.Add("Barile", "KG")
            TipoImballaggio.Rows.Add("Barilotto", "FI")
            TipoImballaggio.Rows.Add("Barra", "BR")
            TipoImballaggio.Rows.Add("Barre, in pacchi/mazzi/fasci", "BZ")
            TipoImballaggio.Rows.Add("Baule", "TR")
            TipoImballaggio.Rows.Add("Benna", "CU")
            TipoImballaggio.Rows.Add("Bidone, cilindrico", "CX")
            TipoImballaggio.Rows.Add("Bidone, rettangolare", "CA")
            TipoImballaggio.Rows.Add("Bobina", "BB")
            TipoImballaggio.Rows.Add("Bobina", "CL")
            TipoImballaggio.Rows.Add("Bobina", "RL")
            TipoImballaggio.Rows.Add("Boccetta", "FL")
            TipoImballaggio.Rows.Add("Bombola di gas", "GB")
            TipoImballaggio.Rows.Add("Borsa", "BG")
            TipoImballaggio.Rows.Add("Borsa di juta", "JT")
            TipoImballaggio.Rows.Add("Botte", "HG")
            TipoImballaggio.Rows.Add("Botte di grande capacita", "TO")
            TipoImballaggio.Rows.Add("Bottiglia impagliata", "WB")
            TipoImballaggio.Rows.Add("Bottiglia, a bulbo, protetta", "BV")
            TipoImballaggio.Rows.Add("Bottiglia, cilindrica, protetta", "BQ")
            TipoImballaggio.Rows.Add("Bottiglia, non protetta cilindrica", "BO")
            TipoImballaggio.Rows.Add("Bottiglia, non protetta, a tubo", "BS")
            TipoImballaggio.Rows.Add("Bottiglione, non protetto", "CO")
            TipoImballaggio.Rows.Add("Bottiglione, protetto", "CP")
            TipoImballaggio.Rows.Add("Brocca", "JG")
            TipoImballaggio.Rows.Add("Brocca", "PH")
            TipoImballaggio.Rows.Add("Bullone", "BT")
            TipoImballaggio.Rows.Add("Busta", "EN")
            TipoImballaggio.Rows.Add("Canestro", "BK")
            TipoImballaggio.Rows.Add("Canestro", "HR")
            TipoImballaggio.Rows.Add("Cassa", "CS")
            TipoImballaggio.Rows.Add("Cassa bassa", "SC")
            TipoImballaggio.Rows.Add("Cassa con telaio", "FD")
            TipoImballaggio.Rows.Add("Cassa da frutta", "FC")
            TipoImballaggio.Rows.Add("Cassa da te", "TC")
            TipoImballaggio.Rows.Add("Cassa della birra", "CB")
            TipoImballaggio.Rows.Add("Cassapanca di tipo marino", "SE")
            TipoImballaggio.Rows.Add("Cassetta", "CR")
            TipoImballaggio.Rows.Add("Cassetta del latte", "MC")
            TipoImballaggio.Rows.Add("Cassetta rastrelliera per bottiglie", "BC")
            TipoImballaggio.Rows.Add("Cestello", "CI")
            TipoImballaggio.Rows.Add("Cilindro", "CY")
            TipoImballaggio.Rows.Add("Cofanetto", "CF")
            TipoImballaggio.Rows.Add("Condotti, in pacchi/mazzi/fasci", "PZ")
            TipoImballaggio.Rows.Add("Condotto", "PI")
            TipoImballaggio.Rows.Add("Contenitore a telaio", "SK")
            TipoImballaggio.Rows.Add("Damigiana, non protetta", "DJ")
            TipoImballaggio.Rows.Add("Damigiana, protetta", "DP")
            TipoImballaggio.Rows.Add("Fascio", "BE")
            TipoImballaggio.Rows.Add("Fascio", "NS")
            TipoImballaggio.Rows.Add("Fascio", "TS")
            TipoImballaggio.Rows.Add("Fiala", "VI")
            TipoImballaggio.Rows.Add("Fodera protettiva", "CV")
            TipoImballaggio.Rows.Add("Fogli, in pacchi/mazzi/fasci", "SZ")
            TipoImballaggio.Rows.Add("Foglio", "ST")
            TipoImballaggio.Rows.Add("Fusto", "DR")
            TipoImballaggio.Rows.Add("Gabbia", "CG")
            TipoImballaggio.Rows.Add("Gas alla rinfusa (1031mbar e 15°C)", "VG")
            TipoImballaggio.Rows.Add("Gas liq. rinfusa(temp./press.anorm)", "VQ")
            TipoImballaggio.Rows.Add("Giara", "JR")
            TipoImballaggio.Rows.Add("Imballaggio", "PK")
            TipoImballaggio.Rows.Add("Intelaiatura", "FR")
            TipoImballaggio.Rows.Add("Lamierino", "SM")
            TipoImballaggio.Rows.Add("Lastra", "PG")
            TipoImballaggio.Rows.Add("Lastre, in pacchi/mazzi/fasci", "PY")
            TipoImballaggio.Rows.Add("Lingotti, in pacchi/mazzi/fasci", "IZ")
            TipoImballaggio.Rows.Add("Lingotto", "IN")
            TipoImballaggio.Rows.Add("Liquidi alla rinfusa", "VL")
            TipoImballaggio.Rows.Add("Mastello", "TB")
            TipoImballaggio.Rows.Add("Mazzo", "BH")
            TipoImballaggio.Rows.Add("Merce disimballata o non imballata", "NE")
            TipoImballaggio.Rows.Add("Nodo", "BU")
            TipoImballaggio.Rows.Add("Pacchetto", "PA")
            TipoImballaggio.Rows.Add("Pacco", "PC")
            TipoImballaggio.Rows.Add("Pannello", "BD")
            TipoImballaggio.Rows.Add("Pannello, in pacchi/mazzi/fasci", "BY")
            TipoImballaggio.Rows.Add("Particelle alla rinfusa,solide,fini", "VY")
            TipoImballaggio.Rows.Add("Particelle rinfusa,solide,grandi", "VO")
            TipoImballaggio.Rows.Add("Particelle rinfusa,solide,granulari", "VR")
            TipoImballaggio.Rows.Add("Pellicola a pacco", "FP")
            TipoImballaggio.Rows.Add("Pellicola di plastica", "SW")
            TipoImballaggio.Rows.Add("Rastrelliera", "CE")
            TipoImballaggio.Rows.Add("Rednet", "RT")
            TipoImballaggio.Rows.Add("Rete", "NT")
            TipoImballaggio.Rows.Add("Rotolo", "RO")
            TipoImballaggio.Rows.Add("Sacchetto", "SH")
            TipoImballaggio.Rows.Add("Sacchetto a piu pareti", "MB")
            TipoImballaggio.Rows.Add("Sacco", "SA")
            TipoImballaggio.Rows.Add("Sacco a piu strati", "MS")
            TipoImballaggio.Rows.Add("Scatola", "BX")
            TipoImballaggio.Rows.Add("Scatola di fiammiferi", "MX")
            TipoImballaggio.Rows.Add("Scatolone", "CT")
            TipoImballaggio.Rows.Add("Secchio", "BJ")
            TipoImballaggio.Rows.Add("Secchio", "PL")
            TipoImballaggio.Rows.Add("Serbatoio, cilindrico", "TY")
            TipoImballaggio.Rows.Add("Serbatoio, rettangolare", "TK")
            TipoImballaggio.Rows.Add("Sotto vuoto", "VP")
            TipoImballaggio.Rows.Add("Strato-paletta", "SL")
            TipoImballaggio.Rows.Add("Tanica, cilindrica", "JY")
            TipoImballaggio.Rows.Add("Tanica, rettangolare", "JC")
            TipoImballaggio.Rows.Add("Tavola", "PN")
            TipoImballaggio.Rows.Add("Tela di sacco", "MT")
            TipoImballaggio.Rows.Add("Telone", "CZ")
            TipoImballaggio.Rows.Add("Tino", "CH")
            TipoImballaggio.Rows.Add("Tino", "VA")
            TipoImballaggio.Rows.Add("Tramoggia", "BI")
            TipoImballaggio.Rows.Add("Trave", "GI")
            TipoImballaggio.Rows.Add("Travi, in pacchi/mazzi/fasci", "GZ")
            TipoImballaggio.Rows.Add("Tronchi, in pacchi/mazzi/fasci", "LZ")
            TipoImballaggio.Rows.Add("Tronco", "LG")
            TipoImballaggio.Rows.Add("Tubi, in pacchi/mazzi/fasci", "TZ")
            TipoImballaggio.Rows.Add("Tubo", "TU")
            TipoImballaggio.Rows.Add("Tubo, flessibile", "TD")
            TipoImballaggio.Rows.Add("Valigia", "SU")
            TipoImballaggio.Rows.Add("Vaso", "PT")
            TipoImballaggio.Rows.Add("Vergella", "RD")
            TipoImballaggio.Rows.Add("Vergelle, in pacchi/mazzi/fasci", "RZ")
            TipoImballaggio.Rows.Add("Zangola", "CC")
            ' The table is local to this method. Its only consumer is the xex_tipoimballaggio
            ' combo set up in the new-fields block.
            TipoImballaggio.AcceptChanges()

            ' The grid itself is configured first, with oMenu and its label, before any of its
            ' columns receive their parameters.
            grvRighe.NTSSetParam(oMenu, oApp.Tr(Me, 129055178754528313, "Griglia righe documento"))
            ' Numeric columns take a format, a width and optionally a minimum and maximum. Here
            ' width 9 matches the maximum: 999999999 has nine digits. The same "0", 9, 0,
            ' 999999999 pattern recurs for every document number and row reference below, and "0",
            ' 4, 0, 9999 recurs for every year.
            ec_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055178806442821, "Riga"), "0", 9, 0, 999999999)
            ec_matric.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055178842251322, "Barcode"), 255, False)
            ec_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129055178873994229, "Cod. Art."), 1, False)
            ' Assigned after NTSSetParamSTRTabe, so 255 is the last value written. This is the
            ' same width as the barcode column ec_matric.
            ec_codart.nMaxLen = 255
            ' Each xxo_ description column is set up right after the code column it describes, and
            ' always with 0 and True as its last two arguments.
            xxo_codalt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130002093223803441, "Cod. Art. alternativo"), 0, True)
            ' The description width comes from CLN__STD.DesartMaxLen instead of a literal, so
            ' changing that constant resizes this column without touching this method.
            ec_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055178895416782, "Descrizione"), CLN__STD.DesartMaxLen, True)
            ec_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055178918715763, "Descr.interna"), 40, True)
            ec_unmis.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055178939669209, "U.M."), dttUm, "tb_codumis", "tb_codumis")
            ' Formats come from oApp by kind of value: FormatQta for quantities, FormatPrzUn for
            ' unit prices, FormatPrzUnVal for foreign-currency prices, FormatSconti for
            ' percentages and FormatImporti for amounts. Changing one of those settings changes
            ' every column that uses it.
            ec_colli.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055178960309917, "Colli"), oApp.FormatQta, 13)
            ec_ump.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055178980950625, "UMP"), 3, False)
            ec_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179002529547, "Q.tà  ordin."), oApp.FormatQta, 13)
            ec_preziva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179024108469, "Prezzo IVA inc."), oApp.FormatPrzUn, 13)
            ec_prezvalc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179045061915, "Prezzo valuta"), oApp.FormatPrzUnVal, 13)
            ec_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179066484468, "Prezzo"), oApp.FormatPrzUn, 13)
            ' All six discounts accept from -100 to 100, so a negative value is allowed as well as
            ' a positive one. ec_scontp, further down, uses the same range.
            ec_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179088376128, "Sconto 1"), oApp.FormatSconti, 6, -100, 100)
            ec_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179124340998, "Sconto 2"), oApp.FormatSconti, 6, -100, 100)
            ec_scont3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179162025927, "Sconto 3"), oApp.FormatSconti, 6, -100, 100)
            ec_scont4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179183135742, "Sconto 4"), oApp.FormatSconti, 6, -100, 100)
            ec_scont5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179222697099, "Sconto 5"), oApp.FormatSconti, 6, -100, 100)
            ec_scont6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179244119652, "Sconto 6"), oApp.FormatSconti, 6, -100, 100)
            ' For lookup columns, the number after the label is passed unchanged to
            ' NTSSetParamNUMTabe. Columns that share it take the same value: 200 for both
            ' warehouses, 69 for all five agents and 87 for both causali.
            ec_magaz.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179263040301, "Magazzino"), 200)
            xxo_magaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179284150116, "Descr. magazzino"), 0, True)
            'Campi agente
            ec_codagen.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130995032399719844, "Cod. Agente 1"), 69)
            ' Agents run in five parallel slots. Each slot N has a code, a description, a
            ' value/percent flag, a percentage, an amount, a modified flag and a pair of deferred
            ' values, and slot 1 uses the bare names ec_provv and ec_vprovv. A new slot must
            ' follow the same pattern, including its backcolor entries further down.
            ec_codagen2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130995032399749871, "Cod. Agente 2"), 69)
            ec_codagen3.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130995032401482121, "Cod. Agente 3"), 69)
            ec_codagen4.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130995032401502135, "Cod. Agente 4"), 69)
            ec_codagen5.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130995032401522149, "Cod. Agente 5"), 69)
            'Descrizione Nome agente
            xxo_desagen.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130995032401462107, "Des. Agente 1"), 0, True)
            xxo_desagen2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130995032401472116, "Des. Agente 2"), 0, True)
            xxo_desagen3.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130995032401492130, "Des. Agente 3"), 0, True)
            xxo_desagen4.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130995032401512140, "Des. Agente 4"), 0, True)
            xxo_desagen5.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130995032401532154, "Des. Agente 5"), 0, True)

            ' Check columns receive the stored value for checked and then for unchecked, here "S"
            ' and "N". Each agent slot has its own flag.
            ec_flprov1val.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131050166330751990, "Provv. 1 Valore/Perc."), "S", "N")
            ec_flprov2val.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131050166330761994, "Provv. 2 Valore/Perc."), "S", "N")
            ec_flprov3val.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131050166330772002, "Provv. 3 Valore/Perc."), "S", "N")
            ec_flprov4val.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131050166330782007, "Provv. 4 Valore/Perc."), "S", "N")
            ec_flprov5val.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131050166330792015, "Provv. 5 Valore/Perc."), "S", "N")

            ' Unlike the discounts, the commission percentages receive no minimum or maximum, only
            ' the FormatSconti format and width 6.
            ec_provv.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048475949032111, "Provv. 1"), oApp.FormatSconti, 6)
            ec_provv2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048475995595803, "Provv. 2"), oApp.FormatSconti, 6)
            ec_provv3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937199456865, "Provv. 3"), oApp.FormatSconti, 6)
            ec_provv4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937853057415, "Provv. 4"), oApp.FormatSconti, 6)
            ec_provv5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937931686035, "Provv. 5"), oApp.FormatSconti, 6)
            ec_vprovv.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048475972626465, "Importo provv. 1"), oApp.FormatImporti, 13)
            ec_vprovv2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129048476022002729, "Importo provv. 2"), oApp.FormatImporti, 13)
            ec_vprovv3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937258161212, "Importo provv. 3"), oApp.FormatImporti, 13)
            ec_vprovv4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937889921747, "Importo provv. 4"), oApp.FormatImporti, 13)
            ec_vprovv5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937971211505, "Importo provv. 5"), oApp.FormatImporti, 13)

            ' The date call ends with False, the same as every other NTSSetParamDATA call in this
            ' method.
            ec_costoreldt.NTSSetParamDATA(oMenu, oApp.Tr(Me, 132152548434727242, "Data calcolo costo"), False)
            ec_costorel.NTSSetParamNUM(oMenu, oApp.Tr(Me, 132152548462643251, "Costo calcolato"), oApp.FormatPrzUn, 13)
            ec_controp.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179418158349, "Controp."), 127)
            xxo_controp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179438642688, "Descr. controp."), 0, True)
            ec_codiva.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179460065241, "Cod. IVA"), 110)
            xxo_codiva.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179479924104, "Descr. IVA"), 0, True)
            ' "Stampa riga" draws its choices from dttTipoRiga. As with every inline combo table
            ' here, "val" is passed before "cod".
            ec_stasino.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055179500095705, "Stampa riga"), dttTipoRiga, "val", "cod")
            ec_codcfam.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129055179518703616, "Linea/Fam."), 99, False)
            xxo_codcfam.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179540908014, "Descr. linea/fam"), 0, True)
            ec_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179565301578, "Comm. C.A."), 10)
            xxo_commeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179594386212, "Descr. commessa"), 0, True)
            ec_subcommeca.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129055179611899540, "Sub C."), 11, True)
            ' The sub-commessa column gets the commessa column object itself, not a value. Pair 1
            ' links to ec_commeca and pair 2 to ec_commeca2, so swapping them would cross-link the
            ' two pairs.
            ec_subcommeca.CommPerSotc = ec_commeca


            ec_commeca2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130862840001944912, "Comm. C.A. 2"), 10)
            xxo_commeca2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130862840025784406, "Descr. commessa 2"), 0, True)
            ' The row-reference column is numeric with width 13 and no range. NTSForzaVisZoom is
            ' set on it without a NTSSetParamZoom call in this method.
            ec_ivmid.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130879937971212100, "Rif. riga prog."), "0", 13)
            ec_ivmid.NTSForzaVisZoom = True
            ec_subcommeca2.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130862840047065562, "Sub C. 2"), 11, True)
            ec_subcommeca2.CommPerSotc = ec_commeca2

            ec_ubicaz2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130863627630419891, "Ubicazione 2"), 18, False)

            ' The lot column width depends on bLottoNew read from oCleBoll: 9 when it is False, 50
            ' when it is True. The two branches also pass different Tr ids with the same default
            ' text.
            If Not (CType(oCleBoll, CLEMGDOCU).bLottoNew) Then
                'Lotto
                xxo_lottox.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130420303562700771, "Lotto"), 9, True)
            Else
                'Lotto
                xxo_lottox.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130420303853483882, "Lotto"), 50, True)
            End If

            ec_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179653493694, "Centro C.A."), 97)
            xxo_codcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179691960468, "Descr. centro"), 0, True)
            ec_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179715728556, "Note"), 0, True)
            ec_magaz2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179736525633, "Magaz 2"), 200)
            xxo_magaz2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179760293721, "Descr. magaz. 2"), 0, True)
            ec_valore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179783279964, "Valore riga"), oApp.FormatImporti, 13)
            ec_contocontr.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055179804546148, "Conto controp."), 12)
            xxo_contocon.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179825812332, "Descr. conto controp."), 0, True)
            ec_codclie.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055182579393270, "Cod. cliente"), 3)
            xxo_codclie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055179847703992, "Descr. cliente"), 0, True)
            ec_misura1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179893207371, "Misura 1"), oApp.FormatQta, 13)
            ec_misura2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179925263016, "Misura 2"), oApp.FormatQta, 13)
            ec_misura3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179950594794, "Misura 3"), oApp.FormatQta, 13)
            xxo_codarfo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055182749912206, "Cod.Art.cli/forn"), 0, True)
            ' This column uses a literal format instead of an oApp setting. As a .NET custom
            ' format, "#,##0.00" shows 1234.5 as 1,234.50, with group and decimal symbols taken
            ' from the current culture.
            ec_perqta.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055179980930380, "Prz/Qta"), "#,##0.00", 13)
            ec_flkit.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055180021273582, "Tipo Kit"), dttKit, "val", "cod")
            ec_ktriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180066307854, "Rif. riga kit"), "0", 9, 0, 999999999)
            ec_umprz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180096330702, "Prezzi x u.d.m."), 3, False)
            ec_fase.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055180119629683, "Fase"), 2)
            ' The phase column gets the article column ec_codart as its ArtiPerFase, the same
            ' object-to-object pattern as CommPerSotc above.
            ec_fase.ArtiPerFase = ec_codart
            xxo_fase.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180142146819, "Descr. fase"), 0, True)
            ec_pmtaskid.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180173889726, "Id Task"), "0", 9, 0, 999999999)
            xxo_pmtaskid.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180192966744, "Descr. Task"), 0, True)
            xxo_pmqtares.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180222207747, "Qta res.Task"), oApp.FormatQta, 13)
            xxo_pmqtarim.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180245037621, "Qta riman. Task"), oApp.FormatQta, 13)
            xxo_pmvalres.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180264896484, "Val. res. Task"), oApp.FormatImporti, 13)
            xxo_pmvalrim.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180285068085, "Val. rim. Task"), oApp.FormatImporti, 13)
            ec_pmsalcon.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055180308367066, "Sal. Task"), dttSalCon, "val", "cod")
            xxo_pmqtadisda.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180341360925, "Qta dis. Task"), oApp.FormatQta, 13)
            xxo_pmvaldisda.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180367474548, "Val. dis. Task"), oApp.FormatQta, 13)
            xxo_darave.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180394995492, "Dare-Avere"), 1, True)
            ec_ubicaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180416105307, "Ubicazione"), 18, False)
            xxo_codtagl.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180437058753, "."), "0", 4, 0, 9999)
            ec_flprznet.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055180456917616, "Prezzo netto listino"), "S", "N")
            ' The promotion code here is a lookup column. The six ec_codreprN columns further down
            ' are plain numeric fields with the 0 to 999999999 range instead.
            ec_codtpro.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055180527127297, "Cod. promoz."), 288)
            xxo_codtpro.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180551520861, "Descr. promoz."), 0, True)
            ec_datini.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129055180571848831, "Dt iniz. comp. econ."), False)
            ec_datfin.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129055180591551325, "Dt fin. comp. econ."), False)
            ec_causale.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055180612192033, "Causale"), 87)
            xxo_causale.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180643934940, "Descr. causale"), 0)
            ec_causale2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129055180663793803, "Causale 2"), 87)
            xxo_causale2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180684747249, "Descr. causale 2"), 0)
            ' The order reference is a five-part group: type, year, series, number and row. The
            ' type uses the dttTipoOrd combo, while the impegno, acconto, car.prod. and c/vis.
            ' groups below take their type as a one-character string.
            ec_ortipo.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055180706951647, "Ord. tipo"), dttTipoOrd, "val", "cod")
            ec_oranno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180728374200, "Ord. anno"), "0", 4, 0, 9999)
            ' All seven series columns, for ordine, impegno, c/lav., n.pr., acconto, car.prod. and
            ' c/vis., take their width from CLN__STD.SerieMaxLen, so one constant controls them
            ' all.
            ec_orserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180754487823, "Ord. serie"), CLN__STD.SerieMaxLen, True)
            ec_ornum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180779663232, "Ord. num"), "0", 9, 0, 999999999)
            ec_orriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180799052988, "Ord. riga"), "0", 9, 0, 999999999)
            ' Unlike the other check columns, the order balance flag stores "C" when unchecked,
            ' matching the "C" (Aperto) code in dttSalCon.
            ec_salcon.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055180832515954, "Saldo ordine"), "S", "C")

            ec_commen.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180850029282, "Num ordine (fat. proforma)"), "0", 9, 0, 999999999)

            ec_codnomc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180874891953, "Cod. nomenclatura comb."), 10)
            ec_massakg.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180893812602, "Massa Kg"), oApp.FormatQta, 15)
            ec_massaum2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180932279376, "Massa Um 2"), oApp.FormatQta, 15)
            ec_valstat.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180953701929, "Valore statistico"), oApp.FormatImporti, 15)
            ' The province/country column is two characters wide and opens the ZOOMTABPROV zoom.
            ec_proorig.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055180977313648, "Prov. orig./paese pagam."), 2, True)
            ec_proorig.NTSSetParamZoom("ZOOMTABPROV")
            ' The statistical-value percentage is limited to 0 through 1000; the leading plus sign
            ' on +1000 has no effect on the value.
            ec_percvst.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055180996077928, "Perc. valore stat."), oApp.FormatSconti, 6, 0, +1000)
            ec_prtipo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181017813219, "Imp. tipo"), 1, True)
            ec_pranno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181058156421, "Imp anno"), "0", 4, 0, 9999)
            ec_prserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181081611771, "Imp. serie"), CLN__STD.SerieMaxLen, True)
            ec_prnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181103347062, "Imp. num"), "0", 9, 0, 999999999)
            ec_prriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181124300508, "Imp. riga"), "0", 9, 0, 999999999)
            ' The C/lav. reference uses the dttTipoC combo for its type, followed by the same
            ' year, series, number and row pattern as the order reference.
            ec_cltipo.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055181146035799, "C/lav. tipo"), dttTipoC, "val", "cod")
            ec_clanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181164956448, "C/lav. anno"), "0", 4, 0, 9999)
            ec_clserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181206550602, "C/lav. serie"), CLN__STD.SerieMaxLen, True)
            ec_clnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181229536845, "C/lav. num."), "0", 9, 0, 999999999)
            ec_clriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181250959398, "C/lav. riga"), "0", 9, 0, 999999999)

            ' The n.pr. group adds quantity, packages and value columns, plus its own balance and
            ' evaded flags. Both flags use "S" and "C", like ec_salcon.
            ec_nptipo.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129055181298651943, "N.pr. tipo"), dttTipoNP, "val", "cod")
            ec_npanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181322420031, "N.pr. anno"), "0", 4, 0, 9999)
            ec_npserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181341340680, "N.pr. serie"), CLN__STD.SerieMaxLen, True)
            ec_npnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181367141565, "N.pr. num"), "0", 9, 0, 999999999)
            ec_npriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181389658701, "N.pr. riga"), "0", 9, 0, 999999999)
            ec_npqtadis.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181420771022, "N.pr. qta disimp."), oApp.FormatQta, 15)
            ec_npcoldis.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181447497638, "N.pr. colli disimp."), oApp.FormatQta, 15)
            ec_npvaldis.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181471567222, "N.pr. val. disimp."), oApp.FormatImporti, 15)
            ec_npsalcon.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055181499075318, "Saldo nota"), "S", "C")
            ec_nprcoleva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181520018982, "N.Pr.Colli evasi"), oApp.FormatQta, 15)
            ec_nprquaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181552372254, "N.Pr.Q.tà evasa"), oApp.FormatQta, 15)
            ec_nprflevas.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055181573784806, "Evaso"), "S", "C")
            ec_nprvalore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181595509950, "Valore nota prel."), oApp.FormatImporti, 15)
            xxo_vallordo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181615359542, "Valore riga lordo"), oApp.FormatImporti, 15)

            ' The acconto group has no row column. Instead it carries a four-digit VAT code with
            ' range 0 to 9999.
            ec_actipo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181637866166, "Acconto tipo"), 1, True)
            ec_acanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181662717230, "Acconto anno"), "0", 4, 0, 9999)
            ec_acserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181690537918, "Acconto serie"), CLN__STD.SerieMaxLen, True)
            ec_acnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181713513430, "Acconto num"), "0", 9, 0, 999999999)
            ec_accodiva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131994656438510691, "Acconto cod.iva"), "0", 4, 0, 9999)
            ec_cctipo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181742897078, "Car.prod. tipo"), 1, True)
            ec_ccanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181763215558, "Car.prod. anno"), "0", 4, 0, 9999)
            ec_ccserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129055181780251822, "Car.prod. serie"), CLN__STD.SerieMaxLen, True)
            ec_ccnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181806353254, "Car.prod. num"), "0", 9, 0, 999999999)
            ec_ccriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181825421366, "Car.prod. riga"), "0", 9, 0, 999999999)
            xxo_valrigaic.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181857462046, "Val. riga Iva comp."), oApp.FormatImporti, 15)
            ec_flcom.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055181883563478, "Da controllare"), "S", "N")
            ec_flelab.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129055181902631590, "Controllato"), "S", "N")
            ec_valorev.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129055181930764870, "Valore in val."), oApp.FormatImporti, 15)
            ec_coddivi.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 130420304123329359, "Divisione CA"), 335)
            xxo_coddivi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129270307473302578, "Descr. Divisione CA"), 0, True)
            ec_cvtipo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129605685711201172, "C/vis. tipo"), 1, True)
            ec_cvanno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129605685697763672, "C/vis. anno"), "0", 4, 0, 9999)
            ec_cvserie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129605685683515625, "C/vis. serie"), CLN__STD.SerieMaxLen, True)
            ec_cvnum.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129605685667841797, "C/vis. num."), "0", 9, 0, 999999999)
            ec_cvriga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129605685639355469, "C/vis. riga"), "0", 9, 0, 999999999)
            'flag prezzo/sconti modificato
            ec_flprzmod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975273805954, "Prezzo modificato"), "S", "N")
            ' Together with ec_flprzmod, twelve check columns cover price, six discounts and five
            ' agent commissions, and each stores "S" or "N".
            ec_flsc1mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975273962207, "Sconto 1 modificato"), "S", "N")
            ec_flsc2mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274118457, "Sconto 2 modificato"), "S", "N")
            ec_flsc3mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274274710, "Sconto 3 modificato"), "S", "N")
            ec_flsc4mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274430968, "Sconto 4 modificato"), "S", "N")
            ec_flsc5mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274587217, "Sconto 5 modificato"), "S", "N")
            ec_flsc6mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274743479, "Sconto 6 modificato"), "S", "N")
            ec_flprov1mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975274899728, "Provvigione agente 1 modificata"), "S", "N")
            ec_flprov2mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130594975275055973, "Provvigione agente 2 modificata"), "S", "N")
            ec_flprov3mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130880945272934425, "Provvigione agente 3 modificata"), "S", "N")
            ec_flprov4mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130880945642375525, "Provvigione agente 4 modificata"), "S", "N")
            ec_flprov5mod.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130880945691885457, "Provvigione agente 5 modificata"), "S", "N")
            ec_scontp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130610418959579025, "Sconto Promozione"), oApp.FormatSconti, 6, -100, 100)
            ' Each deferred pair has a percentage-based value and a value-based share, both as
            ' amounts with width 15. There is one pair for the discount and one for each of the
            ' five agents.
            ec_scpercdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130644261186214732, "Valore sconto % Differito"), oApp.FormatImporti, 15)
            ec_scvaldiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130644261168746503, "Ripartizione sconto a valore Differito"), oApp.FormatImporti, 15)
            ec_prov1percdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130716875178981222, "Valore provv. % Differita (agente 1)"), oApp.FormatImporti, 15)
            ec_prov1valdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130716875215603149, "Ripartizione provv. a valore Differita (agente 1)"), oApp.FormatImporti, 15)
            ec_prov2percdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130716875199441112, "Valore provv. % Differita (agente 2)"), oApp.FormatImporti, 15)
            ec_prov2valdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130716875236850401, "Ripartizione provv. a valore Differita (agente 2)"), oApp.FormatImporti, 15)
            ec_prov3percdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130880968328055775, "Valore provv. % Differita (agente 3)"), oApp.FormatImporti, 15)
            ec_prov3valdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130880968387552330, "Ripartizione provv. a valore Differita (agente 3)"), oApp.FormatImporti, 15)
            ec_prov4percdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130881601366669437, "Valore provv. % Differita (agente 4)"), oApp.FormatImporti, 15)
            ec_prov4valdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130881599944193542, "Ripartizione provv. a valore Differita (agente 4)"), oApp.FormatImporti, 15)
            ec_prov5percdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130881600398506891, "Valore provv. % Differita (agente 5)"), oApp.FormatImporti, 15)
            ec_prov5valdiff.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130881600447625960, "Ripartizione provv. a valore Differita (agente 5"), oApp.FormatImporti, 15)

            ec_revdis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130930256237920289, "Revisione Disegno"), 12, True)
            ec_disbas.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130930256238076518, "Distinta Base"), 50, True)
            ' Both version columns are lookups whose table numbers, 370 and 371, are passed
            ' unchanged. They sit next to the bill-of-materials and cycle text columns they belong
            ' to.
            ec_disbasvers.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130930256238232776, "Vers. D.B."), 370, False)
            ec_ciclo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130930256238389022, "Ciclo"), 50, True)
            ec_ciclo.NTSForzaVisZoom = True
            ec_ciclovers.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 130930256238545280, "Vers. Ciclo"), 371, False)

            ' Six incoming and six applied promotion codes follow, all with the same nine-digit
            ' range. The outN column pairs with codreprN by number.
            ec_codrepr1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590192967, "Codice promozione 1"), "0", 9, 0, 999999999)
            ec_codrepr2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590349273, "Codice promozione 2"), "0", 9, 0, 999999999)
            ec_codrepr3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590505576, "Codice promozione 3"), "0", 9, 0, 999999999)
            ec_codrepr4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590661882, "Codice promozione 4"), "0", 9, 0, 999999999)
            ec_codrepr5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590818184, "Codice promozione 5"), "0", 9, 0, 999999999)
            ec_codrepr6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592590974491, "Codice promozione 6"), "0", 9, 0, 999999999)
            ec_codrepr1out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591130793, "1° promozione applicata"), "0", 9, 0, 999999999)
            ec_codrepr2out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591287100, "2° promozione applicata"), "0", 9, 0, 999999999)
            ec_codrepr3out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591443402, "3° promozione applicata"), "0", 9, 0, 999999999)
            ec_codrepr4out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591599708, "4° promozione applicata"), "0", 9, 0, 999999999)
            ec_codrepr5out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591756011, "5° promozione applicata"), "0", 9, 0, 999999999)
            ec_codrepr6out.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592591912317, "6° promozione applicata"), "0", 9, 0, 999999999)
            ' The row type uses dttTipoPrt, so only N, S, O and M are offered.
            ec_tiporiga.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130597592592068620, "Tipo riga"), dttTipoPrt, "val", "cod")
            xxo_valoreiva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130795171558587211, "Valore ivato"), oApp.FormatImporti, 15)
            xxo_prznet.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131007777049600135, "Prezzo netto"), oApp.FormatPrzUn, 15)
            ' The selection column is a check column storing "S" or "N".
            xx_sel.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129248603853818813, "Sel."), "S", "N")

            xxo_percricarico.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130804010780708623, "% Ricarico"), oApp.FormatSconti, 6)
            xxo_percmargine.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130804011016258064, "% Margine"), oApp.FormatSconti, 6)
            xxo_marginevalore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130804011166848848, "Margine valore"), oApp.FormatImporti, 13)
            xxo_valorelav.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131105471577818905, "Valore lavorazione"), oApp.FormatImporti, 13)
            ' The last plain check column before the new fields, also storing "S" or "N".
            ec_mgainvia.NTSSetParamCHK(oMenu, oApp.Tr(Me, 131662930900819993, "Invia al mag. auto."), "S", "N")

            ec_dtvaldb.NTSSetParamDATA(oMenu, oApp.Tr(Me, 131781274343613440, "Data esplosione DB"), False)
            xxo_art62.NTSSetParamSTR(oMenu, oApp.Tr(Me, 131799183883493062, "Tipologia Art. 62"), 0, True)

            ec_scontv.NTSSetParamNUM(oMenu, oApp.Tr(Me, 131849250943577602, "Sconto a valore"), oApp.FormatImporti, 15)

            ' NUOVI CAMPI
            xex_tipoimballaggio.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130597592592268620, "Tipo imballaggio"), TipoImballaggio, "val", "cod")
            ' These xex_ columns stay visible after the loop at the end, because that loop keeps
            ' every name starting with xex_. xex_tipoimballaggio, set up just above, gets
            ' TipoImballaggio, and this column gets dttNTPC.
            xex_uumlogistica.NTSSetParamCMB(oMenu, oApp.Tr(Me, 130597592592268621, "UM logistica"), dttNTPC, "val", "cod")
            ' Both weights use the amount format FormatImporti with width 15, not the quantity
            ' format used by the mass columns above.
            xex_pesolordo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268622, "Peso a vuoto"), oApp.FormatImporti, 15)
            xex_pesonetto.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268623, "Peso netto"), oApp.FormatImporti, 15)
            ' With format "0.0000", a density of 0.835 shows as 0.8350. Both density columns use
            ' the same width 6.
            xex_densita.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268624, "Densità"), "0.0000", 6)
            xex_densita15.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268625, "Densità 15°"), "0.0000", 6)
            ' Format "0" shows whole numbers only; as a .NET custom format it rounds 15.6 to 16.
            ' The width is 2.
            xex_temperatura.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268626, "Temperatura"), "0", 2)

            xex_dimensioni.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268627, "Dimensioni"), "0", 15)
            xex_volume.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268628, "Volume"), oApp.FormatImporti, 15)
            xex_contatore.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268629, "Contatore"), oApp.FormatImporti, 15)
            ' The brand and the seal-information columns are the widest text columns here at 350.
            ' The seal identifier is 35.
            xex_marchio.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268630, "Marchio prodotti"), 350, True)
            xex_cpa.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268631, "Codice CPA"), 4, True)
            xex_taric.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268632, "Codice TARIC"), 2, True)
            xex_cadd.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268633, "Codice CADD"), 4, True)
            xex_numeroimballaggi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130597592592268634, "Numero imballaggi"), "0", 15)
            xex_identificativosigilli.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268635, "Identificativo sigilli"), 35, True)
            xex_infosigilli.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130597592592268636, "Informazioni sigilli"), 350, True)

            ' The lot zoom is attached after the width branch above, so it applies whichever width
            ' was chosen.
            xxo_lottox.NTSSetParamZoom("ZOOMANALOTTI")
            ' The three price columns share the ZOOMPREZZO zoom. Further down, NTSForzaVisZoom
            ' is set on the same three columns.
            ec_prezzo.NTSSetParamZoom("ZOOMPREZZO")
            ec_prezvalc.NTSSetParamZoom("ZOOMPREZZO")
            ec_preziva.NTSSetParamZoom("ZOOMPREZZO")

            ec_pmtaskid.NTSSetParamZoom("ZOOMPMTASK")
            ' The doubled parentheses add nothing: both location columns receive the plain string
            ' "ZOOMUBICAZ".
            ec_ubicaz.NTSSetParamZoom(("ZOOMUBICAZ"))
            ec_ubicaz2.NTSSetParamZoom(("ZOOMUBICAZ"))
            ec_codnomc.NTSSetParamZoom(("ZOOMTARIC"))
            ec_preziva.NTSForzaVisZoom = True
            ec_prezvalc.NTSForzaVisZoom = True
            ec_prezzo.NTSForzaVisZoom = True

            ' /*** Abilita campi richiesti ***//
            ec_codart.NTSSetRichiesto()
            ' Seven columns are marked required: article, quantity, price, VAT code,
            ' counter-entry, causale and warehouse. Of these, the loop below keeps only ec_codart
            ' and ec_quant visible.
            ec_quant.NTSSetRichiesto()
            ec_prezzo.NTSSetRichiesto()
            ec_codiva.NTSSetRichiesto()
            ec_controp.NTSSetRichiesto()
            ec_causale.NTSSetRichiesto()
            ec_magaz.NTSSetRichiesto()

            ' Twenty back-color names are registered: one for the whole row and one per price,
            ' discount and commission column. Each name is "backcolor_" plus the column name, so a
            ' renamed column needs its entry renamed too.
            grvRighe.AddColumnBackColor("backcolor_row")
            grvRighe.AddColumnBackColor("backcolor_ec_prezzo")
            grvRighe.AddColumnBackColor("backcolor_ec_preziva")
            grvRighe.AddColumnBackColor("backcolor_ec_prezvalc")
            grvRighe.AddColumnBackColor("backcolor_ec_scont1")
            grvRighe.AddColumnBackColor("backcolor_ec_scont2")
            grvRighe.AddColumnBackColor("backcolor_ec_scont3")
            grvRighe.AddColumnBackColor("backcolor_ec_scont4")
            grvRighe.AddColumnBackColor("backcolor_ec_scont5")
            grvRighe.AddColumnBackColor("backcolor_ec_scont6")
            grvRighe.AddColumnBackColor("backcolor_ec_provv")
            grvRighe.AddColumnBackColor("backcolor_ec_vprovv")
            grvRighe.AddColumnBackColor("backcolor_ec_provv2")
            grvRighe.AddColumnBackColor("backcolor_ec_vprovv2")
            grvRighe.AddColumnBackColor("backcolor_ec_provv3")
            grvRighe.AddColumnBackColor("backcolor_ec_vprovv3")
            grvRighe.AddColumnBackColor("backcolor_ec_provv4")
            grvRighe.AddColumnBackColor("backcolor_ec_vprovv4")
            grvRighe.AddColumnBackColor("backcolor_ec_provv5")
            grvRighe.AddColumnBackColor("backcolor_ec_vprovv5")

            ' Every item in grvRighe.Columns must be an NTSGridColumn. The typed For Each
            ' converts each column and throws InvalidCastException on any other kind. That
            ' exception lands in the Catch below, and the two Allow settings that follow never
            ' run.
            For Each cl As NTSGridColumn In grvRighe.Columns
                ' And evaluates every test, so the condition is True only when the name matches
                ' none of the eight listed names and does not start with "xex_". For example,
                ' "ec_prezzo" passes every test and is hidden, "ec_quant" fails one test and is
                ' left alone, and "xex_volume" fails only the final Not and stays as it was.
                If (cl.Name <> "ec_riga" And cl.Name <> "ec_codart" And cl.Name <> "ec_descr" And cl.Name <> "ec_desint" And
                cl.Name <> "ec_colli" And cl.Name <> "ec_ump" And cl.Name <> "ec_quant" And cl.Name <> "ec_codnomc" And Not cl.Name.StartsWith("xex_")) Then
                    ' The loop only hides columns. It never sets Visible to True, so a listed or
                    ' xex_ column that was already hidden stays hidden.
                    cl.Visible = False
                End If
            Next

            ' Insert and delete are turned off only after every column is set up. An exception
            ' anywhere earlier skips these two settings.
            grvRighe.NTSAllowDelete = False
            grvRighe.NTSAllowInsert = False

        Catch ex As Exception
            ' Every exception in the setup goes here, with the form and an empty string. The
            ' method then returns normally, so the caller is not told that setup stopped part-way.
            CLN__STD.GestErr(ex, Me, "")
        End Try
    End Sub
End Class
