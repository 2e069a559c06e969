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
            If _bezHandlea Then Return _redBezHandlea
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

#Region "Lista koja ostane bez redova (Mono)"

    Private WithEvents _manager As CurrencyManager
    ''' <summary>Redovi tabele su poslednji put napravljeni za praznu listu.</summary>
    Private _bezRedova As Boolean
    Private _vezivanje As Boolean
    Private _bezHandlea As Boolean
    Private _redBezHandlea As Integer

    ''' <summary>
    ''' Kad vezana lista (npr. DataView posle RowFilter-a) pređe sa nula redova na redove, Mono-ov
    ''' CurrencyManager javlja PositionChanged pre ItemChanged, pa DataGrid postavlja tekući red dok
    ''' su mu redovi još prazni. Izuzetak koji tada baci proguta DataView, a tabela ostaje bez redova
    ''' i više ne menja tekući red. Zato se rukovalac ove klase stavlja ispred rukovalaca tabele
    ''' (tabela se veže još jednom), i u tom prelazu tabelu prvo ponovo veže za isti izvor.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        MyBase.OnDataSourceChanged(e)
        If _vezivanje Then Exit Sub
        _manager = TrenutniManager()
        If _manager Is Nothing Then Exit Sub
        _bezRedova = (_manager.Count = 0)
        VeziPonovo()
    End Sub

    Private Sub _manager_PositionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _manager.PositionChanged
        If _bezRedova AndAlso _manager.Count > 0 Then VeziPonovo()
        _bezRedova = (_manager.Count = 0)
    End Sub

    ''' <summary>
    ''' Zatvoren dijalog (ShowDialog, bez Dispose) ostaje vezan za deljenu listu (šifarnik iz _Shared)
    ''' bez handle-a, pa bi pri sledećoj promeni liste njegova tabela bacila izuzetak i prekinula
    ''' obaveštavanje tabela vezanih posle nje. Zato tabela bez handle-a nema BindingContext (izvor
    ''' ostaje zapamćen, a tekući red se i dalje čita) do ponovnog prikaza.
    ''' </summary>
    Public Overrides Property BindingContext() As BindingContext
        Get
            If _bezHandlea Then Return Nothing
            Return MyBase.BindingContext
        End Get
        Set(ByVal value As BindingContext)
            MyBase.BindingContext = value
        End Set
    End Property

    Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
        _redBezHandlea = CurrentRowIndex
        _bezHandlea = True
        OnBindingContextChanged(EventArgs.Empty)
        MyBase.OnHandleDestroyed(e)
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        If Not _bezHandlea Then Exit Sub
        _bezHandlea = False
        OnBindingContextChanged(EventArgs.Empty)
    End Sub

    Private Sub VeziPonovo()
        Dim izvor As Object = DataSource
        Dim clan As String = DataMember
        _vezivanje = True
        Try
            SetDataBinding(Nothing, "")
            SetDataBinding(izvor, clan)
        Finally
            _vezivanje = False
        End Try
    End Sub

#End Region

    Private Function TrenutniManager() As CurrencyManager
        If DataSource Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
        Try
            Return CType(BindingContext(DataSource, DataMember), CurrencyManager)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
