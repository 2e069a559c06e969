' Shows the records of the Garancija table in a DataGrid so the user can add, edit, delete and
' pick one. The picked record's values are exposed through read-only properties once the form
' closes with OK. The constructor builds the column styles first, then loads the data set through
' clsGarancijaUser and binds the grid to the table's DefaultView. Above the grid, seven filter
' boxes are laid out to match the column widths, and each one rewrites DefaultView.RowFilter as a
' prefix match. Add and edit go through the frmGarancijaUnos dialog, save the whole data set, then
' AcceptChanges, or RejectChanges on error. Delete calls clsGarancijaUser directly and reloads
' everything.
Imports Logistic.Controls
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2.SharedModule._Shared

Public Class frmIzborGarancije
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The single table style, built in PodesiGrid and registered on dtgGarancije.
    ''' </summary>
    Private Stil As DataGridTableStyle
    ''' <summary>
    ''' The column styles are declared WithEvents so that their WidthChanged events can re-lay the
    ''' filter boxes above the grid.
    ''' </summary>
    Private WithEvents KolonaTipGarancije As DataGridNoControlColumn
    Private WithEvents KolonaPIB As DataGridNoControlColumn
    Private WithEvents KolonaSifraCO As DataGridNoControlColumn
    Private WithEvents KolonaBrojGarancije As DataGridNoControlColumn
    Private WithEvents KolonaGodina As DataGridNoControlColumn
    Private WithEvents KolonaOpis As DataGridNoControlColumn
    Private WithEvents KolonaSvrha As DataGridNoControlColumn

    ''' <summary>
    ''' Holds the Garancija table the grid is bound to. UcitajPodatke and ObrisiGaranciju replace it
    ''' wholesale, and each replacement rebinds the grid to the new DefaultView.
    ''' </summary>
    Private objDSGarancije As DSGarancije
    ''' <summary>
    ''' These backing fields are written only by PrebaciPodatke. If the form is closed any other
    ''' way, such as Escape, they keep their initial empty strings.
    ''' </summary>
    Private _TipGarancije As String = ""
    Private _PIB As String = ""
    Private _SifraCO As String = ""
    Private _BrojGarancije As String = ""
    Private _Godina As String = ""
    ''' <summary>
    ''' Set to True while txtBrojFilter_Enter clears the other filter boxes. Their TextChanged
    ''' events then return early instead of replacing the RowFilter.
    ''' </summary>
    Private _CiscenjePolja As Boolean
#Region " Properties "
    ''' <summary>
    ''' Read-only results for the caller, meaningful after ShowDialog has returned OK through
    ''' PrebaciPodatke.
    ''' </summary>
    Public ReadOnly Property TipGarancije() As String
        Get
            Return _TipGarancije
        End Get
    End Property
    Public ReadOnly Property PIB() As String
        Get
            Return _PIB
        End Get
    End Property

    Public ReadOnly Property SifraCO() As String
        Get
            Return _SifraCO
        End Get
    End Property
    Public ReadOnly Property BrojGarancije() As String
        Get
            Return _BrojGarancije
        End Get
    End Property
    Public ReadOnly Property Godina() As String
        Get
            Return _Godina
        End Get
    End Property
#End Region
#Region " Constructors "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Runs after InitializeComponent because PodesiGrid and UcitajPodatke use dtgGarancije,
        ' which InitializeComponent creates.
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' The table style is registered first, then the data is loaded and bound.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
        UcitajPodatke()
    End Sub
#End Region
#Region " Private Methods "
    ''' <summary>
    ''' Each column MappingName must equal a column name of the Garancija table. Stil.MappingName
    ''' must equal the table name, otherwise the DataGrid does not apply this style and shows its
    ''' own generated columns.
    ''' </summary>
    Private Sub PodesiGrid()

        Stil = New DataGridTableStyle
        KolonaTipGarancije = New DataGridNoControlColumn
        KolonaPIB = New DataGridNoControlColumn
        KolonaSifraCO = New DataGridNoControlColumn
        KolonaBrojGarancije = New DataGridNoControlColumn
        KolonaGodina = New DataGridNoControlColumn
        KolonaOpis = New DataGridNoControlColumn
        KolonaSvrha = New DataGridNoControlColumn

        PodesiStilGrida(Stil)
        ' Assigned after PodesiStilGrida, so the grid's own header font replaces any header font
        ' that call set on the style.
        Stil.HeaderFont = dtgGarancije.HeaderFont

        ' The widths set below also size the filter boxes, because PodesiPoljaFilter copies each
        ' column width to its filter box.
        KolonaTipGarancije.HeaderText = "Tip"
        KolonaTipGarancije.MappingName = "TipGarancije"
        KolonaTipGarancije.NullText = ""
        KolonaTipGarancije.Width = 50
        KolonaTipGarancije.Alignment = HorizontalAlignment.Center

        KolonaPIB.Format = ""
        KolonaPIB.HeaderText = "PIB"
        KolonaPIB.MappingName = "PIB"
        KolonaPIB.NullText = ""
        KolonaPIB.Width = 100
        KolonaPIB.Alignment = HorizontalAlignment.Left

        KolonaSifraCO.Format = ""
        KolonaSifraCO.HeaderText = "CI"
        KolonaSifraCO.MappingName = "SifraCO"
        KolonaSifraCO.NullText = ""
        KolonaSifraCO.Width = 60
        KolonaSifraCO.Alignment = HorizontalAlignment.Left

        KolonaBrojGarancije.Format = ""
        KolonaBrojGarancije.HeaderText = "Broj"
        KolonaBrojGarancije.MappingName = "BrojGarancije"
        KolonaBrojGarancije.NullText = ""
        KolonaBrojGarancije.Width = 70
        KolonaBrojGarancije.Alignment = HorizontalAlignment.Left

        KolonaGodina.Format = ""
        KolonaGodina.HeaderText = "Godina"
        KolonaGodina.MappingName = "Godina"
        KolonaGodina.NullText = ""
        KolonaGodina.Width = 50
        KolonaGodina.Alignment = HorizontalAlignment.Left

        KolonaOpis.Format = ""
        KolonaOpis.HeaderText = "Opis"
        KolonaOpis.MappingName = "Opis"
        KolonaOpis.NullText = ""
        KolonaOpis.Width = 200
        KolonaOpis.Alignment = HorizontalAlignment.Left

        KolonaSvrha.Format = ""
        KolonaSvrha.HeaderText = "Svrha"
        KolonaSvrha.MappingName = "Svrha"
        KolonaSvrha.NullText = ""
        KolonaSvrha.Width = 160
        KolonaSvrha.Alignment = HorizontalAlignment.Left

        ' The order of Add calls is the left-to-right display order. PodesiPoljaFilter lays the
        ' filter boxes out in the same order, so the two must change together.
        Stil.GridColumnStyles.Add(KolonaTipGarancije)
        Stil.GridColumnStyles.Add(KolonaPIB)
        Stil.GridColumnStyles.Add(KolonaSifraCO)
        Stil.GridColumnStyles.Add(KolonaBrojGarancije)
        Stil.GridColumnStyles.Add(KolonaGodina)
        Stil.GridColumnStyles.Add(KolonaOpis)
        Stil.GridColumnStyles.Add(KolonaSvrha)
        Stil.MappingName = "Garancija"

        dtgGarancije.TableStyles.Add(Stil)
    End Sub

    ''' <summary>
    ''' Binding to DefaultView rather than the table lets the RowFilter set by the filter boxes take
    ''' effect in the grid. If loading fails, the message is shown and objDSGarancije keeps its
    ''' previous value, which is Nothing on the first load.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim objGarancijaUser As New clsGarancijaUser
        Try
            objDSGarancije = objGarancijaUser.UcitajGaraciju()
            dtgGarancije.DataSource = objDSGarancije.Garancija.DefaultView
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the whole data set to SnimiGaranciju. There is no Try here, so a failure propagates to
    ''' the caller's Catch, which rolls back with RejectChanges.
    ''' </summary>
    Private Sub SnimiIzmene()
        Dim objGarancijaUser As New clsGarancijaUser
        objGarancijaUser.SnimiGaranciju(objDSGarancije)
    End Sub

    ''' <summary>
    ''' Opens an empty entry dialog. On OK, builds a new row from its text boxes, adds it, saves,
    ''' and accepts changes. Cancel leaves the data set untouched.
    ''' </summary>
    Private Sub UnesiNovuGaranciju()
        Dim objfrmGarancijaUnos As New frmGarancijaUnos
        Dim red As DSGarancije.GarancijaRow
        Try
            If objfrmGarancijaUnos.ShowDialog() = DialogResult.OK Then
                red = objDSGarancije.Garancija.NewGarancijaRow
                With red
                    .GarancijaID = 0
                    ' CInt throws on empty or non-numeric text. Control then jumps to the Catch
                    ' before AddGarancijaRow, so the detached row never joins the table.
                    .TipGarancije = CInt(objfrmGarancijaUnos.txtTipGarancije.Text.Trim())
                    .PIB = objfrmGarancijaUnos.txtPIB.Text.Trim
                    .SifraCO = objfrmGarancijaUnos.txtSifraCO.Text.Trim
                    .BrojGarancije = objfrmGarancijaUnos.txtBrojGarancije.Text.Trim
                    .Godina = objfrmGarancijaUnos.txtGodina.Text.Trim()
                    .Opis = objfrmGarancijaUnos.txtOpis.Text.Trim()
                    .Svrha = objfrmGarancijaUnos.txtSvrha.Text.Trim
                End With
                ' AcceptChanges runs only after SnimiGaranciju returns. The row is therefore still
                ' marked Added while it is being saved and becomes Unchanged only on success.
                objDSGarancije.Garancija.AddGarancijaRow(red)
                SnimiIzmene()
                objDSGarancije.AcceptChanges()
            End If
        Catch ex As Exception
            ' Reverts every pending change in the data set, which removes the added row or
            ' restores edited values, so the grid matches its state before the dialog.
            objDSGarancije.RejectChanges()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The dialog is disposed on every path: OK, Cancel, or an exception.
            objfrmGarancijaUnos.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' CurrentRowIndex is -1 when the grid has no current row. The index counts rows of the
    ''' DefaultView, so with a filter active, 0 is the first visible row, not the first table row.
    ''' </summary>
    Private Sub AzurirajGaranciju()
        Dim index As Integer = dtgGarancije.CurrentRowIndex
        If index = -1 Then
            MessageBox.Show("Morate označiti stavku koju želite da menjate!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim objGarancijaRed As DSGarancije.GarancijaRow
        Dim objfrmGarancijaUnos As New frmGarancijaUnos
        Try
            ' Copies the typed row into the dialog. TipGarancije is numeric in the row, so it goes
            ' through CStr for the text box.
            objGarancijaRed = CType(objDSGarancije.Garancija.DefaultView(index).Row, DSGarancije.GarancijaRow)
            objfrmGarancijaUnos.txtTipGarancije.Text = CStr(objGarancijaRed.TipGarancije)
            objfrmGarancijaUnos.txtPIB.Text = objGarancijaRed.PIB
            objfrmGarancijaUnos.txtSifraCO.Text = objGarancijaRed.SifraCO
            objfrmGarancijaUnos.txtBrojGarancije.Text = objGarancijaRed.BrojGarancije
            objfrmGarancijaUnos.txtGodina.Text = objGarancijaRed.Godina
            objfrmGarancijaUnos.txtOpis.Text = objGarancijaRed.Opis
            objfrmGarancijaUnos.txtSvrha.Text = objGarancijaRed.Svrha

            If objfrmGarancijaUnos.ShowDialog() = DialogResult.OK Then
                ' The edits go straight into the bound row, so the grid shows them at once. If
                ' saving fails, RejectChanges in the Catch restores the original values.
                With objGarancijaRed
                    .TipGarancije = CInt(objfrmGarancijaUnos.txtTipGarancije.Text.Trim())
                    .PIB = objfrmGarancijaUnos.txtPIB.Text.Trim
                    .SifraCO = objfrmGarancijaUnos.txtSifraCO.Text.Trim
                    .BrojGarancije = objfrmGarancijaUnos.txtBrojGarancije.Text.Trim
                    .Godina = objfrmGarancijaUnos.txtGodina.Text.Trim()
                    .Opis = objfrmGarancijaUnos.txtOpis.Text.Trim()
                    .Svrha = objfrmGarancijaUnos.txtSvrha.Text.Trim
                End With
                SnimiIzmene()
                objDSGarancije.AcceptChanges()
            End If
        Catch ex As Exception
            objDSGarancije.RejectChanges()
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            objfrmGarancijaUnos.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes by GarancijaID through clsGarancijaUser, bypassing the
    ''' data set. It then reloads everything. The new DefaultView starts with no RowFilter, even if
    ''' a filter box still holds text.
    ''' </summary>
    Private Sub ObrisiGaranciju()
        Dim index As Integer = dtgGarancije.CurrentRowIndex
        If index = -1 Then
            MessageBox.Show("Morate označiti stavku koju želite da obrišete!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Only No stops the delete. The message box offers just Yes and No, so any other result is
        ' Yes.
        If MessageBox.Show("Da li ste sigurni da brište garanciju broj " + objDSGarancije.Garancija.DefaultView(index).Item("BrojGarancije") + "?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Dim objGarancijaUser As New clsGarancijaUser
        Try
            ' The key is read from the view row at the same index the user confirmed.
            objGarancijaUser.ObrisiGaranciju(CType(objDSGarancije.Garancija.DefaultView(index).Item("GarancijaID"), Integer))
            objDSGarancije = objGarancijaUser.UcitajGaraciju()
            dtgGarancije.DataSource = objDSGarancije.Garancija.DefaultView
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies five columns of the current view row into the backing fields (Opis and Svrha are not
    ''' copied), then closes the form with OK. TipGarancije is numeric and is turned into text by
    ''' CType.
    ''' </summary>
    Private Sub PrebaciPodatke()
        Dim index As Integer = dtgGarancije.CurrentRowIndex
        If index = -1 Then
            MessageBox.Show("Morate označiti stavku koju birate!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        _TipGarancije = CType(objDSGarancije.Garancija.DefaultView(index).Item("TipGarancije"), String)
        _PIB = CType(objDSGarancije.Garancija.DefaultView(index).Item("PIB"), String)
        _SifraCO = CType(objDSGarancije.Garancija.DefaultView(index).Item("SifraCO"), String)
        _BrojGarancije = CType(objDSGarancije.Garancija.DefaultView(index).Item("BrojGarancije"), String)
        _Godina = CType(objDSGarancije.Garancija.DefaultView(index).Item("Godina"), String)
        ' Setting DialogResult on a form shown with ShowDialog hides it and returns OK to the
        ' caller.
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Opens frmSifarnik for the given lookup type, titled with that type's name in upper case. On
    ''' OK, writes the chosen code into the given text box and selects it so the next keystroke
    ''' replaces it.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal TipSifarnika As Integer)
        Dim objfrmSifarnik As New frmSifarnik
        objfrmSifarnik.Sifarnik = SharedModule._Shared.Sifarnici.Sifarnik.Sifarnik
        objfrmSifarnik.SifarnikTip = TipSifarnika
        objfrmSifarnik.Text = SharedModule._Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper()
        If objfrmSifarnik.ShowDialog = DialogResult.OK Then
            txtPolje.Text = objfrmSifarnik.Sifra
            txtPolje.SelectAll()
        End If
    End Sub
#End Region

#Region " ToolBar Handlers "

#Region " CommandButton Click "
    ''' <summary>
    ''' Each toolbar button calls the same method as its keyboard shortcut in
    ''' frmIzborGarancije_KeyDown.
    ''' </summary>
    Private Sub cmdNovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        UnesiNovuGaranciju()
    End Sub

    Private Sub cmdIzmeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzmeni.Click
        AzurirajGaranciju()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        ObrisiGaranciju()
    End Sub

    Private Sub cmdIzbor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzbor.Click
        PrebaciPodatke()
    End Sub

#End Region

#Region " Plovi "

#Region " frmPopis "
    ''' <summary>
    ''' F4 edits, F7 adds, F8 deletes, and Enter picks the current row. Escape closes the form with
    ''' Cancel, so the result properties keep whatever they held.
    ''' </summary>
    Private Sub frmIzborGarancije_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F4
                AzurirajGaranciju()
            Case Keys.F7
                UnesiNovuGaranciju()
            Case Keys.F8
                ObrisiGaranciju()
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
            Case Keys.F5
            Case Keys.F6

        End Select
    End Sub

#End Region

#End Region

#End Region

#Region " DataGrid "

    ''' <summary>
    ''' Lets the user navigate the grid without leaving a filter box. Up, Down, PageUp and PageDown
    ''' move CurrentRowIndex, and e.Handled keeps the text box from acting on the key itself.
    ''' </summary>
    Private Sub txtTipFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipFilter.KeyDown, txtPIBFilter.KeyDown, txtCOFilter.KeyDown, txtBrojFilter.KeyDown, txtSvrhaFilter.KeyDown, txtOpisFilter.KeyDown, txtGodinaFilter.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Stops at the first row. Any exception from setting CurrentRowIndex, for
                    ' example on an empty view, is swallowed.
                    If Not dtgGarancije.CurrentRowIndex = 0 Then dtgGarancije.CurrentRowIndex -= 1
                Catch
                End Try
                ' Puts focus back on the filter box that sent the key if it lost it, so typing
                ' continues to filter.
                If Not CType(sender, TextBoxEx).Focused Then CType(sender, TextBoxEx).Focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' Stops at the last row of the filtered view, Count - 1.
                    If Not dtgGarancije.CurrentRowIndex = objDSGarancije.Garancija.DefaultView.Count - 1 Then dtgGarancije.CurrentRowIndex += 1
                Catch
                End Try
                If Not CType(sender, TextBoxEx).Focused Then CType(sender, TextBoxEx).Focus()
            Case Keys.PageUp
                ' Jumps by VisibleRowCount - 1 rows, clamped at 0. For example, with 10 visible
                ' rows, from 25 it moves to 16, and from 5 it moves to 0.
                If dtgGarancije.CurrentRowIndex - dtgGarancije.VisibleRowCount < 0 Then
                    dtgGarancije.CurrentRowIndex = 0
                Else
                    dtgGarancije.CurrentRowIndex -= dtgGarancije.VisibleRowCount - 1
                End If
                If Not CType(sender, TextBoxEx).Focused Then CType(sender, TextBoxEx).Focus()
            Case Keys.PageDown
                ' Clamped to the last view row. For example, with 30 rows and 10 visible, from 25
                ' (25 + 10 > 30) it moves to 29, and from 15 it moves to 24.
                If dtgGarancije.CurrentRowIndex + dtgGarancije.VisibleRowCount > objDSGarancije.Garancija.DefaultView.Count Then
                    dtgGarancije.CurrentRowIndex = objDSGarancije.Garancija.DefaultView.Count - 1
                Else
                    dtgGarancije.CurrentRowIndex += dtgGarancije.VisibleRowCount - 1
                End If
                If Not CType(sender, TextBoxEx).Focused Then CType(sender, TextBoxEx).Focus()
            Case Keys.Enter
        End Select
    End Sub

    ''' <summary>
    ''' Each box replaces the whole RowFilter with a prefix match on its own column, so only one
    ''' column filters at a time. Typing 12 in txtBrojFilter gives BrojGarancije LIKE '12*', and an
    ''' empty box gives the pattern '*'. The text passes through EscapeLike before the wildcard is
    ''' appended.
    ''' </summary>
    Private Sub txtBrojFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTipFilter.TextChanged, txtBrojFilter.TextChanged, txtCOFilter.TextChanged, txtGodinaFilter.TextChanged, txtOpisFilter.TextChanged, txtPIBFilter.TextChanged, txtSvrhaFilter.TextChanged
        ' Ignores the changes caused by txtBrojFilter_Enter clearing the other boxes.
        If _CiscenjePolja Then Exit Sub
        Select Case CType(sender, TextBoxEx).Name
            Case txtTipFilter.Name
                ' TipGarancije holds an integer, so it is converted to a string in the filter
                ' expression before LIKE is applied.
                objDSGarancije.Garancija.DefaultView.RowFilter = "Convert(TipGarancije, 'System.String') LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtBrojFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "BrojGarancije LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtCOFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "SifraCO LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtGodinaFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "Godina LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtOpisFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "Opis LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtPIBFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "PIB LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
            Case txtSvrhaFilter.Name
                objDSGarancije.Garancija.DefaultView.RowFilter = "Svrha LIKE '" + SharedModule._Shared.EscapeLike(CType(sender, TextBoxEx).Text.Trim) + "*'"
        End Select
    End Sub

    ''' <summary>
    ''' Places the boxes left to right from x = 2, each as wide as its column, with a 1-pixel gap.
    ''' With the initial widths, the Left values are 2, 53, 154, 215, 286, 337 and 538.
    ''' </summary>
    Private Sub PodesiPoljaFilter()
        txtTipFilter.Left = 2
        txtTipFilter.Width = KolonaTipGarancije.Width
        txtPIBFilter.Left = txtTipFilter.Left + txtTipFilter.Width + 1
        txtPIBFilter.Width = KolonaPIB.Width
        txtCOFilter.Left = txtPIBFilter.Left + txtPIBFilter.Width + 1
        txtCOFilter.Width = KolonaSifraCO.Width
        txtBrojFilter.Left = txtCOFilter.Left + txtCOFilter.Width + 1
        txtBrojFilter.Width = KolonaBrojGarancije.Width
        txtGodinaFilter.Left = txtBrojFilter.Left + txtBrojFilter.Width + 1
        txtGodinaFilter.Width = KolonaGodina.Width
        txtOpisFilter.Left = txtGodinaFilter.Left + txtGodinaFilter.Width + 1
        txtOpisFilter.Width = KolonaOpis.Width
        txtSvrhaFilter.Left = txtOpisFilter.Left + txtOpisFilter.Width + 1
        txtSvrhaFilter.Width = KolonaSvrha.Width
    End Sub

    ''' <summary>
    ''' Entering any filter box empties the other six, keeping its own text. _CiscenjePolja is
    ''' raised around the clearing, and RowFilter is not changed here. It stays as last set until
    ''' the entered box's text changes.
    ''' </summary>
    Private Sub txtBrojFilter_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTipFilter.Enter, txtBrojFilter.Enter, txtCOFilter.Enter, txtGodinaFilter.Enter, txtOpisFilter.Enter, txtPIBFilter.Enter, txtSvrhaFilter.Enter
        _CiscenjePolja = True
        Select Case CType(sender, TextBoxEx).Name
            Case txtTipFilter.Name
                txtBrojFilter.Text = ""
                txtCOFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtOpisFilter.Text = ""
                txtPIBFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtBrojFilter.Name
                txtTipFilter.Text = ""
                txtCOFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtOpisFilter.Text = ""
                txtPIBFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtCOFilter.Name
                txtTipFilter.Text = ""
                txtBrojFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtOpisFilter.Text = ""
                txtPIBFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtGodinaFilter.Name
                txtTipFilter.Text = ""
                txtCOFilter.Text = ""
                txtBrojFilter.Text = ""
                txtOpisFilter.Text = ""
                txtPIBFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtOpisFilter.Name
                txtTipFilter.Text = ""
                txtCOFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtBrojFilter.Text = ""
                txtPIBFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtPIBFilter.Name
                txtTipFilter.Text = ""
                txtCOFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtOpisFilter.Text = ""
                txtBrojFilter.Text = ""
                txtSvrhaFilter.Text = ""
            Case txtSvrhaFilter.Name
                txtTipFilter.Text = ""
                txtCOFilter.Text = ""
                txtGodinaFilter.Text = ""
                txtOpisFilter.Text = ""
                txtPIBFilter.Text = ""
                txtBrojFilter.Text = ""
        End Select
        ' The guard must be lowered again, or every later keystroke in a filter box would be
        ' ignored.
        _CiscenjePolja = False
    End Sub

    ''' <summary>
    ''' If Resize is raised before PodesiGrid has created the column fields, they are still Nothing,
    ''' and the resulting exception is caught here too.
    ''' </summary>
    Private Sub dtgGarancije_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgGarancije.Resize
        Try
            PodesiPoljaFilter()
        Catch ex As Exception
            'Prekoračenje širine definisanog stila
        End Try
    End Sub

    ''' <summary>
    ''' A width change in any column re-lays every filter box, because each box's Left depends on
    ''' all the boxes before it.
    ''' </summary>
    Private Sub KolonaTipGarancije_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaTipGarancije.WidthChanged, KolonaPIB.WidthChanged, KolonaPIB.WidthChanged, KolonaSifraCO.WidthChanged, KolonaBrojGarancije.WidthChanged, KolonaGodina.WidthChanged, KolonaOpis.WidthChanged, KolonaSvrha.WidthChanged
        PodesiPoljaFilter()
    End Sub

    ''' <summary>
    ''' Activating a grid row picks it, just like Enter or the cmdIzbor button.
    ''' </summary>
    Private Sub dtgGarancije_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgGarancije.ItemActivated
        PrebaciPodatke()
    End Sub

#End Region

End Class
