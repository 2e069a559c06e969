-- Nalozi i ugovori (issue 11): jedan granični ugovor sa cenama usluga, kamatom, OJ i vrstom usluge,
-- da lista ugovora (frmPregledUgovora) i pregled ugovora (frmUgovor) imaju šta da prikažu.
INSERT INTO Ugovor (UgovorID, TipUgovoraID, TipNaziv, TipSK, RBAneks, BrojUgovora, DelvBr, PIB, KomintentNaziv,
                    KomintentAdresa, KomintentMesto, OrgJedNaziv, DatumPotpisivanja, DatumVazenja, DepSredstva,
                    RokCarina, RokUsluga, RokFinansiranja, IznosFinansiranja, NacinPlacanjaNaziv, Granicni) VALUES
  (1, 1, 'UGOVOR O ZASTUPANJU', 'UZ', 0, 'U-12/2026', '01-345/26', '100234567', 'Agrotrans d.o.o.',
   'Bulevar oslobođenja 12', 'Novi Sad', 'Granični prelaz Horgoš', '2026-01-15', '2026-12-31', 1,
   5, 15, 30, 500000.00, 'Virmanski', 'G');

INSERT INTO UgovorCene (UgovorID, SifraUsluge, NazivUsluge, Iznos) VALUES
  (1, '101', 'Izrada JCI', 3500.00),
  (1, '102', 'Dodatno naimenovanje', 400.00);

INSERT INTO UgovorenaKamata (UgovorID, `OD`, `DO`, Iznos) VALUES
  (1, 0, 30, 0.05);

INSERT INTO Ugovor_OrgJed (UgovorID, OrgJedID, NazivOrgJed) VALUES
  (1, '001', 'Granični prelaz Horgoš');

INSERT INTO Ugovor_VrstaUsluge (UgovorID, VrstaUslugeID, VrstaUslugeNaziv) VALUES
  (1, 1, 'Carinsko zastupanje');
