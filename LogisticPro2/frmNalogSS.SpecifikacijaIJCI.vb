' Handles the order form's actions that work on the single order row _Nalog.NalogSS(0): choosing a
' guarantee, attached documents, procedure and organisational units, and creating or opening the
' linked specification, SD and JCI. Each action reads that row, shows a modal picker or a document
' form, and writes the chosen values back into the row or into this form's text boxes. Creating a
' specification or a JCI saves the new document first and then stores its generated number on the
' order: BrojSpecifikacije is saved through SnimanjeNaloga, and BrojJCI through SnimiBrojJCI.
' Entry points such as PrikaziPostupke, PrikaziSpecifikaciju and PrikaziJCI catch exceptions and
' show them in message boxes.
Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Documents
Imports Logistic.Biznis

Partial Public Class frmNalogSS
    Inherits System.Windows.Forms.Form

#Region "Javne funkcije"
    ''' <summary>
    ''' Fills a name box and an address box from the partner found for the PIB. A blank PIB, or a
    ''' PIB with no partner (Nothing returned), leaves both boxes as they were. The address is
    ''' Mesto, then ", " only when both Mesto and Adresa are non-blank, then Adresa. For example,
    ''' Mesto "A" and Adresa "B" give "A, B", and an empty Mesto gives just "B".
    ''' </summary>
    Private Sub PopuniNazivAdresuKomintenta(ByVal PIB As String, ByVal poljeNaziv As TextBoxEx, ByVal poljeAdresa As TextBoxEx)
        If PIB.Trim = "" Then Exit Sub
        Dim objKomintent As clsKomintent = _Shared.Sifarnici.KomintentZaPIB(PIB)
        If Not objKomintent Is Nothing Then
            poljeNaziv.Text = objKomintent.Naziv
            ' Text is overwritten first, so earlier content in the address box never survives; the
            ' separator and Adresa are then appended.
            poljeAdresa.Text = objKomintent.Mesto
            If objKomintent.Mesto.Trim <> "" And objKomintent.Adresa.Trim <> "" Then
                poljeAdresa.Text &= ", "
            End If
            poljeAdresa.Text &= objKomintent.Adresa
        End If
    End Sub
    ''' <summary>
    ''' Copies the five fields of the chosen guarantee into the guarantee text boxes only when the
    ''' picker closes with OK, and Cancel leaves them unchanged. Nothing is written to the order row
    ''' here.
    ''' </summary>
    Private Sub PrikaziGarancije()
        Dim objIzborGarancije As New frmIzborGarancije
        If objIzborGarancije.ShowDialog() = DialogResult.OK Then
            txtSifraGarancije.Text = objIzborGarancije.TipGarancije
            txtPIBGarancija.Text = objIzborGarancije.PIB
            txtCIGarancija.Text = objIzborGarancije.SifraCO
            txtBrojGarancije.Text = objIzborGarancije.BrojGarancije
            txtGodinaGarancije.Text = objIzborGarancije.Godina
        End If
    End Sub
    ''' <summary>
    ''' Opens the attached-documents editor on this same _Nalog object, so its edits act on this
    ''' order's data. When the order belongs to another unit, the method returns without any
    ''' message. On OK the summary box is rebuilt by PopuniPoljePrilozeneIsprave.
    ''' </summary>
    Private Sub PrikaziPrilozeneIsprave()
        'Only own Document can be changed!
        If _Nalog.NalogSS(0).OJKom <> _Shared.UlogovanaOrgJed.OrgJedID Then Exit Sub
        Dim objSpecifikacija As New frmNalogSSIsprave
        objSpecifikacija.Nalog = _Nalog
        If objSpecifikacija.ShowDialog = DialogResult.OK Then
            txtPrilozeneIsprave.Text = PopuniPoljePrilozeneIsprave()
        End If
    End Sub
    ''' <summary>
    ''' Shows the shared code list filtered to procedures. On OK the chosen Sifra is stored on the
    ''' order as an integer and shown together with its name.
    ''' </summary>
    Private Sub PrikaziPostupke()
        Dim objSifarnici As New frmSifarnik
        Try
            objSifarnici.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
            objSifarnici.SifarnikTip = clsSifarnik.TipSifarnika.postupci
            If objSifarnici.ShowDialog = DialogResult.OK Then
                ' CInt runs before any assignment, so a non-numeric Sifra throws into the Catch
                ' and leaves both Postupak and the text boxes unchanged.
                _Nalog.NalogSS(0).Postupak = CInt(objSifarnici.Sifra)
                txtPostupak.Text = objSifarnici.Sifra
                txtPostupakNaziv.Text = objSifarnici.Naziv
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The order units can be changed only for a locally created order whose ERP status is still 0,
    ''' meaning it has not been released to exchange. Accepted values go into the order row, the
    ''' display is refreshed and the order is marked unsaved (saved by the timer or on closing).
    ''' </summary>
    Private Sub IzmeniOJ()
        ' The type check runs before the ERP status check, so the status query is made only for
        ' locally created orders.
        If _Nalog.NalogSS(0).TipNaloga <> clsNalog.Tip.Lokalno_kreiran Then
            MessageBox.Show("Ne možete menjati podatke za nalog koji nije lokalno kreiran!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If DajStatusERP() <> 0 Then
            MessageBox.Show("Ne možete menjati podatke za organizacione jedinice ako je nalog ve? pušten u razmenu!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The new-order dialog is reused as an editor. It is preloaded with the current values and
        ' the order type is locked, so only the units, procedure, position, description and
        ' partner can change.
        Dim objNoviNalog As New frmNoviNalogSS
        Try
            objNoviNalog.cboVrstaNaloga.SelectedValue = _Nalog.NalogSS(0).VrstaNalogaID
            objNoviNalog.cboVrstaNaloga.Enabled = False
            objNoviNalog.txtOpis.Text = _Nalog.NalogSS(0).Opis
            objNoviNalog.txtPozicija.Text = _Nalog.NalogSS(0).Pozicija
            objNoviNalog.cmbPostupak.SelectedValue = _Nalog.NalogSS(0).Postupak
            objNoviNalog.txtOJCar.Text = _Nalog.NalogSS(0).OJCar
            ' Unit names are looked up from the stored codes so the dialog shows a label next to
            ' each code.
            objNoviNalog.txtOJCarNaziv.Text = _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJCar)
            objNoviNalog.txtOJIzvrs.Text = _Nalog.NalogSS(0).OJIzvrs
            objNoviNalog.txtOJIzvrsNaziv.Text = _Shared.Sifarnici.NazivZaOJ(_Nalog.NalogSS(0).OJIzvrs)

            If objNoviNalog.ShowDialog = DialogResult.OK Then
                ' Values are read back from the dialog's controls after it closes. OJCar and
                ' OJIzvrs take the text as it was typed.
                _Nalog.NalogSS(0).OJCar = objNoviNalog.txtOJCar.Text
                _Nalog.NalogSS(0).OJIzvrs = objNoviNalog.txtOJIzvrs.Text
                _Nalog.NalogSS(0).Postupak = CInt(objNoviNalog.cmbPostupak.SelectedValue)
                _Nalog.NalogSS(0).Pozicija = objNoviNalog.txtPozicija.Text
                _Nalog.NalogSS(0).Opis = objNoviNalog.txtOpis.Text

                ' Partner fields are replaced only when a partner was picked in the dialog.
                ' Otherwise KorisnikPIB, KorisnikNaziv, KorisnikAdresa and KorisnikZemlja keep
                ' their earlier values.
                If Not objNoviNalog.IzabraniKomintent Is Nothing Then
                    _Nalog.NalogSS(0).KorisnikPIB = objNoviNalog.IzabraniKomintent.PIB
                    _Nalog.NalogSS(0).KorisnikNaziv = objNoviNalog.IzabraniKomintent.Naziv
                    _Nalog.NalogSS(0).KorisnikAdresa = objNoviNalog.IzabraniKomintent.Adresa
                    _Nalog.NalogSS(0).KorisnikZemlja = objNoviNalog.IzabraniKomintent.Zemlja
                End If
                ' PrikaziNalog redraws the form from the updated row before the unsaved flag is
                ' raised.
                PrikaziNalog()
                NijeSnimljen = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the ERP status for this order's BrojNaloga through a new clsNalogSSUser. IzmeniOJ
    ''' treats any nonzero result as blocking edits.
    ''' </summary>
    Private Function DajStatusERP() As Integer
        Dim objNalog As New clsNalogSSUser
        Return objNalog.DajStatusERP(_Nalog.NalogSS(0).BrojNaloga)
    End Function
    ''' <summary>
    ''' Routes on BrojSpecifikacije. An empty number creates a new specification, but only when the
    ''' logged-in unit owns the order (OJKom); for any other unit nothing happens. A non-empty
    ''' number opens that stored specification. Exceptions from either path are shown in the message
    ''' box here.
    ''' </summary>
    Private Sub PrikaziSpecifikaciju()
        Try
            If _Nalog.NalogSS(0).BrojSpecifikacije = "" Then
                'proveravam da li je u pitanju specifikacija sa drugog naloga.
                If _Shared.UlogovanaOrgJed.OrgJedID = _Nalog.NalogSS(0).OJKom Then
                    'Prikazujem novu specifikaciju
                    KreirajNovuSpecifikaciju()
                End If
            Else
                OtvoriSpecifikaciju(_Nalog.NalogSS(0).BrojSpecifikacije)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Creates and saves a new specification for the order and opens it without blocking this form.
    ''' The order status must be U_radu, and the procedure's TipPosla must be prodaja or
    ''' kupoprodaja. Each failed check shows a warning and returns before anything is created.
    ''' </summary>
    Private Sub KreirajNovuSpecifikaciju()
        If _Nalog.NalogSS(0).StatusNaloga <> clsNalog.Status.U_radu Then
            MessageBox.Show("Ne možete dodavati specifikacije za nalog sa datim statusom!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' TipPosla is derived from the order's Postupak through the code lists. For example, a
        ' Postupak mapped to prodaja passes the check below, while a Postupak mapped to any other
        ' type is refused.
        Dim TipPosla As Integer = CInt(_Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak))
        If TipPosla <> clsPosao.TipPosla.prodaja And TipPosla <> clsPosao.TipPosla.kupoprodaja Then
            MessageBox.Show("Ne možete dodavati specifikacije za izabrani postupak!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A new typed dataset holds exactly one NalogCarinjenje row. NalogID starts empty and is
        ' read back from this row after SnimiNalog, which is where the order gets its
        ' BrojSpecifikacije.
        Dim objDeklaracija As New DSNalogCarinjenje
        Dim objDeklaracijaRow As DSNalogCarinjenje.NalogCarinjenjeRow = objDeklaracija.NalogCarinjenje.NewNalogCarinjenjeRow
        With objDeklaracijaRow
            .NalogID = ""
            ' The firm on the specification depends on TipPosla: prodaja takes the order's
            ' Prodavac fields, and kupoprodaja takes its Korisnik fields.
            If TipPosla = clsPosao.TipPosla.prodaja Then
                .AdresaFirme = _Nalog.NalogSS(0).ProdavacAdresa
                .NazivFirme = _Nalog.NalogSS(0).ProdavacNaziv
                .PIB = _Nalog.NalogSS(0).ProdavacPIB
            ElseIf TipPosla = clsPosao.TipPosla.kupoprodaja Then
                .AdresaFirme = _Nalog.NalogSS(0).KorisnikAdresa
                .NazivFirme = _Nalog.NalogSS(0).KorisnikNaziv
                .PIB = _Nalog.NalogSS(0).KorisnikPIB
            Else
                MessageBox.Show("Ne možete dodavati specifikacije za izabrani postupak!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' BrojJCI, Napomena and MetodVrednovanja start empty and Datum is the current time.
            ' The owning unit is the logged-in one rather than a unit copied from the order.
            .BrojJCI = ""
            .Datum = Date.Now
            .Napomena = ""
            .OrgJed = _Shared.UlogovanaOrgJed.OrgJedID
            .Pozicija = _Nalog.NalogSS(0).Pozicija
            .Status = clsNalog.Status.U_radu
            .TipNaloga = clsNalog.Tip.Lokalno_kreiran
            .Valuta = _Nalog.NalogSS(0).VrednostValuta
            .VrstaPoslaID = TipPosla
            .VrstaNalogaID = 1         '1-specifikacija
            .Paritet = _Nalog.NalogSS(0).ParitetSifra
            .MestoPariteta = _Nalog.NalogSS(0).ParitetMesto
            .MetodVrednovanja = ""
            .Kontrolnik = _Nalog.NalogSS(0).Kontrolnik
            .NamenaUvoza = _Nalog.NalogSS(0).NamenaUvoza
            .Sortirano = False
        End With
        ' The row must be added to the table before saving, because the later read uses
        ' NalogCarinjenje(0), which is this row.
        objDeklaracija.NalogCarinjenje.AddNalogCarinjenjeRow(objDeklaracijaRow)

        Dim objD As New clsNalogUser
        objD.SnimiNalog(objDeklaracija)
        ' The order is saved at once with the new BrojSpecifikacije, so the link is stored before
        ' the specification window opens.
        _Nalog.NalogSS(0).BrojSpecifikacije = objDeklaracija.NalogCarinjenje(0).NalogID
        SnimanjeNaloga()

        Dim objSpecifikacija As New frmNalogCarinjenje
        objSpecifikacija.Nalog = objDeklaracija
        ' The window height is the primary screen height minus 30 pixels, and Top is 1. For
        ' example, a 1080-pixel screen gives a 1050-pixel window.
        objSpecifikacija.Height = Screen.PrimaryScreen.Bounds.Height - 30
        objSpecifikacija.StartPosition = FormStartPosition.CenterScreen
        objSpecifikacija.Top = 1
        objSpecifikacija.Show()
    End Sub
    ''' <summary>
    ''' Opens an existing specification by NalogID. If a window tagged with that id is already in
    ''' ListaOtvorenihDokumenata, the user is told to close it, that window is brought to the front,
    ''' and nothing is loaded.
    ''' </summary>
    Private Sub OtvoriSpecifikaciju(ByVal NalogID As String)
        'Provera da li postoji prikaz da nije ucitana vec specifikacija
        For Each Prozor As Form In _Shared.ListaOtvorenihDokumenata
            If Prozor.Tag = NalogID Then
                MessageBox.Show("Prvo morate zatvoriti postoje?u specifikaciju radi osvežavanja podataka!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Prozor.Activate()
                Prozor.BringToFront()
                Exit Sub
            End If
        Next

        ' Uses the same TipPosla check as creation. It runs after the open-window check and before
        ' the load.
        Dim TipPosla As Integer = CInt(_Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak))
        If TipPosla <> clsPosao.TipPosla.prodaja And TipPosla <> clsPosao.TipPosla.kupoprodaja Then
            MessageBox.Show("Ne možete dodavati specifikacije za izabrani postupak!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim objDeklaracija As DSNalogCarinjenje
        Dim objNalog As New clsNalogUser
        Try
            ' After loading, the firm, date, unit, currency, parity, Kontrolnik and NamenaUvoza
            ' are overwritten from the current order, so the form shows the order's present
            ' values. This method does not save those changes.
            objDeklaracija = objNalog.UcitajNalog(NalogID, False)
            With objDeklaracija.NalogCarinjenje(0)
                If TipPosla = clsPosao.TipPosla.prodaja Then
                    .AdresaFirme = _Nalog.NalogSS(0).ProdavacAdresa
                    .NazivFirme = _Nalog.NalogSS(0).ProdavacNaziv
                    .PIB = _Nalog.NalogSS(0).ProdavacPIB
                ElseIf TipPosla = clsPosao.TipPosla.kupoprodaja Then
                    .AdresaFirme = _Nalog.NalogSS(0).KorisnikAdresa
                    .NazivFirme = _Nalog.NalogSS(0).KorisnikNaziv
                    .PIB = _Nalog.NalogSS(0).KorisnikPIB
                Else
                    MessageBox.Show("Ne možete dodavati specifikacije za izabrani postupak!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                .Datum = Date.Now
                .OrgJed = _Shared.UlogovanaOrgJed.OrgJedID
                .Valuta = _Nalog.NalogSS(0).VrednostValuta
                .VrstaPoslaID = TipPosla

                .Paritet = _Nalog.NalogSS(0).ParitetSifra
                .MestoPariteta = _Nalog.NalogSS(0).ParitetMesto
                .Kontrolnik = _Nalog.NalogSS(0).Kontrolnik
                .NamenaUvoza = _Nalog.NalogSS(0).NamenaUvoza
            End With


            Dim objSpecifikacija As New frmNalogCarinjenje
            objSpecifikacija.Nalog = objDeklaracija
            objSpecifikacija.Height = Screen.PrimaryScreen.Bounds.Height - 30
            objSpecifikacija.StartPosition = FormStartPosition.CenterScreen
            objSpecifikacija.Top = 1
            ' The window is registered in ListaOtvorenihDokumenata, the list that the check at the
            ' start of this method walks.
            _Shared.ListaOtvorenihDokumenata.Add(objSpecifikacija)
            objSpecifikacija.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses between the SD path and the JCI path by Postupak. Exactly 200 uses clsSazetaUser,
    ''' and any lower value uses clsJCIUser; for example, Postupak 150 takes the JCI path. The outer
    ''' Catch handles errors from the checks, and each path has its own Catch.
    ''' </summary>
    Private Sub PrikaziJCI()
        'U suprotnom ako nalog ima specifikaciju (Postupak<=200)uneti upozorenje da se podaci neće preneti na JCI u suprotnom ne pozivati toj formi uopšte
        Try
            'Provereno da nema 201 (iz globalne carine) , 202 (iz slobodne zone) jer nalog takve deklaracije nemaju
            If _Nalog.NalogSS(0).Postupak > 200 Then
                MessageBox.Show("Ne možete kreirati JCI za izabrani postupak!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If _Nalog.NalogSS(0).Postupak = 200 Then
                Try
                    Dim objSazetaUser As New clsSazetaUser
                    ' When an SD already exists for the order's BrojJCI, answering No opens that
                    ' SD and Yes creates another one. When none exists, a new SD is created
                    ' without asking.
                    If objSazetaUser.ProveriDeklaraciju(_Nalog.NalogSS(0).BrojJCI) Then
                        If MessageBox.Show("Postoji SD povezana sa balogom!" & vbCrLf & "Da li želite da kreirate novu SD?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            Dim objSazeta As clsSazetaDeklaracija = objSazetaUser.UcitajSazetuDeklaraciju(_Nalog.NalogSS(0).BrojJCI)
                            OtvoriSazetu(objSazeta)
                        Else
                            KreirajNovuSazetu()
                        End If
                    Else
                        KreirajNovuSazetu()
                    End If
                Catch Ex As Exception
                    MessageBox.Show(Ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' A linked specification only triggers a confirmation. Answering No stops before
                ' any JCI is checked or created.
                If _Nalog.NalogSS(0).BrojSpecifikacije.Trim <> "" Then
                    If MessageBox.Show("Za nalog je vezana i specifikacija!" & vbCrLf & "Podaci sa specifikacije neće biti uneti u JCI!" & vbCrLf & "Da li ste sigurni da želite da nastavite sa kreiranjem JCI obrasca?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
                Try
                    Dim objJCIUser As New clsJCIUser
                    ' Follows the SD branch: an existing JCI for BrojJCI opens on No, and a new
                    ' one is made on Yes or when none exists.
                    If objJCIUser.ProveriDeklaraciju(_Nalog.NalogSS(0).BrojJCI) Then
                        If MessageBox.Show("Postoji JCI povezan sa specifikacijom!" & vbCrLf & "Da li želite da kreirate novi JCI?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            Dim objDeklaracija As clsDeklaracija = objJCIUser.OtvoriDeklraciju(_Nalog.NalogSS(0).BrojJCI)
                            OtvoriJCI(objDeklaracija)
                        Else
                            KreirajNoviJCI()
                        End If
                    Else
                        KreirajNoviJCI()
                    End If
                Catch Ex As Exception
                    MessageBox.Show(Ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new JCI through the new-document dialog, saves it, copies any pending document and
    ''' vehicle specifications onto it, and links it to the order. BrojDokumenta is read only after
    ''' the first SnimiDeklaraciju. The declaration is saved again after each specification flag is
    ''' set so that flag is stored. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub KreirajNoviJCI()
        Dim objNoviDokumet As New frmNoviDokument
        ' The dialog is preset from the order's Postupak: the posao type and subtype come from the
        ' code lists, and the posao type is locked.
        objNoviDokumet.cmbPosaoVrsta.SelectedValue = CInt(_Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak))
        objNoviDokumet.cmbPosaoPodvrsta.SelectedValue = CInt(_Shared.Sifarnici.PosaoPodvrstaZaPostupak(_Nalog.NalogSS(0).Postupak))
        objNoviDokumet.cmbPostupak.SelectedValue = _Nalog.NalogSS(0).Postupak
        objNoviDokumet.cmbPosaoVrsta.Enabled = False
        objNoviDokumet.Text = "KREIRANJE DOKUMENTA"
        objNoviDokumet.lblNaslov.Text = "Kreiranje dokumenta"
        objNoviDokumet.txtOpis.Text = _Nalog.NalogSS(0).Opis
        objNoviDokumet.txtPozicija.Text = _Nalog.NalogSS(0).Pozicija

        If objNoviDokumet.ShowDialog = DialogResult.OK Then
            ' The declaration is built from the dialog's values, not the order's, because the user
            ' may have changed the procedure, description or position in the dialog.
            Dim objDeklaracija As New clsDeklaracija(CInt(objNoviDokumet.cmbPostupak.SelectedValue), True)
            With objDeklaracija
                .Posao = _Shared.Sifarnici.PosaoZaPostupak(.Postupak)
                .Opis = objNoviDokumet.txtOpis.Text
                .Pozicija = objNoviDokumet.txtPozicija.Text
                .Postupak = CInt(objNoviDokumet.cmbPostupak.SelectedValue)
                .KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
                .OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
                .VrstaDokumentaID = _Shared.Sifarnici.VrstaDokumentaZaPosao(CInt(objNoviDokumet.cmbPosaoVrsta.SelectedValue))
                .TipDokumenta = TipDokumenta.JCI
                .Datum = Date.Now
                ' RUB54P5 and RUB54P6 join two company settings with a comma and no space. For
                ' example, a name "N" and an address "A" give "N,A".
                .RUB54P5 = _Shared.OsnovnaPodesavanja.NazivPreduzeca & "," & _Shared.OsnovnaPodesavanja.AdresaPreduzeca
                .RUB54P6 = _Shared.OsnovnaPodesavanja.KontaktOsoba & "," & _Shared.OsnovnaPodesavanja.KontaktBroj
                ' A non-empty txtKC sets RUB1P3, the KC date and KCStatus 1. Otherwise KCStatus is
                ' 0 and RUB1P3 is not set here.
                If Not String.IsNullOrEmpty(objNoviDokumet.txtKC.Text) Then
                    .RUB1P3 = objNoviDokumet.txtKC.Text
                    .KCDatum = objNoviDokumet.dtDatumKC.Value.Date
                    .KCStatus = 1
                Else
                    .KCStatus = 0
                End If

            End With
            ' PopuniJCI runs before the first save, so whatever it fills is part of that save.
            PopuniJCI(objDeklaracija)
            Dim objSpecifikacija As New frmJCI
            objSpecifikacija.JCI = objDeklaracija
            objSpecifikacija.SnimiDeklaraciju()

            ' Sekvenca za rad sa specifikacijom isprava
            If objDSSpecifikacijaIsprava.SpecifikacijaIsprava.Count > 0 Then
                For Each objIsprava As DSSpecifikacijaIsprava.SpecifikacijaIspravaRow In objDSSpecifikacijaIsprava.SpecifikacijaIsprava
                    objIsprava.BrojDeklaracije = objDeklaracija.BrojDokumenta
                Next
                Dim objJCI As New clsJCIUser
                objJCI.ObrisiSpecifikacijuIspravaZaNaimenovanje(objDeklaracija.BrojDokumenta, 1)
                objJCI.SnimiSpecifikacijuIsprava(objDSSpecifikacijaIsprava)
                objDSSpecifikacijaIsprava.SpecifikacijaIsprava.AcceptChanges()
                objDeklaracija.Naimenovanja(0).SpecifikacijaIsprava = True
                objSpecifikacija.JCI = objDeklaracija
                objSpecifikacija.SnimiDeklaraciju()
            End If
            ' Kraj sekvence za rad sa specifikacijom isprava

            ' Sekvenca za rad sa specifikacijom vozila
            If objDSSpecifikacijaVozila.SpecifikacijaVozila.Count > 0 Then
                For Each objVozilo As DSSpecifikacijaVozila.SpecifikacijaVozilaRow In objDSSpecifikacijaVozila.SpecifikacijaVozila
                    objVozilo.BrojDeklaracije = objDeklaracija.BrojDokumenta
                Next
                Dim objJCI As New clsJCIUser
                objJCI.ObrisiSpecifikacijuVozila(objDeklaracija.BrojDokumenta)
                objJCI.SnimiSpecifikacijuVozila(objDeklaracija.BrojDokumenta, objDSSpecifikacijaVozila)
                objDSSpecifikacijaVozila.SpecifikacijaVozila.AcceptChanges()
                objDeklaracija.SpecifikacijaVozila = True
                objSpecifikacija.JCI = objDeklaracija
                objSpecifikacija.SnimiDeklaraciju()
            End If
            ' Kraj sekvence za rad sa specifikacijom vozila

            _Nalog.NalogSS(0).BrojJCI = objDeklaracija.BrojDokumenta
            ' The number is stored on the order row in memory and also saved through SnimiBrojJCI.
            ' A failure there only shows a message, so the JCI stays saved even when the link to
            ' the order is not.
            SnimiBrojJCI(objDeklaracija.BrojDokumenta)
            objSpecifikacija.Height = Screen.PrimaryScreen.Bounds.Height - 30
            objSpecifikacija.StartPosition = FormStartPosition.CenterScreen
            objSpecifikacija.Top = 1
            objSpecifikacija.Show()
        End If
    End Sub
    ''' <summary>
    ''' Saves the JCI number against the order's BrojNaloga through clsNalogSSUser. Errors are
    ''' reported here and are not passed back to the caller.
    ''' </summary>
    Private Sub SnimiBrojJCI(ByVal BrojJCI As String)
        Dim objNalogUser As New clsNalogSSUser
        Try
            objNalogUser.SnimiBrojJCI(_Nalog.NalogSS(0).BrojNaloga, BrojJCI)
        Catch ex As Exception
            MessageBox.Show("Greška pri snimanju broja JCI!" & vbCrLf & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
