''' <summary>
''' Loads a table of code and name rows into a DataGrid when the form is built, and lets the user
''' narrow it by typing into one of two text boxes. Each box applies a prefix LIKE filter to the
''' table's default view. While a filter box has focus, its arrow and page keys move the grid's
''' current row, so the user can browse without leaving the box. Entering one box clears the other,
''' so only one box holds text at a time. Rows whose RedniBroj is 0 show their name in bold.
''' </summary>
Public Class frmKodeksSifara

#Region " INIT SEKCIJA"
#Region " DATA GRID STIL"
    Private Stil As DataGridTableStyle
#End Region

#End Region

#Region " LOKALNE PROMENLJIVE"
    ''' <summary>
    ''' True only while one filter box is being cleared in code. The TextChanged handler then skips
    ''' refiltering, so the current RowFilter stays until the user types in the entered box.
    ''' </summary>
    Private _Ciscenje As Boolean = False
    ''' <summary>
    ''' Kept as a field because the key, filter and cell-format handlers all read this table's
    ''' DefaultView.
    ''' </summary>
    Private objDS As Logistic.General.DSKodeksSifara
#End Region

#Region " INIT SEKCIJA "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The grid style is added before the data is bound, so the grid finds the style as soon as
        ' the table arrives.
        Inicijalizacija()
    End Sub 'New

    Private Sub Inicijalizacija()
        PodesiGrid()
        UcitajPodatke()
    End Sub

    Private Sub UcitajPodatke()
        Dim objBizUser As New Logistic.User.clsSifarnikUser
        objDS = objBizUser.UcitajKodeksSifara()
        dtgSifarnik.DataSource = objDS.vKodeksSifara
    End Sub

    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        'Dodaj Kolone Stila
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn

        SharedModule._Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgSifarnik.HeaderFont
        'Podesi kolone

        KolonaSifra.HeaderText = "Šifra"
        KolonaSifra.MappingName = "Sifra"
        KolonaSifra.NullText = ""
        KolonaSifra.Width = CInt(80)
        KolonaSifra.Alignment = HorizontalAlignment.Center

        KolonaNaziv.Format = ""
        KolonaNaziv.HeaderText = "Naziv"
        KolonaNaziv.MappingName = "Vrednost"
        KolonaNaziv.NullText = ""
        ' Fills the remaining grid width. For example, a 400-pixel grid gives 400 - 80 - 18 = 302
        ' pixels.
        KolonaNaziv.Width = CInt(dtgSifarnik.Width - KolonaSifra.Width - 18)
        KolonaNaziv.Alignment = HorizontalAlignment.Left
        KolonaNaziv.AutoVisina = True

        ' dodaj kolone
        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)

        ' Must equal the bound table's name, or the grid ignores this style and shows default
        ' columns.
        Stil.MappingName = "vKodeksSifara"
        dtgSifarnik.TableStyles.Add(Stil)
    End Sub
#End Region

#Region "FILTER DO 3 PARAMETRA"

    'Upit Filter
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Up does nothing on the first row. The empty Catch swallows any failure from
                    ' moving the row, for example when the filter leaves no rows.
                    If dtgSifarnik.CurrentRowIndex <> 0 Then dtgSifarnik.CurrentRowIndex -= 1
                Catch : End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' Stops at the last row of the filtered view, not of the whole table.
                    If dtgSifarnik.CurrentRowIndex <> objDS.vKodeksSifara.DefaultView.Count - 1 Then dtgSifarnik.CurrentRowIndex += 1
                Catch : End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' Jumps back one page less one row. With current row 12 and 10 visible rows, 12 -
                ' 10 = 2 is not negative, so the row becomes 3. From row 5 it clamps to 0.
                If dtgSifarnik.CurrentRowIndex - dtgSifarnik.VisibleRowCount < 0 Then
                    dtgSifarnik.CurrentRowIndex = 0
                Else
                    dtgSifarnik.CurrentRowIndex = dtgSifarnik.CurrentRowIndex - dtgSifarnik.VisibleRowCount + 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' With 30 filtered rows, current row 25 and 10 visible rows, 35 > 30, so the row
                ' clamps to 29. From row 5 it becomes 5 + 10 - 1 = 14.
                If dtgSifarnik.CurrentRowIndex + dtgSifarnik.VisibleRowCount > objDS.vKodeksSifara.DefaultView.Count Then
                    dtgSifarnik.CurrentRowIndex = objDS.vKodeksSifara.DefaultView.Count - 1
                Else
                    dtgSifarnik.CurrentRowIndex = dtgSifarnik.CurrentRowIndex + dtgSifarnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                ' Each press changes opacity by 0.01, within the range 0 to 1.
                If Me.Opacity > 0D Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1D Then Me.Opacity += 0.01
        End Select
    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged
        If _Ciscenje = True Then Exit Sub
        ' One handler serves both boxes, so the sender's Name picks which column to filter.
        Select Case sender.Name
            Case txtSifra.Name
                ' The trimmed text is escaped for LIKE, and the trailing * turns it into a prefix
                ' match. Empty text gives "LIKE '*'".
                objDS.vKodeksSifara.DefaultView.RowFilter = "Sifra LIKE '" & SharedModule._Shared.EscapeLike(txtSifra.Text.Trim) & "*'"
            Case txtNaziv.Name
                objDS.vKodeksSifara.DefaultView.RowFilter = "Vrednost LIKE '" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
        End Select

    End Sub

    ''' <summary>
    ''' Handles the same Escape, F11 and F12 keys at form level.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0D Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1D Then Me.Opacity += 0.01
        End Select
    End Sub

    Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Enter, txtNaziv.Enter
        _Ciscenje = True
        Select Case sender.Name
            Case txtSifra.Name
                txtNaziv.Clear()
            Case txtNaziv.Name
                txtSifra.Clear()
        End Select
        _Ciscenje = False

    End Sub

    ''' <summary>
    ''' Keeps each filter box the same width as the column under it. The name box starts one pixel
    ''' right of the code box.
    ''' </summary>
    Private Sub PodesiFilter()
        ' pomeriFilter
        txtSifra.Width = KolonaSifra.Width
        txtNaziv.Left = txtSifra.Left + txtSifra.Width + 1
        txtNaziv.Width = KolonaNaziv.Width
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaNaziv.WidthChanged, _
                                                                                                 KolonaSifra.WidthChanged
        PodesiFilter()
    End Sub

#End Region

#Region " KOLONA SIFRE - SETTER "
    Friend WithEvents KolonaSifra As Logistic.Controls.DataGridNoControlColumn

#End Region

#Region " KOLONA NAZIV - SETTER "
    Friend WithEvents KolonaNaziv As Logistic.Controls.DataGridNoControlColumn

#End Region


#Region " CELLFORMAT event "


    Private Sub KolonaNaziv_SetCellFormat(ByVal sender As Object, ByVal e As Logistic.Controls.DataGridNoControlColumn.DataGridFormatCellEventArgs) Handles KolonaNaziv.SetCellFormat

        ' e.Row is a position in the filtered DefaultView, so the row read here is the one the
        ' grid shows.
        If objDS.vKodeksSifara.DefaultView(e.Row).Item("RedniBroj") = 0 Then
            e.FontStyle = FontStyle.Bold
        End If

    End Sub

#End Region

End Class
