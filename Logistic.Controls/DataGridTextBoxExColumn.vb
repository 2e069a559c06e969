Imports System.ComponentModel
Imports System.Globalization

''' <summary>
''' Kolona DataGrid-a čija se ćelija menja u polju TextBoxEx (TextBox), pa važe njegova pravila
''' unosa: NumberOnly, BrojDecimala, MaxLength, CharacterCasing. Prikaz ćelije koristi Format.
''' </summary>
Public Class DataGridTextBoxExColumn
    Inherits DataGridColumnStyle

    ''' <summary>
    ''' A single TextBoxEx serves every row: Edit moves it onto the cell, and Zavrsi or ConcedeFocus
    ''' hide it.
    ''' </summary>
    Private ReadOnly _textBox As New TextBoxEx()
    Private _format As String = ""
    ''' <summary>
    ''' Set once the user changes the text after Edit; Commit writes the value back only when it is
    ''' True.
    ''' </summary>
    Private _izmena As Boolean = False
    ''' <summary>
    ''' Holds the row being edited, or -1 when no edit is active; it is only set in Edit and cleared
    ''' in Zavrsi.
    ''' </summary>
    Private _redIzmene As Integer = -1

    Public Sub New()
        MyBase.New()
        _textBox.Visible = False
        _textBox.BorderStyle = BorderStyle.None
        _textBox.AcceptsEnter = True
        _textBox.SelectOnEnter = True
        _textBox.UseFocusColor = False
        ' Text changes reach the grid through TekstIzmenjen, which calls ColumnStartedEditing once
        ' per edit.
        AddHandler _textBox.TextChanged, AddressOf TekstIzmenjen
    End Sub

#Region "Osobine"
    Public ReadOnly Property TextBox() As TextBoxEx
        Get
            Return _textBox
        End Get
    End Property

    Public Property Format() As String
        Get
            Return _format
        End Get
        Set(ByVal value As String)
            ' Nothing is stored as "", which TekstCelije treats as no format; Invalidate repaints
            ' the column with the new format.
            _format = If(value, "")
            Invalidate()
        End Set
    End Property
#End Region

#Region "Vrednosti"
    ''' <summary>Tekst ćelije: NullText za prazno polje, inače vrednost po Format.</summary>
    Public Function TekstCelije(ByVal vrednost As Object) As String
        If vrednost Is Nothing OrElse vrednost Is DBNull.Value Then Return NullText
        If _format <> "" AndAlso TypeOf vrednost Is IFormattable Then
            ' This always uses CurrentCulture; e.g. Format "N2" renders 5 as 5.00 with the
            ' culture's separators.
            Return CType(vrednost, IFormattable).ToString(_format, CultureInfo.CurrentCulture)
        End If
        Return vrednost.ToString()
    End Function

    ''' <summary>Vrednost za upis u kolonu iz teksta polja; prazan tekst je DBNull.</summary>
    Public Function VrednostIzTeksta(ByVal tekst As String) As Object
        ' Blank text, whitespace-only text, and text equal to NullText are all stored as DBNull,
        ' so the exact NullText string can never be stored as a value.
        If tekst Is Nothing OrElse tekst.Trim() = "" OrElse tekst = NullText Then Return DBNull.Value
        Dim tip As Type = GetType(String)
        ' Without a PropertyDescriptor the target type stays String, and the text is returned
        ' unchanged.
        If PropertyDescriptor IsNot Nothing Then tip = PropertyDescriptor.PropertyType
        ' Nullable(Of T) is unwrapped, so e.g. an Integer? column parses as Integer.
        Dim osnovni As Type = If(Nullable.GetUnderlyingType(tip), tip)
        Select Case Type.GetTypeCode(osnovni)
            Case TypeCode.String, TypeCode.Object
                Return tekst
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                 TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                ' Numbers are first parsed as Decimal with NumberStyles.Any, then converted to the
                ' column type; e.g. "1.234,56" under a comma-decimal culture becomes 1234.56,
                ' which Convert.ChangeType rounds to 1235 for an Int32 column. A parse or overflow
                ' exception reaches Commit, which returns False.
                Dim broj As Decimal = Decimal.Parse(tekst.Trim(), NumberStyles.Any, CultureInfo.CurrentCulture)
                Return Convert.ChangeType(broj, osnovni, CultureInfo.CurrentCulture)
            Case Else
                ' Other types, such as DateTime or Boolean, are converted from the trimmed text
                ' with Convert.ChangeType.
                Return Convert.ChangeType(tekst.Trim(), osnovni, CultureInfo.CurrentCulture)
        End Select
    End Function
#End Region

#Region "Izmena"
    Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
        MyBase.SetDataGridInColumn(value)
        ' The TextBox is first removed from its previous grid, so at most one grid hosts it at a
        ' time.
        If _textBox.Parent IsNot Nothing Then _textBox.Parent.Controls.Remove(_textBox)
        If value IsNot Nothing Then value.Controls.Add(_textBox)
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal displayText As String, ByVal cellIsVisible As Boolean)
        If [readOnly] OrElse Me.ReadOnly Then Exit Sub
        _redIzmene = rowNum
        ' displayText from the grid takes priority; when it is Nothing, the current value is
        ' formatted the same way as for display.
        _textBox.Text = If(displayText, TekstCelije(GetColumnValueAtRow(source, rowNum)))
        ' The flag is cleared after the Text assignment, so loading the cell's text never counts
        ' as a user change, even if the box was still visible and TekstIzmenjen ran.
        _izmena = False
        ' The TextBox sits 1 pixel inside the cell and is kept at least 1x1.
        _textBox.Bounds = New Rectangle(bounds.X + 1, bounds.Y + 1, Math.Max(1, bounds.Width - 2), Math.Max(1, bounds.Height - 2))
        ' For an off-screen cell the text is loaded but the box stays hidden, and Commit then
        ' returns True without writing anything.
        _textBox.Visible = cellIsVisible
        If cellIsVisible Then
            _textBox.Focus()
            _textBox.SelectAll()
        End If
    End Sub

    Private Sub TekstIzmenjen(ByVal sender As Object, ByVal e As EventArgs)
        ' While the box is hidden, or once this edit has already been reported, no further
        ' ColumnStartedEditing call is made.
        If Not _textBox.Visible OrElse _izmena Then Exit Sub
        _izmena = True
        ' This tells the grid the cell is being edited, so the grid later calls Commit or Abort.
        ColumnStartedEditing(_textBox)
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        ' A hidden box means nothing is written, including after ConcedeFocus has hidden it.
        If Not _textBox.Visible Then Return True
        If _izmena Then
            Try
                SetColumnValueAtRow(dataSource, rowNum, VrednostIzTeksta(_textBox.Text))
            Catch ex As Exception
                ' Zavrsi is skipped here, so the box stays shown and _izmena stays True for
                ' another attempt.
                Return False
            End Try
        End If
        Zavrsi()
        Return True
    End Function

    Protected Overrides Sub Abort(ByVal rowNum As Integer)
        ' The typed text is discarded and the column value is left untouched.
        Zavrsi()
    End Sub

    Protected Overrides Sub ConcedeFocus()
        ' This only hides the box; _izmena and _redIzmene keep their values until the next Edit or
        ' Zavrsi.
        _textBox.Visible = False
    End Sub

    Private Sub Zavrsi()
        _izmena = False
        _redIzmene = -1
        ' Focus is returned to the grid before the box is hidden, so keyboard input stays with the
        ' grid.
        If _textBox.Focused AndAlso DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing Then
            DataGridTableStyle.DataGrid.Focus()
        End If
        _textBox.Visible = False
        Invalidate()
    End Sub
#End Region

#Region "Mere i crtanje"
    Private ReadOnly Property VisinaSlova() As Integer
        Get
            If DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing Then Return DataGridTableStyle.DataGrid.Font.Height
            Return Control.DefaultFont.Height
        End Get
    End Property

    Protected Overrides Function GetMinimumHeight() As Integer
        ' The height is the font height plus 3 pixels, which fits the 2-pixel top inset used in
        ' Paint; e.g. a 13-pixel font gives 16.
        Return VisinaSlova + 3
    End Function

    Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
        Return VisinaSlova + 3
    End Function

    Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
        Dim slova As Font = If(DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing, DataGridTableStyle.DataGrid.Font, Control.DefaultFont)
        Dim vel As SizeF = g.MeasureString(TekstCelije(value), slova)
        ' The width is the measured text rounded up plus 4 pixels; e.g. a measured width of 57.3
        ' gives 62.
        Return New Size(CInt(Math.Ceiling(vel.Width)) + 4, VisinaSlova + 3)
    End Function

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
        ' This shortest overload passes alignToRight as False, and the next overload then adds
        ' white and black brushes.
        Paint(g, bounds, source, rowNum, False)
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
        Paint(g, bounds, source, rowNum, Brushes.White, Brushes.Black, alignToRight)
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        g.FillRectangle(backBrush, bounds)
        Dim slova As Font = If(DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing, DataGridTableStyle.DataGrid.Font, Control.DefaultFont)
        ' Cells are always drawn on a single line with an ellipsis, and alignToRight is not used
        ' when drawing.
        Using sf As New StringFormat(StringFormatFlags.NoWrap)
            Select Case Alignment
                Case HorizontalAlignment.Center : sf.Alignment = StringAlignment.Center
                Case HorizontalAlignment.Right : sf.Alignment = StringAlignment.Far
                Case Else : sf.Alignment = StringAlignment.Near
            End Select
            sf.Trimming = StringTrimming.EllipsisCharacter
            g.DrawString(TekstCelije(GetColumnValueAtRow(source, rowNum)), slova, foreBrush, New RectangleF(bounds.X + 1, bounds.Y + 2, Math.Max(0, bounds.Width - 2), Math.Max(0, bounds.Height - 2)), sf)
        End Using
    End Sub
#End Region

End Class
