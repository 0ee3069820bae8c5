-- SISy.mdb as SQL text; the build makes it a SQLite file (sqlite3 Daten/SISy.mdb < Daten/SISy.sql).
-- Booleans -1/0 (Jet), dates ISO text, energies in MeV, emissions and branch fractions as 0..1.
BEGIN;

CREATE TABLE Allgemein (OZahl INTEGER, NKurz TEXT, NName TEXT, EName TEXT, RAMasse DOUBLE, Dichte DOUBLE,
  DText TEXT, AZ INTEGER, MPkt DOUBLE, BPkt DOUBLE, Sigma DOUBLE);
-- Dichte g/cm³, AZ 0 fest / 1 flüssig / 2 gasförmig, MPkt/BPkt in K, Sigma thermischer n-Einfang in barn
INSERT INTO Allgemein VALUES
 (27,'Co','Cobalt','Cobalt',58.933,8.90,NULL,0,1768,3200,37.18),
 (28,'Ni','Nickel','Nickel',58.693,8.91,NULL,0,1728,3186,4.49),
 (38,'Sr','Strontium','Strontium',87.62,2.64,NULL,0,1050,1655,1.28),
 (39,'Y','Yttrium','Yttrium',88.906,4.47,NULL,0,1799,3609,1.28),
 (40,'Zr','Zirconium','Zirconium',91.224,6.52,NULL,0,2128,4682,0.185),
 (43,'Tc','Technetium','Technetium',98,11.5,NULL,0,2430,4538,20),
 (44,'Ru','Ruthenium','Ruthenium',101.07,12.45,NULL,0,2607,4423,2.56),
 (53,'I','Iod','Iodine',126.904,4.93,NULL,0,386.85,457.4,6.15),
 (54,'Xe','Xenon','Xenon',131.293,0.005894,'0 °C, 1013 hPa',2,161.4,165.05,23.9),
 (55,'Cs','Caesium','Caesium',132.905,1.93,NULL,0,301.6,944,29.0),
 (56,'Ba','Barium','Barium',137.327,3.51,NULL,0,1000,2170,1.1),
 (62,'Sm','Samarium','Samarium',150.36,7.52,NULL,0,1345,2067,5922),
 (63,'Eu','Europium','Europium',151.964,5.24,NULL,0,1099,1802,4530),
 (82,'Pb','Blei','Lead',207.2,11.34,NULL,0,600.61,2022,0.171),
 (84,'Po','Polonium','Polonium',209,9.2,NULL,0,527,1235,NULL);

CREATE TABLE Nuklide (Nr INTEGER PRIMARY KEY, Name TEXT, NKurz TEXT, MZahl INTEGER, Meta BOOLEAN,
  NZahl INTEGER, PZahl INTEGER, Art1 TEXT, Art2 TEXT, Anteil1 DOUBLE, Anteil2 DOUBLE, HWZWert DOUBLE,
  HWZEinheit TEXT, HWZDays DOUBLE, SpezAkt DOUBLE, Spaltbar BOOLEAN, Tochter1 TEXT, Tochter2 TEXT, GK DOUBLE);
-- Art 'a','b-','b+','sf','it' (isomerer Übergang),'st' (stabil); HWZDays Halbwertszeit in d (stabil 0);
-- SpezAkt Bq/g; GK Gammadosisleistungskonstante H*(10) in Sv m²/(h Bq)
INSERT INTO Nuklide VALUES
 (1,'Co-60','Co',60,0,33,27,'b-',NULL,1,NULL,5.2714,'y',1925.38,4.19E+13,0,'Ni-60',NULL,3.5E-13),
 (2,'Ni-60','Ni',60,0,32,28,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (3,'Sr-90','Sr',90,0,52,38,'b-',NULL,1,NULL,28.79,'y',10515.5,5.11E+12,0,'Y-90',NULL,NULL),
 (4,'Y-90','Y',90,0,51,39,'b-',NULL,1,NULL,64.05,'h',2.66875,2.01E+16,0,'Zr-90',NULL,NULL),
 (5,'Zr-90','Zr',90,0,50,40,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (6,'Cs-137','Cs',137,0,82,55,'b-','b-',0.947,0.053,30.08,'y',10986.7,3.21E+12,0,'Ba-137m','Ba-137',9.3E-14),
 (7,'Ba-137m','Ba',137,-1,81,56,'it',NULL,1,NULL,2.552,'m',0.00177222,1.99E+19,0,'Ba-137',NULL,9.8E-14),
 (8,'Ba-137','Ba',137,0,81,56,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (9,'I-131','I',131,0,78,53,'b-',NULL,1,NULL,8.0252,'d',8.0252,4.60E+15,0,'Xe-131',NULL,6.5E-14),
 (10,'Xe-131','Xe',131,0,77,54,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (11,'Tc-99m','Tc',99,-1,56,43,'it','b-',0.99996,0.00004,6.0067,'h',0.250279,1.95E+17,0,'Tc-99','Ru-99',2.1E-14),
 (12,'Tc-99','Tc',99,0,56,43,'b-',NULL,1,NULL,211100,'y',7.71043E+07,6.34E+08,0,'Ru-99',NULL,NULL),
 (13,'Ru-99','Ru',99,0,55,44,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (14,'Po-210','Po',210,0,126,84,'a',NULL,1,NULL,138.376,'d',138.376,1.66E+14,0,'Pb-206',NULL,NULL),
 (15,'Pb-206','Pb',206,0,124,82,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL),
 (16,'Eu-150','Eu',150,0,87,63,'b+',NULL,1,NULL,36.9,'y',13477.7,2.39E+12,0,'Sm-150',NULL,NULL),
 (17,'Sm-150','Sm',150,0,88,62,'st',NULL,NULL,NULL,NULL,'',0,NULL,0,NULL,NULL,NULL);

CREATE TABLE MutterTochter (Mutter TEXT, Tochter TEXT, Anteil DOUBLE, Zerfall TEXT);
-- Anteil in Prozent
INSERT INTO MutterTochter VALUES
 ('Co-60','Ni-60',100,'b-'),('Sr-90','Y-90',100,'b-'),('Y-90','Zr-90',100,'b-'),
 ('Cs-137','Ba-137m',94.7,'b-'),('Cs-137','Ba-137',5.3,'b-'),('Ba-137m','Ba-137',100,'it'),
 ('I-131','Xe-131',100,'b-'),('Tc-99m','Tc-99',99.9963,'it'),('Tc-99m','Ru-99',0.0037,'b-'),
 ('Tc-99','Ru-99',100,'b-'),('Po-210','Pb-206',100,'a'),('Eu-150','Sm-150',100,'b+');

CREATE TABLE Alpha (Name TEXT, Energie DOUBLE, Emission DOUBLE);
INSERT INTO Alpha VALUES ('Po-210',5.3044,0.99999),('Po-210',4.5167,0.00001);

-- EReichweite: mittlere Betaenergie in MeV (Spalte "Mittl. E [MeV]")
CREATE TABLE Beta (Name TEXT, EMaximal DOUBLE, Emission DOUBLE, EReichweite DOUBLE);
INSERT INTO Beta VALUES
 ('Co-60',0.3179,0.9988,0.0958),('Co-60',1.4915,0.0012,0.6258),
 ('Sr-90',0.5460,1.0,0.1958),('Y-90',2.2801,0.99983,0.9267),
 ('Cs-137',0.5140,0.947,0.1741),('Cs-137',1.1756,0.053,0.4163),
 ('I-131',0.2479,0.0210,0.0694),('I-131',0.3338,0.0723,0.0969),('I-131',0.6063,0.8960,0.1819),('I-131',0.8069,0.0039,0.2835),
 ('Tc-99',0.2935,0.99998,0.0846);

-- GKSvBq: Dosisleistungskonstante der Linie in Sv m²/(h Bq)
CREATE TABLE Gamma (Nr INTEGER PRIMARY KEY, Name TEXT, Energie DOUBLE, Emission DOUBLE, GKSvBq DOUBLE);
INSERT INTO Gamma VALUES
 (1,'Co-60',1.1732,0.9985,1.64E-13),(2,'Co-60',1.3325,0.9998,1.86E-13),
 (3,'Cs-137',0.6617,0.851,9.3E-14),(4,'Ba-137m',0.6617,0.899,9.8E-14),
 (5,'I-131',0.0802,0.0262,2.7E-16),(6,'I-131',0.2843,0.0612,2.96E-15),(7,'I-131',0.3645,0.815,5.05E-14),
 (8,'I-131',0.6370,0.0716,7.5E-15),(9,'I-131',0.7229,0.0177,2.05E-15),
 (10,'Tc-99m',0.1405,0.885,1.9E-14),(11,'Po-210',0.8031,0.0000103,NULL),
 (12,'Eu-150',0.3340,0.960,NULL),(13,'Eu-150',0.4394,0.804,NULL),(14,'Eu-150',0.5843,0.526,NULL);

CREATE TABLE Dictionary (D TEXT, E TEXT, F TEXT);
INSERT INTO Dictionary VALUES
 ('Abschirmung','shielding','blindage'),('Aktivität','activity','activité'),
 ('Dosisleistung','dose rate','débit de dose'),('Freigrenze','exemption level','seuil d''exemption'),
 ('Halbwertszeit','half-life','période radioactive'),('Kontamination','contamination','contamination'),
 ('Nuklid','nuclide','nucléide'),('Ortsdosisleistung','ambient dose rate','débit de dose ambiant'),
 ('Strahlenschutz','radiation protection','radioprotection'),('Tochternuklid','daughter nuclide','nucléide descendant'),
 ('Zerfall','decay','désintégration');

CREATE TABLE Literatur (Quelle TEXT, Titel TEXT);
INSERT INTO Literatur VALUES
 ('IAEA19','IAEA SSR-6 (Rev. 1), 2018'),
 ('SSV19','Strahlenschutzverordnung 2018, Anlage 4'),
 ('STSV13','Strahlenschutzverordnung StSV 2017, Anhang 3');

-- StrlSchV 2018 Anlage 4 Tabelle 1: 2 Freigrenze Bq, 3 Freigrenze/Freigabe Bq/g, 4 HRQ TBq, 5 Oberflächenkont. Bq/cm²,
-- 6 Bauschutt >1000 Mg/a, 7 Bodenflächen, 8 Deponie <100 Mg/a, 9 Verbrennung <100 Mg/a, 10 Deponie <1000 Mg/a,
-- 11 Verbrennung <1000 Mg/a (Bq/g), 12 Gebäude Wiederverwendung, 13 Gebäude Abriss (Bq/cm²), 14 Metallschrott Bq/g, 15 HWZ
CREATE TABLE SSV19 ([0] INTEGER, [1] TEXT, [1v] TEXT, [2] DOUBLE, [3] DOUBLE, [4] DOUBLE, [5] DOUBLE, [6] DOUBLE, [7] DOUBLE,
  [8] DOUBLE, [9] DOUBLE, [10] DOUBLE, [11] DOUBLE, [12] DOUBLE, [13] DOUBLE, [14] DOUBLE, [15] TEXT, AWert BOOLEAN);
INSERT INTO SSV19 VALUES
 (27,'Co-60','',1E5,0.1,0.03,1,0.09,0.03,4,4,2,2,0.4,3,0.6,'5,27 a',-1),
 (38,'Sr-90','+',1E4,1,1,2,2,0.002,30,30,10,10,30,300,20,'28,8 a',-1),
 (39,'Y-90','',1E5,1000,5,10,1000,1000,1000,1000,1000,1000,100,1000,1000,'2,67 d',-1),
 (43,'Tc-99','',1E7,1,NULL,100,1,0.1,60,100,20,50,100,1000,6,'2,1E+05 a',-1),
 (43,'Tc-99m','',1E7,100,0.7,100,100,100,1000,1000,1000,1000,1000,1000,100,'6,01 h',-1),
 (53,'I-131','',1E6,10,0.2,20,10,10,100,100,100,100,100,100,10,'8,02 d',-1),
 (55,'Cs-137','+',1E4,0.1,0.1,2,0.06,0.06,10,20,6,10,2,10,0.6,'30,1 a',-1),
 (84,'Po-210','',1E4,0.1,0.06,0.1,0.1,0.04,1,1,0.6,1,0.3,0.3,0.1,'138 d',-1),
 (63,'Eu-150','12,6 h',1E6,1000,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'12,6 h',0),
 (63,'Eu-150','34,2 a',1E6,0.1,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,NULL,'34,2 a',-1);

-- StSV 2017 Anhang 3: 2 HWZ, 3 Zerfall, 4 e inh Sv/Bq, 5 e ing Sv/Bq, 6 h10 (mSv/h)/GBq, 7 h0.07 (mSv/h)/GBq,
-- 8 hc0.07 (mSv/h)/(kBq/cm²), 9 LE Bq/kg, 10 LA Bq, 11 CA Bq/m³, 12 CS Bq/cm², 13 instabiles Tochternuklid
CREATE TABLE [CH-STSV17Num] ([0] INTEGER, [1] TEXT, [1v] TEXT, [2] TEXT, [3] TEXT, [4] DOUBLE, [5] DOUBLE, [6] DOUBLE,
  [7] DOUBLE, [8] DOUBLE, [9] DOUBLE, [10] DOUBLE, [10v] TEXT, [11] DOUBLE, [11v] TEXT, [12] DOUBLE, [13] TEXT, AWert BOOLEAN);
INSERT INTO [CH-STSV17Num] VALUES
 (27,'Co-60','','5.27 a','β-',1.7E-8,3.4E-9,0.35,150,1.4,1E2,1E5,NULL,5E2,NULL,3,NULL,-1),
 (38,'Sr-90','','28.8 a','β-',7.7E-8,2.8E-8,NULL,700,1.5,1E3,1E4,NULL,1E2,NULL,3,'Y-90',-1),
 (39,'Y-90','','2.67 d','β-',1.7E-9,2.7E-9,NULL,1900,1.9,1E6,1E5,NULL,5E3,NULL,30,NULL,-1),
 (43,'Tc-99','','2.1E5 a','β-',3.2E-9,7.8E-10,NULL,1000,1.1,1E3,1E7,NULL,3E3,NULL,30,NULL,-1),
 (43,'Tc-99m','','6.01 h','IT',2.9E-11,2.2E-11,0.021,3,0.2,1E5,1E7,NULL,3E5,NULL,100,NULL,-1),
 (53,'I-131','','8.02 d','β-',1.1E-8,2.2E-8,0.065,1300,1.4,1E4,1E6,NULL,8E2,NULL,10,NULL,-1),
 (55,'Cs-137','','30.1 a','β-',6.7E-9,1.3E-8,0.093,1100,1.4,1E2,1E4,NULL,1E3,NULL,3,'Ba-137m',-1),
 (84,'Po-210','','138 d','α',2.2E-6,2.4E-7,NULL,NULL,NULL,1E2,1E4,NULL,4,NULL,0.3,NULL,-1),
 (63,'Eu-150','12.6 h','12.6 h','β-',2.8E-10,3.8E-10,NULL,NULL,NULL,1E6,1E6,NULL,3E4,NULL,NULL,NULL,0),
 (63,'Eu-150','34.2 a','34.2 a','EC',3.4E-8,1.3E-9,NULL,NULL,NULL,1E2,1E6,NULL,2E2,NULL,NULL,NULL,-1);

-- IAEA SSR-6 Tabelle 2: A1, A2 in TBq, Befreit Bq, BefreitSpez Bq/g; FN = Fußnote
CREATE TABLE IAEA19 (Nuklid TEXT, Art TEXT, A1 DOUBLE, A1FN TEXT, A2 DOUBLE, Befreit DOUBLE, BefreitFN TEXT,
  BefreitSpez DOUBLE, BefreitSpezFN TEXT);
INSERT INTO IAEA19 VALUES
 ('Co-60','',0.4,NULL,0.4,1E5,NULL,10,NULL),
 ('Sr-90','',0.3,'(a)',0.3,1E4,'(b)',100,'(b)'),
 ('Y-90','',0.3,NULL,0.3,1E5,NULL,1000,NULL),
 ('Tc-99','',40,NULL,0.9,1E7,NULL,1E4,NULL),
 ('Tc-99m','',10,NULL,4,1E7,NULL,100,NULL),
 ('I-131','',3,NULL,0.7,1E6,NULL,100,NULL),
 ('Cs-137','',2,'(a)',0.6,1E4,'(b)',10,'(b)'),
 ('Po-210','',40,NULL,0.02,1E4,NULL,10,NULL),
 ('Eu-150','short lived',2,NULL,0.7,1E6,NULL,1000,NULL),
 ('Eu-150','long lived',0.7,NULL,0.7,1E6,NULL,10,NULL),
 ('U (nat)','',NULL,NULL,NULL,1E3,'(b)',1,'(b)');

-- Abschirmrechner: Stoffe, Aufbaufaktoren (Dosis, Punktquelle) und je Stoff.Nr eine Tabelle mit
-- dem Massenschwächungskoeffizienten MR in cm²/g über E in MeV
CREATE TABLE Stoffe (Nr INTEGER PRIMARY KEY, Name TEXT, Dichte DOUBLE, B BOOLEAN);
INSERT INTO Stoffe VALUES (1,'Blei',11.35,-1),(2,'Beton',2.35,-1);

CREATE TABLE Aufbaufaktoren (StoffNr INTEGER, E DOUBLE, myd DOUBLE, B DOUBLE);
INSERT INTO Aufbaufaktoren VALUES
 (1,0.1,0,1),(1,0.1,1,1.05),(1,0.1,2,1.08),(1,0.1,4,1.12),(1,0.1,7,1.16),(1,0.1,10,1.19),(1,0.1,15,1.23),(1,0.1,20,1.26),
 (1,0.2,0,1),(1,0.2,1,1.10),(1,0.2,2,1.16),(1,0.2,4,1.24),(1,0.2,7,1.32),(1,0.2,10,1.38),(1,0.2,15,1.45),(1,0.2,20,1.50),
 (1,0.5,0,1),(1,0.5,1,1.24),(1,0.5,2,1.42),(1,0.5,4,1.69),(1,0.5,7,2.00),(1,0.5,10,2.27),(1,0.5,15,2.65),(1,0.5,20,2.73),
 (1,1.0,0,1),(1,1.0,1,1.37),(1,1.0,2,1.69),(1,1.0,4,2.26),(1,1.0,7,3.02),(1,1.0,10,3.74),(1,1.0,15,4.81),(1,1.0,20,5.86),
 (1,2.0,0,1),(1,2.0,1,1.39),(1,2.0,2,1.76),(1,2.0,4,2.51),(1,2.0,7,3.66),(1,2.0,10,4.84),(1,2.0,15,6.87),(1,2.0,20,9.00),
 (1,3.0,0,1),(1,3.0,1,1.34),(1,3.0,2,1.68),(1,3.0,4,2.43),(1,3.0,7,3.75),(1,3.0,10,5.30),(1,3.0,15,8.44),(1,3.0,20,12.3),
 (2,0.1,0,1),(2,0.1,1,1.60),(2,0.1,2,2.30),(2,0.1,4,4.00),(2,0.1,7,7.00),(2,0.1,10,10.5),(2,0.1,15,17.0),(2,0.1,20,25.0),
 (2,0.2,0,1),(2,0.2,1,1.80),(2,0.2,2,2.80),(2,0.2,4,5.30),(2,0.2,7,10.0),(2,0.2,10,16.0),(2,0.2,15,28.0),(2,0.2,20,43.0),
 (2,0.5,0,1),(2,0.5,1,2.37),(2,0.5,2,4.24),(2,0.5,4,9.47),(2,0.5,7,21.5),(2,0.5,10,38.9),(2,0.5,15,80.8),(2,0.5,20,141),
 (2,1.0,0,1),(2,1.0,1,2.02),(2,1.0,2,3.31),(2,1.0,4,6.57),(2,1.0,7,13.1),(2,1.0,10,21.2),(2,1.0,15,37.9),(2,1.0,20,58.5),
 (2,2.0,0,1),(2,2.0,1,1.75),(2,2.0,2,2.61),(2,2.0,4,4.62),(2,2.0,7,8.05),(2,2.0,10,11.9),(2,2.0,15,18.7),(2,2.0,20,26.3),
 (2,3.0,0,1),(2,3.0,1,1.64),(2,3.0,2,2.32),(2,3.0,4,3.78),(2,3.0,7,6.14),(2,3.0,10,8.63),(2,3.0,15,13.0),(2,3.0,20,17.7);

CREATE TABLE [1] (E DOUBLE, MR DOUBLE);
INSERT INTO [1] VALUES (0.1,5.549),(0.15,2.014),(0.2,0.9985),(0.3,0.4031),(0.4,0.2323),(0.5,0.1614),(0.6,0.1248),
 (0.8,0.0887),(1.0,0.07102),(1.25,0.05876),(1.5,0.05222),(2.0,0.04606),(3.0,0.04234);
CREATE TABLE [2] (E DOUBLE, MR DOUBLE);
INSERT INTO [2] VALUES (0.1,0.1708),(0.15,0.1455),(0.2,0.1301),(0.3,0.1128),(0.4,0.1011),(0.5,0.09213),(0.6,0.0852),
 (0.8,0.07483),(1.0,0.06727),(1.25,0.06022),(1.5,0.05491),(2.0,0.04737),(3.0,0.0388);

-- Abschirmrechner 2: SFGamma<Stoff> hält je Nuklid die Transmission (1/F) über der Dicke cm;
-- SFGammaDL.DL ist die Dosisleistungskonstante in mSv m²/(h GBq)
CREATE TABLE SFStoffe (ID INTEGER PRIMARY KEY, Stoff TEXT, Dichte DOUBLE);
INSERT INTO SFStoffe VALUES (1,'Blei',11.35),(2,'Beton',2.35);

CREATE TABLE SFGammaDL (ID INTEGER PRIMARY KEY, Nuklid TEXT, DL DOUBLE);
INSERT INTO SFGammaDL VALUES (1,'Co-60',0.351),(2,'Cs-137',0.093),(3,'I-131',0.065),(4,'Tc-99m',0.021);

CREATE TABLE SFGammaBlei (cm DOUBLE, [Co-60] DOUBLE, [Cs-137] DOUBLE, [I-131] DOUBLE, [Tc-99m] DOUBLE);
INSERT INTO SFGammaBlei VALUES
 (0,1,1,1,1),(0.1,0.959,0.913,0.782,0.0767),(0.2,0.919,0.832,0.617,0.00548),(0.5,0.805,0.627,0.305,1.86e-06),
 (1,0.641,0.38,0.105,2.76e-12),(2,0.39,0.129,0.0213,5.62e-24),(3,0.23,0.0417,0.00624,1.14e-35),
 (5,0.0753,0.00406,0.000607,4.74e-59),(7,0.0237,0.000379,5.95e-05,1.96e-82),(10,0.00399,1.02e-05,1.85e-06,1.66e-117),
 (15,0.000193,2.23e-08,6.04e-09,5.78e-176),(20,8.96e-06,4.16e-11,1.98e-11,2.02e-234);

CREATE TABLE SFGammaBeton (cm DOUBLE, [Co-60] DOUBLE, [Cs-137] DOUBLE, [I-131] DOUBLE, [Tc-99m] DOUBLE);
INSERT INTO SFGammaBeton VALUES
 (0,1,1,1,1),(5,0.825,0.846,0.73,0.398),(10,0.593,0.559,0.405,0.121),(15,0.397,0.336,0.194,0.0315),
 (20,0.258,0.177,0.0881,0.00738),(30,0.0944,0.0463,0.016,0.000366),(40,0.0326,0.0103,0.00273,1.59e-05),
 (50,0.0104,0.00216,0.00047,6.48e-07),(75,0.000529,3.61e-05,5.96e-06,1.2e-10),(100,2.38e-05,5.09e-07,7.75e-08,1.86e-14);

COMMIT;
