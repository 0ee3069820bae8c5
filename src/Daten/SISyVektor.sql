-- SISyVektor.mdb as SQL text. Bezug ISO date text; Anteil as fraction (sum 1); Art = first letter of Nuklide.Art1.
BEGIN;
CREATE TABLE Vektoren (Nr INTEGER PRIMARY KEY AUTOINCREMENT, Name TEXT, Leitnuklid TEXT, Bezug DATETIME, Info TEXT);
INSERT INTO Vektoren (Nr, Name, Leitnuklid, Bezug, Info) VALUES
 (1,'Beispiel KKW','Co-60','2020-01-01 00:00:00','Beispielvektor Betriebsabfall Kernkraftwerk');
CREATE TABLE Anteile (Nr INTEGER PRIMARY KEY AUTOINCREMENT, VNr INTEGER, Nuklid TEXT, Art TEXT, Anteil DOUBLE);
INSERT INTO Anteile (VNr, Nuklid, Art, Anteil) VALUES (1,'Co-60','b',0.6),(1,'Cs-137','b',0.3),(1,'Sr-90','b',0.1);
COMMIT;
