' An address-book form for business partners that loads the partner table into a grid and filters
' it by a PIB or name prefix. It shows the selected row in text boxes that are read-only in view
' mode, and lets the user add or edit a partner, then save or delete it through the Logistic.User
' classes. On load, Inicijalizacija builds the grid style and PodesiZaPregled loads the data,
' selects the first row, fills the fields and locks them. F2 or F4 (or the toggle buttons) switch
' into edit mode, and pressing again or saving returns to view mode. _IzabraniID carries the
' selected KomintentID from selection to save, and _CiscenjePolja stops filtering while code
' clears filter boxes.
Imports Logistic.General
Imports Logistic.User

Public Class frmAdresar
    'Privatne promenljive
    Private _TebelaKomintenti As DataTable
    ''' <summary>
    ''' KomintentID of the row shown in the text boxes; it is set to 0 by DodajNovogKomintenta and
    ''' is sent as KomintentID when saving.
    ''' </summary>
    Private _IzabraniID As Integer
    Private _UnosNovog As Boolean
    ''' <summary>
    ''' True when the form is opened to pick a partner; in view mode it decides whether cmdIzbor is
    ''' enabled, and that in turn makes Enter choose rather than save.
    ''' </summary>
    Private _IzborZaObrazac As Boolean
    'Pravi objekte
    Private Stil As DataGridTableStyle
    ''' <summary>
    ''' Declared WithEvents so Kolona_WidthChanged can realign the filter boxes whenever a column
    ''' width changes.
    ''' </summary>
    Friend WithEvents KolonaPIB As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaNaziv As Logistic.Controls.DataGridNoControlColumn
    'Definisi promenjive
    Private _CiscenjePolja As Boolean
    'Opsti
    Public Property IzborZaObrazac() As Boolean
        Get
            Return _IzborZaObrazac
        End Get
        Set(ByVal Value As Boolean)
            _IzborZaObrazac = Value
            ' The setter enables the button at once; PodesiZaPregled re-applies the flag and the
            ' edit modes disable the button, so Enter saves while editing.
            cmdIzbor.Enabled = _IzborZaObrazac
        End Set
    End Property
    Private Sub Inicijalizacija()
        'Podesi grid
        PodesiGrid()
    End Sub
    ''' <summary>
    ''' The style only applies if its MappingName equals the name of the bound table, so "Komintent"
    ''' must match the table returned in Sifarnici.Adresar.
    ''' </summary>
    Private Sub PodesiGrid()
        'Inicijalizacija bitnih objekata
        Stil = New DataGridTableStyle
        KolonaPIB = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn
        'Podesi stil
        _Shared.PodesiStilGrida(Stil)
        'Ovo mora zbog HeaderFont
        Stil.HeaderFont = dtgAdresar.HeaderFont
        '=======================KOLONA PIB=====================================================
        'Tekst u header-u
        KolonaPIB.HeaderText = "PIB"
        'Mapiranje kolone (doticna kolona u tabelu)
        KolonaPIB.MappingName = "PIB"
        'Prazni string
        KolonaPIB.NullText = ""
        'Sirina kolone
        KolonaPIB.Width = 100
        KolonaPIB.Alignment = HorizontalAlignment.Center
        '=======================KOLONA Naziv=====================================================
        KolonaNaziv.Format = ""
        'Tekst u header-u
        KolonaNaziv.HeaderText = "Naziv"
        'Mapiranje kolone (doticna kolona u tabelu)
        KolonaNaziv.MappingName = "Naziv"
        'Prazni string
        KolonaNaziv.NullText = ""
        'Sirina kolone
        KolonaNaziv.Width = 415
        KolonaNaziv.Alignment = HorizontalAlignment.Left
        'Dodaje kolone u stil grida
        Stil.GridColumnStyles.Add(KolonaNaziv)
        Stil.GridColumnStyles.Add(KolonaPIB)

        'Mapira stil grida i tabele iz konekcije
        Stil.MappingName = "Komintent"
        'Dodaje stil grida u grid
        dtgAdresar.TableStyles.Add(Stil)
    End Sub
    ''' <summary>
    ''' Copies the trimmed text of every field into a clsKomintent together with _IzabraniID, which
    ''' is 0 after DodajNovogKomintenta and the selected row's ID after IzmeniKomintenta.
    ''' </summary>
    Private Sub SnimiKomintenta()
        'Inicijalizacija objekata
        Dim KomintentUser As New Logistic.User.clsKomintentUser
        'Ovaj se salje u sloj podataka i sadrzi izmenjene podatke za snimanje u bazu
        Dim DTKomintent As New clsKomintent
        With DTKomintent
            .Naziv = txtNaziv.Text.Trim
            .Adresa = txtAdresa.Text.Trim
            .PostBroj = txtPostBroj.Text.Trim
            .Mesto = txtMesto.Text.Trim
            .Telefon = txtTelefon.Text.Trim
            .Email = txtEmail.Text.Trim
            .PIB = txtPIB.Text.Trim
            .Kontakt = txtKontakt.Text.Trim
            .KomintentID = _IzabraniID
            .Zemlja = txtZemlja.Text.Trim
        End With
        ' On success PodesiZaPregled reloads the whole table from the database, so the saved row
        ' appears and the first row becomes current. On an exception the form stays in edit mode
        ' with the typed values intact.
        Try
            'Snima podatke u bazu
            KomintentUser.SnimiKomintenta(DTKomintent)
            'Podesava formu
            PodesiZaPregled()
            'Prikazuje poruku
            MessageBox.Show("Snimanje uspešno!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exc As Exception
            'Prikazuje korisniku poruku o gresci
            MessageBox.Show(exc.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the shared Adresar dataset with a freshly filled one, so the shared copy is
    ''' refreshed as well as this form's grid.
    ''' </summary>
    Private Sub UcitajKomintente()
        'Definisi i napuni objekat
        Dim SifarnikUser As New Logistic.User.clsSifarnikUser
        _Shared.Sifarnici.Adresar = SifarnikUser.PopuniAdresar()
        'Nova tabela nema filter, pa se i polja filtera ciste
        _CiscenjePolja = True
        txtPIBFilter.Text = ""
        txtNazivFilter.Text = ""
        _CiscenjePolja = False
        'Dohvatim tabelu
        _TebelaKomintenti = _Shared.Sifarnici.Adresar.Komintent
        'Mapira bazu sa gridom
        dtgAdresar.DataSource = _TebelaKomintenti
    End Sub
    ''' <summary>
    ''' CurrentRowIndex indexes the filtered DefaultView, so the name, the ID and the row to delete
    ''' are all read from the view with that same index.
    ''' </summary>
    Private Sub BrisiKomintenta()
        'proveravam da li je nesto selektovano
        If Not dtgAdresar.CurrentRowIndex <> -1 Then
            MessageBox.Show("Morate izabrati komintenta koga želite da obrišete!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim KomintentUser As New Logistic.User.clsKomintentUser
        'Ovo je pitanje
        Dim s As String = "Da li ste sigurni da želite da obrišete komintenta "
        'Dodavanje vrednosti
        s = s + _TebelaKomintenti.DefaultView(dtgAdresar.CurrentRowIndex).Item("Naziv")
        ' The question shows the partner's name from the view before the user confirms.
        s = s & "?"
        If MessageBox.Show(s, "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
            DialogResult.Yes Then
            ' The row is deleted from the view first and from the database second. AcceptChanges
            ' commits the removal only after the database call returns.
            Try
                'Postavlja cursor na cekanje
                Me.Cursor = Cursors.WaitCursor
                Dim KomintentID As Integer
                'nalazim ID
                KomintentID = CInt(_TebelaKomintenti.DefaultView(dtgAdresar.CurrentRowIndex).Item("KomintentID"))
                'brisem iz DataView-a
                _TebelaKomintenti.DefaultView.Delete(dtgAdresar.CurrentRowIndex)
                'brisem iz baze
                KomintentUser.ObrisiKomintenta(KomintentID)
                'apdejtujem izmene u tabelu (DataTabele)
                _TebelaKomintenti.AcceptChanges()
                'Prikazuje poruku korisniku
                MessageBox.Show("Komintent uspešno obrisan!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch e As Exception
                ' Restores the row removed from the view when the database delete or anything
                ' before it throws; this also undoes any other pending changes in the table.
                _TebelaKomintenti.RejectChanges()
                'Prikazuje poruku korisniku
                MessageBox.Show(e.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                'Restautira se cursor
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub
    Private Sub OtkljucajPolja()
        'Funkcija unlock-uje kontrole vezane za tabelu
        txtNaziv.ReadOnly = False
        txtAdresa.ReadOnly = False
        txtPostBroj.ReadOnly = False
        txtMesto.ReadOnly = False
        txtTelefon.ReadOnly = False
        txtEmail.ReadOnly = False
        txtKontakt.ReadOnly = False
        txtPIB.ReadOnly = False
        txtZemlja.ReadOnly = False
    End Sub
    Private Sub PobrisiPolja()
        'Brise sadrzaj kontrola
        txtNaziv.Text = ""
        txtAdresa.Text = ""
        txtPostBroj.Text = ""
        txtMesto.Text = ""
        txtTelefon.Text = ""
        txtEmail.Text = ""
        txtKontakt.Text = ""
        txtPIB.Text = ""
        txtZemlja.Text = ""
    End Sub
    Private Sub ZakljucajPolja()
        'Funkcija lock-uje polja
        txtNaziv.ReadOnly = True
        txtAdresa.ReadOnly = True
        txtPostBroj.ReadOnly = True
        txtMesto.ReadOnly = True
        txtTelefon.ReadOnly = True
        txtEmail.ReadOnly = True
        txtKontakt.ReadOnly = True
        txtPIB.ReadOnly = True
        txtZemlja.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Disabling the grid and filters while editing keeps the selection fixed, so PopuniPodatke
    ''' cannot overwrite typed values or _IzabraniID.
    ''' </summary>
    Private Sub ZakljucajGrid()
        dtgAdresar.Enabled = False
        txtPIBFilter.Enabled = False
        txtNazivFilter.Enabled = False
    End Sub
    Private Sub OtkljucajGrid()
        dtgAdresar.Enabled = True
        txtPIBFilter.Enabled = True
        txtNazivFilter.Enabled = True
    End Sub
    ''' <summary>
    ''' Enters edit mode for a new partner, with ID 0 and empty, editable fields. cmdNovi stays
    ''' enabled so it can be toggled back to view mode.
    ''' </summary>
    Private Sub DodajNovogKomintenta()
        _IzabraniID = 0
        'Menja vrednosti objekata
        ZakljucajGrid()
        OtkljucajPolja()
        PobrisiPolja()
        'Podesava button-ove
        cmdIzmeni.Enabled = False
        cmdBrisi.Enabled = False
        cmdStampaj.Enabled = False
        cmdIzbor.Enabled = False
        cmdSnimi.Enabled = True
        'Podesava statusnu liniju
        lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Enter) Snimi    (Esc) Izlaz"
        txtNaziv.Focus()
    End Sub
    ''' <summary>
    ''' Enters edit mode for the current row, keeping its field values and _IzabraniID; it refuses
    ''' when the filtered view is empty or nothing is selected. cmdIzmeni stays enabled so it can be
    ''' toggled off.
    ''' </summary>
    Private Sub IzmeniKomintenta()
        'Izbor komintenta za izmenu
        If _TebelaKomintenti.DefaultView.Count = 0 Or dtgAdresar.CurrentRowIndex = -1 Then
            MessageBox.Show("Morate odabrati komintenta za koga menjate podatke!", _
            "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'Menja vrednosti objekata
        ZakljucajGrid()
        OtkljucajPolja()
        'Podesava button-ove
        cmdNovi.Enabled = False
        cmdBrisi.Enabled = False
        cmdStampaj.Enabled = False
        cmdIzbor.Enabled = False
        cmdSnimi.Enabled = True
        'Podesava statusnu liniju
        lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Enter) Snimi    (Esc) Izlaz"
        txtNaziv.Focus()
    End Sub
    ''' <summary>
    ''' View mode, used after load, after a successful save and when an edit toggle is released. It
    ''' reloads from the database each time, which drops the filter and any unsaved edits.
    ''' </summary>
    Private Sub PodesiZaPregled()
        'ucitavaju se podaci u tabelu
        UcitajKomintente()
        'Odabira prvi slog
        dtgAdresar.CurrentRowIndex = 0
        'Ispunjavaju se polja
        PopuniPodatke()
        'Zakljucavaju kontrole za unos
        ZakljucajPolja()
        'Otkljucava se grid
        OtkljucajGrid()
        'Fokus se stavlja na filter
        txtPIBFilter.Focus()
        'Brine o komandama
        cmdSnimi.Enabled = False
        cmdBrisi.Enabled = True
        cmdStampaj.Enabled = True
        cmdIzbor.Enabled = _IzborZaObrazac
        cmdNovi.Enabled = True
        cmdIzmeni.Enabled = True
        ' Resetting Pushed means the next F2/F4 or button press enters edit mode again instead of
        ' returning to view.
        cmdIzmeni.Pushed = False
        cmdNovi.Pushed = False
        lblStatus.Text = "(F2) Novi    (F4) Izmeni    (Enter) Izbor    (Esc) Izlaz"
    End Sub
    ''' <summary>
    ''' Only sets DialogResult to OK; for a form shown modally this closes it, and the chosen
    ''' partner is the one in _IzabraniID and the fields.
    ''' </summary>
    Private Sub PrebaciPodatke()
        'Postavlja rezultat dijaloga
        Me.DialogResult = DialogResult.OK
    End Sub

    '=====================================CurrentCellchanged==================================
    Private Sub dtgAdresar_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgAdresar.CurrentCellChanged
        'Puni podatke samo ako je izabran slog
        If dtgAdresar.CurrentRowIndex <> -1 Then
            ' Keeps the detail fields in step with the grid each time the current cell moves to a
            ' row.
            PopuniPodatke()
        End If
    End Sub
    ''' <summary>
    ''' Reads the current row from DefaultView by the grid's row index, so it matches the filtered
    ''' grid. _IzabraniID is taken first because saving depends on it.
    ''' </summary>
    Private Sub PopuniPodatke()
        'Puni polja podacima izabranog komintenta
        'inicijalizacija promenjive
        Dim i As Integer
        i = dtgAdresar.CurrentRowIndex
        If i = -1 Then Exit Sub
        _IzabraniID = CInt(_TebelaKomintenti.DefaultView(i).Item("KomintentID")) 'bitno
        txtNaziv.Text = _TebelaKomintenti.DefaultView(i).Item("Naziv")
        txtAdresa.Text = _TebelaKomintenti.DefaultView(i).Item("Adresa")
        txtPostBroj.Text = _TebelaKomintenti.DefaultView(i).Item("PostBroj")
        txtMesto.Text = _TebelaKomintenti.DefaultView(i).Item("Mesto")
        ' Telefon, Email and Kontakt turn DBNull into an empty string; the other columns are
        ' assigned directly.
        txtTelefon.Text = IIf(_TebelaKomintenti.DefaultView(i).Item("Telefon") Is System.DBNull.Value, "", _TebelaKomintenti.DefaultView(i).Item("Telefon"))
        txtEmail.Text = IIf(_TebelaKomintenti.DefaultView(i).Item("Email") Is System.DBNull.Value, "", _TebelaKomintenti.DefaultView(i).Item("Email"))
        txtPIB.Text = _TebelaKomintenti.DefaultView(i).Item("PIB")
        ' The country box is filled from column "ZP", while SnimiKomintenta writes it as Zemlja.
        txtZemlja.Text = _TebelaKomintenti.DefaultView(i).Item("ZP")
        txtKontakt.Text = IIf(_TebelaKomintenti.DefaultView(i).Item("Kontakt") Is System.DBNull.Value, "", _TebelaKomintenti.DefaultView(i).Item("Kontakt"))
    End Sub

    '=====================================Filteri=============================================
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazivFilter.KeyDown, txtPIBFilter.KeyDown
        ' Lets the user move the grid selection while typing in a filter box. Focus is then put
        ' back on the box so typing can continue.
        Select Case e.KeyCode
            'U tabeli ide dole gore
            Case Keys.Up
                ' Moving past either end is guarded by the index checks, and any exception from
                ' setting CurrentRowIndex is swallowed.
                Try
                    e.Handled = True
                    If dtgAdresar.CurrentRowIndex <> 0 Then
                        dtgAdresar.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    If dtgAdresar.CurrentRowIndex <> _TebelaKomintenti.DefaultView.Count - 1 Then
                        dtgAdresar.CurrentRowIndex += 1

                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' Moves up by one row less than a page, so one row stays visible. Example: current
                ' 10 and 8 visible rows gives 10-8+1 = 3; current 5 gives 5-8 < 0, so it goes to
                ' row 0.
                If dtgAdresar.CurrentRowIndex - dtgAdresar.VisibleRowCount < 0 Then
                    dtgAdresar.CurrentRowIndex = 0
                Else
                    dtgAdresar.CurrentRowIndex = dtgAdresar.CurrentRowIndex - dtgAdresar.VisibleRowCount + 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' Example with 30 rows and 8 visible: current 25 gives 33 > 30, so it goes to the
                ' last row, 29; current 10 gives 10+8-1 = 17.
                If dtgAdresar.CurrentRowIndex + dtgAdresar.VisibleRowCount > _TebelaKomintenti.DefaultView.Count Then
                    dtgAdresar.CurrentRowIndex = _TebelaKomintenti.DefaultView.Count - 1
                Else
                    dtgAdresar.CurrentRowIndex = dtgAdresar.CurrentRowIndex + dtgAdresar.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Enter
        End Select
    End Sub
    ''' <summary>
    ''' Each box sets the whole RowFilter as a prefix match, so only one criterion applies at a
    ''' time. Example: "10" in the PIB box gives "PIB LIKE '10*'", and an empty box gives "PIB LIKE
    ''' '*'".
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazivFilter.TextChanged, txtPIBFilter.TextChanged
        'Ne filtrira dok se polja ciste
        If _CiscenjePolja Then
            Exit Sub
        End If
        Select Case sender.Name
            Case txtPIBFilter.Name
                _TebelaKomintenti.DefaultView.RowFilter = "PIB LIKE '" & SharedModule._Shared.EscapeLike(txtPIBFilter.Text.Trim) & "*'"
            Case txtNazivFilter.Name
                _TebelaKomintenti.DefaultView.RowFilter = "Naziv LIKE '" & SharedModule._Shared.EscapeLike(txtNazivFilter.Text.Trim) & "*'"
        End Select
        'Ispunja polja sa selektovanim komintentom
        PopuniPodatke()
    End Sub
    ''' <summary>
    ''' Places the boxes above their columns: with widths 415 and 100, Naziv sits at 2 with width
    ''' 415, and PIB at 2+415+2 = 419 with width 100.
    ''' </summary>
    Private Sub PodesiPoljaFilter()
        txtNazivFilter.Left = 2
        txtNazivFilter.Width = KolonaNaziv.Width
        txtPIBFilter.Left = txtNazivFilter.Left + txtNazivFilter.Width + 2
        txtPIBFilter.Width = KolonaPIB.Width
    End Sub
    ''' <summary>
    ''' Entering one filter box clears the other with the flag set, so no filter is applied for the
    ''' cleared box. The earlier filter stays in effect until the user types in the entered box.
    ''' </summary>
    Private Sub txtNazivFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazivFilter.Enter, txtPIBFilter.Enter
        _CiscenjePolja = True
        'Cisti vrednost iz ostalih polja
        Select Case sender.Name
            Case txtPIBFilter.Name
                txtNazivFilter.Text = ""
            Case txtNazivFilter.Name
                txtPIBFilter.Text = ""
        End Select
        _CiscenjePolja = False
    End Sub

    '========================================OSTALO ==========================================
    Private Sub frmAdresar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table style must exist before PodesiZaPregled binds the data.
        Inicijalizacija()
        PodesiZaPregled()
    End Sub
    ''' <summary>
    ''' Keeps the filter boxes aligned when column widths change.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaNaziv.WidthChanged, KolonaPIB.WidthChanged
        PodesiPoljaFilter()
    End Sub
    Private Sub frmAdresar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' The key sets Pushed itself to mimic pressing the toolbar toggle; a second press
            ' returns to view mode.
            Case Keys.F2
                If Not cmdNovi.Pushed Then
                    cmdNovi.Pushed = True
                    DodajNovogKomintenta()
                Else
                    PodesiZaPregled()
                End If
            Case Keys.F4
                If Not cmdIzmeni.Pushed Then
                    cmdIzmeni.Pushed = True
                    IzmeniKomintenta()
                Else
                    PodesiZaPregled()
                End If
            Case Keys.Enter
                'Ako je forma otvorena za izbor vraca podatke, inace snima
                If cmdIzbor.Enabled Then
                    PrebaciPodatke()
                ElseIf cmdSnimi.Enabled Then
                    SnimiKomintenta()
                End If
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Pushed true enters edit mode and false returns to view mode, matching F4.
    ''' </summary>
    Private Sub cmdIzmeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        If cmdIzmeni.Pushed = True Then
            IzmeniKomintenta()
        Else
            PodesiZaPregled()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle logic as cmdIzmeni_Click, matching F2.
    ''' </summary>
    Private Sub cmdNovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        If cmdNovi.Pushed = True Then
            DodajNovogKomintenta()
        Else
            PodesiZaPregled()
        End If
    End Sub
    Private Sub cmdBrisi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        BrisiKomintenta()
    End Sub
    Private Sub cmdSnimi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        SnimiKomintenta()
    End Sub
    Private Sub cmdIzbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        PrebaciPodatke()
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
    End Sub
    ''' <summary>
    ''' Activating a grid row only chooses it when the form was opened for picking.
    ''' </summary>
    Private Sub dtgAdresar_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgAdresar.ItemActivated
        'Ako je forma otvorena za izbor vraca podatke
        If cmdIzbor.Enabled Then
            PrebaciPodatke()
        End If
    End Sub
End Class
