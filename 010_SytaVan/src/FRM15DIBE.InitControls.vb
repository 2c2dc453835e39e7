' Sets up the input controls of the FRM15DIBE form: it gives text and date fields their translated
' captions and limits, locks the read-only Business fields, and fills four combo boxes from fixed
' code lists. InitControls is the only method here, and it does all the work inside a Try block.
' That block sits between two calls, InitControlsBeginEndInit(Me, False) before and
' InitControlsBeginEndInit(Me, True) after, and any exception goes to GestErr. Each combo list is
' a DataTable with a display column and a code column, bound by column name, so the user picks a
' description and the control holds its short code. Once all bindings are in place, NTSScriptExec
' is invoked with the key "InitControls" and the form itself.
Imports SytaVan.CLN__STD

Partial Public Class FRM15DIBE
    Inherits FRM__CHIL
#Region "Parametri Funzione"

    ''' <summary>
    ''' Overridable, so a derived form can replace or extend this setup. An override that calls
    ''' MyBase.InitControls gets every caption and combo binding below before adding its own.
    ''' </summary>
    Public Overridable Sub InitControls()
        ' Opens the setup with False; the matching True call comes after the Try block. Every
        ' configuration step below runs between the two calls, so nothing is set outside that
        ' bracket.
        InitControlsBeginEndInit(Me, False)
        ' All setup steps share one handler, so an exception from any NTSSetParam call, DataTable
        ' operation or the script hook skips the rest of the block and goes straight to the Catch.
        Try
            ' LoadImage and the toolbar tooltip call run before any field is configured. If either
            ' throws, no control below gets its parameters or combo list.
            LoadImage()

            tlbMain.NTSSetToolTip()
            'STANDARD
            '/////////////pannello menu e pulsanti////////////////////////////////////
            'TextBox
            edtb_progcar.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595478, "Progressivo Distinta di Carico"), "0", 14, 0, 99999999999D)
            ' Numeric fields all use the same call shape: translated caption, a format ("0" for
            ' progressive counters, oApp.FormatImporti for amounts), then 14, 0 and the upper
            ' bound 99999999999D. Only the caption and format vary from field to field.
            edtb_progacc.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437500001, "Progressivo Registro Accisa"), "0", 14, 0, 99999999999D)
            ' Amount fields such as this deposit amount take their format from oApp.FormatImporti,
            ' not a literal string, so every monetary field here shares one application-wide
            ' amount format.
            edtb_cauzione.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437585445, "Importo cauzione"), oApp.FormatImporti, 14, 0, 99999999999D)
            ' Text fields use the shorter overload: caption and a single integer, which sets the
            ' per-field size (18 here, 100 for names, 65 for street, 11 for house number, 10 for
            ' postcode).
            edtb_codacc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174741, "Codice accisa"), 18)
            edtb_SpeditoreDenominazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174742, "Denominazione speditore"), 100)
            edtb_SpeditoreIndirizzo.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174743, "Indirizzo speditore"), 65)
            edtb_SpeditoreNumeroCivico.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174744, "Numero civico speditore"), 11)
            edtb_SpeditoreCAP.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174745, "CAP Speditore"), 10)
            edtb_SpeditoreLocalita.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174746, "Località speditore"), 50)
            edtb_UfficioDoganale.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785174747, "Ufficio doganale"), 8)
            edTb_SezioneDoganale.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785674747, "Sezione doganale"), 6)
            ' Date fields pass True as the third argument in place of a size or range. All the
            ' register dates below use this same form.
            edtb_dataacc.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728116, "Data registro accise"), True)
            ' The S and C balance fields get the same caption text and differ only in their Tr
            ' key, so a translation table can label them apart even though the Italian default is
            ' identical.
            edtb_saldoprecS.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437585446, "Saldo accisa precedente"), oApp.FormatImporti, 14, 0, 99999999999D)
            edtb_saldoprecC.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437585447, "Saldo accisa precedente"), oApp.FormatImporti, 14, 0, 99999999999D)
            edtb_datadaa.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728117, "Data scarico DAA"), True)
            edtb_saldo.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437534302, "Saldo accisa attuale"), oApp.FormatImporti, 14, 0, 99999999999D)
            edtb_numdaa.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595981, "Progressivo DAA"), "0", 14, 0, 99999999999D)
            edtb_progregimb.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595982, "Progressivo registro imbottigliamento"), "0", 14, 0, 99999999999D)
            edtb_progdataimb.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728118, "Data registro imbottigliamento"), True)
            edtb_progregvuo.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595983, "Progressivo registro cauzioni"), "0", 14, 0, 99999999999D)
            edtb_progdatavuo.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728119, "Data registro cauzioni"), True)
            edtb_progregvinif.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595984, "Progressivo registro vinificazione"), "0", 14, 0, 99999999999D)
            edtb_progdatavinif.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728120, "Data registro vinificazione"), True)
            edtb_progregfrizzanti.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595985, "Progressivo registro frizzanti"), "0", 14, 0, 99999999999D)
            edtb_progdatafrizzanti.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728121, "Data registro frizzanti"), True)
            edtb_progregMCR.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595986, "Progressivo registro M.C.R."), "0", 14, 0, 99999999999D)
            edtb_progdataMCR.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728122, "Data registro M.C.R."), True)
            edtb_progregspumanti.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437595987, "Progressivo registro spumanti"), "0", 14, 0, 99999999999D)
            edtb_progdataspumanti.NTSSetParam(oMenu, oApp.Tr(Me, 129055175458728123, "Data registro spumanti"), True)
            ' This balance field uses its own Tr key and caption, separate from the two
            ' previous-balance fields above.
            edtb_saldoPrec.NTSSetParam(oMenu, oApp.Tr(Me, 128485132437585741, "Saldo Accise Registro"), oApp.FormatImporti, 14, 0, 99999999999D)
            edTb_LuogoSpedAccisa.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175741, "Codice accisa luogo spedizione"), 18)
            edTb_LuogoSpedDenominazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175742, "Denominazione luogo spedizione"), 100)
            edTb_LuogoSpedIndirizzo.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175743, "Indirizzo luogo spedizione"), 65)
            edTb_LuogoSpedNumeroCivico.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175744, "Numero civico luogo spedizione"), 11)
            edTb_LuogoSpedCAP.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175745, "CAP luogo spedizione"), 10)
            edTb_LuogoSpedLocalita.NTSSetParam(oMenu, oApp.Tr(Me, 129055175785175746, "Località luogo spedizione"), 50)
            edTb_ProgressivoSede.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175747, "Progressivo sede"), 3)
            edTb_CodiceUA.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175748, "Utente abilitato"), 4)
            edTb_UtenteTelematico.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175749, "Utente telematico"), 20)
            ' Credential fields (keystore, telematic and webservice passwords) are set up with the
            ' plain text overload and a length of 20 or 30, the same call used for ordinary text
            ' fields.
            edTb_PasswordKeystore.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175750, "Password keystore"), 20)
            edTb_PasswordTelematico.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175751, "Password telematico"), 20)
            edTb_FileCertificato.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175752, "File certificato"), 200)
            edTb_CartellaDestinazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175753, "Cartella destinazione"), 200)
            edTb_SpeditoreContoGaranzia.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175754, "Conto garanzia"), 17)
            ' Combo boxes get only a caption here, with no oMenu and no size. Their item lists are
            ' assigned further down through DataSource, after this call.
            cbTb_TipoImballaggio.NTSSetParam(oApp.Tr(Me, 129055175795175755, "Tipo imballaggio"))
            cbTb_TipologiaGaranti.NTSSetParam(oApp.Tr(Me, 129055175795175756, "Tipologia garanti"))
            cbTb_SpeditoreTipologiaGaranzia.NTSSetParam(oApp.Tr(Me, 129055175795175757, "Tipologia garanzia"))
            ' The 16-character size fits both field types named in the caption, since one field
            ' stores either value.
            edTb_codfiscpariva.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175758, "Codice fiscale/Partita IVA"), 16)
            edTb_cuaapersonafisica.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175761, "CUAA persona fisica"), 30)
            edTb_cuaapersonagiuridica.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175762, "CUAA persona giuridica"), 30)
            edTb_utentews.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175763, "Utente webservice"), 30)
            edTb_passwordws.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175764, "Password webservice"), 30)
            edTb_utentewstest.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175767, "Utente webservice test"), 30)
            edTb_passwordwstest.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175768, "Password webservice test"), 30)
            ' A date field like the register dates, configured with True instead of a length.
            edTb_ultaggdopigp.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175765, "Data ultimo aggiornamento DOP/IGP dal SIAN"), True)
            edTb_codiceicqrf.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795175766, "Codice ICQRF"), 10)
            cbTb_tipodeposito.NTSSetParam(oApp.Tr(Me, 129055175795175759, "Tipo deposito"))

            ' These four controls take a fixed literal name as their second argument instead of a
            ' translated caption from oApp.Tr.
            FlDibe1.NTSSetParam(oMenu, "FlDibe1")
            FlDibe2.NTSSetParam(oMenu, "FlDibe2")
            flDibe3.NTSSetParam(oMenu, "FlDibe3")
            flSIAN.NTSSetParam(oMenu, "FlSIAN")

            ' The activation key field allows 1000 characters, by far the largest size on the
            ' form. The four Business fields that follow are set up the same way and then locked.
            edChiaveAttivazione.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975751, "Chiave attivazione"), 1000)
            edMatricola15gradi.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975752, "Matricola 15gradi"), 10)
            edMatricolaBusiness.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975753, "Matricola Business"), 10)
            edPartitaIvaBusiness.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975754, "Partita IVA Business"), 16)
            edUtentiBusiness.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975755, "Utenti Business"), 16)
            edVersioneBusiness.NTSSetParam(oMenu, oApp.Tr(Me, 129055175795975756, "Versione Business"), 16)
            ' Disabling the four Business fields stops them taking focus or edits, so they only
            ' display values filled in by other code.
            edMatricolaBusiness.Enabled = False
            edPartitaIvaBusiness.Enabled = False
            edUtentiBusiness.Enabled = False
            edVersioneBusiness.Enabled = False
            'imposta gli eventuali controlli in sola lettura
            edMatricolaBusiness.ReadOnly = True
            ' ReadOnly is set in addition to Enabled = False. Each of the four fields therefore
            ' stays non-editable even if other code re-enables it later.
            edPartitaIvaBusiness.ReadOnly = True
            edUtentiBusiness.ReadOnly = True
            edVersioneBusiness.ReadOnly = True

            '////////////////////////controlli ricodificati///////////////////////////
            'imballaggio "ricodificato"
            Dim dtImbalItaliano As New DataTable
            ' Column order matters for Rows.Add, which fills columns by position. In this table
            ' and the guarantor table each row is (text, code); the last two tables declare cod
            ' first and so add rows as (code, text).
            dtImbalItaliano.Columns.Add("val", GetType(String)) 'visibile
            dtImbalItaliano.Columns.Add("cod", GetType(String)) 'elemento reale (value)
            ' The first row is a placeholder whose code is empty. An unset value therefore matches
            ' this row and shows the prompt text, not a real packaging type.
            dtImbalItaliano.Rows.Add("(Selezionare un elemento)", "")
            dtImbalItaliano.Rows.Add("Aerosol", "AE")
            dtImbalItaliano.Rows.Add("Ampolla, non protetta", "AM")
            dtImbalItaliano.Rows.Add("Ampolla, protetta", "AP")
            dtImbalItaliano.Rows.Add("Anello", "RG")
            dtImbalItaliano.Rows.Add("Armadietto", "FO")
            dtImbalItaliano.Rows.Add("Asta", "SD")
            dtImbalItaliano.Rows.Add("Astuccio", "PO")
            dtImbalItaliano.Rows.Add("Atomizzatore", "AT")
            dtImbalItaliano.Rows.Add("Bacinella", "PU")
            dtImbalItaliano.Rows.Add("Balla, compressa", "BL")
            dtImbalItaliano.Rows.Add("Balla, non compressa", "BN")
            dtImbalItaliano.Rows.Add("Ballone, non protetto", "BF")
            dtImbalItaliano.Rows.Add("Ballone, protetto", "BP")
            dtImbalItaliano.Rows.Add("Bara", "CJ")
            dtImbalItaliano.Rows.Add("Barattolo metallico", "TN")
            ' Some labels repeat with different codes. For example, "Barile" maps to BA, CK and
            ' KG, and "Bobina" to BB, CL and RL. The combo shows identical text for these rows,
            ' and only the bound code tells them apart.
            dtImbalItaliano.Rows.Add("Barile", "BA")
            dtImbalItaliano.Rows.Add("Barile", "CK")
            dtImbalItaliano.Rows.Add("Barile", "KG")
            dtImbalItaliano.Rows.Add("Barilotto", "FI")
            dtImbalItaliano.Rows.Add("Barra", "BR")
            dtImbalItaliano.Rows.Add("Barre, in pacchi/mazzi/fasci", "BZ")
            dtImbalItaliano.Rows.Add("Baule", "TR")
            dtImbalItaliano.Rows.Add("Benna", "CU")
            dtImbalItaliano.Rows.Add("Bidone, cilindrico", "CX")
            dtImbalItaliano.Rows.Add("Bidone, rettangolare", "CA")
            dtImbalItaliano.Rows.Add("Bobina", "BB")
            dtImbalItaliano.Rows.Add("Bobina", "CL")
            dtImbalItaliano.Rows.Add("Bobina", "RL")
            dtImbalItaliano.Rows.Add("Boccetta", "FL")
            dtImbalItaliano.Rows.Add("Bombola di gas", "GB")
            dtImbalItaliano.Rows.Add("Borsa", "BG")
            dtImbalItaliano.Rows.Add("Borsa di juta", "JT")
            dtImbalItaliano.Rows.Add("Botte", "HG")
            dtImbalItaliano.Rows.Add("Botte di grande capacita", "TO")
            dtImbalItaliano.Rows.Add("Bottiglia impagliata", "WB")
            dtImbalItaliano.Rows.Add("Bottiglia, a bulbo, protetta", "BV")
            dtImbalItaliano.Rows.Add("Bottiglia, cilindrica, protetta", "BQ")
            dtImbalItaliano.Rows.Add("Bottiglia, non protetta cilindrica", "BO")
            dtImbalItaliano.Rows.Add("Bottiglia, non protetta, a tubo", "BS")
            dtImbalItaliano.Rows.Add("Bottiglione, non protetto", "CO")
            dtImbalItaliano.Rows.Add("Bottiglione, protetto", "CP")
            dtImbalItaliano.Rows.Add("Brocca", "JG")
            dtImbalItaliano.Rows.Add("Brocca", "PH")
            dtImbalItaliano.Rows.Add("Bullone", "BT")
            dtImbalItaliano.Rows.Add("Busta", "EN")
            dtImbalItaliano.Rows.Add("Canestro", "BK")
            dtImbalItaliano.Rows.Add("Canestro", "HR")
            dtImbalItaliano.Rows.Add("Cassa", "CS")
            dtImbalItaliano.Rows.Add("Cassa bassa", "SC")
            dtImbalItaliano.Rows.Add("Cassa con telaio", "FD")
            dtImbalItaliano.Rows.Add("Cassa da frutta", "FC")
            dtImbalItaliano.Rows.Add("Cassa da te", "TC")
            dtImbalItaliano.Rows.Add("Cassa della birra", "CB")
            dtImbalItaliano.Rows.Add("Cassapanca di tipo marino", "SE")
            dtImbalItaliano.Rows.Add("Cassetta", "CR")
            dtImbalItaliano.Rows.Add("Cassetta del latte", "MC")
            dtImbalItaliano.Rows.Add("Cassetta rastrelliera per bottiglie", "BC")
            dtImbalItaliano.Rows.Add("Cestello", "CI")
            dtImbalItaliano.Rows.Add("Cilindro", "CY")
            dtImbalItaliano.Rows.Add("Cofanetto", "CF")
            dtImbalItaliano.Rows.Add("Condotti, in pacchi/mazzi/fasci", "PZ")
            dtImbalItaliano.Rows.Add("Condotto", "PI")
            dtImbalItaliano.Rows.Add("Contenitore a telaio", "SK")
            dtImbalItaliano.Rows.Add("Damigiana, non protetta", "DJ")
            dtImbalItaliano.Rows.Add("Damigiana, protetta", "DP")
            dtImbalItaliano.Rows.Add("Fascio", "BE")
            dtImbalItaliano.Rows.Add("Fascio", "NS")
            dtImbalItaliano.Rows.Add("Fascio", "TS")
            dtImbalItaliano.Rows.Add("Fiala", "VI")
            dtImbalItaliano.Rows.Add("Fodera protettiva", "CV")
            dtImbalItaliano.Rows.Add("Fogli, in pacchi/mazzi/fasci", "SZ")
            dtImbalItaliano.Rows.Add("Foglio", "ST")
            dtImbalItaliano.Rows.Add("Fusto", "DR")
            dtImbalItaliano.Rows.Add("Gabbia", "CG")
            dtImbalItaliano.Rows.Add("Gas alla rinfusa (1031mbar e 15°C)", "VG")
            dtImbalItaliano.Rows.Add("Gas liq. rinfusa(temp./press.anorm)", "VQ")
            dtImbalItaliano.Rows.Add("Giara", "JR")
            dtImbalItaliano.Rows.Add("Imballaggio", "PK")
            dtImbalItaliano.Rows.Add("Intelaiatura", "FR")
            dtImbalItaliano.Rows.Add("Lamierino", "SM")
            dtImbalItaliano.Rows.Add("Lastra", "PG")
            dtImbalItaliano.Rows.Add("Lastre, in pacchi/mazzi/fasci", "PY")
            dtImbalItaliano.Rows.Add("Lingotti, in pacchi/mazzi/fasci", "IZ")
            dtImbalItaliano.Rows.Add("Lingotto", "IN")
            dtImbalItaliano.Rows.Add("Liquidi alla rinfusa", "VL")
            dtImbalItaliano.Rows.Add("Mastello", "TB")
            dtImbalItaliano.Rows.Add("Mazzo", "BH")
            dtImbalItaliano.Rows.Add("Merce disimballata o non imballata", "NE")
            dtImbalItaliano.Rows.Add("Nodo", "BU")
            dtImbalItaliano.Rows.Add("Pacchetto", "PA")
            dtImbalItaliano.Rows.Add("Pacco", "PC")
            dtImbalItaliano.Rows.Add("Pannello", "BD")
            dtImbalItaliano.Rows.Add("Pannello, in pacchi/mazzi/fasci", "BY")
            dtImbalItaliano.Rows.Add("Particelle alla rinfusa,solide,fini", "VY")
            dtImbalItaliano.Rows.Add("Particelle rinfusa,solide,grandi", "VO")
            dtImbalItaliano.Rows.Add("Particelle rinfusa,solide,granulari", "VR")
            dtImbalItaliano.Rows.Add("Pellicola a pacco", "FP")
            dtImbalItaliano.Rows.Add("Pellicola di plastica", "SW")
            dtImbalItaliano.Rows.Add("Rastrelliera", "CE")
            dtImbalItaliano.Rows.Add("Rednet", "RT")
            dtImbalItaliano.Rows.Add("Rete", "NT")
            dtImbalItaliano.Rows.Add("Rotolo", "RO")
            dtImbalItaliano.Rows.Add("Sacchetto", "SH")
            dtImbalItaliano.Rows.Add("Sacchetto a piu pareti", "MB")
            dtImbalItaliano.Rows.Add("Sacco", "SA")
            dtImbalItaliano.Rows.Add("Sacco a piu strati", "MS")
            dtImbalItaliano.Rows.Add("Scatola", "BX")
            dtImbalItaliano.Rows.Add("Scatola di fiammiferi", "MX")
            dtImbalItaliano.Rows.Add("Scatolone", "CT")
            dtImbalItaliano.Rows.Add("Secchio", "BJ")
            dtImbalItaliano.Rows.Add("Secchio", "PL")
            dtImbalItaliano.Rows.Add("Serbatoio, cilindrico", "TY")
            dtImbalItaliano.Rows.Add("Serbatoio, rettangolare", "TK")
            dtImbalItaliano.Rows.Add("Sotto vuoto", "VP")
            dtImbalItaliano.Rows.Add("Strato-paletta", "SL")
            dtImbalItaliano.Rows.Add("Tanica, cilindrica", "JY")
            dtImbalItaliano.Rows.Add("Tanica, rettangolare", "JC")
            dtImbalItaliano.Rows.Add("Tavola", "PN")
            dtImbalItaliano.Rows.Add("Tela di sacco", "MT")
            dtImbalItaliano.Rows.Add("Telone", "CZ")
            dtImbalItaliano.Rows.Add("Tino", "CH")
            dtImbalItaliano.Rows.Add("Tino", "VA")
            dtImbalItaliano.Rows.Add("Tramoggia", "BI")
            dtImbalItaliano.Rows.Add("Trave", "GI")
            dtImbalItaliano.Rows.Add("Travi, in pacchi/mazzi/fasci", "GZ")
            dtImbalItaliano.Rows.Add("Tronchi, in pacchi/mazzi/fasci", "LZ")
            dtImbalItaliano.Rows.Add("Tronco", "LG")
            dtImbalItaliano.Rows.Add("Tubi, in pacchi/mazzi/fasci", "TZ")
            dtImbalItaliano.Rows.Add("Tubo", "TU")
            dtImbalItaliano.Rows.Add("Tubo, flessibile", "TD")
            dtImbalItaliano.Rows.Add("Valigia", "SU")
            dtImbalItaliano.Rows.Add("Vaso", "PT")
            dtImbalItaliano.Rows.Add("Vergella", "RD")
            dtImbalItaliano.Rows.Add("Vergelle, in pacchi/mazzi/fasci", "RZ")
            dtImbalItaliano.Rows.Add("Zangola", "CC")
            ' AcceptChanges marks all added rows as Unchanged. The table then starts bound with no
            ' pending additions recorded, and later row-state checks see only changes made after
            ' binding.
            dtImbalItaliano.AcceptChanges()

            ' accoppiamento combo
            cbTb_TipoImballaggio.DataSource = dtImbalItaliano
            ' Binding is by column name, not position. So ValueMember always points at the code
            ' and DisplayMember at the text, whatever the column order in the table.
            cbTb_TipoImballaggio.ValueMember = "cod"
            cbTb_TipoImballaggio.DisplayMember = "val"


            'tipo garanzia "ricodificato"
            Dim dtTipologiaGaranziaSoggetto As New DataTable
            ' Same (text, code) column order as the packaging table, so each Rows.Add below passes
            ' the description first.
            dtTipologiaGaranziaSoggetto.Columns.Add("val", GetType(String))
            dtTipologiaGaranziaSoggetto.Columns.Add("cod", GetType(String))
            dtTipologiaGaranziaSoggetto.Rows.Add("(Selezionare un elemento)", "")
            ' Single-party codes run 1 to 4: shipper, carrier, goods owner, consignee.
            dtTipologiaGaranziaSoggetto.Rows.Add("Speditore", "1")
            dtTipologiaGaranziaSoggetto.Rows.Add("Trasportatore", "2")
            dtTipologiaGaranziaSoggetto.Rows.Add("Proprietario delle merci", "3")
            dtTipologiaGaranziaSoggetto.Rows.Add("Destinatario", "4")
            ' Code 5 is the one option with no party, used when no guarantee is given. It is the
            ' only code that does not follow the digit-combination scheme.
            dtTipologiaGaranziaSoggetto.Rows.Add("Nessuna garanzia è prestata secondo quanto previsto dall’art. 18 (4.b) della Direttiva 2008/118/EC", "5")
            ' Joint guarantees join the single-party digits in ascending order. Shipper (1) plus
            ' carrier (2) gives "12", shipper plus consignee gives "14", and all four parties give
            ' "1234". The stored code is a string, so "12" is not the number twelve.
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore e trasportatore", "12")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore e proprietario", "13")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore e destinatario", "14")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido trasportatore e proprietario", "23")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido trasportatore e destinatario", "24")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido proprietario e destinatario", "34")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore, trasportatore e proprietario", "123")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore, trasportatore e destinatario", "124")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore, proprietario e destinatario", "134")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido trasportatore, proprietario e destinatario", "234")
            dtTipologiaGaranziaSoggetto.Rows.Add("In solido speditore, trasportatore, proprietario e destinatario", "1234")
            dtTipologiaGaranziaSoggetto.AcceptChanges()

            ' accoppiamento combo
            cbTb_TipologiaGaranti.DataSource = dtTipologiaGaranziaSoggetto
            cbTb_TipologiaGaranti.ValueMember = "cod"
            cbTb_TipologiaGaranti.DisplayMember = "val"


            'tipo speditore "ricodificato"
            Dim dtTipologiaGaranziaTipo As New DataTable
            ' This table declares cod before val, the reverse of the two tables above. Each
            ' Rows.Add below therefore passes the code first and the description second.
            dtTipologiaGaranziaTipo.Columns.Add("cod", GetType(String))
            dtTipologiaGaranziaTipo.Columns.Add("val", GetType(String))
            ' Placeholder row with an empty code, then C and E as the two selectable guarantee
            ' types.
            dtTipologiaGaranziaTipo.Rows.Add("", "(Selezionare un elemento)")
            dtTipologiaGaranziaTipo.Rows.Add("C", "Cauzione")
            dtTipologiaGaranziaTipo.Rows.Add("E", "Esonero")
            dtTipologiaGaranziaTipo.AcceptChanges()

            ' accoppiamento combo
            cbTb_SpeditoreTipologiaGaranzia.DataSource = dtTipologiaGaranziaTipo
            cbTb_SpeditoreTipologiaGaranzia.ValueMember = "cod"
            cbTb_SpeditoreTipologiaGaranzia.DisplayMember = "val"

            'tipo deposito "ricodificato"
            Dim dtTipoDeposito As New DataTable
            ' Same cod-then-val order as the previous table, so rows are added as (code,
            ' description).
            dtTipoDeposito.Columns.Add("cod", GetType(String))
            dtTipoDeposito.Columns.Add("val", GetType(String))
            dtTipoDeposito.Rows.Add("", "(Selezionare un elemento)")
            ' Each description repeats its code in brackets, so the stored value is visible in the
            ' list.
            dtTipoDeposito.Rows.Add("ALCOAV", "Deposito vino (ALCOAV)")
            dtTipoDeposito.Rows.Add("ALCODA", "Deposito autorizzato (ALCODA)")
            dtTipoDeposito.Rows.Add("ALCODC", "Deposito commerciale (ALCODC)")
            dtTipoDeposito.Rows.Add("ALCOPP", "Destinatario registrato (ALCOPP)")
            dtTipoDeposito.AcceptChanges()

            ' accoppiamento combo
            cbTb_tipodeposito.DataSource = dtTipoDeposito
            ' As with the other combos, ValueMember names the code column, so the value read from
            ' the control is one of the deposit codes or the placeholder's empty code.
            cbTb_tipodeposito.ValueMember = "cod"
            cbTb_tipodeposito.DisplayMember = "val"

            ' Runs last inside the Try, after every field has its parameters and every combo its
            ' list, so whatever the hook does sees the form fully set up. An exception raised by
            ' it is also caught below.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            ' The exception is passed to GestErr along with the form and an empty string and is
            ' not rethrown here. Steps after the failing line are skipped, so a form can end up
            ' only partly configured.
            GestErr(ex, Me, "")
        End Try
        ' Sits outside the Try, so it is reached both on normal completion and after the Catch has
        ' handled an exception. The False call made at the start is always matched by this True
        ' call.
        InitControlsBeginEndInit(Me, True)
    End Sub

#End Region '---------------------------------------------------------------------------------------------

#Region "Bottoni"


#End Region '---------------------------------------------------------------------------------------------

#Region "Functs"


#End Region '---------------------------------------------------------------------------------------------

End Class
