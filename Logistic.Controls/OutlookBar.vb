Imports System.Collections.ObjectModel

''' <summary>
''' Levi panel glavnog prozora: dugmad grupa (OutlookbarButton) složena od vrha redom kojim su
''' dodata, a ostale kontrole panela (npr. stablo sa Dock=Fill) zauzimaju prostor ispod njih.
''' Klik na dugme ga izabere (SelectedButton) i javi ButtonClicked.
''' </summary>
Public Class OutlookBar
    Inherits Panel

    ''' <summary>
    ''' The sender is the clicked OutlookbarButton, not the bar.
    ''' </summary>
    Public Event ButtonClicked(ByVal sender As Object, ByVal e As EventArgs)

    Private ReadOnly _buttons As OutlookbarButtonCollection
    Private _selectedButton As OutlookbarButton

    Public Sub New()
        ' The collection receives the bar, so adding a button also makes it a child control of
        ' this panel.
        _buttons = New OutlookbarButtonCollection(Me)
        BackColor = Color.FromArgb(227, 239, 255)
    End Sub

    Public ReadOnly Property Buttons() As OutlookbarButtonCollection
        Get
            Return _buttons
        End Get
    End Property

    Public Property SelectedButton() As OutlookbarButton
        Get
            Return _selectedButton
        End Get
        Set(ByVal value As OutlookbarButton)
            _selectedButton = value
            ' Every button's flag is recomputed, so at most one button is highlighted. Nothing, or
            ' a button that is not in the collection, leaves none highlighted. Setting this
            ' property does not raise ButtonClicked.
            For Each dugme As OutlookbarButton In _buttons
                dugme.Selected = (dugme Is value)
            Next
        End Set
    End Property

    Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
        ' Visible buttons are stacked at full width in collection order, which can differ from the
        ' Controls order, and hidden buttons take no space. Example: three visible 32 px buttons
        ' end with y = 96.
        Dim y As Integer = 0
        For Each dugme As OutlookbarButton In _buttons
            If dugme.Visible Then
                dugme.SetBounds(0, y, ClientSize.Width, dugme.Height)
                y += dugme.Height
            End If
        Next
        ' Prostor dugmadi je gornja margina panela, pa ga usidrene kontrole ne prekrivaju.
        If Padding.Top <> y Then Padding = New Padding(0, y, 0, 0)
        ' Padding is set before the base layout runs, and only when it differs, so docked controls
        ' such as a tree are placed below the buttons.
        MyBase.OnLayout(levent)
    End Sub

    Friend Sub DugmeKliknuto(ByVal dugme As OutlookbarButton)
        ' Selection is updated before the event, so handlers read the new SelectedButton.
        SelectedButton = dugme
        RaiseEvent ButtonClicked(dugme, EventArgs.Empty)
    End Sub

End Class

''' <summary>
''' Collection(Of T) routes Add, Insert, Remove and RemoveAt through InsertItem and RemoveItem,
''' which keep the bar's child controls in step with the list.
''' </summary>
Public Class OutlookbarButtonCollection
    Inherits Collection(Of OutlookbarButton)

    Private ReadOnly _traka As OutlookBar

    Friend Sub New(ByVal traka As OutlookBar)
        _traka = traka
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As OutlookbarButton)
        MyBase.InsertItem(index, item)
        ' The back-reference lets the button forward its clicks to DugmeKliknuto.
        item.Traka = _traka
        ' Docking is turned off because OnLayout positions each button itself with SetBounds.
        item.Dock = DockStyle.None
        item.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        _traka.Controls.Add(item)
        ' The first button added becomes selected automatically, and PerformLayout then restacks
        ' the buttons and the top padding.
        If Count = 1 Then _traka.SelectedButton = item
        _traka.PerformLayout()
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim item As OutlookbarButton = Me(index)
        MyBase.RemoveItem(index)
        _traka.Controls.Remove(item)
    End Sub
End Class

''' <summary>Dugme grupe na OutlookBar-u: slika i tekst; izabrano dugme je istaknuto.</summary>
Public Class OutlookbarButton
    Inherits Control

    Private _image As Image
    Private _selected As Boolean = False
    Private _misIznad As Boolean = False
    ''' <summary>
    ''' The collection sets this when the button is inserted. While it is Nothing, a click only
    ''' raises the ordinary Click event.
    ''' </summary>
    Friend Traka As OutlookBar

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.Selectable, False)
        Height = 32
        Cursor = Cursors.Hand
        Font = New Font("Tahoma", 9.0!, FontStyle.Bold)
    End Sub

    Public Property Image() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            Invalidate()
        End Set
    End Property

    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            _selected = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        ' The bar is told before the base OnClick raises Click, so Click handlers already see the
        ' new selection.
        If Traka IsNot Nothing Then Traka.DugmeKliknuto(Me)
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        _misIznad = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        _misIznad = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As Rectangle = ClientRectangle
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        ' Selection wins over hover. Hover only replaces the top colour of an unselected button,
        ' and the bottom colour stays blue.
        Dim gore As Color = If(_selected, Color.FromArgb(255, 244, 204), If(_misIznad, Color.FromArgb(255, 250, 230), Color.FromArgb(227, 239, 255)))
        Dim dole As Color = If(_selected, Color.FromArgb(255, 214, 154), Color.FromArgb(135, 173, 228))
        Using cetka As New Drawing2D.LinearGradientBrush(r, gore, dole, Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(cetka, r)
        End Using
        Using olovka As New Pen(Color.FromArgb(0, 45, 150))
            e.Graphics.DrawLine(olovka, 0, r.Bottom - 1, r.Right, r.Bottom - 1)
        End Using
        Dim x As Integer = 6
        If _image IsNot Nothing Then
            ' The image is at most 24 px square and sits at least 3 px from the top and bottom. On
            ' a 32 px button it is 24 px at y = 4, and the text then starts at x = 6 + 24 + 6 =
            ' 36. Without an image, the text starts at x = 6.
            Dim vel As Integer = Math.Min(24, r.Height - 6)
            e.Graphics.DrawImage(_image, New Rectangle(x, (r.Height - vel) \ 2, vel, vel))
            x += vel + 6
        End If
        Using cetka As New SolidBrush(Color.FromArgb(0, 45, 150))
            Using sf As New StringFormat()
                sf.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(Text, Font, cetka, New RectangleF(x, 0, Math.Max(0, r.Width - x), r.Height), sf)
            End Using
        End Using
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        ' The text is drawn in OnPaint, so a text change needs a repaint.
        Invalidate()
    End Sub

End Class

''' <summary>
''' Lista stavki (tekst i slika) ispod dugmadi OutlookBar-a. Klik ili Enter na stavku javlja
''' ItemActivated sa indeksom i stavkom (ListViewItem).
''' </summary>
Public Class OutlookbarItems
    Inherits ListView

    Public Event ItemActivated(ByVal sender As Object, ByVal e As ItemActivatedEventArgs)

    Public Sub New()
        MyBase.New()
        View = View.LargeIcon
        MultiSelect = False
        ' OneClick activation fires ItemActivate on a single click as well as on Enter. With
        ' MultiSelect off, SelectedItems(0) is the only selected item.
        Activation = ItemActivation.OneClick
        HideSelection = False
        BorderStyle = BorderStyle.None
    End Sub

    Protected Overrides Sub OnItemActivate(ByVal e As EventArgs)
        MyBase.OnItemActivate(e)
        ' With no selected item, no event is raised.
        If SelectedItems.Count = 0 Then Exit Sub
        Dim stavka As ListViewItem = SelectedItems(0)
        RaiseEvent ItemActivated(Me, New ItemActivatedEventArgs(stavka.Index, stavka))
    End Sub

End Class
