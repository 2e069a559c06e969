Imports System.Drawing.Printing
Imports Logistic.Controls

''' <summary>
''' Rukovanje poljima naloga: izmena teksta upisuje vrednost u nalog (obrnuto od PrikaziNalog),
''' ulazak u polje ispisuje tastere polja, tasteri otvaraju šifarnike, izlazak iz polja dopunjuje
''' nazive. F2 šifarnik/adresar/postupci/garancije/isprave, F3 kalkulator, F4 tarifa i šifarnik
''' robe, F6 snimanje robe u šifarnik.
''' </summary>
Partial Public Class frmNalogSS

#Region " Dogadjaji polja "

    ''' <summary>
    ''' Every form field shares this one handler, so a field must be listed both here and in the
    ''' Select below for its text to reach the order. A field listed here but missing below falls to
    ''' Case Else and is ignored.
    ''' </summary>
    Private Sub Rubrika_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtKontrolnik.TextChanged, txtPrimedbaIzvrsilac.TextChanged, txtBrojPakovanja.TextChanged, txtVrstaPakovanja.TextChanged,
        txtNeto.TextChanged, txtBruto.TextChanged, txtIznos.TextChanged, txtValuta.TextChanged, txtParitetMesto.TextChanged,
        txtParitet.TextChanged, txtVrtaRobe.TextChanged, txtUvoznikZemlja.TextChanged, txtKorisnikZemlja.TextChanged,
        txtProdavacZemlja.TextChanged, txtZO.TextChanged, txtProdavacNaziv.TextChanged, txtProdavacPIB.TextChanged,
        txtProdavacAdresa.TextChanged, txtKorisnikAdresa.TextChanged, txtKorisnikNaziv.TextChanged, txtTarifnaOznaka.TextChanged,
        txtKorisnikPIB.TextChanged, txtUvoznikAdresa.TextChanged, txtUvoznikNaziv.TextChanged, txtUvoznikPIB.TextChanged,
        txtPrimedbaFilijala.TextChanged, txtZP.TextChanged, txtPrevSredstvo.TextChanged, txtZemljaPrevSredstvo.TextChanged,
        txtVrstaPrevSredstvo.TextChanged, txtPrikolica.TextChanged, txtNapomena.TextChanged, txtPostupak.TextChanged,
        txtPozicija.TextChanged, txtSifraGarancije.TextChanged, txtPIBGarancija.TextChanged, txtCIGarancija.TextChanged,
        txtBrojGarancije.TextChanged, txtGodinaGarancije.TextChanged, txtPrethIsprava1.TextChanged, txtPrethIsprava2.TextChanged,
        txtPrethIsprava3.TextChanged, txtPrethIsprava4.TextChanged, txtPrethIsprava5.TextChanged, txtNamenaUvoza.TextChanged,
        txtVrstaSTP.TextChanged, txtJedinicaMere.TextChanged, txtKolicina.TextChanged, txtSkladiste1.TextChanged,
        txtSkladiste2.TextChanged, txtSkladiste3.TextChanged, txtSkladiste4.TextChanged, txtNaTockovima.TextChanged,
        txtBrojPrijave.TextChanged, txtZONaziv.TextChanged, txtNazivZP.TextChanged, txtPrilozeneIsprave.TextChanged,
        txtOJFilijalaSifra.TextChanged, txtOJFilijalaNaziv.TextChanged, txtOJNalogSifra.TextChanged, txtOJNalogNaziv.TextChanged,
        txtOJIzvrsilac.TextChanged, txtOJIzvrsilacNaziv.TextChanged, txtPostupakNaziv.TextChanged

        ' While _Ucitavanje is set, the form is filling the fields from code. Text set that way
        ' must not be written back into the order or mark it unsaved. With no order loaded there
        ' is nothing to write into.
        If _Ucitavanje OrElse _Nalog Is Nothing Then Exit Sub
        ' Every field in the Handles list is a TextBoxEx, so this cast holds for every event that
        ' reaches this handler.
        Dim tekst As String = CType(sender, TextBoxEx).Text
        ' Only the first element of NalogSS is ever edited from this form. Every mapped field
        ' writes into that single record.
        With _Nalog.NalogSS(0)
            ' Select Case True tests the sender reference against each field in turn, and the
            ' first match wins. Each field therefore needs exactly one Case.
            Select Case True
                Case sender Is txtKontrolnik : .Kontrolnik = tekst
                ' Multi-line boxes return CRLF line breaks, and the order stores remarks with LF
                ' only. The same conversion is applied to txtPrimedbaFilijala and txtNapomena.
                Case sender Is txtPrimedbaIzvrsilac : .PrimedbaIzvrsilac = tekst.Replace(vbCrLf, vbLf)
                ' Blank or unparsable text becomes 0 through Broj. CInt then rounds to the nearest
                ' even integer, so 2.5 gives 2 and 3.5 gives 4. A value beyond the Int32 range
                ' raises OverflowException here, and this handler has no Try around it.
                Case sender Is txtBrojPakovanja : .PakovanjeBroj = CInt(Broj(tekst))
                Case sender Is txtVrstaPakovanja : .PakovanjeVrsta = tekst
                Case sender Is txtNeto : .NetoTezina = Broj(tekst)
                Case sender Is txtBruto : .BrutoTezina = Broj(tekst)
                Case sender Is txtIznos : .VrednostIznos = Broj(tekst)
                Case sender Is txtValuta : .VrednostValuta = tekst
                Case sender Is txtParitetMesto : .ParitetMesto = tekst
                Case sender Is txtParitet : .ParitetSifra = tekst
                Case sender Is txtVrtaRobe : .VrstaRobe = tekst
                Case sender Is txtUvoznikZemlja : .UvoznikZemlja = tekst
                Case sender Is txtKorisnikZemlja : .KorisnikZemlja = tekst
                Case sender Is txtProdavacZemlja : .ProdavacZemlja = tekst
                Case sender Is txtZO : .ZemljaOtpreme = tekst
                Case sender Is txtProdavacNaziv : .ProdavacNaziv = tekst
                Case sender Is txtProdavacPIB : .ProdavacPIB = tekst
                Case sender Is txtProdavacAdresa : .ProdavacAdresa = tekst
                Case sender Is txtKorisnikAdresa : .KorisnikAdresa = tekst
                Case sender Is txtKorisnikNaziv : .KorisnikNaziv = tekst
                Case sender Is txtTarifnaOznaka : .TarifnaOznaka = tekst
                Case sender Is txtKorisnikPIB : .KorisnikPIB = tekst
                Case sender Is txtUvoznikAdresa : .UvoznikAdresa = tekst
                Case sender Is txtUvoznikNaziv : .UvoznikNaziv = tekst
                Case sender Is txtUvoznikPIB : .UvoznikPIB = tekst
                Case sender Is txtPrimedbaFilijala : .PrimedbaCR = tekst.Replace(vbCrLf, vbLf)
                Case sender Is txtZP : .ZemljaPorekla = tekst
                Case sender Is txtPrevSredstvo : .PSredstvo = tekst
                Case sender Is txtZemljaPrevSredstvo : .PSZemlja = tekst
                Case sender Is txtVrstaPrevSredstvo : .PSVrsta = tekst
                Case sender Is txtPrikolica : .PSPrikolica = tekst
                Case sender Is txtNapomena : .Napomena = tekst.Replace(vbCrLf, vbLf)
                Case sender Is txtPostupak : .Postupak = CInt(Broj(tekst))
                Case sender Is txtPozicija : .Pozicija = tekst
                Case sender Is txtSifraGarancije : .SifraGaran = tekst
                Case sender Is txtPIBGarancija : .PIBGaran = tekst
                Case sender Is txtCIGarancija : .CIGaran = tekst
                Case sender Is txtBrojGarancije : .BrojGaran = tekst
                Case sender Is txtGodinaGarancije : .GodinaGaran = tekst
                Case sender Is txtPrethIsprava1 : .PrethIsprava1 = tekst
                Case sender Is txtPrethIsprava2 : .PrethIsprava2 = tekst
                Case sender Is txtPrethIsprava3 : .PrethIsprava3 = tekst
                Case sender Is txtPrethIsprava4 : .PrethIsprava4 = tekst
                Case sender Is txtPrethIsprava5 : .PrethIsprava5 = tekst
                Case sender Is txtNamenaUvoza : .NamenaUvoza = tekst
                Case sender Is txtVrstaSTP : .VrstaSTP = tekst
                Case sender Is txtJedinicaMere : .JM = tekst
                Case sender Is txtKolicina : .Kolicina = Broj(tekst)
                Case sender Is txtSkladiste1 : .Skladiste1 = tekst
                Case sender Is txtSkladiste2 : .Skladiste2 = tekst
                Case sender Is txtSkladiste3 : .Skladiste3 = tekst
                Case sender Is txtSkladiste4 : .Skladiste4 = tekst
                ' The flag is True only when the trimmed text, in upper case, is exactly DA. For
                ' example, " da " gives True, while "Ne", "D" and empty text all give False.
                Case sender Is txtNaTockovima : .NaTockovima = (tekst.Trim.ToUpper = "DA")
                Case sender Is txtBrojPrijave : .BrojPrijaveVozila = tekst
                ' This Case does nothing itself but keeps the field out of Case Else. Typing here
                ' still reaches NijeSnimljen and marks the order unsaved, unlike the name and OJ
                ' boxes.
                Case sender Is txtPrilozeneIsprave
                    ' Lista isprava je već u nalogu (frmNalogSSIsprave, tarifa); polje je samo njen prikaz.
                Case Else
                    ' Nazivi iz šifarnika, priložene isprave i OJ se ne upisuju nazad u nalog.
                    Exit Sub
            End Select
        End With
        ' Only fields that matched a Case above get here. Any edit to them flags the order as
        ' needing a save.
        NijeSnimljen = True
    End Sub

    ''' <summary>
    ''' On entry, the status label shows the function keys that KeyDown handles for this field.
    ''' Entry is also where txtPostupak records its starting value.
    ''' </summary>
    Private Sub Rubrika_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtKontrolnik.Enter, txtPrimedbaIzvrsilac.Enter, txtBrojPakovanja.Enter, txtVrstaPakovanja.Enter, txtNeto.Enter, txtBruto.Enter,
        txtIznos.Enter, txtValuta.Enter, txtParitetMesto.Enter, txtParitet.Enter, txtVrtaRobe.Enter, txtUvoznikZemlja.Enter,
        txtKorisnikZemlja.Enter, txtProdavacZemlja.Enter, txtZO.Enter, txtProdavacNaziv.Enter, txtProdavacPIB.Enter,
        txtProdavacAdresa.Enter, txtKorisnikAdresa.Enter, txtKorisnikNaziv.Enter, txtTarifnaOznaka.Enter, txtKorisnikPIB.Enter,
        txtUvoznikAdresa.Enter, txtUvoznikNaziv.Enter, txtUvoznikPIB.Enter, txtPrimedbaFilijala.Enter, txtZP.Enter,
        txtPrevSredstvo.Enter, txtZemljaPrevSredstvo.Enter, txtVrstaPrevSredstvo.Enter, txtPrikolica.Enter, txtNapomena.Enter,
        txtPostupak.Enter, txtPozicija.Enter, txtSifraGarancije.Enter, txtPIBGarancija.Enter, txtCIGarancija.Enter,
        txtBrojGarancije.Enter, txtGodinaGarancije.Enter, txtPrethIsprava1.Enter, txtPrethIsprava2.Enter, txtPrethIsprava3.Enter,
        txtPrethIsprava4.Enter, txtPrethIsprava5.Enter, txtNamenaUvoza.Enter, txtVrstaSTP.Enter, txtJedinicaMere.Enter,
        txtKolicina.Enter, txtSkladiste1.Enter, txtSkladiste2.Enter, txtSkladiste3.Enter, txtSkladiste4.Enter, txtZONaziv.Enter,
        txtNazivZP.Enter, txtPrilozeneIsprave.Enter, txtOJFilijalaSifra.Enter, txtOJFilijalaNaziv.Enter, txtOJNalogSifra.Enter,
        txtOJNalogNaziv.Enter, txtOJIzvrsilac.Enter, txtOJIzvrsilacNaziv.Enter, txtPostupakNaziv.Enter

        ' TextChanged writes each keystroke into Postupak, so by Leave the order already holds the
        ' typed value. This saved copy is what Rubrika_Leave restores when the typed procedure is
        ' unknown.
        If sender Is txtPostupak AndAlso _Nalog IsNot Nothing Then tmpPostupak = _Nalog.NalogSS(0).Postupak
        ' Read-only fields get an empty hint because KeyDown ignores their function keys. The one
        ' exception is F2 on txtPrilozeneIsprave, which is handled before that check.
        If CType(sender, TextBoxEx).ReadOnly Then
            lblStatusnaPoruka.Text = ""
        Else
            lblStatusnaPoruka.Text = TasteriPolja(sender)
        End If
    End Sub

    ''' <summary>
    ''' This routes F2, F3, F4 and F6 to the lookup, calculator and save dialogs for the focused
    ''' field. Other keys pass through unhandled.
    ''' </summary>
    Private Sub Rubrika_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        txtKontrolnik.KeyDown, txtPrimedbaIzvrsilac.KeyDown, txtBrojPakovanja.KeyDown, txtVrstaPakovanja.KeyDown, txtNeto.KeyDown,
        txtBruto.KeyDown, txtIznos.KeyDown, txtValuta.KeyDown, txtParitetMesto.KeyDown, txtParitet.KeyDown, txtVrtaRobe.KeyDown,
        txtUvoznikZemlja.KeyDown, txtKorisnikZemlja.KeyDown, txtProdavacZemlja.KeyDown, txtZO.KeyDown, txtProdavacNaziv.KeyDown,
        txtProdavacPIB.KeyDown, txtProdavacAdresa.KeyDown, txtKorisnikAdresa.KeyDown, txtKorisnikNaziv.KeyDown,
        txtTarifnaOznaka.KeyDown, txtKorisnikPIB.KeyDown, txtUvoznikAdresa.KeyDown, txtUvoznikNaziv.KeyDown, txtUvoznikPIB.KeyDown,
        txtPrimedbaFilijala.KeyDown, txtZP.KeyDown, txtPrevSredstvo.KeyDown, txtZemljaPrevSredstvo.KeyDown,
        txtVrstaPrevSredstvo.KeyDown, txtPrikolica.KeyDown, txtNapomena.KeyDown, txtPostupak.KeyDown, txtPozicija.KeyDown,
        txtSifraGarancije.KeyDown, txtPIBGarancija.KeyDown, txtCIGarancija.KeyDown, txtBrojGarancije.KeyDown,
        txtGodinaGarancije.KeyDown, txtPrethIsprava1.KeyDown, txtPrethIsprava2.KeyDown, txtPrethIsprava3.KeyDown,
        txtPrethIsprava4.KeyDown, txtPrethIsprava5.KeyDown, txtNamenaUvoza.KeyDown, txtVrstaSTP.KeyDown, txtJedinicaMere.KeyDown,
        txtKolicina.KeyDown, txtSkladiste1.KeyDown, txtSkladiste2.KeyDown, txtSkladiste3.KeyDown, txtSkladiste4.KeyDown,
        txtZONaziv.KeyDown, txtNazivZP.KeyDown, txtPrilozeneIsprave.KeyDown, txtOJFilijalaSifra.KeyDown,
        txtOJFilijalaNaziv.KeyDown, txtOJNalogSifra.KeyDown, txtOJNalogNaziv.KeyDown, txtOJIzvrsilac.KeyDown,
        txtOJIzvrsilacNaziv.KeyDown, txtPostupakNaziv.KeyDown

        ' Priložene isprave proveravaju vlasnika naloga same; ostala polja samo kad se smeju menjati.
        If sender Is txtPrilozeneIsprave AndAlso e.KeyCode = Keys.F2 Then PrikaziPrilozeneIsprave() : Exit Sub
        ' Apart from the attached-documents F2 handled above, a read-only field opens no dialog.
        ' This keeps dialogs from overwriting values that cannot be edited.
        If CType(sender, TextBoxEx).ReadOnly Then Exit Sub
        ' Each key's field set matches the hint text that TasteriPolja returns for the same field.
        Select Case e.KeyCode
            Case Keys.F2
                Select Case True
                    ' The third argument picks the code list. txtZO and txtZP also pass their name
                    ' box, so the chosen code's name is shown next to it.
                    Case sender Is txtZO : PrikaziSifarnik(txtZO, txtZONaziv, 2)
                    Case sender Is txtZP : PrikaziSifarnik(txtZP, txtNazivZP, 2)
                    ' These four fields use the same list 2 as txtZO and txtZP but have no name
                    ' box. Passing Nothing means only the code itself is filled in.
                    Case sender Is txtProdavacZemlja, sender Is txtKorisnikZemlja, sender Is txtUvoznikZemlja, sender Is txtZemljaPrevSredstvo
                        PrikaziSifarnik(CType(sender, TextBoxEx), Nothing, 2)
                    Case sender Is txtValuta : PrikaziSifarnik(txtValuta, Nothing, 3)
                    Case sender Is txtParitet : PrikaziSifarnik(txtParitet, Nothing, 4)
                    Case sender Is txtVrstaPrevSredstvo : PrikaziSifarnik(txtVrstaPrevSredstvo, Nothing, 5)
                    Case sender Is txtJedinicaMere : PrikaziSifarnik(txtJedinicaMere, Nothing, 10)
                    ' F2 in any of a party's three fields opens the address book with all four of
                    ' that party's boxes. Choosing an entry can then fill PIB, name, address and
                    ' country together.
                    Case sender Is txtProdavacPIB, sender Is txtProdavacNaziv, sender Is txtProdavacAdresa
                        PrikaziAdresar(txtProdavacPIB, txtProdavacNaziv, txtProdavacAdresa, txtProdavacZemlja)
                    Case sender Is txtKorisnikPIB, sender Is txtKorisnikNaziv, sender Is txtKorisnikAdresa
                        PrikaziAdresar(txtKorisnikPIB, txtKorisnikNaziv, txtKorisnikAdresa, txtKorisnikZemlja)
                    Case sender Is txtUvoznikPIB, sender Is txtUvoznikNaziv, sender Is txtUvoznikAdresa
                        PrikaziAdresar(txtUvoznikPIB, txtUvoznikNaziv, txtUvoznikAdresa, txtUvoznikZemlja)
                    ' Only txtPostupak opens the procedure list. Its name box is refreshed on
                    ' Leave.
                    Case sender Is txtPostupak : PrikaziPostupke()
                    ' Any of the five guarantee fields opens the same guarantee list.
                    Case sender Is txtSifraGarancije, sender Is txtPIBGarancija, sender Is txtCIGarancija, sender Is txtBrojGarancije, sender Is txtGodinaGarancije
                        PrikaziGarancije()
                End Select
            Case Keys.F3
                ' The calculator is offered only for the numeric fields that TextChanged parses
                ' with Broj.
                If sender Is txtNeto OrElse sender Is txtBruto OrElse sender Is txtIznos OrElse sender Is txtKolicina OrElse sender Is txtBrojPakovanja Then
                    PrikaziKalkulator(CType(sender, TextBoxEx))
                End If
            Case Keys.F4
                ' F4 chooses between two lookups by field: the tariff for the tariff code and the
                ' goods list for the goods description.
                If sender Is txtTarifnaOznaka Then PrikaziCarinskuTarifu()
                If sender Is txtVrtaRobe Then PrikaziSifarnikRobe()
            Case Keys.F6
                ' F6 from either goods field saves the current goods entry to the goods list.
                If sender Is txtVrtaRobe OrElse sender Is txtTarifnaOznaka Then SnimiStavkuUSifarnik()
        End Select
    End Sub

    ''' <summary>
    ''' On leaving a field, this fills dependent name boxes, validates the procedure code and
    ''' reformats numbers. Any failure is reported in a message box instead of being thrown.
    ''' </summary>
    Private Sub Rubrika_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtKontrolnik.Leave, txtPrimedbaIzvrsilac.Leave, txtBrojPakovanja.Leave, txtVrstaPakovanja.Leave, txtNeto.Leave, txtBruto.Leave,
        txtIznos.Leave, txtValuta.Leave, txtParitetMesto.Leave, txtParitet.Leave, txtVrtaRobe.Leave, txtUvoznikZemlja.Leave,
        txtKorisnikZemlja.Leave, txtProdavacZemlja.Leave, txtZO.Leave, txtProdavacNaziv.Leave, txtProdavacPIB.Leave,
        txtProdavacAdresa.Leave, txtKorisnikAdresa.Leave, txtKorisnikNaziv.Leave, txtTarifnaOznaka.Leave, txtKorisnikPIB.Leave,
        txtUvoznikAdresa.Leave, txtUvoznikNaziv.Leave, txtUvoznikPIB.Leave, txtPrimedbaFilijala.Leave, txtZP.Leave,
        txtPrevSredstvo.Leave, txtZemljaPrevSredstvo.Leave, txtVrstaPrevSredstvo.Leave, txtPrikolica.Leave, txtNapomena.Leave,
        txtPostupak.Leave, txtPozicija.Leave, txtSifraGarancije.Leave, txtPIBGarancija.Leave, txtCIGarancija.Leave,
        txtBrojGarancije.Leave, txtGodinaGarancije.Leave, txtPrethIsprava1.Leave, txtPrethIsprava2.Leave, txtPrethIsprava3.Leave,
        txtPrethIsprava4.Leave, txtPrethIsprava5.Leave, txtNamenaUvoza.Leave, txtVrstaSTP.Leave, txtJedinicaMere.Leave,
        txtKolicina.Leave, txtSkladiste1.Leave, txtSkladiste2.Leave, txtSkladiste3.Leave, txtSkladiste4.Leave, txtZONaziv.Leave,
        txtNazivZP.Leave, txtPrilozeneIsprave.Leave, txtOJFilijalaSifra.Leave, txtOJFilijalaNaziv.Leave, txtOJNalogSifra.Leave,
        txtOJNalogNaziv.Leave, txtOJIzvrsilac.Leave, txtOJIzvrsilacNaziv.Leave, txtPostupakNaziv.Leave

        ' The hint is cleared first, so it disappears even when the checks below exit early.
        lblStatusnaPoruka.Text = ""
        ' Without an order, or on a read-only field, there is nothing to complete or reformat.
        If _Nalog Is Nothing OrElse CType(sender, TextBoxEx).ReadOnly Then Exit Sub
        Try
            Select Case True
                ' The name is looked up from code list 2 each time the field is left. txtZONaziv
                ' falls to Case Else in TextChanged, so the name is shown but not stored in the
                ' order.
                Case sender Is txtZO : txtZONaziv.Text = _Shared.Sifarnici.VratiNazivZaSifru(txtZO.Text, 2)
                Case sender Is txtZP : txtNazivZP.Text = _Shared.Sifarnici.VratiNazivZaSifru(txtZP.Text, 2)
                ' Filling the name and address boxes fires their TextChanged events. Since those
                ' fields are mapped, the looked-up values are also written into the order.
                Case sender Is txtProdavacPIB : PopuniNazivAdresuKomintenta(txtProdavacPIB.Text, txtProdavacNaziv, txtProdavacAdresa)
                Case sender Is txtKorisnikPIB : PopuniNazivAdresuKomintenta(txtKorisnikPIB.Text, txtKorisnikNaziv, txtKorisnikAdresa)
                Case sender Is txtUvoznikPIB : PopuniNazivAdresuKomintenta(txtUvoznikPIB.Text, txtUvoznikNaziv, txtUvoznikAdresa)
                Case sender Is txtPostupak
                    ' Nepoznat postupak vraća se na onaj koji je bio pre ulaska u polje.
                    Dim naziv As String = _Shared.Sifarnici.NazivZaPostupak(_Nalog.NalogSS(0).Postupak)
                    ' The lookup uses the order's Postupak, which TextChanged already set from the
                    ' typed text. For example, "abc" parses to 0, so an unknown value and a
                    ' non-numeric entry are both caught here. A blank field is restored without a
                    ' warning.
                    If naziv Is Nothing OrElse naziv = "" Then
                        If txtPostupak.Text.Trim <> "" Then MessageBox.Show("Postupak " & txtPostupak.Text & " ne postoji u šifarniku!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Setting the text fires TextChanged, which writes the remembered value
                        ' back into the order through CInt(Broj). The order therefore never keeps
                        ' the rejected procedure.
                        txtPostupak.Text = tmpPostupak.ToString
                        naziv = _Shared.Sifarnici.NazivZaPostupak(tmpPostupak)
                    End If
                    txtPostupakNaziv.Text = naziv
                ' These fields hold decimals. Leaving one rewrites its text in the current
                ' culture's "n" format.
                Case sender Is txtNeto, sender Is txtBruto, sender Is txtIznos, sender Is txtKolicina
                    Dim polje As TextBoxEx = CType(sender, TextBoxEx)
                    ' For example, 1234.5 becomes "1,234.50" under en-US. The rewrite fires
                    ' TextChanged, and Broj parses the grouped text back to the same 1234.5
                    ' because Decimal.TryParse accepts thousands separators. Blank text stays
                    ' blank instead of turning into 0.00.
                    If polje.Text.Trim <> "" Then polje.Text = Broj(polje.Text).ToString("n")
                Case sender Is txtBrojPakovanja
                    ' The pack count is shown as a whole number. For example, 7.6 becomes 8. An
                    ' out-of-range value raises OverflowException, which the Catch below reports.
                    If txtBrojPakovanja.Text.Trim <> "" Then txtBrojPakovanja.Text = CInt(Broj(txtBrojPakovanja.Text)).ToString
            End Select
        Catch ex As Exception
            ' Errors from code-list or address-book lookups are shown to the user. The field keeps
            ' whatever text it had at that point.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Pomocne "

    ''' <summary>Broj iz teksta polja po tekućoj kulturi; prazno ili neispravno je 0.</summary>
    Private Function Broj(ByVal tekst As String) As Decimal
        ' Decimal.TryParse without a culture argument uses the current culture. For example,
        ' "1.234,50" reads as 1234.5 where the comma is the decimal separator, and as 0 where it
        ' is not.
        Dim vrednost As Decimal
        ' Surrounding spaces are removed before parsing, so "  12 " gives 12.
        If Decimal.TryParse(tekst.Trim, vrednost) Then Return vrednost
        ' Blank or invalid text gives 0, and so do null results. Callers cannot tell an empty
        ' field from a typed zero.
        Return 0
    End Function

    ''' <summary>
    ''' This returns the status-bar hint for the field that gets focus. It is checked by reference
    ''' against the same field groups KeyDown uses, and any other field gets an empty string.
    ''' </summary>
    Private Function TasteriPolja(ByVal polje As Object) As String
        Select Case True
            Case polje Is txtZO, polje Is txtZP, polje Is txtProdavacZemlja, polje Is txtKorisnikZemlja, polje Is txtUvoznikZemlja,
                 polje Is txtZemljaPrevSredstvo, polje Is txtValuta, polje Is txtParitet, polje Is txtVrstaPrevSredstvo, polje Is txtJedinicaMere,
                 polje Is txtPostupak, polje Is txtPrilozeneIsprave
                ' txtPostupak and txtPrilozeneIsprave show the same code-list hint, although F2 on
                ' them opens the procedure list and the attached-documents view.
                Return "(F2) - Šifarnik"
            Case polje Is txtProdavacPIB, polje Is txtProdavacNaziv, polje Is txtProdavacAdresa, polje Is txtKorisnikPIB, polje Is txtKorisnikNaziv,
                 polje Is txtKorisnikAdresa, polje Is txtUvoznikPIB, polje Is txtUvoznikNaziv, polje Is txtUvoznikAdresa
                Return "(F2) - Adresar"
            Case polje Is txtSifraGarancije, polje Is txtPIBGarancija, polje Is txtCIGarancija, polje Is txtBrojGarancije, polje Is txtGodinaGarancije
                Return "(F2) - Garancije"
            Case polje Is txtNeto, polje Is txtBruto, polje Is txtIznos, polje Is txtKolicina, polje Is txtBrojPakovanja
                Return "(F3) - Kalkulator"
            Case polje Is txtTarifnaOznaka
                ' The tariff and goods fields each show two keys in one hint, because both respond
                ' to F4 and F6.
                Return "(F4) - Carinska tarifa    (F6) - Snimi robu u šifarnik"
            Case polje Is txtVrtaRobe
                Return "(F4) - Šifarnik robe    (F6) - Snimi robu u šifarnik"
        End Select
        ' Fields with no function key clear the hint, so a hint left over from the previous field
        ' never stays visible.
        Return ""
    End Function

    ''' <summary>Pregled i štampa naloga: jedna strana (StampajNalog iscrtava stranu).</summary>
    Private Sub StampajNalog()
        Try
            ' The order is saved before the document is built. The preview then reflects what is
            ' stored, and any save error is caught below before a dialog opens.
            SnimiNalog()
            ' A new PrintDocument is created on each call, so the PrintPage handler is attached
            ' only once to the document being previewed.
            prnDok = New PrintDocument
            AddHandler prnDok.PrintPage, AddressOf StampajNalog
            ' The document is handed to the frmStampaTabele dialog. Preview and printing both
            ' happen inside that modal dialog.
            Dim frm As New frmStampaTabele
            frm.Document = prnDok
            frm.ShowDialog()
        Catch ex As Exception
            ' Any failure while saving or opening the preview is reported here, and no preview is
            ' shown.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
