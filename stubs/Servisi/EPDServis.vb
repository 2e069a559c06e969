' Zamena za carinski servis za elektronsko podnošenje isprava (EPD, ElSubWS; proksi programa
' ElSub.ElSubWS, adresa OsnovnaPodesavanja.EPDAdresa). Login daje token sesije (prva prijava korisnika
' upisuje njegovu lozinku), Logoff gasi sesiju, ChangePassword menja lozinku, SendData proverava token
' i ispravu i odgovara šifrom odgovora i brojem dokumenta uzetim iz poslatog XML-a (vidi EPDProvera).
Imports System.Xml

Public Class EPDServis
    Inherits SoapServis

#Region "Polja"
    Private _lozinke As New Dictionary(Of String, String)
    Private _sesije As New Dictionary(Of String, String())
    Private _zakljucaj As New Object
#End Region

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "EPD"
        End Get
    End Property

    Protected Overrides ReadOnly Property ImenskiProstor() As String
        Get
            Return "http://tempuri.org/"
        End Get
    End Property

    Protected Overrides Function IzvrsiOperaciju(ByVal operacija As String, ByVal p As SoapParametri) As Object
        SyncLock _zakljucaj
            Select Case operacija
                Case "Login"
                    Return OdgovorToken(Prijava(p.Tekst("username"), p.Tekst("password"), p.Tekst("pib")))
                Case "Logoff"
                    Dim token As String = p.Tekst("token")
                    If token Is Nothing OrElse Not _sesije.ContainsKey(token) Then
                        Throw New SoapGreska("Server", "Sesija ne postoji.", OdgovorToken("-2"))
                    End If
                    _sesije.Remove(token)
                    Return Nothing
                Case "ChangePassword"
                    Return OdgovorToken(PromenaLozinke(p.Tekst("username"), p.Tekst("oldPassword"), p.Tekst("newPassword"), p.Tekst("pib")))
                Case "SendData"
                    Dim token As String = p.Tekst("token")
                    If token Is Nothing OrElse Not _sesije.ContainsKey(token) Then Return "-2"
                    Return EPDProvera.ObradiIspravu(p.Tekst("data"), p.Tekst("pib"), Nothing)
                Case "UpdateCodes"
                    Dim token As String = p.Tekst("token")
                    If token Is Nothing OrElse Not _sesije.ContainsKey(token) Then Return "-2"
                    Return "<CodeLists Date=""" & DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss") & """ />"
                Case "Test"
                    Dim dok As New XmlDocument
                    dok.LoadXml("<Test />")
                    dok.DocumentElement.SetAttribute("DateTime", DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss"))
                    dok.DocumentElement.SetAttribute("Sessions", _sesije.Count.ToString())
                    Return dok.DocumentElement
                Case "GetLogedAgents"
                    Return UlogovaniAgenti(p.Tekst("pib"))
                Case Else
                    Throw New SoapGreska("Client", "Nepoznata operacija " & operacija & ".", "")
            End Select
        End SyncLock
    End Function

#Region "Operacije"
    ''' <summary>Token sesije ili šifra greške: -3 prazan licencni broj (korisnik), 0 pogrešna lozinka ili PIB.</summary>
    Private Function Prijava(ByVal korisnik As String, ByVal lozinka As String, ByVal pib As String) As String
        If String.IsNullOrEmpty(korisnik) Then Return "-3"
        If String.IsNullOrEmpty(lozinka) OrElse Not EPDProvera.IspravanPIB(pib) Then Return "0"
        Dim kljuc As String = pib & "|" & korisnik
        If _lozinke.ContainsKey(kljuc) Then
            If _lozinke(kljuc) <> lozinka Then Return "0"
        Else
            _lozinke(kljuc) = lozinka
        End If
        Dim token As String = Guid.NewGuid().ToString("N")
        _sesije(token) = New String() {korisnik, pib, DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss")}
        Return token
    End Function

    ''' <summary>OK, ili 4 pogrešna stara lozinka, 5 ponovljena lozinka, 6 prazna nova lozinka / pogrešan PIB.</summary>
    Private Function PromenaLozinke(ByVal korisnik As String, ByVal stara As String, ByVal nova As String, ByVal pib As String) As String
        If String.IsNullOrEmpty(korisnik) Then Return "-3"
        If String.IsNullOrEmpty(nova) OrElse Not EPDProvera.IspravanPIB(pib) Then Return "6"
        Dim kljuc As String = pib & "|" & korisnik
        If _lozinke.ContainsKey(kljuc) AndAlso _lozinke(kljuc) <> stara Then Return "4"
        If nova = stara Then Return "5"
        _lozinke(kljuc) = nova
        Return "OK"
    End Function

    Private Function UlogovaniAgenti(ByVal pib As String) As DataSet
        Dim ds As New DataSet("Agenti")
        Dim tabela As DataTable = ds.Tables.Add("Agent")
        tabela.Columns.Add("Korisnik", GetType(String))
        tabela.Columns.Add("PIB", GetType(String))
        tabela.Columns.Add("Prijava", GetType(String))
        For Each sesija As String() In _sesije.Values
            If sesija(1) = pib Then tabela.Rows.Add(sesija(0), sesija(1), sesija(2))
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Function OdgovorToken(ByVal token As String) As String
        Return "<CusResMessage><Body><Response><Token>" & SecurityElementEscape(token) & "</Token></Response></Body></CusResMessage>"
    End Function
#End Region

    Private Shared Function SecurityElementEscape(ByVal s As String) As String
        Return System.Security.SecurityElement.Escape(s)
    End Function

End Class
