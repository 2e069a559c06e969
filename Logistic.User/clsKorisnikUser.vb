Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Korisnički nalozi.
''' </summary>
Partial Public Class clsKorisnikUser

#Region "Korisnici"

    Public Function UcitajKorisnike() As DSKorisnik
        Dim ds As New DSKorisnik
        ' Reads from the vKorisnik view, which also supplies the combined ImePrezime column. Rows
        ' are ordered by Prezime, then Ime, so lists show users alphabetically by surname.
        DBPristup.PopuniTabelu(ds.vKorisnik, "SELECT KorisnikID, Ime, Prezime, ImePrezime, KorisnickoIme, Lozinka, Uloga, OrgJedID, BrojAgenta, PristupniKod, SNSertifikat FROM vKorisnik ORDER BY Prezime, Ime")
        Return ds
    End Function

    ''' <summary>
    ''' KorisnikID (JMBG) koji već postoji menja se, nov se upisuje.
    ''' </summary>
    Public Sub SnimiKorisnika(ByVal Korisnik As clsKorisnik)
        With Korisnik
            ' This is a single MySQL upsert. When KorisnikID, or any other unique key on Korisnik,
            ' already exists, the existing row is updated in place; otherwise a new row is
            ' inserted. The caller needs no separate existence check.
            DBPristup.IzvrsiKomandu("INSERT INTO Korisnik (KorisnikID, Ime, Prezime, KorisnickoIme, Lozinka, Uloga, OrgJedID, BrojAgenta, PristupniKod, SNSertifikat) " &
                "VALUES (@KorisnikID, @Ime, @Prezime, @KorisnickoIme, @Lozinka, @Uloga, @OrgJedID, @BrojAgenta, @PristupniKod, @SNSertifikat) " &
                "ON DUPLICATE KEY UPDATE Ime = @Ime, Prezime = @Prezime, KorisnickoIme = @KorisnickoIme, Lozinka = @Lozinka, Uloga = @Uloga, OrgJedID = @OrgJedID, " &
                "BrojAgenta = @BrojAgenta, PristupniKod = @PristupniKod, SNSertifikat = @SNSertifikat",
                "@KorisnikID", .KorisnikID, "@Ime", .Ime, "@Prezime", .Prezime, "@KorisnickoIme", .KorisnickoIme, "@Lozinka", .Lozinka, "@Uloga", .Uloga,
                "@OrgJedID", .OrgJedID, "@BrojAgenta", .BrojAgenta, "@PristupniKod", .PristupniKod, "@SNSertifikat", .SNSertifikat)
        End With
    End Sub

#End Region

End Class
