''' <summary>
''' Jedinstvena carinska isprava (JCI): zaglavlje (rubrike 1-30 i 48-54, A-D) i naimenovanja.
''' Dodavanje i brisanje naimenovanja javlja se dogadjajima DodatoNaimenovanje i ObrisanoNaimenovanje.
''' </summary>
Partial Public Class clsDeklaracija

    Public Event DodatoNaimenovanje(ByVal sender As Object, ByVal e As GoodsItemEventArgs)
    Public Event ObrisanoNaimenovanje(ByVal sender As Object, ByVal e As GoodsItemEventArgs)

#Region "Polja"
    Private _Naimenovanja As NamenovanjeCollection
#End Region

#Region "Konstruktori"
    Public Sub New()
        Naimenovanja = New NamenovanjeCollection
    End Sub

    ''' <summary>
    ''' Nova deklaracija za postupak; sa Nova = True dobija prvo naimenovanje.
    ''' </summary>
    Public Sub New(ByVal Postupak As Integer, ByVal Nova As Boolean)
        Me.New()
        Me.Postupak = Postupak
        If Nova Then
            Dim n As New clsNaimenovanje(True)
            n.RedniBroj = 1
            If Postupak < 100 Then n.RUB37P1I = Postupak.ToString
            _Naimenovanja.Add(n)
        End If
    End Sub
#End Region

#Region "Naimenovanja"
    Public Property Naimenovanja() As NamenovanjeCollection
        Get
            Return _Naimenovanja
        End Get
        Set(ByVal value As NamenovanjeCollection)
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

    Private Sub Naimenovanja_Dodato(ByVal sender As Object, ByVal e As GoodsItemEventArgs)
        RaiseEvent DodatoNaimenovanje(Me, e)
    End Sub

    Private Sub Naimenovanja_Obrisano(ByVal sender As Object, ByVal e As GoodsItemEventArgs)
        RaiseEvent ObrisanoNaimenovanje(Me, e)
    End Sub

    ''' <summary>
    ''' Redja naimenovanja po tarifnoj oznaci (stabilno) i ponovo ih numerise od 1; prilozene
    ''' isprave prate redni broj svog naimenovanja.
    ''' </summary>
    Public Sub SortirajNaimenovanja()
        _Naimenovanja.Preuredi(_Naimenovanja.OrderBy(Function(n) n.TarifnaOznaka, StringComparer.Ordinal).ToList())
        Dim rb As Integer = 1
        For Each n As clsNaimenovanje In _Naimenovanja
            n.RedniBroj = rb
            For Each pi As clsPrilozeneIsprave In n.PrilozeneIsprave
                pi.NaimRBr = rb
            Next
            rb += 1
        Next
    End Sub

    Public Sub ResetujTroskoveZaNaimenovanja()
        For Each n As clsNaimenovanje In _Naimenovanja
            n.Troskovi.Clear()
        Next
    End Sub
#End Region

#Region "Sume"
    ''' <summary>
    ''' Zbir R31P1 (broj koleta) svih naimenovanja.
    ''' </summary>
    Public Function SumaBrojKoleta() As Integer
        Return _Naimenovanja.Sum(Function(n) n.RUB31P1)
    End Function

    ''' <summary>
    ''' Zbir R35 (bruto masa) svih naimenovanja.
    ''' </summary>
    Public Function SumaBrutoMasa() As Decimal
        Return _Naimenovanja.Sum(Function(n) n.RUB35P1)
    End Function

    ''' <summary>
    ''' Zbir R38 (neto masa) svih naimenovanja.
    ''' </summary>
    Public Function SumaNetoMasa() As Decimal
        Return _Naimenovanja.Sum(Function(n) n.RUB38P1)
    End Function

    ''' <summary>
    ''' Zbir R42 (cena) svih naimenovanja.
    ''' </summary>
    Public Function SumaCenaNaimenovanja() As Decimal
        Return _Naimenovanja.Sum(Function(n) n.RUB42P1)
    End Function

    ''' <summary>
    ''' Trgovacki nazivi (R31P4) svih naimenovanja, odvojeni zarezom.
    ''' </summary>
    Public Function SviTrgNazivi() As String
        Return SpojiTrgNazive(_Naimenovanja)
    End Function

    ''' <summary>
    ''' Trgovacki nazivi samo naimenovanja sa povlascenim poreklom (EUR specifikacija).
    ''' </summary>
    Public Function SviTrgNaziviEUR() As String
        Return SpojiTrgNazive(_Naimenovanja.Where(Function(n) n.SpecEUR = TipSpecifikacijeEUR.sa_povoljnim_poreklom))
    End Function

    Private Function SpojiTrgNazive(ByVal lista As IEnumerable(Of clsNaimenovanje)) As String
        Dim nazivi As New List(Of String)
        For Each n As clsNaimenovanje In lista
            If n.RUB31P4.Trim <> "" Then nazivi.Add(n.RUB31P4.Trim)
        Next
        Return String.Join(", ", nazivi.ToArray())
    End Function
#End Region

#Region "Kopiranje"
    ''' <summary>
    ''' Duboka kopija deklaracije i svih naimenovanja, bez pretplata na dogadjaje originala.
    ''' </summary>
    Public Function Kopiraj() As clsDeklaracija
        Dim k As clsDeklaracija = CType(Me.MemberwiseClone(), clsDeklaracija)
        k.DodatoNaimenovanjeEvent = Nothing
        k.ObrisanoNaimenovanjeEvent = Nothing
        k._Naimenovanja = Nothing
        Dim lista As New NamenovanjeCollection
        For Each n As clsNaimenovanje In _Naimenovanja
            lista.Add(n.Kopija())
        Next
        k.Naimenovanja = lista
        Return k
    End Function
#End Region

End Class
