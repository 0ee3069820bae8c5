-- Stand-in for the licence server's database (MariaDB): the two tables that ModGlobal.GetIDsOnline
-- reads, holding no keys, so that every registration is refused. The program's settings
-- sPHPServer, sPHPDatabase, sPHPUser, sPHPPassword and sPHPPort point at it (localhost:3306).
CREATE DATABASE IF NOT EXISTS sisylizenz;
USE sisylizenz;
CREATE TABLE IF NOT EXISTS tblKunde2Produkt (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  KundenID INT NOT NULL,
  ProduktID INT NOT NULL,
  Anzahl INT NOT NULL
);
CREATE TABLE IF NOT EXISTS tblClientKeys (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  Clientkey VARCHAR(64) NOT NULL,
  Kunde2ProduktID INT NOT NULL
);
CREATE USER IF NOT EXISTS 'sisy'@'localhost' IDENTIFIED BY 'sisy';
CREATE USER IF NOT EXISTS 'sisy'@'127.0.0.1' IDENTIFIED BY 'sisy';
GRANT SELECT ON sisylizenz.* TO 'sisy'@'localhost';
GRANT SELECT ON sisylizenz.* TO 'sisy'@'127.0.0.1';
