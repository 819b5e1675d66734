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

-- Official balance layouts of the balance types that nothing fills (VisorBalanc reads the table of the type,
-- rows for every company); the other seven come from 013_ProgConf/src/Actualitzacio, loaded by the verifier.
-- Balance type 6: balance sheet.
INSERT INTO balancactiupassiu (Grup1, Grup2, Grup3, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer) VALUES
('ACTIU', 'A', NULL, 'A) Actiu no corrent', '2', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'A', 'I', 'I. Immobilitzat intangible', '20,280,290', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'A', 'II', 'II. Immobilitzat material', '21,23,281,291', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'A', 'III', 'III. Inversions immobiliàries', '22,282,292', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'A', 'IV', 'IV. Inversions financeres a llarg termini', '24,25,26,293,294,295,296,297,298', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', NULL, 'B) Actiu corrent', '3,43,44,460,470,471,472,473,490,480,53,54,57,59', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', 'I', 'I. Existències', '3', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', 'II', 'II. Deutors comercials i altres comptes a cobrar', '43,44,460,470,471,472,473,490', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', 'III', 'III. Inversions financeres a curt termini', '53,54,59', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', 'IV', 'IV. Periodificacions a curt termini', '480', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'B', 'V', 'V. Efectiu i altres actius líquids', '57', '', 'ImpBalancActiuPassiu'),
('ACTIU', 'T', NULL, 'TOTAL ACTIU (A+B)', '2,3,43,44,460,470,471,472,473,490,480,53,54,57,59', '', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', NULL, 'A) Patrimoni net', '', '10,11,12,13,6,7', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', 'I', 'I. Capital', '', '10', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', 'II', 'II. Reserves', '', '11', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', 'III', 'III. Resultats d''exercicis anteriors', '', '120,121', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', 'IV', 'IV. Resultat de l''exercici', '', '129,6,7', 'ImpBalancActiuPassiu'),
('PASSIU', 'A', 'V', 'V. Subvencions, donacions i llegats rebuts', '', '13', 'ImpBalancActiuPassiu'),
('PASSIU', 'B', NULL, 'B) Passiu no corrent', '', '14,15,16,17,18', 'ImpBalancActiuPassiu'),
('PASSIU', 'B', 'I', 'I. Provisions a llarg termini', '', '14', 'ImpBalancActiuPassiu'),
('PASSIU', 'B', 'II', 'II. Deutes a llarg termini', '', '15,16,17,18', 'ImpBalancActiuPassiu'),
('PASSIU', 'C', NULL, 'C) Passiu corrent', '', '40,41,465,475,476,477,485,50,51,52,55,56', 'ImpBalancActiuPassiu'),
('PASSIU', 'C', 'I', 'I. Deutes a curt termini', '', '50,51,52,55,56', 'ImpBalancActiuPassiu'),
('PASSIU', 'C', 'II', 'II. Creditors comercials i altres comptes a pagar', '', '40,41,465,475,476,477', 'ImpBalancActiuPassiu'),
('PASSIU', 'C', 'III', 'III. Periodificacions a curt termini', '', '485', 'ImpBalancActiuPassiu'),
('PASSIU', 'T', NULL, 'TOTAL PATRIMONI NET I PASSIU (A+B+C)', '', '10,11,12,13,6,7,14,15,16,17,18,40,41,465,475,476,477,485,50,51,52,55,56', 'ImpBalancActiuPassiu');
-- Balance type 7: profit and loss account.
INSERT INTO balancap7 (Grup1, Grup2, Grup3, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer) VALUES
('PG', '1', NULL, '1. Vendes i prestació de serveis', '', '70', 'ImpBalancAP7'),
('PG', '2', NULL, '2. Variació d''existències', '', '61,71', 'ImpBalancAP7'),
('PG', '3', NULL, '3. Aprovisionaments', '', '60', 'ImpBalancAP7'),
('PG', '4', NULL, '4. Altres ingressos d''explotació', '', '73,74,75', 'ImpBalancAP7'),
('PG', '5', NULL, '5. Despeses de personal', '', '64', 'ImpBalancAP7'),
('PG', '6', NULL, '6. Altres despeses d''explotació', '', '62,631,634,636,639,65', 'ImpBalancAP7'),
('PG', '7', NULL, '7. Amortització de l''immobilitzat', '', '68', 'ImpBalancAP7'),
('PG', '8', NULL, '8. Deterioraments i resultats per alienacions', '', '67,69,77,79', 'ImpBalancAP7'),
('PG', 'A', NULL, 'A) RESULTAT D''EXPLOTACIÓ (1 a 8)', '', '60,61,62,631,634,636,639,64,65,68,70,71,73,74,75,67,69,77,79', 'ImpBalancAP7'),
('PG', '9', NULL, '9. Ingressos financers', '', '76', 'ImpBalancAP7'),
('PG', '10', NULL, '10. Despeses financeres', '', '66', 'ImpBalancAP7'),
('PG', 'B', NULL, 'B) RESULTAT FINANCER (9+10)', '', '66,76', 'ImpBalancAP7'),
('PG', 'C', NULL, 'C) RESULTAT ABANS D''IMPOSTOS (A+B)', '', '60,61,62,631,634,636,639,64,65,66,67,68,69,70,71,73,74,75,76,77,79', 'ImpBalancAP7'),
('PG', '11', NULL, '11. Impost sobre beneficis', '', '630', 'ImpBalancAP7'),
('PG', 'D', NULL, 'D) RESULTAT DE L''EXERCICI (C+11)', '', '6,7', 'ImpBalancAP7');
-- Balance type 8: balance sheet by its main parts.
INSERT INTO balancap8 (Grup1, Grup2, Grup3, Intitulat, ComptesPositius, ComptesNegatius, NomFitxer) VALUES
('ACTIU', 'A', NULL, 'A) Actiu no corrent', '2', '', 'ImpBalancAP8'),
('ACTIU', 'B', NULL, 'B) Actiu corrent', '3,43,44,460,470,471,472,473,490,480,53,54,57,59', '', 'ImpBalancAP8'),
('ACTIU', 'T', NULL, 'TOTAL ACTIU (A+B)', '2,3,43,44,460,470,471,472,473,490,480,53,54,57,59', '', 'ImpBalancAP8'),
('PASSIU', 'A', NULL, 'A) Patrimoni net', '', '10,11,12,13,6,7', 'ImpBalancAP8'),
('PASSIU', 'B', NULL, 'B) Passiu no corrent', '', '14,15,16,17,18', 'ImpBalancAP8'),
('PASSIU', 'C', NULL, 'C) Passiu corrent', '', '40,41,465,475,476,477,485,50,51,52,55,56', 'ImpBalancAP8'),
('PASSIU', 'T', NULL, 'TOTAL PATRIMONI NET I PASSIU (A+B+C)', '', '10,11,12,13,6,7,14,15,16,17,18,40,41,465,475,476,477,485,50,51,52,55,56', 'ImpBalancAP8');
