-- First-install data of hermesg2 (loaded after schema.sql: scripts/db.sh loads db/*.sql in name order): the menu, one administrator user, one company
-- with the user's link and permissions, one fiscal year, its base currency and the configuracio rows.
-- Login: user code 1, password admin.

-- Menu options, as VerificarBD.VerficadorBD.ActuaMenu writes them from OpcionsMenuValid.XML
-- (an option that opens a submenu has no NomForm: NULL here; ActuaMenu writes it as '', which opens the submenu too).
INSERT INTO opcionsmenu (IdOpc, NumOpcio, Catala, Castella, Frances, NomForm) VALUES
(1,0,'Fitxers',NULL,NULL,NULL),
(2,0,'Entrada de dades',NULL,NULL,NULL),
(3,0,'Diari i Major',NULL,NULL,NULL),
(4,0,'Balanços',NULL,NULL,NULL),
(5,0,'Venciments',NULL,NULL,NULL),
(6,0,'Exercicis',NULL,NULL,NULL),
(7,0,'Utilitats',NULL,NULL,NULL),
(8,0,'Usuaris',NULL,NULL,NULL),
(9,0,'Sortir',NULL,NULL,NULL),
(101,1,'Pla de comptes',NULL,NULL,'Fitxers.PlaComptes'),
(102,1,'Centres de cost',NULL,NULL,'Fitxers.CentreCost'),
(103,1,'Bancs',NULL,NULL,'Fitxers.MantenimentBancs'),
(104,1,'Divises',NULL,NULL,'Fitxers.MantenimentDivi'),
(201,2,'Entrada d\'apunts',NULL,NULL,'EntradaApunts.EntradaDades'),
(202,2,'Operacions predefinides',NULL,NULL,'EntradaApunts.OperacionsPredef'),
(203,2,'Recuperar predefinides',NULL,NULL,'EntradaApunts.RecuperacioPredefinida'),
(204,2,'Amortitzacions',NULL,NULL,'Amortitzacions.Amortitzacions'),
(301,3,'Diari',NULL,NULL,'DiariMajor.Diari'),
(302,3,'Extractes del major',NULL,NULL,'DiariMajor.Extractes'),
(303,3,'Visualitzar saldos',NULL,NULL,'DiariMajor.VisualSaldos'),
(304,3,'Conciliació de compte',NULL,NULL,'DiariMajor.ConciliacioCompte'),
(305,3,'Punteig bancari',NULL,NULL,'DiariMajor.PunteigBancari'),
(401,4,'Manteniment de balanços',NULL,NULL,'Balanc.CreacioBalanc'),
(402,4,'Execució de balanços',NULL,NULL,'Balanc.ExecucioBalanc'),
(501,5,'Manteniment venciments',NULL,NULL,'Venciments.MantenimentVenciments'),
(502,5,'Visualitzar venciments',NULL,NULL,'Venciments.VisuaVenciment'),
(503,5,'Imprimir xecs',NULL,NULL,'Venciments.VisuaXecs'),
(504,5,'Generar transferències',NULL,NULL,'Venciments.Transferencia'),
(505,5,'Generar remesa d\'efectes',NULL,NULL,'Venciments.Remesa'),
(601,6,'Manteniment d\'exercicis',NULL,NULL,'Tancament.MantenimentExercicis'),
(602,6,'Tancament d\'exercici',NULL,NULL,'Tancament.Tancament'),
(603,6,'Obrir exercici anterior',NULL,NULL,'Tancament.ObrirExercici'),
(604,6,'Períodes',NULL,NULL,'Tancament.Periodes'),
(701,7,'Configuració',NULL,NULL,'ProgConf.ProgConfig'),
(702,7,'Importació Hermes',NULL,NULL,'Importacio.ImportacioHermes'),
(703,7,'Importació exterior',NULL,NULL,'Importacio.ImportacioExterior'),
(704,7,'Exportar empresa',NULL,NULL,'Importacio.ExportarEmpresa'),
(705,7,'Verificar base de dades',NULL,NULL,'VerificarBD.VerficadorBD'),
(801,8,'Gestió d\'usuaris',NULL,NULL,'GestioUsuaris'),
(802,8,'Permisos',NULL,NULL,'GestioPermisos');

INSERT INTO usuaris (Codi_Usuari, Nom_Usuari, Pwd, Nivell_Usuari, Alies, Idioma) VALUES
(1, 'Administrador', 'admin', '2-Administrador', 'Admin', 'Catala');

INSERT INTO empreses (Codi_Empresa, Nom_Empresa) VALUES (1, 'Empresa');

INSERT INTO empresausuari (Codi_Empresa, Codi_Usuari, IdOpcions_Prohibides) VALUES (1, 1, 1);

-- Every menu option for the user in the company, as GestioUsuaris.donarPermis gives them.
INSERT INTO menuempresausuari (id, IdUsrEmp, IdOpc, Privilegis, PrivilegiComptes)
SELECT NULL, 1, IdOpc, NULL, NULL FROM opcionsmenu ORDER BY IdOpc;

INSERT INTO exercicis (IdEmpresa, DataInici, DataFinal, EstatExercici, Tipus, NomExercici) VALUES
(1, '2026-01-01', '2026-12-31', 'Obert', 'Complert', '2026');

INSERT INTO moneda (id, Simbol, NomMoneda, Valor, DataActuaVal, GeneraDivisa, IdEmpresa, NomExercici) VALUES
(1, 'EUR', 'Euro', 1, '2026-01-01', 'Masculi', 1, '2026');

-- The company's settings, and the row IdEmpresa=0 that the program reads for NRT and Balancos.
INSERT INTO configuracio (Multimoneda, EstatOperacio, CentreCost, IniExercici, FiExercici, IdEmpresa, ConcepteLliure) VALUES
(0, 'Diari', 0, '2026-01-01', '2026-12-31', 1, '1'),
(0, NULL, NULL, NULL, NULL, 0, NULL);

-- The free concept (configuracio.ConcepteLliure) and its journal: nothing in the program creates concepts or
-- journals (they come with an import), and journal entry needs the free concept.
INSERT INTO diari (Diari, Designacio, Nom, IdEmpresa) VALUES (1, 'General', 'General', 1);
INSERT INTO concepte (Clau, Concepte, Diari, IdEmpresa, NomExercici) VALUES ('1', 'Concepte lliure', 1, 1, '2026');

-- The country PlaComptes proposes for a new account (CodiPais 376).
INSERT INTO paissos (CodiPais, Nom) VALUES (376, 'Andorra');
