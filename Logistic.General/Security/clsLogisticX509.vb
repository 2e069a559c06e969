Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports Fusion.RalsaTo.EPD.ClientSecurity
Imports EpdSigurnost = Fusion.RalsaTo.EPD.EpdCommonSecurity

''' <summary>
''' Ishod elektronskog potpisivanja, kako ga prikazuje _Shared.VratiTekstGreskeElPotpisivanje.
''' CertificateNoError je isto što i SUCCESS.
''' </summary>
Public Enum CertificateErrorType
    SUCCESS = 0
    CertificateNoError = SUCCESS
    ''' <summary>
    ''' UNKNOWN gets the implicit value 1, because implicit values continue from the alias (0 + 1).
    ''' The following members run up to USER_HAS_NO_CERTIFICATE = 7, so inserting a member renumbers
    ''' every member after it.
    ''' </summary>
    UNKNOWN
    CERTIFICATE_NOT_AVAILBLE
    SMART_CARD_READER_NOT_AVAILBLE
    SMART_CARD_NOT_AVAILBLE
    SIGNATURE_EMPTY
    SIGNATURE_INVALID
    USER_HAS_NO_CERTIFICATE
End Enum

''' <summary>
''' Potpisivanje dokumenata sertifikatom sa smart kartice: bira i potpisuje
''' Fusion.RalsaTo.EPD.ClientSecurity, potpis proverava Fusion.RalsaTo.EPD.EpdCommonSecurity.
''' </summary>
Public Class clsLogisticX509

#Region "Podaci"

    ''' <summary>
    ''' This is a single shared slot for the whole application domain. Sign does not read it; the
    ''' certificate to verify against always comes in as a parameter.
    ''' </summary>
    Private Shared _SelectedCert As X509Certificate2

#End Region

#Region "Properties"

    Public Shared Property SelectedCert() As X509Certificate2
        Get
            Return _SelectedCert
        End Get
        Set(ByVal value As X509Certificate2)
            _SelectedCert = value
        End Set
    End Property

#End Region

#Region "Metode"

    ''' <summary>
    ''' Sertifikat sa kartice; Nothing kad ga na kartici ili u korisničkoj bazi nema.
    ''' </summary>
    Public Shared Function SelectCertificate() As X509Certificate2
        ' The library's error code stays local. A caller only sees a certificate or Nothing, never
        ' the reason a lookup failed.
        Dim greska As EpdSigurnost.CertificateErrorType
        Return X509ClientUtility.GetCertificateFromSmartCardReader(greska)
    End Function

    ''' <summary>
    ''' Potpisuje dokument sertifikatom sa kartice i proverava da potpis odgovara izabranom sertifikatu.
    ''' </summary>
    Public Shared Function Sign(ByVal xmlDok As XmlDocument, ByVal cert As X509Certificate2, ByRef err As CertificateErrorType) As Boolean
        ' greska first receives the signing result. If signing succeeds, verification overwrites
        ' it, so the final code describes the last step that ran.
        Dim greska As EpdSigurnost.CertificateErrorType
        ' A missing certificate stops here, before the card is touched. No signing is attempted.
        If cert Is Nothing Then
            err = CertificateErrorType.CERTIFICATE_NOT_AVAILBLE
            Return False
        End If

        ' Signing itself does not take cert. The certificate is used only afterwards, to check
        ' that the produced signature matches it. Verify's Boolean result is ignored; only the
        ' code left in greska decides the outcome.
        If X509ClientUtility.Sign(xmlDok, greska) Then
            EpdSigurnost.X509CommonUtility.Verify(cert, xmlDok, greska)
        End If

        ' Example: signing succeeds and verification reports SignatureIsNotValid. err becomes
        ' SIGNATURE_INVALID and Sign returns False.
        err = VratiGresku(greska)
        Return err = CertificateErrorType.SUCCESS
    End Function

    ''' <summary>
    ''' Several library codes collapse into one local value. For example, three different lookup
    ''' failures all become CERTIFICATE_NOT_AVAILBLE.
    ''' </summary>
    Private Shared Function VratiGresku(ByVal greska As EpdSigurnost.CertificateErrorType) As CertificateErrorType
        Select Case greska
            Case EpdSigurnost.CertificateErrorType.None
                Return CertificateErrorType.SUCCESS
            Case EpdSigurnost.CertificateErrorType.CannotFindCertificateInUserStore,
                 EpdSigurnost.CertificateErrorType.UnableToSelectCertificate,
                 EpdSigurnost.CertificateErrorType.FindCertificateUsingSmartCardAPIFailed
                Return CertificateErrorType.CERTIFICATE_NOT_AVAILBLE
            Case EpdSigurnost.CertificateErrorType.CannotFindSmartCardReader
                Return CertificateErrorType.SMART_CARD_READER_NOT_AVAILBLE
            Case EpdSigurnost.CertificateErrorType.CannotFindSmartCard,
                 EpdSigurnost.CertificateErrorType.SmartCardCSPError
                Return CertificateErrorType.SMART_CARD_NOT_AVAILBLE
            Case EpdSigurnost.CertificateErrorType.DocumentIsNotSigned
                Return CertificateErrorType.SIGNATURE_EMPTY
            Case EpdSigurnost.CertificateErrorType.SignatureIsNotValid
                Return CertificateErrorType.SIGNATURE_INVALID
            Case EpdSigurnost.CertificateErrorType.UserHaveZeroCerificates
                Return CertificateErrorType.USER_HAS_NO_CERTIFICATE
            ' Any library code not listed above becomes UNKNOWN, which still makes Sign return
            ' False.
            Case Else
                Return CertificateErrorType.UNKNOWN
        End Select
    End Function

#End Region

End Class
