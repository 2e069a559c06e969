' Holds the helper methods of the order form, all working on the first NalogSS row of the shared
' _Nalog dataset and on the form's text boxes. Saving always goes through SnimiNalog, which wraps
' SnimanjeNaloga, so a failed save only shows a message, and rows whose status is not Kreiran are
' never written. Copying reuses the loaded row in place, resets it to a new Kreiran order, may
' also copy the linked specification, and then saves and redisplays it. The remaining methods open
' lookup dialogs (codebooks, calculator, tariff, goods codebook, address book) and write their
' results into the boxes passed in or known here. _timerSnimanje is stopped around saving and
' copying and restarted only on the success path.
Imports Logistic.General
Imports Logistic.General.DSNalogCarinjenje
Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.User

Partial Public Class frmNalogSS

#Region "Metode"

  ''' <summary>
  ''' Locks almost every field for this view. The two specification tests compare differently: the
  ''' first uses no Trim and the second does, so a BrojSpecifikacije of only spaces disables neither
  ''' button.
  ''' </summary>
  Private Sub PodesiRubrikeIzvrsilac()

    If _Nalog.NalogSS(0).BrojSpecifikacije = "" Then
      Me.cmdSpecifikacija.Enabled = False
    End If

    'tab Prodavac/Korisnik robe, sve ima kumulativna carina, brojJCI, referent komercijalista i primedba komercijalist
    Me.txtKontrolnik.ReadOnly = True
    Me.txtBrojPakovanja.ReadOnly = True
    Me.txtVrstaPakovanja.ReadOnly = True
    Me.txtNeto.ReadOnly = True
    Me.txtBruto.ReadOnly = True
    Me.txtIznos.ReadOnly = True
    Me.txtValuta.ReadOnly = True
    Me.txtParitetMesto.ReadOnly = True
    Me.txtParitet.ReadOnly = True
    Me.txtVrtaRobe.ReadOnly = True
    Me.txtUvoznikZemlja.ReadOnly = True

    Me.txtZONaziv.ReadOnly = True
    Me.txtKorisnikZemlja.ReadOnly = True
    Me.txtProdavacZemlja.ReadOnly = True
    Me.txtZO.ReadOnly = True
    Me.txtProdavacNaziv.ReadOnly = True
    Me.txtProdavacPIB.ReadOnly = True
    Me.txtProdavacAdresa.ReadOnly = True

    Me.txtKorisnikAdresa.ReadOnly = True
    Me.txtNazivZP.ReadOnly = True
    Me.txtKorisnikNaziv.ReadOnly = True

    Me.txtTarifnaOznaka.ReadOnly = True
    Me.txtKorisnikPIB.ReadOnly = True
    Me.txtPrilozeneIsprave.ReadOnly = True

    'tab Uvoznik/Izvoznik robe
    Me.txtUvoznikAdresa.ReadOnly = True
    Me.txtUvoznikNaziv.ReadOnly = True
    Me.txtUvoznikPIB.ReadOnly = True
    Me.txtZP.ReadOnly = True


    'tab Prevozno sredstvo, samo premestanje gore za zajednicku OJ(Organizacionu[] jedinicu), prevozno sredstvo, carinarnicu, primedbe Espedita, i referent espedicije
    Me.txtOJFilijalaSifra.ReadOnly = True
    Me.txtPrevSredstvo.ReadOnly = True
    Me.txtOJNalogSifra.ReadOnly = True
    Me.txtOJNalogNaziv.ReadOnly = True
    Me.txtZemljaPrevSredstvo.ReadOnly = True
    Me.txtVrstaPrevSredstvo.ReadOnly = True
    Me.txtPrikolica.ReadOnly = True
    Me.txtNapomena.ReadOnly = True

    Me.txtPostupak.ReadOnly = True
    Me.txtPozicija.ReadOnly = True
    Me.txtOJFilijalaNaziv.ReadOnly = True

    Me.txtOJIzvrsilacNaziv.ReadOnly = True
    Me.txtOJIzvrsilac.ReadOnly = True
    Me.txtPostupakNaziv.ReadOnly = True

    Me.txtPrethIsprava1.ReadOnly = True
    Me.txtPrethIsprava2.ReadOnly = True
    Me.txtPrethIsprava3.ReadOnly = True
    Me.txtPrethIsprava4.ReadOnly = True
    Me.txtPrethIsprava5.ReadOnly = True

    Me.txtSifraGarancije.ReadOnly = True
    Me.txtPIBGarancija.ReadOnly = True
    Me.txtCIGarancija.ReadOnly = True

    Me.txtBrojGarancije.ReadOnly = True
    Me.txtGodinaGarancije.ReadOnly = True
    Me.txtNamenaUvoza.ReadOnly = True
    Me.txtVrstaSTP.ReadOnly = True

    Me.txtJedinicaMere.ReadOnly = True
    Me.txtKolicina.ReadOnly = True

    Me.txtSkladiste1.ReadOnly = True
    Me.txtSkladiste2.ReadOnly = True
    Me.txtSkladiste3.ReadOnly = True
    Me.txtSkladiste4.ReadOnly = True

    ' This is the only field this method leaves editable.
    Me.txtPrimedbaIzvrsilac.ReadOnly = False
    Me.txtPrimedbaFilijala.ReadOnly = True

    If _Nalog.NalogSS(0).BrojSpecifikacije.Trim <> "" Then
      Me.cmdJCI.Enabled = False
    End If

  End Sub

  Private Sub UcitajNalog()

  End Sub

  ''' <summary>
  ''' Any exception from the save is shown here and not rethrown, so callers such as KopirajNalog
  ''' carry on after a failed save.
  ''' </summary>
  Private Sub SnimiNalog()

    Try
      Call SnimanjeNaloga()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  Private Sub SnimanjeNaloga()

    ' Only orders still in the Kreiran status are written; for any other status this returns at
    ' once, leaving the timer and NijeSnimljen as they were.
    If _Nalog.NalogSS(0).StatusNaloga <> NalogSS.EnumStatusNaloga.Kreiran Then Exit Sub

    ' If SnimiNalogSS throws, the Start below is skipped and the timer stays stopped, because the
    ' exception goes straight to the catch in SnimiNalog.
    _timerSnimanje.Stop()

    Dim ClsNS As New clsNalogSSUser
    ClsNS.SnimiNalogSS(_Nalog, _Shared.UlogovanaOrgJed.OrgJedID)
    ' Marks the saved rows as unchanged, so later edits are tracked against the state just
    ' written.
    _Nalog.AcceptChanges()
    NijeSnimljen = False
    _timerSnimanje.Start()
    Me.Text = "Nalog spoljnoj službi [" & _Nalog.NalogSS(0).BrojNaloga & "], " & _Nalog.NalogSS(0).Opis

  End Sub

  ''' <summary>
  ''' The copy overwrites the currently loaded row rather than adding a new one. The old order stays
  ''' as it was saved, and the row becomes a new order once its fields are reset and it is saved
  ''' again.
  ''' </summary>
  Private Sub KopirajNalog()

    If MessageBox.Show("Da li želite da kopirate nalog?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

    ' The timer is restarted only after a successful copy. If the dialog is cancelled it is not
    ' restarted here, and the catch branch closes the form.
    _timerSnimanje.Stop()
    Dim Forma As New frmNoviNalogSS

    Forma.txtOpis.Text = _Nalog.NalogSS(0).Opis
    Forma.txtPozicija.Text = _Nalog.NalogSS(0).Pozicija
    Forma.cmbPostupak.SelectedValue = _Nalog.NalogSS(0).Postupak
    Forma.txtOJCar.Text = _Nalog.NalogSS(0).OJCar
    Forma.txtOJCarNaziv.Text = Me.txtOJFilijalaNaziv.Text
    Forma.txtOJIzvrs.Text = _Nalog.NalogSS(0).OJIzvrs
    Forma.txtOJIzvrsNaziv.Text = Me.txtOJIzvrsilacNaziv.Text

    If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
      Dim rNN As DSNalogSS.NalogSSRow
      Try
        rNN = _Nalog.NalogSS(0)
        rNN.TipNaloga = clsNalog.Tip.Lokalno_kreiran
        rNN.VrstaNalogaID = Forma.cboVrstaNaloga.SelectedValue

        ' Together with resetting StatusNaloga to Kreiran below, this lets the save in
        ' SnimanjeNaloga pass its status check for the copied row.
        rNN.BrojNaloga = ""
        rNN.Pozicija = Forma.txtPozicija.Text
        rNN.Opis = Forma.txtOpis.Text

        rNN.OJKom = _Shared.UlogovanaOrgJed.OrgJedID
        rNN.OJCar = Forma.txtOJCar.Text
        rNN.OJIzvrs = Forma.txtOJIzvrs.Text

        rNN.ReferentKomID = _Shared.UlogovaniKorisnik.KorisnikID
        rNN.ReferentKomIme = _Shared.UlogovaniKorisnik.ImePrezime

        rNN.PrimedbaCR = ""
        rNN.PrimedbaIzvrsilac = ""
        rNN.BrojJCI = ""
        rNN.DatumKreiranja = DateTime.Now

        rNN.ERPStatus = 0
        rNN.AzuriranERP = 0

        rNN.Postupak = Forma.cmbPostupak.SelectedValue

        rNN.SpecIsprava = False
        rNN.SpecVozila = False
        rNN.StatusNaloga = NalogSS.EnumStatusNaloga.Kreiran

        rNN.NaTockovima = Forma.chkCarinjenjeNatockovima.Checked
        rNN.BrojPrijaveVozila = Forma.txtBrojPrijaveVozila.Text


        ' The importer fields are replaced only when a client was picked in the dialog; otherwise
        ' the values copied from the source order stay.
        If Forma.IzabraniKomintent IsNot Nothing Then
          rNN.UvoznikPIB = Forma.IzabraniKomintent.PIB
          rNN.UvoznikNaziv = Forma.IzabraniKomintent.Naziv
          rNN.UvoznikAdresa = Forma.IzabraniKomintent.Adresa
          rNN.UvoznikZemlja = Forma.IzabraniKomintent.Zemlja
        End If

        ' Answering No drops the link. If the copy fails, the error is shown but BrojSpecifikacije
        ' keeps the source's value, so the new order stays linked to the original specification.
        If rNN.BrojSpecifikacije.Trim <> "" Then
          If MessageBox.Show("Postoji specifikacija povezana sa nalogom koji kopirate!" & vbNewLine & "Da li želite da kopirate i specifikaciju?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
              rNN.BrojSpecifikacije = KopirajSpecifikaciju(rNN.BrojSpecifikacije)
            Catch Exc As Exception
              MessageBox.Show("Greška pri kopiranju specifikacije!" & vbNewLine & Exc.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

          Else
            rNN.BrojSpecifikacije = ""
          End If

        End If

        ' SnimiNalog handles its own errors, so the outer catch (which closes the form) only sees
        ' failures in the field assignments, the Tag update or the redisplay.
        _Nalog.AcceptChanges()
        rNN = Nothing


        Call SnimiNalog()
        Me.Tag = _Nalog.NalogSS(0).BrojNaloga
        Call PrikaziNalog()
        _timerSnimanje.Start()
      Catch ex As Exception

        MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Loads the specification by number, clears its NalogID and BrojJCI, and stamps the current
  ''' date, the logged-in unit and a fresh status and type. It then saves it and returns whatever
  ''' NalogID the row holds after SnimiNalog. If the loaded dataset has no row, the (0) index throws
  ''' to the caller's Try.
  ''' </summary>
  Private Function KopirajSpecifikaciju(ByVal BrojSpecifikacije As String) As String

    Dim ClsNalog As New clsNalogUser
    Dim DSNalogCarinjenje As DSNalogCarinjenje = ClsNalog.UcitajNalog(BrojSpecifikacije, False)
    Dim rn As DSNalogCarinjenje.NalogCarinjenjeRow = DSNalogCarinjenje.NalogCarinjenje(0)

    rn.NalogID = "" 'ovim se uzeo iz ClsNalog.UcitajNalog i napravila predispozicija za novi nalog
    rn.BrojJCI = ""
    rn.Datum = DateTime.Now
    rn.OrgJed = _Shared.UlogovanaOrgJed.OrgJedID
    rn.Status = Logistic.General.clsNalog.Status.U_radu
    rn.TipNaloga = Logistic.General.clsNalog.Tip.Lokalno_kreiran
    rn.VrstaNalogaID = 1
    rn = Nothing

    ClsNalog.SnimiNalog(DSNalogCarinjenje)

    Return DSNalogCarinjenje.NalogCarinjenje(0).NalogID

  End Function

  ''' <summary>
  ''' Builds one text from all attached documents as (code)(number), joined with "/". Example: rows
  ''' A01/12 and B02/empty give "(A01)(12)" and then "(A01)(12)/(B02)()". The EndsWith step removes
  ''' the "/" appended after a number. An empty table returns "".
  ''' </summary>
  Private Function PopuniPoljePrilozeneIsprave() As String

    Dim tmpStr As String = ""

    For Each Isprava As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave
      If tmpStr.Trim <> "" Then tmpStr += "/"

      tmpStr += "(" & Isprava.SifraIsprave & ")"
      tmpStr += "("
      If Isprava.BrojIsprave <> "" Then tmpStr += Isprava.BrojIsprave & "/"
      If tmpStr.EndsWith("/") Then tmpStr = tmpStr.Remove(tmpStr.Length - 1, 1)

      tmpStr += ")"

    Next

    Return tmpStr

  End Function

  ''' <summary>
  ''' The dialog is read-only when the order's OJKom differs from the logged-in unit. After it
  ''' closes, SpecVozila follows whether the dialog's dataset has any rows, then the layout is
  ''' adjusted and a save is attempted (skipped unless the status is Kreiran).
  ''' </summary>
  Private Sub PrikaziSpecifikacijuVozila()

    Dim frmSpecVozila As New frmSpecVozilaNalogSS
    frmSpecVozila.BrojNaloga = _Nalog.NalogSS(0).BrojNaloga
    frmSpecVozila.TipSifarnika = 2

    If _Nalog.NalogSS(0).OJKom <> _Shared.UlogovanaOrgJed.OrgJedID Then
      frmSpecVozila.SamoZaCitanje = True
    End If

    frmSpecVozila.ShowDialog()
    If frmSpecVozila.objDSSepcifikacija.SpecVozilaNalogSS.Rows.Count > 0 Then
      _Nalog.NalogSS(0).SpecVozila = True
    Else
      _Nalog.NalogSS(0).SpecVozila = False
    End If

    Call PodesiZaSpecifikacijuVozila()
    Call SnimiNalog()

  End Sub

  ''' <summary>
  ''' In specification mode the vehicle box is widened to 258 and brought to front to cover the
  ''' hidden trailer and country boxes. Otherwise it is shrunk back to 123. Its text is cleared only
  ''' if it still reads SPECIFIKACIJA in any case, so text the user typed is kept. Trailer text
  ''' cleared here is not restored.
  ''' </summary>
  Private Sub PodesiZaSpecifikacijuVozila()

    If _Nalog.NalogSS(0).SpecVozila = True Then
      Me.txtPrevSredstvo.Text = "SPECIFIKACIJA"
      Me.txtPrevSredstvo.Width = 258
      Me.txtPrevSredstvo.BringToFront()
      Me.txtPrevSredstvo.Enabled = False
      Me.txtPrikolica.Text = ""
      Me.txtPrikolica.Visible = False
      Me.txtZemljaPrevSredstvo.Visible = False
    Else
      If Me.txtPrevSredstvo.Text.ToUpper = "SPECIFIKACIJA" Then
        Me.txtPrevSredstvo.Text = ""
      End If
      Me.txtPrevSredstvo.Width = 123
      Me.txtPrevSredstvo.Enabled = True
      Me.txtPrikolica.Visible = True
      Me.txtZemljaPrevSredstvo.Visible = True
    End If


  End Sub

  ''' <summary>
  ''' Same flow as the vehicle specification: read-only for another unit, SpecIsprava set from the
  ''' dialog's row count, then layout and save.
  ''' </summary>
  Private Sub PrikaziSpecifikacijuIsprava()

    Dim frmSpecIsprava As New frmSpecIspravaNalogSS
    frmSpecIsprava.BrojNaloga = _Nalog.NalogSS(0).BrojNaloga

    If _Nalog.NalogSS(0).OJKom <> _Shared.UlogovanaOrgJed.OrgJedID Then
      frmSpecIsprava.SamoZaCitanje = True
    End If

    frmSpecIsprava.ShowDialog()
    If frmSpecIsprava.objDSSpecifikacija.SpecIspravaNalogSS.Rows.Count > 0 Then
      _Nalog.NalogSS(0).SpecIsprava = True
    Else
      _Nalog.NalogSS(0).SpecIsprava = False
    End If
    Call PodesiZaSpecifikacijuIsprava()
    Call SnimiNalog()

  End Sub

  ''' <summary>
  ''' Specification mode widens the first box to 220 and hides and clears boxes 2 to 5; the other
  ''' branch restores width 39 and visibility but not the cleared texts.
  ''' </summary>
  Private Sub PodesiZaSpecifikacijuIsprava()

    If _Nalog.NalogSS(0).SpecIsprava Then
      Me.txtPrethIsprava1.Text = "SPECIFIKACIJA"
      Me.txtPrethIsprava1.Width = 220
      Me.txtPrethIsprava1.Enabled = False
      Me.txtPrethIsprava2.Visible = False
      Me.txtPrethIsprava3.Visible = False
      Me.txtPrethIsprava4.Visible = False
      Me.txtPrethIsprava5.Visible = False

      Me.txtPrethIsprava2.Text = ""
      Me.txtPrethIsprava3.Text = ""
      Me.txtPrethIsprava4.Text = ""
      Me.txtPrethIsprava5.Text = ""


    Else
      If Me.txtPrethIsprava1.Text.ToUpper = "SPECIFIKACIJA" Then
        Me.txtPrethIsprava1.Text = ""
      End If
      Me.txtPrethIsprava1.Width = 39
      Me.txtPrethIsprava1.Enabled = True
      Me.txtPrethIsprava2.Visible = True
      Me.txtPrethIsprava3.Visible = True
      Me.txtPrethIsprava4.Visible = True
      Me.txtPrethIsprava5.Visible = True
    End If

  End Sub

  ''' <summary>
  ''' Either box may be Nothing, to fill only the code or only the name; a cancelled dialog leaves
  ''' both untouched.
  ''' </summary>
  Private Sub PrikaziSifarnik(ByVal txtSifra As TextBoxEx, ByVal txtNaziv As TextBoxEx, ByVal SifarnikTip As Integer)

    Dim frmSifarnik As New frmSifarnik
    Try

      frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
      frmSifarnik.SifarnikTip = SifarnikTip

      If frmSifarnik.ShowDialog = Windows.Forms.DialogResult.OK Then
        If txtSifra IsNot Nothing Then
          txtSifra.Text = frmSifarnik.Sifra
        End If

        If txtNaziv IsNot Nothing Then
          txtNaziv.Text = frmSifarnik.Naziv
        End If

      End If
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' TotalnoBlokirano is checked only after the dialog returns, so the calculator still opens for a
  ''' blocked field. With BrojDecimala 2, "n" formats with group separators and two decimals in the
  ''' current culture; for example, 1234.5 becomes "1,234.50" under en-US. Any other count uses
  ''' plain ToString. Display text that does not parse throws out of this method, which has no
  ''' handler.
  ''' </summary>
  Private Sub PrikaziKalkulator(ByVal txtPolje As Logistic.Controls.TextBoxEx)

    Dim frmKalkulator As New frmKalkulator
    frmKalkulator.ZaPrebacivanje = True

    If frmKalkulator.ShowDialog() = Windows.Forms.DialogResult.OK Then
      If txtPolje.TotalnoBlokirano Then Exit Sub

      Select Case txtPolje.BrojDecimala

        Case 2
          txtPolje.Text = Decimal.Parse(frmKalkulator.txtDisplej.Text.Trim).ToString("n")
        Case Else
          txtPolje.Text = Decimal.Parse(frmKalkulator.txtDisplej.Text.Trim).ToString
      End Select

      txtPolje.SelectAll()

    End If

  End Sub

  ''' <summary>
  ''' Needs a Postupak other than 0. The tariff code is R33P1 followed by R33P2, and it is written
  ''' to the field even when the user declines the document update.
  ''' </summary>
  Private Sub PrikaziCarinskuTarifu()

    Dim frmCT As New frmCarinskaTarifa
    If _Nalog.NalogSS(0).Postupak = 0 Then
      MessageBox.Show("Niste upisali postupak!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Try
      Dim Posao As Integer = _Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak)

      frmCT.Posao = Posao

      If frmCT.ShowDialog = Windows.Forms.DialogResult.OK Then
        Dim Isprave As String = _Shared.Sifarnici.IspraveZaTB(frmCT.R33P1 & frmCT.R33P2, Posao)
        Dim Niz() As String
        ' Niz stays Nothing when no documents are returned, which skips the prompt entirely.
        If Isprave.Trim <> "" Then
          Niz = Isprave.Split(",")
        End If

        If Niz IsNot Nothing Then
          If MessageBox.Show("Da li želite da ažurirate listu priloženih isprava?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If Niz IsNot Nothing Then
              For Each NN As String In Niz

                ' Entries are kept only if exactly three characters remain after removing "(*)"
                ' and trimming. For example, "ABC(*), DEF, X" adds ABC and DEF and skips X. Codes
                ' already attached are not added twice.
                NN = NN.Replace("(*)", "")

                If NN.Trim.Length = 3 Then
                  Dim bPostoji As Boolean = False

                  For Each Isprava As DSNalogSS.NalogSSIspraveRow In _Nalog.NalogSSIsprave
                    If Isprava.SifraIsprave = NN.Trim Then
                      bPostoji = True
                      Exit For
                    End If
                  Next

                  If bPostoji = False Then
                    Dim RowIsprave As DSNalogSS.NalogSSIspraveRow = _Nalog.NalogSSIsprave.NewNalogSSIspraveRow
                    RowIsprave.SifraIsprave = NN.Trim
                    RowIsprave.BrojNaloga = _Nalog.NalogSS(0).BrojNaloga
                    RowIsprave.BrojIsprave = ""
                    RowIsprave.Napomena = ""
                    ' The new row gets the next number after the current row count.
                    RowIsprave.RedniBroj = _Nalog.NalogSSIsprave.Count + 1
                    _Nalog.NalogSSIsprave.AddNalogSSIspraveRow(RowIsprave)
                  End If

                End If

              Next
            End If
            Me.txtPrilozeneIsprave.Text = PopuniPoljePrilozeneIsprave()
          End If

        End If

        Me.txtTarifnaOznaka.Text = frmCT.R33P1 & frmCT.R33P2
      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' Posao 1 picks the seller's PIB and any other value the user's PIB. Goods name and unit are
  ''' filled only when empty, while the tariff code is always overwritten.
  ''' </summary>
  Private Sub PrikaziSifarnikRobe()

    Dim PIB As String
    Dim Posao As Integer = _Shared.Sifarnici.PosaoZaPostupak(_Nalog.NalogSS(0).Postupak)

    If Posao = 1 Then
      PIB = _Nalog.NalogSS(0).ProdavacPIB
    Else
      PIB = _Nalog.NalogSS(0).KorisnikPIB
    End If

    Dim frmSifRobe As New frmSifarnikRobe
    frmSifRobe.PIB = PIB
    If frmSifRobe.ShowDialog = Windows.Forms.DialogResult.OK Then
      If Me.txtVrtaRobe.Text.Trim = "" Then Me.txtVrtaRobe.Text = frmSifRobe.NazivRobe
      If Me.txtJedinicaMere.Text.Trim = "" Then Me.txtJedinicaMere.Text = frmSifRobe.JM
      Me.txtTarifnaOznaka.Text = frmSifRobe.TarifnaOznaka
    End If

  End Sub

  Private Sub SnimiStavkuUSifarnik()

    If MessageBox.Show("Da li ste sigurni da želite da snimite robu u šifarnik roba?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

    ' The length check uses the untrimmed text box and accepts only 9 or 13 characters.
    If Me.txtUvoznikPIB.Text.Length <> 13 And Me.txtUvoznikPIB.Text.Length <> 9 Then
      MessageBox.Show("Morate uneti PIB komintenta! (Rubrika: Uvoznik/Izvoznik)", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Exit Sub
    End If

    Dim SifarnikRobeUser As New clsSifarnikRobeUser
    Try
      ' The codebook is loaded by the row's UvoznikPIB, not the text box, and is used here only to
      ' create a row of the right shape. RobaID 0 and an empty SifraRobe are passed to
      ' InsertRobaKomintent for a new entry.
      Dim DSSifarnikRobe As DSSifarnikRobeKomintent = SifarnikRobeUser.UcitajSifarnik(_Nalog.NalogSS(0).UvoznikPIB)
      Dim rr As DSSifarnikRobeKomintent.SifarnikRobeRow = DSSifarnikRobe.SifarnikRobe.NewSifarnikRobeRow

      With rr
        .RobaID = 0
        .SifraRobe = ""
        .PIB = Me.txtUvoznikPIB.Text.Trim
        .NazivRobe = Me.txtVrtaRobe.Text.Trim
        .TarifnaOznaka = Me.txtTarifnaOznaka.Text.Trim
        .JM = Me.txtJedinicaMere.Text.Trim
        .ZemljaPorekla = Me.txtZP.Text.Trim
      End With

      SifarnikRobeUser.InsertRobaKomintent(rr)
    Catch ex As Exception
      ' The error caption shows the row's VrstaRobe, not the text box value.
      MessageBox.Show(ex.Message, "Greška pri snimanju robe: " & vbCrLf & _Nalog.NalogSS(0).VrstaRobe, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' The address joins place and street with ", " only when both are non-blank: "Town" and "Street
  ''' 1" give "Town, Street 1", and a blank place gives just the street. txtZP may be Nothing to
  ''' skip the country.
  ''' </summary>
  Private Sub PrikaziAdresar(ByVal txtPIB As Logistic.Controls.TextBoxEx, ByVal txtNaziv As Logistic.Controls.TextBoxEx, ByVal txtAdresa As Logistic.Controls.TextBoxEx, ByVal txtZP As Logistic.Controls.TextBoxEx)

    Dim frm As New frmAdresar
    Dim strMesto As String = ""
    frm.IzborZaObrazac = True

    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
      txtPIB.Text = frm.txtPIB.Text
      txtNaziv.Text = frm.txtNaziv.Text
      strMesto = frm.txtMesto.Text

      'osnovna varijanta
      If strMesto.Trim <> "" And frm.txtAdresa.Text.Trim <> "" Then strMesto += ", "
      strMesto += frm.txtAdresa.Text
      txtAdresa.Text = strMesto
      If txtZP IsNot Nothing Then txtZP.Text = frm.txtZemlja.Text.Trim
    End If

  End Sub




#End Region
End Class
