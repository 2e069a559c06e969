' Shows the shared seasonal-rates table in a data grid and lets the user narrow it with two filter
' text boxes placed above the first two columns. On load the grid's column style is built first,
' then the grid is bound to the shared table. The filters and the keyboard paging both work
' through that table's DefaultView. Typing in either box replaces the view's RowFilter, and
' entering one box clears the other under a flag so the clear does not rewrite the filter. Arrow
' and page keys in a filter box move the grid's current row, and column width changes re-align the
' boxes.
Imports Logistic.Controls

Public Class frmSezonskeStope
    ''' <summary>
    ''' Set only while Enter clears the other filter box, so TextChanged ignores that programmatic
    ''' clear.
    ''' </summary>
    Private _Ciscenje As Boolean = False
    Private _TarifniBroj As String = ""
    Private _Naimenovanje As String = ""
    Public ReadOnly Property TarifniBroj() As String
        Get
            TarifniBroj = _TarifniBroj
        End Get
    End Property

    Public ReadOnly Property Naimenovanje() As String
        Get
            Naimenovanje = _Naimenovanje
        End Get
    End Property
    ''' <summary>
    ''' The style's MappingName must match the bound table's name, or the grid ignores these columns
    ''' and shows its default layout.
    ''' </summary>
    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaTB = New DataGridNoControlColumn
        KolonaNaimenovanje = New DataGridNoControlColumn
        KolonaStopa = New DataGridNoControlColumn
        KolonaDatumOD = New DataGridNoControlColumn
        KolonaDatumDO = New DataGridNoControlColumn
        _Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgSezonskeStope.HeaderFont

        KolonaTB.HeaderText = "Tarifna oznaka"
        KolonaTB.MappingName = "TarifnaOznaka"
        KolonaTB.NullText = ""
        KolonaTB.Width = 120
        KolonaTB.Alignment = HorizontalAlignment.Left

        KolonaNaimenovanje.Format = ""
        KolonaNaimenovanje.HeaderText = "Naimenovanje"
        KolonaNaimenovanje.MappingName = "Naimenovanje"
        KolonaNaimenovanje.NullText = ""
        KolonaNaimenovanje.Width = 380
        KolonaNaimenovanje.Alignment = HorizontalAlignment.Left
        KolonaNaimenovanje.AutoVisina = True

        ' "n" shows the rate as a number with grouping and two decimals by default; zeros are
        ' hidden by SakriNule.
        KolonaStopa.Format = "n"
        KolonaStopa.HeaderText = "Stopa"
        KolonaStopa.MappingName = "SezonskaStopa"
        KolonaStopa.NullText = ""
        KolonaStopa.Width = 50
        KolonaStopa.Alignment = HorizontalAlignment.Right
        KolonaStopa.SakriNule = True

        KolonaDatumOD.Format = ""
        KolonaDatumOD.HeaderText = "OD"
        KolonaDatumOD.MappingName = "DatumOD"
        KolonaDatumOD.NullText = ""
        KolonaDatumOD.Width = 100
        KolonaDatumOD.Alignment = HorizontalAlignment.Center

        KolonaDatumDO.Format = ""
        KolonaDatumDO.HeaderText = "DO"
        KolonaDatumDO.MappingName = "DatumDO"
        KolonaDatumDO.NullText = ""
        KolonaDatumDO.Width = 100
        KolonaDatumDO.Alignment = HorizontalAlignment.Center


        Stil.GridColumnStyles.Add(KolonaTB)
        Stil.GridColumnStyles.Add(KolonaNaimenovanje)
        Stil.GridColumnStyles.Add(KolonaStopa)
        Stil.GridColumnStyles.Add(KolonaDatumOD)
        Stil.GridColumnStyles.Add(KolonaDatumDO)
        Stil.MappingName = "vSezonskeStope"
        Stil.AllowSorting = False
        dtgSezonskeStope.TableStyles.Add(Stil)
    End Sub

    Private Sub Inicijalizacija()
        ' The style must be added before DataSource is set so the bound table picks it up.
        PodesiGrid()
        dtgSezonskeStope.DataSource = _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope
    End Sub

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTarifniBroj.KeyDown, txtNaimenovanje.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' The guard keeps the index from going below zero on the first row, and the
                    ' Try swallows errors such as an empty view.
                    If dtgSezonskeStope.CurrentRowIndex <> 0 Then dtgSezonskeStope.CurrentRowIndex -= 1
                Catch
                End Try
                ' Focus is returned to the filter box so the user can keep typing after the row
                ' moves.
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' Counts from DefaultView, so the limit is the last row that passes the
                    ' current filter.
                    If dtgSezonskeStope.CurrentRowIndex <> _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope.DefaultView.Count - 1 Then dtgSezonskeStope.CurrentRowIndex += 1
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' Moves up by one page minus one row, keeping the old top row visible; for
                ' example, current 30 with 10 visible rows goes to 21, while current 5 goes to 0.
                If dtgSezonskeStope.CurrentRowIndex - dtgSezonskeStope.VisibleRowCount < 0 Then
                    dtgSezonskeStope.CurrentRowIndex = 0
                Else
                    dtgSezonskeStope.CurrentRowIndex = dtgSezonskeStope.CurrentRowIndex - dtgSezonskeStope.VisibleRowCount + 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' For example, with 100 filtered rows, current 20 and 10 visible rows, the index
                ' goes to 29; from 95 it goes to 99, the last row.
                If dtgSezonskeStope.CurrentRowIndex + dtgSezonskeStope.VisibleRowCount > _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope.DefaultView.Count Then
                    dtgSezonskeStope.CurrentRowIndex = _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope.DefaultView.Count - 1
                Else
                    dtgSezonskeStope.CurrentRowIndex = dtgSezonskeStope.CurrentRowIndex + dtgSezonskeStope.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Opacity > 0 Then
                    ' F11 and F12 step the form's opacity by 0.01 per key press.
                    Opacity -= 0.01
                End If
            Case Keys.F12
                If Opacity < 1 Then
                    Opacity += 0.01
                End If
        End Select
    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarifniBroj.TextChanged, txtNaimenovanje.TextChanged
        If _Ciscenje Then Exit Sub
        Select Case sender.Name
            ' Tariff number filter is a prefix match with all spaces removed; the other filter is
            ' a substring match. Each box replaces the whole RowFilter rather than combining with
            ' the other.
            Case txtTarifniBroj.Name : _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope.DefaultView.RowFilter = "TB LIKE '" & SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Trim.Replace(" ", "")) & "*'"
            Case txtNaimenovanje.Name : _Shared.Sifarnici.SezonskeStopePregled.vSezonskeStope.DefaultView.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text.Trim) & "*'"
        End Select
    End Sub
    Private Sub frmSifarnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub

    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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

    Private Sub txtNaimenovanje_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarifniBroj.Enter, txtNaimenovanje.Enter
        ' Clearing the other box fires its TextChanged, which the flag turns into a no-op, so the
        ' existing RowFilter stays until the user types.
        _Ciscenje = True
        Select Case sender.Name
            Case txtTarifniBroj.Name : txtNaimenovanje.Clear()
            Case txtNaimenovanje.Name : txtTarifniBroj.Clear()
        End Select
        _Ciscenje = False
    End Sub

    ''' <summary>
    ''' Keeps each filter box directly above its column. For example, with the tariff column 120
    ''' wide, the name box starts at the tariff box's left edge + 121 and is 380 wide.
    ''' </summary>
    Private Sub PodesiFilter()
        txtTarifniBroj.Width = KolonaTB.Width
        txtNaimenovanje.Left = txtTarifniBroj.Left + txtTarifniBroj.Width + 1
        txtNaimenovanje.Width = KolonaNaimenovanje.Width
    End Sub

    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaTB.WidthChanged, KolonaNaimenovanje.WidthChanged
        PodesiFilter()
    End Sub
End Class
