''' <summary>
''' Naimenovanje (stavka) JCI: rubrike 31-47 jedne robe, prilozene isprave (R44), troskovi iz R44
''' i devet redova obracuna dazbina (R47).
''' </summary>
Partial Public Class clsNaimenovanje

    ''' <summary>
    ''' Broj redova obracuna u rubrici 47 (devet redova po pet polja).
    ''' </summary>
    Public Const BrojObracuna As Integer = 9

#Region "Polja"
    Private _Obracuni As clsObracunDazbina()
    Private _PrilozeneIsprave As New PrilozeneIspraveCollection
    Private _Troskovi As New List(Of clsTrosakR44)
    Private _Pomocni As ArrayList
#End Region

#Region "Konstruktori"
    Public Sub New()
        _Izabran = 1
        _Obracuni = New clsObracunDazbina(BrojObracuna - 1) {}
        For i As Integer = 0 To BrojObracuna - 1
            _Obracuni(i) = New clsObracunDazbina
        Next
    End Sub

    ''' <summary>
    ''' Novo naimenovanje, kakvo forme dodaju u deklaraciju.
    ''' </summary>
    Public Sub New(ByVal Novo As Boolean)
        Me.New()
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Redni broj naimenovanja u izvornoj deklaraciji kopije (0: isti kao RedniBroj); po njemu kopija
    ''' preuzima specifikaciju prethodnih isprava svog naimenovanja.
    ''' </summary>
    Public Property IzvorniRedniBroj As Integer

    ''' <summary>
    ''' Uvek devet redova; prazan red ima praznu Vrstu.
    ''' </summary>
    Public Property Obracuni() As clsObracunDazbina()
        Get
            Return _Obracuni
        End Get
        Set(ByVal value As clsObracunDazbina())
            _Obracuni = value
        End Set
    End Property

    Public Property PrilozeneIsprave() As PrilozeneIspraveCollection
        Get
            Return _PrilozeneIsprave
        End Get
        Set(ByVal value As PrilozeneIspraveCollection)
            _PrilozeneIsprave = value
        End Set
    End Property

    Public Property Troskovi() As List(Of clsTrosakR44)
        Get
            Return _Troskovi
        End Get
        Set(ByVal value As List(Of clsTrosakR44))
            _Troskovi = value
        End Set
    End Property

    ''' <summary>
    ''' Parovi (broj fakture, redni brojevi stavki fakture) dok se naimenovanja prave iz specifikacije.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Pomocni() As ArrayList
        Get
            Return _Pomocni
        End Get
        Set(ByVal value As ArrayList)
            _Pomocni = value
        End Set
    End Property

    ''' <summary>
    ''' R33P1 i R33P2 zajedno (8 + 4 znaka); upis deli oznaku na prvih osam znakova i ostatak.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TarifnaOznaka() As String
        Get
            Return _RUB33P1 & _RUB33P2
        End Get
        Set(ByVal value As String)
            value = If(value, "")
            If value.Length > 8 Then
                _RUB33P1 = value.Substring(0, 8)
                _RUB33P2 = value.Substring(8)
            Else
                _RUB33P1 = value
                _RUB33P2 = ""
            End If
        End Set
    End Property
#End Region

#Region "Obracun"
    Public Sub OcistiObracune()
        For Each O As clsObracunDazbina In _Obracuni
            O.Vrsta = ""
            O.Osnovica = ""
            O.Stopa = ""
            O.Iznos = ""
            O.NacinPlacanja = ""
        Next
    End Sub

    ''' <summary>
    ''' Popunjeni redovi po sifri dazbine, prazni na kraj.
    ''' </summary>
    Public Sub SortirajObracune()
        Dim sortirani = _Obracuni.Select(Function(o, i) New With {.O = o, .I = i}) _
            .OrderBy(Function(x) If(x.O.Vrsta.Trim = "", 1, 0)) _
            .ThenBy(Function(x) If(x.O.Vrsta.Trim = "", "", x.O.Vrsta.Trim)) _
            .ThenBy(Function(x) x.I) _
            .Select(Function(x) x.O).ToArray()
        _Obracuni = sortirani
    End Sub

    Public Function DajTroskove(ByVal Sifra As String) As Decimal
        Dim suma As Decimal = 0
        For Each t As clsTrosakR44 In _Troskovi
            If t.Sifra = Sifra Then suma += t.Iznos
        Next
        Return suma
    End Function

    ''' <summary>
    ''' Troskovi koji ulaze u carinsku osnovicu (CarPor 1).
    ''' </summary>
    Public Function SumaTroskovaCarina() As Decimal
        Return SumaTroskova(1)
    End Function

    ''' <summary>
    ''' Troskovi koji ulaze samo u osnovicu poreza (CarPor 2).
    ''' </summary>
    Public Function SumaTroskovaPorez() As Decimal
        Return SumaTroskova(2)
    End Function

    ''' <summary>
    ''' Troskovi koji ulaze samo u statisticku vrednost R46 (CarPor 3).
    ''' </summary>
    Public Function SumaTroskovaStatistika() As Decimal
        Return SumaTroskova(3)
    End Function

    Private Function SumaTroskova(ByVal CarPor As Integer) As Decimal
        Dim suma As Decimal = 0
        For Each t As clsTrosakR44 In _Troskovi
            If t.CarPor = CarPor Then suma += t.Iznos
        Next
        Return suma
    End Function
#End Region

#Region "Isprave"
    ''' <summary>
    ''' Brojevi faktura (isprava F01) ovog naimenovanja, odvojeni zarezom.
    ''' </summary>
    Public Function DajFaktureSamoBrojevi() As String
        Return String.Join(", ", BrojeviIsprava("F01").ToArray())
    End Function

    ''' <summary>
    ''' Fakture za rubriku 5 CMR-a, svaka u svom redu.
    ''' </summary>
    Public Function DajFaktureSamoBrojeviCMR() As String
        Dim bafer As String = ""
        For Each broj As String In BrojeviIsprava("F01")
            bafer &= "Faktura: " & broj & vbCrLf
        Next
        Return bafer
    End Function

    ''' <summary>
    ''' Isprave U01 za rubriku 5 CMR-a, svaka u svom redu.
    ''' </summary>
    Public Function DajU01ZaCMR() As String
        Dim bafer As String = ""
        For Each broj As String In BrojeviIsprava("U01")
            bafer &= broj & vbCrLf
        Next
        Return bafer
    End Function

    Private Function BrojeviIsprava(ByVal Sifra As String) As List(Of String)
        Dim lista As New List(Of String)
        For Each pi As clsPrilozeneIsprave In _PrilozeneIsprave
            If pi.Sifra = Sifra AndAlso pi.OriginalDok.Trim <> "" AndAlso Not lista.Contains(pi.OriginalDok.Trim) Then lista.Add(pi.OriginalDok.Trim)
        Next
        Return lista
    End Function
#End Region

#Region "Kopiranje"
    ''' <summary>
    ''' Duboka kopija: obracuni, prilozene isprave i troskovi se kopiraju.
    ''' </summary>
    Public Function Kopija() As clsNaimenovanje
        Dim k As clsNaimenovanje = CType(Me.MemberwiseClone(), clsNaimenovanje)
        k._Obracuni = New clsObracunDazbina(_Obracuni.Length - 1) {}
        For i As Integer = 0 To _Obracuni.Length - 1
            k._Obracuni(i) = _Obracuni(i).Kopija()
        Next
        k._PrilozeneIsprave = New PrilozeneIspraveCollection
        For Each pi As clsPrilozeneIsprave In _PrilozeneIsprave
            k._PrilozeneIsprave.Add(pi.Kopija())
        Next
        k._Troskovi = New List(Of clsTrosakR44)
        For Each t As clsTrosakR44 In _Troskovi
            k._Troskovi.Add(t.Kopija())
        Next
        If _Pomocni IsNot Nothing Then k._Pomocni = CType(_Pomocni.Clone(), ArrayList)
        Return k
    End Function

    ''' <summary>
    ''' Preuzima podatke kopiranog naimenovanja; redni broj, broj deklaracije i izbor ostaju ovog
    ''' naimenovanja, a prilozene isprave dobijaju njegov redni broj.
    ''' </summary>
    Public Sub KopirajPodatke(ByVal Izvor As clsNaimenovanje)
        Dim k As clsNaimenovanje = Izvor.Kopija()
        Dim zadrzi() As String = {"_RedniBroj", "_BrojDeklaracije", "_Izabran", "_SpecifikacijaIsprava"}
        For Each f As Reflection.FieldInfo In GetType(clsNaimenovanje).GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If Not zadrzi.Contains(f.Name) Then f.SetValue(Me, f.GetValue(k))
        Next
        For Each pi As clsPrilozeneIsprave In _PrilozeneIsprave
            pi.NaimRBr = _RedniBroj
            pi.BrojDeklaracije = _BrojDeklaracije
        Next
    End Sub
#End Region

End Class

''' <summary>
''' Naimenovanja deklaracije. Dodavanje i brisanje javljaju se dogadjajima, koje deklaracija
''' prosledjuje kao DodatoNaimenovanje i ObrisanoNaimenovanje.
''' </summary>
Public Class NamenovanjeCollection
    Inherits System.Collections.ObjectModel.Collection(Of clsNaimenovanje)

    Public Event Dodato(ByVal sender As Object, ByVal e As GoodsItemEventArgs)
    Public Event Obrisano(ByVal sender As Object, ByVal e As GoodsItemEventArgs)

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As clsNaimenovanje)
        MyBase.InsertItem(index, item)
        RaiseEvent Dodato(Me, New GoodsItemEventArgs(item))
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim item As clsNaimenovanje = Me.Item(index)
        MyBase.RemoveItem(index)
        RaiseEvent Obrisano(Me, New GoodsItemEventArgs(item))
    End Sub

    ''' <summary>
    ''' Preuredjuje naimenovanja bez dogadjaja (premestanje nije dodavanje ni brisanje).
    ''' </summary>
    Friend Sub Preuredi(ByVal NoviRed As IEnumerable(Of clsNaimenovanje))
        Dim lista As List(Of clsNaimenovanje) = NoviRed.ToList()
        Items.Clear()
        For Each n As clsNaimenovanje In lista
            Items.Add(n)
        Next
    End Sub
End Class

Public Class GoodsItemEventArgs
    Inherits EventArgs

    Private _Naimenovanje As clsNaimenovanje

    Public Sub New(ByVal Naimenovanje As clsNaimenovanje)
        _Naimenovanje = Naimenovanje
    End Sub

    Public ReadOnly Property Naimenovanje() As clsNaimenovanje
        Get
            Return _Naimenovanje
        End Get
    End Property
End Class
