-- Schema of the program's database (MariaDB). Loaded by .ci/db-setup.

-- ==== core ====
-- Jezgro: osnovna podešavanja i preduzeće, organizacione jedinice, korisnici, istorija ažuriranja baze,
-- datumi šifarnika.

-- Jedan red (OsnovnaPodesavanjaID = 1). Prazan PIBPreduzeca znači da inicijalizacija programa
-- (preduzeće, organizaciona jedinica, administrator) još nije urađena.
CREATE TABLE OsnovnaPodesavanja (
    OsnovnaPodesavanjaID INT NOT NULL PRIMARY KEY,
    PIBPreduzeca VARCHAR(9) NOT NULL DEFAULT '',
    NazivPreduzeca VARCHAR(200) NOT NULL DEFAULT '',
    AdresaPreduzeca VARCHAR(200) NOT NULL DEFAULT '',
    KontaktOsoba VARCHAR(100) NOT NULL DEFAULT '',
    KontaktBroj VARCHAR(50) NOT NULL DEFAULT '',
    SnimanjeInterval INT NOT NULL DEFAULT 300,
    PregledInterval INT NOT NULL DEFAULT 30,
    RokSazeta INT NOT NULL DEFAULT 20,
    BackupInterval INT NOT NULL DEFAULT 0,
    PutanjaBackup VARCHAR(260) NOT NULL DEFAULT '',
    ERPUkljuceno TINYINT(1) NOT NULL DEFAULT 0,
    ERPAdresa VARCHAR(260) NOT NULL DEFAULT '',
    ERPLozinka VARCHAR(200) NOT NULL DEFAULT '',
    EPDAdresa VARCHAR(260) NOT NULL DEFAULT '',
    EPDCertAdresa VARCHAR(260) NOT NULL DEFAULT '',
    EPDTip INT NOT NULL DEFAULT 1,
    EPDTimeOUT INT NOT NULL DEFAULT 0,
    EPDLogOUT TINYINT(1) NOT NULL DEFAULT 0,
    NAPServiceURL VARCHAR(260) NOT NULL DEFAULT '',
    NAPApplicationID VARCHAR(100) NOT NULL DEFAULT '',
    CDExchangeURL VARCHAR(260) NOT NULL DEFAULT '',
    UpdateServiceURL VARCHAR(260) NOT NULL DEFAULT '',
    FormatPozicije VARCHAR(3) NOT NULL DEFAULT '',
    StampajPoziciju TINYINT(1) NOT NULL DEFAULT 0,
    PotpisujKorisnika TINYINT(1) NOT NULL DEFAULT 0,
    Rubrika3 TINYINT(1) NOT NULL DEFAULT 0,
    SamoKorisnikPregled TINYINT(1) NOT NULL DEFAULT 0,
    SamoKorisnikEPD TINYINT(1) NOT NULL DEFAULT 0
);

-- Organizacione jedinice: šifra od 3 znaka; IsCurrent = lokalna jedinica.
CREATE TABLE OrgJed (
    OrgJedID VARCHAR(3) NOT NULL PRIMARY KEY,
    Naziv VARCHAR(100) NOT NULL DEFAULT '',
    Mesto VARCHAR(100) NOT NULL DEFAULT '',
    OJNAPID VARCHAR(50) NOT NULL DEFAULT '',
    IsCurrent TINYINT(1) NOT NULL DEFAULT 0
);

-- Korisnici: KorisnikID je JMBG. Uloga: 0 administrator, 1 korisnik, 2 ne radi, 3 napredni korisnik.
CREATE TABLE Korisnik (
    KorisnikID VARCHAR(13) NOT NULL PRIMARY KEY,
    KorisnickoIme VARCHAR(50) NOT NULL,
    Lozinka VARCHAR(100) NOT NULL DEFAULT '',
    Ime VARCHAR(50) NOT NULL DEFAULT '',
    Prezime VARCHAR(50) NOT NULL DEFAULT '',
    Uloga INT NOT NULL DEFAULT 1,
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    BrojAgenta VARCHAR(20) NOT NULL DEFAULT '',
    PristupniKod VARCHAR(50) NOT NULL DEFAULT '',
    SNSertifikat VARCHAR(100) NOT NULL DEFAULT '',
    UNIQUE KEY UK_Korisnik_KorisnickoIme (KorisnickoIme)
);

CREATE VIEW vKorisnik AS
    SELECT KorisnikID, KorisnickoIme, Lozinka, Ime, Prezime, TRIM(CONCAT(Ime, ' ', Prezime)) AS ImePrezime,
           Uloga, OrgJedID, BrojAgenta, PristupniKod, SNSertifikat
    FROM Korisnik;

-- Istorija ažuriranja baze podataka (verzije šeme).
CREATE TABLE UpdateLog (
    UpdateLogID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Verzija VARCHAR(20) NOT NULL,
    Datum DATETIME NOT NULL,
    Opis VARCHAR(500) NOT NULL DEFAULT ''
);

-- Datum poslednjeg ažuriranja svakog šifarnika (prikaz u "O programu").
CREATE TABLE DatumSifarnika (
    DatumSifarnikaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    Naziv VARCHAR(100) NOT NULL,
    Datum DATE NOT NULL
);

-- ==== sifarnici ====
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

-- Otrovi (clsSifarnik.Otrovi, meni Akcize -> Otrovi): tarifni brojevi robe koja je otrov.
CREATE TABLE Otrov (
  TarifniBroj CHAR(12) NOT NULL PRIMARY KEY,
  Naziv VARCHAR(200) NOT NULL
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

-- OrgJed, Korisnik and vKorisnik (read by clsOrgJedUser and clsKorisnikUser) are in the "core" section.

-- ==== dokumenti ====
-- Dokumenti: registar dokumenata (glavna lista, EPD), JCI i sažeta deklaracija (EPD, pretraga), šabloni
-- štampe i podešavanja rubrika, dažbine po postupku, garancije, nalozi spoljnoj službi, specifikacije,
-- ugovori, ERP primaoci, propisi, formulari, NAP poruke. Nazivi tabela i kolona su oni koje program koristi (typed DataSet-ovi
-- Logistic.General DS*, SQL delovi u frmFilter/frmNaprednaPretraga).

-- Registar svih dokumenata (JCI, sažeta, EUR, CMR, ...): jedan red po dokumentu, upisuje ga snimanje
-- dokumenta. VrstaDokumentaID: 1 JCI, 2 sažeta deklaracija, ... EPDStatus: 0 ništa, 1 za kontrolu,
-- 2 za prosleđivanje, 3/13 prihvaćen (standard/sertifikat), 11/12 označen za NAP.
CREATE TABLE Dokumentacija (
    BrojDokumenta VARCHAR(30) NOT NULL PRIMARY KEY,
    VrstaDokumentaID INT NOT NULL DEFAULT 1,
    TipDokumenta INT NOT NULL DEFAULT 0,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Primalac VARCHAR(255) NOT NULL DEFAULT '',
    Posiljalac VARCHAR(255) NOT NULL DEFAULT '',
    BrojNaimenovanja INT NOT NULL DEFAULT 0,
    Datum DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DatumIzmene DATETIME NULL,
    SifraPosla VARCHAR(10) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    CarinskaOznaka VARCHAR(50) NOT NULL DEFAULT '',
    CI VARCHAR(10) NOT NULL DEFAULT '',
    CGT INT NOT NULL DEFAULT 0,
    Napomena INT NOT NULL DEFAULT 0,
    SP INT NOT NULL DEFAULT 0,
    EPDStatus INT NOT NULL DEFAULT 0,
    Poslat INT NOT NULL DEFAULT 0,
    Prosledjen INT NOT NULL DEFAULT 0,
    ListaGresaka INT NOT NULL DEFAULT 0,
    XMLDokument LONGTEXT NULL,
    XMLOdgovor LONGTEXT NULL,
    KCStatus INT NOT NULL DEFAULT 0,
    KCDatum DATETIME NULL,
    NAP INT NOT NULL DEFAULT 0,
    NAPStatus VARCHAR(20) NOT NULL DEFAULT '',
    NAPPoruka VARCHAR(1000) NOT NULL DEFAULT '',
    NAPBrojKontrolnik VARCHAR(50) NOT NULL DEFAULT '',
    NAPDatumKontrole DATETIME NULL,
    DatumKontrolnik DATETIME NULL,
    DatumSlanjaPoruke DATETIME NULL,
    DatumPollingPoruke DATETIME NULL,
    KEY IX_Dokumentacija_Datum (Datum)
);

-- Glavna lista dokumenata (frmPregled) i lista za EPD (frmEPD: Broj, Sifra, ImePrezime).
CREATE VIEW vDokumentacija AS
    SELECT d.BrojDokumenta, d.BrojDokumenta AS Broj, d.VrstaDokumentaID, d.TipDokumenta, d.Opis, d.Pozicija,
           d.Primalac, d.Posiljalac, d.BrojNaimenovanja, d.Datum, d.DatumIzmene, d.SifraPosla,
           d.SifraPosla AS Sifra, d.OrgJedID, COALESCE(o.Naziv, d.OrgJedID) AS OrgJed, d.KorisnikID,
           COALESCE(k.ImePrezime, '') AS ImePrezime, COALESCE(k.ImePrezime, '') AS Korisnik,
           d.CarinskaOznaka, d.CI, d.CGT, d.Napomena, d.SP, d.EPDStatus, d.Poslat, d.Prosledjen,
           d.ListaGresaka, d.XMLDokument, d.XMLOdgovor, d.KCStatus, d.KCDatum, d.NAP, d.NAPStatus,
           d.NAPPoruka, d.NAPBrojKontrolnik, d.NAPDatumKontrole, d.DatumKontrolnik, d.DatumSlanjaPoruke,
           d.DatumPollingPoruke
    FROM Dokumentacija d
    LEFT JOIN vKorisnik k ON k.KorisnikID = d.KorisnikID
    LEFT JOIN OrgJed o ON o.OrgJedID = d.OrgJedID;

-- JCI (DSDeklaracijaEPD): zaglavlje sa rubrikama RUBxPy (polje RxPy na obrascu), naimenovanja
-- (rubrike 31-46) i obračun (rubrika 47: po naimenovanju redovi 1-9 Vrsta/Osnovica/Stopa/Iznos/NP).
CREATE TABLE Deklaracija (
    BrojDokumenta VARCHAR(30) NOT NULL PRIMARY KEY,
    Postupak INT NOT NULL DEFAULT 0,
    EPDStatus INT NOT NULL DEFAULT 0,
    NacinPlacanja VARCHAR(10) NOT NULL DEFAULT '',
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 1,
    TipDokumenta INT NOT NULL DEFAULT 1,
    Posao INT NOT NULL DEFAULT 0,
    BrojKontrolnik VARCHAR(50) NOT NULL DEFAULT '',
    Izmena INT NOT NULL DEFAULT 0,
    KCStatus INT NOT NULL DEFAULT 0,
    KCDatum DATETIME NULL,
    SpecifikacijaVozila TINYINT(1) NOT NULL DEFAULT 0,
    SpisakPosiljke TINYINT(1) NOT NULL DEFAULT 0,
    RUB1P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB1P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB1P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB1P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB2P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB2P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB2P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB2P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB2P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB3P1 INT NOT NULL DEFAULT 0,
    RUB3P2 INT NOT NULL DEFAULT 0,
    RUB4P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB5P1 INT NOT NULL DEFAULT 0,
    RUB6P1 INT NOT NULL DEFAULT 0,
    RUB7P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB7P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB8P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB8P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB8P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB8P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB8P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB9P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB9P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB9P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB10P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB10P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB11P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB12P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB13P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB15P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB15P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB15P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB16P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB16P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB17P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB17P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB17P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB18P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB18P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB18P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB19P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB20P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB20P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB20P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB21P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB21P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB21P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB22P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB22P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB23P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB24P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB24P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB25P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB26P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB27P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB28P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB28P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB29P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB30P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB48P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB48P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB48P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB48P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB48P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB49P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB49P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB49P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB49P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB50P6 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB51P6 VARCHAR(100) NOT NULL DEFAULT '',
    RUB52P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB52P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB52P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB52P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB53P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB54P6 VARCHAR(100) NOT NULL DEFAULT '',
    RUBAP1 VARCHAR(100) NOT NULL DEFAULT '',
    RUBAP2 VARCHAR(100) NOT NULL DEFAULT '',
    RUBAP3 VARCHAR(100) NOT NULL DEFAULT '',
    RUBBP1 VARCHAR(100) NOT NULL DEFAULT '',
    RUBCP1 VARCHAR(100) NOT NULL DEFAULT '',
    RUBCP2 VARCHAR(100) NOT NULL DEFAULT '',
    RUBCP3 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDP1 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDP2 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDP3 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDP4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14P5 VARCHAR(100) NOT NULL DEFAULT '',
    RUB14PP VARCHAR(100) NOT NULL DEFAULT '',
    RUBDJP1 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDJP2 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDJP3 INT NOT NULL DEFAULT 0,
    RUBDJP4 VARCHAR(100) NOT NULL DEFAULT '',
    RUBDJP5 VARCHAR(100) NOT NULL DEFAULT '',
    MRN VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE DeklaracijaNaimenovanje (
    NaimenovanjeID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    Izabran INT NOT NULL DEFAULT 0,
    ImaEUR TINYINT(1) NOT NULL DEFAULT 0,
    SpecEUR INT NOT NULL DEFAULT 0,
    SpecifikacijaIsprava TINYINT(1) NOT NULL DEFAULT 0,
    SpecifikacijaR44 TINYINT(1) NOT NULL DEFAULT 0,
    StopaCarine DECIMAL(18,4) NOT NULL DEFAULT 0,
    SifraAkciza VARCHAR(20) NOT NULL DEFAULT '',
    KorigovanaCena DECIMAL(18,4) NOT NULL DEFAULT 0,
    ObracunajKorigovanu TINYINT(1) NOT NULL DEFAULT 0,
    RUB31P1 INT NOT NULL DEFAULT 0,
    RUB31P2 VARCHAR(500) NOT NULL DEFAULT '',
    RUB31P3 VARCHAR(500) NOT NULL DEFAULT '',
    RUB31P4 VARCHAR(500) NOT NULL DEFAULT '',
    RUB32P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P4I VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P4II VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P5I VARCHAR(100) NOT NULL DEFAULT '',
    RUB33P5II VARCHAR(100) NOT NULL DEFAULT '',
    RUB34P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB34P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB35P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB36P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB37P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB37P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB37P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB38P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB39P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB39P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB40P1 VARCHAR(100) NOT NULL DEFAULT '',
    RUB40P2 VARCHAR(100) NOT NULL DEFAULT '',
    RUB40P3 VARCHAR(100) NOT NULL DEFAULT '',
    RUB40P4 VARCHAR(100) NOT NULL DEFAULT '',
    RUB40P5 INT NOT NULL DEFAULT 0,
    RUB41P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB42P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB43P1 INT NOT NULL DEFAULT 0,
    RUB44P1 VARCHAR(500) NOT NULL DEFAULT '',
    RUB45P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB46P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB37P1I VARCHAR(100) NOT NULL DEFAULT '',
    RUB37P1II VARCHAR(100) NOT NULL DEFAULT '',
    MRN VARCHAR(50) NOT NULL DEFAULT '',
    UNIQUE KEY UK_DeklaracijaNaimenovanje (BrojDokumenta, RedniBroj)
);

CREATE TABLE DeklaracijaObracun (
    ObracunID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    NaimRBr INT NOT NULL,
    RedniBroj INT NOT NULL,
    Vrsta VARCHAR(10) NOT NULL DEFAULT '',
    Osnovica VARCHAR(30) NOT NULL DEFAULT '',
    Stopa VARCHAR(30) NOT NULL DEFAULT '',
    Iznos VARCHAR(30) NOT NULL DEFAULT '',
    NacinPlacanja VARCHAR(10) NOT NULL DEFAULT '',
    KEY IX_DeklaracijaObracun (BrojDokumenta, NaimRBr, RedniBroj)
);

-- Priložene isprave po naimenovanju (rubrika 44, clsPrilozeneIsprave): šifra isprave i broj
-- originalnog dokumenta (pretraga po Sifra i OriginalDok).
CREATE TABLE NaimPrilozeneIsprave (
    PrilozenaIspravaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDeklaracije VARCHAR(30) NOT NULL,
    NaimRBr INT NOT NULL DEFAULT 1,
    RedniBroj INT NOT NULL DEFAULT 1,
    Sifra VARCHAR(10) NOT NULL DEFAULT '',
    Zbirni VARCHAR(10) NOT NULL DEFAULT '',
    OriginalDok VARCHAR(255) NOT NULL DEFAULT '',
    BrojDok VARCHAR(100) NOT NULL DEFAULT '',
    Datum VARCHAR(20) NOT NULL DEFAULT '',
    Godina VARCHAR(4) NOT NULL DEFAULT '',
    CI VARCHAR(10) NOT NULL DEFAULT '',
    PIB VARCHAR(13) NOT NULL DEFAULT '',
    Proizvod VARCHAR(255) NOT NULL DEFAULT '',
    Valuta VARCHAR(3) NOT NULL DEFAULT '',
    Iznos VARCHAR(30) NOT NULL DEFAULT '',
    VrstaIsprave VARCHAR(10) NOT NULL DEFAULT '',
    Izabrana INT NOT NULL DEFAULT 0,
    KEY IX_NaimPrilozeneIsprave (BrojDeklaracije, NaimRBr)
);

-- Napredna pretraga (frmNaprednaPretraga): jedan red po naimenovanju, sa poljima zaglavlja koje traži.
CREATE VIEW vNaimenovanjaPretraga AS
    SELECT d.BrojDokumenta, d.RUB2P1, d.RUB2P2, d.RUB8P1, d.RUB8P2, d.RUB14P1, d.RUB14P2, d.RUB18P1, d.RUB18P2,
           d.RUB25P1, d.RUBAP2, n.RedniBroj, CONCAT(n.RUB33P1, n.RUB33P2) AS TarifnaOznaka, n.RUB31P4,
           CONCAT_WS('/', n.RUB40P1, n.RUB40P2, n.RUB40P3, n.RUB40P4, n.RUB40P5) AS RUB40, n.MRN,
           CONCAT_WS('/', d.RUB49P1, d.RUB49P2, d.RUB49P3, d.RUB49P4) AS RUB49
    FROM Deklaracija d
    INNER JOIN DeklaracijaNaimenovanje n ON n.BrojDokumenta = d.BrojDokumenta;

-- Sažeta deklaracija (DSSazetaEPD, clsSazetaDeklaracija): zaglavlje i naimenovanja (RUBxPy = polje RxPy).
CREATE TABLE SazetaDeklaracija (
    BrojDokumenta VARCHAR(30) NOT NULL PRIMARY KEY,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 2,
    TipDokumenta INT NOT NULL DEFAULT 1,
    EPDStatus INT NOT NULL DEFAULT 0,
    Izmena INT NOT NULL DEFAULT 0,
    SpecifikacijaVozila TINYINT(1) NOT NULL DEFAULT 0,
    RUB1P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB1P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB1P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P4 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P5 VARCHAR(255) NOT NULL DEFAULT '',
    RUB2P6 VARCHAR(255) NOT NULL DEFAULT '',
    RUB3P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB3P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB3P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB4P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB4P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB5P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB5P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB6P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB6P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB6P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB6P4 VARCHAR(255) NOT NULL DEFAULT '',
    RUB6P5 VARCHAR(255) NOT NULL DEFAULT '',
    RUB12P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB12P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB12P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB12P4 VARCHAR(255) NOT NULL DEFAULT '',
    RUBAP1 VARCHAR(255) NOT NULL DEFAULT '',
    RUBAP2 VARCHAR(255) NOT NULL DEFAULT '',
    RUBCP1 VARCHAR(255) NOT NULL DEFAULT '',
    MRN VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE SazetaNaimenovanje (
    NaimenovanjeID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    RUB8P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB8P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB9P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB9P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB9P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB10P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11P1 VARCHAR(255) NOT NULL DEFAULT '',
    RUB11P2 VARCHAR(255) NOT NULL DEFAULT '',
    RUB11P3 VARCHAR(255) NOT NULL DEFAULT '',
    RUB11P4 VARCHAR(255) NOT NULL DEFAULT '',
    RUB11P5 VARCHAR(255) NOT NULL DEFAULT '',
    RUBBP1 VARCHAR(255) NOT NULL DEFAULT '',
    MRN VARCHAR(50) NOT NULL DEFAULT '',
    UNIQUE KEY UK_SazetaNaimenovanje (BrojDokumenta, RedniBroj)
);

-- NAP poruke po deklaraciji (donji tab glavnog prozora).
CREATE TABLE NAPPoruka (
    IDPoruke VARCHAR(50) NOT NULL PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    SifraPoruke VARCHAR(20) NOT NULL DEFAULT '',
    Operacija VARCHAR(50) NOT NULL DEFAULT '',
    Rezultat VARCHAR(50) NOT NULL DEFAULT '',
    Opis VARCHAR(1000) NOT NULL DEFAULT '',
    DatumKreiranja DATETIME NULL,
    DatumPreuzimanja DATETIME NULL,
    KEY IX_NAPPoruka_BrojDokumenta (BrojDokumenta)
);

-- Šabloni štampe: ObrazacID je obrazac koji se štampa (1 JCI, 2 JCI BIS, 3 sažeta deklaracija, 4 DCV,
-- 6 DCV BIS, 7 spisak pošiljke, 8 EUR.1, 9 EUR.1 BIS, 10 CIM, 11 AWB, 15 EUR CN). Standard = 1 je
-- podrazumevani šablon obrasca; Korisnik je spisak KorisnikID-ova kojima je šablon dodeljen.
CREATE TABLE PodesavanjeStampa (
    PodesavanjeID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    ObrazacID INT NOT NULL,
    Naziv VARCHAR(100) NOT NULL DEFAULT '',
    Standard INT NOT NULL DEFAULT 0,
    Korisnik VARCHAR(1000) NULL,
    Stampac VARCHAR(255) NOT NULL DEFAULT '',
    KEY IX_PodesavanjeStampa_ObrazacID (ObrazacID)
);

-- Polja šablona: Oznaka je naziv polja (RxPy, BrojDokumenta, KontrolniBroj, ...); Polja je spisak
-- oznaka spojenih znakom ZnakSpajanje ("13" = novi red). Uravnanje: StringAlignment (0 levo,
-- 1 centar, 2 desno); StilFonta: FontStyle (0 obično, 1 bold, 2 italic).
CREATE TABLE RubrikeStampa (
    RubrikaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PodesavanjeID INT NULL,
    Oznaka VARCHAR(50) NOT NULL,
    Polja VARCHAR(500) NOT NULL DEFAULT '',
    ZnakSpajanje VARCHAR(10) NOT NULL DEFAULT '',
    PozicijaX INT NOT NULL DEFAULT 0,
    PozicijaY INT NOT NULL DEFAULT 0,
    Sirina INT NOT NULL DEFAULT 0,
    Visina INT NOT NULL DEFAULT 0,
    NazivFonta VARCHAR(50) NOT NULL DEFAULT 'Arial',
    VelicinaFonta INT NOT NULL DEFAULT 8,
    StilFonta INT NOT NULL DEFAULT 0,
    Uravnanje INT NOT NULL DEFAULT 0,
    KEY IX_RubrikeStampa_PodesavanjeID (PodesavanjeID)
);

-- Podešavanje rubrika po postupku (frmPodesavanjeRubrika): zaključavanje, dužina, predefinisan
-- tekst, šifarnik (SifarnikTip, 0 = bez), polja šifre i naziva, kalkulator (1), pravilnik (F1).
CREATE TABLE PodesavanjeRubrika (
    PodesavanjeRubrikaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PostupakID INT NOT NULL,
    Oznaka VARCHAR(20) NOT NULL,
    Blokirana INT NOT NULL DEFAULT 0,
    DuzinaTeksta INT NOT NULL DEFAULT 0,
    Tekst VARCHAR(500) NOT NULL DEFAULT '',
    SifarnikTip INT NOT NULL DEFAULT 0,
    Sifra VARCHAR(20) NOT NULL DEFAULT '',
    Naziv VARCHAR(20) NOT NULL DEFAULT '',
    Kalkulator INT NOT NULL DEFAULT 0,
    Pravilnik TEXT NOT NULL DEFAULT '',
    UNIQUE KEY UK_PodesavanjeRubrika (PostupakID, Oznaka)
);

-- Dažbine po postupku (frmPostupakDazbine, clsProracun): šifra 01 carina, 02 sezonska, 08 koletarina, ...
CREATE TABLE PostupakDazbine (
    PostupakID INT NOT NULL,
    SifraDazbine VARCHAR(2) NOT NULL,
    NazivDazbine VARCHAR(100) NOT NULL DEFAULT '',
    ObracunavaSe TINYINT(1) NOT NULL DEFAULT 0,
    Vrsta TINYINT(1) NOT NULL DEFAULT 0,
    Osnovica TINYINT(1) NOT NULL DEFAULT 0,
    Stopa TINYINT(1) NOT NULL DEFAULT 0,
    Iznos TINYINT(1) NOT NULL DEFAULT 0,
    SamoPrvoNaim TINYINT(1) NOT NULL DEFAULT 0,
    IznosDazbina DECIMAL(18,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (PostupakID, SifraDazbine)
);

-- Garancije (rubrika 48 / frmIzborGarancije).
CREATE TABLE Garancija (
    GarancijaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    TipGarancije INT NOT NULL DEFAULT 0,
    PIB VARCHAR(13) NOT NULL DEFAULT '',
    SifraCO VARCHAR(10) NOT NULL DEFAULT '',
    BrojGarancije VARCHAR(30) NOT NULL DEFAULT '',
    Godina VARCHAR(4) NOT NULL DEFAULT '',
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Svrha VARCHAR(255) NOT NULL DEFAULT ''
);

-- Nalog spoljnoj službi (frmNalogSS). StatusNaloga: 0 kreiran, 1 potvrđen, 2 storniran, 3 pregledan; TipNaloga 1 lokalno kreiran.
CREATE TABLE NalogSS (
    BrojNaloga VARCHAR(30) NOT NULL PRIMARY KEY,
    TipNaloga INT NOT NULL DEFAULT 1,
    VrstaNalogaID INT NOT NULL DEFAULT 1,
    StatusNaloga INT NOT NULL DEFAULT 0,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    OJKom VARCHAR(3) NOT NULL DEFAULT '',
    OJCar VARCHAR(3) NOT NULL DEFAULT '',
    OJIzvrs VARCHAR(3) NOT NULL DEFAULT '',
    ReferentKomID VARCHAR(13) NOT NULL DEFAULT '',
    ReferentKomIme VARCHAR(100) NOT NULL DEFAULT '',
    DatumKreiranja DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    Postupak INT NOT NULL DEFAULT 0,
    BrojJCI VARCHAR(30) NOT NULL DEFAULT '',
    BrojSpecifikacije VARCHAR(30) NOT NULL DEFAULT '',
    ERPStatus INT NOT NULL DEFAULT 0,
    AzuriranERP INT NOT NULL DEFAULT 0,
    SpecIsprava TINYINT(1) NOT NULL DEFAULT 0,
    SpecVozila TINYINT(1) NOT NULL DEFAULT 0,
    NaTockovima TINYINT(1) NOT NULL DEFAULT 0,
    BrojPrijaveVozila VARCHAR(50) NULL,
    PrimedbaCR TEXT NOT NULL DEFAULT '',
    PrimedbaIzvrsilac TEXT NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    ProdavacPIB VARCHAR(13) NOT NULL DEFAULT '',
    ProdavacNaziv VARCHAR(255) NOT NULL DEFAULT '',
    ProdavacAdresa VARCHAR(255) NOT NULL DEFAULT '',
    ProdavacZemlja VARCHAR(3) NOT NULL DEFAULT '',
    KorisnikPIB VARCHAR(13) NOT NULL DEFAULT '',
    KorisnikNaziv VARCHAR(255) NOT NULL DEFAULT '',
    KorisnikAdresa VARCHAR(255) NOT NULL DEFAULT '',
    KorisnikZemlja VARCHAR(3) NOT NULL DEFAULT '',
    UvoznikPIB VARCHAR(13) NOT NULL DEFAULT '',
    UvoznikNaziv VARCHAR(255) NOT NULL DEFAULT '',
    UvoznikAdresa VARCHAR(255) NOT NULL DEFAULT '',
    UvoznikZemlja VARCHAR(3) NOT NULL DEFAULT '',
    ZemljaOtpreme VARCHAR(3) NOT NULL DEFAULT '',
    ZemljaPorekla VARCHAR(3) NOT NULL DEFAULT '',
    PSredstvo VARCHAR(50) NOT NULL DEFAULT '',
    PSPrikolica VARCHAR(50) NOT NULL DEFAULT '',
    PSZemlja VARCHAR(3) NOT NULL DEFAULT '',
    PSVrsta VARCHAR(3) NOT NULL DEFAULT '',
    ParitetSifra VARCHAR(3) NOT NULL DEFAULT '',
    ParitetMesto VARCHAR(100) NOT NULL DEFAULT '',
    VrednostValuta VARCHAR(3) NOT NULL DEFAULT '',
    VrednostIznos DECIMAL(18,2) NOT NULL DEFAULT 0,
    PakovanjeBroj INT NOT NULL DEFAULT 0,
    PakovanjeVrsta VARCHAR(50) NOT NULL DEFAULT '',
    VrstaRobe VARCHAR(255) NOT NULL DEFAULT '',
    TarifnaOznaka VARCHAR(12) NOT NULL DEFAULT '',
    JM VARCHAR(10) NOT NULL DEFAULT '',
    Kolicina DECIMAL(18,3) NOT NULL DEFAULT 0,
    BrutoTezina DECIMAL(18,3) NOT NULL DEFAULT 0,
    NetoTezina DECIMAL(18,3) NOT NULL DEFAULT 0,
    Kontrolnik VARCHAR(50) NOT NULL DEFAULT '',
    NamenaUvoza VARCHAR(50) NOT NULL DEFAULT '',
    VrstaSTP VARCHAR(2) NOT NULL DEFAULT '',
    SifraGaran VARCHAR(10) NOT NULL DEFAULT '',
    PIBGaran VARCHAR(13) NOT NULL DEFAULT '',
    CIGaran VARCHAR(10) NOT NULL DEFAULT '',
    BrojGaran VARCHAR(30) NOT NULL DEFAULT '',
    GodinaGaran VARCHAR(4) NOT NULL DEFAULT '',
    PrethIsprava1 VARCHAR(50) NOT NULL DEFAULT '',
    PrethIsprava2 VARCHAR(50) NOT NULL DEFAULT '',
    PrethIsprava3 VARCHAR(50) NOT NULL DEFAULT '',
    PrethIsprava4 VARCHAR(50) NOT NULL DEFAULT '',
    PrethIsprava5 VARCHAR(50) NOT NULL DEFAULT '',
    Skladiste1 VARCHAR(50) NOT NULL DEFAULT '',
    Skladiste2 VARCHAR(50) NOT NULL DEFAULT '',
    Skladiste3 VARCHAR(50) NOT NULL DEFAULT '',
    Skladiste4 VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE NalogSSIsprave (
    BrojNaloga VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    SifraIsprave VARCHAR(10) NOT NULL DEFAULT '',
    BrojIsprave VARCHAR(100) NOT NULL DEFAULT '',
    Napomena VARCHAR(255) NOT NULL DEFAULT '',
    PRIMARY KEY (BrojNaloga, RedniBroj)
);

CREATE TABLE SpecIspravaNalogSS (
    BrojNaloga VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    CarinskaIspostava VARCHAR(10) NOT NULL DEFAULT '',
    VrstaIsprave VARCHAR(10) NOT NULL DEFAULT '',
    BrojIsprave VARCHAR(50) NOT NULL DEFAULT '',
    Godina VARCHAR(4) NOT NULL DEFAULT '',
    BrutoMasa DECIMAL(18,3) NOT NULL DEFAULT 0,
    PRIMARY KEY (BrojNaloga, RedniBroj)
);

CREATE TABLE SpecVozilaNalogSS (
    BrojNaloga VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    RegBroj VARCHAR(30) NOT NULL DEFAULT '',
    RegBrojPrikolice VARCHAR(30) NOT NULL DEFAULT '',
    Zemlja VARCHAR(3) NOT NULL DEFAULT '',
    PRIMARY KEY (BrojNaloga, RedniBroj)
);

-- Vrste naloga spoljnoj službi (frmNoviNalogSS.cboVrstaNaloga).
CREATE TABLE VrstaNaloga (
    VrstaNalogaID INT NOT NULL PRIMARY KEY,
    Naziv VARCHAR(100) NOT NULL DEFAULT ''
);

-- Lista naloga SS u glavnom prozoru (colNalogSS*).
CREATE VIEW vNalogSS AS
    SELECT n.BrojNaloga, n.TipNaloga, n.VrstaNalogaID, COALESCE(v.Naziv, '') AS Vrsta, n.StatusNaloga, n.ERPStatus,
           n.AzuriranERP, n.OJKom, n.OJCar, n.OJIzvrs, n.Opis, n.Pozicija,
           CASE WHEN COALESCE(n.PrimedbaCR, '') <> '' THEN 1 ELSE 0 END AS ImaPrimedbuCar,
           CASE WHEN COALESCE(n.PrimedbaIzvrsilac, '') <> '' THEN 1 ELSE 0 END AS ImaPrimedbuIzvr,
           CASE WHEN n.BrojSpecifikacije <> '' THEN 1 ELSE 0 END AS ImaSpec,
           n.DatumKreiranja, n.ReferentKomID, n.ReferentKomIme, n.Postupak, n.BrojJCI, n.BrojSpecifikacije
    FROM NalogSS n
    LEFT JOIN VrstaNaloga v ON v.VrstaNalogaID = n.VrstaNalogaID;

-- Specifikacija za carinjenje (frmNalogCarinjenje): zaglavlje i stavke. NalogID je broj naloga (tekst).
CREATE TABLE NalogCarinjenje (
    NalogID VARCHAR(30) NOT NULL PRIMARY KEY,
    NazivFirme VARCHAR(255) NOT NULL DEFAULT '',
    AdresaFirme VARCHAR(255) NOT NULL DEFAULT '',
    PIB VARCHAR(13) NOT NULL DEFAULT '',
    BrojJCI VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    Napomena TEXT NOT NULL DEFAULT '',
    OrgJed VARCHAR(3) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Status INT NOT NULL DEFAULT 0,
    TipNaloga INT NOT NULL DEFAULT 1,
    VrstaNalogaID INT NOT NULL DEFAULT 1,
    VrstaPoslaID INT NOT NULL DEFAULT 1,
    Valuta VARCHAR(3) NOT NULL DEFAULT '',
    Paritet VARCHAR(3) NOT NULL DEFAULT '',
    MestoPariteta VARCHAR(100) NOT NULL DEFAULT '',
    MetodVrednovanja VARCHAR(2) NOT NULL DEFAULT '',
    Kontrolnik VARCHAR(50) NOT NULL DEFAULT '',
    NamenaUvoza VARCHAR(50) NOT NULL DEFAULT '',
    Sortirano TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE NalogCarinjenjeStavka (
    NalogID VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    BrojFakture VARCHAR(50) NOT NULL DEFAULT '',
    RBFaktura INT NOT NULL DEFAULT 0,
    TovarniList VARCHAR(50) NOT NULL DEFAULT '',
    SifraRobe VARCHAR(50) NOT NULL DEFAULT '',
    NazivRobe VARCHAR(500) NOT NULL DEFAULT '',
    TarifnaOznaka VARCHAR(12) NOT NULL DEFAULT '',
    TarifnaOznakaK VARCHAR(12) NOT NULL DEFAULT '',
    ZemljaPorekla VARCHAR(3) NOT NULL DEFAULT '',
    JM VARCHAR(10) NOT NULL DEFAULT '',
    Kolicina DECIMAL(18,3) NOT NULL DEFAULT 0,
    Tezina DECIMAL(18,3) NOT NULL DEFAULT 0,
    BrutoTezina DECIMAL(18,3) NOT NULL DEFAULT 0,
    Cena DECIMAL(18,2) NOT NULL DEFAULT 0,
    Isprave VARCHAR(500) NOT NULL DEFAULT '',
    EUR TINYINT(1) NOT NULL DEFAULT 0,
    PrethIsprava VARCHAR(100) NOT NULL DEFAULT '',
    ImaGreske TINYINT(1) NOT NULL DEFAULT 0,
    Greska VARCHAR(1000) NOT NULL DEFAULT '',
    PRIMARY KEY (NalogID, RedniBroj)
);

-- Lista specifikacija u glavnom prozoru (colSpec*).
CREATE VIEW vNalogCarinjenje AS
    SELECT NalogID, Status, TipNaloga, VrstaNalogaID, VrstaPoslaID, NazivFirme, PIB, Pozicija, BrojJCI, Datum, OrgJed
    FROM NalogCarinjenje;

-- Specifikacija prethodnih isprava i vozila uz JCI (frmSpecfikacijaPrethodnihIsprava,
-- frmSpecifikacijaVozila).
CREATE TABLE SpecifikacijaIsprava (
    SpecifikacijaIspravaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDeklaracije VARCHAR(30) NOT NULL,
    RBNaimenovanje INT NOT NULL DEFAULT 1,
    Naimenovanje INT NOT NULL DEFAULT 1,
    RedniBroj INT NOT NULL,
    CarinskaIspostava VARCHAR(10) NOT NULL DEFAULT '',
    VrstaIsprave VARCHAR(10) NOT NULL DEFAULT '',
    BrojIsprave VARCHAR(50) NOT NULL DEFAULT '',
    Godina VARCHAR(4) NOT NULL DEFAULT '',
    BrutoMasa DECIMAL(18,3) NOT NULL DEFAULT 0,
    BrojKoleta INT NOT NULL DEFAULT 0,
    MRN VARCHAR(50) NOT NULL DEFAULT '',
    KEY IX_SpecifikacijaIsprava (BrojDeklaracije, RBNaimenovanje)
);

CREATE TABLE SpecifikacijaVozila (
    SpecifikacijaVozilaID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDeklaracije VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL,
    RegBroj VARCHAR(30) NOT NULL DEFAULT '',
    RegBrojPrikolice VARCHAR(30) NOT NULL DEFAULT '',
    Zemlja VARCHAR(3) NOT NULL DEFAULT '',
    KEY IX_SpecifikacijaVozila (BrojDeklaracije)
);

-- Ugovori (frmPregledUgovora, frmUgovor). TipUgovoraID 2 = aneks; Granicni 'G' = granični ugovor.
CREATE TABLE Ugovor (
    UgovorID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    TipUgovoraID INT NOT NULL DEFAULT 1,
    TipNaziv VARCHAR(50) NOT NULL DEFAULT '',
    TipSK VARCHAR(5) NOT NULL DEFAULT '',
    RBAneks INT NOT NULL DEFAULT 0,
    BrojUgovora VARCHAR(50) NOT NULL DEFAULT '',
    DelvBr VARCHAR(50) NOT NULL DEFAULT '',
    PIB VARCHAR(13) NOT NULL DEFAULT '',
    KomintentNaziv VARCHAR(255) NOT NULL DEFAULT '',
    KomintentAdresa VARCHAR(255) NOT NULL DEFAULT '',
    KomintentMesto VARCHAR(100) NOT NULL DEFAULT '',
    OrgJedNaziv VARCHAR(100) NOT NULL DEFAULT '',
    DatumPotpisivanja DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    DatumVazenja DATETIME NULL,
    DepSredstva TINYINT(1) NOT NULL DEFAULT 0,
    RokCarina INT NOT NULL DEFAULT 0,
    RokUsluga INT NOT NULL DEFAULT 0,
    RokFinansiranja INT NOT NULL DEFAULT 0,
    IznosFinansiranja DECIMAL(18,2) NOT NULL DEFAULT 0,
    NacinPlacanjaNaziv VARCHAR(100) NOT NULL DEFAULT '',
    Granicni VARCHAR(1) NOT NULL DEFAULT ''
);

CREATE TABLE UgovorCene (
    UgovorID INT NOT NULL,
    SifraUsluge VARCHAR(10) NOT NULL,
    NazivUsluge VARCHAR(255) NOT NULL DEFAULT '',
    Iznos DECIMAL(18,2) NOT NULL DEFAULT 0,
    PRIMARY KEY (UgovorID, SifraUsluge)
);

CREATE TABLE UgovorenaKamata (
    UgovorID INT NOT NULL,
    `OD` DECIMAL(18,2) NOT NULL DEFAULT 0,
    `DO` DECIMAL(18,2) NOT NULL DEFAULT 0,
    Iznos DECIMAL(18,2) NOT NULL DEFAULT 0,
    KEY IX_UgovorenaKamata (UgovorID)
);

CREATE TABLE Ugovor_OrgJed (
    UgovorID INT NOT NULL,
    OrgJedID VARCHAR(3) NOT NULL,
    NazivOrgJed VARCHAR(100) NOT NULL DEFAULT '',
    PRIMARY KEY (UgovorID, OrgJedID)
);

CREATE TABLE Ugovor_VrstaUsluge (
    UgovorID INT NOT NULL,
    VrstaUslugeID INT NOT NULL,
    VrstaUslugeNaziv VARCHAR(100) NOT NULL DEFAULT '',
    PRIMARY KEY (UgovorID, VrstaUslugeID)
);

-- Primaoci dokumenta ili naloga u ERP razmeni (frmERPPrimalac): po nalogu (NalogID) ili po dokumentu.
CREATE TABLE ERPPrimalac (
    ERPPrimalacID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    NalogID VARCHAR(30) NOT NULL DEFAULT '',
    BrojDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    VrstaDokumenta INT NOT NULL DEFAULT 0,
    OrgJedID VARCHAR(3) NOT NULL
);

CREATE VIEW vERPPrimalac AS
    SELECT p.ERPPrimalacID, p.NalogID, p.BrojDokumenta, p.VrstaDokumenta, p.OrgJedID,
           COALESCE(o.Naziv, '') AS Naziv, COALESCE(o.Mesto, '') AS Mesto
    FROM ERPPrimalac p
    LEFT JOIN OrgJed o ON o.OrgJedID = p.OrgJedID;

-- Propisi (PDF u PropisDATA) i formulari u glavnom prozoru.
CREATE TABLE Propisi (
    PropisID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    NazivPropisa VARCHAR(255) NOT NULL DEFAULT '',
    VrstaPropisaID INT NOT NULL DEFAULT 0,
    DatumOD DATETIME NULL,
    DatumDO DATETIME NULL,
    DatumIzmene DATETIME NULL,
    TipPropisa VARCHAR(50) NOT NULL DEFAULT '',
    PropisDATA LONGBLOB NULL
);

CREATE TABLE Formulari (
    FormularID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    NazivFormulara VARCHAR(255) NOT NULL DEFAULT ''
);

-- ==== jci ====
-- JCI: tabele deklaracije, naimenovanja, obračuna, priloženih isprava, specifikacija,
-- garancija, podešavanja rubrika i dažbina po postupku su u odeljku "dokumenti". Ovde samo kolona
-- koju clsJCIUser upisuje iz clsNaimenovanje.RUB47Ukupno (ukupno rubrike 47, polje R47P46).
ALTER TABLE DeklaracijaNaimenovanje ADD COLUMN IF NOT EXISTS RUB47Ukupno VARCHAR(30) NOT NULL DEFAULT '';

-- ==== dokumenti2 ====
-- Ostali obrasci: EUR.1, EUR-CN, CT-2, CIM, AWB, CMR, DCV, FBL i spisak pošiljke (Logistic.User clsXUser).
-- Kolone nose imena svojstava klasa Logistic.Documents (RUBxPy = polje RxPy na obrascu); svaki dokument ima i red
-- u registru Dokumentacija (odeljak "dokumenti"), VrstaDokumentaID: 3 DCV, 4 spisak pošiljke, 5 CMR, 6 EUR.1,
-- 7 CIM, 8 AWB, 9 FBL, 10 CT-2, 11 EUR-CN. Sažeta deklaracija je u odeljku "dokumenti".

-- EUR.1 (frmEUR, clsEUR); BrojOriginalDokumenta je JCI iz koga je napravljen.
CREATE TABLE EUR (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB2P4 TEXT NOT NULL DEFAULT '',
    RUB2P5 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB3P2 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB6P2 TEXT NOT NULL DEFAULT '',
    RUB6P3 TEXT NOT NULL DEFAULT '',
    RUB6P4 TEXT NOT NULL DEFAULT '',
    RUB6P5 TEXT NOT NULL DEFAULT '',
    RUB6P6 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB7P2 TEXT NOT NULL DEFAULT '',
    RUB7P3 TEXT NOT NULL DEFAULT '',
    RUB7P4 TEXT NOT NULL DEFAULT '',
    RUB7P5 TEXT NOT NULL DEFAULT '',
    RUB7P6 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB11P2 TEXT NOT NULL DEFAULT '',
    RUB11P3 TEXT NOT NULL DEFAULT '',
    RUB11P4 TEXT NOT NULL DEFAULT '',
    RUB11P5 TEXT NOT NULL DEFAULT '',
    RUB11P6 TEXT NOT NULL DEFAULT '',
    RUB11P7 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB12P2 TEXT NOT NULL DEFAULT '',
    RUB12P3 TEXT NOT NULL DEFAULT '',
    RUB12P4 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_EUR_Original (BrojOriginalDokumenta)
);

-- Dodatni list EUR.1 (clsEURBIS).
CREATE TABLE EURBIS (
    ListID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL DEFAULT 1,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB1P5 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB2P4 TEXT NOT NULL DEFAULT '',
    RUB2P5 TEXT NOT NULL DEFAULT '',
    RUB2P6 TEXT NOT NULL DEFAULT '',
    RUBSIG1 TEXT NOT NULL DEFAULT '',
    RUBSIG2 TEXT NOT NULL DEFAULT '',
    KEY IX_EURBIS (BrojDokumenta, RedniBroj)
);

-- EUR-CN (frmEURCN, clsEURCN).
CREATE TABLE EURCN (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB0P1 TEXT NOT NULL DEFAULT '',
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB3P2 TEXT NOT NULL DEFAULT '',
    RUB3P3 TEXT NOT NULL DEFAULT '',
    RUB3P4 TEXT NOT NULL DEFAULT '',
    RUB3P5 TEXT NOT NULL DEFAULT '',
    RUB3P11 TEXT NOT NULL DEFAULT '',
    RUB3P12 TEXT NOT NULL DEFAULT '',
    RUB3P13 TEXT NOT NULL DEFAULT '',
    RUB3P14 TEXT NOT NULL DEFAULT '',
    RUB3P15 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB4P2 TEXT NOT NULL DEFAULT '',
    RUB4P3 TEXT NOT NULL DEFAULT '',
    RUB4P4 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB5P2 TEXT NOT NULL DEFAULT '',
    RUB5P3 TEXT NOT NULL DEFAULT '',
    RUB5P4 TEXT NOT NULL DEFAULT '',
    RUB5P5 TEXT NOT NULL DEFAULT '',
    RUB5P6 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB13P2 TEXT NOT NULL DEFAULT '',
    RUB13P3 TEXT NOT NULL DEFAULT '',
    RUB13P4 TEXT NOT NULL DEFAULT '',
    RUB13P5 TEXT NOT NULL DEFAULT '',
    RUB14P1 TEXT NOT NULL DEFAULT '',
    RUB14P2 TEXT NOT NULL DEFAULT '',
    RUB14P3 TEXT NOT NULL DEFAULT '',
    RUB14P4 TEXT NOT NULL DEFAULT '',
    RUB14P5 TEXT NOT NULL DEFAULT '',
    RUB14P6 TEXT NOT NULL DEFAULT '',
    RUB14P7 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_EURCN_Original (BrojOriginalDokumenta)
);

-- Dodatni listovi EUR-CN (clsEURCNBIS).
CREATE TABLE EURCNBIS (
    ListID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL DEFAULT 1,
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB12P2 TEXT NOT NULL DEFAULT '',
    RUB12P3 TEXT NOT NULL DEFAULT '',
    RUB12P4 TEXT NOT NULL DEFAULT '',
    RUB12P5 TEXT NOT NULL DEFAULT '',
    RUB12P6 TEXT NOT NULL DEFAULT '',
    RUB12P7 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB13P2 TEXT NOT NULL DEFAULT '',
    RUB13P3 TEXT NOT NULL DEFAULT '',
    RUB13P4 TEXT NOT NULL DEFAULT '',
    RUB13P5 TEXT NOT NULL DEFAULT '',
    KEY IX_EURCNBIS (BrojDokumenta, RedniBroj)
);

-- CT-2 (frmCT2, clsCT2).
CREATE TABLE CT2 (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB2P4 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB3P2 TEXT NOT NULL DEFAULT '',
    RUB3P3 TEXT NOT NULL DEFAULT '',
    RUB3P4 TEXT NOT NULL DEFAULT '',
    RUB3P5 TEXT NOT NULL DEFAULT '',
    RUB3P6 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB4P2 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB5P2 TEXT NOT NULL DEFAULT '',
    RUB5P3 TEXT NOT NULL DEFAULT '',
    RUB5P4 TEXT NOT NULL DEFAULT '',
    RUB5P5 TEXT NOT NULL DEFAULT '',
    RUB5P6 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB12P2 TEXT NOT NULL DEFAULT '',
    RUB12P3 TEXT NOT NULL DEFAULT '',
    RUB12P4 TEXT NOT NULL DEFAULT '',
    RUB12P5 TEXT NOT NULL DEFAULT '',
    RUB12P6 TEXT NOT NULL DEFAULT '',
    RUB12P7 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB13P2 TEXT NOT NULL DEFAULT '',
    RUB13P3 TEXT NOT NULL DEFAULT '',
    RUB13P4 TEXT NOT NULL DEFAULT '',
    RUB13P5 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_CT2_Original (BrojOriginalDokumenta)
);

-- Dodatni listovi CT-2 (clsCT2BIS).
CREATE TABLE CT2BIS (
    ListID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL DEFAULT 1,
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB12P2 TEXT NOT NULL DEFAULT '',
    RUB12P3 TEXT NOT NULL DEFAULT '',
    RUB12P4 TEXT NOT NULL DEFAULT '',
    RUB12P5 TEXT NOT NULL DEFAULT '',
    RUB12P6 TEXT NOT NULL DEFAULT '',
    RUB12P7 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB13P2 TEXT NOT NULL DEFAULT '',
    RUB13P3 TEXT NOT NULL DEFAULT '',
    RUB13P4 TEXT NOT NULL DEFAULT '',
    RUB13P5 TEXT NOT NULL DEFAULT '',
    KEY IX_CT2BIS (BrojDokumenta, RedniBroj)
);

-- CIM tovarni list (frmCIM, clsCIM).
CREATE TABLE CIM (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB1P5 TEXT NOT NULL DEFAULT '',
    RUB1P6 TEXT NOT NULL DEFAULT '',
    RUB1P7 TEXT NOT NULL DEFAULT '',
    RUB1P8 TEXT NOT NULL DEFAULT '',
    RUB1P9 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB4P2 TEXT NOT NULL DEFAULT '',
    RUB4P3 TEXT NOT NULL DEFAULT '',
    RUB4P4 TEXT NOT NULL DEFAULT '',
    RUB4P5 TEXT NOT NULL DEFAULT '',
    RUB4P6 TEXT NOT NULL DEFAULT '',
    RUB4P7 TEXT NOT NULL DEFAULT '',
    RUB4P8 TEXT NOT NULL DEFAULT '',
    RUB4P9 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB10P2 TEXT NOT NULL DEFAULT '',
    RUB10P3 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB12P2 TEXT NOT NULL DEFAULT '',
    RUB12P3 TEXT NOT NULL DEFAULT '',
    RUB12P4 TEXT NOT NULL DEFAULT '',
    RUB12P5 TEXT NOT NULL DEFAULT '',
    RUB12P6 TEXT NOT NULL DEFAULT '',
    RUB12P7 TEXT NOT NULL DEFAULT '',
    RUB12P8 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB14P1 TEXT NOT NULL DEFAULT '',
    RUB14P2 TEXT NOT NULL DEFAULT '',
    RUB15P1 TEXT NOT NULL DEFAULT '',
    RUB16P1 TEXT NOT NULL DEFAULT '',
    RUB16P2 TEXT NOT NULL DEFAULT '',
    RUB16P3 TEXT NOT NULL DEFAULT '',
    RUB16P4 TEXT NOT NULL DEFAULT '',
    RUB16P5 TEXT NOT NULL DEFAULT '',
    RUB16P6 TEXT NOT NULL DEFAULT '',
    RUB16P7 TEXT NOT NULL DEFAULT '',
    RUB17P1 TEXT NOT NULL DEFAULT '',
    RUB18P1 TEXT NOT NULL DEFAULT '',
    RUB20P1 TEXT NOT NULL DEFAULT '',
    RUB20P2 TEXT NOT NULL DEFAULT '',
    RUB20P3 TEXT NOT NULL DEFAULT '',
    RUB20P4 TEXT NOT NULL DEFAULT '',
    RUB20P5 TEXT NOT NULL DEFAULT '',
    RUB20P6 TEXT NOT NULL DEFAULT '',
    RUB20P7 TEXT NOT NULL DEFAULT '',
    RUB20P8 TEXT NOT NULL DEFAULT '',
    RUB21P1 TEXT NOT NULL DEFAULT '',
    RUB22P1 TEXT NOT NULL DEFAULT '',
    RUB23P1 TEXT NOT NULL DEFAULT '',
    RUB24P1 TEXT NOT NULL DEFAULT '',
    RUB24P2 TEXT NOT NULL DEFAULT '',
    RUB24P3 TEXT NOT NULL DEFAULT '',
    RUB24P4 TEXT NOT NULL DEFAULT '',
    RUB24P5 TEXT NOT NULL DEFAULT '',
    RUB24P6 TEXT NOT NULL DEFAULT '',
    RUB25P1 TEXT NOT NULL DEFAULT '',
    RUB26P1 TEXT NOT NULL DEFAULT '',
    RUB26P2 TEXT NOT NULL DEFAULT '',
    RUB26P3 TEXT NOT NULL DEFAULT '',
    RUB26P4 TEXT NOT NULL DEFAULT '',
    RUB27P1 TEXT NOT NULL DEFAULT '',
    RUB27P2 TEXT NOT NULL DEFAULT '',
    RUB27P3 TEXT NOT NULL DEFAULT '',
    RUB27P4 TEXT NOT NULL DEFAULT '',
    RUB28P1 TEXT NOT NULL DEFAULT '',
    RUB28P2 TEXT NOT NULL DEFAULT '',
    RUB28P3 TEXT NOT NULL DEFAULT '',
    RUB28P4 TEXT NOT NULL DEFAULT '',
    RUB29P1 TEXT NOT NULL DEFAULT '',
    RUB30P1 TEXT NOT NULL DEFAULT '',
    RUB30P2 TEXT NOT NULL DEFAULT '',
    RUB50P1 TEXT NOT NULL DEFAULT '',
    RUB51P1 TEXT NOT NULL DEFAULT '',
    RUB51P2 TEXT NOT NULL DEFAULT '',
    RUB51P3 TEXT NOT NULL DEFAULT '',
    RUB51P4 TEXT NOT NULL DEFAULT '',
    RUB51P5 TEXT NOT NULL DEFAULT '',
    RUB51P6 TEXT NOT NULL DEFAULT '',
    RUB51P7 TEXT NOT NULL DEFAULT '',
    RUB51P8 TEXT NOT NULL DEFAULT '',
    RUB51P9 TEXT NOT NULL DEFAULT '',
    RUB56P1 TEXT NOT NULL DEFAULT '',
    RUB57P1 TEXT NOT NULL DEFAULT '',
    RUB57P2 TEXT NOT NULL DEFAULT '',
    RUB57P3 TEXT NOT NULL DEFAULT '',
    RUB58P1 TEXT NOT NULL DEFAULT '',
    RUB59P1 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_CIM_Original (BrojOriginalDokumenta)
);

-- AWB vazduhoplovni tovarni list (frmAWB, clsAWB).
CREATE TABLE AWB (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    AWBNum1 TEXT NOT NULL DEFAULT '',
    AWBNum2 TEXT NOT NULL DEFAULT '',
    AWBNum3 TEXT NOT NULL DEFAULT '',
    AccountInfoR1 TEXT NOT NULL DEFAULT '',
    AccountNoR1 TEXT NOT NULL DEFAULT '',
    AirportDestR1 TEXT NOT NULL DEFAULT '',
    AirportR1 TEXT NOT NULL DEFAULT '',
    AmountInsurR1 TEXT NOT NULL DEFAULT '',
    ByR2 TEXT NOT NULL DEFAULT '',
    ByR3 TEXT NOT NULL DEFAULT '',
    CHGSR1 TEXT NOT NULL DEFAULT '',
    COLLR1 TEXT NOT NULL DEFAULT '',
    COLLR2 TEXT NOT NULL DEFAULT '',
    ChWeightR1 TEXT NOT NULL DEFAULT '',
    CollectR1 TEXT NOT NULL DEFAULT '',
    CommodityR1 TEXT NOT NULL DEFAULT '',
    ConsigneeR1 TEXT NOT NULL DEFAULT '',
    ConsigneeR2 TEXT NOT NULL DEFAULT '',
    ConsigneeR3 TEXT NOT NULL DEFAULT '',
    ConsigneeR4 TEXT NOT NULL DEFAULT '',
    ConsigneeR5 TEXT NOT NULL DEFAULT '',
    ConsigneeR6 TEXT NOT NULL DEFAULT '',
    CurrencyR1 TEXT NOT NULL DEFAULT '',
    DodatniTekst TEXT NOT NULL DEFAULT '',
    ExecDateR1 TEXT NOT NULL DEFAULT '',
    ExecPlcR1 TEXT NOT NULL DEFAULT '',
    FirstCarrierR1 TEXT NOT NULL DEFAULT '',
    GrossR1 TEXT NOT NULL DEFAULT '',
    GrossR2 TEXT NOT NULL DEFAULT '',
    HandInfoR1 TEXT NOT NULL DEFAULT '',
    IATAR1 TEXT NOT NULL DEFAULT '',
    IssuedBy TEXT NOT NULL DEFAULT '',
    IssuingAgentR1 TEXT NOT NULL DEFAULT '',
    IssuingAgentR2 TEXT NOT NULL DEFAULT '',
    KgLbR1 TEXT NOT NULL DEFAULT '',
    NatQuanGoodsR1 TEXT NOT NULL DEFAULT '',
    OthChrAgentR1 TEXT NOT NULL DEFAULT '',
    OthChrAgentR2 TEXT NOT NULL DEFAULT '',
    OtherChrR1 TEXT NOT NULL DEFAULT '',
    OuthChrCarrierR1 TEXT NOT NULL DEFAULT '',
    OuthChrCarrierR2 TEXT NOT NULL DEFAULT '',
    PPDR1 TEXT NOT NULL DEFAULT '',
    PPDR2 TEXT NOT NULL DEFAULT '',
    PrepaidR1 TEXT NOT NULL DEFAULT '',
    RCPR1 TEXT NOT NULL DEFAULT '',
    RCPR2 TEXT NOT NULL DEFAULT '',
    RateClassR1 TEXT NOT NULL DEFAULT '',
    RateR1 TEXT NOT NULL DEFAULT '',
    ReqFlightR1 TEXT NOT NULL DEFAULT '',
    ReqFlightR2 TEXT NOT NULL DEFAULT '',
    ShipperR1 TEXT NOT NULL DEFAULT '',
    ShipperR2 TEXT NOT NULL DEFAULT '',
    ShipperR3 TEXT NOT NULL DEFAULT '',
    ShipperR4 TEXT NOT NULL DEFAULT '',
    ShipperR5 TEXT NOT NULL DEFAULT '',
    ShipperR6 TEXT NOT NULL DEFAULT '',
    SignatureR1 TEXT NOT NULL DEFAULT '',
    SngShipperR1 TEXT NOT NULL DEFAULT '',
    ToR1 TEXT NOT NULL DEFAULT '',
    ToR2 TEXT NOT NULL DEFAULT '',
    ToR3 TEXT NOT NULL DEFAULT '',
    TotalCollectR1 TEXT NOT NULL DEFAULT '',
    TotalPrepaidR1 TEXT NOT NULL DEFAULT '',
    TotalR1 TEXT NOT NULL DEFAULT '',
    TotalR2 TEXT NOT NULL DEFAULT '',
    ValCarriageR1 TEXT NOT NULL DEFAULT '',
    ValCustomsR1 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_AWB_Original (BrojOriginalDokumenta)
);

-- CMR (frmCMR, clsCMR); BrojOriginalDokumenta je JCI iz koga je napravljen.
CREATE TABLE CMR (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB2P4 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB3P2 TEXT NOT NULL DEFAULT '',
    RUB3P3 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB4P2 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB11P1 TEXT NOT NULL DEFAULT '',
    RUB12P1 TEXT NOT NULL DEFAULT '',
    RUB13P1 TEXT NOT NULL DEFAULT '',
    RUB14P1 TEXT NOT NULL DEFAULT '',
    RUB14P2 TEXT NOT NULL DEFAULT '',
    RUB15P1 TEXT NOT NULL DEFAULT '',
    RUB16P1 TEXT NOT NULL DEFAULT '',
    RUB16P2 TEXT NOT NULL DEFAULT '',
    RUB16P3 TEXT NOT NULL DEFAULT '',
    RUB17P1 TEXT NOT NULL DEFAULT '',
    RUB18P1 TEXT NOT NULL DEFAULT '',
    RUB19P1 TEXT NOT NULL DEFAULT '',
    RUB20P1 TEXT NOT NULL DEFAULT '',
    RUB21P1 TEXT NOT NULL DEFAULT '',
    RUB21P2 TEXT NOT NULL DEFAULT '',
    RUB22P1 TEXT NOT NULL DEFAULT '',
    RUB23P1 TEXT NOT NULL DEFAULT '',
    RUB24P1 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_CMR_Original (BrojOriginalDokumenta)
);

-- DCV deklaracija o carinskoj vrednosti (frmDCV, clsDCV); BrojOriginalDokumenta je JCI.
CREATE TABLE DCV (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB2P2 TEXT NOT NULL DEFAULT '',
    RUB2P3 TEXT NOT NULL DEFAULT '',
    RUB2P4 TEXT NOT NULL DEFAULT '',
    RUB2P5 TEXT NOT NULL DEFAULT '',
    RUB2P6 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB5P2 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7A1 TEXT NOT NULL DEFAULT '',
    RUB7A2 TEXT NOT NULL DEFAULT '',
    RUB7B1 TEXT NOT NULL DEFAULT '',
    RUB7B2 TEXT NOT NULL DEFAULT '',
    RUB7C1 TEXT NOT NULL DEFAULT '',
    RUB7C2 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB8A1 TEXT NOT NULL DEFAULT '',
    RUB8A2 TEXT NOT NULL DEFAULT '',
    RUB8B1 TEXT NOT NULL DEFAULT '',
    RUB8B2 TEXT NOT NULL DEFAULT '',
    RUB8P1 TEXT NOT NULL DEFAULT '',
    RUB9A1 TEXT NOT NULL DEFAULT '',
    RUB9A2 TEXT NOT NULL DEFAULT '',
    RUB9B1 TEXT NOT NULL DEFAULT '',
    RUB9B2 TEXT NOT NULL DEFAULT '',
    RUB9P1 TEXT NOT NULL DEFAULT '',
    RUB10P1 TEXT NOT NULL DEFAULT '',
    RUB10P2 TEXT NOT NULL DEFAULT '',
    RUB10P3 TEXT NOT NULL DEFAULT '',
    RUB10P4 TEXT NOT NULL DEFAULT '',
    RUBSBP1 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta),
    KEY IX_DCV_Original (BrojOriginalDokumenta)
);

-- Dodatni listovi DCV (clsDCVBIS), po tri naimenovanja JCI na listu.
CREATE TABLE DCVBIS (
    ListID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    BrojDokumenta VARCHAR(30) NOT NULL,
    RedniBroj INT NOT NULL DEFAULT 1,
    RUB11A1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11A2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11A3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11B1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11B2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11B3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11C1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11C2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB11C3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB12P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB12P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB12P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13A1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13A2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13A3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13B1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13B2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13B3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13C1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13C2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB13C3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14A1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14A2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14A3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14B1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14B2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14B3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14C1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14C2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14C3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14D1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14D2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB14D3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB15P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB15P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB15P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB16P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB16P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB16P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17A1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17A2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17A3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17B1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17B2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17B3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17C1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17C2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17C3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB17P1 TEXT NOT NULL DEFAULT '',
    RUB18P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB18P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB18P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB19P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB19P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB19P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB20P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB20P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB20P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB21N1 TEXT NOT NULL DEFAULT '',
    RUB21P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB21P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB21P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB22P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB22P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB22P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB23P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB23P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB23P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB24P1 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB24P2 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUB24P3 DECIMAL(18,4) NOT NULL DEFAULT 0,
    RUBIznosValuta TEXT NOT NULL DEFAULT '',
    RUBKursValuta TEXT NOT NULL DEFAULT '',
    RUBNP1 INT NOT NULL DEFAULT 0,
    RUBNP2 INT NOT NULL DEFAULT 0,
    RUBNP3 INT NOT NULL DEFAULT 0,
    RUBRedniBroj TEXT NOT NULL DEFAULT '',
    RUBSB2 TEXT NOT NULL DEFAULT '',
    KEY IX_DCVBIS (BrojDokumenta, RedniBroj)
);

-- FBL (frmFBL, clsFBL).
CREATE TABLE FBL (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    PRIMARY KEY (BrojDokumenta),
    KEY IX_FBL_Original (BrojOriginalDokumenta)
);

-- Spisak pošiljke (frmSpisakPosiljke): jedna strana po redu; BrojOriginalDokumenta je JCI.
CREATE TABLE SpisakPosiljke (
    BrojDokumenta VARCHAR(30) NOT NULL,
    BrojOriginalDokumenta VARCHAR(30) NOT NULL DEFAULT '',
    Datum DATETIME NULL,
    Opis VARCHAR(255) NOT NULL DEFAULT '',
    Pozicija VARCHAR(50) NOT NULL DEFAULT '',
    Napomena TEXT NOT NULL DEFAULT '',
    Postupak INT NOT NULL DEFAULT 0,
    KorisnikID VARCHAR(13) NOT NULL DEFAULT '',
    OrgJedID VARCHAR(3) NOT NULL DEFAULT '',
    VrstaDokumentaID INT NOT NULL DEFAULT 0,
    TipDokumenta INT NOT NULL DEFAULT 0,
    RedniBroj INT NOT NULL DEFAULT 0,
    RUB1P1 TEXT NOT NULL DEFAULT '',
    RUB1P2 TEXT NOT NULL DEFAULT '',
    RUB1P3 TEXT NOT NULL DEFAULT '',
    RUB1P4 TEXT NOT NULL DEFAULT '',
    RUB1P5 TEXT NOT NULL DEFAULT '',
    RUB1P6 TEXT NOT NULL DEFAULT '',
    RUB1P7 TEXT NOT NULL DEFAULT '',
    RUB2P1 TEXT NOT NULL DEFAULT '',
    RUB3P1 TEXT NOT NULL DEFAULT '',
    RUB4P1 TEXT NOT NULL DEFAULT '',
    RUB5P1 TEXT NOT NULL DEFAULT '',
    RUB6P1 TEXT NOT NULL DEFAULT '',
    RUB7P1 TEXT NOT NULL DEFAULT '',
    RUB7P2 TEXT NOT NULL DEFAULT '',
    RUB7P3 TEXT NOT NULL DEFAULT '',
    PRIMARY KEY (BrojDokumenta, RedniBroj),
    KEY IX_SpisakPosiljke_Original (BrojOriginalDokumenta)
);


-- ==== razmena ====
-- Razmena (EPD, NAP, CD razmena, ERP): tabele koje koriste samo razmene. Registar dokumenata
-- (Dokumentacija: EPDStatus, Poslat, NAP...), NAPPoruka i ERPPrimalac su u odeljku "dokumenti".

-- Razmena carinskih dokumenata (clsCDExchangeUser): autorizacija JCI pre slanja (Autorizovan) i
-- važenje dokumenta (Vazeci: 1 važeći, 0 nevažeći, NULL nije menjano) koje razmena šalje servisu
-- (Poslat = 0 dok ga servis ne primi).
CREATE TABLE CDRazmena (
    BrojDokumenta VARCHAR(30) NOT NULL PRIMARY KEY,
    Autorizovan INT NOT NULL DEFAULT 0,
    Vazeci INT NULL,
    Poslat INT NOT NULL DEFAULT 0,
    DatumIzmene DATETIME NULL
);

-- Dokumenti označeni za slanje u ERP (clsERPUser.ObeleziDokumentZaERP); prenos (clsERP) ih šalje i
-- obeležava poslatim.
CREATE TABLE ERPDokument (
    BrojDokumenta VARCHAR(30) NOT NULL PRIMARY KEY,
    VrstaDokumentaID INT NOT NULL DEFAULT 1,
    Poslat INT NOT NULL DEFAULT 0,
    DatumOznake DATETIME NULL,
    DatumSlanja DATETIME NULL
);
