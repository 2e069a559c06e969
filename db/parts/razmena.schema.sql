-- Razmena (EPD, NAP, CD razmena, ERP): tabele koje koriste samo razmene. Registar dokumenata
-- (Dokumentacija: EPDStatus, Poslat, NAP...), NAPPoruka i ERPPrimalac su u dokumenti.schema.sql.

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
