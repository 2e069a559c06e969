-- Prvi start: podešavanja bez preduzeća (program ga traži kroz inicijalizaciju, zajedno sa
-- organizacionom jedinicom i administratorom), servisi na lokalnim zamenama (127.0.0.1).
INSERT INTO OsnovnaPodesavanja (OsnovnaPodesavanjaID, SnimanjeInterval, PregledInterval, RokSazeta, BackupInterval,
    EPDAdresa, EPDCertAdresa, EPDTip, EPDTimeOUT, NAPServiceURL, CDExchangeURL, UpdateServiceURL, ERPAdresa)
VALUES (1, 300, 30, 20, 0,
    'http://127.0.0.1:8093/ElSubWS.asmx', 'http://127.0.0.1:8094/ElSubWS.asmx', 1, 0, 'http://127.0.0.1:8095',
    'http://127.0.0.1:8092/LPSCDWS.asmx', 'http://127.0.0.1:8091/LM2007UpdateWS.asmx', 'http://127.0.0.1:8096/LogisticERP.asmx');

INSERT INTO UpdateLog (Verzija, Datum, Opis) VALUES ('1.0.0', NOW(), 'Početna baza podataka (MariaDB)');

INSERT INTO DatumSifarnika (Naziv, Datum) VALUES
    ('Carinska tarifa', CURRENT_DATE),
    ('Opšti šifarnik', CURRENT_DATE),
    ('Kursna lista', CURRENT_DATE);
