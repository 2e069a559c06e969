Imports MySqlConnector
Imports Logistic.Data
Imports Logistic.General

''' <summary>
''' Osnovna podešavanja programa (tabela OsnovnaPodesavanja, jedan red), početna podešavanja pri prvom
''' startu i verzije servera i baze.
''' </summary>
Partial Public Class clsPodesavanjeUser

#Region "Osnovna podešavanja"

    ''' <summary>
    ''' Učitava osnovna podešavanja. Bez reda u bazi vraća prazna podešavanja (prazan PIBPreduzeca znači
    ''' da inicijalizacija programa još nije urađena).
    ''' </summary>
    Public Function UcitajOsnovnaPodesavanja() As clsOsnovnaPodesavanja
        Dim podesavanja As New clsOsnovnaPodesavanja
        ' Settings live in a single row with the fixed key 1, the same key SnimiOsnovnaPodesavanja
        ' writes.
        Dim tabela As DataTable = DBPristup.VratiTabelu("SELECT * FROM OsnovnaPodesavanja WHERE OsnovnaPodesavanjaID = 1")

        If tabela.Rows.Count = 0 Then Return podesavanja

        Dim red As DataRow = tabela.Rows(0)
        ' Each property takes the column value as it comes from the database. A new setting column
        ' must be added here and as a pair in SnimiOsnovnaPodesavanja.
        With podesavanja
            .PIBPreduzeca = red("PIBPreduzeca")
            .NazivPreduzeca = red("NazivPreduzeca")
            .AdresaPreduzeca = red("AdresaPreduzeca")
            .KontaktOsoba = red("KontaktOsoba")
            .KontaktBroj = red("KontaktBroj")
            .SnimanjeInterval = red("SnimanjeInterval")
            .PregledInterval = red("PregledInterval")
            .RokSazeta = red("RokSazeta")
            .BackupInterval = red("BackupInterval")
            .PutanjaBackup = red("PutanjaBackup")
            .ERPUkljuceno = red("ERPUkljuceno")
            .ERPAdresa = red("ERPAdresa")
            .ERPLozinka = red("ERPLozinka")
            .EPDAdresa = red("EPDAdresa")
            .EPDCertAdresa = red("EPDCertAdresa")
            .EPDTip = red("EPDTip")
            .EPDTimeOUT = red("EPDTimeOUT")
            .EPDLogOUT = red("EPDLogOUT")
            .NAPServiceURL = red("NAPServiceURL")
            .NAPApplicationID = red("NAPApplicationID")
            .CDExchangeURL = red("CDExchangeURL")
            .UpdateServiceURL = red("UpdateServiceURL")
            .FormatPozicije = red("FormatPozicije")
            .StampajPoziciju = red("StampajPoziciju")
            .PotpisujKorisnika = red("PotpisujKorisnika")
            .Rubrika3 = red("Rubrika3")
            .SamoKorisnikPregled = red("SamoKorisnikPregled")
            .SamoKorisnikEPD = red("SamoKorisnikEPD")
        End With

        Return podesavanja
    End Function

    Public Sub SnimiOsnovnaPodesavanja(ByVal podesavanja As clsOsnovnaPodesavanja)
        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            ' Passes no transaction, so the upsert runs on its own. SnimiInicijalnaPodesavanja
            ' calls the private overload with its own transaction instead.
            SnimiOsnovnaPodesavanja(kon, Nothing, podesavanja)
        End Using
    End Sub

    Private Sub SnimiOsnovnaPodesavanja(ByVal kon As MySqlConnection, ByVal tr As MySqlTransaction, ByVal p As clsOsnovnaPodesavanja)
        ' Pairs of parameter name and value. Each name, minus its @, is also the column name, so
        ' adding a setting needs one pair here and a table column with exactly that name.
        Dim parametri() As Object = {"@PIBPreduzeca", p.PIBPreduzeca, "@NazivPreduzeca", p.NazivPreduzeca, _
            "@AdresaPreduzeca", p.AdresaPreduzeca, "@KontaktOsoba", p.KontaktOsoba, "@KontaktBroj", p.KontaktBroj, _
            "@SnimanjeInterval", p.SnimanjeInterval, "@PregledInterval", p.PregledInterval, "@RokSazeta", p.RokSazeta, _
            "@BackupInterval", p.BackupInterval, "@PutanjaBackup", p.PutanjaBackup, _
            "@ERPUkljuceno", p.ERPUkljuceno, "@ERPAdresa", p.ERPAdresa, "@ERPLozinka", p.ERPLozinka, _
            "@EPDAdresa", p.EPDAdresa, "@EPDCertAdresa", p.EPDCertAdresa, "@EPDTip", p.EPDTip, _
            "@EPDTimeOUT", p.EPDTimeOUT, "@EPDLogOUT", p.EPDLogOUT, _
            "@NAPServiceURL", p.NAPServiceURL, "@NAPApplicationID", p.NAPApplicationID, _
            "@CDExchangeURL", p.CDExchangeURL, "@UpdateServiceURL", p.UpdateServiceURL, _
            "@FormatPozicije", p.FormatPozicije, "@StampajPoziciju", p.StampajPoziciju, _
            "@PotpisujKorisnika", p.PotpisujKorisnika, "@Rubrika3", p.Rubrika3, _
            "@SamoKorisnikPregled", p.SamoKorisnikPregled, "@SamoKorisnikEPD", p.SamoKorisnikEPD}

        ' Kolone nose ista imena kao parametri.
        Dim kolone As New List(Of String)
        ' Every second element is a name; Substring(1) drops the @, so @RokSazeta gives RokSazeta.
        For i As Integer = 0 To parametri.Length - 1 Step 2
            kolone.Add(CStr(parametri(i)).Substring(1))
        Next

        ' Builds one upsert for row 1. With columns A and B it reads INSERT INTO
        ' OsnovnaPodesavanja (OsnovnaPodesavanjaID, A, B) VALUES (1, @A, @B) ON DUPLICATE KEY
        ' UPDATE A = VALUES(A), B = VALUES(B). The first save creates the row and later saves
        ' overwrite every column.
        Dim sql As String = "INSERT INTO OsnovnaPodesavanja (OsnovnaPodesavanjaID, " & String.Join(", ", kolone) & ") " & _
                            "VALUES (1, @" & String.Join(", @", kolone) & ") ON DUPLICATE KEY UPDATE " & _
                            String.Join(", ", kolone.Select(Function(k) k & " = VALUES(" & k & ")"))

        DBPristup.IzvrsiKomandu(kon, tr, sql, parametri)
    End Sub

    ''' <summary>
    ''' Prvi start: snima preduzeće (u osnovna podešavanja), lokalnu organizacionu jedinicu i
    ''' administratora programa. Neispravan podatak baca DataValidationException čiji BrojGreske
    ''' kaže koje polje treba ispraviti (1 naziv preduzeća, 2 PIB, 3 naziv OJ, 4 šifra OJ, 5 mesto OJ,
    ''' 6 ime, 7 lozinka, 8 JMBG, 9 korisničko ime).
    ''' </summary>
    Public Sub SnimiInicijalnaPodesavanja(ByVal podesavanja As clsOsnovnaPodesavanja, ByVal orgJed As clsOrgJed, ByVal korisnik As clsKorisnik)
        ' Checks run in a fixed order and the first failure throws, so only that field's
        ' BrojGreske is reported; an empty company name together with a bad PIB gives 1. Every
        ' checked string must be non-Nothing, since each check calls Trim.
        If podesavanja.NazivPreduzeca.Trim() = "" Then
            Throw New DataValidationException("Morate uneti naziv preduzeća!", 1)
        End If
        ' The trimmed PIB must be exactly nine digits: 123456789 passes, while 12345678 or
        ' 12345678A fail with 2.
        If Not SamoCifre(podesavanja.PIBPreduzeca.Trim(), 9) Then
            Throw New DataValidationException("PIB preduzeća mora sadržati tačno devet cifara!", 2)
        End If
        If orgJed.Naziv.Trim() = "" Then
            Throw New DataValidationException("Morate uneti naziv organizacione jedinice!", 3)
        End If
        ' The unit key is checked only for a trimmed length of 3; any characters are accepted.
        If orgJed.OrgJedID.Trim().Length <> 3 Then
            Throw New DataValidationException("Morate uneti šifru organizacione jedinice!", 4)
        End If
        If orgJed.Mesto.Trim() = "" Then
            Throw New DataValidationException("Morate uneti mesto organizacione jedinice!", 5)
        End If
        If korisnik.Ime.Trim() = "" Then
            Throw New DataValidationException("Morate uneti ime administratora!", 6)
        End If
        If korisnik.Lozinka.Trim() = "" Then
            Throw New DataValidationException("Morate uneti lozinku administratora!", 7)
        End If
        ' KorisnikID carries the JMBG and must be exactly 13 digits after trimming.
        If Not SamoCifre(korisnik.KorisnikID.Trim(), 13) Then
            Throw New DataValidationException("JMBG mora sadržati tačno 13 cifara!", 8)
        End If
        If korisnik.KorisnickoIme.Trim() = "" Then
            Throw New DataValidationException("Morate uneti korisničko ime administratora!", 9)
        End If

        ' These values are set on the caller's own objects before saving, so the caller sees them
        ' changed: the unit becomes current and the user gets Uloga 0 whatever was passed.
        orgJed.IsCurrent = True
        korisnik.Uloga = 0

        Using kon As MySqlConnection = DBPristup.OtvoriKonekciju()
            ' Settings, unit and administrator are written in one transaction; if any insert
            ' fails, nothing is committed and the first start can be repeated.
            Using tr As MySqlTransaction = kon.BeginTransaction()
                SnimiOsnovnaPodesavanja(kon, tr, podesavanja)

                ' Keys are trimmed before the insert, matching the trimmed values the checks
                ' accepted.
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO OrgJed (OrgJedID, Naziv, Mesto, OJNAPID, IsCurrent) VALUES (@OrgJedID, @Naziv, @Mesto, @OJNAPID, @IsCurrent)", _
                                        "@OrgJedID", orgJed.OrgJedID.Trim(), "@Naziv", orgJed.Naziv, "@Mesto", orgJed.Mesto, _
                                        "@OJNAPID", orgJed.OJNAPID, "@IsCurrent", orgJed.IsCurrent)

                ' The user's OrgJedID is taken from korisnik itself, trimmed, not from orgJed.
                DBPristup.IzvrsiKomandu(kon, tr, "INSERT INTO Korisnik (KorisnikID, KorisnickoIme, Lozinka, Ime, Prezime, Uloga, OrgJedID, BrojAgenta, PristupniKod, SNSertifikat) " & _
                                        "VALUES (@KorisnikID, @KorisnickoIme, @Lozinka, @Ime, @Prezime, @Uloga, @OrgJedID, @BrojAgenta, @PristupniKod, @SNSertifikat)", _
                                        "@KorisnikID", korisnik.KorisnikID.Trim(), "@KorisnickoIme", korisnik.KorisnickoIme, "@Lozinka", korisnik.Lozinka, _
                                        "@Ime", korisnik.Ime, "@Prezime", korisnik.Prezime, "@Uloga", korisnik.Uloga, "@OrgJedID", korisnik.OrgJedID.Trim(), _
                                        "@BrojAgenta", korisnik.BrojAgenta, "@PristupniKod", korisnik.PristupniKod, "@SNSertifikat", korisnik.SNSertifikat)

                tr.Commit()
            End Using
        End Using
    End Sub

    Private Function SamoCifre(ByVal tekst As String, ByVal duzina As Integer) As Boolean
        ' True only when the length matches exactly and every character is a digit; a 9-character
        ' text with one letter fails.
        Return tekst.Length = duzina AndAlso tekst.All(Function(c) Char.IsDigit(c))
    End Function

#End Region

#Region "Verzije"

    Public Function UcitajVerzijuSQL() As String
        ' Returns the server version followed by its version comment in parentheses.
        Return CStr(DBPristup.VratiVrednost("SELECT CONCAT(VERSION(), ' (', @@version_comment, ')')"))
    End Function

    ''' <summary>Istorija ažuriranja baze (tabela UpdateLog), red po verziji.</summary>
    Public Function UcitajUpdateLog() As String
        Dim tekst As String = ""

        ' Ordered by Datum, with UpdateLogID keeping same-day entries in insertion order.
        For Each red As DataRow In DBPristup.VratiTabelu("SELECT Verzija, Datum, Opis FROM UpdateLog ORDER BY Datum, UpdateLogID").Rows
            ' Each entry becomes one indented, tab-separated line: version, date as dd.MM.yyyy,
            ' description. An empty log yields no lines.
            tekst &= "    " & red("Verzija") & vbTab & CDate(red("Datum")).ToString("dd.MM.yyyy") & vbTab & red("Opis") & vbNewLine
        Next

        Return tekst
    End Function

#End Region

End Class
