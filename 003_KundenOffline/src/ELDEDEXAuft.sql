-- Schema and first-start data of the order database ELDEDEXAuft.mdb (SQLite).

CREATE TABLE DBVersion (DBVersion VARCHAR(10));

CREATE TABLE Auftrag (
  MEXNr VARCHAR(20) NOT NULL PRIMARY KEY,
  Ref1 VARCHAR(20), Ref2 VARCHAR(20),
  ANr VARCHAR(10), AName VARCHAR(30), AName2 VARCHAR(30), AAnspr VARCHAR(30), AStrasse VARCHAR(30),
  AHnr VARCHAR(10), ALKZ VARCHAR(3), APLZ VARCHAR(8), AOrt VARCHAR(30), ATelefon VARCHAR(30),
  ENr VARCHAR(30), EName VARCHAR(30), EName2 VARCHAR(30), EAnspr VARCHAR(30), EStrasse VARCHAR(30),
  EHnr VARCHAR(10), EAdr2 VARCHAR(30), ELKZ VARCHAR(3), EPLZ VARCHAR(10), EOrt VARCHAR(30), ETelefon VARCHAR(30),
  ETermin DATETIME, EVon DATETIME, EBis DATETIME,
  EBest BIT DEFAULT 0, PODArt VARCHAR(15), PODMeld VARCHAR(30),
  EPerszu BIT DEFAULT 0, EZustell VARCHAR(30), EBestschick BIT DEFAULT 0,
  ENachn BIT DEFAULT 0, ENachnWert DECIMAL DEFAULT 0, ENachnArt VARCHAR(30),
  EZuVers BIT DEFAULT 0, EZuWert DECIMAL DEFAULT 0,
  Rechan VARCHAR(50), Gewicht DECIMAL DEFAULT 0, Packstueck INTEGER DEFAULT 0,
  VArt VARCHAR(50), VProd VARCHAR(50), AuftDat DATETIME,
  SendKZ BIT DEFAULT 0, SendKZ2 BIT DEFAULT 0,
  NotizK VARCHAR(90), NotizE VARCHAR(90),
  POD_Datum DATETIME, POD_Zeit DATETIME, POD_Name VARCHAR(50), POD_Status VARCHAR(50),
  Reserve VARCHAR(50), inhalt VARCHAR(50) DEFAULT 'Dokumente', Preis DOUBLE,
  DeuEng BIT DEFAULT 0, Email VARCHAR(50),
  UmstText1 VARCHAR(30), UmstText2 VARCHAR(30), Zoll VARCHAR(15) DEFAULT 'Empfänger');

CREATE TABLE Abholung (
  MEXNr VARCHAR(20) NOT NULL PRIMARY KEY, AbID VARCHAR(30),
  AbName VARCHAR(50), AbName2 VARCHAR(50), AbAnspr VARCHAR(50), AbStrasse VARCHAR(50), AbHnr VARCHAR(10),
  AbAdr2 VARCHAR(50), AbLKZ VARCHAR(3), AbPLZ VARCHAR(10), AbOrt VARCHAR(50), AbTelefon VARCHAR(50),
  AbDatum DATETIME, AbVon VARCHAR(5), AbBis VARCHAR(5));

CREATE TABLE AbholAuftrag (
  ID INTEGER PRIMARY KEY, AbholDatum DATETIME, AbholZaehler INTEGER DEFAULT 0, AnmeldName VARCHAR(50),
  AbVon VARCHAR(5), AbBis VARCHAR(5), Von VARCHAR(5), Bis VARCHAR(5));

CREATE TABLE Packstuecke (
  SendNr VARCHAR(20), Gewicht DECIMAL, Laenge INTEGER, Breite INTEGER, Hoehe INTEGER);

CREATE TABLE EAdressen (
  Nr VARCHAR(30) NOT NULL PRIMARY KEY, Name1 VARCHAR(50), Name2 VARCHAR(50), Ansprech VARCHAR(50),
  Strasse VARCHAR(50), HNr VARCHAR(10), Adresse2 VARCHAR(50), LKZ VARCHAR(5), PLZ VARCHAR(10), Ort VARCHAR(50),
  Telefon VARCHAR(50), DeuEng BIT DEFAULT 0, Email VARCHAR(50), RechAn VARCHAR(50));

CREATE TABLE AAdressen (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, KdNr VARCHAR(10), Name1 VARCHAR(30), Name2 VARCHAR(30), Ansprech VARCHAR(30),
  Strasse VARCHAR(30), HNr VARCHAR(10), LKZ VARCHAR(3), PLZ VARCHAR(8), Ort VARCHAR(30), Telefon VARCHAR(30),
  Email VARCHAR(50));

CREATE TABLE VersArt (
  Nr VARCHAR(50), SortFeld VARCHAR(2) NOT NULL PRIMARY KEY, Bez VARCHAR(50), VKProd VARCHAR(20),
  Nr_frei VARCHAR(50), Nr_bis VARCHAR(50), TerminKZ BIT DEFAULT 0, TerminAE BIT DEFAULT 0,
  von DATETIME, bis DATETIME, ZEmpfBest BIT DEFAULT 0, ZBestSchick BIT DEFAULT 0, ZPersZu BIT DEFAULT 0,
  ZNachName BIT DEFAULT 0, ZZuVers BIT DEFAULT 0, ZRechAn BIT DEFAULT 0, Nat BIT DEFAULT 0,
  INat BIT DEFAULT 0, PU BIT DEFAULT 0);

CREATE TABLE LaenderKz (
  LKZ VARCHAR(3) NOT NULL PRIMARY KEY, Bezeich VARCHAR(30), Paket BIT DEFAULT 0, EU BIT DEFAULT 0,
  LZExp INTEGER, PU BIT DEFAULT 0);

CREATE TABLE PLZ_Orte (
  Land VARCHAR(3) NOT NULL, Plz VARCHAR(8) NOT NULL, Ortname VARCHAR(30) NOT NULL,
  PRIMARY KEY (Land, Plz, Ortname));

INSERT INTO DBVersion VALUES ('2.5');

INSERT INTO AbholAuftrag (ID, AbholDatum, AbholZaehler, AnmeldName) VALUES (1, '2000-01-01 00:00:00', 0, '');

-- The one sender of a new installation; its KdNr is characters 4 to 7 of every shipment number.
INSERT INTO AAdressen VALUES (1, '4711', 'Muster Versand GmbH', '', 'Max Muster', 'Hauptstraße', '1', 'D',
  '01187', 'Dresden', '0351 1234567', 'versand@muster.example');

-- Number ranges: 3 characters, the sender's KdNr, the type digit (8-character prefix), then the counter.
INSERT INTO VersArt VALUES
 ('1', '01', 'Paket', '10000001', '099471110001', '099471119999', 0, 0, '1899-12-30 08:00:00', '1899-12-30 18:00:00', 1, 0, 1, 1, 1, 1, 1, 1, 0),
 ('2', '02', 'EXPRESS NATIONAL', '10000002', '099471120001', '099471129999', 1, 0, '1899-12-30 08:00:00', '1899-12-30 12:00:00', 1, 0, 1, 1, 1, 1, 1, 0, 0),
 ('3', '03', 'EXPRESS NATIONAL WUNSCHTERMIN', '10000003', '099471130001', '099471139999', 1, 1, '1899-12-30 08:00:00', '1899-12-30 18:00:00', 1, 0, 1, 1, 1, 1, 1, 0, 0),
 ('4', '04', 'EXPRESS INTERNATIONAL', '10000004', '099471140001', '099471149999', 1, 0, '1899-12-30 08:00:00', '1899-12-30 18:00:00', 1, 0, 0, 1, 1, 1, 0, 1, 0),
 ('5', '05', 'PICKUP', '10000005', '099471150001', '099471159999', 0, 0, '1899-12-30 08:00:00', '1899-12-30 18:00:00', 1, 0, 0, 1, 1, 0, 1, 1, 1);

INSERT INTO LaenderKz VALUES
 ('D', 'Deutschland', 1, 1, 1, 1),
 ('A', 'Österreich', 1, 1, 2, 1),
 ('F', 'Frankreich', 1, 1, 3, 1),
 ('NL', 'Niederlande', 1, 1, 2, 1),
 ('PL', 'Polen', 1, 1, 3, 0),
 ('CH', 'Schweiz', 0, 0, 3, 0);

INSERT INTO PLZ_Orte VALUES
 ('D', '01067', 'Dresden'), ('D', '01069', 'Dresden'), ('D', '01187', 'Dresden'), ('D', '01307', 'Dresden'),
 ('D', '04103', 'Leipzig'), ('D', '04109', 'Leipzig'), ('D', '04315', 'Leipzig'),
 ('D', '10115', 'Berlin'), ('D', '10117', 'Berlin'), ('D', '10178', 'Berlin'), ('D', '12043', 'Berlin'),
 ('D', '80331', 'München'), ('D', '20095', 'Hamburg');
