-- Šifarnici (code lists): tables and views read by Logistic.User (clsSifarnikUser and the others)
-- into the typed DataSets of Logistic.General and from there into Logistic.Biznis.clsSifarnik.
-- Tariff labels: TB is the 10-digit tariff number, ExBroj the 2-digit extension ('00' = none);
-- RedniBroj 0 is the tariff line itself, a row with ExBroj '00' and RedniBroj > 0 is a heading.
-- Code lists keyed by a 12-character label (PP duties, seasonal rates, fees, quotas) use TB + ExBroj.

CREATE TABLE SifarnikTip (
  SifarnikTip INT NOT NULL PRIMARY KEY,
  Naziv VARCHAR(100) NOT NULL
);

CREATE TABLE Sifarnik (
  SifarnikID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  SifarnikTip INT NOT NULL,
  Sifra VARCHAR(20) NOT NULL,
  Vrednost VARCHAR(250) NOT NULL,
  Napomena VARCHAR(250) NOT NULL DEFAULT '',
  UNIQUE KEY UK_Sifarnik (SifarnikTip, Sifra)
);

CREATE TABLE ZemljaEU (
  Sifra CHAR(2) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(100) NOT NULL
);

CREATE VIEW vZemljeEU AS SELECT Sifra, Naziv FROM ZemljaEU;

-- Sifra U1 / U2: the two free-trade agreements with the Eurasian Economic Union members.
CREATE TABLE ZemljeEAEU (
  Zemlja CHAR(2) NOT NULL,
  Sifra VARCHAR(2) NOT NULL,
  Naziv VARCHAR(100) NOT NULL,
  PRIMARY KEY (Zemlja, Sifra)
);

CREATE TABLE PosaoVrsta (
  PosaoVrstaID INT NOT NULL PRIMARY KEY,
  Naziv VARCHAR(100) NOT NULL,
  VrstaDokumentaID INT NOT NULL
);

CREATE TABLE PosaoPodvrsta (
  PodvrstaID INT NOT NULL PRIMARY KEY,
  PosaoVrstaID INT NOT NULL,
  Naziv VARCHAR(100) NOT NULL
);

CREATE TABLE Postupak (
  PostupakID INT NOT NULL PRIMARY KEY,
  Sifra VARCHAR(10) NOT NULL,
  PostupakNaziv VARCHAR(200) NOT NULL,
  PosaoVrstaID INT NOT NULL,
  PodvrstaID INT NOT NULL
);

CREATE TABLE Akciza (
  Sifra VARCHAR(10) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL,
  Iznos DECIMAL(18,2) NOT NULL DEFAULT 0,
  Procenat DECIMAL(9,2) NOT NULL DEFAULT 0,
  JM VARCHAR(5) NOT NULL DEFAULT ''
);

CREATE TABLE CarinskaTarifa (
  CTID INT NOT NULL PRIMARY KEY,
  TB CHAR(10) NOT NULL,
  ExBroj CHAR(2) NOT NULL DEFAULT '00',
  RedniBroj INT NOT NULL DEFAULT 0,
  Naimenovanje VARCHAR(500) NOT NULL,
  JM VARCHAR(5) NOT NULL DEFAULT '',
  Stopa DECIMAL(9,2) NOT NULL DEFAULT 0,
  PDV DECIMAL(9,2) NOT NULL DEFAULT 0,
  EUPovlastica VARCHAR(10) NOT NULL DEFAULT '',
  EUPovlasticaIznos DECIMAL(9,2) NOT NULL DEFAULT 0,
  SifraAkciza VARCHAR(10) NOT NULL DEFAULT '',
  RezimIzvoz VARCHAR(10) NOT NULL DEFAULT '',
  RezimUvoz VARCHAR(10) NOT NULL DEFAULT '',
  SifraPorez VARCHAR(10) NOT NULL DEFAULT '',
  DokIzvoz VARCHAR(100) NOT NULL DEFAULT '',
  DokUvoz VARCHAR(100) NOT NULL DEFAULT '',
  `AL` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `BA` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `MK` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `MD` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `CG` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `UN1244` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `RU` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `BLR` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `TR` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `ISL` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `NOR` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `CH` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `GB` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `KZ` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `LI` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `KG` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `AM` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `CN` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `AE` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `EG` DECIMAL(9,2) NOT NULL DEFAULT 0,
  `TRPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `CHPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `NORPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `ISLPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `LIPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `ALPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `BAPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `MKPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `MDPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `CGPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `KSPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `RUPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `BLRPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `GBPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `KZPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `KGPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `AMPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `CNPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `AEPovl` VARCHAR(10) NOT NULL DEFAULT '',
  `EGPovl` VARCHAR(10) NOT NULL DEFAULT '',
  KEY IX_CarinskaTarifa_TB (TB, ExBroj)
);

-- TarifnaOznaka is the printed label ("0702 00 00 00"); headings get none.
CREATE VIEW vCarinskaTarifa AS
SELECT ct.CTID, ct.TB, ct.ExBroj, ct.RedniBroj,
  CASE WHEN ct.ExBroj <> '00' THEN CONCAT_WS(' ', SUBSTR(ct.TB,1,4), SUBSTR(ct.TB,5,2), SUBSTR(ct.TB,7,2), SUBSTR(ct.TB,9,2), ct.ExBroj)
       WHEN ct.RedniBroj = 0 THEN CONCAT_WS(' ', SUBSTR(ct.TB,1,4), SUBSTR(ct.TB,5,2), SUBSTR(ct.TB,7,2), SUBSTR(ct.TB,9,2))
       ELSE '' END AS TarifnaOznaka,
  ct.Naimenovanje, ct.JM, ct.Stopa, ct.PDV, ct.EUPovlastica, ct.EUPovlasticaIznos,
  COALESCE(a.Iznos, 0) AS AkcizaIznos, ct.SifraAkciza, ct.RezimIzvoz, ct.RezimUvoz, ct.SifraPorez, ct.DokIzvoz, ct.DokUvoz,
  ct.`AL`, ct.`BA`, ct.`MK`, ct.`MD`, ct.`CG`, ct.`UN1244`, ct.`RU`, ct.`BLR`, ct.`TR`, ct.`ISL`, ct.`NOR`, ct.`CH`, ct.`GB`, ct.`KZ`, ct.`LI`, ct.`KG`, ct.`AM`, ct.`CN`, ct.`AE`, ct.`EG`,
  ct.`TRPovl`, ct.`CHPovl`, ct.`NORPovl`, ct.`ISLPovl`, ct.`LIPovl`, ct.`ALPovl`, ct.`BAPovl`, ct.`MKPovl`, ct.`MDPovl`, ct.`CGPovl`, ct.`KSPovl`, ct.`RUPovl`, ct.`BLRPovl`, ct.`GBPovl`, ct.`KZPovl`, ct.`KGPovl`, ct.`AMPovl`, ct.`CNPovl`, ct.`AEPovl`, ct.`EGPovl`
FROM CarinskaTarifa ct LEFT JOIN Akciza a ON a.Sifra = ct.SifraAkciza;

CREATE TABLE Kvota (
  RBKvota INT NOT NULL PRIMARY KEY,
  TarifniBroj CHAR(12) NOT NULL,
  Drzava CHAR(2) NOT NULL,
  Povlastica VARCHAR(10) NOT NULL,
  Stopa DECIMAL(9,2) NOT NULL DEFAULT 0
);

CREATE TABLE Povlastica (
  Sifra VARCHAR(10) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL,
  Procenat DECIMAL(9,2) NOT NULL DEFAULT 0,
  Stopa DECIMAL(9,2) NOT NULL DEFAULT 0
);

CREATE TABLE TroskoviR44 (
  Sifra VARCHAR(10) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL,
  Tip INT NOT NULL,
  DodOdb INT NOT NULL,
  CarPor INT NOT NULL
);

CREATE TABLE Porez (
  Sifra VARCHAR(10) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL,
  Iznos DECIMAL(9,2) NOT NULL
);

-- Rows in ascending DO order; DO 0 = no upper bound.
CREATE TABLE KoletarnaTaksa (
  RedniBroj INT NOT NULL PRIMARY KEY,
  OD DECIMAL(18,2) NOT NULL,
  DO DECIMAL(18,2) NOT NULL,
  NaSvakih DECIMAL(18,2) NOT NULL DEFAULT 0,
  Iznos DECIMAL(18,2) NOT NULL
);

-- Oznaka 1 = petroleum derivative.
CREATE TABLE CTPosebneOznake (
  TarifniBroj CHAR(12) NOT NULL,
  Oznaka INT NOT NULL,
  PRIMARY KEY (TarifniBroj, Oznaka)
);

CREATE TABLE PPDazbina (
  TarifniBroj CHAR(12) NOT NULL PRIMARY KEY,
  Iznos DECIMAL(18,2) NOT NULL,
  JM VARCHAR(5) NOT NULL DEFAULT ''
);

CREATE TABLE NaknadaRezerve (
  TarifniBroj CHAR(12) NOT NULL PRIMARY KEY,
  Iznos DECIMAL(18,2) NOT NULL,
  JM VARCHAR(5) NOT NULL DEFAULT ''
);

CREATE TABLE NaknadaEE (
  TarifniBroj CHAR(12) NOT NULL PRIMARY KEY,
  Iznos DECIMAL(18,2) NOT NULL,
  JM VARCHAR(5) NOT NULL DEFAULT ''
);

CREATE TABLE NaknadaEkoTaksa (
  TarifniBroj CHAR(12) NOT NULL PRIMARY KEY,
  Iznos DECIMAL(18,2) NOT NULL,
  JM VARCHAR(5) NOT NULL DEFAULT ''
);

CREATE TABLE SezonskaStopa (
  TarifniBroj CHAR(12) NOT NULL,
  RedniBroj INT NOT NULL DEFAULT 0,
  DatumOD DATE NOT NULL,
  DatumDO DATE NOT NULL,
  Stopa DECIMAL(9,2) NOT NULL,
  PRIMARY KEY (TarifniBroj, DatumOD)
);

-- Review views: every tariff row, Brisi = 1; clsSifarnik keeps the rows with a value and their headings.
CREATE VIEW vPPDazbine AS
SELECT v.TarifnaOznaka, CONCAT(v.TB, v.ExBroj) AS TarifniBroj, v.ExBroj, v.RedniBroj, v.Naimenovanje,
  COALESCE(p.Iznos, 0) AS PPDazbina, COALESCE(p.JM, '') AS PPJM, 1 AS Brisi, v.CTID
FROM vCarinskaTarifa v LEFT JOIN PPDazbina p ON p.TarifniBroj = CONCAT(v.TB, v.ExBroj);

CREATE VIEW vSezonskeStope AS
SELECT v.TarifnaOznaka, CONCAT(v.TB, v.ExBroj) AS TB, v.RedniBroj, v.Naimenovanje,
  COALESCE(CAST(s.Stopa AS CHAR), '') AS SezonskaStopa,
  COALESCE(DATE_FORMAT(s.DatumOD, '%d.%m.%Y'), '') AS DatumOD,
  COALESCE(DATE_FORMAT(s.DatumDO, '%d.%m.%Y'), '') AS DatumDO, 1 AS Brisi, v.CTID
FROM vCarinskaTarifa v LEFT JOIN SezonskaStopa s ON s.TarifniBroj = CONCAT(v.TB, v.ExBroj) AND s.RedniBroj = v.RedniBroj;

CREATE VIEW vAkcize AS
SELECT v.TarifnaOznaka, CONCAT(v.TB, v.ExBroj) AS TarifniBroj, v.ExBroj, v.RedniBroj, v.Naimenovanje,
  COALESCE(a.Sifra, '') AS Sifra, COALESCE(a.Iznos, 0) AS AkcizaIznos, COALESCE(a.Procenat, 0) AS AkcizaProcenat,
  COALESCE(a.JM, '') AS AkcizaJM, 1 AS Brisi, v.CTID
FROM vCarinskaTarifa v LEFT JOIN Akciza a ON a.Sifra = v.SifraAkciza;

CREATE TABLE Komintent (
  KomintentID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL,
  Adresa VARCHAR(200) NOT NULL DEFAULT '',
  PostBroj VARCHAR(10) NOT NULL DEFAULT '',
  Mesto VARCHAR(100) NOT NULL DEFAULT '',
  Telefon VARCHAR(50) NOT NULL DEFAULT '',
  Email VARCHAR(100) NOT NULL DEFAULT '',
  PIB VARCHAR(13) NOT NULL,
  Kontakt VARCHAR(100) NOT NULL DEFAULT '',
  MaticniBroj VARCHAR(13) NOT NULL DEFAULT '',
  ZiroRacun VARCHAR(30) NOT NULL DEFAULT '',
  ZP CHAR(2) NOT NULL DEFAULT ''
);

-- Status 1 = grey list (advance payment), 2 = black list (no business).
CREATE TABLE CrnaLista (
  PIB VARCHAR(13) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL DEFAULT '',
  Status INT NOT NULL
);

CREATE TABLE KursnaLista (
  KursnaListaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Datum DATETIME NOT NULL
);

CREATE TABLE KursnaListaStavka (
  KursnaListaID INT NOT NULL,
  Valuta CHAR(3) NOT NULL,
  Kurs DECIMAL(18,4) NOT NULL,
  VaziZa INT NOT NULL DEFAULT 1,
  RB INT NOT NULL DEFAULT 0,
  PRIMARY KEY (KursnaListaID, Valuta)
);

CREATE TABLE SifarnikRobe (
  RobaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  PIB VARCHAR(13) NOT NULL,
  SifraRobe VARCHAR(32) NOT NULL DEFAULT '',
  NazivRobe VARCHAR(250) NOT NULL DEFAULT '',
  TarifnaOznaka VARCHAR(12) NOT NULL DEFAULT '',
  JM VARCHAR(5) NOT NULL DEFAULT '',
  ZemljaPorekla CHAR(2) NOT NULL DEFAULT '',
  KEY IX_SifarnikRobe_PIB (PIB)
);

CREATE TABLE SifarnikKC (
  RID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  PIB VARCHAR(13) NOT NULL,
  SifraRobe VARCHAR(32) NOT NULL DEFAULT '',
  BrojResenja VARCHAR(24) NOT NULL DEFAULT '',
  VrstaResenja VARCHAR(3) NOT NULL DEFAULT '',
  Godina VARCHAR(4) NOT NULL DEFAULT '',
  CIResenja VARCHAR(5) NOT NULL DEFAULT '',
  RedniBroj VARCHAR(10) NOT NULL DEFAULT '',
  Postupak VARCHAR(2) NOT NULL DEFAULT '',
  TarifniBroj VARCHAR(32) NOT NULL DEFAULT '',
  TrgNaziv VARCHAR(250) NOT NULL DEFAULT '',
  StraniNaziv VARCHAR(100) NOT NULL DEFAULT '',
  KEY IX_SifarnikKC_PIB (PIB, Postupak)
);

CREATE TABLE InterniSifarnikRoba (
  ISID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  TarifnaOznaka VARCHAR(12) NOT NULL DEFAULT '',
  Naimenovanje VARCHAR(500) NOT NULL DEFAULT '',
  TrgovackiNaziv VARCHAR(250) NOT NULL DEFAULT '',
  Grupa VARCHAR(50) NOT NULL DEFAULT ''
);

-- RedniBroj 0 = group heading (shown bold).
CREATE TABLE KodeksSifara (
  KodeksSifaraID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Sifra VARCHAR(20) NOT NULL,
  Vrednost VARCHAR(500) NOT NULL,
  RedniBroj INT NOT NULL DEFAULT 0
);

CREATE VIEW vKodeksSifara AS SELECT KodeksSifaraID, Sifra, Vrednost, RedniBroj FROM KodeksSifara;

-- OrgJed, Korisnik and vKorisnik (read by clsOrgJedUser and clsKorisnikUser) are in core.schema.sql.
