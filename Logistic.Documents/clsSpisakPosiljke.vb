''' <summary>
''' Jedna strana spiska posiljke.
''' </summary>
Partial Public Class clsSpisakPosiljke
End Class

''' <summary>
''' Strane spiska posiljke. Posle dodavanja (Add, Insert) javlja ItemAdded, posle brisanja
''' ItemRemoved; sender je strana, index njeno mesto u listi.
''' </summary>
Public Class SpisakPosiljkeCollection
    Inherits System.Collections.ObjectModel.Collection(Of clsSpisakPosiljke)

    Public Event ItemAdded(ByVal sender As Object, ByVal index As Integer)
    Public Event ItemRemoved(ByVal sender As Object, ByVal index As Integer)

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsSpisakPosiljke)
        MyBase.InsertItem(index, item)
        RaiseEvent ItemAdded(item, index)
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim item As clsSpisakPosiljke = Me.Item(index)
        MyBase.RemoveItem(index)
        RaiseEvent ItemRemoved(item, index)
    End Sub
End Class
