' Event handlers for a form whose grid edits the item rows of an order held in
' _Nalog.NalogCarinjenjeStavka. Most handlers only route grid events, keystrokes, buttons and
' context-menu clicks to worker methods of the same partial class. The handlers also do some work
' of their own: they fill item fields from _SifarnikRobe when a code is typed, rebuild the
' DataView row filter from the filter text boxes, attach per-column key handlers to the grid's
' editing TextBox, and paint the column headers and row numbers themselves. The table's
' DefaultView is the shared state: the filter narrows it, and CellEndEdit writes through it by
' grid row index.
Imports Logistic.General
Imports Logistic.General.DSNalogCarinjenje
Imports Logistic.General.DSSifarnikRobeKomintentTableAdapters
Imports Logistic.General.DSNalogCarinjenjeTableAdapters
Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.Documents
Imports Logistic.General.DSSpecifikacijaIsprava

Partial Public Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handlers below identify grid columns by their Name property, and the filter builder uses
    ''' their DataPropertyName, so renaming a column or rebinding it changes both paths.
    ''' </summary>
    Private WithEvents colBrojFakture As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colSifraRobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colNazivRobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colTarifnaOznaka As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colZemljaPorekla As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colJM As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents colKolicina As Logistic.Controls.DataGridViewNumericTextBoxColumn
    Private WithEvents colTezina As Logistic.Controls.DataGridViewNumericTextBoxColumn
    Private WithEvents colCena As Logistic.Controls.DataGridViewNumericTextBoxColumn
    Private WithEvents colRBFaktura As Logistic.Controls.DataGridViewNumericTextBoxColumn
    ''' <summary>
    ''' colEUR and colIsprave are image columns whose bound values CellFormatting replaces with an
    ''' icon or nothing.
    ''' </summary>
    Private WithEvents colEUR As System.Windows.Forms.DataGridViewImageColumn
    Private WithEvents colIsprave As System.Windows.Forms.DataGridViewImageColumn

    ''' <summary>
    ''' Holds an item number, an index and an error text together as one record.
    ''' </summary>
    Private Class NalogStavkaGreska
        Public RB As Integer
        Public Index As Integer
        Public OpisGreske As String
    End Class

    ''' <summary>
    ''' Runs after a cell edit is committed. Only the item-code column is handled here.
    ''' </summary>
    Private Sub dtgvStavke_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvStavke.CellEndEdit
        Select Case dtgvStavke.Columns(e.ColumnIndex).Name
            Case colSifraRobe.Name

                Try
                    Dim Sifra As String
                    Dim RobaRow As DSSifarnikRobeKomintent.SifarnikRobeRow
                    ' Trimming means a code typed with stray spaces still matches. An empty result
                    ' leaves the row untouched.
                    Sifra = dtgvStavke.Item(e.ColumnIndex, e.RowIndex).Value.ToString.Trim
                    If String.IsNullOrEmpty(Sifra) Then Exit Sub

                    ' The first catalogue row whose SifraRobe equals the code exactly is taken. If
                    ' no row matches, the code the user typed stays and the other fields are left
                    ' as they were.
                    RobaRow = _SifarnikRobe.SifarnikRobe.FirstOrDefault(Function(roba) roba.SifraRobe = Sifra)

                    If Not RobaRow Is Nothing Then
                        ' Rows are written through DefaultView(e.RowIndex) and not through the
                        ' table. Grid row indexes follow the filtered and sorted view, so this
                        ' targets the row the user is actually looking at.
                        Me._Nalog.NalogCarinjenjeStavka.DefaultView(e.RowIndex)("SifraRobe") = RobaRow.SifraRobe
                        Me._Nalog.NalogCarinjenjeStavka.DefaultView(e.RowIndex)("NazivRobe") = RobaRow.NazivRobe
                        Me._Nalog.NalogCarinjenjeStavka.DefaultView(e.RowIndex)("TarifnaOznaka") = RobaRow.TarifnaOznaka
                        Me._Nalog.NalogCarinjenjeStavka.DefaultView(e.RowIndex)("JM") = RobaRow.JM
                        Me._Nalog.NalogCarinjenjeStavka.DefaultView(e.RowIndex)("ZemljaPorekla") = RobaRow.ZemljaPorekla
                    End If
                Catch ex As Exception
                End Try
        End Select

    End Sub
    Private Sub dtgStavke_mouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtgvStavke.MouseUp

    End Sub

    Private Sub frmNalogCarinjenje_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Tag identifies this form in the shared list of open documents, and closing the form
        ' removes it from that list.
        SharedModule._Shared.ObrisiFormuIzListeOtvornihDokumenata(Me.Tag)
    End Sub
    Private Sub cmdTroskovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTroskovi.Click
        ObracunajTroskove()
    End Sub
    Private Sub dtgvStavke_CancelRowEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.QuestionEventArgs) Handles dtgvStavke.CancelRowEdit
        Me._Nalog.RejectChanges()
    End Sub
    Private Sub dtgvStavke_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvStavke.CellContentDoubleClick
        ' ColumnIndex is -1 when the row header is clicked, and Columns(-1) would throw.
        If e.ColumnIndex = -1 Then Exit Sub
        Select Case dtgvStavke.Columns(e.ColumnIndex).Name
            Case colIsprave.Name : PrikaziIsprave(e.RowIndex)
            Case Else

        End Select
    End Sub
    Private Sub dtgvStavke_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvStavke.CellDoubleClick
        If e.ColumnIndex = -1 Then Exit Sub
        Select Case dtgvStavke.Columns(e.ColumnIndex).Name
            Case colIsprave.Name : PrikaziIsprave(e.RowIndex)
            ' Only CellDoubleClick handles colEUR. A double-click anywhere in that cell marks the
            ' row, not just a click on its image.
            Case colEUR.Name : ObeleziZaEUR(e.RowIndex)
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Takes the new-row event arguments of a DataTable. The table's Count is read before the new
    ''' row is added. Example: with 3 item rows, the new row gets RedniBroj 4.
    ''' </summary>
    Private Sub DodatRed(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs)
        e.Row("RedniBroj") = _Nalog.NalogCarinjenjeStavka.Count + 1
    End Sub
    Private Sub dtgvStavke_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dtgvStavke.CellFormatting
        If e.ColumnIndex = -1 Then Exit Sub
        Select Case dtgvStavke.Columns(e.ColumnIndex).Name
            Case colEUR.Name
                ' A value of 0 shows an empty cell. Any other value shows the check icon.
                If (e.Value = 0) Then
                    e.Value = Nothing
                Else
                    e.Value = My.Resources.document_check16
                End If
            Case colIsprave.Name
                ' An empty or blank text shows nothing and any text shows the icon. A DBNull value
                ' also gives "" through ToString.
                If e.Value.ToString.Trim = "" Then
                    e.Value = Nothing
                Else
                    e.Value = My.Resources.check216
                End If
            Case Else
        End Select
    End Sub
    Private Sub dtgvStavke_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dtgvStavke.CellPainting
        ' RowIndex -1 means a column header cell. Data cells are left to the grid's default
        ' painting.
        If e.RowIndex = -1 Then

            Dim gradientBrushColor1 As Color = Nothing
            Dim gradientBrushColor2 As Color = Nothing
            gradientBrushColor1 = Color.FromArgb(200, 220, 250)
            gradientBrushColor2 = Color.FromArgb(130, 170, 225)
            ' The 90-degree angle runs the gradient from top to bottom, going from the lighter
            ' blue to the darker one.
            Using gradientBrush As New Drawing2D.LinearGradientBrush(e.CellBounds, gradientBrushColor1, gradientBrushColor2, 90.0F)
                e.Graphics.FillRectangle(gradientBrush, e.CellBounds)
            End Using

            ' Draws a one-pixel separator at the right edge of the header, inset 4 pixels from the
            ' top and bottom.
            Dim x As Integer = e.CellBounds.Left + e.CellBounds.Width - 1
            Using linePen As New Pen(Brushes.LightSteelBlue)
                e.Graphics.DrawLine(linePen, New Point(x, 4), New Point(x, e.CellBounds.Height - 4))
            End Using
            e.PaintContent(e.CellBounds)

            ' Handled = True stops the grid from painting its own header over the custom
            ' background.
            e.Handled = True
        End If

    End Sub
    Private Sub dtgvStavke_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles dtgvStavke.CellValidating
        Dim coloana As String = dtgvStavke.Columns(e.ColumnIndex).Name
        If coloana = colKolicina.Name Then
            ' Only an error icon and message are set here. e.Cancel is never set, so an empty
            ' quantity is still accepted and the user can leave the cell.
            If String.IsNullOrEmpty(e.FormattedValue.ToString) Then
                dtgvStavke.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Količina se mora uneti!"
            Else
                dtgvStavke.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
            End If
        End If
    End Sub
    Private Sub dtgvStavke_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dtgvStavke.EditingControlShowing
        Dim tBox As TextBox = e.Control
        If Not tBox Is Nothing Then
            Dim coloana As String = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name
            ' The grid reuses one editing TextBox across cells, so every handler is removed first:
            ' only the current column's handler stays, and it fires once.
            RemoveHandler tBox.KeyDown, AddressOf Me.SifraKeyDown
            RemoveHandler tBox.KeyDown, AddressOf Me.TarifaKeyDown
            RemoveHandler tBox.KeyDown, AddressOf Me.ZemljaKeyDown
            RemoveHandler tBox.KeyDown, AddressOf Me.JMKeyDown
            RemoveHandler tBox.KeyDown, AddressOf Me.TezinaKolicinaCenaKeyDown
            ' Select Case True takes the first case that is true. Code and name share
            ' SifraKeyDown. Columns not listed here get no key handler, because every handler was
            ' removed above.
            Select Case True
                Case coloana = colSifraRobe.Name OrElse coloana = colNazivRobe.Name ' sifra robe

                    AddHandler tBox.KeyDown, AddressOf Me.SifraKeyDown
                Case coloana = colTarifnaOznaka.Name

                    AddHandler tBox.KeyDown, AddressOf Me.TarifaKeyDown
                Case coloana = colZemljaPorekla.Name

                    AddHandler tBox.KeyDown, AddressOf Me.ZemljaKeyDown
                Case coloana = colJM.Name

                    AddHandler tBox.KeyDown, AddressOf Me.JMKeyDown

                Case coloana = colKolicina.Name OrElse coloana = colTezina.Name OrElse coloana = colCena.Name

                    AddHandler tBox.KeyDown, AddressOf Me.TezinaKolicinaCenaKeyDown

            End Select

        End If
    End Sub
    Private Sub dtgvStavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtgvStavke.KeyDown
        ' After a click on the empty area (MouseDown) there is no current cell for the keys below.
        If dtgvStavke.CurrentCell Is Nothing Then Exit Sub
        Select Case e.KeyCode
            ' Space marks each selected cell's row, one call per selected cell. A row with two
            ' selected cells in the column is passed twice.
            Case Keys.Space
                Dim coloana As String = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name
                Select Case coloana
                    Case colEUR.Name
                        For Each oznacenaCelija As DataGridViewCell In dtgvStavke.SelectedCells
                            ObeleziZaEUR(oznacenaCelija.RowIndex)
                        Next
                End Select
            ' F4 opens the lookup for the current column. Zemlja porekla and JM share
            ' PrikaziSifarnik and differ only by its second argument, 2 or 10. The numeric columns
            ' open a calculator.
            Case Keys.F4
                Dim coloana As String = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name

                Select Case True
                    Case coloana = colSifraRobe.Name OrElse coloana = colNazivRobe.Name
                        PrikaziSifarnikRobe(dtgvStavke.CurrentCell.RowIndex)
                    Case coloana = colTarifnaOznaka.Name : PrikaziTarifu(dtgvStavke.CurrentCell)
                    Case coloana = colZemljaPorekla.Name : PrikaziSifarnik(dtgvStavke.CurrentCell, 2)
                    Case coloana = colJM.Name : PrikaziSifarnik(dtgvStavke.CurrentCell, 10)
                    Case coloana = colKolicina.Name OrElse coloana = colTezina.Name OrElse coloana = colCena.Name
                        PrikaziKalkulator(dtgvStavke.CurrentCell)
                End Select
            ' F10 reacts only in the tariff column.
            Case Keys.F10
                Dim coloana As String = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name

                Select Case coloana
                    Case colTarifnaOznaka.Name : PrikaziUnetaNaimenovanja()
                    Case Else
                End Select

            Case Keys.Enter
                Dim coloana As String = dtgvStavke.Columns(dtgvStavke.CurrentCell.ColumnIndex).Name
                Select Case coloana
                    Case colIsprave.Name
                        PrikaziIsprave(dtgvStavke.CurrentCell.RowIndex)
                        ' Handled stops the grid from moving to the next row after the documents
                        ' are shown.
                        e.Handled = True
                End Select

            Case Keys.V
                ' Ctrl+V runs the same paste as the context menu item.
                If e.Control Then NalepiPodatke()
        End Select
    End Sub
    Private Sub cmnuNalepi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuNalepi.Click
        NalepiPodatke()
    End Sub
    Private Sub cmnuKopiraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuKopiraj.Click
        KopirajPodatke()
    End Sub
    Private Sub dtgvStavke_MouseDown(sender As Object, e As MouseEventArgs) Handles dtgvStavke.MouseDown
        ' HitTest gives RowIndex -1 for a click on headers or on empty space below the rows.
        ' Clearing CurrentCell there is what leaves KeyDown with no current cell.
        Dim selektovanRed As Integer = dtgvStavke.HitTest(e.X, e.Y).RowIndex
        If selektovanRed = -1 Then
            dtgvStavke.ClearSelection()
            dtgvStavke.CurrentCell = Nothing
        End If
    End Sub
    Private Sub dtgvStavke_Resize(sender As Object, e As EventArgs) Handles dtgvStavke.Resize
        ' Width changes of either the grid or any single column both rerun PodesiSirineFilter.
        PodesiSirineFilter()
    End Sub
    Private Sub dtgvStavke_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles dtgvStavke.ColumnWidthChanged
        PodesiSirineFilter()
    End Sub
    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtBrojFaktureFilter.TextChanged, txtRBFaktureFilter.TextChanged,
        txtSifraFilter.TextChanged, txtTOznakaFilter.TextChanged, txtZPFilter.TextChanged, txtJMFilter.TextChanged, txtNazivFilter.TextChanged,
        txtCenaFilter.TextChanged, txtTezinaFilter.TextChanged, txtKolFilter.TextChanged, txtEURFilter.TextChanged
        ' The filter is rebuilt from every box on each keystroke in any of them. _filtering stays
        ' True for the whole rebuild and is cleared only at the end.
        _filtering = True

        ' The old filter is cleared first, so each rebuild starts from all rows rather than from
        ' the previous subset.
        Me._Nalog.NalogCarinjenjeStavka.DefaultView.RowFilter = ""
        Dim rowFilter As String
        Dim noviRowFilter As String = ""

        If Not String.IsNullOrEmpty(txtBrojFaktureFilter.Text) Then
            ' LIKE with '*' on both sides matches the text anywhere in the value. EscapeLike doubles
            ' single quotes, so the text stays inside the literal: O'Neil becomes 'O''Neil'.
            rowFilter = Me.colBrojFakture.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtBrojFaktureFilter.Text) & "*'"
        End If
        If Not String.IsNullOrEmpty(txtRBFaktureFilter.Text) Then
            ' Numeric boxes add a condition only when IsNumeric accepts their text. Other text
            ' adds nothing, and that box is ignored. The invoice number is inserted exactly as
            ' typed.
            If IsNumeric(txtRBFaktureFilter.Text) Then
                noviRowFilter = Me.colRBFaktura.DataPropertyName & " =" & txtRBFaktureFilter.Text

                ' Every condition is joined with AND, so a row must match all non-empty boxes.
                ' Text boxes use contains-matching, while numeric boxes need equality.
                If Not String.IsNullOrEmpty(rowFilter) Then
                    rowFilter &= " AND " & noviRowFilter
                Else
                    rowFilter = noviRowFilter
                End If
            End If
        End If
        If Not String.IsNullOrEmpty(txtSifraFilter.Text) Then
            noviRowFilter = Me.colSifraRobe.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtSifraFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(rowFilter) Then
                rowFilter &= " AND " & noviRowFilter
            Else
                rowFilter = noviRowFilter
            End If
        End If
        If Not String.IsNullOrEmpty(txtNazivFilter.Text) Then
            noviRowFilter = Me.colNazivRobe.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtNazivFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(rowFilter) Then
                rowFilter &= " AND " & noviRowFilter
            Else
                rowFilter = noviRowFilter
            End If
        End If
        If Not String.IsNullOrEmpty(txtTOznakaFilter.Text) Then
            noviRowFilter = Me.colTarifnaOznaka.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtTOznakaFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(rowFilter) Then
                rowFilter &= " AND " & noviRowFilter
            Else
                rowFilter = noviRowFilter
            End If
        End If
        If Not String.IsNullOrEmpty(txtZPFilter.Text) Then
            noviRowFilter = Me.colZemljaPorekla.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtZPFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(rowFilter) Then
                rowFilter &= " AND " & noviRowFilter
            Else
                rowFilter = noviRowFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtEURFilter.Text) Then 'filter za eur/din
            If IsNumeric(txtEURFilter.Text) Then
                ' The value is compared directly to the colEUR column. Example: typing 0 shows
                ' only rows whose EUR value is 0, which are the rows CellFormatting shows without
                ' an icon.
                noviRowFilter = Me.colEUR.DataPropertyName & "=" & txtEURFilter.Text
                If Not String.IsNullOrEmpty(rowFilter) Then
                    rowFilter &= " AND " & noviRowFilter
                Else
                    rowFilter = noviRowFilter
                End If
            End If
        End If

        If Not String.IsNullOrEmpty(txtJMFilter.Text) Then
            noviRowFilter = Me.colJM.DataPropertyName & " LIKE '*" & SharedModule._Shared.EscapeLike(txtJMFilter.Text) & "*'"
            If Not String.IsNullOrEmpty(rowFilter) Then
                rowFilter &= " AND " & noviRowFilter
            Else
                rowFilter = noviRowFilter
            End If
        End If

        If Not String.IsNullOrEmpty(txtKolFilter.Text) Then
            If IsNumeric(txtKolFilter.Text) Then
                ' Converts the typed number into the invariant form the row filter expects: dots
                ' are removed and the comma becomes the decimal point. Example: "1.234,5" becomes
                ' "1234.5", giving the condition "<quantity column> = 1234.5".
                noviRowFilter = Me.colKolicina.DataPropertyName & " = " & txtKolFilter.Text.Replace(".", "").Replace(",", ".")
                If Not String.IsNullOrEmpty(rowFilter) Then
                    rowFilter &= " AND " & noviRowFilter
                Else
                    rowFilter = noviRowFilter
                End If
            End If
        End If

        If Not String.IsNullOrEmpty(txtTezinaFilter.Text) Then
            If IsNumeric(txtTezinaFilter.Text) Then
                ' Same conversion as for quantity. Example: "12,75" gives "<weight column> =
                ' 12.75".
                noviRowFilter = Me.colTezina.DataPropertyName & " = " & txtTezinaFilter.Text.Replace(".", "").Replace(",", ".")
                If Not String.IsNullOrEmpty(rowFilter) Then
                    rowFilter &= " AND " & noviRowFilter
                Else
                    rowFilter = noviRowFilter
                End If
            End If
        End If

        If Not String.IsNullOrEmpty(txtCenaFilter.Text) Then
            If IsNumeric(txtCenaFilter.Text) Then
                ' Same conversion again. Example: "2.000" loses its dot and becomes "2000".
                noviRowFilter = Me.colCena.DataPropertyName & " = " & txtCenaFilter.Text.Replace(".", "").Replace(",", ".")
                If Not String.IsNullOrEmpty(rowFilter) Then
                    rowFilter &= " AND " & noviRowFilter
                Else
                    rowFilter = noviRowFilter
                End If
            End If
        End If

        ' If every box is empty, no condition was added and all rows are shown again. IspisiUkupno
        ' runs only after the new filter is in place.
        Me._Nalog.NalogCarinjenjeStavka.DefaultView.RowFilter = rowFilter
        IspisiUkupno()
        _filtering = False

    End Sub
    Private Sub cmdResetFilter_Click(sender As Object, e As EventArgs) Handles cmdResetFilter.Click
        ResetujFilter()
    End Sub
    Private Sub dtgvStavke_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles dtgvStavke.RowPostPaint
        ' Draws the 1-based row number into the first 30 pixels of each row, which covers the row
        ' header area.
        Dim sb As New SolidBrush(dtgvStavke.RowHeadersDefaultCellStyle.ForeColor)
        Dim headerBounds As New RectangleF(e.RowBounds.Location.X,
                                           e.RowBounds.Location.Y,
                                           30,
                                           e.RowBounds.Height)
        ' Far alignment right-aligns the number inside the 30-pixel band, and Center centres it
        ' vertically. Example: RowIndex 0 is drawn as "1".
        Dim centerFormat As New StringFormat With _
        {
            .Alignment = StringAlignment.Far,
            .LineAlignment = StringAlignment.Center
         }
        ' The row's inherited font is used when it is set, and otherwise the grid's own font.
        e.Graphics.DrawString((e.RowIndex + 1).ToString, If(e.InheritedRowStyle.Font, dtgvStavke.Font), sb, headerBounds, centerFormat)
    End Sub
    Private Sub cmnuSnimiUSifarnik_Click(sender As Object, e As EventArgs) Handles cmnuSnimiUSifarnik.Click
        SnimiUSifarnik()
    End Sub
    Private Sub cmnuNalepiStavku_Click(sender As Object, e As EventArgs) Handles cmnuNalepiStavku.Click
        PasteNoveRedove()
    End Sub
    Private Sub cmnuObrisiStavke_Click(sender As Object, e As EventArgs) Handles cmnuObrisiStavke.Click
        Obrisi()
    End Sub
    Private Sub cmdIsprave_Click(sender As Object, e As EventArgs) Handles cmdIsprave.Click
        PopuniIsprave()
    End Sub
    Private Sub cmnuDodajStavke_Click(sender As Object, e As EventArgs) Handles cmnuDodajStavke.Click
        DodajViseStavki()
    End Sub

    Private Sub cmdProveriTekst_Click(sender As Object, e As EventArgs) Handles cmdProveriTekst.Click
        ' The text check runs only when the button is clicked, not during editing.
        IzvrsiKontroluZaKaraktere()
    End Sub

End Class
