' A lookup dialog that lists the rows of one type from a code table in a grid and returns the code
' and name of the row the user confirms. The caller sets Sifarnik before SifarnikTip, because the
' type setter writes a row filter on that table's default view. Typing in either filter box
' rebuilds that filter, and the arrow and page keys in those boxes move the grid's current row so
' typing can go on. Enter copies the current row into Sifra and Naziv and closes with DialogResult
' OK.
Imports Logistic.Controls

Public Class frmSifarnik
    Inherits System.Windows.Forms.Form

#Region "Deklaracije"

    ''' <summary>
    ''' True only while txtNaziv_Enter clears the other box, so txtFilter_TextChanged does not
    ''' replace the filter built from the box being entered.
    ''' </summary>
    Private _Ciscenje As Boolean = False

    Private _Sifarnik As DataTable
    Private _SifarnikTip As Integer

    Private Stil As DataGridTableStyle

#End Region

#Region "Argumenti"
    Private _Sifra As String = ""
    Private _Naziv As String = ""

#End Region

#Region "Property-ji"

    Public ReadOnly Property Sifra() As String
        Get
            Return _Sifra
        End Get
    End Property

    Public ReadOnly Property Naziv() As String
        Get
            Return _Naziv
        End Get
    End Property

    Public Property Sifarnik() As DataTable
        Get
            Return _Sifarnik
        End Get
        Set(ByVal Value As DataTable)
            _Sifarnik = Value
            ' The grid shows the table's DefaultView, which the filter setters narrow.
            dtgSifarnik.DataSource = _Sifarnik
        End Set
    End Property

    Public Property SifarnikTip() As Integer
        Get
            Return _SifarnikTip
        End Get
        Set(ByVal Value As Integer)
            _SifarnikTip = Value
            ' Throws if Sifarnik has not been set yet. Setting the type also drops any text
            ' filter; for example, 3 gives "SifarnikTip = 3".
            _Sifarnik.DefaultView.RowFilter = "SifarnikTip = " & _SifarnikTip.ToString
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The style's MappingName must equal the bound table's TableName, or the grid falls back to
    ''' its default columns.
    ''' </summary>
    Private Sub PodesiGrid()

        Stil = New DataGridTableStyle
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn
        KolonaNapomena = New Logistic.Controls.DataGridNoControlColumn

        SharedModule._Shared.PodesiStilGrida(Stil)
        Stil.HeaderFont = dtgSifarnik.HeaderFont

        'postavljamo atribute kolona
        With KolonaSifra
            .HeaderText = "Šifra"
            .MappingName = "Sifra"
            .NullText = ""
            .Width = 80
            .Alignment = HorizontalAlignment.Center
        End With

        With KolonaNaziv
            .Format = ""
            .HeaderText = "Naziv"
            ' The name column, the name filter and PrebaciPodatke all read the Vrednost field.
            .MappingName = "Vrednost"
            .NullText = ""
            .Width = 430
            .Alignment = HorizontalAlignment.Left
            .AutoVisina = True
        End With

        With KolonaNapomena
            .Format = ""
            .HeaderText = "Napom."
            .MappingName = "Napomena"
            .NullText = ""
            .Width = 100
            .Alignment = HorizontalAlignment.Left
        End With

        'dodajemo kolone u grid
        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        Stil.GridColumnStyles.Add(KolonaNapomena)

        'Dodajemo stil u grid
        Stil.MappingName = "Sifarnik"
        dtgSifarnik.TableStyles.Add(Stil)

    End Sub

    ''' <summary>
    ''' Handles both filter boxes. Setting e.Handled keeps the arrow keys from acting inside the
    ''' text box, and focus is handed back to the box after each move.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNaziv.KeyDown, txtSifra.KeyDown

        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Up stops at row 0 and Down stops at the last row of the filtered view. An
                    ' empty view or other error is swallowed.
                    If dtgSifarnik.CurrentRowIndex <> 0 Then
                        dtgSifarnik.CurrentRowIndex -= 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    If dtgSifarnik.CurrentRowIndex <> _Sifarnik.DefaultView.Count - 1 Then
                        dtgSifarnik.CurrentRowIndex += 1
                    End If
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' A page step is VisibleRowCount-1, so one row stays in view. With 10 visible
                ' rows, row 25 goes to 16, and row 5 clamps to 0.
                If dtgSifarnik.CurrentRowIndex - dtgSifarnik.VisibleRowCount < 0 Then
                    dtgSifarnik.CurrentRowIndex = 0
                Else
                    dtgSifarnik.CurrentRowIndex -= dtgSifarnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' With 30 filtered rows and 10 visible, row 25 clamps to 29 and row 5 goes to 14.
                If dtgSifarnik.CurrentRowIndex + dtgSifarnik.VisibleRowCount > _Sifarnik.DefaultView.Count Then
                    dtgSifarnik.CurrentRowIndex = _Sifarnik.DefaultView.Count - 1
                Else
                    dtgSifarnik.CurrentRowIndex += dtgSifarnik.VisibleRowCount - 1
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Close()
            Case Keys.F11
                ' F11 and F12 fade the form in steps of 0.01.
                If Me.Opacity > 0 Then
                    Me.Opacity = Me.Opacity - 0.01
                End If
            Case Keys.F12
                If Me.Opacity < 1 Then
                    Me.Opacity = Me.Opacity + 0.01
                End If
        End Select

    End Sub

    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.TextChanged, txtSifra.TextChanged

        If _Ciscenje Then Exit Sub

        Select Case sender.Name
            Case txtSifra.Name
                ' The code box matches a prefix (text*) and the name box a substring (*text*).
                ' Text is trimmed and escaped before it goes into LIKE. The type condition is
                ' always kept.
                _Sifarnik.DefaultView.RowFilter = "SifarnikTip = " & _SifarnikTip.ToString & " AND Sifra LIKE '" & SharedModule._Shared.EscapeLike(txtSifra.Text.Trim) & "*'"
            Case txtNaziv.Name
                _Sifarnik.DefaultView.RowFilter = "SifarnikTip = " & _SifarnikTip.ToString & " AND Vrednost LIKE '*" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
        End Select

    End Sub

    Private Sub frmSifarnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PodesiGrid()
    End Sub

    ''' <summary>
    ''' CurrentRowIndex indexes the DefaultView directly, so grid order must match view order. An
    ''' empty view returns empty strings but still reports OK.
    ''' </summary>
    Private Sub PrebaciPodatke()

        Me.DialogResult = DialogResult.OK
        If _Sifarnik.DefaultView.Count = 0 Then
            _Sifra = ""
            _Naziv = ""
        Else
            _Sifra = CStr(_Sifarnik.DefaultView(dtgSifarnik.CurrentRowIndex)("Sifra"))
            _Naziv = CStr(_Sifarnik.DefaultView(dtgSifarnik.CurrentRowIndex)("Vrednost"))
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Gives Enter, Escape, F11 and F12 the same meaning as in the filter boxes, without the
    ''' navigation keys.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Close()
            Case Keys.F11
                e.Handled = True
                If Me.Opacity > 0 Then
                    Me.Opacity = Me.Opacity - 0.01
                End If
            Case Keys.F12
                e.Handled = True
                If Me.Opacity < 1 Then
                    Me.Opacity = Me.Opacity + 0.01
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Only one text criterion is active at a time, because entering a box empties the other one.
    ''' </summary>
    Private Sub txtNaziv_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtSifra.Enter, txtNaziv.Enter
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
    ''' Keeps the boxes over their columns. With txtSifra at Left 0 and column widths 80 and 430,
    ''' txtNaziv starts at 81 and is 430 wide.
    ''' </summary>
    Private Sub PodesiFilter()
        txtSifra.Width = KolonaSifra.Width
        txtNaziv.Left = txtSifra.Left + txtSifra.Width + 1
        txtNaziv.Width = KolonaNaziv.Width
    End Sub

    ''' <summary>
    ''' Re-aligns the filter boxes whenever the user resizes the code or name column.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaSifra.WidthChanged, KolonaNaziv.WidthChanged
        PodesiFilter()
    End Sub

End Class
