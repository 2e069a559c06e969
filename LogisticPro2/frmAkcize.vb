''' <summary>
''' Shows a filterable, read-only grid of excise entries drawn from the shared table vAkcize. On
''' Load, Inicijalizacija builds the column style and binds the grid. Typing in one of two filter
''' boxes rewrites the RowFilter of that table's DefaultView, and only one box filters at a time.
''' While a filter box has focus, its KeyDown handler moves the grid's current row, so the user
''' never has to leave the box. The filter boxes are kept aligned above their columns whenever those
''' columns are resized.
''' </summary>
Public Class frmAkcize

    ''' <summary>
    ''' Set to True while one filter box is being cleared by code, so that txtFilter_TextChanged
    ''' ignores the change this causes.
    ''' </summary>
    Private _Ciscenje As Boolean = False
    Private _TarifniBroj As String = ""
    Private _Naimenovanje As String = ""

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

    ''' <summary>
    ''' Creates the table style and the six columns in code; they are shown in the order they are
    ''' added to GridColumnStyles.
    ''' </summary>
    Private Sub PodesiGrid()

        Stil = New DataGridTableStyle()
        KolonaTB = New Logistic.Controls.DataGridNoControlColumn()
        KolonaNaimenovanje = New Logistic.Controls.DataGridNoControlColumn()
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn()
        KolonaAkcizaIznos = New Logistic.Controls.DataGridNoControlColumn()
        KolonaAkcizaProcenat = New Logistic.Controls.DataGridNoControlColumn()
        KolonaAkcizaJM = New Logistic.Controls.DataGridNoControlColumn()

        '
        'Stil
        '
        _Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = Me.dtgAkcize.HeaderFont

        '
        'KolonaTB
        '
        KolonaTB.HeaderText = "Tarifna oznaka"
        KolonaTB.MappingName = "TarifnaOznaka"
        KolonaTB.NullText = ""
        KolonaTB.Width = 120
        KolonaTB.Alignment() = HorizontalAlignment.Left

        '
        'KolonaNaimenovanje
        '
        KolonaNaimenovanje.Format = ""
        KolonaNaimenovanje.HeaderText = "Naimenovanje"
        KolonaNaimenovanje.MappingName = "Naimenovanje"
        KolonaNaimenovanje.NullText = ""
        KolonaNaimenovanje.Width = 430
        KolonaNaimenovanje.Alignment() = HorizontalAlignment.Left
        KolonaNaimenovanje.AutoVisina = True

        '
        'KolonaSifra
        '
        KolonaSifra.HeaderText = "Šifra"
        KolonaSifra.MappingName = "Sifra"
        KolonaSifra.NullText = ""
        KolonaSifra.Width = 60
        KolonaSifra.Alignment() = HorizontalAlignment.Center
        KolonaSifra.SakriNule() = True

        '
        'KolonaAkcizaIznos
        '
        KolonaAkcizaIznos.Format = "n"
        KolonaAkcizaIznos.HeaderText = "Iznos"
        KolonaAkcizaIznos.MappingName = "AkcizaIznos"
        KolonaAkcizaIznos.NullText = ""
        KolonaAkcizaIznos.Width = 70
        KolonaAkcizaIznos.Alignment() = HorizontalAlignment.Right
        KolonaAkcizaIznos.SakriNule() = True

        '
        'KolonaAkcizaProcenat
        '
        KolonaAkcizaProcenat.Format = "n"
        KolonaAkcizaProcenat.HeaderText = "Procenat"
        KolonaAkcizaProcenat.MappingName = "AkcizaProcenat"
        KolonaAkcizaProcenat.NullText = ""
        KolonaAkcizaProcenat.Width = 70
        KolonaAkcizaProcenat.Alignment() = HorizontalAlignment.Right
        KolonaAkcizaProcenat.SakriNule() = True

        '
        'KolonaAkcizaJM
        '
        KolonaAkcizaJM.Format = ""
        KolonaAkcizaJM.HeaderText = "JM"
        KolonaAkcizaJM.MappingName = "AkcizaJM"
        KolonaAkcizaJM.NullText = ""
        KolonaAkcizaJM.Width = 60
        KolonaAkcizaJM.Alignment() = HorizontalAlignment.Center

        Stil.GridColumnStyles.Add(KolonaTB)
        Stil.GridColumnStyles.Add(KolonaNaimenovanje)
        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaAkcizaIznos)
        Stil.GridColumnStyles.Add(KolonaAkcizaProcenat)
        Stil.GridColumnStyles.Add(KolonaAkcizaJM)

        ' A DataGrid uses a table style only when its MappingName matches the name of the bound
        ' table, so this must stay equal to that table's name.
        Stil.MappingName = "vAkcize"
        Stil.AllowSorting() = False
        Me.dtgAkcize.TableStyles.Add(Stil)

    End Sub

    Private Sub Inicijalizacija()


        ' The table style is added before the DataSource is set.
        PodesiGrid()

        '-------------------------------Dodato zbog filtriranja grida---------------------------------------
        Me.dtgAkcize.DataSource = _Shared.Sifarnici.AkcizePregled.vAkcize


    End Sub

    ''' <summary>
    ''' Handles Up, Down, PageUp and PageDown for both filter boxes by moving the grid's current
    ''' row, so the user can scroll results while still typing.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNaimenovanje.KeyDown, txtTarifniBroj.KeyDown
        '-------------------------------Dodato zbog filtriranja grida------------------------------------

        Select Case e.KeyCode
            Case Keys.Up
                Try
                    ' Marking the key handled stops the text box from treating the arrow key as
                    ' its own.
                    e.Handled = True
                    If Me.dtgAkcize.CurrentRowIndex <> 0 Then Me.dtgAkcize.CurrentRowIndex -= 1
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' The last row is measured against the filtered DefaultView, so Down stops at
                    ' the last row still visible after filtering.
                    If Me.dtgAkcize.CurrentRowIndex <> _Shared.Sifarnici.AkcizePregled.vAkcize.DefaultView.Count - 1 Then Me.dtgAkcize.CurrentRowIndex += 1
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' PageUp moves up by one page less one row, so the old top row stays in view, and
                ' it clamps at 0; for example, row 30 with 10 visible rows goes to 21, while row 5
                ' goes to 0.
                If Me.dtgAkcize.CurrentRowIndex - Me.dtgAkcize.VisibleRowCount < 0 Then
                    Me.dtgAkcize.CurrentRowIndex = 0
                Else
                    Me.dtgAkcize.CurrentRowIndex = Me.dtgAkcize.CurrentRowIndex - Me.dtgAkcize.VisibleRowCount + 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' PageDown mirrors PageUp: with 50 filtered rows and 10 visible, row 20 goes to
                ' 29, but row 45 would pass the end (55 > 50) and so goes to row 49.
                If Me.dtgAkcize.CurrentRowIndex + Me.dtgAkcize.VisibleRowCount > _Shared.Sifarnici.AkcizePregled.vAkcize.DefaultView.Count Then
                    Me.dtgAkcize.CurrentRowIndex = _Shared.Sifarnici.AkcizePregled.vAkcize.DefaultView.Count - 1
                Else
                    Me.dtgAkcize.CurrentRowIndex = Me.dtgAkcize.CurrentRowIndex + Me.dtgAkcize.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                ' F11 and F12 change opacity in steps of 0.01, within the 0 to 1 range.
                If Me.Opacity > 0.0 Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1 Then Me.Opacity += 0.01
        End Select

    End Sub

    ''' <summary>
    ''' Each change replaces the whole RowFilter instead of adding to it, so only the box last typed
    ''' in filters the rows.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaimenovanje.TextChanged, txtTarifniBroj.TextChanged
        '-------------------------------Dodato zbog filtriranja grida------------------------------------

        If _Ciscenje Then Exit Sub

        Select Case sender.Name
            Case txtTarifniBroj.Name
                ' The tariff filter drops all spaces and matches by prefix; for example, "27 10"
                ' becomes TarifniBroj LIKE '2710*'.
                _Shared.Sifarnici.AkcizePregled.vAkcize.DefaultView.RowFilter = "TarifniBroj LIKE '" & SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Trim.Replace(" ", "")) & "*'"
            Case txtNaimenovanje.Name
                ' The name filter keeps inner spaces and matches the text anywhere in the value,
                ' with wildcards on both sides.
                _Shared.Sifarnici.AkcizePregled.vAkcize.DefaultView.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text.Trim) & "*'"
        End Select

    End Sub

    Private Sub frmSifarnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' Form-level copy of the Escape, F11 and F12 handling found in txtFilter_KeyDown.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0.0 Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1 Then Me.Opacity += 0.01
        End Select

    End Sub

    ''' <summary>
    ''' Entering one filter box clears the other, so the two boxes never both hold text; the flag
    ''' stops that clear from rewriting the active RowFilter.
    ''' </summary>
    Private Sub txtNaimenovanje_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaimenovanje.Enter, txtTarifniBroj.Enter
        _Ciscenje = True
        Select Case sender.Name
            Case txtTarifniBroj.Name
                txtNaimenovanje.Clear()
            Case txtNaimenovanje.Name
                txtTarifniBroj.Clear()
        End Select
        _Ciscenje = False

    End Sub

    Private Sub PodesiFilter()

        ' Matches each filter box to its column's width; the name box starts 1 pixel after the
        ' tariff box, for example at Left + 121 when the tariff column is 120 wide.
        Me.txtTarifniBroj.Width = Me.KolonaTB.Width

        Me.txtNaimenovanje.Left = Me.txtTarifniBroj.Left + Me.txtTarifniBroj.Width + 1
        Me.txtNaimenovanje.Width = Me.KolonaNaimenovanje.Width

    End Sub

    ''' <summary>
    ''' Keeps the filter boxes aligned whenever the user resizes either of the two columns they
    ''' filter.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaNaimenovanje.WidthChanged, KolonaTB.WidthChanged

        PodesiFilter()

    End Sub
End Class
