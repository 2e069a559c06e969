''' <summary>
''' Osnovna podešavanja programa i podaci o preduzeću (tabela OsnovnaPodesavanja).
''' EPDTip: 0 dial up, 1 sertifikat - internet. Intervali su u sekundama (SnimanjeInterval) i danima.
''' </summary>
Public Class clsOsnovnaPodesavanja

#Region "Podaci"

    ''' <summary>
    ''' The company fields, and every other string below, start as "". A settings object that was
    ''' never loaded reads as blank text rather than Nothing.
    ''' </summary>
    Private _PIBPreduzeca As String = ""
    Private _NazivPreduzeca As String = ""
    Private _AdresaPreduzeca As String = ""
    Private _KontaktOsoba As String = ""
    Private _KontaktBroj As String = ""
    ''' <summary>
    ''' The four integer settings default to 0, and the setters accept any value, including 0 or
    ''' negatives. This class gives 0 no special meaning.
    ''' </summary>
    Private _SnimanjeInterval As Integer
    Private _PregledInterval As Integer
    Private _RokSazeta As Integer
    Private _BackupInterval As Integer
    ''' <summary>
    ''' Held as plain text. The class neither checks that the folder exists nor strips trailing
    ''' separators, unlike GeneralFunctions.AppPutanja.
    ''' </summary>
    Private _PutanjaBackup As String = ""
    ''' <summary>
    ''' ERPUkljuceno is independent of ERPAdresa and ERPLozinka. Switching it off leaves the address
    ''' and password in place, and switching it on does not require them to be filled.
    ''' </summary>
    Private _ERPUkljuceno As Boolean
    Private _ERPAdresa As String = ""
    ''' <summary>
    ''' Held in memory as given, with no encoding or masking applied by this class.
    ''' </summary>
    Private _ERPLozinka As String = ""
    ''' <summary>
    ''' Both EPD addresses are stored regardless of EPDTip; this class does not pick one for the
    ''' caller.
    ''' </summary>
    Private _EPDAdresa As String = ""
    Private _EPDCertAdresa As String = ""
    ''' <summary>
    ''' Any integer is accepted, not only the two values listed in the summary; a fresh object
    ''' starts at 0.
    ''' </summary>
    Private _EPDTip As Integer
    ''' <summary>
    ''' An unchecked integer that defaults to 0; this class states no unit for it.
    ''' </summary>
    Private _EPDTimeOUT As Integer
    Private _EPDLogOUT As Boolean
    ''' <summary>
    ''' The service URLs and NAPApplicationID are stored as raw strings with no URL parsing, so a
    ''' malformed address only shows up wherever it is used.
    ''' </summary>
    Private _NAPServiceURL As String = ""
    Private _NAPApplicationID As String = ""
    Private _CDExchangeURL As String = ""
    Private _UpdateServiceURL As String = ""
    ''' <summary>
    ''' Kept as free text; it is neither applied nor validated here.
    ''' </summary>
    Private _FormatPozicije As String = ""
    ''' <summary>
    ''' All boolean options default to False, so every flag below reads as off until the settings
    ''' are loaded.
    ''' </summary>
    Private _StampajPoziciju As Boolean
    Private _PotpisujKorisnika As Boolean
    Private _Rubrika3 As Boolean
    Private _SamoKorisnikPregled As Boolean
    Private _SamoKorisnikEPD As Boolean

#End Region

#Region "Properties"

    ''' <summary>
    ''' Every property here passes straight through, with no validation or change notification;
    ''' loading and saving the table row happens outside this class.
    ''' </summary>
    Public Property PIBPreduzeca() As String
        Get
            Return _PIBPreduzeca
        End Get
        Set(ByVal value As String)
            _PIBPreduzeca = value
        End Set
    End Property

    Public Property NazivPreduzeca() As String
        Get
            Return _NazivPreduzeca
        End Get
        Set(ByVal value As String)
            _NazivPreduzeca = value
        End Set
    End Property

    Public Property AdresaPreduzeca() As String
        Get
            Return _AdresaPreduzeca
        End Get
        Set(ByVal value As String)
            _AdresaPreduzeca = value
        End Set
    End Property

    Public Property KontaktOsoba() As String
        Get
            Return _KontaktOsoba
        End Get
        Set(ByVal value As String)
            _KontaktOsoba = value
        End Set
    End Property

    Public Property KontaktBroj() As String
        Get
            Return _KontaktBroj
        End Get
        Set(ByVal value As String)
            _KontaktBroj = value
        End Set
    End Property

    Public Property SnimanjeInterval() As Integer
        Get
            Return _SnimanjeInterval
        End Get
        Set(ByVal value As Integer)
            _SnimanjeInterval = value
        End Set
    End Property

    Public Property PregledInterval() As Integer
        Get
            Return _PregledInterval
        End Get
        Set(ByVal value As Integer)
            _PregledInterval = value
        End Set
    End Property

    Public Property RokSazeta() As Integer
        Get
            Return _RokSazeta
        End Get
        Set(ByVal value As Integer)
            _RokSazeta = value
        End Set
    End Property

    Public Property BackupInterval() As Integer
        Get
            Return _BackupInterval
        End Get
        Set(ByVal value As Integer)
            _BackupInterval = value
        End Set
    End Property

    Public Property PutanjaBackup() As String
        Get
            Return _PutanjaBackup
        End Get
        Set(ByVal value As String)
            _PutanjaBackup = value
        End Set
    End Property

    Public Property ERPUkljuceno() As Boolean
        Get
            Return _ERPUkljuceno
        End Get
        Set(ByVal value As Boolean)
            _ERPUkljuceno = value
        End Set
    End Property

    Public Property ERPAdresa() As String
        Get
            Return _ERPAdresa
        End Get
        Set(ByVal value As String)
            _ERPAdresa = value
        End Set
    End Property

    Public Property ERPLozinka() As String
        Get
            Return _ERPLozinka
        End Get
        Set(ByVal value As String)
            _ERPLozinka = value
        End Set
    End Property

    Public Property EPDAdresa() As String
        Get
            Return _EPDAdresa
        End Get
        Set(ByVal value As String)
            _EPDAdresa = value
        End Set
    End Property

    Public Property EPDCertAdresa() As String
        Get
            Return _EPDCertAdresa
        End Get
        Set(ByVal value As String)
            _EPDCertAdresa = value
        End Set
    End Property

    Public Property EPDTip() As Integer
        Get
            Return _EPDTip
        End Get
        Set(ByVal value As Integer)
            _EPDTip = value
        End Set
    End Property

    Public Property EPDTimeOUT() As Integer
        Get
            Return _EPDTimeOUT
        End Get
        Set(ByVal value As Integer)
            _EPDTimeOUT = value
        End Set
    End Property

    Public Property EPDLogOUT() As Boolean
        Get
            Return _EPDLogOUT
        End Get
        Set(ByVal value As Boolean)
            _EPDLogOUT = value
        End Set
    End Property

    Public Property NAPServiceURL() As String
        Get
            Return _NAPServiceURL
        End Get
        Set(ByVal value As String)
            _NAPServiceURL = value
        End Set
    End Property

    Public Property NAPApplicationID() As String
        Get
            Return _NAPApplicationID
        End Get
        Set(ByVal value As String)
            _NAPApplicationID = value
        End Set
    End Property

    Public Property CDExchangeURL() As String
        Get
            Return _CDExchangeURL
        End Get
        Set(ByVal value As String)
            _CDExchangeURL = value
        End Set
    End Property

    Public Property UpdateServiceURL() As String
        Get
            Return _UpdateServiceURL
        End Get
        Set(ByVal value As String)
            _UpdateServiceURL = value
        End Set
    End Property

    Public Property FormatPozicije() As String
        Get
            Return _FormatPozicije
        End Get
        Set(ByVal value As String)
            _FormatPozicije = value
        End Set
    End Property

    Public Property StampajPoziciju() As Boolean
        Get
            Return _StampajPoziciju
        End Get
        Set(ByVal value As Boolean)
            _StampajPoziciju = value
        End Set
    End Property

    Public Property PotpisujKorisnika() As Boolean
        Get
            Return _PotpisujKorisnika
        End Get
        Set(ByVal value As Boolean)
            _PotpisujKorisnika = value
        End Set
    End Property

    Public Property Rubrika3() As Boolean
        Get
            Return _Rubrika3
        End Get
        Set(ByVal value As Boolean)
            _Rubrika3 = value
        End Set
    End Property

    Public Property SamoKorisnikPregled() As Boolean
        Get
            Return _SamoKorisnikPregled
        End Get
        Set(ByVal value As Boolean)
            _SamoKorisnikPregled = value
        End Set
    End Property

    Public Property SamoKorisnikEPD() As Boolean
        Get
            Return _SamoKorisnikEPD
        End Get
        Set(ByVal value As Boolean)
            _SamoKorisnikEPD = value
        End Set
    End Property

    ''' <summary>Današnji datum u obliku koji se upisuje u rubrike obrazaca (dd.MM.yyyy).</summary>
    Public ReadOnly Property Datum() As String
        Get
            ' Reads the clock on each access and gives a two-digit day and month with a four-digit
            ' year, e.g. day 5 of month 3 gives 05.03 followed by the year.
            Return Date.Now.ToString("dd.MM.yyyy")
        End Get
    End Property

    ''' <summary>Trenutno vreme u obliku koji se upisuje u rubrike obrazaca (HH:mm).</summary>
    Public ReadOnly Property Vreme() As String
        Get
            ' HH is the two-digit 24-hour clock, e.g. 9:05 in the evening gives 21:05. Datum and
            ' Vreme each read the clock separately, so a pair read just before midnight can join
            ' one day's date with the next day's time.
            Return Date.Now.ToString("HH:mm")
        End Get
    End Property

#End Region

End Class
