-- The tables the jobs read and write, with just the columns the code uses: the host's (anagra,
-- artico, tabanaz ...), the host stand-in's own (host...), and the parts' (tabhh..., tthh..., movhh...).
-- Loaded by stubs/db/start at every start: CREATE TABLE IF NOT EXISTS only.

-- Host stand-in: settings (GetSettingBus/SaveSettingBus) and work-table instance ids (GetTblInstId).
CREATE TABLE IF NOT EXISTS hostsettings (
  prog VARCHAR(60) NOT NULL, sezione VARCHAR(60) NOT NULL, sottosez VARCHAR(60) NOT NULL,
  chiave VARCHAR(60) NOT NULL, valore VARCHAR(4000) NOT NULL DEFAULT '',
  PRIMARY KEY (prog, sezione, sottosez, chiave));
CREATE TABLE IF NOT EXISTS hostinstid (
  instid INT NOT NULL AUTO_INCREMENT PRIMARY KEY, tabella VARCHAR(60) NOT NULL);

-- Host: companies, accounts, articles.
CREATE TABLE IF NOT EXISTS tabanaz (
  codditt VARCHAR(12) NOT NULL PRIMARY KEY, tb_azrags VARCHAR(80) NOT NULL DEFAULT '',
  tb_escomp SMALLINT NOT NULL DEFAULT 0, tb_azrags1 VARCHAR(50) NOT NULL DEFAULT '',
  tb_azrags2 VARCHAR(50) NOT NULL DEFAULT '', tb_azcap VARCHAR(10) NOT NULL DEFAULT '',
  tb_azcitta VARCHAR(50) NOT NULL DEFAULT '', tb_azindir VARCHAR(50) NOT NULL DEFAULT '');
INSERT IGNORE INTO tabanaz (codditt, tb_azrags, tb_escomp) VALUES ('PROVA', 'Cantina di prova', 2024);
CREATE TABLE IF NOT EXISTS anagra (
  codditt VARCHAR(12) NOT NULL, an_conto INT NOT NULL, an_descr1 VARCHAR(50) NOT NULL DEFAULT '',
  an_descr2 VARCHAR(50) NOT NULL DEFAULT '', an_tipo CHAR(1) NOT NULL DEFAULT 'C',
  PRIMARY KEY (codditt, an_conto));
CREATE TABLE IF NOT EXISTS artico (
  codditt VARCHAR(12) NOT NULL, ar_codart VARCHAR(50) NOT NULL, ar_descr VARCHAR(50) NOT NULL DEFAULT '',
  ar_hhgruppouva CHAR(1) NOT NULL DEFAULT '', ar_hhcoddopigp VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, ar_codart));

-- 009 containers.
CREATE TABLE IF NOT EXISTS tabhhcn (
  codditt VARCHAR(12) NOT NULL, tb_codhhcn SMALLINT NOT NULL, tb_deshhcn VARCHAR(30) NOT NULL DEFAULT '',
  tb_pezzi SMALLINT NOT NULL DEFAULT 0, tb_peso DECIMAL(18,3) NOT NULL DEFAULT 0,
  tb_codart VARCHAR(50) NOT NULL DEFAULT '', tb_scamag CHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, tb_codhhcn));

-- 007 vessels/autoclaves and their types (read by 003, 025 too).
CREATE TABLE IF NOT EXISTS tabhhva (
  codditt VARCHAR(12) NOT NULL, tb_codhhva SMALLINT NOT NULL, tb_deshhva VARCHAR(30) NOT NULL DEFAULT '',
  tb_capacita DECIMAL(12,3) NOT NULL DEFAULT 0, tb_pezzi INT NOT NULL DEFAULT 0,
  tb_tipovaso VARCHAR(10) NOT NULL DEFAULT '', tb_codicesian VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhva));
CREATE TABLE IF NOT EXISTS tabhhtv (
  codditt VARCHAR(12) NOT NULL, tb_codhhtv VARCHAR(10) NOT NULL, tb_deshhtv VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhtv));

-- 004 deliveries (movhhconf, shared with 001, 012, 013, 028 ...), vineyard plots, collection centres and
-- the work table of the delivered-quantity summaries (filled by 001 too).
CREATE TABLE IF NOT EXISTS movhhconf (
  codditt VARCHAR(12) NOT NULL, cu_anno SMALLINT NOT NULL, cu_numreg INT NOT NULL,
  cu_conto INT NOT NULL DEFAULT 0, cu_codart VARCHAR(50) NOT NULL DEFAULT '',
  cu_gradouva DECIMAL(18,2) NOT NULL DEFAULT 0, cu_qualitauva CHAR(1) NOT NULL DEFAULT '',
  cu_netto DECIMAL(18,3) NOT NULL DEFAULT 0, cu_datareg DATE NULL, cu_centro SMALLINT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, cu_anno, cu_numreg));
CREATE TABLE IF NOT EXISTS tabhhviso (
  codditt VARCHAR(12) NOT NULL, vs_conto INT NOT NULL, vs_progr INT NOT NULL,
  vs_codiceuva VARCHAR(50) NOT NULL DEFAULT '', vs_supvitata DECIMAL(18,4) NOT NULL DEFAULT 0,
  vs_supdoc DECIMAL(18,4) NOT NULL DEFAULT 0, vs_produttivo CHAR(1) NOT NULL DEFAULT 'S',
  PRIMARY KEY (codditt, vs_conto, vs_progr));
CREATE TABLE IF NOT EXISTS tabhhra (
  codditt VARCHAR(12) NOT NULL, tb_codhhra SMALLINT NOT NULL, tb_deshhra VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhra));
CREATE TABLE IF NOT EXISTS tthhkggr (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_riga INT NOT NULL,
  tt_conto INT NOT NULL DEFAULT 0, tt_codart VARCHAR(50) NOT NULL DEFAULT '',
  tt_grado DECIMAL(18,4) NOT NULL DEFAULT 0, tt_qualita CHAR(1) NOT NULL DEFAULT '',
  tt_descr1 VARCHAR(50) NOT NULL DEFAULT '', tt_descr2 VARCHAR(50) NOT NULL DEFAULT '',
  tt_desart VARCHAR(50) NOT NULL DEFAULT '', tt_netto DECIMAL(18,3) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, instid, tt_riga));

-- Host: sales agents, orders (header and lines; 023 counts the "R" orders' quantities).
CREATE TABLE IF NOT EXISTS tabcage (
  codditt VARCHAR(12) NOT NULL, tb_codcage SMALLINT NOT NULL, tb_descage VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcage));
CREATE TABLE IF NOT EXISTS testord (
  codditt VARCHAR(12) NOT NULL, td_tipork CHAR(1) NOT NULL, td_anno SMALLINT NOT NULL,
  td_serie VARCHAR(3) NOT NULL DEFAULT ' ', td_numord INT NOT NULL, td_conto INT NOT NULL DEFAULT 0,
  td_codagen SMALLINT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord));
CREATE TABLE IF NOT EXISTS movord (
  codditt VARCHAR(12) NOT NULL, mo_tipork CHAR(1) NOT NULL, mo_anno SMALLINT NOT NULL,
  mo_serie VARCHAR(3) NOT NULL DEFAULT ' ', mo_numord INT NOT NULL, mo_riga INT NOT NULL,
  mo_codart VARCHAR(50) NOT NULL DEFAULT '', mo_quant DECIMAL(18,3) NOT NULL DEFAULT 0, mo_datcons DATE NULL,
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga));

-- 023 quantity of an article assigned to an agent or a customer for a year (0: any year).
CREATE TABLE IF NOT EXISTS tabhhas (
  codditt VARCHAR(12) NOT NULL, tb_anno SMALLINT NOT NULL, tb_codhhar VARCHAR(50) NOT NULL,
  tb_deshhar VARCHAR(50) NOT NULL DEFAULT '', tb_codhhcage SMALLINT NOT NULL DEFAULT 0,
  tb_deshhcage VARCHAR(50) NOT NULL DEFAULT '', tb_codconto INT NOT NULL DEFAULT 0,
  tb_desconto VARCHAR(50) NOT NULL DEFAULT '', tb_qtaasse INT NOT NULL DEFAULT 0,
  tb_qtaord INT NOT NULL DEFAULT 0, tb_controllo CHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, tb_anno, tb_codhhar, tb_codhhcage, tb_codconto));

-- 019 sub-zones / administrative zones, 032 E-Bacchus codes (EU source), 034 operation codes (read by
-- 040 too), 039 traditional mentions: code grids of one template.
CREATE TABLE IF NOT EXISTS tabhhsz (
  codditt VARCHAR(12) NOT NULL, tb_codhhsz VARCHAR(30) NOT NULL, tb_deshhsz VARCHAR(200) NOT NULL DEFAULT '',
  tb_desvino VARCHAR(200) NOT NULL DEFAULT '', tb_tipozona VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhsz));
CREATE TABLE IF NOT EXISTS tabhheb (
  codditt VARCHAR(12) NOT NULL, tb_codhheb VARCHAR(30) NOT NULL, tb_deshheb VARCHAR(250) NOT NULL DEFAULT '',
  tb_paese VARCHAR(250) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhheb));
CREATE TABLE IF NOT EXISTS tabhhop (
  codditt VARCHAR(12) NOT NULL, tb_codhhop VARCHAR(30) NOT NULL, tb_deshhop VARCHAR(200) NOT NULL DEFAULT '',
  tb_catscarico VARCHAR(200) NOT NULL DEFAULT '', tb_catcarico VARCHAR(200) NOT NULL DEFAULT '',
  tb_ordine SMALLINT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codhhop));
CREATE TABLE IF NOT EXISTS tabhhmt (
  codditt VARCHAR(12) NOT NULL, tb_codhhmt VARCHAR(30) NOT NULL, tb_deshhmt VARCHAR(250) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhmt));

-- 033 customer notes.
CREATE TABLE IF NOT EXISTS hhnotec (
  codditt VARCHAR(12) NOT NULL, tb_conto INT NOT NULL DEFAULT 0, tb_desconto VARCHAR(50) NOT NULL DEFAULT '',
  tb_datanota DATETIME NULL, tb_testo VARCHAR(50) NOT NULL DEFAULT '');

-- 027 grape varieties, with their warehouse (host TABMAGA) and MAF register (TABHHRM).
CREATE TABLE IF NOT EXISTS tabmaga (
  codditt VARCHAR(12) NOT NULL, tb_codmaga SMALLINT NOT NULL, tb_desmaga VARCHAR(30) NOT NULL DEFAULT '',
  tb_hhcodiceicqrf VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codmaga));
CREATE TABLE IF NOT EXISTS tabhhrm (
  codditt VARCHAR(12) NOT NULL, tb_codhhrm SMALLINT NOT NULL, tb_deshhrm VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhrm));
CREATE TABLE IF NOT EXISTS tabhhvi (
  codditt VARCHAR(12) NOT NULL, tb_codhhvi SMALLINT NOT NULL, tb_deshhvi VARCHAR(30) NOT NULL DEFAULT '',
  tb_codmaga SMALLINT NOT NULL DEFAULT 0, tb_codrmaf SMALLINT NOT NULL DEFAULT 0,
  tb_descr2 VARCHAR(100) NOT NULL DEFAULT '', tb_codesteso VARCHAR(20) NOT NULL DEFAULT '',
  tb_obsoleto CHAR(1) NOT NULL DEFAULT 'N', tb_carper DECIMAL(18,3) NOT NULL DEFAULT 0,
  tb_scarper DECIMAL(18,3) NOT NULL DEFAULT 0, tb_carprog DECIMAL(18,3) NOT NULL DEFAULT 0,
  tb_scarprog DECIMAL(18,3) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codhhvi));

-- 008 empties movements (written by 016; mvv_flstdef "S" once printed in the final register) and
-- the register's work tables.
CREATE TABLE IF NOT EXISTS movhhvuo (
  mvv_progr INT NOT NULL AUTO_INCREMENT PRIMARY KEY, codditt VARCHAR(12) NOT NULL,
  mvv_datdoc DATETIME NOT NULL, mvv_conto INT NOT NULL DEFAULT 0, mvv_codart VARCHAR(50) NOT NULL DEFAULT '',
  mvv_tipo CHAR(1) NOT NULL DEFAULT '', mvv_quant INT NOT NULL DEFAULT 0,
  mvv_numfat INT NOT NULL DEFAULT 0, mvv_tiporkfat CHAR(1) NOT NULL DEFAULT '',
  mvv_annfat SMALLINT NOT NULL DEFAULT 0, mvv_alffat VARCHAR(10) NOT NULL DEFAULT '',
  mvv_flstdef CHAR(1) NOT NULL DEFAULT 'N');
CREATE TABLE IF NOT EXISTS tthhstvuo (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_riga INT NOT NULL DEFAULT 0, tt_datdoc DATETIME NULL,
  tt_conto INT NOT NULL DEFAULT 0, tt_descr VARCHAR(50) NOT NULL DEFAULT '', tt_codart VARCHAR(50) NOT NULL DEFAULT '',
  tt_desart VARCHAR(50) NOT NULL DEFAULT '', tt_tipo CHAR(1) NOT NULL DEFAULT '',
  tt_precedente INT NOT NULL DEFAULT 0, tt_consegnati INT NOT NULL DEFAULT 0, tt_resi INT NOT NULL DEFAULT 0,
  tt_saldo INT NOT NULL DEFAULT 0, tt_tipost VARCHAR(5) NOT NULL DEFAULT '', KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstvuor (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_codart VARCHAR(50) NOT NULL DEFAULT '',
  tt_desart VARCHAR(50) NOT NULL DEFAULT '', tt_precedente INT NOT NULL DEFAULT 0,
  tt_consegnati INT NOT NULL DEFAULT 0, tt_resi INT NOT NULL DEFAULT 0, tt_saldo INT NOT NULL DEFAULT 0,
  tt_tipost VARCHAR(5) NOT NULL DEFAULT '', KEY (instid));

-- 006 telematic ids (read by 003 too) with the product codes SIAN gives them.
CREATE TABLE IF NOT EXISTS tabhhit (
  codditt VARCHAR(12) NOT NULL, tb_codhhit VARCHAR(50) NOT NULL, tb_deshhit VARCHAR(200) NOT NULL DEFAULT '',
  tb_idinterno VARCHAR(50) NOT NULL DEFAULT '', tb_codprimario VARCHAR(20) NOT NULL DEFAULT '',
  tb_codsecondario VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhit));

-- 021 DOP/IGP names, by the registry's numeric code.
CREATE TABLE IF NOT EXISTS tabhhdi (
  codditt VARCHAR(12) NOT NULL, tb_codhhdi INT NOT NULL, tb_deshhdi VARCHAR(200) NOT NULL DEFAULT '',
  tb_codalt VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhdi));
-- A database made when the code was text takes the number; a text code has no place in it.
DELETE FROM tabhhdi WHERE tb_codhhdi NOT REGEXP '^[0-9]+$';
ALTER TABLE tabhhdi MODIFY tb_codhhdi INT NOT NULL;
-- 010 general data (read by 003, 006, 014, 021, 026): counters and dates of the registers, excise balances,
-- consignor, place of dispatch, guarantee, customs, SIAN credentials, the 18 document codes (TABHHTD);
-- the activation data of the host (actkey) and of this program (actkey15), by profile.
CREATE TABLE IF NOT EXISTS tabhhdibe (
  codditt VARCHAR(12) NOT NULL, tb_coddibe SMALLINT NOT NULL DEFAULT 1,
  tb_progcar BIGINT NOT NULL DEFAULT 0, tb_progacc BIGINT NOT NULL DEFAULT 0, tb_progdaa BIGINT NOT NULL DEFAULT 0,
  tb_numdaa BIGINT NOT NULL DEFAULT 0, tb_datadaa DATETIME NULL, tb_dataacc DATETIME NULL,
  tb_progregimb BIGINT NOT NULL DEFAULT 0, tb_progdataimb DATETIME NULL, tb_progregvuo BIGINT NOT NULL DEFAULT 0,
  tb_progdatavuo DATETIME NULL, tb_progregvinif BIGINT NOT NULL DEFAULT 0, tb_progdatavinif DATETIME NULL,
  tb_progregfrizzanti BIGINT NOT NULL DEFAULT 0, tb_progdatafrizzanti DATETIME NULL,
  tb_progregmcr BIGINT NOT NULL DEFAULT 0, tb_progdatamcr DATETIME NULL,
  tb_progregspumanti BIGINT NOT NULL DEFAULT 0, tb_progdataspumanti DATETIME NULL,
  tb_cauzione DECIMAL(18,2) NOT NULL DEFAULT 0, tb_saldo DECIMAL(18,2) NOT NULL DEFAULT 0,
  tb_saldoprecc DECIMAL(18,2) NOT NULL DEFAULT 0, tb_saldoprecs DECIMAL(18,2) NOT NULL DEFAULT 0,
  tb_saldoprec DECIMAL(18,2) NOT NULL DEFAULT 0,
  tb_codacc VARCHAR(18) NOT NULL DEFAULT '', tb_codfiscpariva VARCHAR(16) NOT NULL DEFAULT '',
  tb_tipodeposito VARCHAR(6) NOT NULL DEFAULT '', tb_speditoredenominazione VARCHAR(100) NOT NULL DEFAULT '',
  tb_speditoreindirizzo VARCHAR(65) NOT NULL DEFAULT '', tb_speditorenumerocivico VARCHAR(11) NOT NULL DEFAULT '',
  tb_speditorecap VARCHAR(10) NOT NULL DEFAULT '', tb_speditorelocalita VARCHAR(50) NOT NULL DEFAULT '',
  tb_ufficiodoganale VARCHAR(8) NOT NULL DEFAULT '', tb_sezionedoganale VARCHAR(6) NOT NULL DEFAULT '',
  tb_luogospedaccisa VARCHAR(18) NOT NULL DEFAULT '', tb_luogospeddenominazione VARCHAR(100) NOT NULL DEFAULT '',
  tb_luogospedindirizzo VARCHAR(65) NOT NULL DEFAULT '', tb_luogospednumerocivico VARCHAR(11) NOT NULL DEFAULT '',
  tb_luogospedcap VARCHAR(10) NOT NULL DEFAULT '', tb_luogospedlocalita VARCHAR(50) NOT NULL DEFAULT '',
  tb_speditorecontogaranzia VARCHAR(17) NOT NULL DEFAULT '', tb_tipologiagaranti VARCHAR(4) NOT NULL DEFAULT '',
  tb_speditoretipologiagaranzia VARCHAR(1) NOT NULL DEFAULT '', tb_tipoimballaggio VARCHAR(2) NOT NULL DEFAULT '',
  tb_progressivosede VARCHAR(3) NOT NULL DEFAULT '', tb_codiceua VARCHAR(4) NOT NULL DEFAULT '',
  tb_utentetelematico VARCHAR(20) NOT NULL DEFAULT '', tb_passwordkeystore VARCHAR(20) NOT NULL DEFAULT '',
  tb_passwordtelematico VARCHAR(20) NOT NULL DEFAULT '', tb_filecertificato VARCHAR(200) NOT NULL DEFAULT '',
  tb_cartelladestinazione VARCHAR(200) NOT NULL DEFAULT '',
  tb_cuaapersonafisica VARCHAR(30) NOT NULL DEFAULT '', tb_cuaapersonagiuridica VARCHAR(30) NOT NULL DEFAULT '',
  tb_utentews VARCHAR(30) NOT NULL DEFAULT '', tb_passwordws VARCHAR(30) NOT NULL DEFAULT '',
  tb_utentewstest VARCHAR(30) NOT NULL DEFAULT '', tb_passwordwstest VARCHAR(30) NOT NULL DEFAULT '',
  tb_ultaggdopigp DATETIME NULL, tb_codiceicqrf VARCHAR(20) NOT NULL DEFAULT '',
  tb_codfiem INT NOT NULL DEFAULT 0, tb_codfiri INT NOT NULL DEFAULT 0, tb_codddtem INT NOT NULL DEFAULT 0,
  tb_codddtri INT NOT NULL DEFAULT 0, tb_codcorem INT NOT NULL DEFAULT 0, tb_codnadem INT NOT NULL DEFAULT 0,
  tb_codnacem INT NOT NULL DEFAULT 0, tb_codnacri INT NOT NULL DEFAULT 0, tb_codcp INT NOT NULL DEFAULT 0,
  tb_codsp INT NOT NULL DEFAULT 0, tb_codnp INT NOT NULL DEFAULT 0, tb_codbmi INT NOT NULL DEFAULT 0,
  tb_codop INT NOT NULL DEFAULT 0, tb_codof INT NOT NULL DEFAULT 0, tb_codp INT NOT NULL DEFAULT 0,
  tb_codic INT NOT NULL DEFAULT 0, tb_codit INT NOT NULL DEFAULT 0, tb_codip INT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_coddibe));
CREATE TABLE IF NOT EXISTS tabhhtd (
  codditt VARCHAR(12) NOT NULL, tb_codhhtd INT NOT NULL, tb_deshhtd VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhtd));
CREATE TABLE IF NOT EXISTS actkey (
  re_profilo VARCHAR(30) NOT NULL, re_nomprop VARCHAR(50) NOT NULL, re_valprop VARCHAR(1000) NOT NULL DEFAULT '',
  PRIMARY KEY (re_profilo, re_nomprop));
CREATE TABLE IF NOT EXISTS actkey15 (
  re_profilo VARCHAR(30) NOT NULL, re_nomprop VARCHAR(50) NOT NULL, re_valprop VARCHAR(1000) NOT NULL DEFAULT '',
  PRIMARY KEY (re_profilo, re_nomprop));

-- 014 loading manifests (read by 005, 015, 038 through ZOOMTABHHDC).
CREATE TABLE IF NOT EXISTS tabhhdc (
  codditt VARCHAR(12) NOT NULL, tb_annodist SMALLINT NOT NULL, tb_coddist INT NOT NULL,
  tb_datadist DATETIME NULL, tb_datasped DATETIME NULL, tb_codvett INT NOT NULL DEFAULT 0,
  tb_commento VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_annodist, tb_coddist));
-- 014 options (BS15DICA/Opzioni): the flags read as booleans; the carrier files' options are empty (off).
INSERT IGNORE INTO hostsettings (prog, sezione, sottosez, chiave, valore) VALUES ('BS15DICA', 'Opzioni', '.', 'AnnoDistinta', '0'),
  ('BS15DICA', 'Opzioni', '.', 'ScriviLogDistinta', '0'), ('BS15DICA', 'Opzioni', '.', 'AggiornaVettoreSalvataggio', '0');
-- 014: the orders' carrier, delivery and manifest fields; customers' and destinations' delivery data;
-- carriers, tracking contacts, numberings (LegNuma/AggNuma), the picker's order numbers and the print tables.
ALTER TABLE testord ADD COLUMN IF NOT EXISTS td_datord DATETIME NULL, ADD COLUMN IF NOT EXISTS td_datcons DATETIME NULL,
  ADD COLUMN IF NOT EXISTS td_totlordo DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_totdoc DECIMAL(18,2) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_totomag DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_acuradi CHAR(1) NOT NULL DEFAULT 'M',
  ADD COLUMN IF NOT EXISTS td_vettor INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_totcoll DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_peso DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_pesonetto DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_flevas CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS td_coddest INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_codpaga SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_retail CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS td_sospeso CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS td_valuta SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_scorpo CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS td_hhprogdis INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_hhannodis SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_hhseqdis INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_hhtipoconstass VARCHAR(2) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS td_hhdataconstass DATETIME NULL,
  ADD COLUMN IF NOT EXISTS td_hhbancalirendere INT NOT NULL DEFAULT 0;
ALTER TABLE movord ADD COLUMN IF NOT EXISTS mo_colli DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_coleva DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_quaeva DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_note VARCHAR(255) NULL,
  ADD COLUMN IF NOT EXISTS mo_descr VARCHAR(80) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS mo_desint VARCHAR(80) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mo_flevapre CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS mo_codhhcn INT NOT NULL DEFAULT 0;
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_pesolor DECIMAL(18,3) NOT NULL DEFAULT 0;
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_indir VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_citta VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_cap VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_email VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_note VARCHAR(255) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_gcons CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhpreavviso VARCHAR(15) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhoramattino1 VARCHAR(4) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhoramattino2 VARCHAR(4) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhorapomeriggio1 VARCHAR(4) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhorapomeriggio2 VARCHAR(4) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhchiusolun CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhchiusomar CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhchiusomer CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhchiusogio CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhchiusoven CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhconsegnacantina CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhdisposizioni VARCHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhserviziaccessori VARCHAR(2) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhinviomailtracking CHAR(1) NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS destdiv (
  codditt VARCHAR(12) NOT NULL, dd_conto INT NOT NULL, dd_coddest INT NOT NULL, dd_nomdest VARCHAR(50) NOT NULL DEFAULT '',
  dd_inddest VARCHAR(50) NOT NULL DEFAULT '', dd_locdest VARCHAR(50) NOT NULL DEFAULT '', dd_capdest VARCHAR(10) NOT NULL DEFAULT '',
  dd_email VARCHAR(100) NOT NULL DEFAULT '', dd_hhpreavviso VARCHAR(15) NOT NULL DEFAULT '', dd_hhoramattino1 VARCHAR(4) NOT NULL DEFAULT '',
  dd_hhoramattino2 VARCHAR(4) NOT NULL DEFAULT '', dd_hhorapomeriggio1 VARCHAR(4) NOT NULL DEFAULT '',
  dd_hhorapomeriggio2 VARCHAR(4) NOT NULL DEFAULT '', dd_hhchiusolun CHAR(1) NOT NULL DEFAULT '', dd_hhchiusomar CHAR(1) NOT NULL DEFAULT '',
  dd_hhchiusomer CHAR(1) NOT NULL DEFAULT '', dd_hhchiusogio CHAR(1) NOT NULL DEFAULT '', dd_hhchiusoven CHAR(1) NOT NULL DEFAULT '',
  dd_hhconsegnacantina CHAR(1) NOT NULL DEFAULT '', dd_hhdisposizioni VARCHAR(1) NOT NULL DEFAULT '',
  dd_hhserviziaccessori VARCHAR(2) NOT NULL DEFAULT '', dd_hhinviomailtracking CHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, dd_conto, dd_coddest));
CREATE TABLE IF NOT EXISTS organig (
  codditt VARCHAR(12) NOT NULL, og_conto INT NOT NULL, og_coddest INT NOT NULL DEFAULT 0, og_tipork CHAR(1) NOT NULL DEFAULT 'I',
  og_codruaz VARCHAR(4) NOT NULL DEFAULT '', og_email VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, og_conto, og_coddest, og_tipork, og_codruaz));
CREATE TABLE IF NOT EXISTS tabvett (
  codditt VARCHAR(12) NOT NULL, tb_codvett INT NOT NULL, tb_desvett VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codvett));
CREATE TABLE IF NOT EXISTS tabnuma (
  codditt VARCHAR(12) NOT NULL, tb_numtipo VARCHAR(3) NOT NULL, tb_numserie VARCHAR(10) NOT NULL, tb_numcodl INT NOT NULL,
  tb_numval INT NOT NULL DEFAULT 0, PRIMARY KEY (codditt, tb_numtipo, tb_numserie, tb_numcodl));
CREATE TABLE IF NOT EXISTS ttoltomo (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_olprogr INT NOT NULL, tt_motipork CHAR(1) NOT NULL DEFAULT 'R',
  tt_moanno SMALLINT NOT NULL DEFAULT 0, tt_moserie VARCHAR(3) NOT NULL DEFAULT ' ', tt_monumord INT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, instid, tt_olprogr), KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstdisc (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_conto INT NOT NULL DEFAULT 0, tt_tipork CHAR(1) NOT NULL DEFAULT '',
  tt_anno SMALLINT NOT NULL DEFAULT 0, tt_serie VARCHAR(3) NOT NULL DEFAULT '', tt_datdoc DATETIME NULL, tt_numdoc INT NOT NULL DEFAULT 0,
  tt_acuradi CHAR(1) NOT NULL DEFAULT '', tt_vettor INT NOT NULL DEFAULT 0, tt_sequenza INT NOT NULL DEFAULT 0, KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstimb (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_codhhcn INT NOT NULL, tt_colli DECIMAL(18,3) NOT NULL DEFAULT 0, KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstvini (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_codhhar VARCHAR(50) NOT NULL, tt_qta DECIMAL(18,3) NOT NULL DEFAULT 0, KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstetic (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_tipork CHAR(1) NOT NULL DEFAULT '', tt_anno SMALLINT NOT NULL DEFAULT 0,
  tt_serie VARCHAR(3) NOT NULL DEFAULT '', tt_numdoc INT NOT NULL DEFAULT 0, tt_codart VARCHAR(50) NOT NULL DEFAULT '',
  tt_desart VARCHAR(80) NOT NULL DEFAULT '', tt_codhhcn INT NOT NULL DEFAULT 0, tt_coddest INT NOT NULL DEFAULT 0,
  tt_conto INT NOT NULL DEFAULT 0, tt_etichetta INT NOT NULL DEFAULT 0, KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstmiste (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_codart VARCHAR(50) NOT NULL DEFAULT '', tt_colli DECIMAL(18,3) NOT NULL DEFAULT 0,
  tt_qta DECIMAL(18,3) NOT NULL DEFAULT 0, tt_peso DECIMAL(18,3) NOT NULL DEFAULT 0, tt_mista VARCHAR(255) NOT NULL DEFAULT '',
  tt_codcn INT NOT NULL DEFAULT 0, tt_acuradi CHAR(1) NOT NULL DEFAULT '', tt_vettor INT NOT NULL DEFAULT 0,
  tt_numconf INT NOT NULL DEFAULT 0, tt_confronto VARCHAR(4000) NOT NULL DEFAULT '', KEY (instid));
CREATE TABLE IF NOT EXISTS tthhstconf (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tt_confronto VARCHAR(4000) NOT NULL DEFAULT '', KEY (instid));

-- 017 article duplication: the articles' texts, unit, bill of materials and vintage; the bills of
-- materials (DISTBAS) and their lines (MOVDIS: component and quantity).
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_desint VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_unmis VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_coddb VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhannata SMALLINT NOT NULL DEFAULT 0;
CREATE TABLE IF NOT EXISTS distbas (
  codditt VARCHAR(12) NOT NULL, db_coddb VARCHAR(50) NOT NULL,
  PRIMARY KEY (codditt, db_coddb));
CREATE TABLE IF NOT EXISTS movdis (
  codditt VARCHAR(12) NOT NULL, md_coddb VARCHAR(50) NOT NULL, md_riga INT NOT NULL,
  md_codfigli VARCHAR(50) NOT NULL DEFAULT '', md_quant DECIMAL(18,3) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, md_coddb, md_riga));

-- Host documents, written and read by the document entity stand-in CLEVEBOLL (parts 001, 013,
-- 016, 025, 028 ...): headers TESTMAG (et_* as tm_*), rows MOVMAG (ec_* as mm_*); units of measure TABUMIS.
CREATE TABLE IF NOT EXISTS testmag (
  codditt VARCHAR(12) NOT NULL, tm_tipork CHAR(1) NOT NULL, tm_anno SMALLINT NOT NULL,
  tm_serie VARCHAR(3) NOT NULL DEFAULT ' ', tm_numdoc INT NOT NULL,
  tm_conto INT NOT NULL DEFAULT 0, tm_coddest INT NOT NULL DEFAULT 0, tm_vettor INT NOT NULL DEFAULT 0,
  tm_tipobf SMALLINT NOT NULL DEFAULT 0, tm_causale SMALLINT NOT NULL DEFAULT 0, tm_causcap SMALLINT NOT NULL DEFAULT 0,
  tm_magaz SMALLINT NOT NULL DEFAULT 0, tm_magimp SMALLINT NOT NULL DEFAULT 0,
  tm_datdoc DATETIME NULL, tm_dtiniz DATETIME NULL, tm_oriniz VARCHAR(5) NOT NULL DEFAULT '',
  tm_ultagg DATETIME NULL, tm_opnome VARCHAR(30) NOT NULL DEFAULT '',
  tm_numpar INT NOT NULL DEFAULT 0, tm_annpar SMALLINT NOT NULL DEFAULT 0, tm_alfpar VARCHAR(3) NOT NULL DEFAULT '',
  tm_datpar DATETIME NULL, tm_annotco SMALLINT NOT NULL DEFAULT 0, tm_codstag SMALLINT NOT NULL DEFAULT 0,
  tm_valuta SMALLINT NOT NULL DEFAULT 0, tm_listino SMALLINT NOT NULL DEFAULT 0, tm_scorpo CHAR(1) NOT NULL DEFAULT 'N',
  tm_flfatt CHAR(1) NOT NULL DEFAULT 'N', tm_proforma CHAR(1) NOT NULL DEFAULT 'N',
  tm_note VARCHAR(255) NOT NULL DEFAULT '', tm_riferim VARCHAR(50) NOT NULL DEFAULT '',
  tm_pesonetto DECIMAL(18,3) NOT NULL DEFAULT 0, tm_totmerce DECIMAL(18,2) NOT NULL DEFAULT 0,
  tm_imponib_1 DECIMAL(18,2) NOT NULL DEFAULT 0, tm_imposta_1 DECIMAL(18,2) NOT NULL DEFAULT 0,
  tm_totdoc DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc));
CREATE TABLE IF NOT EXISTS movmag (
  codditt VARCHAR(12) NOT NULL, mm_tipork CHAR(1) NOT NULL, mm_anno SMALLINT NOT NULL,
  mm_serie VARCHAR(3) NOT NULL DEFAULT ' ', mm_numdoc INT NOT NULL, mm_riga INT NOT NULL,
  mm_magaz SMALLINT NOT NULL DEFAULT 0, mm_magaz2 SMALLINT NOT NULL DEFAULT 0, mm_causale SMALLINT NOT NULL DEFAULT 0,
  mm_codart VARCHAR(50) NOT NULL DEFAULT '', mm_descr VARCHAR(80) NOT NULL DEFAULT '', mm_fase SMALLINT NOT NULL DEFAULT 0,
  mm_unmis VARCHAR(3) NOT NULL DEFAULT '', mm_ump VARCHAR(3) NOT NULL DEFAULT '',
  mm_quant DECIMAL(18,3) NOT NULL DEFAULT 0, mm_colli DECIMAL(18,3) NOT NULL DEFAULT 0,
  mm_prezzo DECIMAL(18,5) NOT NULL DEFAULT 0, mm_valore DECIMAL(18,2) NOT NULL DEFAULT 0,
  mm_codiva SMALLINT NOT NULL DEFAULT 0, mm_controp INT NOT NULL DEFAULT 0, mm_lotto INT NOT NULL DEFAULT 0,
  mm_ubicaz VARCHAR(18) NOT NULL DEFAULT '', mm_commeca INT NOT NULL DEFAULT 0,
  mm_flprznet CHAR(1) NOT NULL DEFAULT 'N', mm_umprz CHAR(1) NOT NULL DEFAULT 'N',
  mm_misura1 DECIMAL(18,3) NOT NULL DEFAULT 0, mm_misura2 DECIMAL(18,3) NOT NULL DEFAULT 0,
  mm_misura3 DECIMAL(18,3) NOT NULL DEFAULT 0, mm_note VARCHAR(255) NOT NULL DEFAULT '',
  mm_prriga INT NOT NULL DEFAULT 0, mm_codnomc VARCHAR(20) NOT NULL DEFAULT '',
  mm_hhmassavol DECIMAL(18,3) NOT NULL DEFAULT 0, mm_hhdensita DECIMAL(18,5) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga));
CREATE TABLE IF NOT EXISTS tabumis (
  tb_codumis VARCHAR(3) NOT NULL PRIMARY KEY, tb_desumis VARCHAR(30) NOT NULL DEFAULT '');
INSERT IGNORE INTO tabumis (tb_codumis, tb_desumis) VALUES ('KG', 'Chilogrammi'), ('LT', 'Litri'), ('NR', 'Numero');

-- 022 excise rates per foreign state and validity start (4 x 17 rates), on the host's states TABSTAT.
CREATE TABLE IF NOT EXISTS tabstat (
  tb_codstat VARCHAR(3) NOT NULL PRIMARY KEY, tb_desstat VARCHAR(40) NOT NULL DEFAULT '');
INSERT IGNORE INTO tabstat (tb_codstat, tb_desstat) VALUES ('AT', 'Austria'), ('BE', 'Belgio'), ('DE', 'Germania'),
  ('ES', 'Spagna'), ('FR', 'Francia'), ('NL', 'Paesi Bassi');
CREATE TABLE IF NOT EXISTS tabhhal (
  codditt VARCHAR(12) NOT NULL, tb_codstat VARCHAR(3) NOT NULL, tb_iniz DATETIME NOT NULL, tb_fine DATETIME NULL,
  tb_alvt DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt1 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt2 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt3 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt4 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt5 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt6 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt7 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt8 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt9 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt10 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt11 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt12 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt13 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt14 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvt15 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvt16 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs1 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs2 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs3 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs4 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs5 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs6 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs7 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs8 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs9 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs10 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs11 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs12 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs13 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs14 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alvs15 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alvs16 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet1 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet2 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet3 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet4 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet5 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet6 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet7 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet8 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet9 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet10 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet11 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet12 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet13 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet14 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alet15 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alet16 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi1 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi2 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi3 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi4 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi5 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi6 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi7 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi8 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi9 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi10 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi11 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi12 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi13 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi14 DECIMAL(18,4) NOT NULL DEFAULT 0,
  tb_alpi15 DECIMAL(18,4) NOT NULL DEFAULT 0, tb_alpi16 DECIMAL(18,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codstat, tb_iniz));

-- 029 the documents' DRAFT, D.A. and CMR numbers (written by 030 and 031), shown on the customer credit form.
ALTER TABLE testmag ADD COLUMN IF NOT EXISTS tm_hhdaa VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhDA VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhCMRNumero VARCHAR(50) NOT NULL DEFAULT '';

-- 005 the DOP/IGP zoom (ZOOMDOPIGP) paints each row with its colour (an ARGB number; 0: none).
ALTER TABLE tabhhdi ADD COLUMN IF NOT EXISTS backcolor_row INT NOT NULL DEFAULT 0;

-- 024 grower register: the members' data (TABHHSOCI, on the supplier accounts of ANAGRA) and their
-- vineyard plots (TABHHVISO, read by 001, 004, 013, 028 too); the grapes' DOC yield (ar_hhresa, kg per
-- hectare); the host's VAT codes (TABCIVA) and municipalities by ISTAT code (COMUNI).
CREATE TABLE IF NOT EXISTS tabhhsoci (
  codditt VARCHAR(12) NOT NULL, an_conto INT NOT NULL, an_sesso VARCHAR(1) NOT NULL DEFAULT ' ',
  an_sottoconto VARCHAR(20) NOT NULL DEFAULT '', an_cittanasc VARCHAR(28) NOT NULL DEFAULT '',
  an_provnasc VARCHAR(2) NOT NULL DEFAULT '', an_datnasc DATE NULL, an_datammissione DATE NULL,
  an_datvar DATE NULL, an_scadreimpianto DATE NULL, an_pivaver CHAR(1) NOT NULL DEFAULT 'S',
  an_codselez VARCHAR(5) NOT NULL DEFAULT 'CONF', an_capsoc DECIMAL(18,2) NOT NULL DEFAULT 0,
  an_quotaanno DECIMAL(18,2) NOT NULL DEFAULT 0, an_codiva SMALLINT NOT NULL DEFAULT 0,
  an_fattauto CHAR(1) NOT NULL DEFAULT 'F', an_assegno CHAR(1) NOT NULL DEFAULT 'S',
  an_conftot CHAR(1) NOT NULL DEFAULT 'P', an_premi CHAR(1) NOT NULL DEFAULT 'S', an_penali CHAR(1) NOT NULL DEFAULT 'S',
  an_sottoscr DECIMAL(18,2) NOT NULL DEFAULT 0, an_maxsottoscr DECIMAL(18,2) NOT NULL DEFAULT 0,
  an_suptot DECIMAL(18,2) NOT NULL DEFAULT 0, an_suppar DECIMAL(18,2) NOT NULL DEFAULT 0,
  an_supreimpianto DECIMAL(18,2) NOT NULL DEFAULT 0, an_tipoconf CHAR(1) NOT NULL DEFAULT 'P',
  an_prsez VARCHAR(10) NOT NULL DEFAULT '', an_autofat VARCHAR(1) NOT NULL DEFAULT '',
  an_note1 VARCHAR(80) NOT NULL DEFAULT '', an_note2 VARCHAR(80) NOT NULL DEFAULT '',
  an_note3 VARCHAR(80) NOT NULL DEFAULT '', an_note4 VARCHAR(80) NOT NULL DEFAULT '',
  an_note5 VARCHAR(80) NOT NULL DEFAULT '', an_tipcon CHAR(1) NOT NULL DEFAULT 'A', an_tipsup CHAR(1) NOT NULL DEFAULT 'P',
  an_perc1 DECIMAL(6,2) NOT NULL DEFAULT 0, an_perc2 DECIMAL(6,2) NOT NULL DEFAULT 0,
  an_cciaa VARCHAR(30) NOT NULL DEFAULT '', an_rappresentante INT NOT NULL DEFAULT 0,
  an_codfistitolare1 VARCHAR(16) NOT NULL DEFAULT '', an_codfistitolare2 VARCHAR(16) NOT NULL DEFAULT '',
  an_parivatitolare1 VARCHAR(16) NOT NULL DEFAULT '', an_parivatitolare2 VARCHAR(16) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, an_conto));
ALTER TABLE tabhhviso ADD COLUMN IF NOT EXISTS vs_comune VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_istat VARCHAR(6) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_foglio VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_mappale VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_suptotale DECIMAL(18,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_proprio CHAR(1) NOT NULL DEFAULT 'S', ADD COLUMN IF NOT EXISTS vs_vigneto VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_annoimpianto SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_matricoladoc VARCHAR(15) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_codiceuva1 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_codiceuva2 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_codiceuva3 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_codiceuva4 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_codiceuva5 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_qlidoc DECIMAL(18,2) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_qlidoc1 DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_qlidoc2 DECIMAL(18,2) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_qlidoc3 DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_qlidoc4 DECIMAL(18,2) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_qlidoc5 DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_clone VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_clone2 VARCHAR(30) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_clone3 VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_clone4 VARCHAR(30) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_clone5 VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_pclone SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_pclone2 SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_pclone3 SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_pclone4 SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS vs_pclone5 SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_innesto VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_tessitura CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_ph CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_carbonati CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_sesto VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_ceppi INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS vs_allevamento VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS vs_esposizione VARCHAR(2) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS vs_qualita CHAR(1) NOT NULL DEFAULT '';
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_hhresa DECIMAL(18,2) NOT NULL DEFAULT 0;
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_prov VARCHAR(2) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_telef VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_cell VARCHAR(30) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_faxtlx VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_tpsogiva CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS an_omocodice CHAR(1) NOT NULL DEFAULT 'N';
CREATE TABLE IF NOT EXISTS tabciva (
  tb_codciva SMALLINT NOT NULL PRIMARY KEY, tb_desciva VARCHAR(40) NOT NULL DEFAULT '');
CREATE TABLE IF NOT EXISTS comuni (
  co_codistat VARCHAR(6) NOT NULL PRIMARY KEY, co_denom VARCHAR(50) NOT NULL DEFAULT '');

-- 018 excise, EAD and carrier data of the customers (anagra) and their destinations (destdiv).
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_codanag INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS an_hhaccisa VARCHAR(30) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhaccisa2 VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhaccisaver CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS an_hhaccisaver2 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS an_hhaccisadata DATETIME NULL, ADD COLUMN IF NOT EXISTS an_hhaccisadata2 DATETIME NULL,
  ADD COLUMN IF NOT EXISTS an_hhflpromo CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS an_hhpromoini DATETIME NULL,
  ADD COLUMN IF NOT EXISTS an_hhpromofin DATETIME NULL, ADD COLUMN IF NOT EXISTS an_hhtipodestinazione VARCHAR(1) NOT NULL DEFAULT '0',
  ADD COLUMN IF NOT EXISTS an_hhtipomessaggio VARCHAR(1) NOT NULL DEFAULT '0',
  ADD COLUMN IF NOT EXISTS an_hhcertificatoesenzione VARCHAR(255) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhufficiodestinazione VARCHAR(8) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_hhdestinead INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS an_hhluogodestead INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS an_hhstatoaccisa VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_hhtipoconstass VARCHAR(2) NOT NULL DEFAULT '';
ALTER TABLE destdiv ADD COLUMN IF NOT EXISTS dd_hhaccisa VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS dd_hhaccisaver CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS dd_hhaccisadata DATETIME NULL,
  ADD COLUMN IF NOT EXISTS dd_hhtipoconstass VARCHAR(2) NOT NULL DEFAULT '';

-- 030 documents built from DDTs (host program FRMVEFDIN, override CLFVEFDIN): the header fields the override
-- carries over, the customer's container mode, the header extension TESTMAGC with 60 container slots (MyISAM:
-- its 360 columns pass InnoDB's row size), and the
-- host stand-in's price table for CLELBMENU.CercaCondCommerciali (a customer's own price wins over its list's).
ALTER TABLE testmag ADD COLUMN IF NOT EXISTS tm_contodest INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS tm_codcli INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS tm_codhhtd VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhstaracc VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tm_hhevasione VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhDAMezzo VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tm_hhDATarga VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhDACond VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tm_hhDAIndir VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tm_hhCMRMotrice VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tm_hhCMRRimorchio VARCHAR(50) NOT NULL DEFAULT '';
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_vuoti CHAR(1) NOT NULL DEFAULT 'N';
CREATE TABLE IF NOT EXISTS testmagc (
  codditt VARCHAR(12) NOT NULL, tm_tipork CHAR(1) NOT NULL, tm_anno SMALLINT NOT NULL,
  tm_serie VARCHAR(3) NOT NULL DEFAULT ' ', tm_numdoc INT NOT NULL,
  PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc)) ENGINE=MyISAM;
DELIMITER //
FOR i IN 1 .. 60 DO
  EXECUTE IMMEDIATE CONCAT('ALTER TABLE testmagc ADD COLUMN IF NOT EXISTS tm_hhvuoto', i, ' VARCHAR(50) NOT NULL DEFAULT '''',',
    ' ADD COLUMN IF NOT EXISTS tm_hhdesvuoto', i, ' VARCHAR(80) NOT NULL DEFAULT '''',',
    ' ADD COLUMN IF NOT EXISTS tm_hhprzvuoto', i, ' DECIMAL(18,4) NOT NULL DEFAULT 0,',
    ' ADD COLUMN IF NOT EXISTS tm_hhprecvuoto', i, ' DECIMAL(18,3) NOT NULL DEFAULT 0,',
    ' ADD COLUMN IF NOT EXISTS tm_hhconsvuoto', i, ' DECIMAL(18,3) NOT NULL DEFAULT 0,',
    ' ADD COLUMN IF NOT EXISTS tm_hhresovuoto', i, ' DECIMAL(18,3) NOT NULL DEFAULT 0');
END FOR //
DELIMITER ;
CREATE TABLE IF NOT EXISTS hostprezzi (
  codditt VARCHAR(12) NOT NULL, codart VARCHAR(50) NOT NULL, listino SMALLINT NOT NULL DEFAULT 0, conto INT NOT NULL DEFAULT 0,
  prezzo DECIMAL(18,4) NOT NULL DEFAULT 0, sconto1 DECIMAL(9,4) NOT NULL DEFAULT 0, sconto2 DECIMAL(9,4) NOT NULL DEFAULT 0,
  sconto3 DECIMAL(9,4) NOT NULL DEFAULT 0, PRIMARY KEY (codditt, codart, listino, conto));

-- 028 deliveries (FRM15CONF, read by 013 too): weights, grade, notes (SOSPESO/SUPERO), lot and the load
-- document made from them (cu_rif*), numbered per year and centre; the grapes' minimum grade, surplus grape,
-- lots and accounts; the members' payment code; the delivery parameters per grape (TABHHPAMC); the host's
-- document types (TABTPBF, with their warehouse), warehouses' account, sales accounts (TABCOVE) and lots.
ALTER TABLE movhhconf ADD COLUMN IF NOT EXISTS cu_lordo DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS cu_tara DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS cu_note VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS cu_flagcontolavoro CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS cu_vinificato CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS cu_tipodoc CHAR(1) NOT NULL DEFAULT 'B', ADD COLUMN IF NOT EXISTS cu_numdoc INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS cu_datadoc DATE NULL, ADD COLUMN IF NOT EXISTS cu_unmis VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS cu_lotto INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS cu_riftipork CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS cu_rifanno SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS cu_rifserie VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS cu_rifnumdoc INT NOT NULL DEFAULT 0;
ALTER TABLE movhhconf DROP PRIMARY KEY, ADD PRIMARY KEY (codditt, cu_anno, cu_centro, cu_numreg);
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_hhgradomin DECIMAL(18,2) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_hhartsupero VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhpercsupdoc SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_geslotti CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ar_codtlox SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_gesubic CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ar_controa INT NOT NULL DEFAULT 0;
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_codpag SMALLINT NOT NULL DEFAULT 0;
ALTER TABLE tabmaga ADD COLUMN IF NOT EXISTS tb_magconto INT NOT NULL DEFAULT 0;
CREATE TABLE IF NOT EXISTS tabhhpamc (
  codditt VARCHAR(12) NOT NULL, pmc_codart VARCHAR(50) NOT NULL, pmc_tipobf SMALLINT NOT NULL DEFAULT 0,
  pmc_acquisto SMALLINT NOT NULL DEFAULT 0, PRIMARY KEY (codditt, pmc_codart));
CREATE TABLE IF NOT EXISTS tabtpbf (
  codditt VARCHAR(12) NOT NULL, tb_codtpbf SMALLINT NOT NULL, tb_destpbf VARCHAR(30) NOT NULL DEFAULT '',
  tb_tmagazz SMALLINT NOT NULL DEFAULT 0, PRIMARY KEY (codditt, tb_codtpbf));
CREATE TABLE IF NOT EXISTS tabcove (
  codditt VARCHAR(12) NOT NULL, tb_codcove INT NOT NULL, tb_descove VARCHAR(40) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcove));
CREATE TABLE IF NOT EXISTS analotti (
  codditt VARCHAR(12) NOT NULL, alo_codart VARCHAR(50) NOT NULL, alo_lotto INT NOT NULL,
  alo_lottox VARCHAR(50) NOT NULL DEFAULT '', alo_datcrea DATETIME NULL, alo_conto INT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, alo_codart, alo_lotto));

-- 040 the document types' telematic operation (TABHHOP; read by 003) and empties handling (N/I/D; read by
-- 016), and their line set-up (TABHHTPBF) with its causale (host TABCAUM) and category (TABHHCT).
ALTER TABLE tabtpbf ADD COLUMN IF NOT EXISTS tb_hhcodope VARCHAR(30) NOT NULL DEFAULT ' ',
  ADD COLUMN IF NOT EXISTS tb_hhgestvuoti CHAR(1) NOT NULL DEFAULT 'N';
CREATE TABLE IF NOT EXISTS tabhhtpbf (
  codditt VARCHAR(12) NOT NULL, tbf_codtpbf SMALLINT NOT NULL, tbf_progr SMALLINT NOT NULL,
  tbf_descr VARCHAR(50) NOT NULL DEFAULT '', tbf_codcaum SMALLINT NOT NULL DEFAULT 0,
  tbf_elehhct VARCHAR(50) NOT NULL DEFAULT '', tbf_codhhct VARCHAR(30) NOT NULL DEFAULT '',
  tbf_codhhsf VARCHAR(1) NOT NULL DEFAULT '', tbf_tipoop SMALLINT NOT NULL DEFAULT 0,
  tbf_opzionale CHAR(1) NOT NULL DEFAULT 'N', tbf_vasca CHAR(1) NOT NULL DEFAULT 'N', tbf_calcolo CHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, tbf_codtpbf, tbf_progr));
CREATE TABLE IF NOT EXISTS tabcaum (
  codditt VARCHAR(12) NOT NULL, tb_codcaum SMALLINT NOT NULL, tb_descaum VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codcaum));
CREATE TABLE IF NOT EXISTS tabhhct (
  codditt VARCHAR(12) NOT NULL, tb_codhhct VARCHAR(30) NOT NULL, tb_deshhct VARCHAR(250) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhct));

-- 016 container returns on a document: the document's container balances (SALHHVUO, the balance net of the
-- returns recorded) and the movements' document key (MOVHHVUO; a return is a row of type R).
CREATE TABLE IF NOT EXISTS salhhvuo (
  codditt VARCHAR(12) NOT NULL, sv_tipork CHAR(1) NOT NULL, sv_anno SMALLINT NOT NULL, sv_serie VARCHAR(3) NOT NULL DEFAULT ' ',
  sv_numdoc INT NOT NULL, sv_codart VARCHAR(50) NOT NULL, sv_precedente INT NOT NULL DEFAULT 0, sv_reso INT NOT NULL DEFAULT 0,
  sv_saldo INT NOT NULL DEFAULT 0, sv_prezzo DECIMAL(18,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, sv_tipork, sv_anno, sv_serie, sv_numdoc, sv_codart));
ALTER TABLE movhhvuo ADD COLUMN IF NOT EXISTS mvv_tipork CHAR(1) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mvv_anno SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mvv_serie VARCHAR(3) NOT NULL DEFAULT ' ',
  ADD COLUMN IF NOT EXISTS mvv_numdoc INT NOT NULL DEFAULT 0;
ALTER TABLE movmag ADD COLUMN IF NOT EXISTS mm_stasino CHAR(1) NOT NULL DEFAULT 'S';

-- 014: the order a delivery document's row comes from (movmag is created above).
ALTER TABLE movmag ADD COLUMN IF NOT EXISTS mm_ortipo CHAR(1) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS mm_oranno SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mm_orserie VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS mm_ornum INT NOT NULL DEFAULT 0;

-- 031 pick notes (type W: TESTPRB headers, MOVPRB rows) turned into documents by the host program FRMVEGNBF,
-- with the header and row fields the override CLFVEGNBF carries over (written to TESTMAG/MOVMAG).
CREATE TABLE IF NOT EXISTS testprb (
  codditt VARCHAR(12) NOT NULL, tm_tipork CHAR(1) NOT NULL DEFAULT 'W', tm_anno SMALLINT NOT NULL,
  tm_serie VARCHAR(3) NOT NULL DEFAULT ' ', tm_numdoc INT NOT NULL, tm_conto INT NOT NULL DEFAULT 0,
  tm_datdoc DATETIME NULL, tm_flevas CHAR(1) NOT NULL DEFAULT 'N', tm_codhhtd VARCHAR(10) NOT NULL DEFAULT '',
  tm_hhdaa VARCHAR(50) NOT NULL DEFAULT '', tm_hhstaracc VARCHAR(50) NOT NULL DEFAULT '', tm_hhevasione VARCHAR(50) NOT NULL DEFAULT '',
  tm_hhDA VARCHAR(50) NOT NULL DEFAULT '', tm_hhDAMezzo VARCHAR(50) NOT NULL DEFAULT '', tm_hhDATarga VARCHAR(50) NOT NULL DEFAULT '',
  tm_hhDACond VARCHAR(50) NOT NULL DEFAULT '', tm_hhDAIndir VARCHAR(100) NOT NULL DEFAULT '', tm_hhCMRNumero VARCHAR(50) NOT NULL DEFAULT '',
  tm_hhCMRMotrice VARCHAR(50) NOT NULL DEFAULT '', tm_hhCMRRimorchio VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc));
CREATE TABLE IF NOT EXISTS movprb (
  codditt VARCHAR(12) NOT NULL, mm_tipork CHAR(1) NOT NULL DEFAULT 'W', mm_anno SMALLINT NOT NULL,
  mm_serie VARCHAR(3) NOT NULL DEFAULT ' ', mm_numdoc INT NOT NULL, mm_riga INT NOT NULL,
  mm_codart VARCHAR(50) NOT NULL DEFAULT '', mm_descr VARCHAR(80) NOT NULL DEFAULT '', mm_unmis VARCHAR(3) NOT NULL DEFAULT '',
  mm_quant DECIMAL(18,3) NOT NULL DEFAULT 0, mm_prezzo DECIMAL(18,4) NOT NULL DEFAULT 0, mm_codhhcn INT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga));
ALTER TABLE movprb ADD COLUMN IF NOT EXISTS mm_codhhcn INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mm_hhdescont VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhdisbase VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmaf VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcalo VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarimb VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhvasca VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcapacita VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmaf2 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcuvee VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarfriz VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarspum VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmcr VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhnatcolli VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhmanip VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhzonavit VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhparmcr VARCHAR(50) NOT NULL DEFAULT '';
ALTER TABLE movmag ADD COLUMN IF NOT EXISTS mm_codhhcn INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mm_hhdescont VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhdisbase VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmaf VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcalo VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarimb VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhvasca VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcapacita VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmaf2 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhcuvee VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarfriz VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarspum VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhstarmcr VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhnatcolli VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhmanip VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhzonavit VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhparmcr VARCHAR(50) NOT NULL DEFAULT '';

-- 037 cellar-movement parameters per grape article (TABHHPAMC, created in 028's section): each stage's
-- article, reasons (TABCAUM), days, percentage, density and update flags.
ALTER TABLE tabhhpamc
  ADD COLUMN IF NOT EXISTS pmc_pigiatocod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_mostokgcod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_graspicod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_vinacciacod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_feccia1cod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_feccia2cod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_mostocod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_vinocod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_vinofercod VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS pmc_pigiatura SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_pigiatocausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_pigiatocausalecar SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_mostokgcausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_mostokgcausalecar SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_graspicausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinacciacausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia1causale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia2causale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_mostocausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_mostocausalecar SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinocausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinofercausale SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinofercausalecar SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_tipobfpigiatura SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_tipobfsfecciatura SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_tipobfsvinatura SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_tipobfproduzione SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_graspigiorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinacciagiorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia1giorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia2giorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_mostogiorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinogiorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinofergiorni SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_graspiperc DECIMAL(18,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_vinacciaperc DECIMAL(18,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia1perc DECIMAL(18,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_feccia2perc DECIMAL(18,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS pmc_massavol DECIMAL(18,5) NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS pmc_massavolmpf DECIMAL(18,5) NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS pmc_aggmassavol VARCHAR(5) NOT NULL DEFAULT 'False',
  ADD COLUMN IF NOT EXISTS pmc_aggmassavolmpf VARCHAR(5) NOT NULL DEFAULT 'False',
  ADD COLUMN IF NOT EXISTS pmc_aggvasca VARCHAR(5) NOT NULL DEFAULT 'False',
  ADD COLUMN IF NOT EXISTS pmc_aggvascampf VARCHAR(5) NOT NULL DEFAULT 'False';

-- 035 the document's "Bolli" amount, which holds the containers' deposit when it is charged as an expense.
ALTER TABLE testmag ADD COLUMN IF NOT EXISTS tm_bolli DECIMAL(18,2) NOT NULL DEFAULT 0;

-- 025 excise register (FRM15ACTL): the movements' keys KEYMAG (warehouse, causale) and the causale's stock
-- sign; the excise fields of articles (deposit type, CPA, TARIC, CADD, degree: BS15ACTL/Opzioni Campo*
-- defaults), parties, destinations, document types, states, company and carriers; the documents' DAA/ARC
-- numbers (TESTHHDAA, joined for ALCOAV); the accounts' extensions ANAEXT; the fuel registers TTHHREGACCISE.
CREATE TABLE IF NOT EXISTS keymag (
  codditt VARCHAR(12) NOT NULL, km_tipork CHAR(1) NOT NULL, km_anno SMALLINT NOT NULL, km_serie VARCHAR(3) NOT NULL,
  km_numdoc INT NOT NULL, km_riga INT NOT NULL, km_causale SMALLINT NOT NULL DEFAULT 0, km_magaz SMALLINT NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, km_tipork, km_anno, km_serie, km_numdoc, km_riga));
ALTER TABLE tabcaum ADD COLUMN IF NOT EXISTS tb_esist SMALLINT NOT NULL DEFAULT 0;
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_unmis2 VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_conver DECIMAL(18,6) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_qtacon2 DECIMAL(18,6) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_confez2 VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_pesonet DECIMAL(18,6) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_famprod VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_codnomc VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_xdescr1 VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_xdescr2 VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_xdescr3 VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_xdescr4 VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_xdescr5 VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_xdescr6 VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhtipodeposito VARCHAR(6) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcpa VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhtaric VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcadd VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhgradalc DECIMAL(9,3) NOT NULL DEFAULT 0;
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_pariva VARCHAR(16) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_codfis VARCHAR(16) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_stato VARCHAR(3) NOT NULL DEFAULT '';
ALTER TABLE destdiv ADD COLUMN IF NOT EXISTS dd_pariva VARCHAR(16) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS dd_codfis VARCHAR(16) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS dd_stato VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS dd_hhpartitaiva VARCHAR(16) NOT NULL DEFAULT '';
ALTER TABLE tabtpbf ADD COLUMN IF NOT EXISTS tb_hhdocaccisa VARCHAR(10) NOT NULL DEFAULT '';
ALTER TABLE tabstat ADD COLUMN IF NOT EXISTS tb_siglaiso VARCHAR(3) NOT NULL DEFAULT '';
ALTER TABLE tabanaz ADD COLUMN IF NOT EXISTS tb_azcodf VARCHAR(16) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS tb_azpiva VARCHAR(16) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tb_dtulap DATETIME NULL;
ALTER TABLE tabvett ADD COLUMN IF NOT EXISTS tb_codforn INT NOT NULL DEFAULT 0;
CREATE TABLE IF NOT EXISTS anaext (
  codditt VARCHAR(12) NOT NULL, ax_conto INT NOT NULL, ax_coddest INT NOT NULL DEFAULT 0, ax_tipork CHAR(1) NOT NULL,
  PRIMARY KEY (codditt, ax_conto, ax_coddest, ax_tipork));
CREATE TABLE IF NOT EXISTS testhhdaa (
  codditt VARCHAR(12) NOT NULL, tm_hhtipork CHAR(1) NOT NULL, tm_hhanno SMALLINT NOT NULL, tm_hhserie VARCHAR(3) NOT NULL,
  tm_hhnumdoc INT NOT NULL, tm_hhnumdaa VARCHAR(30) NOT NULL DEFAULT '', tm_hhnumeroarc VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tm_hhtipork, tm_hhanno, tm_hhserie, tm_hhnumdoc));
CREATE TABLE IF NOT EXISTS tthhregaccise (
  codditt VARCHAR(12) NOT NULL, tt_registro VARCHAR(2) NOT NULL, tt_progr INT NOT NULL, tt_datmov DATETIME NULL,
  tt_serie VARCHAR(3) NOT NULL DEFAULT '', tt_numdoc INT NOT NULL DEFAULT 0, tt_datdoc DATETIME NULL,
  tt_nominativo VARCHAR(100) NOT NULL DEFAULT '', tt_caricolitri DECIMAL(18,3) NOT NULL DEFAULT 0,
  tt_caricochili DECIMAL(18,3) NOT NULL DEFAULT 0, tt_scaricolitri DECIMAL(18,3) NOT NULL DEFAULT 0,
  tt_scaricochili DECIMAL(18,3) NOT NULL DEFAULT 0, tt_scaricolitri2 DECIMAL(18,3) NOT NULL DEFAULT 0,
  tt_scaricochili2 DECIMAL(18,3) NOT NULL DEFAULT 0, PRIMARY KEY (codditt, tt_registro, tt_progr));

-- 001 grape invoices (HHTESTATAFATTURE) posted to the ledger: first-note rows (PRINOT), VAT rows (MOVIVA) and
-- instalments (SCADEN) with the columns the part writes; ledger causes (TABCAUC), payment terms (TABPAGA), the
-- VAT rates, the members' penalties and the company's and accounts' data the invoice XML takes.
CREATE TABLE IF NOT EXISTS hhtestatafatture (
  ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, codditt VARCHAR(12) NOT NULL, ft_anno SMALLINT NOT NULL DEFAULT 0,
  ft_acconto VARCHAR(1) NOT NULL DEFAULT '', ft_tipo CHAR(1) NOT NULL DEFAULT 'F', ft_numdoc INT NOT NULL DEFAULT 0,
  ft_serie VARCHAR(3) NOT NULL DEFAULT ' ', ft_datdoc DATETIME NULL, ft_datreg DATETIME NULL, ft_flcontab CHAR(1) NOT NULL DEFAULT 'N',
  ft_codana INT NOT NULL DEFAULT 0, ft_totale DECIMAL(18,2) NOT NULL DEFAULT 0, ft_imponibile DECIMAL(18,2) NOT NULL DEFAULT 0,
  ft_imponibile_totale DECIMAL(18,2) NOT NULL DEFAULT 0, ft_iva DECIMAL(18,2) NOT NULL DEFAULT 0, ft_codiva SMALLINT NOT NULL DEFAULT 0,
  ft_aliquota DECIMAL(9,4) NOT NULL DEFAULT 0, ft_acconto1 DECIMAL(18,2) NOT NULL DEFAULT 0, ft_acconto2 DECIMAL(18,2) NOT NULL DEFAULT 0,
  ft_acconto3 DECIMAL(18,2) NOT NULL DEFAULT 0, ft_acconto4 DECIMAL(18,2) NOT NULL DEFAULT 0);
CREATE TABLE IF NOT EXISTS prinot (
  codditt VARCHAR(12) NOT NULL, pn_datreg DATETIME NULL, pn_numreg INT NOT NULL DEFAULT 0,
  pn_riga INT NOT NULL DEFAULT 0, pn_conto INT NOT NULL DEFAULT 0, pn_causale INT NOT NULL DEFAULT 0,
  pn_partite VARCHAR(80) NOT NULL DEFAULT '', pn_darave VARCHAR(80) NOT NULL DEFAULT '',
  pn_importo DECIMAL(18,4) NOT NULL DEFAULT 0, pn_dare DECIMAL(18,4) NOT NULL DEFAULT 0,
  pn_avere DECIMAL(18,4) NOT NULL DEFAULT 0, pn_datdoc DATETIME NULL, pn_alfdoc VARCHAR(80) NOT NULL DEFAULT '',
  pn_numdoc INT NOT NULL DEFAULT 0, pn_annpar INT NOT NULL DEFAULT 0, pn_alfpar VARCHAR(80) NOT NULL DEFAULT '',
  pn_numpar INT NOT NULL DEFAULT 0, pn_descr VARCHAR(80) NOT NULL DEFAULT '',
  pn_Scadenz VARCHAR(80) NOT NULL DEFAULT '', pn_escomp INT NOT NULL DEFAULT 0, pn_controp INT NOT NULL DEFAULT 0,
  pn_fllg VARCHAR(80) NOT NULL DEFAULT '', pn_flri VARCHAR(80) NOT NULL DEFAULT '',
  pn_flst VARCHAR(80) NOT NULL DEFAULT '', pn_contocf INT NOT NULL DEFAULT 0,
  pn_tregiva VARCHAR(80) NOT NULL DEFAULT '', pn_nregiva INT NOT NULL DEFAULT 0, pn_codiva INT NOT NULL DEFAULT 0,
  pn_aliqiva DECIMAL(18,4) NOT NULL DEFAULT 0, pn_indetr DECIMAL(18,4) NOT NULL DEFAULT 0,
  pn_numpro INT NOT NULL DEFAULT 0, pn_imponib DECIMAL(18,4) NOT NULL DEFAULT 0,
  pn_imponibval DECIMAL(18,4) NOT NULL DEFAULT 0, pn_tipacq VARCHAR(80) NOT NULL DEFAULT '',
  pn_codvalu INT NOT NULL DEFAULT 0, pn_impval DECIMAL(18,4) NOT NULL DEFAULT 0,
  pn_dareval DECIMAL(18,4) NOT NULL DEFAULT 0, pn_avereval DECIMAL(18,4) NOT NULL DEFAULT 0,
  pn_codccos INT NOT NULL DEFAULT 0, pn_ultdesc VARCHAR(80) NOT NULL DEFAULT '',
  pn_cambio DECIMAL(18,4) NOT NULL DEFAULT 0, pn_integr VARCHAR(80) NOT NULL DEFAULT '', pn_dtcomiva DATETIME NULL,
  pn_dtvaluta DATETIME NULL, pn_datini DATETIME NULL, pn_datfin DATETIME NULL, pn_ultagg DATETIME NULL,
  pn_opnome VARCHAR(80) NOT NULL DEFAULT '', pn_spunta VARCHAR(80) NOT NULL DEFAULT '',
  pn_chiusecb VARCHAR(80) NOT NULL DEFAULT '', pn_flrsm2 VARCHAR(80) NOT NULL DEFAULT '',
  pn_rivend VARCHAR(80) NOT NULL DEFAULT '', pn_alfpro VARCHAR(80) NOT NULL DEFAULT '',
  pn_rigaiva INT NOT NULL DEFAULT 0, pn_descauc VARCHAR(80) NOT NULL DEFAULT '',
  pn_csriga INT NOT NULL DEFAULT 0, KEY (codditt));
CREATE TABLE IF NOT EXISTS moviva (
  codditt VARCHAR(12) NOT NULL, mi_datreg DATETIME NULL, mi_numreg INT NOT NULL DEFAULT 0,
  mi_riga INT NOT NULL DEFAULT 0, mi_conto INT NOT NULL DEFAULT 0, mi_datmast DATETIME NULL,
  mi_alfmast VARCHAR(80) NOT NULL DEFAULT '', mi_nummast INT NOT NULL DEFAULT 0, mi_causale INT NOT NULL DEFAULT 0,
  mi_tregiva VARCHAR(80) NOT NULL DEFAULT '', mi_nregiva INT NOT NULL DEFAULT 0, mi_datreg3 DATETIME NULL,
  mi_alfdoc3 VARCHAR(80) NOT NULL DEFAULT '', mi_numpro INT NOT NULL DEFAULT 0, mi_datdoc DATETIME NULL,
  mi_alfdoc VARCHAR(80) NOT NULL DEFAULT '', mi_numdoc INT NOT NULL DEFAULT 0,
  mi_alfpar VARCHAR(80) NOT NULL DEFAULT '', mi_numpar INT NOT NULL DEFAULT 0, mi_escomp INT NOT NULL DEFAULT 0,
  mi_contocf INT NOT NULL DEFAULT 0, mi_darave VARCHAR(80) NOT NULL DEFAULT '',
  mi_importo DECIMAL(18,4) NOT NULL DEFAULT 0, mi_codiva INT NOT NULL DEFAULT 0,
  mi_aliqiva DECIMAL(18,4) NOT NULL DEFAULT 0, mi_indetr DECIMAL(18,4) NOT NULL DEFAULT 0,
  mi_imponib DECIMAL(18,4) NOT NULL DEFAULT 0, mi_prodef VARCHAR(80) NOT NULL DEFAULT '', mi_dtorael DATETIME NULL,
  mi_controp INT NOT NULL DEFAULT 0, mi_tipacq VARCHAR(80) NOT NULL DEFAULT '', mi_codvalu INT NOT NULL DEFAULT 0,
  mi_impval DECIMAL(18,4) NOT NULL DEFAULT 0, mi_cambio DECIMAL(18,4) NOT NULL DEFAULT 0,
  mi_imponibval DECIMAL(18,4) NOT NULL DEFAULT 0, mi_annpar INT NOT NULL DEFAULT 0,
  mi_integr VARCHAR(80) NOT NULL DEFAULT '', mi_dtcomiva DATETIME NULL, mi_dtcomplaf DATETIME NULL,
  mi_ultagg DATETIME NULL, mi_flrsm2 VARCHAR(80) NOT NULL DEFAULT '', mi_rivend VARCHAR(80) NOT NULL DEFAULT '',
  mi_alfpro VARCHAR(80) NOT NULL DEFAULT '', KEY (codditt));
CREATE TABLE IF NOT EXISTS scaden (
  codditt VARCHAR(12) NOT NULL, sc_conto INT NOT NULL DEFAULT 0, sc_annpar INT NOT NULL DEFAULT 0,
  sc_alfpar VARCHAR(80) NOT NULL DEFAULT '', sc_numpar INT NOT NULL DEFAULT 0, sc_numrata INT NOT NULL DEFAULT 0,
  sc_datsca DATETIME NULL, sc_causale INT NOT NULL DEFAULT 0, sc_descr VARCHAR(80) NOT NULL DEFAULT '',
  sc_darave VARCHAR(80) NOT NULL DEFAULT '', sc_importo DECIMAL(18,4) NOT NULL DEFAULT 0,
  sc_importoda DECIMAL(18,4) NOT NULL DEFAULT 0, sc_datdoc DATETIME NULL, sc_alfdoc VARCHAR(80) NOT NULL DEFAULT '',
  sc_numdoc INT NOT NULL DEFAULT 0, sc_insolu VARCHAR(80) NOT NULL DEFAULT '', sc_codpaga INT NOT NULL DEFAULT 0,
  sc_tippaga VARCHAR(80) NOT NULL DEFAULT '', sc_codbanc INT NOT NULL DEFAULT 0,
  sc_sollec VARCHAR(80) NOT NULL DEFAULT '', sc_codvalu INT NOT NULL DEFAULT 0,
  sc_impval DECIMAL(18,4) NOT NULL DEFAULT 0, sc_impvalda DECIMAL(18,4) NOT NULL DEFAULT 0,
  sc_codcage INT NOT NULL DEFAULT 0, sc_abi INT NOT NULL DEFAULT 0, sc_cab INT NOT NULL DEFAULT 0,
  sc_numcc VARCHAR(80) NOT NULL DEFAULT '', sc_controp INT NOT NULL DEFAULT 0,
  sc_cambio DECIMAL(18,4) NOT NULL DEFAULT 0, sc_impfat DECIMAL(18,4) NOT NULL DEFAULT 0,
  sc_salcon DECIMAL(18,4) NOT NULL DEFAULT 0, sc_banc1 VARCHAR(80) NOT NULL DEFAULT '',
  sc_banc2 VARCHAR(80) NOT NULL DEFAULT '', sc_flsta VARCHAR(80) NOT NULL DEFAULT '',
  sc_fldis VARCHAR(80) NOT NULL DEFAULT '', sc_flsaldato VARCHAR(80) NOT NULL DEFAULT '', sc_dtdist DATETIME NULL,
  sc_opdist VARCHAR(80) NOT NULL DEFAULT '', sc_dtsaldato DATETIME NULL, sc_coddest INT NOT NULL DEFAULT 0,
  sc_bolli DECIMAL(18,4) NOT NULL DEFAULT 0, sc_speins DECIMAL(18,4) NOT NULL DEFAULT 0,
  sc_anneff INT NOT NULL DEFAULT 0, sc_numeff INT NOT NULL DEFAULT 0, sc_anndist INT NOT NULL DEFAULT 0,
  sc_numdist INT NOT NULL DEFAULT 0, sc_datreg DATETIME NULL, sc_numreg INT NOT NULL DEFAULT 0,
  sc_integr VARCHAR(80) NOT NULL DEFAULT '', sc_numprot INT NOT NULL DEFAULT 0, sc_ultagg DATETIME NULL,
  sc_opnome VARCHAR(80) NOT NULL DEFAULT '', sc_rgsaldato INT NOT NULL DEFAULT 0, KEY (codditt));
CREATE TABLE IF NOT EXISTS tabcauc (
  tb_codcauc SMALLINT NOT NULL PRIMARY KEY, tb_descauc VARCHAR(40) NOT NULL DEFAULT '', tb_contiva INT NOT NULL DEFAULT 0,
  tb_contiva2 INT NOT NULL DEFAULT 0, tb_numregi2 SMALLINT NOT NULL DEFAULT 0, tb_tipreg VARCHAR(1) NOT NULL DEFAULT '',
  tb_tipreg2 VARCHAR(1) NOT NULL DEFAULT '', tb_gestdtciva VARCHAR(1) NOT NULL DEFAULT 'N');
CREATE TABLE IF NOT EXISTS tabpaga (
  tb_codpaga SMALLINT NOT NULL PRIMARY KEY, tb_despaga VARCHAR(40) NOT NULL DEFAULT '', tb_tippaga SMALLINT NOT NULL DEFAULT 0);
CREATE TABLE IF NOT EXISTS hhpenalita (
  codditt VARCHAR(12) NOT NULL, pe_anno SMALLINT NOT NULL, pe_conto INT NOT NULL, PRIMARY KEY (codditt, pe_anno, pe_conto));
ALTER TABLE tabciva ADD COLUMN IF NOT EXISTS tb_aliq DECIMAL(9,4) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS tb_tipacq VARCHAR(1) NOT NULL DEFAULT '';
ALTER TABLE tabtpbf ADD COLUMN IF NOT EXISTS tb_tmagazz SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS tb_tcaumag SMALLINT NOT NULL DEFAULT 0;
ALTER TABLE tabanaz ADD COLUMN IF NOT EXISTS tb_azcap VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tb_azprov VARCHAR(2) NOT NULL DEFAULT '';
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_scaden CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS an_partite CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS an_codbanc INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS an_rifriba VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_agente INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS an_abi INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS an_cab INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS an_banc1 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_banc2 VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_cap VARCHAR(10) NOT NULL DEFAULT '';
-- 026 customer orders (host program FRMORGSOR over testord/movord): the header and row fields the override
-- CLFORGSOR and its form use (date, quota, package and container fields), the article's minimum order and
-- VAT code, the organic-supplier extension (ANAEXT) and the agents' commission rules on goods discount (TABHHVP).
ALTER TABLE testord ADD COLUMN IF NOT EXISTS td_datdoc DATETIME NULL, ADD COLUMN IF NOT EXISTS td_codese INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_listino SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS td_hhaggcontrop INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS td_codhhtd INT NOT NULL DEFAULT 0;
ALTER TABLE movord ADD COLUMN IF NOT EXISTS mo_stasino CHAR(1) NOT NULL DEFAULT 'S', ADD COLUMN IF NOT EXISTS mo_fase SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_prezzo DECIMAL(18,5) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_preziva DECIMAL(18,5) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_prezvalc DECIMAL(18,5) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_prelist DECIMAL(18,5) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_valore DECIMAL(18,2) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_misura1 DECIMAL(18,5) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_misura2 DECIMAL(18,5) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_misura3 DECIMAL(18,5) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_flevas CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS mo_scont1 DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_scont2 DECIMAL(9,4) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_scont3 DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_scont4 DECIMAL(9,4) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_scont5 DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_scont6 DECIMAL(9,4) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_provv DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mo_provv2 DECIMAL(9,4) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mo_deshhcn VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mo_hhfldisbase CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS mo_hhflrigaconf CHAR(1) NOT NULL DEFAULT 'N';
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_minord DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_codiva INT NOT NULL DEFAULT 0;
ALTER TABLE anaext ADD COLUMN IF NOT EXISTS ax_check1 CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ax_check2 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ax_check3 CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ax_check4 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ax_check5 CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ax_check6 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ax_check7 CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ax_check8 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ax_check9 CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ax_check10 CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ax_data1 DATETIME NULL, ADD COLUMN IF NOT EXISTS ax_data2 DATETIME NULL, ADD COLUMN IF NOT EXISTS ax_combo3 VARCHAR(10) NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS tabhhvp (
  codditt VARCHAR(12) NOT NULL, tb_codcage SMALLINT NOT NULL,
  tb_quant_1 INT NOT NULL DEFAULT 0, tb_scmerce_1 INT NOT NULL DEFAULT 0, tb_pprov_1 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_2 INT NOT NULL DEFAULT 0, tb_scmerce_2 INT NOT NULL DEFAULT 0, tb_pprov_2 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_3 INT NOT NULL DEFAULT 0, tb_scmerce_3 INT NOT NULL DEFAULT 0, tb_pprov_3 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_4 INT NOT NULL DEFAULT 0, tb_scmerce_4 INT NOT NULL DEFAULT 0, tb_pprov_4 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_5 INT NOT NULL DEFAULT 0, tb_scmerce_5 INT NOT NULL DEFAULT 0, tb_pprov_5 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_6 INT NOT NULL DEFAULT 0, tb_scmerce_6 INT NOT NULL DEFAULT 0, tb_pprov_6 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_7 INT NOT NULL DEFAULT 0, tb_scmerce_7 INT NOT NULL DEFAULT 0, tb_pprov_7 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_8 INT NOT NULL DEFAULT 0, tb_scmerce_8 INT NOT NULL DEFAULT 0, tb_pprov_8 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_9 INT NOT NULL DEFAULT 0, tb_scmerce_9 INT NOT NULL DEFAULT 0, tb_pprov_9 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_10 INT NOT NULL DEFAULT 0, tb_scmerce_10 INT NOT NULL DEFAULT 0, tb_pprov_10 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_11 INT NOT NULL DEFAULT 0, tb_scmerce_11 INT NOT NULL DEFAULT 0, tb_pprov_11 DECIMAL(9,4) NOT NULL DEFAULT 0,
  tb_quant_12 INT NOT NULL DEFAULT 0, tb_scmerce_12 INT NOT NULL DEFAULT 0, tb_pprov_12 DECIMAL(9,4) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, tb_codcage));
-- 036 bills of materials (the host's CLDLBMENU, its override CLHLBMENU): the bill rows' validity and child type.
ALTER TABLE movdis ADD COLUMN IF NOT EXISTS md_tipofigl CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS md_dtinval DATETIME NULL,
  ADD COLUMN IF NOT EXISTS md_dtfival DATETIME NULL;

-- 003 telematic wine register (FRM15TELE): the articles' register fields (category, DOP/IGP, state, vintage,
-- lot/certificate ..., ar_hhesclusotele: left out of the category check; the product's lists, comma separated),
-- the movements' vessels, strengths and sent flag (mm_hhinviato), the documents' principal, the parties'
-- names, the lots' certificates, vineyards TABHHVG, the print rows TTHHREGISTRI (instid 1 operations,
-- 2 period stock, 3 campaign stock).
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_hhcodcategoria VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhesclusotele CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS ar_hhidtelematico VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhaltrevarieta VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhannatalotto CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ar_hhattocert VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcodEbacchus VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhcodbiologico VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcodclassificazione VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhcodcolore VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcodpartita VARCHAR(30) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhcodsottozona VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcodstatofisico VARCHAR(5) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhcodtenorezucchero VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhcodvigna VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhcodzonaviticola VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhdatacertdop DATETIME NULL,
  ADD COLUMN IF NOT EXISTS ar_hhgginvecchiam INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_hhmassavolumica DECIMAL(9,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_hhmetodoPE VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhnumcertdop VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhorigineuve VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhpercIgp DECIMAL(9,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_hhpercannata DECIMAL(9,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_hhprovenienza VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhtrattamento VARCHAR(10) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhvarieta VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_hhmenzioni VARCHAR(100) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_hhpratiche VARCHAR(100) NOT NULL DEFAULT '';
ALTER TABLE movmag ADD COLUMN IF NOT EXISTS mm_hhelencovasi VARCHAR(255) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS mm_hhrifrigatpbf INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mm_hhalcoleff DECIMAL(9,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mm_hhalcolpot DECIMAL(9,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS mm_hhalcoltot DECIMAL(9,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS mm_hhinviato CHAR(1) NOT NULL DEFAULT 'N';
ALTER TABLE testmag ADD COLUMN IF NOT EXISTS tm_hhcommittente CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS tm_hhcontocommit INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS tm_codhhod INT NOT NULL DEFAULT 0;
ALTER TABLE anagra ADD COLUMN IF NOT EXISTS an_persfg CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS an_cognome VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS an_nome VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS an_codcomu VARCHAR(10) NOT NULL DEFAULT '';
ALTER TABLE tabstat ADD COLUMN IF NOT EXISTS tb_codnaz VARCHAR(5) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS tb_ue CHAR(1) NOT NULL DEFAULT 'N';
ALTER TABLE comuni ADD COLUMN IF NOT EXISTS co_codcomu VARCHAR(10) NOT NULL DEFAULT '';
ALTER TABLE analotti ADD COLUMN IF NOT EXISTS alo_codalf VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS alo_hhannata SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS alo_hhpercannata DECIMAL(9,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS alo_hhnumcertdop VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS alo_hhdatacertdop DATETIME NULL,
  ADD COLUMN IF NOT EXISTS alo_hhseriecontr VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS alo_hhnuminicontr INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS alo_hhnumfincontr INT NOT NULL DEFAULT 0;
ALTER TABLE tabhhct ADD COLUMN IF NOT EXISTS tb_unmis VARCHAR(3) NOT NULL DEFAULT '';
CREATE TABLE IF NOT EXISTS tabhhvg (
  codditt VARCHAR(12) NOT NULL, tb_codhhvg VARCHAR(10) NOT NULL, tb_deshhvg VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhvg));
CREATE TABLE IF NOT EXISTS tthhregistri (
  codditt VARCHAR(12) NOT NULL, instid INT NOT NULL, tb_conto INT NOT NULL DEFAULT 0, tb_codart VARCHAR(50) NOT NULL DEFAULT '',
  tb_idtelematico VARCHAR(100) NOT NULL DEFAULT '', tb_idtelematicocert VARCHAR(100) NOT NULL DEFAULT '',
  tb_numcertificato VARCHAR(50) NOT NULL DEFAULT '', tb_numlotto VARCHAR(50) NOT NULL DEFAULT '', tb_lotto INT NOT NULL DEFAULT 0,
  tb_tipodocumento VARCHAR(100) NOT NULL DEFAULT '', tb_carico DECIMAL(18,3) NOT NULL DEFAULT 0, tb_scarico DECIMAL(18,3) NOT NULL DEFAULT 0,
  tb_documento VARCHAR(100) NOT NULL DEFAULT '', tb_categoriaarticolo VARCHAR(10) NOT NULL DEFAULT '', tb_posizione INT NOT NULL DEFAULT 0,
  tb_numoperazione INT NOT NULL DEFAULT 0, tb_rigaoperazione INT NOT NULL DEFAULT 0, tb_elencovasi VARCHAR(255) NOT NULL DEFAULT '',
  tb_precedente DECIMAL(18,3) NOT NULL DEFAULT 0, tb_saldo DECIMAL(18,3) NOT NULL DEFAULT 0, KEY (codditt, instid));
ALTER TABLE distbas ADD COLUMN IF NOT EXISTS db_fascialiv SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS db_fantasma CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS db_verscorr VARCHAR(3) NOT NULL DEFAULT '000';
ALTER TABLE movdis ADD COLUMN IF NOT EXISTS md_proven CHAR(1) NOT NULL DEFAULT 'I', ADD COLUMN IF NOT EXISTS md_codmaga SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_coclie INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_commeca INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_fasefigli SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_faseiniz SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_filtart VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS md_tcindtagl SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_lottoin INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_lottofi INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_codcicl VARCHAR(20) NOT NULL DEFAULT ' ';
ALTER TABLE artico ADD COLUMN IF NOT EXISTS ar_hhcoddbvuotiforn VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_tipoopz CHAR(1) NOT NULL DEFAULT ' ',
  ADD COLUMN IF NOT EXISTS ar_tipo CHAR(1) NOT NULL DEFAULT ' ', ADD COLUMN IF NOT EXISTS ar_gesvar CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ar_rrfence SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_fcorrlt DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_codivaa INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_contros INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_note VARCHAR(255) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_forn INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_forn2 INT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_perqta DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_stainv CHAR(1) NOT NULL DEFAULT 'S', ADD COLUMN IF NOT EXISTS ar_consmrp CHAR(1) NOT NULL DEFAULT 'S',
  ADD COLUMN IF NOT EXISTS ar_pesoca DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_gesfasi CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ar_codtagl SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS ar_gescomm CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ar_provenmp CHAR(1) NOT NULL DEFAULT 'I', ADD COLUMN IF NOT EXISTS ar_magstock SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_codcicl VARCHAR(20) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_magprod SMALLINT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS ar_makebuy CHAR(1) NOT NULL DEFAULT 'B', ADD COLUMN IF NOT EXISTS ar_umpdapra CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS ar_um4 VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_unmis5 VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_unmis6 VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS ar_unmis7 VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS ar_unmis8 VARCHAR(3) NOT NULL DEFAULT '';
ALTER TABLE tabmaga ADD COLUMN IF NOT EXISTS tb_flclavo CHAR(1) NOT NULL DEFAULT ' ';
CREATE TABLE IF NOT EXISTS artfasi (
  codditt VARCHAR(12) NOT NULL, af_codart VARCHAR(50) NOT NULL, af_fase SMALLINT NOT NULL, af_magstock SMALLINT NULL, af_makebuy CHAR(1) NULL,
  PRIMARY KEY (codditt, af_codart, af_fase));
CREATE TABLE IF NOT EXISTS tabcicl (
  codditt VARCHAR(12) NOT NULL, tb_codcicl VARCHAR(20) NOT NULL, tb_verscorr VARCHAR(3) NOT NULL DEFAULT '000', PRIMARY KEY (codditt, tb_codcicl));
CREATE TABLE IF NOT EXISTS movdichi (
  codditt VARCHAR(12) NOT NULL, mdc_coddb VARCHAR(50) NOT NULL, mdc_riga INT NOT NULL, mdc_codchia VARCHAR(20) NOT NULL, mdc_valchia VARCHAR(20) NOT NULL,
  PRIMARY KEY (codditt, mdc_coddb, mdc_riga, mdc_codchia));
CREATE TABLE IF NOT EXISTS compchi (
  codditt VARCHAR(12) NOT NULL, cch_codchia VARCHAR(20) NOT NULL, cch_valchia VARCHAR(20) NOT NULL, cch_codart VARCHAR(50) NOT NULL,
  PRIMARY KEY (codditt, cch_codchia, cch_valchia, cch_codart));
-- 003 stock at the last closing (TABANAZ tb_dtulap) for the stock summary: articles' stock per warehouse ARTDEF,
-- over all warehouses ARTDEFX, lots' stock LOTCDEF; the movement keys' article, lot, date and stock sign.
CREATE TABLE IF NOT EXISTS artdef (
  codditt VARCHAR(12) NOT NULL, ad_codart VARCHAR(50) NOT NULL, ad_magaz SMALLINT NOT NULL, ad_esist DECIMAL(18,3) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, ad_codart, ad_magaz));
CREATE TABLE IF NOT EXISTS artdefx (
  codditt VARCHAR(12) NOT NULL, adx_codart VARCHAR(50) NOT NULL, adx_esist DECIMAL(18,3) NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, adx_codart));
CREATE TABLE IF NOT EXISTS lotcdef (
  codditt VARCHAR(12) NOT NULL, ld_codart VARCHAR(50) NOT NULL, ld_magaz SMALLINT NOT NULL, ld_lotto INT NOT NULL,
  ld_quant DECIMAL(18,3) NOT NULL DEFAULT 0, PRIMARY KEY (codditt, ld_codart, ld_magaz, ld_lotto));
ALTER TABLE keymag ADD COLUMN IF NOT EXISTS km_codart VARCHAR(50) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS km_lotto INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS km_aammgg DATETIME NULL, ADD COLUMN IF NOT EXISTS km_carscar SMALLINT NOT NULL DEFAULT 0;
ALTER TABLE movdis ADD COLUMN IF NOT EXISTS md_unmis VARCHAR(3) NOT NULL DEFAULT '', ADD COLUMN IF NOT EXISTS md_ump VARCHAR(3) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS md_quantump DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_sfrido DECIMAL(9,4) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_sottopr CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS md_perpz DECIMAL(18,3) NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS md_note VARCHAR(255) NULL, ADD COLUMN IF NOT EXISTS md_formula VARCHAR(255) NULL,
  ADD COLUMN IF NOT EXISTS md_ultmaga SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_filtart2 VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS md_perpian DECIMAL(18,3) NOT NULL DEFAULT 1, ADD COLUMN IF NOT EXISTS md_perpian2 DECIMAL(18,3) NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS md_ritardo SMALLINT NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_misura1 DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_misura2 DECIMAL(18,3) NOT NULL DEFAULT 0, ADD COLUMN IF NOT EXISTS md_misura3 DECIMAL(18,3) NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS md_interr CHAR(1) NOT NULL DEFAULT 'N', ADD COLUMN IF NOT EXISTS md_usaversp CHAR(1) NOT NULL DEFAULT 'N',
  ADD COLUMN IF NOT EXISTS md_codposi VARCHAR(10) NOT NULL DEFAULT ' ';
-- 025 the rows' product line (family) the e-DAS names as GRUPPOARTICOLO.
ALTER TABLE movmag ADD COLUMN IF NOT EXISTS mm_codcfam VARCHAR(10) NOT NULL DEFAULT '';
