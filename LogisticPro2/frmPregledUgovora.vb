' Shows contracts in a grid with one filter text box above each text column, and opens the
' selected contract for editing. On load, Inicijalizacija builds the column styles, loads the
' contracts into _Ugovori and binds them, then lines up the filter boxes under the columns. Typing
' in a box replaces _Ugovori.DefaultView.RowFilter with a LIKE match on that box's column alone.
' Entering a box clears the others under the _Ciscenje flag, so one filter applies at a time.
' Arrow and page keys in a box move the grid row; Enter or row activation opens the contract in a
' modal frmUgovor, for rows whose Granicni value is "G".
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2.SharedModule

Public Class frmPregledUgovora
    ''' <summary>
    ''' Table returned by clsUgovoriUser.UcitajUgovore. Its DefaultView is both what the grid shows
    ''' and what the filters change, so grid row indexes are read against DefaultView, never against
    ''' the table's Rows.
    ''' </summary>
    Private _Ugovori As DataTable
    ''' <summary>
    ''' True while an Enter handler clears the other filter boxes. Each Clear raises TextChanged,
    ''' and txtFilter_TextChanged returns early on this flag instead of rebuilding RowFilter from a
    ''' box that was just emptied.
    ''' </summary>
    Private _Ciscenje As Boolean = False
#Region "Property"

    Friend WithEvents KolonaTip As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaBroj As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaDelBroj As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaPIB As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaKomintent As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaSediste As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaDatum As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaDatumVazenja As Logistic.Controls.DataGridNoControlColumn
    Friend WithEvents KolonaOrgJed As Logistic.Controls.DataGridNoControlColumn
    ''' <summary>
    ''' One table style holding all column styles; created on first use of PodesiGrid and reused
    ''' afterwards.
    ''' </summary>
    Private Stil As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents KolonaGranicni As Logistic.Controls.DataGridNoControlColumn
#End Region

#Region "Inicijalizacija grida"

    ''' <summary>
    ''' Builds fresh column styles and adds them to Stil. Each MappingName must match a column name
    ''' in the contracts table or that column stays empty. The order columns are added in (Tip,
    ''' Granicni, Broj, ...) differs from the order they are configured here, and PodesiFilter lays
    ''' out its boxes in the added order, so both must change together.
    ''' </summary>
    Private Sub PodesiGrid()
        If Not Stil Is Nothing Then
        Else
            Stil = New DataGridTableStyle
        End If
        Me.KolonaTip = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaBroj = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaDelBroj = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaPIB = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaKomintent = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaSediste = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaDatum = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaDatumVazenja = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaOrgJed = New Logistic.Controls.DataGridNoControlColumn
        Me.KolonaGranicni = New Logistic.Controls.DataGridNoControlColumn

        ' The header font is set after PodesiStilGrida, so the grid's own header font is what ends
        ' up on the style.
        PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgUgovori.HeaderFont

        Me.KolonaTip.HeaderText = "Tip"
        Me.KolonaTip.MappingName = "TipSK"
        Me.KolonaTip.NullText = ""
        Me.KolonaTip.Width = 20
        Me.KolonaTip.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        Me.KolonaBroj.HeaderText = "Broj"
        Me.KolonaBroj.MappingName = "BrojUgovora"
        Me.KolonaBroj.NullText = ""
        Me.KolonaBroj.Width = 70
        Me.KolonaBroj.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        Me.KolonaDelBroj.HeaderText = "Delv.Broj"
        Me.KolonaDelBroj.MappingName = "DelvBr"
        Me.KolonaDelBroj.NullText = ""
        Me.KolonaDelBroj.Width = 90
        Me.KolonaDelBroj.Alignment = System.Windows.Forms.HorizontalAlignment.Center


        Me.KolonaPIB.Format = ""
        Me.KolonaPIB.HeaderText = "PIB"
        Me.KolonaPIB.MappingName = "PIB"
        Me.KolonaPIB.NullText = ""
        Me.KolonaPIB.ReadOnly = True
        Me.KolonaPIB.Width = 70
        Me.KolonaPIB.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        Me.KolonaKomintent.Format = ""
        Me.KolonaKomintent.HeaderText = "Partner"
        Me.KolonaKomintent.MappingName = "KomintentNaziv"
        Me.KolonaKomintent.NullText = ""
        Me.KolonaKomintent.ReadOnly = True
        Me.KolonaKomintent.Width = 230
        Me.KolonaKomintent.Alignment = System.Windows.Forms.HorizontalAlignment.Left

        Me.KolonaSediste.Format = ""
        Me.KolonaSediste.HeaderText = "Sedište"
        Me.KolonaSediste.MappingName = "KomintentMesto"
        Me.KolonaSediste.NullText = ""
        Me.KolonaSediste.ReadOnly = True
        Me.KolonaSediste.Width = 90
        Me.KolonaSediste.Alignment = System.Windows.Forms.HorizontalAlignment.Left

        Me.KolonaOrgJed.Format = ""
        Me.KolonaOrgJed.HeaderText = "Nos.posla"
        Me.KolonaOrgJed.MappingName = "OrgJedNaziv"
        Me.KolonaOrgJed.NullText = ""
        Me.KolonaOrgJed.ReadOnly = True
        Me.KolonaOrgJed.Width = 100
        Me.KolonaOrgJed.Alignment = System.Windows.Forms.HorizontalAlignment.Left

        ' Shows day and month without leading zeros, followed by the four-digit year.
        Me.KolonaDatum.Format = "d.M.yyyy"
        Me.KolonaDatum.HeaderText = "Datum"
        Me.KolonaDatum.MappingName = "DatumPotpisivanja"
        Me.KolonaDatum.NullText = ""
        Me.KolonaDatum.ReadOnly = True
        Me.KolonaDatum.Width = 70
        Me.KolonaDatum.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        Me.KolonaDatumVazenja.Format = "d.M.yyyy"
        Me.KolonaDatumVazenja.HeaderText = "Važi do"
        Me.KolonaDatumVazenja.MappingName = "DatumVazenja"
        Me.KolonaDatumVazenja.NullText = ""
        Me.KolonaDatumVazenja.ReadOnly = True
        Me.KolonaDatumVazenja.Width = 70
        Me.KolonaDatumVazenja.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        Me.KolonaGranicni.HeaderText = "G"
        Me.KolonaGranicni.MappingName = "Granicni"
        Me.KolonaGranicni.NullText = ""
        Me.KolonaGranicni.ReadOnly = True
        Me.KolonaGranicni.Width = 20
        Me.KolonaGranicni.Alignment = System.Windows.Forms.HorizontalAlignment.Center

        ' Display order, left to right. Granicni sits right after Tip, and the two date columns
        ' come last with no filter boxes above them.
        Stil.GridColumnStyles.Add(Me.KolonaTip)
        Stil.GridColumnStyles.Add(Me.KolonaGranicni)
        Stil.GridColumnStyles.Add(Me.KolonaBroj)
        Stil.GridColumnStyles.Add(Me.KolonaDelBroj)
        Stil.GridColumnStyles.Add(Me.KolonaPIB)
        Stil.GridColumnStyles.Add(Me.KolonaKomintent)
        Stil.GridColumnStyles.Add(Me.KolonaSediste)
        Stil.GridColumnStyles.Add(Me.KolonaOrgJed)
        Stil.GridColumnStyles.Add(Me.KolonaDatum)
        Stil.GridColumnStyles.Add(Me.KolonaDatumVazenja)

        ' A DataGrid applies a table style only when its MappingName equals the TableName of the
        ' bound table.
        Stil.MappingName = "Ugovor"

        ' The Contains check keeps a repeated call from adding the same style to the grid twice.
        If Not dtgUgovori.TableStyles.Contains(Stil) Then
            dtgUgovori.TableStyles.Add(Stil)
        End If
        ' podes kolone u gridu
        PodesiKolone()
    End Sub
#End Region

#Region "Inicijalizacija forme"
    ''' <summary>
    ''' Order matters. PodesiGrid fixes the column widths, including the stretched partner column
    ''' from PodesiKolone, before data is bound. PodesiFilter runs last because it copies those
    ''' widths.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
        UcitajPodatke()
        PodesiFilter()
    End Sub
    ''' <summary>
    ''' Each call replaces _Ugovori with a newly loaded table and rebinds the grid, so any RowFilter
    ''' set on the old view is gone.
    ''' </summary>
    Private Sub UcitajPodatke()
        Dim clsUgovor As New clsUgovoriUser
        _Ugovori = clsUgovor.UcitajUgovore
        Me.dtgUgovori.DataSource = _Ugovori
    End Sub

#End Region

#Region "Rukovanje tastaturom"
    ''' <summary>
    ''' Shared by all eight filter boxes, so the grid can be driven without leaving the box being
    ''' typed in. Up and Down set Handled so the text box does not also act on the key. Errors from
    ''' moving the row are swallowed. The sender is typed Object, so Focused and focus are
    ''' late-bound calls; focus goes back to the box if it was lost.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTip.KeyDown, txtGranicni.KeyDown, txtBroj.KeyDown, txtDBroj.KeyDown, txtPIB.KeyDown, txtNaziv.KeyDown, txtSediste.KeyDown, txtOJ.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    If dtgUgovori.CurrentRowIndex <> 0 Then
                        dtgUgovori.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.Down
                Try
                    e.Handled = True
                    ' Down stops at the last row of the filtered view (Count - 1), not of the
                    ' whole table.
                    If Not (dtgUgovori.CurrentRowIndex = _Ugovori.DefaultView.Count - 1) Then
                        dtgUgovori.CurrentRowIndex += 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.PageUp
                ' Jumps back by one page less one row, so the previous top row stays visible.
                ' Example: row 30 with 20 visible rows goes to 11; row 10 gives a negative result
                ' and goes to 0.
                If dtgUgovori.CurrentRowIndex - dtgUgovori.VisibleRowCount < 0 Then
                    dtgUgovori.CurrentRowIndex = 0
                Else
                    dtgUgovori.CurrentRowIndex = dtgUgovori.CurrentRowIndex - dtgUgovori.VisibleRowCount + 1
                End If
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.PageDown
                ' Mirror of PageUp. Example: with 100 filtered rows and 20 visible, row 30 goes to
                ' 49, while row 90 would pass the count and goes to the last row, 99.
                If dtgUgovori.CurrentRowIndex + dtgUgovori.VisibleRowCount > _Ugovori.DefaultView.Count Then
                    dtgUgovori.CurrentRowIndex = _Ugovori.DefaultView.Count - 1
                Else
                    dtgUgovori.CurrentRowIndex = dtgUgovori.CurrentRowIndex + dtgUgovori.VisibleRowCount - 1
                End If
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.Escape
                Me.Close()
            Case Keys.Enter
                PrikaziUgovor()
            ' F11 and F12 fade the form out or in by 0.01 per key press, within 0 to 1.
            Case Keys.F11
                If Me.Opacity > 0 Then
                    Me.Opacity -= 0.01
                End If
            Case Keys.F12
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.01
                End If

        End Select
    End Sub
#End Region

#Region "Rukovanje mišem"
    ''' <summary>
    ''' Each box rewrites the whole RowFilter for its own column only, so filters never combine.
    ''' Typed text is trimmed and passed through EscapeLike, then a trailing * makes a prefix match.
    ''' Example: "12" in txtBroj gives BrojUgovora LIKE '12*'. Partner name and seat also get a
    ''' leading *, so they match anywhere in the value. An empty box gives LIKE '*' on its column.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTip.TextChanged, txtGranicni.TextChanged, txtBroj.TextChanged, txtDBroj.TextChanged, txtPIB.TextChanged, txtNaziv.TextChanged, txtSediste.TextChanged, txtOJ.TextChanged
        If _Ciscenje Then Exit Sub
        Select Case sender.Name
            Case txtTip.Name
                _Ugovori.DefaultView.RowFilter = "TipSK LIKE '" & SharedModule._Shared.EscapeLike(txtTip.Text.Trim) & "*'"
            Case txtGranicni.Name
                _Ugovori.DefaultView.RowFilter = "Granicni LIKE '" & SharedModule._Shared.EscapeLike(txtGranicni.Text.Trim) & "*'"
            Case txtBroj.Name
                _Ugovori.DefaultView.RowFilter = "BrojUgovora LIKE '" & SharedModule._Shared.EscapeLike(txtBroj.Text.Trim) & "*'"
            Case txtDBroj.Name
                _Ugovori.DefaultView.RowFilter = "DelvBr LIKE '" & SharedModule._Shared.EscapeLike(txtDBroj.Text.Trim) & "*'"
            Case txtPIB.Name
                _Ugovori.DefaultView.RowFilter = "PIB LIKE '" & SharedModule._Shared.EscapeLike(txtPIB.Text.Trim) & "*'"
            Case txtNaziv.Name
                _Ugovori.DefaultView.RowFilter = "KomintentNaziv LIKE '*" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
            Case txtSediste.Name
                _Ugovori.DefaultView.RowFilter = "KomintentMesto LIKE '*" & SharedModule._Shared.EscapeLike(txtSediste.Text.Trim) & "*'"
            Case txtOJ.Name
                _Ugovori.DefaultView.RowFilter = "OrgJedNaziv LIKE '" & SharedModule._Shared.EscapeLike(txtOJ.Text.Trim) & "*'"
        End Select

    End Sub

    ''' <summary>
    ''' Gives the partner column whatever grid width is left after the nine other columns and an
    ''' extra 18 pixels. Example: the fixed widths sum to 600, so an 800-wide grid gives 800 - 600 -
    ''' 18 = 182. A 650-wide grid would leave 32, which is not above 40, so the width set in
    ''' PodesiGrid (230) stays. Any exception is swallowed.
    ''' </summary>
    Private Sub PodesiKolone()
        Try
            Dim Vrednost As Integer
            Vrednost = Me.dtgUgovori.Width - Me.KolonaGranicni.Width - Me.KolonaBroj.Width - Me.KolonaOrgJed.Width - Me.KolonaTip.Width - Me.KolonaDelBroj.Width - Me.KolonaSediste.Width - Me.KolonaPIB.Width - Me.KolonaDatum.Width - Me.KolonaDatumVazenja.Width - 18
            If Vrednost > 40 Then
                Me.KolonaKomintent.Width = Vrednost
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmSifarnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Takes the grid's current row and reads it from the filtered DefaultView, so the index
    ''' matches the visible order. -1 means no row is current. Only rows whose Granicni is "g" or
    ''' "G" get past the check. UgovorID then loads the full contract dataset, which is handed to
    ''' frmUgovor before the blocking ShowDialog call.
    ''' </summary>
    Private Sub PrikaziUgovor()
        Dim Index As Integer = Me.dtgUgovori.CurrentRowIndex
        If Not (Index = -1) Then
            Dim GranicniStr As String = CType(_Ugovori.DefaultView.Item(Index).Item("Granicni"), String)
            If Not (GranicniStr.ToUpper = "G") Then
                MessageBox.Show("Možete otvarati samo granične ugovore!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        Else
            MessageBox.Show("Morate označiti ugovor koji želite da otvorite!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim clsUgovor As New clsUgovoriUser
        Dim DSUgovor As DSUgovor = clsUgovor.DajUgovor(CInt(_Ugovori.DefaultView.Item(Index).Item("UgovorID")))

        Dim frmUgovor As New frmUgovor
        frmUgovor.Ugovor = DSUgovor
        frmUgovor.ShowDialog()
    End Sub

    ''' <summary>
    ''' Form-level keys: Escape closes the form, and F11/F12 change opacity the same way the filter
    ''' boxes do.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0 Then
                    Me.Opacity -= 0.01
                End If
            Case Keys.F12
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.01
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Entering txtPIB clears txtNaziv and the reverse. Both boxes are also handled by
    ''' txtBroj_Enter, which clears every other box; each handler sets and resets _Ciscenje on its
    ''' own.
    ''' </summary>
    Private Sub txtNaimenovanje_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPIB.Enter, txtNaziv.Enter
        _Ciscenje = True
        Select Case sender.Name
            Case txtPIB.Name
                Me.txtNaziv.Clear()
            Case txtNaziv.Name
                Me.txtPIB.Clear()
        End Select
        _Ciscenje = False
    End Sub


    ''' <summary>
    ''' Places the filter boxes left to right from x = 1, each as wide as its column, with a 1-pixel
    ''' gap between them. Example: txtTip at 1 with width 20, txtGranicni at 22 with width 20,
    ''' txtBroj at 43. The box order follows the column order in PodesiGrid.
    ''' </summary>
    Private Sub PodesiFilter()
        Me.txtTip.Left = 1
        Me.txtTip.Width = Me.KolonaTip.Width
        Me.txtGranicni.Left = Me.txtTip.Left + Me.txtTip.Width + 1
        Me.txtGranicni.Width = Me.KolonaGranicni.Width
        Me.txtBroj.Left = Me.txtGranicni.Left + Me.txtGranicni.Width + 1
        Me.txtBroj.Width = Me.KolonaBroj.Width
        Me.txtDBroj.Left = Me.txtBroj.Left + Me.txtBroj.Width + 1
        Me.txtDBroj.Width = Me.KolonaDelBroj.Width
        Me.txtPIB.Left = Me.txtDBroj.Left + Me.txtDBroj.Width + 1
        Me.txtPIB.Width = Me.KolonaPIB.Width
        Me.txtNaziv.Left = Me.txtPIB.Left + Me.txtPIB.Width + 1
        Me.txtNaziv.Width = Me.KolonaKomintent.Width
        Me.txtSediste.Left = Me.txtNaziv.Left + Me.txtNaziv.Width + 1
        Me.txtSediste.Width = Me.KolonaSediste.Width
        Me.txtOJ.Left = Me.txtSediste.Left + Me.txtSediste.Width + 1
        Me.txtOJ.Width = Me.KolonaOrgJed.Width

    End Sub

    ''' <summary>
    ''' Any column resize re-runs the layout so the boxes stay aligned with their columns.
    ''' </summary>
    Private Sub KolonaBroj_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaTip.WidthChanged, KolonaBroj.WidthChanged, KolonaDelBroj.WidthChanged, KolonaPIB.WidthChanged, KolonaKomintent.WidthChanged, KolonaSediste.WidthChanged, KolonaDatum.WidthChanged, KolonaDatumVazenja.WidthChanged, KolonaOrgJed.WidthChanged, KolonaGranicni.WidthChanged
        PodesiFilter()
    End Sub

    ''' <summary>
    ''' Activating a grid row opens the same contract as pressing Enter in a filter box.
    ''' </summary>
    Private Sub dtgUgovori_ItemActivated(ByVal sender As Object, ByVal e As Logistic.Controls.ItemActivatedEventArgs) Handles dtgUgovori.ItemActivated
        PrikaziUgovor()
    End Sub

    ''' <summary>
    ''' On entering any filter box, empties all the others with _Ciscenje set, so their TextChanged
    ''' events do not touch RowFilter. The current RowFilter stays in place until the user types in
    ''' the box just entered.
    ''' </summary>
    Private Sub txtBroj_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBroj.Enter, txtDBroj.Enter, txtGranicni.Enter, txtNaziv.Enter, txtOJ.Enter, txtSediste.Enter, txtTip.Enter, txtPIB.Enter
        _Ciscenje = True
        Select Case sender.Name
            Case txtBroj.Name
                txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtDBroj.Name
                txtBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtGranicni.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtNaziv.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtOJ.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtPIB.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtSediste.Clear()
                Me.txtTip.Clear()
            Case txtSediste.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtTip.Clear()
            Case txtTip.Name
                txtBroj.Clear()
                Me.txtDBroj.Clear()
                Me.txtGranicni.Clear()
                Me.txtNaziv.Clear()
                Me.txtOJ.Clear()
                Me.txtPIB.Clear()
                Me.txtSediste.Clear()
        End Select
        _Ciscenje = False
    End Sub

#End Region

End Class
