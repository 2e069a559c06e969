''' <summary>
''' Opis jednog polja (rubrike) obrasca za izabrani postupak, iz reda PodesavanjeRubrika. Forme ga
''' drže u Tag-u svakog TextBoxEx polja i po njemu rade tasteri F1 (pravilnik), F2 (šifarnik),
''' F3 (kalkulator), F6 (predefinisan tekst) i F8 (zaključavanje).
''' </summary>
Public Class clsPoljeOpis

#Region "Enums"
    Public Enum ESifarnik
        Bez_Sifarnika = 0
    End Enum

    Public Enum EKalkulator
        Ne = 0
        Da = 1
    End Enum
#End Region

#Region "Properties"
    Private _DuzinaTeksta As Integer = 0
    Public Property DuzinaTeksta() As Integer
        Get
            Return _DuzinaTeksta
        End Get
        Set(ByVal value As Integer)
            _DuzinaTeksta = value
        End Set
    End Property

    Private _PredefinisanTekst As String = ""
    Public Property PredefinisanTekst() As String
        Get
            Return _PredefinisanTekst
        End Get
        Set(ByVal value As String)
            _PredefinisanTekst = value
        End Set
    End Property

    ''' <summary>
    ''' Tip šifarnika (SifarnikTip); 0 znači da polje nema šifarnik.
    ''' </summary>
    Private _TipSifarnika As Integer = ESifarnik.Bez_Sifarnika
    Public Property TipSifarnika() As Integer
        Get
            Return _TipSifarnika
        End Get
        Set(ByVal value As Integer)
            _TipSifarnika = value
        End Set
    End Property

    ''' <summary>
    ''' 0 otključano, 1 zaključano (TipZabrdne).
    ''' </summary>
    Private _Blokirano As Integer = TipZabrdne.Nezakljucano
    Public Property Blokirano() As Integer
        Get
            Return _Blokirano
        End Get
        Set(ByVal value As Integer)
            _Blokirano = value
        End Set
    End Property

    Private _Sifra As String = ""
    Public Property Sifra() As String
        Get
            Return _Sifra
        End Get
        Set(ByVal value As String)
            _Sifra = value
        End Set
    End Property

    Private _Naziv As String = ""
    Public Property Naziv() As String
        Get
            Return _Naziv
        End Get
        Set(ByVal value As String)
            _Naziv = value
        End Set
    End Property

    ''' <summary>
    ''' 1 (EKalkulator.Da) kada F3 otvara kalkulator.
    ''' </summary>
    Private _Kalkulator As Integer = EKalkulator.Ne
    Public Property Kalkulator() As Integer
        Get
            Return _Kalkulator
        End Get
        Set(ByVal value As Integer)
            _Kalkulator = value
        End Set
    End Property

    Private _Pravilnik As String = ""
    Public Property Pravilnik() As String
        Get
            Return _Pravilnik
        End Get
        Set(ByVal value As String)
            _Pravilnik = value
        End Set
    End Property

    ''' <summary>
    ''' Tasteri koji u ovom polju nešto rade, za statusnu traku, npr. "(F2) - Šifarnik    (F3) -
    ''' Kalkulator". Prazno kada polje nema ni jedan.
    ''' </summary>
    Public ReadOnly Property StatusnaPoruka() As String
        Get
            Dim Poruke As New List(Of String)
            If _Pravilnik <> "" Then Poruke.Add("(F1) - Pravilnik")
            If _TipSifarnika <> ESifarnik.Bez_Sifarnika Then Poruke.Add("(F2) - Šifarnik")
            If _Kalkulator = EKalkulator.Da Then Poruke.Add("(F3) - Kalkulator")
            If _PredefinisanTekst <> "" Then Poruke.Add("(F6) - Predefinisan tekst")
            If _Blokirano = TipZabrdne.Zakljucano Then Poruke.Add("(F8) - Otključaj polje")
            Return String.Join("    ", Poruke.ToArray())
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Vrednosti clsPoljeOpis.Blokirano.
''' </summary>
Public Enum TipZabrdne
    Nezakljucano = 0
    Zakljucano = 1
End Enum

''' <summary>
''' Vrednosti clsPoljeOpis.Kalkulator.
''' </summary>
Public Enum Ukljuceno
    Ne = 0
    Da = 1
End Enum

''' <summary>
''' Tip opšteg šifarnika (SifarnikTip) za clsSifarnik.VratiNazivZaSifru.
''' </summary>
Public Enum eTipSifre
    Zemlje = 2
End Enum
