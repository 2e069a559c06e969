''' <summary>
''' Komintent (poslovni partner) iz adresara. KomintentID 0 je novi komintent.
''' </summary>
Public Class clsKomintent

#Region "Podaci"

    ''' <summary>
    ''' Defaults to 0 on construction, so every fresh instance starts in the new-partner state until
    ''' a stored ID is assigned.
    ''' </summary>
    Private _KomintentID As Integer
    ''' <summary>
    ''' All text fields start as empty strings, not Nothing. Displaying or concatenating an unfilled
    ''' partner needs no null checks unless a caller assigns Nothing through a setter.
    ''' </summary>
    Private _Naziv As String = ""
    Private _Adresa As String = ""
    Private _PostBroj As String = ""
    Private _Mesto As String = ""
    Private _Telefon As String = ""
    Private _Email As String = ""
    ''' <summary>
    ''' PIB, MaticniBroj and ZiroRacun are kept as strings, which keeps leading zeros and any
    ''' separators exactly as entered. No format or checksum is checked here.
    ''' </summary>
    Private _PIB As String = ""
    Private _Kontakt As String = ""
    ''' <summary>
    ''' DSAdresar.KomintentDataTable has no Zemlja column, so this value is lost when copying a
    ''' partner into that table unless it is handled separately.
    ''' </summary>
    Private _Zemlja As String = ""
    Private _MaticniBroj As String = ""
    Private _ZiroRacun As String = ""

#End Region

#Region "Properties"

    ''' <summary>
    ''' Plain pass-through properties follow; no setter validates, trims or raises a change
    ''' notification.
    ''' </summary>
    Public Property KomintentID() As Integer
        Get
            Return _KomintentID
        End Get
        Set(ByVal value As Integer)
            _KomintentID = value
        End Set
    End Property

    Public Property Naziv() As String
        Get
            Return _Naziv
        End Get
        Set(ByVal value As String)
            _Naziv = value
        End Set
    End Property

    Public Property Adresa() As String
        Get
            Return _Adresa
        End Get
        Set(ByVal value As String)
            _Adresa = value
        End Set
    End Property

    Public Property PostBroj() As String
        Get
            Return _PostBroj
        End Get
        Set(ByVal value As String)
            _PostBroj = value
        End Set
    End Property

    Public Property Mesto() As String
        Get
            Return _Mesto
        End Get
        Set(ByVal value As String)
            _Mesto = value
        End Set
    End Property

    Public Property Telefon() As String
        Get
            Return _Telefon
        End Get
        Set(ByVal value As String)
            _Telefon = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    Public Property PIB() As String
        Get
            Return _PIB
        End Get
        Set(ByVal value As String)
            _PIB = value
        End Set
    End Property

    Public Property Kontakt() As String
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As String)
            _Kontakt = value
        End Set
    End Property

    Public Property Zemlja() As String
        Get
            Return _Zemlja
        End Get
        Set(ByVal value As String)
            _Zemlja = value
        End Set
    End Property

    Public Property MaticniBroj() As String
        Get
            Return _MaticniBroj
        End Get
        Set(ByVal value As String)
            _MaticniBroj = value
        End Set
    End Property

    Public Property ZiroRacun() As String
        Get
            Return _ZiroRacun
        End Get
        Set(ByVal value As String)
            _ZiroRacun = value
        End Set
    End Property

#End Region

End Class
