''' <summary>
''' Shows the internal catalogue (group, tariff mark, naming, trade name) in a grid where the user
''' can filter, add, edit, delete and pick a row. Construction builds the grid column styles and
''' then loads the dataset; its DefaultView is shared by the grid, the filter boxes, the navigation
''' keys and the add, edit and delete methods, and each save or delete reloads it. The selected row
''' is copied into _TarifnaOznaka, _Naimenovanje and _TrgNaziv, which callers read through the
''' properties once DialogResult is OK. When UnosAutomatski is set and a trade name is present,
''' activation opens a prefilled new-entry dialog once. The filter text boxes sit above the grid
''' columns and are realigned whenever a column width changes.
''' </summary>
Public Class frmInterniSifarnik

#Region " Windows forma & generisani kod "

    ''' <summary>
    ''' InitializeComponent must run before Inicijalizacija, because PodesiGrid reads the grid's
    ''' HeaderFont and Width and PodesiFilter moves the designer's text boxes.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Inicijalizacija()

    End Sub

#End Region

#Region " Deklaracije "

    'Stil dgGrid-a
    Private Stil As DataGridTableStyle
    ''' <summary>
    ''' The columns are declared WithEvents so that Kolona_WidthChanged can realign the filter boxes
    ''' when any column is resized.
    ''' </summary>
    Private WithEvents KolonaOznaka As Logistic.Controls.DataGridNoControlColumn
    Private WithEvents KolonaNaimenovanje As Logistic.Controls.DataGridNoControlColumn
    Private WithEvents KolonaTrgNaziv As Logistic.Controls.DataGridNoControlColumn
    Private WithEvents KolonaGrupa As Logistic.Controls.DataGridNoControlColumn

    'obj Dataseta - Ovako sam uradio da bih mogao da radim filter :)
    Dim objDSSifarnik As Logistic.General.DSInterniSifarnik

    ''' <summary>
    ''' Set only while txtNaimenovanje_Enter clears the sibling filter boxes, so
    ''' txtFilter_TextChanged ignores those Clear calls and does not replace the row filter.
    ''' </summary>
    Private _Ciscenje As Boolean = False

    ''' <summary>
    ''' These hold the current grid row as shown through the properties, and they are reset to empty
    ''' strings when no row is current.
    ''' </summary>
    Private _TrgNaziv As String = ""
    Private _Naimenovanje As String = ""
    ''' <summary>
    ''' Unlike the two fields above, this one has no initializer, so it stays Nothing until a row is
    ''' read.
    ''' </summary>
    Private _TarifnaOznaka As String
    ''' <summary>
    ''' A one-shot flag: frmInterniSifarnik_Activated tests it, and UnesiNoviAutomatski clears it.
    ''' </summary>
    Private _UnosAutomatski As Boolean

#End Region

#Region " Properties "
    Public Property TarifnaOznaka() As String
        Get
            Return _TarifnaOznaka
        End Get
        Set(ByVal Value As String)
            _TarifnaOznaka = Value
        End Set
    End Property

    Public Property TrgNaziv() As String
        Get
            Return _TrgNaziv
        End Get
        Set(ByVal Value As String)
            _TrgNaziv = Value
        End Set
    End Property

    Public Property Naimenovanje() As String
        Get
            Return _Naimenovanje
        End Get
        Set(ByVal Value As String)
            _Naimenovanje = Value
        End Set
    End Property

    'Property da bi se znalo da li je u pitanju unos automatska forma
    Public Property UnosAutomatski() As Boolean
        Get
            Return _UnosAutomatski
        End Get
        Set(ByVal Value As Boolean)
            _UnosAutomatski = Value
        End Set
    End Property
#End Region

#Region " Inicijalizacija "

    ''' <summary>
    ''' Styles are added before data is bound so that the style, mapped to "InterniSifarnikRoba",
    ''' matches the table when DataSource is set.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
        UcitajPodatke()
    End Sub

    Private Sub PodesiGrid()
        'Kreiram novi stil
        Stil = New DataGridTableStyle()
        KolonaOznaka = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaimenovanje = New Logistic.Controls.DataGridNoControlColumn
        KolonaTrgNaziv = New Logistic.Controls.DataGridNoControlColumn
        KolonaGrupa = New Logistic.Controls.DataGridNoControlColumn

        'Podesavam stil
        _Shared.PodesiStilGrida(Stil)

        'Podesavam header font
        Stil.HeaderFont = dtgInterniSifarnik.HeaderFont

        'Kolona GRUPA
        KolonaGrupa.HeaderText = "Grupa"
        ' Each MappingName must equal a column name in the InterniSifarnikRoba table, or the
        ' column is not shown.
        KolonaGrupa.MappingName = "Grupa"
        KolonaGrupa.NullText = ""
        KolonaGrupa.Width = 180
        KolonaGrupa.Alignment = HorizontalAlignment.Left

        'Kolona oznaka
        KolonaOznaka.HeaderText = "T.Oznaka"
        KolonaOznaka.MappingName = "TarifnaOznaka"
        KolonaOznaka.NullText = ""
        KolonaOznaka.Width = 95
        KolonaOznaka.Alignment = HorizontalAlignment.Left

        'Kolona trgovackiNaziv
        KolonaTrgNaziv.HeaderText = "Trg.naziv"
        KolonaTrgNaziv.MappingName = "TrgovackiNaziv"
        KolonaTrgNaziv.NullText = ""
        ' This width is replaced further down by the width the grid has left over; for example, a
        ' grid 600 wide gives 600 - 18 - 180 - 95 - 150 = 157.
        KolonaTrgNaziv.Width = 50
        KolonaTrgNaziv.Alignment = HorizontalAlignment.Left

        'Kolona naimenovanje
        KolonaNaimenovanje.HeaderText = "Naimenovanje"
        KolonaNaimenovanje.MappingName = "Naimenovanje"
        KolonaNaimenovanje.NullText = ""
        KolonaNaimenovanje.Width = 150
        KolonaNaimenovanje.Alignment = HorizontalAlignment.Left

        'Kolona trgovackiNaziv
        KolonaTrgNaziv.Width = dtgInterniSifarnik.Width - 18 - KolonaGrupa.Width - KolonaOznaka.Width - _
        KolonaNaimenovanje.Width

        ' The order of the columns added here is their display order, and it matches the
        ' left-to-right order PodesiFilter gives the filter boxes.
        Stil.GridColumnStyles.Add(KolonaGrupa)
        Stil.GridColumnStyles.Add(KolonaOznaka)
        Stil.GridColumnStyles.Add(KolonaNaimenovanje)  'Ovaj mora pre trgovačkog naziva, zbog automatskog!
        Stil.GridColumnStyles.Add(KolonaTrgNaziv)

        ' The style applies only because this name equals the table name behind the DefaultView
        ' that UcitajPodatke binds.
        Stil.MappingName = "InterniSifarnikRoba"
        dtgInterniSifarnik.TableStyles.Add(Stil)

    End Sub

#End Region

#Region " Private - funkcije & subrutine "

    ''' <summary>
    ''' Each call fetches a new dataset and binds its DefaultView, so a RowFilter set on the
    ''' previous view does not carry over, while the filter boxes keep their text.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim objUser As New Logistic.User.clsInterniSifarnikUser
        Try
            objDSSifarnik = objUser.UcitajInterniSifarnik
            dtgInterniSifarnik.DataSource = objDSSifarnik.InterniSifarnikRoba.DefaultView

            'Namesta da se inicijalno selektuje prvi red sa vrednostima TO, Naimenovanje ...

            Dim intRow As Integer = dtgInterniSifarnik.CurrentRowIndex

            ' An empty table leaves CurrentRowIndex at -1, and the fields then keep whatever
            ' values they held before.
            If intRow = -1 Then
                Exit Sub
            End If

            ' Reads the first current row into the fields, so a caller that accepts without moving
            ' the selection still receives a row.
            _TarifnaOznaka = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TarifnaOznaka")
            _Naimenovanje = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("Naimenovanje")
            _TrgNaziv = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TrgovackiNaziv")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a new entry by passing 0 as the fourth argument, where IzmeniInterniSifarnik passes
    ''' the row's ISID.
    ''' </summary>
    Private Sub UnesiNovi()
        'Forma za unos novog zapisa
        Dim frmNovi As New frmInterniSifarnikNovi

        ' Nothing is saved unless the dialog returns OK; Cancel leaves the data untouched.
        If frmNovi.ShowDialog = DialogResult.OK Then

            'Pozivam funkciju za snimanje
            Dim objInterniSifarnikUser As New Logistic.User.clsInterniSifarnikUser

            Try
                objInterniSifarnikUser.SnimiInterniSifarnik( _
                CType(frmNovi.txtTarifnaOznaka.Text.Trim, String), _
                CType(frmNovi.txtNaimenovanje.Text.Trim, String), _
                CType(frmNovi.txtTrgNaziv.Text.Trim, String), _
                0, CType(frmNovi.txtGrupa.Text.Trim, String))

                'Ucitavam podatke
                UcitajPodatke()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Prefills the dialog from the mirrored selection fields and leaves the group box empty for
    ''' the user to fill.
    ''' </summary>
    Private Sub UnesiNoviAutomatski()

        'Forma za unos novog zapisa
        Dim frmNovi As New frmInterniSifarnikNovi

        'Podesavam vrijednosti
        frmNovi.txtTarifnaOznaka.Text = _TarifnaOznaka
        frmNovi.txtNaimenovanje.Text = _Naimenovanje
        frmNovi.txtTrgNaziv.Text = _TrgNaziv

        'Ponovo postavljam na false
        _UnosAutomatski = False

        ' The flag was cleared just above, before ShowDialog, because closing the dialog activates
        ' this form again and Activated would otherwise open the dialog a second time.
        If frmNovi.ShowDialog = DialogResult.OK Then

            'Pozivam funkciju za snimanje
            Dim objInterniSifarnikUser As New Logistic.User.clsInterniSifarnikUser

            Try
                objInterniSifarnikUser.SnimiInterniSifarnik( _
                CType(frmNovi.txtTarifnaOznaka.Text.Trim, String), _
                CType(frmNovi.txtNaimenovanje.Text.Trim, String), _
                CType(frmNovi.txtTrgNaziv.Text.Trim, String), _
                0, CType(frmNovi.txtGrupa.Text.Trim, String))

                'Ucitavam podatke
                UcitajPodatke()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub IzmeniInterniSifarnik()
        ' intRow indexes the DefaultView, which is what the grid is bound to, so after filtering
        ' it still points to the row shown.
        Dim intRow As Integer = dtgInterniSifarnik.CurrentRowIndex

        'provjeravam da li je oznacen red
        If intRow = -1 Then
            MessageBox.Show("Morate označiti stavku koju želite da menjate!", _
            "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Forma za unos novog zapisa
        Dim frmNovi As New frmInterniSifarnikNovi

        'Podesavam vrijednosti
        frmNovi.txtTarifnaOznaka.Text = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TarifnaOznaka")
        ' The dialog is prefilled from the selected row, including Grupa, which the automatic path
        ' does not fill.
        frmNovi.txtNaimenovanje.Text = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("Naimenovanje")
        frmNovi.txtTrgNaziv.Text = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TrgovackiNaziv")
        frmNovi.txtGrupa.Text = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("Grupa")

        If frmNovi.ShowDialog = DialogResult.OK Then

            'Pozivam funkciju za snimanje
            Dim objInterniSifarnikUser As New Logistic.User.clsInterniSifarnikUser

            Try
                ' The ISID is read with the row index taken before the dialog opened; the view is
                ' not reloaded until after this save.
                objInterniSifarnikUser.SnimiInterniSifarnik( _
                CType(frmNovi.txtTarifnaOznaka.Text.Trim, String), _
                CType(frmNovi.txtNaimenovanje.Text.Trim, String), _
                CType(frmNovi.txtTrgNaziv.Text.Trim, String), _
                CType(objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("ISID"), Integer), _
                CType(frmNovi.txtGrupa.Text.Trim, String))

                'Ucitavam podatke
                UcitajPodatke()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub ObrisiInterniSifarnik()
        ' Deletion runs without asking for confirmation, identifies the record by its ISID, and
        ' then reloads the list.
        Dim intRow As Integer = dtgInterniSifarnik.CurrentRowIndex

        'provjeravam da li je oznacen red
        If intRow = -1 Then
            MessageBox.Show("Morate označiti stavku koju želite da obrišete!", _
            "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim objInterniSifarnikUser As New Logistic.User.clsInterniSifarnikUser

        Try
            'Prosljedjujem samo oznaku
            objInterniSifarnikUser.ObrisiInterniSifarnik(CType(objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("ISID"), Integer))

            'Ucitavam podatke
            UcitajPodatke()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Filteri "

    ''' <summary>
    ''' Lets the user move the grid selection from inside a filter box while typing. e.Handled stops
    ''' the text box from acting on the arrow keys itself.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTarifnaOznaka.KeyDown, txtNaimenovanje.KeyDown, txtTrgNaziv.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' At row 0, Up leaves the selection where it is.
                    If dtgInterniSifarnik.CurrentRowIndex <> 0 Then
                        dtgInterniSifarnik.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
                ' The filter box is given focus back so that typing continues there.
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' At the last row of the filtered view, Down does nothing.
                    If dtgInterniSifarnik.CurrentRowIndex <> objDSSifarnik.InterniSifarnikRoba.DefaultView.Count - 1 Then
                        dtgInterniSifarnik.CurrentRowIndex += 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' For example, with current row 5 and 10 visible rows the selection goes to row 0;
                ' from row 25 it moves back 9, to row 16.
                If (dtgInterniSifarnik.CurrentRowIndex - dtgInterniSifarnik.VisibleRowCount) < 0 Then
                    dtgInterniSifarnik.CurrentRowIndex = 0
                Else
                    dtgInterniSifarnik.CurrentRowIndex -= dtgInterniSifarnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' Without a loaded dataset there is no count to clamp against, so the key is
                ' ignored.
                If objDSSifarnik Is Nothing Then Exit Select
                ' For example, with 30 rows and 10 visible, row 25 jumps to 29 (the last row),
                ' while row 5 moves forward 9, to row 14.
                If (dtgInterniSifarnik.CurrentRowIndex + dtgInterniSifarnik.VisibleRowCount) > objDSSifarnik.InterniSifarnikRoba.DefaultView.Count Then
                    dtgInterniSifarnik.CurrentRowIndex = objDSSifarnik.InterniSifarnikRoba.DefaultView.Count - 1
                Else
                    dtgInterniSifarnik.CurrentRowIndex += dtgInterniSifarnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Enter
                ' Setting DialogResult closes the modal form, and the caller then reads the
                ' selected row through the properties.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                ' Closing a modal form this way returns DialogResult.Cancel to the caller.
                Me.Close()
            Case Keys.F11
                ' F11 and F12 change the form's opacity in steps of 0.01, within the range 0 to 1.
                If Me.Opacity > 0 Then Me.Opacity = Me.Opacity - 0.01
            Case Keys.F12
                If Me.Opacity < 1 Then Me.Opacity = Me.Opacity + 0.01
        End Select
    End Sub

    ''' <summary>
    ''' Filters by prefix on the column of the box that changed, together with a prefix match on
    ''' txtGrupaFilter. For example, "ab" in txtNaimenovanje with group "X" gives "Naimenovanje LIKE
    ''' 'ab*' AND Grupa LIKE 'X*'". Each text is passed through EscapeLike before it goes into the
    ''' expression.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarifnaOznaka.TextChanged, txtNaimenovanje.TextChanged, txtTrgNaziv.TextChanged
        ' txtGrupaFilter is not in this Handles list, so a change to the group box takes effect
        ' only at the next change in one of the three boxes.
        If _Ciscenje = True OrElse objDSSifarnik Is Nothing Then Exit Sub

        Select Case sender.Name
            Case txtNaimenovanje.Name
                objDSSifarnik.InterniSifarnikRoba.DefaultView.RowFilter = "Naimenovanje LIKE '" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text.Trim) & "*'" & " AND Grupa LIKE '" & SharedModule._Shared.EscapeLike(txtGrupaFilter.Text.Trim) & "*'"

            Case txtTrgNaziv.Name
                objDSSifarnik.InterniSifarnikRoba.DefaultView.RowFilter = "TrgovackiNaziv LIKE '" & SharedModule._Shared.EscapeLike(txtTrgNaziv.Text.Trim) & "*'" & " AND Grupa LIKE '" & SharedModule._Shared.EscapeLike(txtGrupaFilter.Text.Trim) & "*'"

            Case txtTarifnaOznaka.Name
                objDSSifarnik.InterniSifarnikRoba.DefaultView.RowFilter = "TarifnaOznaka LIKE '" & SharedModule._Shared.EscapeLike(txtTarifnaOznaka.Text.Trim) & "*'" & " AND Grupa LIKE '" & SharedModule._Shared.EscapeLike(txtGrupaFilter.Text.Trim) & "*'"


        End Select
    End Sub

#End Region

#Region " Command Click "

    Private Sub cmdNovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        'Pozivam funkciju za unos novog
        UnesiNovi()
    End Sub
    'NAMJERNO NEMA EXIT FORME, zbog kontinualnog unosa ako se izabere OK!!!


    Private Sub cmdIzbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        ' Accepts the current selection; the fields already hold it through CurrentCellChanged.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        'Pozivam funkciju za brisanje
        ObrisiInterniSifarnik()
    End Sub

    Private Sub cmdIzmeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        'Pozivam funkciju za izmenu
        IzmeniInterniSifarnik()
    End Sub

    ''' <summary>
    ''' Only one column filter is active at a time, so entering a box clears the other two. The
    ''' previous RowFilter stays in force until the user types in the newly entered box.
    ''' </summary>
    Private Sub txtNaimenovanje_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaimenovanje.Enter, txtTrgNaziv.Enter, txtTarifnaOznaka.Enter
        _Ciscenje = True

        Select Case sender.Name
            Case txtNaimenovanje.Name
                txtTrgNaziv.Clear()
                txtTarifnaOznaka.Clear()
            Case txtTrgNaziv.Name
                txtNaimenovanje.Clear()
                txtTarifnaOznaka.Clear()
            Case txtTarifnaOznaka.Name
                txtNaimenovanje.Clear()
                txtTrgNaziv.Clear()
        End Select

        _Ciscenje = False
    End Sub

#End Region

#Region "KolonaWidthChanged"

    ''' <summary>
    ''' Lines the filter boxes up over the columns, starting at x = 2 with a 1-pixel gap between
    ''' them; with the default widths that gives Grupa at 2, Oznaka at 183, Naimenovanje at 279 and
    ''' TrgNaziv at 430.
    ''' </summary>
    Private Sub PodesiFilter()
        'Filter GRUPE
        txtGrupaFilter.Left = 2
        txtGrupaFilter.Width = KolonaGrupa.Width

        'Filter Oznake
        txtTarifnaOznaka.Left = txtGrupaFilter.Left + txtGrupaFilter.Width + 1
        txtTarifnaOznaka.Width = KolonaOznaka.Width

        'Filter Naimenovanje
        txtNaimenovanje.Left = txtTarifnaOznaka.Left + txtTarifnaOznaka.Width + 1
        txtNaimenovanje.Width = KolonaNaimenovanje.Width

        'Filter trgovackog naziva
        txtTrgNaziv.Left = txtNaimenovanje.Left + txtNaimenovanje.Width + 1
        txtTrgNaziv.Width = KolonaTrgNaziv.Width
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles KolonaTrgNaziv.WidthChanged, KolonaNaimenovanje.WidthChanged, KolonaOznaka.WidthChanged, KolonaGrupa.WidthChanged
        ' Any column resize realigns all four boxes, because each box's position depends on the
        ' widths of the boxes to its left.
        PodesiFilter()
    End Sub

#End Region

#Region "dtgChildSelectionChanged"

    Private Sub dtgInterniSifarnik_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgInterniSifarnik.CurrentCellChanged
        ' Keeps the mirrored fields in step with the grid, so Enter, cmdIzbor and the automatic
        ' entry path all see the current row.
        Dim intRow As Integer = dtgInterniSifarnik.CurrentRowIndex
        If intRow = -1 Then
            _Naimenovanje = ""
            _TrgNaziv = ""
            _TarifnaOznaka = ""
            Exit Sub
        End If
        ' Indexing goes through the DefaultView, so after filtering these values come from the row
        ' that is shown.
        _TarifnaOznaka = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TarifnaOznaka")
        _Naimenovanje = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("Naimenovanje")
        _TrgNaziv = objDSSifarnik.InterniSifarnikRoba.DefaultView(intRow)("TrgovackiNaziv")
    End Sub

#End Region

#Region " Form_Activated "

    ''' <summary>
    ''' Activated fires on every activation; the automatic entry runs only while the flag is set and
    ''' a non-blank trade name is present.
    ''' </summary>
    Private Sub frmInterniSifarnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'Pozivam automatsko dodavanje
        If _UnosAutomatski And Not (_TrgNaziv.Trim = "") Then
            UnesiNoviAutomatski()
        End If
    End Sub

#End Region

#Region " DataGrid ItemActivated "

    Private Sub dtgInterniSifarnik_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgInterniSifarnik.ItemActivated
        ' Activating a grid item accepts it the same way cmdIzbor does.
        Me.DialogResult = DialogResult.OK
    End Sub

#End Region

#Region " Keydown na Prozoru "

    Private Sub frmInterniSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Form-level shortcuts: F7 adds, F4 edits, Enter accepts and Escape returns Cancel.
        Select Case e.KeyCode
            Case Keys.F7
                UnesiNovi()
            Case Keys.F4
                IzmeniInterniSifarnik()
            Case Keys.Enter
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

#End Region

End Class
