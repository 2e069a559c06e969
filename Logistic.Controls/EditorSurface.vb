''' <summary>
''' Površina za raspored polja za štampu (PrintField). Klik na polje ga izabere (Ctrl+klik ga
''' dodaje grupi), prevlačenje pomera sva izabrana polja, klik na praznu površinu poništava izbor
''' i javlja SelectionCleared. SelectedFieldInGroup je polje izabrano poslednje.
''' </summary>
Public Class EditorSurface
    Inherits Panel

    Public Event SelectionCleared(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>Polje (sender) je izabrano.</summary>
    Public Event FieldSelected(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>Polje (sender) i ostala izabrana polja su pomerena ili im je promenjena veličina.</summary>
    Public Event FieldMoved(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The field chosen last. PrintField paints this field's resize handle RoyalBlue and the
    ''' handles of the other selected fields SteelBlue, so the old and new holder must both repaint
    ''' when it changes.
    ''' </summary>
    Private _selectedFieldInGroup As PrintField
    ''' <summary>
    ''' Selected fields in the order they were added. SelectField, SelectAll and ClearSelection keep
    ''' each entry's Selected flag in step with this list.
    ''' </summary>
    Private ReadOnly _izabrana As New List(Of PrintField)

    Public Sub New()
        ' Selectable lets the Focus call in OnMouseDown take focus away from a field, so arrow
        ' keys stop reaching it.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
        BackColor = Color.White
    End Sub

#Region "Osobine"
    Public Property SelectedFieldInGroup() As PrintField
        Get
            Return _selectedFieldInGroup
        End Get
        Set(ByVal value As PrintField)
            Dim stari As PrintField = _selectedFieldInGroup
            _selectedFieldInGroup = value
            If stari IsNot Nothing Then stari.Invalidate()
            If value IsNot Nothing Then value.Invalidate()
        End Set
    End Property

    Public ReadOnly Property SelectedFields() As List(Of PrintField)
        Get
            Return _izabrana
        End Get
    End Property

    Public ReadOnly Property Fields() As List(Of PrintField)
        Get
            ' A new list is built on each call from the direct child controls, in Controls order.
            ' Changing the returned list does not add or remove fields.
            Return Controls.OfType(Of PrintField)().ToList()
        End Get
    End Property
#End Region

#Region "Izbor"
    Public Sub SelectField(ByVal polje As PrintField, ByVal dodajGrupi As Boolean)
        ' Without dodajGrupi, every other field is unmarked and the list is emptied, so polje ends
        ' up the only selected field. With dodajGrupi, polje joins the group and is never listed
        ' twice.
        If Not dodajGrupi Then
            For Each p As PrintField In _izabrana
                If p IsNot polje Then p.Selected = False
            Next
            _izabrana.Clear()
        End If
        If Not _izabrana.Contains(polje) Then _izabrana.Add(polje)
        polje.Selected = True
        SelectedFieldInGroup = polje
        RaiseEvent FieldSelected(polje, EventArgs.Empty)
    End Sub

    Public Sub SelectAll()
        For Each polje As PrintField In Fields
            If Not _izabrana.Contains(polje) Then _izabrana.Add(polje)
            polje.Selected = True
        Next
        ' An existing primary field is kept, and the first listed field becomes primary only when
        ' there is none. No FieldSelected is raised.
        If _izabrana.Count > 0 AndAlso SelectedFieldInGroup Is Nothing Then SelectedFieldInGroup = _izabrana(0)
    End Sub

    Public Sub ClearSelection()
        For Each polje As PrintField In _izabrana
            polje.Selected = False
        Next
        _izabrana.Clear()
        SelectedFieldInGroup = Nothing
        RaiseEvent SelectionCleared(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Moves every selected field by the same offset without raising FieldMoved. The caller raises
    ''' it through JaviPomeranje once the drag or key press is done.
    ''' </summary>
    Friend Sub PomeriIzabrana(ByVal dx As Integer, ByVal dy As Integer)
        For Each polje As PrintField In _izabrana
            polje.Location = New Point(polje.Left + dx, polje.Top + dy)
        Next
    End Sub

    Friend Sub JaviPomeranje(ByVal polje As PrintField)
        RaiseEvent FieldMoved(polje, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnControlRemoved(ByVal e As ControlEventArgs)
        MyBase.OnControlRemoved(e)
        Dim polje As PrintField = TryCast(e.Control, PrintField)
        If polje Is Nothing Then Exit Sub
        _izabrana.Remove(polje)
        ' The backing field is assigned directly, so no Invalidate is sent to the field being
        ' removed.
        If _selectedFieldInGroup Is polje Then _selectedFieldInGroup = Nothing
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
        ' A click on a field goes to that PrintField, so this runs only for a left click on empty
        ' surface.
        If e.Button = MouseButtons.Left Then ClearSelection()
    End Sub
#End Region

End Class
