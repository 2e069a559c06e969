Imports System.Globalization

''' <summary>
''' Tekstualna kolona DataGrid-a. Kad je kolona (ili tabela) samo za čitanje ne otvara polje za
''' izmenu, pa klik i dvoklik ostaju tabeli. SakriNule prikazuje nulu kao praznu ćeliju,
''' AutoVisina prelama dug tekst u više redova, FixedWidth drži širinu kolone, a SetCellFormat
''' pre crtanja svake ćelije pita za stil slova reda.
''' </summary>
Public Class DataGridNoControlColumn
    Inherits DataGridTextBoxColumn

    ''' <summary>Red koji se crta (indeks u listi tabele) i stil slova kojim se crta.</summary>
    Public Class DataGridFormatCellEventArgs
        Inherits EventArgs

        Private _row As Integer
        Private _fontStyle As FontStyle

        Public Sub New(ByVal row As Integer, ByVal stil As FontStyle)
            _row = row
            _fontStyle = stil
        End Sub

        Public ReadOnly Property Row() As Integer
            Get
                Return _row
            End Get
        End Property

        ''' <summary>
        ''' Paint sets it to Regular before each cell; a handler may change it, and Paint then
        ''' compares it with the grid font's own style.
        ''' </summary>
        Public Property FontStyle() As FontStyle
            Get
                Return _fontStyle
            End Get
            Set(ByVal value As FontStyle)
                _fontStyle = value
            End Set
        End Property
    End Class

    Public Event SetCellFormat(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)

    Private _autoVisina As Boolean = False
    Private _sakriNule As Boolean = False
    ''' <summary>
    ''' 0 means free width; a positive value is restored by ZadrziSirinu after every width change.
    ''' </summary>
    Private _fixedWidth As Integer = 0

    Public Sub New()
        MyBase.New()
        ' WidthChanged also fires on user resizing, which lets ZadrziSirinu snap the column back
        ' to FixedWidth.
        AddHandler WidthChanged, AddressOf ZadrziSirinu
    End Sub

#Region "Osobine"
    Public Property AutoVisina() As Boolean
        Get
            Return _autoVisina
        End Get
        Set(ByVal value As Boolean)
            ' Paint only drops NoWrap and ellipsis trimming; nothing in this class changes the row
            ' height, so wrapped lines that go past the cell bottom are cut off.
            _autoVisina = value
        End Set
    End Property

    Public Property SakriNule() As Boolean
        Get
            Return _sakriNule
        End Get
        Set(ByVal value As Boolean)
            _sakriNule = value
        End Set
    End Property

    ''' <summary>Širina koju kolona zadržava i kad je korisnik razvuče (0: slobodna širina).</summary>
    Public Property FixedWidth() As Integer
        Get
            Return _fixedWidth
        End Get
        Set(ByVal value As Integer)
            _fixedWidth = value
            If value > 0 Then Width = value
        End Set
    End Property
#End Region

    Private Sub ZadrziSirinu(ByVal sender As Object, ByVal e As EventArgs)
        ' Setting Width re-raises WidthChanged, but the nested call then finds Width equal to
        ' _fixedWidth and stops.
        If _fixedWidth > 0 AndAlso Width <> _fixedWidth Then Width = _fixedWidth
    End Sub

    ''' <summary>Tekst ćelije onako kako se prikazuje: NullText, Format i SakriNule.</summary>
    Public Function TekstCelije(ByVal vrednost As Object) As String
        ' The null check comes first, so SakriNule and Format never see DBNull.
        If vrednost Is Nothing OrElse vrednost Is DBNull.Value Then Return NullText
        ' A hidden zero becomes an empty cell before Format is applied; e.g. 0D, 0.0 and the
        ' string "0" all display as "".
        If _sakriNule AndAlso JeNula(vrednost) Then Return ""
        If Format <> "" AndAlso TypeOf vrednost Is IFormattable Then
            ' FormatInfo, when set, takes priority over the current culture; e.g. Format "N2"
            ' turns 1234.5 into "1,234.50" under an English culture.
            Return CType(vrednost, IFormattable).ToString(Format, If(FormatInfo, CultureInfo.CurrentCulture))
        End If
        Return vrednost.ToString()
    End Function

    Private Shared Function JeNula(ByVal vrednost As Object) As Boolean
        ' Only numeric type codes and strings are checked; Boolean, DateTime and every other type
        ' never count as zero.
        Select Case Type.GetTypeCode(vrednost.GetType())
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                 TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                Return Convert.ToDecimal(vrednost) = 0D
            Case TypeCode.String
                Dim d As Decimal
                ' Strings are parsed with the current culture, and text that does not parse is not
                ' zero.
                Return Decimal.TryParse(CStr(vrednost), d) AndAlso d = 0D
        End Select
        Return False
    End Function

#Region "Izmena"
    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal displayText As String, ByVal cellIsVisible As Boolean)
        ' Either flag (the one passed by the grid or the column's own) skips the base call, so no
        ' TextBox appears and clicks stay with the grid.
        If [readOnly] OrElse Me.ReadOnly Then Exit Sub
        MyBase.Edit(source, rowNum, bounds, [readOnly], displayText, cellIsVisible)
    End Sub
#End Region

#Region "Crtanje"
    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
        Paint(g, bounds, source, rowNum, Brushes.White, Brushes.Black, alignToRight)
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        Dim tekst As String = TekstCelije(GetColumnValueAtRow(source, rowNum))
        ' Each cell starts as Regular, and the handler receives the row index in the bound list.
        Dim args As New DataGridFormatCellEventArgs(rowNum, FontStyle.Regular)
        RaiseEvent SetCellFormat(Me, args)

        g.FillRectangle(backBrush, bounds)
        ' Control.DefaultFont is the fallback while the column is not attached to a table style
        ' that has a grid.
        Dim osnovni As Font = If(DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing, DataGridTableStyle.DataGrid.Font, Control.DefaultFont)
        Dim slova As Font = osnovni
        ' A new Font is created only when the style differs, e.g. Bold on a Regular grid font; the
        ' Finally block disposes only that new font and never the grid's own.
        If args.FontStyle <> osnovni.Style Then slova = New Font(osnovni, args.FontStyle)
        Try
            Using sf As New StringFormat()
                Select Case Alignment
                    Case HorizontalAlignment.Center : sf.Alignment = StringAlignment.Center
                    Case HorizontalAlignment.Right : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = StringAlignment.Near
                End Select
                ' alignToRight adds right-to-left direction on top of the Alignment chosen above.
                If alignToRight Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionRightToLeft
                If Not _autoVisina Then
                    sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                    sf.Trimming = StringTrimming.EllipsisCharacter
                End If
                ' This leaves a 1-pixel margin on each side and a 2-pixel top inset; Max(0, ...)
                ' stops width and height from going negative in very small cells.
                Dim r As New RectangleF(bounds.X + 1, bounds.Y + 2, Math.Max(0, bounds.Width - 2), Math.Max(0, bounds.Height - 2))
                g.DrawString(tekst, slova, foreBrush, r, sf)
            End Using
        Finally
            If slova IsNot osnovni Then slova.Dispose()
        End Try
    End Sub
#End Region

End Class
