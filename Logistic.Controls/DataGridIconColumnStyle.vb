''' <summary>
''' Kolona DataGrid-a koja u ćeliji crta ikonu umesto teksta. Za svaku ćeliju javlja
''' SetCellFormat sa vrednošću ćelije, a obrada u Ikona upisuje ikonu (Nothing: prazna ćelija).
''' Ćelija se ne menja kucanjem.
''' </summary>
Public Class DataGridIconColumnStyle
    Inherits DataGridTextBoxColumn

    ''' <summary>Vrednost ćelije koja se crta i ikona koju obrada za nju bira.</summary>
    Public Class DataGridIconCellEventArgs
        Inherits EventArgs

        Private _currentCellValue As Object
        Private _ikona As Icon
        Private _row As Integer

        Public Sub New(ByVal row As Integer, ByVal vrednost As Object)
            _row = row
            _currentCellValue = vrednost
        End Sub

        Public ReadOnly Property CurrentCellValue() As Object
            Get
                Return _currentCellValue
            End Get
        End Property

        Public ReadOnly Property Row() As Integer
            Get
                Return _row
            End Get
        End Property

        ''' <summary>
        ''' Starts as Nothing. If several handlers are attached, the last one to set it wins,
        ''' because IkonaZaVrednost reads it only after every handler has run.
        ''' </summary>
        Public Property Ikona() As Icon
            Get
                Return _ikona
            End Get
            Set(ByVal value As Icon)
                _ikona = value
            End Set
        End Property
    End Class

    Public Event SetCellFormat(ByVal sender As Object, ByVal e As DataGridIconCellEventArgs)

    ''' <summary>
    ''' 0 means free width; ZadrziSirinu and the FixedWidth setter act only on positive values.
    ''' </summary>
    Private _fixedWidth As Integer = 0

    Public Sub New()
        MyBase.New()
        ' Together with the empty Edit override below, this means no editor ever opens in this
        ' column.
        [ReadOnly] = True
        ' WidthChanged also fires when the user drags the column border, so ZadrziSirinu can put
        ' the width back.
        AddHandler WidthChanged, AddressOf ZadrziSirinu
    End Sub

    ''' <summary>Širina koju kolona zadržava i kad je korisnik razvuče (0: slobodna širina).</summary>
    Public Property FixedWidth() As Integer
        Get
            Return _fixedWidth
        End Get
        Set(ByVal value As Integer)
            _fixedWidth = value
            ' A zero or negative value turns the lock off and leaves the current width as it is.
            If value > 0 Then Width = value
        End Set
    End Property

    Private Sub ZadrziSirinu(ByVal sender As Object, ByVal e As EventArgs)
        ' Setting Width here raises WidthChanged again, but on that nested call Width already
        ' equals _fixedWidth, so the recursion stops after one step.
        If _fixedWidth > 0 AndAlso Width <> _fixedWidth Then Width = _fixedWidth
    End Sub

    ''' <summary>Ikona za vrednost ćelije, kako je izabere obrada SetCellFormat.</summary>
    Public Function IkonaZaVrednost(ByVal row As Integer, ByVal vrednost As Object) As Icon
        ' A fresh args object is created for each cell, so an icon chosen for one row never
        ' carries over to the next.
        Dim args As New DataGridIconCellEventArgs(row, vrednost)
        RaiseEvent SetCellFormat(Me, args)
        Return args.Ikona
    End Function

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal displayText As String, ByVal cellIsVisible As Boolean)
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal alignToRight As Boolean)
        ' Callers of the short overload always get a white background and black text.
        Paint(g, bounds, source, rowNum, Brushes.White, Brushes.Black, alignToRight)
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        g.FillRectangle(backBrush, bounds)
        Dim vrednost As Object = GetColumnValueAtRow(source, rowNum)
        ' SetCellFormatEvent is the delegate field that VB generates for the event; it is Nothing
        ' while no handler is attached.
        If SetCellFormatEvent Is Nothing Then
            ' Bez obrade koja bira ikonu ćelija prikazuje samu vrednost.
            Dim tekst As String = If(vrednost Is Nothing OrElse vrednost Is DBNull.Value, NullText, vrednost.ToString())
            Dim slova As Font = If(DataGridTableStyle IsNot Nothing AndAlso DataGridTableStyle.DataGrid IsNot Nothing, DataGridTableStyle.DataGrid.Font, Control.DefaultFont)
            g.DrawString(tekst, slova, foreBrush, New RectangleF(bounds.X + 1, bounds.Y + 2, Math.Max(0, bounds.Width - 2), Math.Max(0, bounds.Height - 2)))
            Exit Sub
        End If
        Dim ikona As Icon = IkonaZaVrednost(rowNum, vrednost)
        If ikona Is Nothing Then Exit Sub
        ' The icon is at most 16 pixels and leaves a 1-pixel margin around the smaller cell side;
        ' e.g. a 100x17 cell gives min(16, 15) = 15.
        Dim vel As Integer = Math.Min(16, Math.Min(bounds.Width, bounds.Height) - 2)
        ' A cell 2 pixels or less in either dimension gets only its background.
        If vel <= 0 Then Exit Sub
        Dim x As Integer
        Select Case Alignment
            Case HorizontalAlignment.Left : x = bounds.X + 1
            Case HorizontalAlignment.Right : x = bounds.Right - vel - 1
            ' Center and any other value center the icon; e.g. width 100 and vel 16 give x =
            ' bounds.X + 42.
            Case Else : x = bounds.X + (bounds.Width - vel) \ 2
        End Select
        ' The icon is always centered vertically, whatever Alignment is.
        g.DrawIcon(ikona, New Rectangle(x, bounds.Y + (bounds.Height - vel) \ 2, vel, vel))
    End Sub

End Class
