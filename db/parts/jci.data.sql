-- JCI (issue 9): dažbine za trajni izvoz (postupak 10): bez carine i PDV-a, samo obrada JCI na prvom
-- naimenovanju. Dažbine za postupak 40 i podešavanje rubrika su u dokumenti.data.sql.
INSERT INTO PostupakDazbine (PostupakID, SifraDazbine, NazivDazbine, ObracunavaSe, Vrsta, Osnovica, Stopa, Iznos, SamoPrvoNaim, IznosDazbina) VALUES
    (10, '07', 'Obrada JCI', 1, 1, 0, 0, 1, 1, 0);
