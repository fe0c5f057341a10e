-- IMP_RP: the database of SELL. The IMP_/imp_ tables are copies of the ERP's archives, the
-- others are the program's own. The code reads many tables with SELECT * by column position, so
-- the column order here is part of the program. Applying this file again changes no data.
CREATE DATABASE IF NOT EXISTS IMP_RP DEFAULT CHARACTER SET utf8mb4;
USE IMP_RP;

CREATE TABLE IF NOT EXISTS `config` (
  `idconfig` int(11) NOT NULL AUTO_INCREMENT,
  `1_anno_gestione` varchar(4) DEFAULT NULL,
  `costi` varchar(2) DEFAULT NULL,
  `totdoc_visible` varchar(2) DEFAULT NULL,
  `mittente_mail` varchar(100) DEFAULT NULL,
  `smtp_mail` varchar(100) DEFAULT NULL,
  `oggetto_mail` varchar(100) DEFAULT NULL,
  `testo_mail` varchar(255) DEFAULT NULL,
  `dest_mail` varchar(100) DEFAULT NULL,
  `tip_db` varchar(100) DEFAULT NULL,
  `server_db` varchar(150) DEFAULT NULL,
  `nome_db` varchar(100) DEFAULT NULL,
  `porta_db` varchar(45) DEFAULT NULL,
  `utente_db` varchar(100) DEFAULT NULL,
  `pw_db` varchar(100) DEFAULT NULL,
  `server_ftp` varchar(255) DEFAULT NULL,
  `utente_ftp` varchar(100) DEFAULT NULL,
  `pw_ftp` varchar(100) DEFAULT NULL,
  `import_ftp` varchar(200) DEFAULT NULL,
  `export_ftp` varchar(200) DEFAULT NULL,
  `siglazie` varchar(3) DEFAULT NULL,
  `disponibili` varchar(45) DEFAULT NULL,
  `user_aut_mail` varchar(145) DEFAULT NULL,
  `pwd_aut_mail` varchar(145) DEFAULT NULL,
  `invia_mail_cliente` varchar(45) DEFAULT NULL,
  `accisa` varchar(145) DEFAULT NULL,
  `colli` varchar(45) DEFAULT NULL,
  `mail_obbligatoria` varchar(45) DEFAULT NULL,
  `omaggi` varchar(45) DEFAULT NULL,
  `blocca_art` varchar(45) DEFAULT NULL,
  `vis_esis` varchar(45) DEFAULT NULL,
  `mod_prezzo` varchar(45) DEFAULT NULL,
  `mod_sconto` varchar(45) DEFAULT NULL,
  PRIMARY KEY (`idconfig`)
);
-- The settings of this machine: its database, the FTP server that scripts/services.sh starts
-- here, the current management year.
INSERT INTO `config` (`1_anno_gestione`, costi, totdoc_visible, mittente_mail, smtp_mail, oggetto_mail, testo_mail, dest_mail, tip_db, server_db, nome_db, porta_db, utente_db, pw_db, server_ftp, utente_ftp, pw_ftp, import_ftp, export_ftp, siglazie, disponibili, user_aut_mail, pwd_aut_mail, invia_mail_cliente, accisa, colli, mail_obbligatoria, omaggi, blocca_art, vis_esis, mod_prezzo, mod_sconto)
  SELECT YEAR(CURDATE()), 'SI', 'SI', '', '', '', '', '', 'MySQL', 'localhost', 'IMP_RP', '3306', 'root', 'root', 'localhost:2121', 'sell', 'sell', 'import', 'export', 'SEL', 'NO', '', '', 'NO', 'NO', 'NO', 'NO', 'NO', 'NO', 'NO', 'NO', 'SI'
  FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM `config`);

-- Agents: 1 name, 2 surname; login by CSG_CODALT and CDS_NOME_RICER.
CREATE TABLE IF NOT EXISTS `imp_rudt` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CDS_NOME` varchar(40) NOT NULL DEFAULT '',
  `CDS_COGNOME` varchar(40) NOT NULL DEFAULT '',
  `CSG_CODALT` varchar(20) NOT NULL DEFAULT '',
  `CDS_NOME_RICER` varchar(40) NOT NULL DEFAULT '',
  `IFL_FATTURAPA` smallint(6) DEFAULT NULL,
  PRIMARY KEY (`ID`)
);

-- Product groups: a group's code has 2 characters and an empty parent, a sub-group's 4.
CREATE TABLE IF NOT EXISTS `imp_anamer` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_MERC` varchar(10) NOT NULL DEFAULT '',
  `CKY_MERC_PADRE` varchar(10) NOT NULL DEFAULT '',
  `CDS_MERC` varchar(60) NOT NULL DEFAULT '',
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `imp_arti` (
  `CKY_ART` varchar(20) NOT NULL,
  `CDS_ART` varchar(60) NOT NULL DEFAULT '',
  `CDS_AGGIUN_ART` varchar(60) NOT NULL DEFAULT '',
  `CSG_ART_ALT` varchar(20) NOT NULL DEFAULT '',
  `CSG_UNIMIS_PRI` varchar(4) NOT NULL DEFAULT '',
  `NPZ_ART_CONF` double NOT NULL DEFAULT 1,
  `CKY_MERC` varchar(10) NOT NULL DEFAULT '',
  `NGB_IVA` double NOT NULL DEFAULT 0,
  `NMP_UCA` double NOT NULL DEFAULT 0,
  `NMP_COSTD` double NOT NULL DEFAULT 0,
  `NGB_CAT_ART_SCO` varchar(10) NOT NULL DEFAULT '',
  `CSG_IVA` varchar(2) NOT NULL DEFAULT '',
  PRIMARY KEY (`CKY_ART`)
);

CREATE TABLE IF NOT EXISTS `imp_arti_listini` (
  `CKY_ART` varchar(20) NOT NULL,
  `PRG_LISTINI` smallint(6) NOT NULL,
  `NPZ_LIS` double NOT NULL DEFAULT 0,
  PRIMARY KEY (`CKY_ART`, `PRG_LISTINI`)
);

-- Stock by year count NGB_ANNO (current year - Config 1_anno_gestione + 1).
CREATE TABLE IF NOT EXISTS `imp_artp_qta` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `NGB_ANNO` smallint(6) DEFAULT NULL,
  `NKY_DEP` smallint(6) DEFAULT NULL,
  `NQT_SCORTA` double DEFAULT NULL,
  `NMP_INV` double DEFAULT 0,
  `NMP_CAR` double DEFAULT 0,
  `NMP_SCAR` double DEFAULT 0,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `imp_artp_ordi` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `NKY_DEP` smallint(6) DEFAULT NULL,
  `NQT_ORD_PROD` double DEFAULT NULL,
  `NQT_ORD_FOR` double DEFAULT 0,
  `NQT_ORD_CLI` double DEFAULT 0,
  `NQT_SOSP_CLI` double DEFAULT 0,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `imp_artm_note` (
  `CKY_ART` varchar(20) NOT NULL,
  `CDS_NOTA` varchar(255) DEFAULT NULL,
  PRIMARY KEY (`CKY_ART`)
);

CREATE TABLE IF NOT EXISTS `imp_artm` (
  `CKY_ART` varchar(20) NOT NULL,
  `NQT_PRENDI` double DEFAULT NULL,
  `NQT_PAGHI` double DEFAULT NULL,
  PRIMARY KEY (`CKY_ART`)
);

CREATE OR REPLACE ALGORITHM = UNDEFINED DEFINER = `root`@`localhost` SQL SECURITY DEFINER VIEW `prodotti` AS select  `a`.`CKY_ART` AS `CKY_ART`, `a`.`CDS_ART` AS `CDS_ART`,  `a`.`CDS_AGGIUN_ART` AS `CDS_AGGIUN_ART`, `a`.`CSG_ART_ALT` AS `CSG_ART_ALT`, `a`.`CSG_UNIMIS_PRI` AS `CSG_UNIMIS_PRI`, `a`.`NPZ_ART_CONF` AS `NPZ_ART_CONF`, `a`.`CKY_MERC` AS `CKY_MERC`, `e`.`CKY_MERC_PADRE` AS `CKY_MERC_PADRE`, `e`.`CDS_MERC` AS `CDS_MERC`, `a`.`NGB_IVA` AS `NGB_IVA`, `b`.`PRG_LISTINI` AS `PRG_LISTINI`, `b`.`NPZ_LIS` AS `NPZ_LIS`, `a`.`NMP_UCA` AS `NMP_UCA`,  `a`.`NMP_COSTD` AS `NMP_COSTD`,  `f`.`NGB_ANNO` AS `NGB_ANNO`, `f`.`NMP_INV` AS `NMP_INV`, `f`.`NMP_CAR` AS `NMP_CAR`, `f`.`NMP_SCAR` AS `NMP_SCAR`, `g`.`NQT_ORD_FOR` AS `NQT_ORD_FOR`, `g`.`NQT_ORD_CLI` AS `NQT_ORD_CLI`,`g`.`NQT_SOSP_CLI` AS `NQT_SOSP_CLI`, `a`.`NGB_CAT_ART_SCO` AS `NGB_CAT_ART_SCO`,`a`.`CSG_IVA` AS `CSG_IVA`,`h`.`CDS_NOTA` AS `CDS_NOTA`, `i`.`NQT_PRENDI` AS `NQT_PRENDI`,`i`.`NQT_PAGHI` AS `NQT_PAGHI`from ((((((`imp_arti` `a` join `imp_arti_listini` `b` ON ((`a`.`CKY_ART` = `b`.`CKY_ART`))) join `imp_anamer` `e` ON ((`a`.`CKY_MERC` = `e`.`CKY_MERC`))) left join `imp_artp_qta` `f` ON ((`a`.`CKY_ART` = `f`.`CKY_ART`))) left join `imp_artp_ordi` `g` ON ((`a`.`CKY_ART` = `g`.`CKY_ART`))) left join `imp_artm_note` `h` ON ((`a`.`CKY_ART` = `h`.`CKY_ART`))) left join `imp_artm` `i` ON ((`a`.`CKY_ART` = `i`.`CKY_ART`)));

-- Photo aliases: 2 is the file name under foto/.
CREATE TABLE IF NOT EXISTS `imp_alias` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `CDS_ALIAS` varchar(60) NOT NULL DEFAULT '',
  PRIMARY KEY (`ID`)
);

-- Packing: 4 carton, 5 half carton, 6 pallet (with accisa SI: contrassegno, excise, capacity).
CREATE TABLE IF NOT EXISTS `imp_artm_vid` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `CSG_UNIMIS_PRI` varchar(4) DEFAULT NULL,
  `CSG_UNIMIS_SEC` varchar(4) DEFAULT NULL,
  `NQT_CARTONE` double DEFAULT NULL,
  `NQT_MEZZO_CARTONE` double DEFAULT NULL,
  `NQT_PALLET` double DEFAULT NULL,
  PRIMARY KEY (`ID`)
);

-- Its notes land at 11 and 12 of the join with imp_artm_vid.
CREATE TABLE IF NOT EXISTS `imp_vidad` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `NGB_TIPO` smallint(6) DEFAULT NULL,
  `CSG_CODICE` varchar(20) DEFAULT NULL,
  `CDS_NOTA_1` varchar(100) DEFAULT NULL,
  `CDS_NOTA_2` varchar(100) DEFAULT NULL,
  PRIMARY KEY (`ID`)
);

-- Discounts of a customer category (imp_pico.NGB_CAT_CF_SCO) on an article category
-- (prodotti.NGB_CAT_ART_SCO): nine tiers, 4 to 12.
CREATE TABLE IF NOT EXISTS `imp_amag_sco_cli` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `NKY_CAT_CF_SCO` varchar(10) NOT NULL DEFAULT '',
  `CKY_CATART` varchar(10) NOT NULL DEFAULT '',
  `DTT_VALID` date DEFAULT NULL,
  `NPC_SCO_1` double NOT NULL DEFAULT 0,
  `NPC_SCO_2` double NOT NULL DEFAULT 0,
  `NPC_SCO_3` double NOT NULL DEFAULT 0,
  `NPC_SCO_4` double NOT NULL DEFAULT 0,
  `NPC_SCO_5` double NOT NULL DEFAULT 0,
  `NPC_SCO_6` double NOT NULL DEFAULT 0,
  `NPC_SCO_7` double NOT NULL DEFAULT 0,
  `NPC_SCO_8` double NOT NULL DEFAULT 0,
  `NPC_SCO_9` double NOT NULL DEFAULT 0,
  PRIMARY KEY (`ID`)
);

-- Discounts of an article in a price list (imp_pico.NGB_LIS): five tiers, 4 to 8.
CREATE TABLE IF NOT EXISTS `imp_artm_scolist` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_ART` varchar(20) NOT NULL,
  `PRG_SCOLIST` smallint(6) NOT NULL,
  `DTT_VALID` date DEFAULT NULL,
  `NPC_SCO_1` double NOT NULL DEFAULT 0,
  `NPC_SCO_2` double NOT NULL DEFAULT 0,
  `NPC_SCO_3` double NOT NULL DEFAULT 0,
  `NPC_SCO_4` double NOT NULL DEFAULT 0,
  `NPC_SCO_5` double NOT NULL DEFAULT 0,
  PRIMARY KEY (`ID`)
);

-- Payments: 2 code, 3 second code, 10 abbreviation (the payment discount %).
CREATE TABLE IF NOT EXISTS `imp_tpagam_anapag` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `NKY_PAG` smallint(6) DEFAULT NULL,
  `PRG_PAG_INPUT` varchar(10) NOT NULL DEFAULT '',
  `PRG_PAG_OUTPUT` varchar(10) NOT NULL DEFAULT '',
  `CDS_PAG` varchar(60) DEFAULT NULL,
  `IST_TIPO` char(1) DEFAULT NULL,
  `NGB_RATE` smallint(6) DEFAULT NULL,
  `NGB_GG_PRIMA` smallint(6) DEFAULT NULL,
  `NGB_GG_TRA` smallint(6) DEFAULT NULL,
  `IFL_FINE_MESE` smallint(6) DEFAULT NULL,
  `CDS_PAG_ABB` varchar(10) NOT NULL DEFAULT '0',
  PRIMARY KEY (`ID`)
);

-- Customers: as login's "Aggiornamento Archivi" creates it.
CREATE TABLE IF NOT EXISTS `imp_pico` ( `ID` char(8) NOT NULL,`CKY_CNT` char(9) NOT NULL,`NKY_GRP` smallint(6) DEFAULT NULL, `NKY_MASTRO` smallint(6) DEFAULT NULL, `IST_CNT` char(1) DEFAULT NULL, `CDS_DESCTO` char(24) DEFAULT NULL, `NGB_CRITERIO` smallint(6) DEFAULT NULL, `CSG_ANALITICO` char(9) DEFAULT NULL, `CSG_BBAN` char(1) DEFAULT NULL, `CSG_IBAN` char(2) DEFAULT NULL, `NGB_CTRL_IBAN` smallint(6) DEFAULT NULL, `CSG_BBAN_IBAN` char(32) DEFAULT NULL, `NKY_CAT_STAT_CLFR` smallint(6) DEFAULT NULL, `NGB_ZONA` smallint(6) DEFAULT NULL, `NDT_GG_SCAD_FISSA` smallint(6) DEFAULT NULL, `NGB_M_ESCL_1` smallint(6) DEFAULT NULL, `NGB_ANT_POST_1` smallint(6) DEFAULT NULL, `NGB_M_ESCL_2` smallint(6) DEFAULT NULL, `NGB_ANT_POST_2` smallint(6) DEFAULT NULL, `NKY_PAG` smallint(6) DEFAULT NULL, `NKY_PAGA` smallint(6) DEFAULT NULL, `NKY_PAGD` smallint(6) DEFAULT NULL, `IFL_RAGG_EFF` char(1) DEFAULT NULL, `IFL_RAGG_BOL` smallint(6) DEFAULT NULL, `IFL_BOLLO_ESAB` smallint(6) DEFAULT NULL, `IFL_EVAD` smallint(6) DEFAULT NULL, `IFL_CIGCUP` smallint(6) DEFAULT NULL, `CKY_CNT_BAN_PREF` char(9) DEFAULT NULL, `NGB_INSOL` smallint(6) DEFAULT NULL, `NGL_INSOL` double DEFAULT NULL, `NGL_FIDO` double DEFAULT NULL, `CDS_BANCA` char(28) DEFAULT NULL, `DTT_RIDDTMAND` datetime DEFAULT NULL, `CSG_RIDSTS` char(1) DEFAULT NULL, `CSG_RIDTPINC` char(1) DEFAULT NULL, `NGB_SDDMND` smallint(6) DEFAULT NULL, `NGL_ABI` int(11) DEFAULT NULL, `NGL_CAB` int(11) DEFAULT NULL, `IST_FIDOMSG` char(1) DEFAULT NULL, `IFL_TURISMO` smallint(6) DEFAULT NULL, `NGB_LIS` smallint(6) DEFAULT NULL, `NKY_VLT` smallint(6) DEFAULT NULL, `CSG_IVA` char(1) DEFAULT NULL, `NGB_IVA` double DEFAULT NULL, `CDS_NOTA_1` char(36) DEFAULT NULL, `IST_DEST_NOTE_1` char(1) DEFAULT NULL, `DTT_SCAD_1` datetime DEFAULT NULL, `CDS_NOTA_2` char(36) DEFAULT NULL, `IST_DEST_NOTE_2` char(1) DEFAULT NULL, `DTT_SCAD_2` datetime DEFAULT NULL, `CKY_CNT_FAT_A` char(9) DEFAULT NULL, `IFL_CONDES_LIS_VEN` smallint(6) DEFAULT NULL, `IFL_CONDES_CAT_SCO` smallint(6) DEFAULT NULL, `IFL_CONDES_SCO_INC` smallint(6) DEFAULT NULL, `IFL_CONDES_CAT_PRO` smallint(6) DEFAULT NULL, `IFL_CONDES_PART` smallint(6) DEFAULT NULL, `IFL_CONDES_AGE` smallint(6) DEFAULT NULL, `IFL_CONDES_LIN` smallint(6) DEFAULT NULL, `IFL_CONDES_VETT` smallint(6) DEFAULT NULL, `IFL_CONDES_PORTO` smallint(6) DEFAULT NULL, `IFL_CONDES_SPESPE` smallint(6) DEFAULT NULL, `CKY_CNT_SCO_UNO` double DEFAULT NULL, `CKY_CNT_SCO_DUE` double DEFAULT NULL, `CKY_CNT_SCO_TRE` double DEFAULT NULL, `CKY_CNT_SCO_QUA` double DEFAULT NULL, `CKY_CNT_SCO_CIN` double DEFAULT NULL, `CKY_CNT_SCO_SEI` double DEFAULT NULL, `CKY_CNT_SCO_SET` double DEFAULT NULL, `CKY_CNT_SCO_OTT` double DEFAULT NULL, `CKY_CNT_SCO_NOV` double DEFAULT NULL, `CKY_CNT_SCO_VAL` double DEFAULT NULL, `CKY_CNT_AGENTE` char(9) DEFAULT NULL, `NKY_COND_AGENTE` int(11) DEFAULT NULL, `CKY_CNT_VETT` char(9) DEFAULT NULL, `IST_PORTO` char(1) DEFAULT NULL, `CDS_VETT` char(12) DEFAULT NULL, `CDS_INCOTERMS` char(3) DEFAULT NULL, `IST_SPESPE` char(1) DEFAULT NULL, `NMP_SPESPE` double DEFAULT NULL, `IST_NISCALBO` char(32) DEFAULT NULL, `DTT_NISCALBO` datetime DEFAULT NULL, `DTT_ENA_INIZ_RAPP` datetime DEFAULT NULL, `DTT_ENA_FINE_RAPP` datetime DEFAULT NULL, `DTT_ENA_VAR_RAPP` datetime DEFAULT NULL, `CSG_ENA_TPMANDATO` char(1) DEFAULT NULL, `DTT_ULT_CONSG` datetime DEFAULT NULL, `CSG_DOC_ULT_CONSG` char(2) DEFAULT NULL, `CKY_SAZ_ULT_CONSG` smallint(6) DEFAULT NULL, `NGB_SR_ULT_CONSG` smallint(6) DEFAULT NULL, `NGL_NUM_ULT_CONSG` int(11) DEFAULT NULL, `IFL_FATTUR_ELETTR` smallint(6) DEFAULT NULL, `NGB_SR_FAT_ELETTR` smallint(6) DEFAULT NULL, `IFL_DIBA_VARIAZ` smallint(6) DEFAULT NULL, `IST_EXTRA` char(1) DEFAULT NULL, `NGB_LIN` smallint(6) DEFAULT NULL, `NGB_CAT_CF_SCO` smallint(6) DEFAULT NULL, `NGB_CAT_CF_PROVV` smallint(6) DEFAULT NULL, `IFL_NON_VAL_CAUZ` smallint(6) DEFAULT NULL, `NMP_ORD_BOL` double DEFAULT NULL, `NMP_BOLLENET` double DEFAULT NULL, `NMP_BOLLEIVA` double DEFAULT NULL, `NMP_ORDININET` double DEFAULT NULL, `NMP_ORDINIIVA` double DEFAULT NULL, `CDS_CTOCOR_BAN` char(12) DEFAULT NULL, `CSG_ID_BIC` char(12) DEFAULT NULL, `CKY_CNT_CPAR` char(9) DEFAULT NULL, `CKY_CNT_CPAR_ART` char(9) DEFAULT NULL, `CKY_CNT_CPAR_LAV` char(9) DEFAULT NULL, `CKY_CNT_CPAR_CDEP` char(9) DEFAULT NULL, `CKY_CNT_CPAR_SPESA` char(9) DEFAULT NULL, `CKY_CNT_CPAR_PREST` char(9) DEFAULT NULL, `CSG_CLI_RID` char(16) DEFAULT NULL, `CDS_SPEDIZ` char(6) DEFAULT NULL, `NGB_GG_PROR_SCAFIS` smallint(6) DEFAULT NULL, `IND_BAN_CASSA` char(1) DEFAULT NULL, `NGB_NUM_BAN` smallint(6) DEFAULT NULL, `CSG_CTOCOR` char(12) DEFAULT NULL, `IST_CTOCOR` char(1) DEFAULT NULL, `DTT_INI_RAPPRO` datetime DEFAULT NULL, `DTT_FIN_RAPPRO` datetime DEFAULT NULL, `CSG_SIA` char(5) DEFAULT NULL, `CDS_FIRMA_AZI` char(20) DEFAULT NULL, `NMP_FIDO_SCOP` double DEFAULT NULL, `NMP_FIDO_EFF` double DEFAULT NULL, `CDS_CODIMPRESA_RID` char(23) DEFAULT NULL, `CDS_CUC` char(8) DEFAULT NULL, `CDS_CONTAT_RIF` char(32) DEFAULT NULL, `CDS_CONTAT_SETT` char(32) DEFAULT NULL, `CDS_CONTAT_TEL` char(24) DEFAULT NULL, `CDS_CONTAT_NOTA` char(32) DEFAULT NULL, `IFL_CBL_SPORTIVO` smallint(6) DEFAULT NULL, `IFL_CBL_SPORTAZI` smallint(6) DEFAULT NULL, `NAL_CBL_SPORTALR` double DEFAULT NULL, `NAL_CBL_SPORTALC` double DEFAULT NULL, `CDS_RIFAMMPA` char(20) DEFAULT NULL, `IFL_OBRFAMPA` smallint(6) DEFAULT NULL, PRIMARY KEY (`CKY_CNT`), UNIQUE KEY `IMP_PICO_IND1` (`ID`));

-- Local contacts: Form1 reads the price list of customer code "CON" & id.
CREATE TABLE IF NOT EXISTS `contatti` (
  `id` int(11) NOT NULL AUTO_INCREMENT,
  `listino` varchar(45) DEFAULT NULL,
  `codfisc` varchar(45) DEFAULT NULL,
  `ragsoc` varchar(100) DEFAULT NULL,
  PRIMARY KEY (`id`)
);

-- The saved carts, one row a line.
CREATE TABLE IF NOT EXISTS `carrello` (
  `id` int(11) NOT NULL AUTO_INCREMENT,
  `cliente` varchar(45) DEFAULT NULL,
  `prodotto` varchar(45) DEFAULT NULL,
  `descrizione` varchar(255) DEFAULT NULL,
  `confezione` varchar(45) DEFAULT NULL,
  `quantita` varchar(45) DEFAULT NULL,
  `prezzo` varchar(45) DEFAULT NULL,
  `sconto` varchar(45) DEFAULT NULL,
  `iva` varchar(45) DEFAULT NULL,
  `magazzino` varchar(45) DEFAULT NULL,
  `note` varchar(255) DEFAULT NULL,
  `imposta` varchar(45) DEFAULT NULL,
  `contrassegno` varchar(45) DEFAULT NULL,
  `omaggi` varchar(45) DEFAULT NULL,
  `conf_omaggi` varchar(45) DEFAULT NULL,
  `codalt` varchar(45) DEFAULT NULL,
  PRIMARY KEY (`id`)
);

-- Confirmed orders: rifdoc is the customer code followed by the date and time.
CREATE TABLE IF NOT EXISTS `oc_testata` (
  `rifdoc` varchar(60) NOT NULL,
  `cliente` varchar(45) DEFAULT NULL,
  `data` varchar(45) DEFAULT NULL,
  `totale` varchar(45) DEFAULT NULL,
  `export` varchar(2) DEFAULT 'NO',
  `note` varchar(255) DEFAULT NULL,
  `pagamento` varchar(45) DEFAULT NULL,
  `trasporto` varchar(45) DEFAULT NULL,
  `dest_ragsoc` varchar(100) DEFAULT NULL,
  `dest_ind` varchar(100) DEFAULT NULL,
  `dest_cap` varchar(45) DEFAULT NULL,
  `dest_loc` varchar(100) DEFAULT NULL,
  `dest_pro` varchar(45) DEFAULT NULL
);

CREATE TABLE IF NOT EXISTS `oc_corpo` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `rifdoc` varchar(60) DEFAULT NULL,
  `cliente` varchar(45) DEFAULT NULL,
  `prodotto` varchar(45) DEFAULT NULL,
  `descrizione` varchar(255) DEFAULT NULL,
  `confezione` varchar(45) DEFAULT NULL,
  `quantita` varchar(45) DEFAULT NULL,
  `prezzo` varchar(45) DEFAULT NULL,
  `SCONTO` varchar(45) DEFAULT NULL,
  `magazzino` varchar(45) DEFAULT NULL,
  `omaggi` varchar(45) DEFAULT NULL,
  `conf_omaggi` varchar(45) DEFAULT NULL,
  PRIMARY KEY (`ID`)
);

-- Instalments of the customers (scadenzario).
CREATE TABLE IF NOT EXISTS `imp_scad_d` (
  `ID` int(11) NOT NULL AUTO_INCREMENT,
  `CKY_CNT` varchar(9) NOT NULL,
  `DTT_SCAD` date DEFAULT NULL,
  `CDS_PAR` varchar(30) NOT NULL DEFAULT '',
  `DTT_MOVC` datetime DEFAULT NULL,
  `IST_SCAD` char(1) DEFAULT NULL,
  `IST_STATO_PAG` varchar(10) DEFAULT NULL,
  `DTT_PAG` date DEFAULT NULL,
  `NMP_SCAD` decimal(12,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`ID`)
);
