''' <summary>
''' Shows the shared vPPDazbine table in a read-only lookup grid (tariff mark, description, amount,
''' unit) and lets the user narrow it from two filter text boxes. On load the grid's table style is
''' built first and then the table is bound. Each keystroke in a filter box rewrites the table's
''' DefaultView.RowFilter, and entering one box clears the other so only one filter is active. Arrow
''' and page keys typed in a box move the grid's current row while focus stays in the box, and the
''' boxes are kept aligned with the column widths.
''' </summary>
Public Class frmPPDazbine

    ''' <summary>
    ''' Set only while the Enter handler clears the other box, so the TextChanged raised by that
    ''' Clear does not rewrite the row filter.
    ''' </summary>
    Private _Ciscenje As Boolean = False
    Private _TarifniBroj As String = ""
    Private _Naimenovanje As String = ""

#Region " Public properties "

    Public ReadOnly Property TarifniBroj() As String
        Get
            Return _TarifniBroj
        End Get
    End Property

    Public ReadOnly Property Naimenovanje() As String
        Get
            Return _Naimenovanje
        End Get
    End Property
#End Region

#Region " Podadavanje grida "
    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        KolonaTB = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaimenovanje = New Logistic.Controls.DataGridNoControlColumn
        KolonaIznos = New Logistic.Controls.DataGridNoControlColumn
        KolonaJM = New Logistic.Controls.DataGridNoControlColumn

        ' Shared styling is applied first, so the header font set next overrides whatever it
        ' chose.
        _Shared.PodesiStilGrida(Stil)

        Stil.HeaderFont = dtgPPDazbine.HeaderFont

        '----------------------
        KolonaTB.HeaderText = "Tarifna oznaka"
        KolonaTB.MappingName = "TarifnaOznaka"
        KolonaTB.NullText = ""
        KolonaTB.Width = 120
        KolonaTB.Alignment = HorizontalAlignment.Left

        '----------------------
        KolonaNaimenovanje.Format = ""
        KolonaNaimenovanje.HeaderText = "Naimenovanje"
        KolonaNaimenovanje.MappingName = "Naimenovanje"
        KolonaNaimenovanje.NullText = ""
        KolonaNaimenovanje.Width = 480
        KolonaNaimenovanje.Alignment = HorizontalAlignment.Left
        KolonaNaimenovanje.AutoVisina = True

        '----------------------
        KolonaIznos.Format = "n"
        KolonaIznos.HeaderText = "Iznos"
        KolonaIznos.MappingName = "PPDazbina"
        KolonaIznos.NullText = ""
        KolonaIznos.Width = 80
        KolonaIznos.Alignment = HorizontalAlignment.Right
        KolonaIznos.SakriNule = True

        '----------------------
        KolonaJM.Format = ""
        KolonaJM.HeaderText = "JM"
        KolonaJM.MappingName = "PPJM"
        KolonaJM.NullText = ""
        KolonaJM.Width = 70
        KolonaJM.Alignment = HorizontalAlignment.Center


        Stil.GridColumnStyles.Add(KolonaTB)
        Stil.GridColumnStyles.Add(KolonaNaimenovanje)
        Stil.GridColumnStyles.Add(KolonaIznos)
        Stil.GridColumnStyles.Add(KolonaJM)
        ' Must equal the bound table's TableName, or the DataGrid ignores this style and shows
        ' default columns.
        Stil.MappingName = "vPPDazbine"
        Stil.AllowSorting = False

        dtgPPDazbine.TableStyles.Add(Stil)
    End Sub

#End Region

#Region " Init forme "
    Private Sub Inicijalizacija()

        ' The style is added before the DataSource is set, so the grid picks up the custom columns
        ' on first bind.
        PodesiGrid()

        UcitajPodatke()

    End Sub

    Private Sub UcitajPodatke()
        ' The grid shows the table's DefaultView, which is owned by _Shared, so any RowFilter set
        ' here stays on that view after the form closes.
        dtgPPDazbine.DataSource = _Shared.Sifarnici.PPDazbinePregled.vPPDazbine
    End Sub

#End Region

#Region " Event Handlers "

    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTarifniBroj.KeyDown, txtNaimenovanje.KeyDown
        ' Up and Down set e.Handled so the text box ignores the key, and any exception from moving
        ' the row, such as with an empty view, is swallowed.
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    If Not dtgPPDazbine.CurrentRowIndex = 0 Then
                        dtgPPDazbine.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
                ' sender is Object, so Focused and focus are late-bound calls.
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.Down
                Try
                    e.Handled = True
                    If Not dtgPPDazbine.CurrentRowIndex = _Shared.Sifarnici.PPDazbinePregled.vPPDazbine.DefaultView.Count - 1 Then
                        dtgPPDazbine.CurrentRowIndex += 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.PageUp
                ' Moves by one page less one row, so the old top row stays in view. With row 25
                ' and 10 visible rows, the result is 16; from row 5 it clamps to 0.
                If dtgPPDazbine.CurrentRowIndex - dtgPPDazbine.VisibleRowCount < 0 Then
                    dtgPPDazbine.CurrentRowIndex = 0
                Else
                    dtgPPDazbine.CurrentRowIndex = dtgPPDazbine.CurrentRowIndex - dtgPPDazbine.VisibleRowCount + 1
                End If
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.PageDown
                ' With row 25, 10 visible rows and 30 filtered rows, 35 > 30 gives 29. With 40
                ' rows, it gives 34.
                If dtgPPDazbine.CurrentRowIndex + dtgPPDazbine.VisibleRowCount > _Shared.Sifarnici.PPDazbinePregled.vPPDazbine.DefaultView.Count Then
                    dtgPPDazbine.CurrentRowIndex = _Shared.Sifarnici.PPDazbinePregled.vPPDazbine.DefaultView.Count - 1
                Else
                    dtgPPDazbine.CurrentRowIndex = dtgPPDazbine.CurrentRowIndex + dtgPPDazbine.VisibleRowCount - 1
                End If
                If Not sender.Focused Then
                    sender.focus()
                End If
            Case Keys.Escape
                Close()
            Case Keys.F11
                ' F11 and F12 step opacity by 0.01, the same as the form-level handler.
                If Me.Opacity > 0 Then
                    Me.Opacity -= 0.01
                End If
            Case Keys.F12
                If Me.Opacity < 1 Then
                    Me.Opacity += 0.01
                End If

        End Select
    End Sub


    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarifniBroj.TextChanged, txtNaimenovanje.TextChanged

        If _Ciscenje Then Exit Sub
        Select Case sender.Name
            Case txtTarifniBroj.Name
                ' The tariff text is trimmed and all spaces are removed, then LIKE wildcards are
                ' escaped and the result is matched as a prefix, so typing "12 3" filters to
                ' "123*". Assigning RowFilter replaces any earlier filter.
                _Shared.Sifarnici.PPDazbinePregled.vPPDazbine.DefaultView.RowFilter = "TarifniBroj LIKE '" & SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Trim.Replace(" ", "")) & "*'"

            Case txtNaimenovanje.Name
                ' The description is matched anywhere in the text, with inner spaces kept.
                _Shared.Sifarnici.PPDazbinePregled.vPPDazbine.DefaultView.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text.Trim) & "*'"
        End Select

    End Sub

    Private Sub frmSifarnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()

    End Sub


    ''' <summary>
    ''' Escape closes the form and F11/F12 change opacity when the key reaches the form itself.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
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
        ' The Clear calls raise TextChanged, so the flag keeps the current filter until the user
        ' types in the entered box.
        _Ciscenje = True
        Select Case sender.Name
            Case txtTarifniBroj.Name
                txtNaimenovanje.Clear()
            Case txtNaimenovanje.Name
                txtTarifniBroj.Clear()
        End Select
        _Ciscenje = False
    End Sub
#End Region

    Private Sub PodesiFilter()

        ' The tariff box is as wide as its column, and the name box starts one pixel to its right
        ' with the description column's width.
        txtTarifniBroj.Width = KolonaTB.Width
        txtNaimenovanje.Left = txtTarifniBroj.Left + txtTarifniBroj.Width + 1
        txtNaimenovanje.Width = KolonaNaimenovanje.Width

    End Sub

    ''' <summary>
    ''' Realigns the filter boxes whenever either column is resized.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaTB.WidthChanged, _
     KolonaNaimenovanje.WidthChanged
        PodesiFilter()
    End Sub

End Class
