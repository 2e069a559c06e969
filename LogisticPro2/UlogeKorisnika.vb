''' <summary>Uloga korisnika (clsKorisnik.Uloga).</summary>
Public Enum UlogeKorisnika
    ''' <summary>
    ''' These explicit numbers are the values clsKorisnik.Uloga holds, independent of member order.
    ''' </summary>
    Administrator = 0
    Korisnik = 1
    NeRadi = 2
    NapredniKorisnik = 3
End Enum
