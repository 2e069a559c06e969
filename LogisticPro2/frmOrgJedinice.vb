' Maintains organizational units in a grid with a detail panel. After the grid is styled and
' loaded, selecting a row copies its fields into the text boxes, and all row reads go through the
' table's DefaultView. The pushed state of the cmdNovi and cmdIzmeni buttons (set by a click or by
' F2/F4) picks the mode: it unlocks the fields, disables the grid and decides whether a save
' inserts or updates. After a successful save, PodesiZaPregled reloads the data and returns to
' browse mode. The two filter boxes replace the view's RowFilter with a prefix match and sit above
' their matching columns.
Imports Logistic.Controls.DataGridEx
Imports Logistic.Controls.TextBoxEx
Imports Logistic.Biznis

Public Class frmOrgJedinice

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Call Inicijalizacija()
    End Sub

#End Region

    '*** Inicijalizacija forme ***
    Friend WithEvents KolonaSifra As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaNaziv As Logistic.Controls.DataGridNoControlColumn
    ''' <summary>
    ''' Holds the loaded dataset. Binding, row reads, filtering and key navigation all use its
    ''' OrgJed DefaultView, and each reload replaces it.
    ''' </summary>
    Private _objDSOrgJed As Logistic.General.DSOrgJed
    Private Stil As DataGridTableStyle

    ''' <summary>
    ''' The grid is styled first. The data must be loaded before PopuniPodatke, because that method
    ''' reads _objDSOrgJed.
    ''' </summary>
    Private Sub Inicijalizacija()
        Call PodesiGrid()
        Call UcitajOrgJedinice()
        Call PopuniPodatke()
    End Sub

    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn

        Call _Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgOrgJedinice.HeaderFont

        With KolonaSifra
            .HeaderText = "Šifra"
            .MappingName = "OrgJedID"
            .NullText = ""
            .Width = 100
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaNaziv
            .Format = ""
            .HeaderText = "Naziv"
            .MappingName = "Naziv"
            .NullText = ""
            .Width = 415
            .Alignment = HorizontalAlignment.Left
        End With

        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        ' The DataGrid applies a table style only when its MappingName matches the bound table's
        ' name, just as each column's MappingName must match a column name.
        Stil.MappingName = "OrgJed"
        dtgOrgJedinice.TableStyles.Add(Stil)
    End Sub

    ''' <summary>
    ''' The mode comes from the buttons' Pushed flags, with cmdNovi checked first. If neither flag
    ''' is set, it returns without saving or showing a message. If the insert or update throws, the
    ''' error is shown and the form stays in edit mode with the typed values intact.
    ''' </summary>
    Private Sub SnimiOrgJedinice()
        Dim objOrgJedUser As New Logistic.User.clsOrgJedUser
        Dim objOrgJed As New Logistic.General.clsOrgJed

        With objOrgJed
            .Naziv = txtNazivOJ.Text.Trim
            .OrgJedID = txtSifraOJ.Text.Trim
            .Mesto = txtMestoOJ.Text.Trim
            .OJNAPID = txtOJNAPID.Text.Trim
            .IsCurrent = Me.chkLokalna.Checked
        End With

        Try
            If cmdNovi.Pushed Then
                objOrgJedUser.InsertOrgJed(objOrgJed)
            ElseIf cmdIzmeni.Pushed Then
                objOrgJedUser.AzurirajOrgJed(objOrgJed)
            Else
                Exit Sub
            End If
            Call PodesiZaPregled()

            MessageBox.Show("Snimanje uspešno!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exi As Exception
            MessageBox.Show(exi.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the freshly loaded table, so the user sees the stored rows after each
    ''' save.
    ''' </summary>
    Private Sub UcitajOrgJedinice()
        Dim objOrgJedUser As New Logistic.User.clsOrgJedUser
        _objDSOrgJed = objOrgJedUser.UcitajOrgJedinice()
        dtgOrgJedinice.DataSource = _objDSOrgJed.OrgJed
    End Sub

    Private Sub OtkljucajPolja()
        txtNazivOJ.ReadOnly = False
        txtSifraOJ.ReadOnly = False
        txtMestoOJ.ReadOnly = False
        txtOJNAPID.ReadOnly = False
    End Sub

    Private Sub PobrisiPolja()
        txtNazivOJ.Text = ""
        txtSifraOJ.Text = ""
        txtMestoOJ.Text = ""
        txtOJNAPID.Text = ""
    End Sub

    Private Sub ZakljucajPolja()
        txtNazivOJ.ReadOnly = True
        txtSifraOJ.ReadOnly = True
        txtMestoOJ.ReadOnly = True
        txtOJNAPID.ReadOnly = True
    End Sub

    Private Sub ZakljucajGrid()
        dtgOrgJedinice.Enabled = False
        txtSifraFilter.Enabled = False
        txtNazivFilter.Enabled = False
    End Sub

    Private Sub OtkljucajGrid()
        dtgOrgJedinice.Enabled = True
        txtSifraFilter.Enabled = True
        txtNazivFilter.Enabled = True
    End Sub

    ''' <summary>
    ''' Disabling cmdIzmeni keeps the form from being in new and edit mode at the same time.
    ''' </summary>
    Private Sub DodajNovogKomintenta()
        Call ZakljucajGrid()
        Call OtkljucajPolja()
        Call PobrisiPolja()

        cmdIzmeni.Enabled = False
        cmdSnimi.Enabled = True
        txtNazivOJ.Focus()
    End Sub

    ''' <summary>
    ''' No row selected gives CurrentRowIndex -1. Otherwise the fields keep the values PopuniPodatke
    ''' loaded, and disabling the grid stops a row change from overwriting them while they are
    ''' edited.
    ''' </summary>
    Private Sub IzmeniKomintenta()
        Dim CurrentRow As Integer = dtgOrgJedinice.CurrentRowIndex

        If CurrentRow = -1 Then
            MessageBox.Show("Morate odabrati organizacionu jedinicu za koju menjate podatke!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            Call ZakljucajGrid()
            Call OtkljucajPolja()

            cmdNovi.Enabled = False
            cmdSnimi.Enabled = True
            txtNazivOJ.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns to browse mode after a save or a cancel: it reloads, selects the first row,
    ''' refreshes the fields, locks them and clears both Pushed flags.
    ''' </summary>
    Private Sub PodesiZaPregled()
        Call UcitajOrgJedinice()
        dtgOrgJedinice.CurrentRowIndex = 0
        Call PopuniPodatke()
        Call ZakljucajPolja()
        Call OtkljucajGrid()
        txtSifraFilter.Focus()

        cmdSnimi.Enabled = False
        cmdNovi.Enabled = True
        cmdIzmeni.Enabled = True
        cmdIzmeni.Pushed = False
        cmdNovi.Pushed = False
    End Sub

    ''' <summary>
    ''' Reads through DefaultView, so the row index matches the filtered and sorted order the grid
    ''' shows, not the raw table order.
    ''' </summary>
    Private Sub PopuniPodatke()
        Dim CurrentRow As Integer = dtgOrgJedinice.CurrentRowIndex

        If CurrentRow = -1 Then
            Exit Sub
        Else
            txtNazivOJ.Text = _objDSOrgJed.OrgJed.DefaultView.Item(CurrentRow).Item("Naziv")
            txtSifraOJ.Text = _objDSOrgJed.OrgJed.DefaultView.Item(CurrentRow).Item("OrgJedID")
            txtMestoOJ.Text = _objDSOrgJed.OrgJed.DefaultView.Item(CurrentRow).Item("Mesto")
            txtOJNAPID.Text = _objDSOrgJed.OrgJed.DefaultView.Item(CurrentRow).Item("OJNAPID")
            chkLokalna.Checked = _objDSOrgJed.OrgJed.DefaultView.Item(CurrentRow).Item("IsCurrent")
        End If

    End Sub

    ''' <summary>
    ''' Only an empty OJNAPID box can get a GUID, so an existing value must be removed by hand
    ''' first. Setting Text works even while the box is read-only, but the value is stored only by a
    ''' later save.
    ''' </summary>
    Private Sub GenerisiGUID()
        If Not String.IsNullOrEmpty(txtOJNAPID.Text.Trim) Then
            MessageBox.Show("Prvo morate da obrišete postojeći GUID!", "UPZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            If MessageBox.Show("Da li ste sigurni da želite da generišete novi GUID?", "POTVRDI", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                txtOJNAPID.Text = Guid.NewGuid.ToString.ToUpper
            End If
        End If
    End Sub

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifraFilter.KeyDown, txtNazivFilter.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Up stops at the first row and Down stops at the last row of the filtered
                    ' view.
                    If dtgOrgJedinice.CurrentRowIndex <> 0 Then dtgOrgJedinice.CurrentRowIndex -= 1
                Catch
                End Try

                ' Keeps focus in the filter box, so the user can keep typing and navigating after
                ' the grid's current row changes.
                If Not sender.Focused Then sender.focus()

            Case Keys.Down
                Try
                    e.Handled = True
                    If Not dtgOrgJedinice.CurrentRowIndex = _objDSOrgJed.OrgJed.DefaultView.Count - 1 Then dtgOrgJedinice.CurrentRowIndex += 1
                Catch
                End Try

                If Not sender.Focused Then sender.focus()

            Case Keys.PageUp
                ' With 10 visible rows, PageUp from row 30 goes to 30 - 9 = 21, and from row 5 it
                ' goes to row 0.
                If (dtgOrgJedinice.CurrentRowIndex - dtgOrgJedinice.VisibleRowCount) < 0 Then
                    dtgOrgJedinice.CurrentRowIndex = 0
                Else
                    dtgOrgJedinice.CurrentRowIndex -= dtgOrgJedinice.VisibleRowCount - 1
                End If

                If Not sender.Focused Then sender.focus()

            Case Keys.PageDown
                ' With 25 rows and 10 visible, PageDown from row 10 gives 10 + 9 = 19, while from
                ' row 18 it stops at the last row, 24.
                If (dtgOrgJedinice.CurrentRowIndex + dtgOrgJedinice.VisibleRowCount) > _objDSOrgJed.OrgJed.DefaultView.Count Then
                    dtgOrgJedinice.CurrentRowIndex = _objDSOrgJed.OrgJed.DefaultView.Count - 1
                Else
                    dtgOrgJedinice.CurrentRowIndex += dtgOrgJedinice.VisibleRowCount - 1
                End If

                If Not sender.Focused Then sender.focus()

            Case Keys.Enter
        End Select
    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifraFilter.TextChanged, txtNazivFilter.TextChanged
        ' Skipped while the enter handler clears the other filter box, so that clearing does not
        ' rewrite the RowFilter.
        If _CiscenjePolja Then Exit Sub

        Select Case sender.Name
            Case txtSifraFilter.Name
                ' Each change replaces the whole RowFilter, so only one column filters at a time.
                ' For example, typing "AB" in the name box gives "Naziv LIKE 'AB*'". The text is
                ' passed through EscapeLike before it goes into the expression.
                _objDSOrgJed.OrgJed.DefaultView.RowFilter = "Sifra LIKE '" & SharedModule._Shared.EscapeLike(txtSifraFilter.Text.Trim) & "*'"

            Case txtNazivFilter.Name
                _objDSOrgJed.OrgJed.DefaultView.RowFilter = "Naziv LIKE '" & SharedModule._Shared.EscapeLike(txtNazivFilter.Text.Trim) & "*'"
        End Select
    End Sub

    ''' <summary>
    ''' Lines the filter boxes up with the columns. With the default widths, the code box spans 2 to
    ''' 102 and the name box starts at 104 with width 415.
    ''' </summary>
    Private Sub PodesiPoljaFilter()
        'Šifra
        txtSifraFilter.Left = 2
        txtSifraFilter.Width = KolonaSifra.Width
        'Naziv
        txtNazivFilter.Left = txtSifraFilter.Left + txtSifraFilter.Width + 2
        txtNazivFilter.Width = KolonaNaziv.Width
    End Sub

    ''' <summary>
    ''' Set only while one filter box's text is cleared on entering the other. The existing
    ''' RowFilter therefore stays in force until the user types in the entered box.
    ''' </summary>
    Dim _CiscenjePolja As Boolean
    Private Sub txtNazivFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazivFilter.Enter, txtSifraFilter.Enter
        _CiscenjePolja = True
        Select Case sender.Name
            Case txtSifraFilter.Name
                txtNazivFilter.Text = ""
            Case txtNazivFilter.Name
                txtSifraFilter.Text = ""
        End Select
        _CiscenjePolja = False
    End Sub

#Region " Pozivanje Procedura "

    ''' <summary>
    ''' The columns are assigned to WithEvents fields before their widths are set, so this handler
    ''' is already wired when PodesiGrid assigns the widths.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaSifra.WidthChanged, KolonaNaziv.WidthChanged
        Call PodesiPoljaFilter()
    End Sub

    Private Sub frmAdresar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                ' The keyboard toggles Pushed itself and then does what the matching button click
                ' would do. Pressing the key a second time cancels back to browse mode.
                If Not cmdNovi.Pushed Then
                    cmdNovi.Pushed = True
                    Call DodajNovogKomintenta()
                Else
                    Call PodesiZaPregled()
                End If
            Case Keys.F4
                If Not cmdIzmeni.Pushed Then
                    cmdIzmeni.Pushed = True
                    Call IzmeniKomintenta()
                Else
                    Call PodesiZaPregled()
                End If
            Case Keys.Escape
                Call Me.Close()
        End Select
    End Sub

    Private Sub cmdIzmeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        ' By the time Click runs, the button's Pushed flag already holds its new state. Pushed
        ' means enter the mode, and unpushed means cancel it.
        If cmdIzmeni.Pushed Then
            Call IzmeniKomintenta()
        Else
            Call PodesiZaPregled()
        End If
    End Sub

    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        If cmdNovi.Pushed Then
            Call DodajNovogKomintenta()
        Else
            Call PodesiZaPregled()
        End If
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        Call SnimiOrgJedinice()
    End Sub

    Private Sub cmdGUID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGUID.Click
        Call GenerisiGUID()
    End Sub

    ''' <summary>
    ''' Fires on row changes from the mouse, the filter-box keys, and the reset to row 0 in
    ''' PodesiZaPregled.
    ''' </summary>
    Private Sub dtgOrgJedinice_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgOrgJedinice.CurrentCellChanged
        Call PopuniPodatke()
    End Sub

#End Region

End Class
