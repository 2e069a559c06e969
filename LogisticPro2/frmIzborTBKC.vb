' Shows the shared customs tariff table in a grid so the user can pick one tariff code, with two
' text boxes above it that filter the rows. The grid columns are built in code, and the filter
' boxes are lined up over them whenever column widths or the grid size change. Both the grid and
' the filters work on the same DefaultView of vCarinskaTarifa, so grid row indexes match view row
' indexes. Picking a row validates it and stores the code in TarifniBroj, then sets DialogResult.
' Closing the form clears the filter on the shared view.
Imports Logistic.General
Imports Logistic.Controls

Public Class frmIzborTBKC

    'Stilovi kolone
    Dim StilTekstCentar As DataGridViewCellStyle
    Dim StilTekstDesno As DataGridViewCellStyle
    Dim StilTekstLevo As DataGridViewCellStyle

    Private WithEvents colEx As DataGridViewMaskedTextBoxColumn
    Private WithEvents colTOznaka As DataGridViewMaskedTextBoxColumn
    Private WithEvents colNaimenovanje As DataGridViewMaskedTextBoxColumn

    ''' <summary>
    ''' Comes from _Shared.Sifarnici, so any RowFilter set here stays on that table's DefaultView
    ''' until it is cleared.
    ''' </summary>
    Private _Tarifa As DSTarifa

    Private _tarifniBroj As String
    ''' <summary>
    ''' Holds the chosen code with spaces removed and padded to 12 characters; it is set only when a
    ''' row is accepted with DialogResult OK.
    ''' </summary>
    Public Property TarifniBroj As String
        Get
            Return _tarifniBroj
        End Get
        Set(value As String)
            _tarifniBroj = value
        End Set
    End Property

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Inicijalizacija()

    End Sub

    'Inicijalizacija forme
    Private Sub Inicijalizacija()
        ' Order matters: the columns must exist before PodesiFiltere reads their widths.
        PodesiStilKolone()
        PodesiGrid()
        PodesiFiltere()
        _Tarifa = _Shared.Sifarnici.CarinskaTarifa
        ' Turned off before binding so that only the three columns added in PodesiGrid appear.
        dtgvTB.AutoGenerateColumns = False
        dtgvTB.DataSource = _Tarifa.vCarinskaTarifa
    End Sub

    'Podesavanje stila kolone
    Private Sub PodesiStilKolone()

        StilTekstCentar = New DataGridViewCellStyle
        StilTekstDesno = New DataGridViewCellStyle
        StilTekstLevo = New DataGridViewCellStyle

        StilTekstCentar.Alignment = DataGridViewContentAlignment.MiddleCenter
        StilTekstCentar.SelectionBackColor = Color.LightSteelBlue

        StilTekstDesno.Alignment = DataGridViewContentAlignment.MiddleRight
        StilTekstDesno.Format = "#0.00#"
        StilTekstDesno.SelectionBackColor = Color.LightSteelBlue

        StilTekstLevo.Alignment = DataGridViewContentAlignment.MiddleLeft
        StilTekstLevo.WrapMode = DataGridViewTriState.True
        StilTekstLevo.SelectionBackColor = Color.LightSteelBlue
        ' Any null written back to the source from these cells is stored as an empty string
        ' instead.
        StilTekstLevo.DataSourceNullValue = ""

    End Sub

    'Podesavanje Grida
    Private Sub PodesiGrid()

        colEx = New DataGridViewMaskedTextBoxColumn
        colTOznaka = New DataGridViewMaskedTextBoxColumn
        colNaimenovanje = New DataGridViewMaskedTextBoxColumn

        ' DataPropertyName binds each column to the view column of the same name.
        colEx.DataPropertyName = "Ex"
        colEx.HeaderText = "Ex"
        colEx.Name = "colEx"
        colEx.ReadOnly = True
        colEx.Resizable = DataGridViewTriState.True
        colEx.ToolTipText = "Označava da li se radi o ex poziciji."
        colEx.Width = 30
        colEx.DefaultCellStyle = StilTekstCentar
        colEx.SortMode = DataGridViewColumnSortMode.NotSortable

        colTOznaka.DataPropertyName = "TarifnaOznaka"
        colTOznaka.HeaderText = "Tarifna oznaka"
        colTOznaka.Name = "colTOznaka"
        colTOznaka.ReadOnly = True
        colTOznaka.Resizable = DataGridViewTriState.True
        colTOznaka.ToolTipText = "Tarifna oznaka."
        colTOznaka.Width = 115
        colTOznaka.DefaultCellStyle = StilTekstLevo
        colTOznaka.SortMode = DataGridViewColumnSortMode.NotSortable

        colNaimenovanje.DataPropertyName = "Naimenovanje"
        colNaimenovanje.HeaderText = "Naimenovanje"
        colNaimenovanje.Name = "colNaimenovanje"
        colNaimenovanje.ReadOnly = True
        colNaimenovanje.Resizable = DataGridViewTriState.True
        colNaimenovanje.ToolTipText = "Naimenovanje robe."
        colNaimenovanje.Width = 325
        ' Fill mode lets this column take up the width the other two leave free.
        colNaimenovanje.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        colNaimenovanje.FillWeight = 100
        colNaimenovanje.DefaultCellStyle = StilTekstLevo
        colNaimenovanje.SortMode = DataGridViewColumnSortMode.NotSortable

        dtgvTB.Columns.Add(colEx)
        dtgvTB.Columns.Add(colTOznaka)
        dtgvTB.Columns.Add(colNaimenovanje)

    End Sub
    'podesavanje filterskih textboxeva
    Private Sub PodesiFiltere()
        Try
            ' Places the code filter over the second column; the extra pixel offsets the grid
            ' border.
            txtTarifniBroj.Left = dtgvTB.Left + colEx.Width + 1
            txtTarifniBroj.Width = colTOznaka.Width

            txtNaimenovanje.Top = txtTarifniBroj.Top
            txtNaimenovanje.Left = txtTarifniBroj.Left + txtTarifniBroj.Width
            txtNaimenovanje.Width = colNaimenovanje.Width

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Expects "first-second". Each part is cut to 10 characters and parsed as Int64, so leading
    ''' zeros drop out. "0101000000-0102999999" gives TB between 101000000 and 102999999. Input
    ''' without "-" leaves the filter unchanged. Non-numeric parts make Int64.Parse throw.
    ''' </summary>
    Sub FiltrirajTarifu(tarifnibrojevi As String)
        If tarifnibrojevi.Contains("-") Then
            Dim tarifnibrojeviarr As String()

            tarifnibrojeviarr = tarifnibrojevi.Split("-"c)

            Dim doTB As String = tarifnibrojeviarr(0)
            Dim odTB As String = tarifnibrojeviarr(1)

            If doTB.Length > 10 Then doTB = doTB.Substring(0, 10)
            If odTB.Length > 10 Then odTB = odTB.Substring(0, 10)

            Dim odBroj As String = Int64.Parse(doTB).ToString
            Dim doBroj As String = Int64.Parse(odTB).ToString

            _Tarifa.vCarinskaTarifa.DefaultView.RowFilter = "Convert(TB,System.Int64) >= Convert('" + odBroj + "',System.Int64) AND Convert(TB,System.Int64) <= Convert('" + doBroj + "',System.Int64)"

        End If
    End Sub

    ''' <summary>
    ''' Reads the row through DefaultView at the grid's current index, which works because the grid
    ''' is bound to that same view.
    ''' </summary>
    Private Sub IzaberiTB()
        If dtgvTB.CurrentRow Is Nothing Then Exit Sub
        Dim tb As String = _Tarifa.vCarinskaTarifa.DefaultView(dtgvTB.CurrentRow.Index)("TarifnaOznaka").ToString.Replace(" ", "")
        ' Rows with fewer than 10 digits, or whose name ends in ":", are group headings and cannot
        ' be chosen.
        If tb.Length < 10 Or _Tarifa.vCarinskaTarifa.DefaultView(dtgvTB.CurrentRow.Index)("Naimenovanje").ToString.EndsWith(":") Then
            MessageBox.Show("Možete izabrati samo tarifnu oznaku!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' For example, "8471 30 00 00" becomes "8471300000" (10 characters) and then
            ' "847130000000".
            If tb.Length = 10 Then
                tb = tb + "00"
            End If
            Me.TarifniBroj = tb
            ' On a modal form, setting DialogResult closes it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Lets the user move through the grid while typing in a filter box. Handled stops the text box
    ''' from moving its caret, and focus is put back on the box.
    ''' </summary>
    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNaimenovanje.KeyDown, txtTarifniBroj.KeyDown

        ' A value of -1 means no current row. Up then asks for row -2 and the Catch ignores it.
        ' Down moves to row 0, unless the view is empty.
        Dim trenutniSelektovaniIndexRed As Integer = -1

        If dtgvTB.CurrentRow IsNot Nothing Then
            trenutniSelektovaniIndexRed = dtgvTB.CurrentRow.Index
        End If


        If e.KeyCode = Keys.Up Then
            Try
                e.Handled = True
                If trenutniSelektovaniIndexRed <> 0 Then
                    dtgvTB.CurrentCell = dtgvTB.Rows(trenutniSelektovaniIndexRed - 1).Cells(0)
                End If
            Catch
            End Try
            If Not sender.Focused Then
                sender.focus()
            End If

        ElseIf e.KeyCode = Keys.Down Then
            Try
                e.Handled = True
                If trenutniSelektovaniIndexRed <> _Tarifa.vCarinskaTarifa.DefaultView.Count - 1 Then
                    dtgvTB.CurrentCell = dtgvTB.Rows(trenutniSelektovaniIndexRed + 1).Cells(0)
                End If
            Catch
            End Try
            If Not sender.Focused Then
                sender.focus()
            End If
        ElseIf e.KeyCode = Keys.PageUp Then

            'Ako ne postoji ni jedan slog selektovan
            If trenutniSelektovaniIndexRed = -1 Then
                Exit Sub
            End If

            'SELEKTUJ PRIKAZANI PRVI RED GRIDA
            If ((trenutniSelektovaniIndexRed - dtgvTB.DisplayedRowCount(False)) < 0) Then
                dtgvTB.CurrentCell = dtgvTB.Rows(0).Cells(0)
            Else
                ' Goes back by one page less one row. With the current row at 30 and 20 rows
                ' displayed, the result is row 11.
                dtgvTB.CurrentCell = dtgvTB.Rows(trenutniSelektovaniIndexRed - dtgvTB.DisplayedRowCount(False) + 1).Cells(0)
            End If

            If Not sender.Focused Then
                sender.focus()
            End If

        ElseIf e.KeyCode = Keys.PageDown Then

            'Ako ne postoji ni jedan slog selektovan
            If trenutniSelektovaniIndexRed = -1 Then
                Exit Sub
            End If

            'SELEKTUJ PRIKAZANI  ZADNJI RED GRIDA
            If ((trenutniSelektovaniIndexRed + dtgvTB.DisplayedRowCount(False)) > _Tarifa.vCarinskaTarifa.DefaultView.Count) Then
                dtgvTB.CurrentCell = dtgvTB.Rows(_Tarifa.vCarinskaTarifa.DefaultView.Count - 1).Cells(0)
            Else
                dtgvTB.CurrentCell = dtgvTB.Rows(trenutniSelektovaniIndexRed + dtgvTB.DisplayedRowCount(False) - 1).Cells(0)
            End If

            If Not sender.Focused Then
                sender.focus()
            End If
        ElseIf e.KeyCode = Keys.Enter Then
            ' With KeyPreview on, the form's KeyDown has already taken Enter.
            If Not Me.KeyPreview Then IzaberiTB()
        End If

    End Sub

    Private Sub txtNaimenovanje_TextChanged(sender As Object, e As EventArgs) Handles txtNaimenovanje.TextChanged, txtTarifniBroj.TextChanged
        ' Each box replaces the whole filter, so only the box edited last is applied. The name
        ' filter matches text anywhere in the name, while the code filter matches from the start
        ' of TB with spaces removed.
        Select Case sender.Name
            Case txtNaimenovanje.Name
                _Tarifa.vCarinskaTarifa.DefaultView.RowFilter = "Naimenovanje LIKE '*" & SharedModule._Shared.EscapeLike(txtNaimenovanje.Text) & "*'"
            Case txtTarifniBroj.Name
                _Tarifa.vCarinskaTarifa.DefaultView.RowFilter = "TB LIKE '" & SharedModule._Shared.EscapeLike(txtTarifniBroj.Text.Trim.Replace(" ", "")) & "*'"
        End Select
    End Sub

    Private Sub frmIzborTBKC_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the shared view so the next user of the table sees every row.
        _Tarifa.vCarinskaTarifa.DefaultView.RowFilter = ""
    End Sub

    Private Sub frmIzborTBKC_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Handled keeps the filter box's own Enter from choosing again after FormClosed has
                ' cleared the filter (it would then take the first row of the whole tariff).
                e.Handled = True
                IzaberiTB()
            Case Keys.Escape
                ' Setting Cancel closes the dialog without changing TarifniBroj.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub dtgvTB_DoubleClick(sender As Object, e As EventArgs) Handles dtgvTB.DoubleClick
        IzaberiTB()
    End Sub

    Private Sub frmIzborTBKC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Typing starts in the code filter box.
        txtTarifniBroj.Focus()
    End Sub

    Private Sub dtgvTB_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dtgvTB.ColumnWidthChanged
        ' Keeps the filter boxes lined up with their columns after a resize.
        PodesiFiltere()
    End Sub

    Private Sub dtgvTB_Resize(sender As Object, e As EventArgs) Handles dtgvTB.Resize
        PodesiFiltere()
    End Sub
End Class
