-- Ostali obrasci (dokumenti2.schema.sql): vrsta posla i postupak za CT-2 (kopiranje iz frmCT2 bira vrstu
-- posla 10) i standardni šabloni štampe za obrasce koji ih u dokumenti.data.sql nemaju: CT-2 (ObrazacID 12),
-- dodatni list CT-2 (13), CMR (5) i FBL (14). CT-2 polja stoje na mestima polja obrasca na ekranu; CMR i FBL
-- nemaju nacrtan obrazac, pa su polja poređana u dve kolone.

INSERT INTO PosaoVrsta (PosaoVrstaID, Naziv, VrstaDokumentaID) VALUES
  (10, 'CT-2', 10);

INSERT INTO PosaoPodvrsta (PodvrstaID, PosaoVrstaID, Naziv) VALUES
  (10, 10, 'CT-2');

INSERT INTO Postupak (PostupakID, Sifra, PostupakNaziv, PosaoVrstaID, PodvrstaID) VALUES
  (205, 'CT2', 'Uverenje o poreklu CT-2', 10, 10);

INSERT INTO PodesavanjeStampa (PodesavanjeID, ObrazacID, Naziv, Standard, Korisnik, Stampac) VALUES
    (21, 12, 'CT-2 - standardni', 1, NULL, ''),
    (22, 13, 'CT-2 dodatni list - standardni', 1, NULL, ''),
    (23, 5, 'CMR - standardni', 1, NULL, ''),
    (24, 14, 'FBL - standardni', 1, NULL, '');

-- CT-2 - standardni (ObrazacID 12)
INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, StilFonta, Uravnanje) VALUES
    (21, 'R1P1', 'R1P1', '', 3, 28, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R1P2', 'R1P2', '', 3, 48, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R1P3', 'R1P3', '', 3, 68, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R1P4', 'R1P4', '', 3, 88, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R2P1', 'R2P1', '', 3, 133, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R2P2', 'R2P2', '', 3, 153, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R2P3', 'R2P3', '', 3, 173, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R2P4', 'R2P4', '', 3, 193, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P1', 'R3P1', '', 3, 238, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P2', 'R3P2', '', 3, 258, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P3', 'R3P3', '', 3, 278, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P4', 'R3P4', '', 3, 298, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P5', 'R3P5', '', 3, 318, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R3P6', 'R3P6', '', 3, 338, 370, 18, 'Arial', 11, 0, 0),
    (21, 'R4P1', 'R4P1', '', 381, 111, 378, 18, 'Arial', 11, 0, 0),
    (21, 'R4P2', 'R4P2', '', 381, 173, 378, 18, 'Arial', 11, 0, 0),
    (21, 'R5P1', 'R5P1', '', 377, 239, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R5P2', 'R5P2', '', 377, 259, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R5P3', 'R5P3', '', 377, 279, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R5P4', 'R5P4', '', 377, 299, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R5P5', 'R5P5', '', 377, 319, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R5P6', 'R5P6', '', 377, 339, 382, 18, 'Arial', 11, 0, 0),
    (21, 'R6P1', 'R6P1', '', 1, 409, 38, 495, 'Arial', 9, 0, 0),
    (21, 'R7P1', 'R7P1', '', 40, 409, 93, 495, 'Arial', 9, 0, 0),
    (21, 'R8P1', 'R8P1', '', 134, 409, 349, 495, 'Arial', 9, 0, 0),
    (21, 'R9P1', 'R9P1', '', 484, 409, 90, 495, 'Arial', 9, 0, 0),
    (21, 'R10P1', 'R10P1', '', 578, 409, 90, 495, 'Arial', 9, 0, 0),
    (21, 'R11P1', 'R11P1', '', 669, 409, 93, 495, 'Arial', 9, 0, 0),
    (21, 'R12P1', 'R12P1', '', 10, 975, 358, 18, 'Arial', 11, 0, 0),
    (21, 'R12P2', 'R12P2', '', 10, 995, 358, 18, 'Arial', 11, 0, 0),
    (21, 'R12P3', 'R12P3', '', 10, 1015, 358, 18, 'Arial', 11, 0, 0),
    (21, 'R12P4', 'R12P4', '', 10, 1035, 358, 18, 'Arial', 11, 0, 0),
    (21, 'R12P5', 'R12P5', '', 10, 1055, 358, 18, 'Arial', 11, 0, 0),
    (21, 'R12P6', 'R12P6', '', 10, 1105, 128, 18, 'Arial', 11, 0, 0),
    (21, 'R12P7', 'R12P7', '', 141, 1105, 106, 18, 'Arial', 11, 0, 0),
    (21, 'R13P1', 'R13P1', '', 404, 974, 351, 18, 'Arial', 11, 0, 0),
    (21, 'R13P2', 'R13P2', '', 404, 1087, 351, 18, 'Arial', 11, 0, 0),
    (21, 'R13P3', 'R13P3', '', 404, 1106, 115, 18, 'Arial', 11, 0, 0),
    (21, 'R13P4', 'R13P4', '', 522, 1106, 106, 18, 'Arial', 11, 0, 0),
    (21, 'R13P5', 'R13P5', '', 631, 1106, 124, 18, 'Arial', 11, 0, 0);

-- CT-2 dodatni list - standardni (ObrazacID 13)
INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, StilFonta, Uravnanje) VALUES
    (22, 'R16P1', 'R16P1', '', 1, 108, 38, 796, 'Arial', 9, 0, 0),
    (22, 'R17P1', 'R17P1', '', 40, 108, 93, 796, 'Arial', 9, 0, 0),
    (22, 'R18P1', 'R18P1', '', 134, 108, 347, 796, 'Arial', 9, 0, 0),
    (22, 'R19P1', 'R19P1', '', 484, 108, 90, 796, 'Arial', 9, 0, 0),
    (22, 'R110P1', 'R110P1', '', 578, 108, 90, 796, 'Arial', 9, 0, 0),
    (22, 'R111P1', 'R111P1', '', 669, 108, 93, 796, 'Arial', 9, 0, 0),
    (22, 'R112P1', 'R112P1', '', 10, 975, 358, 18, 'Arial', 11, 0, 0),
    (22, 'R112P2', 'R112P2', '', 10, 995, 358, 18, 'Arial', 11, 0, 0),
    (22, 'R112P3', 'R112P3', '', 10, 1015, 358, 18, 'Arial', 11, 0, 0),
    (22, 'R112P4', 'R112P4', '', 10, 1035, 358, 18, 'Arial', 11, 0, 0),
    (22, 'R112P5', 'R112P5', '', 10, 1055, 358, 18, 'Arial', 11, 0, 0),
    (22, 'R112P6', 'R112P6', '', 10, 1105, 128, 18, 'Arial', 11, 0, 0),
    (22, 'R112P7', 'R112P7', '', 141, 1105, 106, 18, 'Arial', 11, 0, 0),
    (22, 'R113P1', 'R113P1', '', 404, 974, 351, 18, 'Arial', 11, 0, 0),
    (22, 'R113P2', 'R113P2', '', 403, 1086, 351, 18, 'Arial', 11, 0, 0),
    (22, 'R113P3', 'R113P3', '', 404, 1106, 115, 18, 'Arial', 11, 0, 0),
    (22, 'R113P4', 'R113P4', '', 522, 1106, 106, 18, 'Arial', 11, 0, 0),
    (22, 'R113P5', 'R113P5', '', 631, 1106, 123, 18, 'Arial', 11, 0, 0);

-- CMR - standardni (ObrazacID 5)
INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, StilFonta, Uravnanje) VALUES
    (23, 'BrojDokumenta', 'BrojDokumenta', '', 20, 20, 380, 18, 'Arial', 11, 1, 0),
    (23, 'R1P1', 'R1P1', '', 20, 60, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R1P2', 'R1P2', '', 420, 60, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R1P3', 'R1P3', '', 20, 104, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R1P4', 'R1P4', '', 420, 104, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R2P1', 'R2P1', '', 20, 148, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R2P2', 'R2P2', '', 420, 148, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R2P3', 'R2P3', '', 20, 192, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R2P4', 'R2P4', '', 420, 192, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R3P1', 'R3P1', '', 20, 236, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R3P2', 'R3P2', '', 420, 236, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R3P3', 'R3P3', '', 20, 280, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R4P1', 'R4P1', '', 420, 280, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R4P2', 'R4P2', '', 20, 324, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R5P1', 'R5P1', '', 420, 324, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R6P1', 'R6P1', '', 20, 368, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R7P1', 'R7P1', '', 420, 368, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R8P1', 'R8P1', '', 20, 412, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R9P1', 'R9P1', '', 420, 412, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R10P1', 'R10P1', '', 20, 456, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R11P1', 'R11P1', '', 420, 456, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R12P1', 'R12P1', '', 20, 500, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R13P1', 'R13P1', '', 420, 500, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R14P1', 'R14P1', '', 20, 544, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R14P2', 'R14P2', '', 420, 544, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R15P1', 'R15P1', '', 20, 588, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R16P1', 'R16P1', '', 420, 588, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R16P2', 'R16P2', '', 20, 632, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R16P3', 'R16P3', '', 420, 632, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R17P1', 'R17P1', '', 20, 676, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R18P1', 'R18P1', '', 420, 676, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R19P1', 'R19P1', '', 20, 720, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R20P1', 'R20P1', '', 420, 720, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R21P1', 'R21P1', '', 20, 764, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R21P2', 'R21P2', '', 420, 764, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R22P1', 'R22P1', '', 20, 808, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R23P1', 'R23P1', '', 420, 808, 380, 40, 'Arial', 9, 0, 0),
    (23, 'R24P1', 'R24P1', '', 20, 852, 380, 40, 'Arial', 9, 0, 0);

-- FBL - standardni (ObrazacID 14)
INSERT INTO RubrikeStampa (PodesavanjeID, Oznaka, Polja, ZnakSpajanje, PozicijaX, PozicijaY, Sirina, Visina, NazivFonta, VelicinaFonta, StilFonta, Uravnanje) VALUES
    (24, 'BrojDokumenta', 'BrojDokumenta', '', 20, 20, 380, 18, 'Arial', 11, 1, 0),
    (24, 'Opis', 'Opis', '', 20, 60, 760, 40, 'Arial', 11, 0, 0),
    (24, 'Pozicija', 'Pozicija', '', 20, 110, 380, 18, 'Arial', 11, 0, 0);
