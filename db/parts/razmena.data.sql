-- Razmena (EPD, EPD sa sertifikatom, NAP, CD razmena, ERP, ažuriranje): adrese lokalnih zamena za
-- spoljne servise (stubs/Servisi, `mono bin/LogisticServisi.exe &`), svi na 127.0.0.1.
-- Učitava se posle core.data.sql (red OsnovnaPodesavanjaID = 1).
UPDATE OsnovnaPodesavanja SET
    EPDAdresa = 'http://127.0.0.1:8093/ElSubWS.asmx',
    EPDCertAdresa = 'http://127.0.0.1:8094/ElSubWS.asmx',
    NAPServiceURL = 'http://127.0.0.1:8095',
    ERPAdresa = 'http://127.0.0.1:8096/LogisticERP.asmx',
    CDExchangeURL = 'http://127.0.0.1:8092/LPSCDWS.asmx',
    UpdateServiceURL = 'http://127.0.0.1:8091/LM2007UpdateWS.asmx'
WHERE OsnovnaPodesavanjaID = 1;

-- NAP: oznaka aplikacije u kredencijalima poruka (ExternalUserCredential.ApplicationID); lokalna
-- zamena NAP servisa odbija poruke bez nje.
UPDATE OsnovnaPodesavanja SET NAPApplicationID = 'LOGISTIC-LOKALNO' WHERE OsnovnaPodesavanjaID = 1;
