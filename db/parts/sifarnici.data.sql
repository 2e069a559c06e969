-- Šifarnici: a few real rows of each code list (countries, currencies, units, procedures, a handful
-- of tariff lines with their rates, an exchange-rate list, partners), enough for every code-list job.

INSERT INTO SifarnikTip (SifarnikTip, Naziv) VALUES
  (1, 'Postupci'),
  (2, 'Zemlje'),
  (3, 'Valute'),
  (4, 'Paritet (uslovi isporuke)'),
  (5, 'Vrsta prevoza'),
  (10, 'Jedinice mere');

INSERT INTO Sifarnik (SifarnikTip, Sifra, Vrednost, Napomena) VALUES
  (1, '10', 'Trajni izvoz', ''),
  (1, '40', 'Stavljanje robe u slobodan promet', ''),
  (1, '51', 'Aktivno oplemenjivanje', ''),
  (1, '71', 'Carinsko skladištenje', ''),
  (2, 'AL', 'Albanija', ''),
  (2, 'AM', 'Jermenija', ''),
  (2, 'AT', 'Austrija', ''),
  (2, 'BA', 'Bosna i Hercegovina', ''),
  (2, 'BY', 'Belorusija', ''),
  (2, 'CH', 'Švajcarska', ''),
  (2, 'CN', 'Kina', ''),
  (2, 'DE', 'Nemačka', ''),
  (2, 'FR', 'Francuska', ''),
  (2, 'GB', 'Ujedinjeno Kraljevstvo', ''),
  (2, 'HR', 'Hrvatska', ''),
  (2, 'HU', 'Mađarska', ''),
  (2, 'IT', 'Italija', ''),
  (2, 'KG', 'Kirgistan', ''),
  (2, 'KZ', 'Kazahstan', ''),
  (2, 'ME', 'Crna Gora', ''),
  (2, 'MK', 'Severna Makedonija', ''),
  (2, 'RS', 'Srbija', ''),
  (2, 'RU', 'Ruska Federacija', ''),
  (2, 'SI', 'Slovenija', ''),
  (2, 'TR', 'Turska', ''),
  (2, 'US', 'Sjedinjene Američke Države', ''),
  (3, 'CHF', 'Švajcarski franak', '756'),
  (3, 'EUR', 'Evro', '978'),
  (3, 'GBP', 'Funta sterlinga', '826'),
  (3, 'JPY', 'Japanski jen', '392'),
  (3, 'RUB', 'Ruska rublja', '643'),
  (3, 'USD', 'Američki dolar', '840'),
  (4, 'CIF', 'Cena, osiguranje i vozarina', ''),
  (4, 'DAP', 'Isporučeno na mestu', ''),
  (4, 'EXW', 'Franko fabrika', ''),
  (4, 'FCA', 'Franko prevoznik', ''),
  (5, '1', 'Pomorski saobraćaj', ''),
  (5, '2', 'Železnički saobraćaj', ''),
  (5, '3', 'Drumski saobraćaj', ''),
  (5, '4', 'Vazdušni saobraćaj', ''),
  (10, 'KG', 'Kilogram', ''),
  (10, 'KO', 'Komad', ''),
  (10, 'LI', 'Litar', ''),
  (10, 'M2', 'Kvadratni metar', ''),
  (10, 'M3', 'Kubni metar', ''),
  (10, 'PA', 'Par', '');

INSERT INTO ZemljaEU (Sifra, Naziv) VALUES
  ('AT', 'Austrija'), ('DE', 'Nemačka'), ('FR', 'Francuska'), ('HR', 'Hrvatska'),
  ('HU', 'Mađarska'), ('IT', 'Italija'), ('SI', 'Slovenija');

INSERT INTO ZemljeEAEU (Zemlja, Sifra, Naziv) VALUES
  ('RU', 'U1', 'Ruska Federacija'), ('BY', 'U1', 'Belorusija'), ('KZ', 'U1', 'Kazahstan'),
  ('AM', 'U2', 'Jermenija'), ('KG', 'U2', 'Kirgistan');

-- VrstaDokumentaID: 1 JCI, 2 sažeta deklaracija, 6 EUR.1, 7 CIM, 8 AWB, 11 EUR.1 CN. Every PosaoVrsta needs a podvrsta and
-- a postupak: frmNoviDokument picks index 0 of each filtered list.
INSERT INTO PosaoVrsta (PosaoVrstaID, Naziv, VrstaDokumentaID) VALUES
  (1, 'Izvoz', 1),
  (2, 'Uvoz', 1),
  (4, 'Sažeta deklaracija', 2),
  (6, 'EUR.1', 6),
  (7, 'CIM tovarni list', 7),
  (8, 'AWB', 8),
  (11, 'EUR.1 CN', 11);

INSERT INTO PosaoPodvrsta (PodvrstaID, PosaoVrstaID, Naziv) VALUES
  (1, 1, 'Izvoz'),
  (4, 2, 'Slobodan promet'),
  (5, 2, 'Aktivno oplemenjivanje'),
  (7, 2, 'Carinsko skladištenje'),
  (2, 4, 'Sažeta deklaracija'),
  (6, 6, 'EUR.1'),
  (3, 7, 'CIM'),
  (8, 8, 'AWB'),
  (9, 11, 'EUR.1 CN');

INSERT INTO Postupak (PostupakID, Sifra, PostupakNaziv, PosaoVrstaID, PodvrstaID) VALUES
  (10, 'EXA', 'Trajni izvoz', 1, 1),
  (40, 'IMA', 'Stavljanje robe u slobodan promet', 2, 4),
  (51, 'IMA', 'Aktivno oplemenjivanje', 2, 5),
  (71, 'IMA', 'Carinsko skladištenje', 2, 7),
  (200, 'SD', 'Sažeta deklaracija', 4, 2),
  (201, 'EUR', 'Uverenje o poreklu EUR.1', 6, 6),
  (202, 'CIM', 'CIM tovarni list', 7, 3),
  (203, 'AWB', 'Vazduhoplovni tovarni list', 8, 8),
  (204, 'EUR', 'Uverenje o poreklu EUR.1 CN', 11, 9);

INSERT INTO Akciza (Sifra, Naziv, Iznos, Procenat, JM) VALUES
  ('B1', 'Motorni benzin', 74.34, 0, 'LI'),
  ('P1', 'Pivo', 30.27, 0, 'LI'),
  ('K1', 'Kafa pržena', 323.04, 0, 'KG');

-- Tariff lines in print order (CTID). Rates by agreement: 0 where the free-trade agreement frees the
-- line, the MFN rate where it does not.
INSERT INTO CarinskaTarifa (CTID, TB, ExBroj, RedniBroj, Naimenovanje, JM, Stopa, PDV, EUPovlastica, EUPovlasticaIznos,
  SifraAkciza, RezimIzvoz, RezimUvoz, SifraPorez, DokIzvoz, DokUvoz,
  AL, BA, MK, MD, CG, UN1244, RU, BLR, TR, ISL, NOR, CH, GB, KZ, LI, KG, AM, CN, AE, EG,
  TRPovl, CHPovl, NORPovl, ISLPovl, LIPovl, ALPovl, BAPovl, MKPovl, MDPovl, CGPovl, KSPovl, RUPovl, BLRPovl, GBPovl, KZPovl, KGPovl, AMPovl, CNPovl, AEPovl, EGPovl)
VALUES
  (1, '0702000000', '00', 0, 'Paradajz, svež ili rashlađen', '', 15.00, 10.00, 'EU03A', 70.00,
   '', 'SL', 'SL', 'P10', '', 'Fitosanitarni sertifikat',
   0, 0, 0, 0, 0, 0, 0, 0, 15, 15, 15, 15, 15, 0, 15, 0, 0, 15, 15, 15,
   'TR', '', '', '', '', 'CF', 'CF', 'CF', 'CF', 'CF', 'CF', 'RU', 'BY', '', 'KZ', 'KG', 'AM', '', '', ''),
  (2, '0901000000', '00', 1, 'Kafa, pržena ili nepržena:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (3, '0901210000', '00', 0, '- - Pržena kafa, sa kofeinom', 'KG', 10.00, 10.00, 'EU00I', 100.00,
   'K1', 'SL', 'SL', 'P10', '', '',
   0, 0, 0, 0, 0, 0, 10, 10, 10, 0, 0, 0, 0, 10, 0, 10, 10, 10, 10, 10,
   'TR', 'CH', 'NO', 'IS', 'LI', 'CF', 'CF', 'CF', 'CF', 'CF', 'CF', '', '', 'GB', '', '', '', '', '', ''),
  (4, '2203000000', '00', 1, 'Pivo proizvedeno od slada:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (5, '2203000100', '00', 0, '- u bocama', 'LI', 30.00, 20.00, 'EU05R', 100.00,
   'P1', 'SL', 'SL', 'P20', '', '',
   0, 0, 0, 0, 0, 0, 30, 30, 30, 30, 30, 30, 30, 30, 30, 30, 30, 30, 30, 30,
   '', '', '', '', '', 'CF', 'CF', 'CF', 'CF', 'CF', 'CF', '', '', '', '', '', '', '', '', ''),
  (6, '2710000000', '00', 1, 'Ulja od nafte i ulja dobijena od bitumenoznih minerala, osim sirovih:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (7, '2710120000', '00', 1, '- Laka ulja i preparati:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (8, '2710124100', '00', 0, '- - Motorni benzin sa sadržajem olova ne većim od 0,013 g/l', 'KG', 0, 20.00, 'EU00I', 100.00,
   'B1', 'SL', 'SL', 'P20', '', 'Izveštaj o kvalitetu',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (9, '8471000000', '00', 1, 'Mašine za automatsku obradu podataka i njihove jedinice:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (10, '8471300000', '00', 0, '- Prenosne mašine za automatsku obradu podataka, mase ne veće od 10 kg', 'KO', 0, 20.00, 'EU00I', 100.00,
   '', 'SL', 'SL', 'P20', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (11, '8703000000', '00', 1, 'Automobili za prevoz lica:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (12, '8703230000', '00', 1, '- Ostala vozila, samo sa klipnim motorom sa svećicom, zapremine preko 1500 cm3 do 3000 cm3:', '', 0, 0, '', 0,
   '', '', '', '', '', '',
   0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0,
   '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', '', ''),
  (13, '8703231990', '00', 0, '- - Ostala', 'KO', 12.50, 20.00, 'EU01A', 100.00,
   '', 'SL', 'SL', 'P20', '', 'Potvrda o usaglašenosti vozila',
   0, 0, 0, 0, 0, 0, 12.5, 12.5, 0, 0, 0, 0, 0, 12.5, 0, 12.5, 12.5, 12.5, 12.5, 12.5,
   'TR', 'CH', 'NO', 'IS', 'LI', 'CF', 'CF', 'CF', 'CF', 'CF', 'CF', '', '', 'GB', '', '', '', '', '', ''),
  (14, '8703231990', '01', 1, '- - - Nova vozila', 'KO', 12.50, 20.00, 'EU01A', 100.00,
   '', 'SL', 'SL', 'P20', '', 'Potvrda o usaglašenosti vozila',
   0, 0, 0, 0, 0, 0, 12.5, 12.5, 0, 0, 0, 0, 0, 12.5, 0, 12.5, 12.5, 12.5, 12.5, 12.5,
   'TR', 'CH', 'NO', 'IS', 'LI', 'CF', 'CF', 'CF', 'CF', 'CF', 'CF', '', '', 'GB', '', '', '', '', '', '');

INSERT INTO Kvota (RBKvota, TarifniBroj, Drzava, Povlastica, Stopa) VALUES
  (1, '070200000000', 'TR', 'TRK1', 5.00),
  (2, '870323199000', 'RU', 'RUK1', 0);

INSERT INTO Povlastica (Sifra, Naziv, Procenat, Stopa) VALUES
  ('CF', 'CEFTA 2006 - oslobođenje od carine', 100.00, 0),
  ('TR', 'Sporazum sa Turskom', 100.00, 0),
  ('P50', 'Umanjenje carine za 50%', 50.00, 0),
  ('S5', 'Povlašćena stopa 5%', 0, 5.00);

-- Tip: 1 troškovi prevoza, 2 osiguranje, 3 ostali troškovi; DodOdb: 1 dodaje se, 2 odbija se;
-- CarPor: 1 osnovica za carinu, 2 osnovica za porez.
INSERT INTO TroskoviR44 (Sifra, Naziv, Tip, DodOdb, CarPor) VALUES
  ('1201', 'Troškovi prevoza do granice', 1, 1, 1),
  ('1202', 'Troškovi prevoza posle granice', 1, 2, 1),
  ('1203', 'Troškovi osiguranja', 2, 1, 1),
  ('1204', 'Troškovi utovara i istovara', 3, 1, 2);

INSERT INTO Porez (Sifra, Naziv, Iznos) VALUES
  ('P20', 'PDV opšta stopa', 20.00),
  ('P10', 'PDV posebna stopa', 10.00),
  ('P0', 'Oslobođeno PDV', 0);

INSERT INTO KoletarnaTaksa (RedniBroj, OD, DO, NaSvakih, Iznos) VALUES
  (1, 0, 100, 0, 150.00),
  (2, 100, 1000, 0, 300.00),
  (3, 1000, 0, 1000, 300.00);

INSERT INTO CTPosebneOznake (TarifniBroj, Oznaka) VALUES
  ('271012410000', 1);

INSERT INTO PPDazbina (TarifniBroj, Iznos, JM) VALUES
  ('070200000000', 25.00, 'KG'),
  ('870323199001', 2.00, 'KO');

INSERT INTO NaknadaRezerve (TarifniBroj, Iznos, JM) VALUES
  ('271012410000', 2.90, 'LI');

INSERT INTO NaknadaEE (TarifniBroj, Iznos, JM) VALUES
  ('847130000000', 10.00, 'KG');

INSERT INTO NaknadaEkoTaksa (TarifniBroj, Iznos, JM) VALUES
  ('870323199000', 30.36, 'KO');

INSERT INTO SezonskaStopa (TarifniBroj, RedniBroj, DatumOD, DatumDO, Stopa) VALUES
  ('070200000000', 0, '2026-06-01', '2026-09-30', 30.00);

INSERT INTO Komintent (Naziv, Adresa, PostBroj, Mesto, Telefon, Email, PIB, Kontakt, MaticniBroj, ZiroRacun, ZP) VALUES
  ('Agrotrans d.o.o.', 'Bulevar oslobođenja 12', '21000', 'Novi Sad', '021/455-100', 'office@agrotrans.rs', '100234567', 'Marko Petrović', '08123456', '160-12345-67', 'RS'),
  ('Beo Import d.o.o.', 'Vojvode Stepe 250', '11000', 'Beograd', '011/3091-200', 'info@beoimport.rs', '101987654', 'Jelena Ilić', '07654321', '205-98765-43', 'RS'),
  ('Mueller Handels GmbH', 'Hauptstrasse 5', '80331', 'München', '+49 89 1234', 'mail@mueller.de', 'DE811223344', 'Hans Mueller', '', '', 'DE');

INSERT INTO CrnaLista (PIB, Naziv, Status) VALUES
  ('109999998', 'Siva Firma d.o.o.', 1),
  ('109999999', 'Crna Firma d.o.o.', 2);

INSERT INTO KursnaLista (KursnaListaID, Datum) VALUES
  (1, '2025-06-13 08:00:00');

INSERT INTO KursnaListaStavka (KursnaListaID, Valuta, Kurs, VaziZa, RB) VALUES
  (1, 'EUR', 117.1500, 1, 1),
  (1, 'USD', 111.4200, 1, 2),
  (1, 'CHF', 125.0300, 1, 3),
  (1, 'GBP', 139.8700, 1, 4),
  (1, 'JPY', 72.3100, 100, 5),
  (1, 'RUB', 1.2100, 1, 6);

INSERT INTO SifarnikRobe (PIB, SifraRobe, NazivRobe, TarifnaOznaka, JM, ZemljaPorekla) VALUES
  ('101987654', 'KF-250', 'Pržena kafa u zrnu 250 g', '090121000000', 'KG', 'IT'),
  ('101987654', 'NB-14', 'Prenosni računar 14"', '847130000000', 'KO', 'CN');

INSERT INTO SifarnikKC (PIB, SifraRobe, BrojResenja, VrstaResenja, Godina, CIResenja, RedniBroj, Postupak, TarifniBroj, TrgNaziv, StraniNaziv) VALUES
  ('101987654', 'NB-14', '148-01-2026', 'OTI', '2026', '10101', '1', '40', '8471300000', 'Prenosni računar', 'Notebook computer'),
  ('101987654', 'KF-250', '148-02-2026', 'OTI', '2026', '10101', '2', '40', '0901210000-0901229000', 'Pržena kafa', 'Roasted coffee');

INSERT INTO InterniSifarnikRoba (TarifnaOznaka, Naimenovanje, TrgovackiNaziv, Grupa) VALUES
  ('070200000000', 'Paradajz, svež ili rashlađen', 'Paradajz I klasa', 'VOĆE I POVRĆE'),
  ('220300010000', 'Pivo proizvedeno od slada, u bocama', 'Pivo svetlo 0,5 l', 'PIĆE'),
  ('870323199001', 'Automobili, nova vozila', 'Putničko vozilo 1.6', 'VOZILA');

INSERT INTO KodeksSifara (Sifra, Vrednost, RedniBroj) VALUES
  ('1', 'Vrste postupaka', 0),
  ('10', 'Trajni izvoz', 1),
  ('40', 'Stavljanje robe u slobodan promet', 2),
  ('51', 'Aktivno oplemenjivanje', 3),
  ('2', 'Vrste prevoza', 0),
  ('3', 'Drumski saobraćaj', 1),
  ('4', 'Vazdušni saobraćaj', 2);
