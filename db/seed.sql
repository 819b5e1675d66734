-- First-install data of hermesg2 (loaded after schema.sql: scripts/db.sh loads db/*.sql in name order): the menu, one administrator user, one company
-- with the user's link and permissions, one fiscal year, its base currency and the configuracio rows.
-- Login: user code 1, password admin.

-- Menu options, as VerificarBD.VerficadorBD.ActuaMenu writes them from OpcionsMenuValid.XML
-- (an option that opens a submenu has no NomForm: NULL here; ActuaMenu writes it as '', which opens the submenu too).
INSERT INTO opcionsmenu (IdOpc, NumOpcio, Catala, Castella, Frances, NomForm) VALUES
(1,0,'Fitxers','Ficheros','Fichiers',NULL),
(2,0,'Entrada de dades','Entrada de datos','Saisie des données',NULL),
(3,0,'Diari i Major','Diario y Mayor','Journal et Grand livre',NULL),
(4,0,'Balanços','Balances','Bilans',NULL),
(5,0,'Venciments','Vencimientos','Échéances',NULL),
(6,0,'Exercicis','Ejercicios','Exercices',NULL),
(7,0,'Utilitats','Utilidades','Utilitaires',NULL),
(8,0,'Usuaris','Usuarios','Utilisateurs',NULL),
(9,0,'Sortir','Salir','Quitter',NULL),
(101,1,'Pla de comptes','Plan de cuentas','Plan comptable','Fitxers.PlaComptes'),
(102,1,'Centres de cost','Centros de coste','Centres de coût','Fitxers.CentreCost'),
(103,1,'Bancs','Bancos','Banques','Fitxers.MantenimentBancs'),
(104,1,'Divises','Divisas','Devises','Fitxers.MantenimentDivi'),
(201,2,'Entrada d\'apunts','Entrada de apuntes','Saisie des écritures','EntradaApunts.EntradaDades'),
(202,2,'Operacions predefinides','Operaciones predefinidas','Opérations prédéfinies','EntradaApunts.OperacionsPredef'),
(203,2,'Recuperar predefinides','Recuperar predefinidas','Récupérer les prédéfinies','EntradaApunts.RecuperacioPredefinida'),
(204,2,'Amortitzacions','Amortizaciones','Amortissements','Amortitzacions.Amortitzacions'),
(301,3,'Diari','Diario','Journal','DiariMajor.Diari'),
(302,3,'Extractes del major','Extractos del mayor','Extraits du grand livre','DiariMajor.Extractes'),
(303,3,'Visualitzar saldos','Visualizar saldos','Afficher les soldes','DiariMajor.VisualSaldos'),
(304,3,'Conciliació de compte','Conciliación de cuenta','Rapprochement de compte','DiariMajor.ConciliacioCompte'),
(305,3,'Punteig bancari','Punteo bancario','Pointage bancaire','DiariMajor.PunteigBancari'),
(401,4,'Manteniment de balanços','Mantenimiento de balances','Gestion des bilans','Balanc.CreacioBalanc'),
(402,4,'Execució de balanços','Ejecución de balances','Exécution des bilans','Balanc.ExecucioBalanc'),
(501,5,'Manteniment venciments','Mantenimiento vencimientos','Gestion des échéances','Venciments.MantenimentVenciments'),
(502,5,'Visualitzar venciments','Visualizar vencimientos','Afficher les échéances','Venciments.VisuaVenciment'),
(503,5,'Imprimir xecs','Imprimir cheques','Imprimer les chèques','Venciments.VisuaXecs'),
(504,5,'Generar transferències','Generar transferencias','Générer les virements','Venciments.Transferencia'),
(505,5,'Generar remesa d\'efectes','Generar remesa de efectos','Générer la remise d\'effets','Venciments.Remesa'),
(601,6,'Manteniment d\'exercicis','Mantenimiento de ejercicios','Gestion des exercices','Tancament.MantenimentExercicis'),
(602,6,'Tancament d\'exercici','Cierre de ejercicio','Clôture d\'exercice','Tancament.Tancament'),
(603,6,'Obrir exercici anterior','Abrir ejercicio anterior','Ouvrir l\'exercice précédent','Tancament.ObrirExercici'),
(604,6,'Períodes','Periodos','Périodes','Tancament.Periodes'),
(701,7,'Configuració','Configuración','Configuration','ProgConf.ProgConfig'),
(702,7,'Importació Hermes','Importación Hermes','Importation Hermes','Importacio.ImportacioHermes'),
(703,7,'Importació exterior','Importación exterior','Importation externe','Importacio.ImportacioExterior'),
(704,7,'Exportar empresa','Exportar empresa','Exporter la société','Importacio.ExportarEmpresa'),
(705,7,'Verificar base de dades','Verificar base de datos','Vérifier la base de données','VerificarBD.VerficadorBD'),
(801,8,'Gestió d\'usuaris','Gestión de usuarios','Gestion des utilisateurs','GestioUsuaris'),
(802,8,'Permisos','Permisos','Autorisations','GestioPermisos');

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
