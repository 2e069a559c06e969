Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2.SharedModule

Public Class frmKorisnici
    '************************************
    '*  Modul za rukovanje Korisnicima.*
    '************************************
    Inherits System.Windows.Forms.Form
    Private _objDSKorisnici As DSKorisnik
    Friend WithEvents KolonaID As Logistic.Controls.DataGridNoControlColumn
    'Ime i prezime
    Friend WithEvents KolonaIme As Logistic.Controls.DataGridNoControlColumn
    Private Stil As DataGridTableStyle

#Region " Inicijalizacija forme. Podešavanje grid-a i inicijalno popunjavanje. "
    '**************************************************************************
    '*   Ovaj region sadrži sve što se tiče podešavanja prikaza.
    '*   Odnosi se na funkcije za inicijalno podešavanje na početku 
    '* učitavanja, podešavanje prikaza grid-a za korisnike, inicijalno 
    '* popunjavanje itd.
    '**************************************************************************

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Prvo inicijalizujemo Grid
        Inicijalizacija()

    End Sub

    'Inicijalizacija forme (Podataka, potrebnog)
    Private Sub Inicijalizacija()
        ' I podešavanje Grida 
        PodesiGrid()
        ' Pa učitavanje Korisnika
        UcitajKorisnike()
        ' Pa učitavanje uloga
        PopuniListuUloga()
        ' I na kraju Inicijalizacija polja iz izabranog korisnika
        PopuniPodatke()
    End Sub

    Private Sub PodesiGrid()
        '********************************************************************
        '*   Kreira i podešava Grid (Stil) 
        '********************************************************************

        ' Prvo kreiramo stil
        Stil = New DataGridTableStyle
        Me.KolonaID = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaIme = New Logistic.Controls.DataGridNoControlColumn

        ' Podešavamo željeni izgled
        PodesiStilGrida(Stil)
        Stil.HeaderFont = Me.dtgKorisnik.HeaderFont

        'Postavljamo ID kolonu 
        KolonaID.HeaderText = "ID"
        KolonaID.MappingName = "KorisnikID"
        KolonaID.NullText = ""
        KolonaID.Width = 100
        KolonaID.Alignment = HorizontalAlignment.Center
        'Ispisujemo Ime i Prezime
        KolonaIme.Format = ""
        KolonaIme.HeaderText = "Ime i prezime"
        KolonaIme.MappingName = "ImePrezime"
        KolonaIme.NullText = ""
        KolonaIme.Width = Me.dtgKorisnik.Width - KolonaID.Width - 18
        KolonaIme.Alignment = HorizontalAlignment.Left
        'Dodajemo sve kolone u stil grida
        Stil.GridColumnStyles.Add(KolonaID)
        Stil.GridColumnStyles.Add(KolonaIme)

        Stil.MappingName = "vKorisnik"
        ' Podešavamo DataGrid za prikazivanje tabele "vKorisnik"
        Me.dtgKorisnik.TableStyles.Add(Stil)

    End Sub


    Private Sub SnimiKorisnika()
        '****************************************************
        '*   Direktno snimanje Korisnika u bazu podataka.   *
        '****************************************************
        ' Prvo proveravamo lozinke
        If txtPass.Text.Trim <> txtPassPotvrda.Text.Trim Then
            MessageBox.Show("Lozinka mora biti ista u oba polja (Lozinka i potvrda lozinke)!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Definišemo objekte
        Dim bizsKorisnik As New clsKorisnikUser
        Dim objKorisnik As New clsKorisnik
        With objKorisnik
            .Ime = txtIme.Text.Trim
            .Prezime = txtPrezime.Text.Trim
            .KorisnikID = txtJMBG.Text.Trim
            .KorisnickoIme = txtUserName.Text.Trim
            .Lozinka = txtPass.Text.Trim
            .Uloga = UlogaZaIndex(cboUloga.SelectedIndex)
            ' Dodato da se i organizaciona jedinica koristi
            .OrgJedID = UlogovanaOrgJed.OrgJedID
            .BrojAgenta = txtBrojAgenta.Text.Trim
            .PristupniKod = txtPristupniKod.Text.Trim
            .SNSertifikat = txtSNSertifikat.Text.Trim
        End With

        Try
            bizsKorisnik.SnimiKorisnika(objKorisnik)

            'Ponovo podešavamo zapis u pregled (Grid)
            PodesiZaPregled()
            MessageBox.Show("Snimanje uspešno!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UcitajKorisnike()
        '*********************************************
        '*   Učitava Korisnike u DataGrid.           *
        '*********************************************
        Dim bizsKorisnik As New clsKorisnikUser

        'Uzimamo podatke o Korisniku
        Try
            _objDSKorisnici = bizsKorisnik.UcitajKorisnike()
            'Prikazujemo ih u gridu
            dtgKorisnik.DataSource = _objDSKorisnici.vKorisnik
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region " Rukovanje korisnicima."
    '*****************************
    '*   Dodavanje, izmena.      *
    '*****************************
    Private Sub OtkljucajPolja()
        '************************************************************
        '*   Otključavamo polja, koja se mogu menjati i popunjavati 
        '*   Otključava polja tako da se mogu koristiti.
        '************************************************************

        txtIme.ReadOnly = False
        txtPrezime.ReadOnly = False
        txtJMBG.ReadOnly = False
        txtUserName.ReadOnly = False
        txtPass.ReadOnly = False
        txtPassPotvrda.ReadOnly = False
        txtBrojAgenta.ReadOnly = False
        txtPristupniKod.ReadOnly = False
        txtSNSertifikat.ReadOnly = False
        cboUloga.Enabled = True
    End Sub

    Private Sub PobrisiPolja()
        txtIme.Text = ""
        txtPrezime.Text = ""
        txtJMBG.Text = ""
        txtUserName.Text = ""
        txtPass.Text = ""
        txtPassPotvrda.Text = ""
        txtBrojAgenta.Text = ""
        txtPristupniKod.Text = ""
        txtSNSertifikat.Text = ""
        ' Ne diramo druga polja jer ih ne popunjavamo prilikom unosa novog Korisnika
    End Sub

    Private Sub ZakljucajPolja()
        '************************************************************
        '*    Zaključava sva polja za unos
        '*     za razliku od OtkljucajPolja zaključava polja iz 
        '* situacija kada se radi o dodavanju ili izmenama
        '************************************************************
        txtIme.ReadOnly = True
        txtPrezime.ReadOnly = True
        txtJMBG.ReadOnly = True
        txtUserName.ReadOnly = True
        txtPass.ReadOnly = True
        txtPassPotvrda.ReadOnly = True
        txtBrojAgenta.ReadOnly = True
        txtPristupniKod.ReadOnly = True
        txtSNSertifikat.ReadOnly = True
        cboUloga.Enabled = False
    End Sub

    Private Sub ZakljucajGrid()
        ' Zaključavamo grid da se ne bi mogli desiti nikakvi neželjeni događaji
        Me.dtgKorisnik.Enabled = False
        Me.txtSifraFilter.Enabled = False
        Me.txtNazivFilter.Enabled = False
    End Sub

    Private Sub OtkljucajGrid()
        ' Otključavamo grid kada je nov zapis dodat i izmene snimljene
        Me.dtgKorisnik.Enabled = True
        Me.txtSifraFilter.Enabled = True
        Me.txtNazivFilter.Enabled = True
    End Sub

    Private Sub DodajNovogKorisnika()
        '****************************************************
        '*   Priprema formu za dodavanje novog Korisnika.   *
        '****************************************************
        Try
            'Zaključavamo Grid i otključavamo polja za unos
            ZakljucajGrid()
            OtkljucajPolja()
            PobrisiPolja()

            'Deaktiviramo odgovarajuće dugmiće
            cmdIzmeni.Enabled = False
            cmdSnimi.Enabled = True

            ' Fokusiramo šifru jer predstavlja sifru i čime počinje unos
            Me.txtJMBG.Focus()
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

    Private Sub IzmeniKorisnika()
        '************************************************
        '*   Priprema formu za izmenu Korisnika         *
        '*   Zaključavaju se svi podaci koji ne treba   *
        '*   menjati (jer su ključevi)                  *
        '************************************************
        Dim red As Integer
        red = Me.dtgKorisnik.CurrentRowIndex
        'Proveravamo da nije prazan grid
        If red = -1 Then
            MessageBox.Show("Morate odabrati korisnika za kojeg menjate podatke!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            'Zaključavamo grid i otključavamo polja
            ZakljucajGrid()
            OtkljucajPolja()
            'Deaktiviramo odgovarajuće dugmiće
            cmdNovi.Enabled = False
            cmdSnimi.Enabled = True
            Me.txtJMBG.Focus()
            ' Zaključavamo JMBG da ne bi promenili šifru već postojećeg korisnika jer je to ključ
            Me.txtJMBG.ReadOnly = True
        Catch exp As Exception
            MessageBox.Show(exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try
    End Sub

#End Region

#Region " Podešavanje forme za pregled, popuna, filtriranje itd."
    Private Sub PodesiZaPregled()
        '*************************************************************
        '*   Postavlja stanje dugmića za pregled na odgovarajuće
        '*************************************************************
        ' Prvo osvežavamo sadržaje, tako da novi unosi iskaču, na kraji gird-a
        'Ponovo učitavanje Korisnika (Zbog novog unosa)
        UcitajKorisnike()
        'Nakon osvežavanja, kako ima pomeranja reda, moramo postaviti fokus nazad na prvi unos
        Me.dtgKorisnik.CurrentRowIndex = 0
        ' Pa onda popunjavanje polja, sa novim (osvežene) podacima
        PopuniPodatke()

        Try
            ZakljucajPolja()
            OtkljucajGrid()

            ' Fokusiramo pre podešavanje prikaza dugmića jer nakon čuvanja izglasava se FOCUS na sledećem od snimi buttona
            'a ako FOCUS vrati na prvi (u gridu) onda nema nikakvih problema sa prosleđivanjem komande (Enter - recimo) na
            'dugme za snimanje, menjanje ili dodavanje novog
            Me.txtSifraFilter.Focus()

            'Deaktiviramo odgovarajuće dugmiće
            cmdSnimi.Enabled = False
            cmdNovi.Enabled = True
            cmdIzmeni.Enabled = True
            cmdIzmeni.Pushed = False
            cmdNovi.Pushed = False

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End Try

    End Sub

    Private Sub PopuniListuUloga()
        ' Ovo predstavlja inicijalno popunjavanje  upravo još na početku, po učitavanju forme

        Me.cboUloga.Items.Clear()

        Me.cboUloga.Items.Add("Administrator")
        Me.cboUloga.Items.Add("Korisnik")
        Me.cboUloga.Items.Add("Napredni korisnik")
        Me.cboUloga.Items.Add("Ne radi")

    End Sub
    Private Sub PopuniPodatke()
        '*********************************************************************
        '*   Popunjava potrebne informacije u ostatku forme iz grida
        '*   to jest sa prezimenom za datog Korisnika.
        '*********************************************************************
        ' Ovo predstavlja popunjavanje ostatka forme sa podacima koji su iz Tabele. 
        Dim red As Integer
        red = Me.dtgKorisnik.CurrentRowIndex
        If red = -1 Then Exit Sub

        'Korisnik
        Me.txtIme.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("Ime")
        Me.txtPrezime.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("Prezime")
        Me.txtJMBG.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("KorisnikID")
        Me.txtUserName.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("KorisnickoIme")
        Me.txtPass.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("Lozinka")
        Me.txtPassPotvrda.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("Lozinka")
        Me.txtBrojAgenta.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("BrojAgenta")
        Me.txtPristupniKod.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("PristupniKod")
        Me.txtSNSertifikat.Text = _objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("SNSertifikat")
        'Uloga - redosled uloga u bazi se razlikuje od redosleda stavki u kombo box-u,
        'pa vrednost prevodimo u indeks preko IndexZaUlogu.
        Me.cboUloga.SelectedIndex = IndexZaUlogu(_objDSKorisnici.vKorisnik.DefaultView.Item(red).Item("Uloga"))

    End Sub

    Private Function IndexZaUlogu(ByVal uloga As Integer) As Integer
        Dim _index As Integer
        Select Case uloga
            Case 0 'Administrator
                _index = 0
            Case 1 'Korisnik
                _index = 1
            Case 2 'Ne radi
                _index = 3
            Case 3 'Napredni Korisnik
                _index = 2
            Case Else
                _index = -1
        End Select

        Return _index
    End Function

    Private Function UlogaZaIndex(ByVal ndx As Integer) As Integer
        Dim _uloga As Integer
        Select Case ndx
            Case 0 'Administrator
                _uloga = 0
            Case 1 'Korisnik
                _uloga = 1
            Case 2 'Napredni Korisnik
                _uloga = 3
            Case 3 'Ne radi
                _uloga = 2
            Case Else
                _uloga = -1
        End Select

        Return _uloga
    End Function

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifraFilter.KeyDown, txtNazivFilter.KeyDown
        '********************************************************************
        '*   Upravlja funkcionalnostima strelica (gore, dole) za kretanje 
        '*   po gridu.
        '********************************************************************
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    If dtgKorisnik.CurrentRowIndex <> 0 Then
                        dtgKorisnik.CurrentRowIndex -= 1
                    End If
                Catch
                End Try

                If Not sender.Focused Then sender.focus()

            Case Keys.Down
                Try
                    e.Handled = True
                    If Not dtgKorisnik.CurrentRowIndex = _objDSKorisnici.vKorisnik.DefaultView.Count - 1 Then
                        dtgKorisnik.CurrentRowIndex += 1
                    End If
                Catch
                End Try

                If Not sender.Focused Then sender.focus()

            Case Keys.PageUp
                If dtgKorisnik.CurrentRowIndex - dtgKorisnik.VisibleRowCount < 0 Then
                    dtgKorisnik.CurrentRowIndex = 0
                Else
                    dtgKorisnik.CurrentRowIndex = dtgKorisnik.CurrentRowIndex - dtgKorisnik.VisibleRowCount + 1
                End If
                If Not sender.Focused Then sender.focus()

            Case Keys.PageDown
                If dtgKorisnik.CurrentRowIndex + dtgKorisnik.VisibleRowCount > _objDSKorisnici.vKorisnik.DefaultView.Count Then
                    dtgKorisnik.CurrentRowIndex = _objDSKorisnici.vKorisnik.DefaultView.Count - 1
                Else
                    dtgKorisnik.CurrentRowIndex = dtgKorisnik.CurrentRowIndex + dtgKorisnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()

            Case Keys.Enter

        End Select

    End Sub

    Private _CiscenjePolja As Boolean

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifraFilter.TextChanged, txtNazivFilter.TextChanged
        '******************************************
        '*   Filtrira dalje podatke u prikazu.   *
        '******************************************

        If _CiscenjePolja Then Exit Sub

        '-----------ZA FILTER Korisnika-----------------
        'Kada se traži "liči" na tekst koristimo format
        'sa tekstom unutar apostrofa, npr.
        'Like '" & Sifra & "*'
        Select Case sender.Name
            Case Me.txtSifraFilter.Name
                _objDSKorisnici.vKorisnik.DefaultView.RowFilter = "KorisnikID LIKE '" & SharedModule._Shared.EscapeLike(Me.txtSifraFilter.Text.Trim) & "*'"
            Case Me.txtNazivFilter.Name
                _objDSKorisnici.vKorisnik.DefaultView.RowFilter = "Ime LIKE '" & SharedModule._Shared.EscapeLike(Me.txtNazivFilter.Text.Trim) & "*'"
        End Select

    End Sub

    Private Sub PodesiPoljaFilter()
        '********************************************************
        '*   Podešava pozicije polja za filtriranje podataka   *
        '********************************************************
        Me.txtSifraFilter.Left = 2
        Me.txtSifraFilter.Width = KolonaID.Width

        Me.txtNazivFilter.Left = txtSifraFilter.Left + txtSifraFilter.Width + 2
        Me.txtNazivFilter.Width = KolonaIme.Width

    End Sub

    Private Sub txtNazivFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifraFilter.Enter, txtNazivFilter.Enter
        '******************************************************************
        '*   Čisti polje za filtriranje iz drugog polja (ne koriste se)   *
        '******************************************************************

        _CiscenjePolja = True
        Select Case sender.Name
            Case Me.txtSifraFilter.Name
                Me.txtNazivFilter.Text = ""
            Case Me.txtNazivFilter.Name
                Me.txtSifraFilter.Text = ""
        End Select
        _CiscenjePolja = False
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaID.WidthChanged, KolonaIme.WidthChanged
        '***********************************************************
        '*   Potrebna reakcija na promenu širine kolona u Gridu.   *
        '***********************************************************
        'Za sada odmah podešava osobine polja za filtriranje
        PodesiPoljaFilter()
    End Sub

#End Region

#Region " Hendlovanje događaja na formi."
    '***********************************
    '*    Događaji za potrebe forme.   *
    '***********************************

    Private Sub frmAdresar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '***************************************
        '*  Hendlovanje funkcijskih tastera.   *
        '***************************************
        Select Case e.KeyCode

            Case Keys.F2
                If Not cmdNovi.Pushed Then
                    'Prvo se prikazuje kako je pritisnut dugmić odnosno u tom stanju je
                    cmdNovi.Pushed = True
                    DodajNovogKorisnika()
                Else
                    'Onda je u stanju čekanja da odradimo dodavalje.
                    PodesiZaPregled()
                End If

            Case Keys.F4
                If Not cmdIzmeni.Pushed Then
                    cmdIzmeni.Pushed = True
                    IzmeniKorisnika()
                Else
                    PodesiZaPregled()
                End If

            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    Private Sub cmdIzmeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        '********************************************
        '*  Kontroliše akcije na dugmiću za izmene.   *
        '********************************************
        If cmdIzmeni.Pushed Then
            IzmeniKorisnika()
        Else
            PodesiZaPregled()
        End If
    End Sub

    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        '*********************************************
        '*   Kontroliše akcije na dugmetu za nove.   *
        '*********************************************
        If cmdNovi.Pushed Then
            DodajNovogKorisnika()
        Else
            PodesiZaPregled()
        End If
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        '*********************************************
        '*   Kontroliše akcije na dugmetu za snimi.   *
        '*********************************************
        SnimiKorisnika()
    End Sub

    Private Sub dtgKorisnik_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgKorisnik.CurrentCellChanged
        '*******************************************************************
        '*   Kada se promeni vrsta fokusa u Grid-u, osvežavaju se podaci
        '* u ostatku forme.
        '*******************************************************************
        PopuniPodatke()
    End Sub

#End Region

End Class
