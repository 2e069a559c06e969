''' <summary>
''' Sazeta deklaracija i njena naimenovanja. Dodavanje i brisanje naimenovanja javlja se
''' dogadjajima DodatoNaimenovanje i ObrisanoNaimenovanje.
''' </summary>
Partial Public Class clsSazetaDeklaracija

    ''' <summary>
    ''' These events are re-raised from the collection's Dodato and Obrisano, with this declaration
    ''' as sender and the same args object, so handlers read the item from e.Naimenovanje.
    ''' </summary>
    Public Event DodatoNaimenovanje(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)
    Public Event ObrisanoNaimenovanje(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)

    Private _Naimenovanja As SazetaNaimenovanjaCollection

#Region "Konstruktori"
    Public Sub New()
        ' The collection is assigned through the property, not the field, so the handlers get
        ' attached. Setting _Naimenovanja directly would leave both events silent.
        Naimenovanja = New SazetaNaimenovanjaCollection
    End Sub

    ''' <summary>
    ''' Nova sazeta deklaracija; sa Nova = True dobija prvo naimenovanje.
    ''' </summary>
    Public Sub New(ByVal Nova As Boolean)
        Me.New()
        If Nova Then
            Dim n As New clsSazetaNaimenovanje
            ' The item is numbered before Add, so it already has RedniBroj 1 when InsertItem
            ' raises Dodato. No outside handler can be attached yet inside the constructor, so
            ' that event goes unheard.
            n.RedniBroj = 1
            _Naimenovanja.Add(n)
        End If
    End Sub
#End Region

#Region "Naimenovanja"
    Public Property Naimenovanja() As SazetaNaimenovanjaCollection
        Get
            Return _Naimenovanja
        End Get
        Set(ByVal value As SazetaNaimenovanjaCollection)
            ' The old handlers are removed first, so a replaced collection stops re-raising
            ' through this declaration. Reassigning the same instance removes and re-adds them,
            ' leaving one subscription each, and assigning Nothing leaves none.
            If _Naimenovanja IsNot Nothing Then
                RemoveHandler _Naimenovanja.Dodato, AddressOf Naimenovanja_Dodato
                RemoveHandler _Naimenovanja.Obrisano, AddressOf Naimenovanja_Obrisano
            End If
            _Naimenovanja = value
            If _Naimenovanja IsNot Nothing Then
                AddHandler _Naimenovanja.Dodato, AddressOf Naimenovanja_Dodato
                AddHandler _Naimenovanja.Obrisano, AddressOf Naimenovanja_Obrisano
            End If
        End Set
    End Property

    Private Sub Naimenovanja_Dodato(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)
        RaiseEvent DodatoNaimenovanje(Me, e)
    End Sub

    Private Sub Naimenovanja_Obrisano(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)
        RaiseEvent ObrisanoNaimenovanje(Me, e)
    End Sub
#End Region

End Class

Public Class SazetaNaimenovanjaCollection
    Inherits System.Collections.ObjectModel.Collection(Of clsSazetaNaimenovanje)

    Public Event Dodato(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)
    Public Event Obrisano(ByVal sender As Object, ByVal e As SazetaGoodsItemEventArgs)

    ''' <summary>
    ''' The event is raised after the base insert, so handlers already see the item in the
    ''' collection. Add and Insert both come here.
    ''' </summary>
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsSazetaNaimenovanje)
        MyBase.InsertItem(index, item)
        RaiseEvent Dodato(Me, New SazetaGoodsItemEventArgs(item))
    End Sub

    ''' <summary>
    ''' The item is read before removal because its index is gone afterwards. Remove and RemoveAt
    ''' both come here, but Clear and setting by index go through ClearItems and SetItem and raise
    ''' nothing.
    ''' </summary>
    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim item As clsSazetaNaimenovanje = Me.Item(index)
        MyBase.RemoveItem(index)
        RaiseEvent Obrisano(Me, New SazetaGoodsItemEventArgs(item))
    End Sub
End Class

Public Class SazetaGoodsItemEventArgs
    Inherits EventArgs

    Private _Naimenovanje As clsSazetaNaimenovanje

    Public Sub New(ByVal Naimenovanje As clsSazetaNaimenovanje)
        _Naimenovanje = Naimenovanje
    End Sub

    Public ReadOnly Property Naimenovanje() As clsSazetaNaimenovanje
        Get
            Return _Naimenovanje
        End Get
    End Property
End Class
