Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Prijava korisnika programa.
''' </summary>
Partial Public Class clsKorisnikUser

#Region "Prijava"

    ''' <summary>
    ''' Korisnik sa datim korisničkim imenom i lozinkom. Nepoznato ime, pogrešna lozinka ili
    ''' nalog sa ulogom 2 (ne radi) daju DataValidationException.
    ''' </summary>
    Public Function PrijaviKorisnika(ByVal KorisnickoIme As String, ByVal Lozinka As String) As clsKorisnik
        ' Only the user name filters the query; the password is compared in memory afterwards. If
        ' several rows share the name, only the first row is checked.
        Dim t As DataTable = DBPristup.VratiTabelu("SELECT KorisnikID, KorisnickoIme, Lozinka, Ime, Prezime, Uloga, OrgJedID, BrojAgenta, PristupniKod, SNSertifikat " & _
                                                   "FROM Korisnik WHERE KorisnickoIme = @KorisnickoIme", "@KorisnickoIme", KorisnickoIme)
        ' An unknown name and a wrong password give the same message and code 1, so the caller
        ' cannot tell which part failed.
        If t.Rows.Count = 0 OrElse CStr(t.Rows(0)("Lozinka")) <> Lozinka Then
            Throw New DataValidationException("Pogrešno korisničko ime ili lozinka!", 1)
        End If

        Dim r As DataRow = t.Rows(0)
        ' The role check comes after the password check, so code 2 is raised only for a correct
        ' name and password.
        If CInt(r("Uloga")) = 2 Then
            Throw New DataValidationException("Korisnički nalog nije aktivan. Kontaktirajte administratora!", 2)
        End If

        Dim Korisnik As New clsKorisnik
        With Korisnik
            ' Each property is assigned the row's Object value directly, so conversion to the
            ' property's type happens implicitly at assignment.
            .KorisnikID = r("KorisnikID")
            .KorisnickoIme = r("KorisnickoIme")
            .Lozinka = r("Lozinka")
            .Ime = r("Ime")
            .Prezime = r("Prezime")
            .Uloga = r("Uloga")
            .OrgJedID = r("OrgJedID")
            .BrojAgenta = r("BrojAgenta")
            .PristupniKod = r("PristupniKod")
            .SNSertifikat = r("SNSertifikat")
        End With
        Return Korisnik
    End Function

#End Region

End Class
