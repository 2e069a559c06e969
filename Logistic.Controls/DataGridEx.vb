''' <summary>Podaci o aktiviranoj stavci (red tabele ili stavka OutlookbarItems).</summary>
Public Class ItemActivatedEventArgs
    Inherits EventArgs

    Private _index As Integer
    Private _item As Object

    Public Sub New(ByVal index As Integer, ByVal item As Object)
        _index = index
        _item = item
    End Sub

    Public ReadOnly Property Index() As Integer
        Get
            Return _index
        End Get
    End Property

    Public ReadOnly Property Item() As Object
        Get
            Return _item
        End Get
    End Property
End Class

''' <summary>
''' DataGrid koji javlja dvoklik na red kao ItemActivated, a svaki taster pritisnut u tabeli
''' (i u polju za izmenu ćelije) kao KeyPressed, pre nego što ga tabela obradi.
''' </summary>
Public Class DataGridEx
    Inherits DataGrid

    Public Event KeyPressed(ByVal sender As Object, ByVal e As Keys)
    Public Event ItemActivated(ByVal sender As Object, ByVal e As ItemActivatedEventArgs)

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        RaiseEvent KeyPressed(Me, keyData)
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left AndAlso e.Clicks >= 2 Then AktivirajRed(e.X, e.Y)
    End Sub

    ''' <summary>Dvoklik na ćeliju ili zaglavlje reda aktivira taj red.</summary>
    Protected Sub AktivirajRed(ByVal x As Integer, ByVal y As Integer)
        Dim info As HitTestInfo = HitTest(x, y)
        If info.Row < 0 Then Exit Sub
        If info.Type <> HitTestType.Cell AndAlso info.Type <> HitTestType.RowHeader Then Exit Sub
        Dim stavka As Object = Nothing
        Dim cm As CurrencyManager = TrenutniManager()
        If cm IsNot Nothing AndAlso info.Row < cm.Count Then stavka = cm.List(info.Row)
        RaiseEvent ItemActivated(Me, New ItemActivatedEventArgs(info.Row, stavka))
    End Sub

    ''' <summary>
    ''' Prazna lista nema tekući red: -1, kao u .NET-u (Mono vraća 0), i ne dobija ga (Mono bi
    ''' posle izuzetka pri takvom izboru zanemarivao svaki sledeći izbor reda).
    ''' </summary>
    Public Shadows Property CurrentRowIndex() As Integer
        Get
            Dim cm As CurrencyManager = TrenutniManager()
            If cm IsNot Nothing AndAlso cm.Count = 0 Then Return -1
            Return MyBase.CurrentRowIndex
        End Get
        Set(ByVal value As Integer)
            Dim cm As CurrencyManager = TrenutniManager()
            If cm IsNot Nothing AndAlso cm.Count = 0 Then Exit Property
            MyBase.CurrentRowIndex = value
        End Set
    End Property

    Private Function TrenutniManager() As CurrencyManager
        If DataSource Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
        Try
            Return CType(BindingContext(DataSource, DataMember), CurrencyManager)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
