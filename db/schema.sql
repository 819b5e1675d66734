-- Schema of database hermesg2 (MariaDB). scripts/db.sh creates the database and loads db/*.sql in name order.
-- Column names, order, types and lengths follow 016 DSVerificarBD where it describes a table (it is what
-- VerficadorBD creates and repairs from), the other typed datasets where it doesn't, and the positional
-- INSERTs of the code. Dates the code writes as dd/MM/yyyy text stay text. Short columns are SMALLINT and
-- Boolean columns TINYINT(1).

-- Users, companies and the menu

CREATE TABLE IF NOT EXISTS usuaris (
  Codi_Usuari INT NOT NULL AUTO_INCREMENT,
  Nom_Usuari VARCHAR(51) NULL,
  Pwd TEXT NULL,
  Nivell_Usuari VARCHAR(16) NULL,
  Alies VARCHAR(51) NULL,
  Idioma VARCHAR(9) NOT NULL,
  PRIMARY KEY (Codi_Usuari)
);

CREATE TABLE IF NOT EXISTS empreses (
  Codi_Empresa INT NOT NULL AUTO_INCREMENT,
  Nom_Empresa VARCHAR(51) NULL,
  Adreca VARCHAR(201) NULL,
  CPostal VARCHAR(6) NULL,
  Poblacio VARCHAR(151) NULL,
  CIF VARCHAR(101) NULL,
  Telefon VARCHAR(21) NULL,
  Telefon2 VARCHAR(21) NULL,
  Fax VARCHAR(21) NULL,
  Adreca_Internet VARCHAR(226) NULL,
  EMail_General VARCHAR(226) NULL,
  Codi_Pais INT NULL,
  Codi_Divisa VARCHAR(51) NULL,
  ArrodonimentDiv INT NULL,
  LogoEmpresaPetit TEXT NULL,
  LogoEmpresaGran TEXT NULL,
  PRIMARY KEY (Codi_Empresa)
);

CREATE TABLE IF NOT EXISTS empresausuari (
  Codi_Empresa INT NOT NULL,
  Codi_Usuari INT NULL,
  IdOpcions_Prohibides INT NOT NULL AUTO_INCREMENT,
  PRIMARY KEY (IdOpcions_Prohibides)
);

CREATE TABLE IF NOT EXISTS opcionsmenu (
  IdOpc INT NOT NULL,
  NumOpcio INT NULL,
  Catala VARCHAR(27) NULL,
  Castella VARCHAR(60) NULL,
  Frances VARCHAR(60) NULL,
  NomForm VARCHAR(36) NULL,
  PRIMARY KEY (IdOpc)
);

CREATE TABLE IF NOT EXISTS menuempresausuari (
  id INT NOT NULL AUTO_INCREMENT,
  IdUsrEmp INT NULL,
  IdOpc INT NULL,
  Privilegis BIGINT NULL,
  PrivilegiComptes VARCHAR(256) NULL,
  PRIMARY KEY (id)
);

-- Company settings (one row per company; the row with IdEmpresa=0 holds NRT and Balancos)

CREATE TABLE IF NOT EXISTS configuracio (
  id BIGINT NOT NULL AUTO_INCREMENT,
  Multimoneda SMALLINT NOT NULL,
  EstatOperacio VARCHAR(10) NULL,
  ConcepteLliure VARCHAR(4) NULL,
  ColorFonsForm VARCHAR(46) NULL,
  PeuLlistats VARCHAR(51) NULL,
  CentreCost SMALLINT NULL,
  IniExercici DATE NULL,
  FiExercici DATE NULL,
  Usuari VARCHAR(51) NULL,
  IdEmpresa BIGINT NOT NULL,
  ImpressionsEspecials VARCHAR(201) NULL,
  CCostDefecte BIGINT NULL,
  RutaAplGest VARCHAR(201) NULL,
  MarcConcil VARCHAR(3) NULL,
  ConservApuntNMarc SMALLINT NULL,
  ComptesResultat BIGINT NULL,
  CompteGuany BIGINT NULL,
  RutaImatge BLOB NULL,
  CompteICompres INT NULL,
  CompteIVendes INT NULL,
  IdAplExt INT NULL,
  ColorTramejatRpt VARCHAR(51) NULL,
  GrupComptes TEXT NULL,
  RutaImpExp VARCHAR(256) NULL,
  ConfigTELDAREN SMALLINT NULL DEFAULT 0,
  BloquejarApunts0 SMALLINT NULL,
  ProposarCCAnterior TINYINT(1) NULL DEFAULT 0,
  RecuperarCCG2 TINYINT(1) NULL DEFAULT 0,
  RecuperarVenciments TINYINT(1) NULL DEFAULT 1,
  DesglosOberturaCC TINYINT(1) NULL DEFAULT 0,
  Postick VARCHAR(60) NULL,
  NumSerie VARCHAR(200) NULL,
  NRT VARCHAR(10) NULL,
  Balancos VARCHAR(255) NULL,
  CompteICompresImportacio INT NULL,
  CompteDespesesBanc INT NULL,
  CompteIGIDespesesBanc INT NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS exercicis (
  IdExercici BIGINT NOT NULL AUTO_INCREMENT,
  IdEmpresa BIGINT NULL,
  DataInici DATE NULL,
  DataFinal DATE NULL,
  EstatExercici VARCHAR(7) NULL,
  Tipus VARCHAR(9) NULL,
  NomExercici VARCHAR(11) NULL,
  PRIMARY KEY (IdExercici)
);

CREATE TABLE IF NOT EXISTS periodes (
  id BIGINT NOT NULL AUTO_INCREMENT,
  IdEmpresa BIGINT NULL,
  NomExercici VARCHAR(11) NULL,
  DataInici DATE NULL,
  DataFinal DATE NULL,
  PRIMARY KEY (id)
);

-- Master files

-- Positional INSERT order of 009 MantenimentDivi and the column list of 014 DuplicacioDades.
CREATE TABLE IF NOT EXISTS placompte (
  Compte BIGINT NOT NULL,
  Designacio VARCHAR(150) NULL,
  CompteSuperior BIGINT NULL,
  Multi SMALLINT NULL,
  Actiu VARCHAR(45) NULL,
  Adreca VARCHAR(150) NULL,
  Poblacio VARCHAR(150) NULL,
  Pais INT NULL,
  Banc BIGINT NULL,
  IdEmpresa BIGINT NULL,
  CompteBanc VARCHAR(34) NULL,
  Swift VARCHAR(11) NULL,
  NomExercici VARCHAR(10) NULL,
  Id BIGINT NOT NULL AUTO_INCREMENT,
  FormaPagament INT NULL,
  Telefon VARCHAR(30) NULL,
  Mobil VARCHAR(30) NULL,
  Fax VARCHAR(30) NULL,
  Mail VARCHAR(80) NULL,
  Comentari VARCHAR(300) NULL,
  NRT VARCHAR(20) NULL,
  NomFiscal VARCHAR(150) NULL,
  PRIMARY KEY (Id),
  KEY placompte_emp (IdEmpresa, NomExercici, Compte)
);

CREATE TABLE IF NOT EXISTS concepte (
  Clau VARCHAR(5) NOT NULL,
  Concepte VARCHAR(58) NULL,
  Tipus BIGINT NULL,
  Compte VARCHAR(9) NULL,
  Cadena VARCHAR(5) NULL,
  Venciment BIGINT NULL,
  Diari INT NULL,
  Imports DOUBLE NULL,
  Obligatori SMALLINT NULL,
  ConceptePare VARCHAR(46) NULL,
  IdEmpresa INT NULL,
  id BIGINT NOT NULL AUTO_INCREMENT,
  NomExercici VARCHAR(11) NULL,
  IGIValor DOUBLE NULL,
  PRIMARY KEY (id)
);

-- Positional INSERT order of 009 MantenimentDivi.
CREATE TABLE IF NOT EXISTS moneda (
  id BIGINT NOT NULL,
  Simbol VARCHAR(5) NOT NULL,
  NomMoneda VARCHAR(51) NULL,
  Valor DOUBLE NULL,
  DataActuaVal DATE NULL,
  GeneraDivisa VARCHAR(51) NULL,
  IdEmpresa BIGINT NOT NULL,
  NomExercici VARCHAR(11) NOT NULL,
  PRIMARY KEY (id, IdEmpresa, NomExercici)
);

-- Positional INSERT order of 009 CentreCost.
CREATE TABLE IF NOT EXISTS centrecostos (
  Id BIGINT NOT NULL AUTO_INCREMENT,
  Codi VARCHAR(45) NULL,
  Designacio VARCHAR(50) NULL,
  idempresa BIGINT NULL,
  PRIMARY KEY (Id)
);

CREATE TABLE IF NOT EXISTS diari (
  Diari INT NOT NULL,
  Designacio VARCHAR(30) NULL,
  Nom VARCHAR(60) NULL,
  IdEmpresa BIGINT NOT NULL,
  PRIMARY KEY (Diari, IdEmpresa)
);

CREATE TABLE IF NOT EXISTS bancs (
  CodiBanc BIGINT NOT NULL,
  NomBanc VARCHAR(26) NULL,
  IdEmpresa BIGINT NULL,
  Compte VARCHAR(34) NULL,
  ABA VARCHAR(3) NULL,
  ComptePlaCompte VARCHAR(9) NULL,
  Ruta VARCHAR(256) NULL,
  Lliurador VARCHAR(6) NULL,
  Id BIGINT NOT NULL AUTO_INCREMENT,
  Link VARCHAR(255) NULL,
  Logo VARCHAR(255) NULL,
  Activat TINYINT(1) NULL DEFAULT 0,
  Swift VARCHAR(11) NULL,
  PerDefecte TINYINT(1) NULL DEFAULT 0,
  Despeses DOUBLE NULL,
  IGI TINYINT(1) NULL DEFAULT 0,
  ComptePontDebit VARCHAR(9) NULL,
  ComptePontCredit VARCHAR(9) NULL,
  PRIMARY KEY (Id)
);

CREATE TABLE IF NOT EXISTS paissos (
  CodiPais INT NOT NULL,
  Nom VARCHAR(100) NULL,
  PRIMARY KEY (CodiPais)
);

CREATE TABLE IF NOT EXISTS impost (
  Id BIGINT NOT NULL AUTO_INCREMENT,
  NomExercici VARCHAR(11) NULL,
  IdEmpresa BIGINT NULL,
  Compte VARCHAR(9) NULL,
  Percentatge DOUBLE NULL,
  Tipus VARCHAR(60) NULL,
  PRIMARY KEY (Id)
);

CREATE TABLE IF NOT EXISTS equivalmonedes (
  id BIGINT NOT NULL AUTO_INCREMENT,
  idEmpresa BIGINT NULL,
  CodiApl INT NULL,
  PRIMARY KEY (id)
);

-- Journal (ledger lines), predefined operations, due dates and depreciation plans

-- Column order of 011 ImportacioExterior (26 columns).
CREATE TABLE IF NOT EXISTS major (
  Operacio BIGINT NOT NULL,
  Apunt INT NULL,
  Dates VARCHAR(51) NULL,
  Moneda VARCHAR(11) NULL,
  Canvi DOUBLE NULL,
  Compte VARCHAR(9) NULL,
  Clau VARCHAR(5) NULL,
  Debit DOUBLE NULL,
  Venciment VARCHAR(51) NULL,
  EstatOperacio VARCHAR(10) NULL,
  Usuari VARCHAR(51) NULL,
  Credit DOUBLE NULL,
  NomExercici VARCHAR(51) NULL,
  CentreCost VARCHAR(46) NULL,
  id INT NOT NULL AUTO_INCREMENT,
  Concepte VARCHAR(51) NULL,
  Conciliat VARCHAR(2) NULL,
  DescCompte VARCHAR(51) NULL,
  Import DOUBLE NULL,
  IdEmpresa INT NULL,
  ContConci INT NULL,
  NumAmortitzacio BIGINT NULL,
  Document VARCHAR(51) NULL,
  ImportMultiM DECIMAL(15,2) NULL,
  IGIValor DOUBLE NULL,
  BaseImponible DOUBLE NULL,
  PRIMARY KEY (id),
  KEY major_emp (IdEmpresa, NomExercici, Operacio),
  KEY major_compte (IdEmpresa, NomExercici, Compte)
);

CREATE TABLE IF NOT EXISTS opepredefi (
  Operacio BIGINT NOT NULL,
  Apunt INT NULL,
  Dates VARCHAR(51) NULL,
  DataMax VARCHAR(51) NULL,
  Moneda VARCHAR(11) NULL,
  Canvi DOUBLE NULL,
  Compte VARCHAR(9) NULL,
  Clau VARCHAR(5) NULL,
  Debit DOUBLE NULL,
  Venciment VARCHAR(51) NULL,
  EstatOperacio VARCHAR(10) NULL,
  Usuari VARCHAR(51) NULL,
  Credit DOUBLE NULL,
  NomExercici VARCHAR(51) NULL,
  CentreCost VARCHAR(46) NULL,
  id INT NOT NULL AUTO_INCREMENT,
  Concepte VARCHAR(51) NULL,
  Conciliat VARCHAR(2) NULL,
  DescCompte VARCHAR(51) NULL,
  Import DOUBLE NULL,
  IdEmpresa BIGINT NULL,
  IGIValor DOUBLE NULL,
  BaseImponible DOUBLE NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS marcaopepredefi (
  Operacio BIGINT NOT NULL,
  Gener SMALLINT NULL DEFAULT 0,
  Febrer SMALLINT NULL DEFAULT 0,
  Marc SMALLINT NULL DEFAULT 0,
  Abril SMALLINT NULL DEFAULT 0,
  Maig SMALLINT NULL DEFAULT 0,
  Juny SMALLINT NULL DEFAULT 0,
  Juliol SMALLINT NULL DEFAULT 0,
  Agost SMALLINT NULL DEFAULT 0,
  Setembre SMALLINT NULL DEFAULT 0,
  Octubre SMALLINT NULL DEFAULT 0,
  Novembre SMALLINT NULL DEFAULT 0,
  Desembre SMALLINT NULL DEFAULT 0,
  IdEmpresa BIGINT NOT NULL,
  Ano BIGINT NOT NULL,
  NomExercici VARCHAR(11) NULL
);

CREATE TABLE IF NOT EXISTS venciment (
  id BIGINT NOT NULL AUTO_INCREMENT,
  compte BIGINT NULL,
  Data VARCHAR(51) NULL,
  Operacio BIGINT NULL,
  Apunt VARCHAR(46) NOT NULL,
  Concepte VARCHAR(51) NULL,
  Debit DOUBLE NULL,
  Credit DOUBLE NULL,
  Xec SMALLINT NULL,
  Clau VARCHAR(46) NULL,
  DescCompte VARCHAR(51) NULL,
  Divisa BIGINT NULL,
  Import DOUBLE NULL,
  IdEmpresa INT NULL,
  FormaPagament INT NULL,
  NumXec VARCHAR(60) NULL,
  NomExercici VARCHAR(11) NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS fitxersoperacions (
  id BIGINT NOT NULL AUTO_INCREMENT,
  Operacio BIGINT NULL,
  NomFitxer VARCHAR(255) NULL,
  RutaFitxer VARCHAR(255) NULL,
  IdEmpresa BIGINT NULL,
  NomExercici VARCHAR(11) NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS amortitzacions (
  NumAmortitzacio BIGINT NOT NULL,
  Apunt INT NULL,
  Dates VARCHAR(51) NULL,
  DataMax VARCHAR(51) NULL,
  Moneda VARCHAR(11) NULL,
  Canvi DOUBLE NULL,
  Compte VARCHAR(9) NULL,
  Clau VARCHAR(5) NULL,
  Debit DOUBLE NULL,
  Venciment VARCHAR(51) NULL,
  EstatOperacio VARCHAR(10) NULL,
  Usuari VARCHAR(51) NULL,
  Credit DOUBLE NULL,
  NomExercici VARCHAR(51) NULL,
  CentreCost VARCHAR(46) NULL,
  id INT NOT NULL AUTO_INCREMENT,
  Concepte VARCHAR(51) NULL,
  Conciliat VARCHAR(2) NULL,
  DescCompte VARCHAR(51) NULL,
  Imports DOUBLE NULL,
  IdEmpresa BIGINT NULL,
  Descriptiu VARCHAR(51) NULL,
  Periode INT NULL,
  Tipus INT NULL,
  QuantitatMesos INT NULL,
  CuotaMensual DOUBLE NULL,
  DataCompra DATE NULL,
  Valor DOUBLE NULL,
  ImportCompra DOUBLE NULL,
  CompteAmortitzacio BIGINT NULL,
  DescCompteAmortitzacio VARCHAR(56) NULL,
  CompteImmobilitzat BIGINT NULL,
  DescCompteImmobilitzat VARCHAR(50) NULL,
  Parada SMALLINT NULL DEFAULT 0,
  Comentari VARCHAR(255) NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS marcaamortitzacions (
  NumAmortitzacio BIGINT NOT NULL,
  Gener SMALLINT NULL,
  Febrer SMALLINT NULL,
  Marc SMALLINT NULL,
  Abril SMALLINT NULL,
  Maig SMALLINT NULL,
  Juny SMALLINT NULL,
  Juliol SMALLINT NULL,
  Agost SMALLINT NULL,
  Setembre SMALLINT NULL,
  Octubre SMALLINT NULL,
  Novembre SMALLINT NULL,
  Desembre SMALLINT NULL,
  IdEmpresa BIGINT NOT NULL,
  Ano BIGINT NOT NULL,
  NomExercici VARCHAR(11) NULL
);

-- Balances and budgets

CREATE TABLE IF NOT EXISTS balanc (
  id INT NOT NULL AUTO_INCREMENT,
  Balanc VARCHAR(60) NULL,
  Titol VARCHAR(100) NULL,
  Peu VARCHAR(100) NULL,
  Cadena VARCHAR(60) NULL,
  CompteSup INT NULL,
  CompteInf INT NULL,
  Mascara VARCHAR(60) NULL,
  Designacio VARCHAR(60) NULL,
  Concepte VARCHAR(60) NULL,
  IdEmpresa INT NULL,
  Tipus1 SMALLINT NULL,
  Tipus2 INT NULL,
  Tipus3 INT NULL,
  Tipus4 BIGINT NULL,
  Tipus5 SMALLINT NULL,
  CentreCost INT NULL,
  SaltPagina SMALLINT NULL,
  PRIMARY KEY (id)
);

CREATE TABLE IF NOT EXISTS pressupost (
  IdPressupost INT NOT NULL AUTO_INCREMENT,
  Compte BIGINT NULL,
  DescCompte VARCHAR(51) NULL,
  NomExercici VARCHAR(11) NULL,
  IdEmpresa INT NULL,
  Moneda INT NULL,
  Canvi DOUBLE NULL,
  Debit DOUBLE NULL,
  Credit DOUBLE NULL,
  `1` DOUBLE NULL,
  `2` DOUBLE NULL,
  `3` DOUBLE NULL,
  `4` DOUBLE NULL,
  `5` DOUBLE NULL,
  `6` DOUBLE NULL,
  `7` DOUBLE NULL,
  `8` DOUBLE NULL,
  `9` DOUBLE NULL,
  `10` DOUBLE NULL,
  `11` DOUBLE NULL,
  `12` DOUBLE NULL,
  CentreCost VARCHAR(46) NULL,
  Dates VARCHAR(51) NULL,
  PRIMARY KEY (IdPressupost)
);

-- Official balance layouts (filled from XML by ProgConf.OmplirTaulaBalAP); the 805 ones carry XML tag names.

CREATE TABLE IF NOT EXISTS balancactiupassiu (
  Id BIGINT NOT NULL AUTO_INCREMENT,
  Grup1 VARCHAR(9) NULL, Grup2 VARCHAR(9) NULL, Grup3 VARCHAR(9) NULL, Grup4 VARCHAR(9) NULL, Grup5 VARCHAR(9) NULL,
  Intitulat VARCHAR(76) NULL,
  ComptesPositius VARCHAR(256) NULL,
  ComptesNegatius VARCHAR(256) NULL,
  AnyCursPositiu DOUBLE NULL, AnyCursNegatiu DOUBLE NULL, AnteriorPositiu DOUBLE NULL, AnteriorNegatiu DOUBLE NULL,
  NomFitxer VARCHAR(46) NULL,
  NomExercici VARCHAR(46) NULL,
  IdEmpresa BIGINT NULL,
  PRIMARY KEY (Id)
);
CREATE TABLE IF NOT EXISTS balancap7 LIKE balancactiupassiu;
CREATE TABLE IF NOT EXISTS balancap8 LIKE balancactiupassiu;
CREATE TABLE IF NOT EXISTS balancap9 LIKE balancactiupassiu;
CREATE TABLE IF NOT EXISTS balancap10 LIKE balancactiupassiu;
ALTER TABLE balancap10 ADD COLUMN IF NOT EXISTS Xml1 VARCHAR(60) NULL, ADD COLUMN IF NOT EXISTS Xml2 VARCHAR(60) NULL;
CREATE TABLE IF NOT EXISTS balanc805a1 LIKE balancap10;
CREATE TABLE IF NOT EXISTS balanc805a2 LIKE balancap10;
CREATE TABLE IF NOT EXISTS balanc805a4 LIKE balancap10;
CREATE TABLE IF NOT EXISTS balanc805b1 LIKE balancap10;
CREATE TABLE IF NOT EXISTS balanc805b2 LIKE balancap10;
