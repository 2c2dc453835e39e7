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

-- 021 DOP/IGP names.
CREATE TABLE IF NOT EXISTS tabhhdi (
  codditt VARCHAR(12) NOT NULL, tb_codhhdi VARCHAR(30) NOT NULL, tb_deshhdi VARCHAR(200) NOT NULL DEFAULT '',
  tb_codalt VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codhhdi));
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
