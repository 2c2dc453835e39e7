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
  tb_escomp SMALLINT NOT NULL DEFAULT 0);
INSERT IGNORE INTO tabanaz (codditt, tb_azrags, tb_escomp) VALUES ('PROVA', 'Cantina di prova', 2024);
CREATE TABLE IF NOT EXISTS anagra (
  codditt VARCHAR(12) NOT NULL, an_conto INT NOT NULL, an_descr1 VARCHAR(50) NOT NULL DEFAULT '',
  an_descr2 VARCHAR(50) NOT NULL DEFAULT '', an_tipo CHAR(1) NOT NULL DEFAULT 'C',
  PRIMARY KEY (codditt, an_conto));
CREATE TABLE IF NOT EXISTS artico (
  codditt VARCHAR(12) NOT NULL, ar_codart VARCHAR(50) NOT NULL, ar_descr VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, ar_codart));

-- 009 containers.
CREATE TABLE IF NOT EXISTS tabhhcn (
  codditt VARCHAR(12) NOT NULL, tb_codhhcn SMALLINT NOT NULL, tb_deshhcn VARCHAR(30) NOT NULL DEFAULT '',
  tb_pezzi SMALLINT NOT NULL DEFAULT 0, tb_peso DECIMAL(18,3) NOT NULL DEFAULT 0,
  tb_codart VARCHAR(50) NOT NULL DEFAULT '', tb_scamag CHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, tb_codhhcn));
