' Shows the shared excise table in a DataGrid as a picker and returns the chosen row's code and
' name through two read-only properties. On load the grid style is built, the table is bound and
' its view filter is reset. Typing in either box above the grid filters the view: by code prefix
' or by a substring of the name. Arrow and page keys in a box move the grid's current row while
' focus stays in the box. Enter sets DialogResult to OK and captures the current row, and the box
' widths follow the code and name column widths.
Imports Logistic.General.DSAkcize
Imports System.Windows.Forms
Imports System.Drawing

Public Class frmIzborAkcize

    Private Stil As DataGridTableStyle
    ''' <summary>
    ''' True only while one box clears the other, so that TextChanged leaves the current RowFilter
    ''' unchanged during the clear.
    ''' </summary>
    Private _Ciscenje As Boolean = False
    Private _Akcize As AkcizaDataTable
    ''' <summary>
    ''' Stays empty unless PrebaciPodatke finds a row, so closing with Escape or with an empty view
    ''' leaves both results empty.
    ''' </summary>
    Private _Sifra As String = ""
    Private _Naziv As String = ""

    ReadOnly Property Sifra() As String
        Get
            Return _Sifra
        End Get
    End Property

    ReadOnly Property Naziv() As String
        Get
            Return _Naziv
        End Get
    End Property

    ' **********************************************************************************
    ' * PODESAVANJE FILTER TEXTBOXEVA SA GRIDOM
    ' **********************************************************************************

#Region "Podesavanje filter textboxeva"

    ''' <summary>
    ''' Lines the boxes up over the columns: txtNaziv starts one pixel past txtSifra's right edge.
    ''' For example, Left 0 and code width 80 give txtNaziv.Left 81 and a width equal to the name
    ''' column's.
    ''' </summary>
    Private Sub PodesiFilter()
        txtSifra.Width = KolonaSifra.Width
        txtNaziv.Left = txtSifra.Left + txtSifra.Width + 1
        txtNaziv.Width = KolonaNaziv.Width
    End Sub

#End Region

    ' **********************************************************************************
    ' * PODESAVANJE GRIDA
    ' **********************************************************************************

#Region "Podesavanje grida"

    Private Sub PodesiGrid()
        Stil = New DataGridTableStyle
        ' The WidthChanged handler is bound to these fields, so assigning new columns here moves
        ' it onto the new instances.
        KolonaSifra = New Logistic.Controls.DataGridNoControlColumn
        KolonaNaziv = New Logistic.Controls.DataGridNoControlColumn
        KolonaIznos = New Logistic.Controls.DataGridNoControlColumn
        KolonaProcenat = New Logistic.Controls.DataGridNoControlColumn
        KolonaJM = New Logistic.Controls.DataGridNoControlColumn

        ' Shared styling is applied first, so the header font set on the next line overrides it.
        _Shared.PodesiStilGrida(Stil)

        Stil.HeaderFont = dtgAkcize.HeaderFont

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
            .MappingName = "Naziv"
            .NullText = ""
            .Width = 430
            .Alignment = HorizontalAlignment.Left
            .AutoVisina = True
        End With

        With KolonaIznos
            .Format = "n"
            .HeaderText = "Iznos"
            .MappingName = "Iznos"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .SakriNule = True
        End With

        With KolonaProcenat
            .Format = "n"
            .HeaderText = "Procenat"
            .MappingName = "Procenat"
            .NullText = ""
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .SakriNule = True
        End With

        With KolonaJM
            .Format = ""
            .HeaderText = "JM"
            .MappingName = "JM"
            .NullText = ""
            .Width = 40
            .Alignment = HorizontalAlignment.Center
        End With

        Stil.GridColumnStyles.Add(KolonaSifra)
        Stil.GridColumnStyles.Add(KolonaNaziv)
        Stil.GridColumnStyles.Add(KolonaIznos)
        Stil.GridColumnStyles.Add(KolonaProcenat)
        Stil.GridColumnStyles.Add(KolonaJM)
        ' The style applies only when this matches the bound table's name, and each column's
        ' MappingName must match a column of that table.
        Stil.MappingName = "Akciza"

        dtgAkcize.TableStyles.Add(Stil)
    End Sub

    ''' <summary>
    ''' The style is added before binding, so the grid is never drawn with its default columns.
    ''' </summary>
    Private Sub Inicijalizacija()
        PodesiGrid()
        _Akcize = _Shared.Sifarnici.Akcize.Akciza
        ' The table is shared: a filter left by the last opening would hide rows behind empty boxes.
        _Akcize.DefaultView.RowFilter = ""
        dtgAkcize.DataSource = _Akcize
    End Sub

    ''' <summary>
    ''' Enter and Escape work as in the form handler. F11 and F12 change opacity in steps of 0.01.
    ''' </summary>
    Private Sub txtFilter_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifra.KeyDown, txtNaziv.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Try
                    e.Handled = True
                    ' Stops at the first row. The empty Try absorbs any error from setting the
                    ' index, for example on an empty view.
                    If dtgAkcize.CurrentRowIndex <> 0 Then dtgAkcize.CurrentRowIndex -= 1
                Catch
                End Try
                ' The boxes are late-bound Objects here, so focus is returned to whichever box
                ' raised the key.
                If Not sender.Focused Then sender.focus()
            Case Keys.Down
                Try
                    e.Handled = True
                    ' The upper bound is the filtered view's count, not the table's, because the
                    ' grid shows the view.
                    If dtgAkcize.CurrentRowIndex <> _Akcize.DefaultView.Count - 1 Then dtgAkcize.CurrentRowIndex += 1
                Catch
                End Try
                If Not sender.Focused Then sender.focus()
            Case Keys.PageUp
                ' Moves one page less one row, clamped at zero: row 5 with 10 visible rows goes to
                ' 0, and row 25 goes to 16.
                If dtgAkcize.CurrentRowIndex - dtgAkcize.VisibleRowCount < 0 Then
                    dtgAkcize.CurrentRowIndex = 0
                Else
                    dtgAkcize.CurrentRowIndex -= (dtgAkcize.VisibleRowCount - 1)
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.PageDown
                ' With 30 rows in view and 10 visible, row 25 clamps to 29 and row 5 moves to 14.
                If dtgAkcize.CurrentRowIndex + dtgAkcize.VisibleRowCount > _Akcize.DefaultView.Count Then
                    dtgAkcize.CurrentRowIndex = _Akcize.DefaultView.Count - 1
                Else
                    dtgAkcize.CurrentRowIndex += (dtgAkcize.VisibleRowCount - 1)
                End If
                If Not sender.Focused Then sender.focus()
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0 Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1 Then Me.Opacity += 0.01
        End Select
    End Sub

    ''' <summary>
    ''' Each box sets the whole RowFilter, so only the last edited box filters: code is matched as a
    ''' prefix and name anywhere in the text. The text is trimmed and passed through EscapeLike
    ''' before it goes inside the quotes.
    ''' </summary>
    Private Sub txtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtNaziv.TextChanged
        If _Ciscenje Then Exit Sub
        Select Case sender.Name
            Case txtSifra.Name
                _Akcize.DefaultView.RowFilter = "Sifra LIKE '" & SharedModule._Shared.EscapeLike(txtSifra.Text.Trim) & "*'"
            Case txtNaziv.Name
                _Akcize.DefaultView.RowFilter = "Naziv LIKE '*" & SharedModule._Shared.EscapeLike(txtNaziv.Text.Trim) & "*'"
        End Select
    End Sub

#End Region

    ' **********************************************************************************
    ' * DOGADJAJI NA FORMI
    ' **********************************************************************************

#Region "Dogadjaji na formi"

    Private Sub frmSifarnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Inicijalizacija()
    End Sub

    ''' <summary>
    ''' DialogResult is set before Close so the caller sees OK even when the view is empty and both
    ''' results are empty strings.
    ''' </summary>
    Private Sub PrebaciPodatke()
        Me.DialogResult = DialogResult.OK
        If _Akcize.DefaultView.Count = 0 Then
            _Sifra = ""
            _Naziv = ""
        Else
            ' Reads from the filtered DefaultView, which the grid displays, so CurrentRowIndex
            ' points to the row the user sees.
            _Sifra = _Akcize.DefaultView(dtgAkcize.CurrentRowIndex)("Sifra")
            _Naziv = _Akcize.DefaultView(dtgAkcize.CurrentRowIndex)("Naziv")
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives the same Enter, Escape and opacity keys without the row navigation.
    ''' </summary>
    Private Sub frmSifarnik_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PrebaciPodatke()
            Case Keys.Escape
                Me.Close()
            Case Keys.F11
                If Me.Opacity > 0 Then Me.Opacity -= 0.01
            Case Keys.F12
                If Me.Opacity < 1 Then Me.Opacity += 0.01
        End Select
    End Sub

    ''' <summary>
    ''' Entering one box clears the other. The flag keeps that clear from rewriting the filter.
    ''' </summary>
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
    ''' Keeps the boxes aligned when the user resizes the code or name column.
    ''' </summary>
    Private Sub Kolona_WidthChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KolonaSifra.WidthChanged, KolonaNaziv.WidthChanged
        PodesiFilter()
    End Sub

#End Region

End Class
