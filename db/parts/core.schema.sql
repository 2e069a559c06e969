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
