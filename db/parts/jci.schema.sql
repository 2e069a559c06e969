-- JCI (issue 9): tabele deklaracije, naimenovanja, obračuna, priloženih isprava, specifikacija,
-- garancija, podešavanja rubrika i dažbina po postupku su u dokumenti.schema.sql. Ovde samo kolona
-- koju clsJCIUser upisuje iz clsNaimenovanje.RUB47Ukupno (ukupno rubrike 47, polje R47P46).
ALTER TABLE DeklaracijaNaimenovanje ADD COLUMN IF NOT EXISTS RUB47Ukupno VARCHAR(30) NOT NULL DEFAULT '';
