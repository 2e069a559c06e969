' Handles the declaration form's buttons and form events, and builds linked EUR documents from the
' declaration. Field settings for a procedure are read into a clsPoljeOpis descriptor stored in
' the Tag of each TextBoxEx on pnlJCI and pnlBIS. PodesiZaSpisakPosiljke later casts those Tags
' back, so the settings must be applied first, as frmJCI_Load does. Copy and paste of items go
' through the list held in _Shared.ListaKopiranihNaimenovanja. The save timer _timerSnimanje is
' stopped while closing prompts or deletions run and is restarted when the work goes on. Text
' checking uses reflection over every public string property of the declaration and of each of its
' items.
Imports Logistic.General
Imports Logistic.Documents
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.User
Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    '=================================================================================================
    Private Sub KreirajEUR()

        ' Electronic documents are turned away, so EUR is built only from local declarations.
        If JCI.TipDokumenta = TipDokumenta.ele Then
            MessageBox.Show("EUR možete kreirati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
            'lokalni
            'postoje li eur za lokali dokument ako postoje ucitaj. Ako ne postoje napravi nove. Nove stavi nove unesi podatke prebaci sa lokalnog na eur. Prikaži eur.

        End If
        Dim UserEUR As New clsEURUser
        Dim BrojEUR As String = ""
        Dim novi As Boolean
        ' The declaration number is used to look up a linked EUR; a new one is built only when the
        ' lookup yields no number, otherwise the stored EUR is loaded and novi stays False.
        BrojEUR = UserEUR.UcitajBrojEURZaDeklaraciju(JCI.BrojDokumenta)
        Dim ObjEUR As clsEUR
        If BrojEUR = "" Then
            ' A new EUR takes its header data from this declaration and from the logged-in user
            ' and organisational unit, and is dated now.
            ObjEUR = New clsEUR
            ObjEUR.BrojOriginalDokumenta = _JCI.BrojDokumenta
            ObjEUR.BrojOriginalDokumenta = _JCI.BrojDokumenta
            ObjEUR.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            ObjEUR.Opis = _JCI.Opis
            ObjEUR.OrgJedID = _Shared.UlogovanaOrgJed.OrgJedID
            ObjEUR.Pozicija = _JCI.Pozicija
            ObjEUR.TipDokumenta = TipDokumenta.lok
            ObjEUR.VrstaDokumentaID = 6 'eur
            ObjEUR.Datum = DateTime.Now
            ObjEUR.Postupak = 400
            novi = True
        Else
            ObjEUR = UserEUR.UcitajEUR(BrojEUR)
        End If
        ' New EUR fields are always filled when the dialog returns OK, but an existing one is
        ' overwritten only when chkPregazi is ticked. chkSamoPoreklo selects which trade names are
        ' copied. On Cancel no EUR form opens, and the dialog is disposed either way.
        Dim frmPrenos As New frmPrenosEUR
        If frmPrenos.ShowDialog = Windows.Forms.DialogResult.OK Then
            If novi Then
                PopuniEUR(ObjEUR, frmPrenos.chkSamoPoreklo.Checked)
            Else
                If frmPrenos.chkPregazi.Checked Then
                    PopuniEUR(ObjEUR, frmPrenos.chkSamoPoreklo.Checked)
                End If
            End If
            ' The EUR form opens modeless, as tall as the primary screen minus 30 pixels.
            Dim Forma As New frmEUR
            Forma.EUR = ObjEUR
            Forma.Height = Screen.PrimaryScreen.Bounds.Height - 30
            Forma.StartPosition = FormStartPosition.CenterScreen
            Forma.Top = 1
            Forma.Show()
        End If
        frmPrenos.Dispose()

    End Sub
    ''' <summary>
    ''' Copies declaration boxes into EUR boxes, overwriting what the EUR held in those fields. It
    ''' reads the first item, so the declaration needs at least one.
    ''' </summary>
    Private Sub PopuniEUR(objEUR As clsEUR, ByVal samoporeklo As Boolean)
        objEUR.RUB1P1 = _JCI.RUB2P2
        objEUR.RUB1P2 = _JCI.RUB2P3
        objEUR.RUB1P3 = _Shared.Sifarnici.VratiNazivZaSifru("RS", 2)
        objEUR.RUB2P1 = _JCI.RUB8P2
        objEUR.RUB2P2 = _JCI.RUB8P3
        objEUR.RUB2P3 = _Shared.Sifarnici.VratiNazivZaSifru(_JCI.RUB8P4, 2)
        objEUR.RUB6P1 = _JCI.RUB18P1 + ", " + _JCI.RUB18P2
        objEUR.RUB3P2 = _JCI.RUB17P3
        objEUR.RUB5P1 = _JCI.RUB17P3

        ' For example, RUB6P1 = 3 and a first item with RUB31P2 = "X" give "3/X", followed on a
        ' new line by the trade names: SviTrgNaziviEUR when samoporeklo is set, otherwise
        ' SviTrgNazivi.
        objEUR.RUB8P1 = _JCI.RUB6P1.ToString + "/" + _JCI.Naimenovanja.Item(0).RUB31P2
        If samoporeklo Then
            objEUR.RUB8P1 += vbNewLine + _JCI.SviTrgNaziviEUR()
        Else
            objEUR.RUB8P1 += vbNewLine + _JCI.SviTrgNazivi()
        End If

        ' The "n" format gives group separators and two decimals in the current culture, e.g.
        ' 1234.5 becomes "1,234.50" under en-US.
        objEUR.RUB9P1 = _JCI.SumaBrutoMasa().ToString("n")
        objEUR.RUB10P1 = _JCI.Naimenovanja.Item(0).DajFaktureSamoBrojevi()
        objEUR.RUB11P1 = CStr(_Shared.Sifarnici.SifraDokumentaZaPostupak(_JCI.Postupak))
        objEUR.RUB11P3 = _JCI.RUBAP2 + " " + _JCI.RUBAP1
        objEUR.RUB11P4 = _Shared.Sifarnici.VratiNazivZaSifru("RS", 2)
        objEUR.RUB12P2 = _JCI.RUB54P1 + ", " + _JCI.RUB54P2
    End Sub
    '---------------------------------------------------------
    Private Sub PodesiObrazacZaPostupak(ByVal PostupakID As Integer)
        Dim userPP As New clsPodesavanjeRubrikaUser
        Dim dsPP As DSPodesavanjeRubrika
        dsPP = userPP.UcitajPodesavanjeRubrika(PostupakID)
        Dim _bis As clsPoljeOpis
        For Each ctr As Control In pnlJCI.Controls
            If ctr.GetType Is GetType(Logistic.Controls.TextBoxEx) Then
                _bis = New clsPoljeOpis
                For Each row As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In dsPP.PodesavanjeRubrika
                    If row.Oznaka = ctr.Name Then
                        ' A Blokirana value of 0 unlocks the box, and any other value locks it.
                        DirectCast(ctr, TextBoxEx).Blokirano = IIf(row.Blokirana = 0, False, True)
                        DirectCast(ctr, TextBoxEx).MaxLength = row.DuzinaTeksta
                        With _bis
                            .DuzinaTeksta = row.DuzinaTeksta
                            .PredefinisanTekst = row.Tekst
                            .TipSifarnika = row.SifarnikTip
                            .Blokirano = row.Blokirana
                            .Sifra = row.Sifra
                            .Naziv = row.Naziv
                            .Kalkulator = row.Kalkulator
                            .Pravilnik = row.Pravilnik
                        End With
                    End If
                Next
                DirectCast(ctr, TextBoxEx).Tag = _bis
            End If
        Next
        ' Control names on the BIS panel carry one extra character at index 1, which is removed
        ' before matching. For example, "R231P1" is matched against "R31P1".
        For Each ctr As Control In pnlBIS.Controls
            If ctr.GetType Is GetType(Logistic.Controls.TextBoxEx) Then
                _bis = New clsPoljeOpis
                For Each row As DSPodesavanjeRubrika.PodesavanjeRubrikaRow In dsPP.PodesavanjeRubrika
                    If row.Oznaka = ctr.Name.Remove(1, 1) Then
                        DirectCast(ctr, TextBoxEx).Blokirano = IIf(row.Blokirana = 0, False, True)
                        DirectCast(ctr, TextBoxEx).MaxLength = row.DuzinaTeksta
                        With _bis
                            .DuzinaTeksta = row.DuzinaTeksta
                            .PredefinisanTekst = row.Tekst
                            .TipSifarnika = row.SifarnikTip
                            .Blokirano = row.Blokirana
                            ' The removed character is put back at index 1 of Sifra and Naziv. For
                            ' example, "R31P1" becomes "R231P1" for the control above. Values of
                            ' two characters or fewer are not assigned, so the descriptor keeps
                            ' its defaults for them.
                            If row.Sifra.Length > 2 Then .Sifra = row.Sifra.Insert(1, ctr.Name.Substring(1, 1))
                            If row.Naziv.Length > 2 Then .Naziv = row.Naziv.Insert(1, ctr.Name.Substring(1, 1))
                            .Kalkulator = row.Kalkulator
                            .Pravilnik = row.Pravilnik
                        End With
                    End If
                Next
                DirectCast(ctr, TextBoxEx).Tag = _bis
            End If
        Next

    End Sub
    Private Sub PodesiZaSpisakPosiljke()
        ' While a shipment list exists, boxes 8, 15, 38 and 44 are locked. Otherwise each box
        ' takes back the lock from its Tag descriptor, which requires PodesiObrazacZaPostupak to
        ' have run.
        If _JCI.SpisakPosiljke Then
            R8P1.Blokirano = True
            R8P2.Blokirano = True
            R8P3.Blokirano = True
            R8P4.Blokirano = True
            R8P5.Blokirano = True

            R15P1.Blokirano = True
            R15P2.Blokirano = True
            R15P3.Blokirano = True

            R38P1.Blokirano = True
            R44P1.Blokirano = True
        Else
            R8P1.Blokirano = DirectCast(R8P1.Tag, clsPoljeOpis).Blokirano
            R8P2.Blokirano = DirectCast(R8P2.Tag, clsPoljeOpis).Blokirano
            R8P3.Blokirano = DirectCast(R8P3.Tag, clsPoljeOpis).Blokirano
            R8P4.Blokirano = DirectCast(R8P4.Tag, clsPoljeOpis).Blokirano
            R8P5.Blokirano = DirectCast(R8P5.Tag, clsPoljeOpis).Blokirano

            R15P1.Blokirano = DirectCast(R15P1.Tag, clsPoljeOpis).Blokirano
            R15P2.Blokirano = DirectCast(R15P2.Tag, clsPoljeOpis).Blokirano
            R15P3.Blokirano = DirectCast(R15P3.Tag, clsPoljeOpis).Blokirano

            R38P1.Blokirano = DirectCast(R38P1.Tag, clsPoljeOpis).Blokirano
            R44P1.Blokirano = DirectCast(R44P1.Tag, clsPoljeOpis).Blokirano
        End If
    End Sub
    '------------------------------------------------------------------------
    Private Sub PromeniPostupak(ByVal NoviPostupak As Integer)

        ' An unknown procedure raises an exception before anything on the declaration changes. A
        ' valid one sets Posao, then Postupak, then reapplies the field settings for it.
        If Not _Shared.Sifarnici.ProveriPostupak(NoviPostupak) Then

            Throw New Exception("Nepostojei postupak!")
        End If
        Dim userPosao As New clsSifarnikUser
        _JCI.Posao = userPosao.VratiPosaoZaPostupak(NoviPostupak)
        _JCI.Postupak = NoviPostupak
        PodesiObrazacZaPostupak(_JCI.Postupak)
        ' The view is redrawn in place: the main page when no BIS page is active
        ' (_PrvoNaimenovanjeBIS = 0), otherwise the BIS page starting at that item.
        If _PrvoNaimenovanjeBIS = 0 Then
            PrikaziPodatkeJCI()
        Else
            PrikaziPodatkeBIS(_PrvoNaimenovanjeBIS)
        End If

    End Sub
    '---------------------------------------------------------
    Private Function CarinskaOsnovica(ByVal Naimenovanje As clsNaimenovanje, ByVal Kurs As Decimal) As Decimal
        ' The base is computed as (RUB42P1 + customs costs of the item) * Kurs. For example, 1000
        ' with 50 in costs at a rate of 117.2 gives 123060. On an exception a message is shown and
        ' the function ends without a Return, so the caller receives 0.
        Dim osnovica As Decimal
        Dim proracun As New clsProracun
        Try
            ' Costs on all items are cleared and then recomputed for the whole declaration using
            ' RUB23P1, before this item's cost sum is read.
            _JCI.ResetujTroskoveZaNaimenovanja()
            proracun.Sifarnici = _Shared.Sifarnici
            proracun.ObradiTroskove(_JCI, _JCI.RUB23P1)
            osnovica = Naimenovanje.RUB42P1 * Kurs
            osnovica += Naimenovanje.SumaTroskovaCarina() * Kurs
            Return osnovica
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    Private Sub frmJCI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Field settings must come before the shipment-list locks, because the latter read the
        ' Tags set here.
        PodesiObrazacZaPostupak(JCI.Postupak)
        PodesiZaSpisakPosiljke()

    End Sub

    Private Sub cmdSpecifikacijaVozila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpecifikacijaVozila.Click
        PrikaziSpecifikacijuVozila()
    End Sub

    Private Sub KopirajNaimenovanje(RBroj As Integer)
        ' The list is created on first use and only grows. Each call appends a copy from Kopija,
        ' not the live item. RBroj is the 1-based item number.
        If _Shared.ListaKopiranihNaimenovanja Is Nothing Then
            _Shared.ListaKopiranihNaimenovanja = New NamenovanjeCollection
        End If
        _Shared.ListaKopiranihNaimenovanja.Add(JCI.Naimenovanja(RBroj - 1).Kopija())
    End Sub
    Private Sub PrenesiNaimenovanje(RBroj As Integer)
        If JCI.TipDokumenta = TipDokumenta.ele Then
            MessageBox.Show("Naimenovanja možete kopirati samo za lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The grid row the user selects is used directly as an index into the copied list, so the
        ' grid must list the copies in the same order.
        Dim frmKopiranje As New frmKopiranjeNaimenovanja
        If frmKopiranje.ShowDialog = Windows.Forms.DialogResult.OK Then
            JCI.Naimenovanja(RBroj - 1).KopirajPodatke(_Shared.ListaKopiranihNaimenovanja(frmKopiranje.dtgNaimenovanja.CurrentRowIndex))
            ' The pasted item takes this declaration's procedure as text, replacing the value it
            ' was copied with.
            JCI.Naimenovanja(RBroj - 1).RUB37P1I = CStr(JCI.Postupak)
        End If
        frmKopiranje.Dispose()
        ' The view is redrawn whether or not the dialog returned OK: item 1 lives on the main
        ' page, and other items on the BIS page.
        If RBroj = 1 Then
            PrikaziPodatkePrvoNaimenovanje()
        Else
            PrikaziPodatkeBIS(_PrvoNaimenovanjeBIS)
        End If

    End Sub

    '=================================================================================================
    Private Sub PrikaziNapomenu()
        Dim frmNapomena As New frmNapomena
        frmNapomena.rchPravilnik.Text = _JCI.Napomena
        ' The note is saved only when the dialog returns OK; Cancel leaves _JCI.Napomena as it
        ' was.
        If frmNapomena.ShowDialog = Windows.Forms.DialogResult.OK Then
            _JCI.Napomena = frmNapomena.rchPravilnik.Text
            SnimiDeklaraciju()
        End If
    End Sub
    '=================================================================================================
    Private Sub PrikaziIzborNaimenovanja()
        'prikazi spisak svih naimenovanja. Oznaci ona koja su već ukljućena.
        'prozor mora imati privu provere da jedno naimenovanje mora ostati
        Dim frmIN As New frmIzborNaimenovanja
        ' The dialog marks kept items with Izabran = 1 and dropped ones with 0. Declining the
        ' confirmation sets every item back to 1 and leaves the sub before the view is refreshed.
        frmIN.Deklaracija = _JCI
        Dim i As Integer
        Try
            If frmIN.ShowDialog = Windows.Forms.DialogResult.OK Then
                If MessageBox.Show("Da li ste sigurni da želite da primenite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    For Each n As clsNaimenovanje In _JCI.Naimenovanja
                        n.Izabran = 1
                    Next
                    Exit Sub
                End If
                ' The index is stepped back after each removal so the item that shifts into the
                ' freed slot is checked next. For example, with A(1), B(0), C(0), D(1), i = 1
                ' removes B; C moves to 1 and is removed; then D at 1 is kept.
                While i < _JCI.Naimenovanja.Count
                    Dim n As clsNaimenovanje = _JCI.Naimenovanja(i)
                    If n.Izabran = 0 Then
                        JCI.Naimenovanja.RemoveAt(i)
                        ' As the item delete does: its rows leave storage and the later items' rows move up.
                        Call New Logistic.User.clsJCIUser().ObrisiNaimenovanje(n, JCI.Izmena)
                        i -= 1
                    End If
                    i += 1
                End While
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The counter text reads "current od total", both shown 1-based, e.g. _AktivniBis = 0 with
        ' UkupanBrojBIS() = 2 gives "1 od 3".
        PrikaziPodatkePrvoNaimenovanje()
        txtBrojBIS.Text = (_AktivniBis + 1).ToString + " od " + (UkupanBrojBIS() + 1).ToString
        PodesiDugmadZaNavigaciju()
    End Sub
    ' Metoda koja proverava da li tekst sadrži nedozovljene specijalne karaktere
    '=================================================================================================
    Private Sub ProveriIspravnostTekstaJCI()
        Try

            ' All faults are collected first and shown together in one message. Any exception
            ' during the scan is shown as an error instead.
            Dim greske As New List(Of String)

            ' Proveravamo sve stringovne properties u JCI objektu
            Dim TypeJCI = _JCI.GetType
            ' Uzmi sve properties
            Dim pdd() = TypeJCI.GetProperties
            ' Proveri svaki property
            For Each pi As Reflection.PropertyInfo In pdd
                ' Proveri tip
                If pi.PropertyType Is GetType(String) Then
                    If ProveriKaraktereTeksta(pi.GetValue(_JCI, Nothing)) Then
                        greske.Add("Podatak sadrži nedozovljene karaktere! JCI(" + pi.Name + ")")
                    End If
                End If
            Next
            ' Each item's string properties are checked the same way, and a fault is reported with
            ' the item's RedniBroj and the property name.
            For Each naimenovanje As clsNaimenovanje In _JCI.Naimenovanja

                Dim typeNaim = naimenovanje.GetType()
                Dim pddNaim() = typeNaim.GetProperties()  ' Proveri svaki property
                For Each pi As Reflection.PropertyInfo In pddNaim
                    ' Proveri tip
                    If pi.PropertyType Is GetType(String) Then
                        ' ovde za svako naimenovanje
                        If ProveriKaraktereTeksta(pi.GetValue(naimenovanje, Nothing)) Then
                            greske.Add("Podatak sadrži nedozovljene karaktere! Naimenovanje broj: " + naimenovanje.RedniBroj.ToString + " (" + pi.Name + ")")
                        End If
                    End If
                Next
            Next
            ' Prikazivanje liste grešaka korisniku
            If greske.Count > 0 Then
                Dim poruka As String = ""
                For Each g As String In greske
                    poruka += g + vbCrLf
                Next
                MessageBox.Show(poruka.TrimEnd(ControlChars.Cr), "Provera karaktera", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Kontrola završena. Nema grešaka!", "Provera karaktera", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    '=================================================================================================
    Private Function ProveriKaraktereTeksta(ByVal chars As String) As Boolean
        ' Proveravamo da string nije prazan ili null
        If String.IsNullOrEmpty(chars) Then
            ' An empty or Nothing value counts as having no invalid characters.
            Return False
        End If

        ' Skup dozvoljenih posebnih karaktera
        Dim fordozovljeneCharovi As New HashSet(Of Char) From {"š"c, "Š"c, "đ"c, "Đ"c, "č"c, "Č"c, "ć"c, "Ć"c, "ž"c, "Ž"c}

        ' Prolazimo kroz sve karaktere u stringu
        For Each c As Char In chars
            ' Konvertujemo char u integer (Unicode vrednost)
            Dim ascii As Integer = AscW(c)

            ' Ako je karakter izvan ASCII opsega i nije u dozvoljenoj kolekciji -
            If ascii >= 128 AndAlso Not fordozovljeneCharovi.Contains(c) Then
                ' Characters below 128 always pass, control characters included. Above that, only
                ' the ten listed letters pass, so "é" (233) makes the text invalid while "č" does
                ' not.
                Return True ' neispravan karakter nađen
            End If
        Next

        ' Ako nije nađen nedozvoljeni karakter, vraćamo False
        Return False
    End Function

    Private Sub cmdSpecifikacijaIsprava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpecifikacijaIsprava.Click
        ' The main page shows item 1. The three BIS buttons below show items _PrvoNaimenovanjeBIS,
        ' +1 and +2, the three item slots of the BIS page.
        PrikaziSpecifikacijuIsprava(1)
    End Sub

    Private Sub cmdPrethodnaB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodnaB1.Click
        PrikaziSpecifikacijuIsprava(_PrvoNaimenovanjeBIS)
    End Sub

    Private Sub cmdPrethodnaB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodnaB2.Click
        PrikaziSpecifikacijuIsprava(_PrvoNaimenovanjeBIS + 1)
    End Sub

    Private Sub cmdPrethodnaB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodnaB3.Click
        PrikaziSpecifikacijuIsprava(_PrvoNaimenovanjeBIS + 2)
    End Sub

    Private Sub cmdProveriTekst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProveriTekst.Click
        ProveriIspravnostTekstaJCI()
    End Sub

    Private Sub frmJCI_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The timer is stopped first so an automatic save cannot run while the prompt is open. Yes
        ' saves and closes, No closes without saving, and Cancel restarts the timer and keeps the
        ' form open. When NijeSnimljen is False, the form closes without any prompt.
        _timerSnimanje.Stop()
        If NijeSnimljen Then
            Select Case MessageBox.Show("Da li želite da snimite napravljene izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    SnimiDeklaraciju()

                Case Windows.Forms.DialogResult.No

                Case Windows.Forms.DialogResult.Cancel
                    _timerSnimanje.Start()
                    e.Cancel = True

            End Select
        End If
    End Sub

    Private Sub cmdKopiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKopiraj.Click

        KopirajDeklaraciju()

    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        StampajDokument()
    End Sub


    '===================Specijalizacija dokumenata=================================================
    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiDeklaraciju()
    End Sub

    Private Sub cmdEUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEUR.Click
        KreirajEUR()
    End Sub

    Private Sub cmdCMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCMR.Click
        KreirajCMR()
    End Sub

    Private Sub cmdSpisakPosiljke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpisakPosiljke.Click
        KreirajSpisakPosiljke()
    End Sub

    Private Sub cmdDCV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDCV.Click
        KreirajDCV()
    End Sub

    Private Sub cmdNapomena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNapomena.Click
        PrikaziNapomenu()
    End Sub

    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click
        PrenesiNaimenovanje(1)
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        KopirajNaimenovanje(1)
    End Sub

    Private Sub cmdCopyN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyN1.Click
        KopirajNaimenovanje(_PrvoNaimenovanjeBIS)
    End Sub

    Private Sub cmdPasteN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteN1.Click
        PrenesiNaimenovanje(_PrvoNaimenovanjeBIS)
    End Sub

    Private Sub cmdCopyN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyN2.Click
        KopirajNaimenovanje(_PrvoNaimenovanjeBIS + 1)
    End Sub

    Private Sub cmdPasteN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteN2.Click
        PrenesiNaimenovanje(_PrvoNaimenovanjeBIS + 1)
    End Sub

    Private Sub cmdCopyN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyN3.Click
        KopirajNaimenovanje(_PrvoNaimenovanjeBIS + 2)
    End Sub

    Private Sub cmdPasteN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteN3.Click
        PrenesiNaimenovanje(_PrvoNaimenovanjeBIS + 2)
    End Sub

    Private Sub frmJCI_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' The form is removed from the open-documents list under its Tag, and the timer is stopped
        ' and disposed, before the declaration reference is released.
        _Shared.ObrisiFormuIzListeOtvornihDokumenata(CStr(Me.Tag))
        _timerSnimanje.Stop()
        _timerSnimanje.Dispose()
        _JCI = Nothing
    End Sub


#Region "Insert-Delete"

    Private Sub cmdBrisiSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiSP.Click
        ObrisiSpisakPosiljke()
    End Sub
    Private Sub ObrisiSpisakPosiljke()
        ' Declining the prompt leaves the sub before the timer is touched. Otherwise the timer is
        ' stopped for the deletion, and Finally restarts it even when the deletion fails.
        If MessageBox.Show("Da li ste sigurni da želite da obrišete spisak pošiljke?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim user As New clsSpisakPosiljkeUser
        Try
            _timerSnimanje.Stop()
            ' The returned value replaces Izmena. On a failure both Izmena and SpisakPosiljke keep
            ' their old values, so the boxes stay locked.
            _JCI.Izmena = user.ObrisiSpisakPosiljke(_JCI.BrojDokumenta, _JCI.Izmena)
            _JCI.SpisakPosiljke = False
            PodesiZaSpisakPosiljke()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _timerSnimanje.Start()
        End Try
    End Sub

    Private Sub cmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        ' Insert and delete take 0-based positions: 0 is the main-page item, and the BIS slots are
        ' _PrvoNaimenovanjeBIS - 1, +0 and +1. Copy and paste use 1-based numbers instead.
        DodajNaimenovanje(0)
    End Sub

    Private Sub cmdInsertN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertN1.Click
        DodajNaimenovanje(_PrvoNaimenovanjeBIS - 1)
    End Sub

    Private Sub cmdInsertN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertN2.Click
        DodajNaimenovanje(_PrvoNaimenovanjeBIS)
    End Sub

    Private Sub cmdInsertN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertN3.Click
        DodajNaimenovanje(_PrvoNaimenovanjeBIS + 1)
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        ObrisiNaimenovanje(0)
    End Sub
    Private Sub cmdDelN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelN1.Click
        ObrisiNaimenovanje(_PrvoNaimenovanjeBIS - 1)
    End Sub
    Private Sub cmdDelN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelN2.Click
        ObrisiNaimenovanje(_PrvoNaimenovanjeBIS)
    End Sub
    Private Sub cmdDelN3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelN3.Click
        ObrisiNaimenovanje(_PrvoNaimenovanjeBIS + 1)
    End Sub

#End Region

    Private Sub cmdNaimenovanja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNaimenovanja.Click
        PrikaziIzborNaimenovanja()
    End Sub

    Private Sub frmJCI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Escape closes the form and so goes through the save prompt in frmJCI_Closing; P
            ' prints only when held with Ctrl.
            Case Keys.Escape
                Me.Close()
            Case Keys.P
                If e.Control Then
                    StampajDokument()
                End If
        End Select
    End Sub

#Region " Barkod "
    Private Sub cmdBarcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBarcode.Click
        StampajBarkod()
    End Sub


#End Region


End Class
