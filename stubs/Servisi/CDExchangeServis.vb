' Zamena za servis za razmenu carinskih dokumenata (LPSCDWS; proksi programa sollenex.cd.ws.LPSCDWS,
' adresa iz podešavanja LogisticPro2_sollenex_cd_ws_LPSCDWS i OsnovnaPodesavanja.CDExchangeURL).
' Pamti klijente, verzije, poslate dokumente i statuse; autorizacije daje redom (0 = odbijeno).
Imports System.Xml

Public Class CDExchangeServis
    Inherits SoapServis

#Region "Polja"
    Private _klijenti As New Dictionary(Of String, List(Of String))
    Private _verzije As New Dictionary(Of String, String)
    Private _dokumenti As New List(Of String)
    Private _statusi As New Dictionary(Of String, Integer)
    Private _nctsAktivni As New Dictionary(Of String, String)
    Private _poslednjaAutorizacija As Integer
    Private _zakljucaj As New Object
#End Region

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "CD razmena"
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
                Case "TestService"
                    Return p.Tekst("message")
                Case "CheckClient"
                    Dim ouid As String = p.Tekst("ouid")
                    Dim klijent As String = p.Tekst("client")
                    If String.IsNullOrEmpty(ouid) OrElse String.IsNullOrEmpty(klijent) Then Return False
                    If Not _klijenti.ContainsKey(ouid) Then _klijenti(ouid) = New List(Of String)
                    If Not _klijenti(ouid).Contains(klijent) Then _klijenti(ouid).Add(klijent)
                    Return True
                Case "SendCD"
                    Dim poruka As String = p.Tekst("cdmessage")
                    Try
                        Dim dok As New XmlDocument
                        dok.LoadXml(poruka)
                    Catch ex As Exception
                        Return "GRESKA: " & ex.Message
                    End Try
                    _dokumenti.Add(poruka)
                    Return "OK"
                Case "SetCustDocStatus"
                    Dim broj As String = p.Tekst("custDocNo")
                    If String.IsNullOrEmpty(broj) Then Return "GRESKA: Nije zadat broj dokumenta."
                    _statusi(broj) = p.Broj("status")
                    Return "OK"
                Case "ActivateNCTS", "ActivateNCTS2"
                    Dim broj As String = p.Tekst("custDocNo")
                    If String.IsNullOrEmpty(broj) Then Return "GRESKA: Nije zadat broj dokumenta."
                    _nctsAktivni(broj) = If(p.Tekst("mrn"), "")
                    Return "OK"
                Case "ReleaseNCTS"
                    Dim broj As String = p.Tekst("custDocNo")
                    If broj Is Nothing OrElse Not _nctsAktivni.ContainsKey(broj) Then Return "GRESKA: NCTS nije aktiviran za " & broj & "."
                    _nctsAktivni.Remove(broj)
                    Return "OK"
                Case "GetUserAccounts"
                    Return Lista("Korisnici", "Korisnik", If(_klijenti.ContainsKey(If(p.Tekst("ouid"), "")), _klijenti(p.Tekst("ouid")), New List(Of String)))
                Case "SendClientVersion"
                    Dim ouid As String = p.Tekst("ouid")
                    If String.IsNullOrEmpty(ouid) Then Return "GRESKA: Nije zadata organizaciona jedinica."
                    _verzije(ouid) = p.Tekst("version")
                    Return "OK"
                Case "AuthorizeCustDoc"
                    Return Autorizuj(p.Tekst("partnerTIN"), p.Tekst("custDocNo"), p.Tekst("ouID"), p.Tekst("custProcID"))
                Case "AuthorizeCustDocWarehouse"
                    If String.IsNullOrEmpty(p.Tekst("warehouseCode")) Then Return 0
                    Return Autorizuj(p.Tekst("partnerTIN"), p.Tekst("custDocNo"), p.Tekst("ouID"), p.Tekst("custProcID"))
                Case "AuthorizeNCTSArrivalNotice"
                    Dim mrn As String = p.Tekst("mrn")
                    If mrn Is Nothing OrElse mrn.Length <> 18 OrElse String.IsNullOrEmpty(p.Tekst("ouID")) Then Return 0
                    _poslednjaAutorizacija += 1
                    Return _poslednjaAutorizacija
                Case "GetBlackList"
                    Return "<CrnaLista Verzija=""" & Math.Max(p.Broj("version"), 1).ToString() & """ />"
                Case Else
                    Throw New SoapGreska("Client", "Nepoznata operacija " & operacija & ".", "")
            End Select
        End SyncLock
    End Function

    ''' <summary>Broj autorizacije; 0 kad nedostaje PIB partnera, broj, OJ ili postupak, ili je dokument poništen (status 0).</summary>
    Private Function Autorizuj(ByVal pibPartnera As String, ByVal broj As String, ByVal ouid As String, ByVal postupak As String) As Integer
        If String.IsNullOrEmpty(pibPartnera) OrElse String.IsNullOrEmpty(broj) OrElse String.IsNullOrEmpty(ouid) OrElse String.IsNullOrEmpty(postupak) Then Return 0
        If _statusi.ContainsKey(broj) AndAlso _statusi(broj) = 0 Then Return 0
        _poslednjaAutorizacija += 1
        Return _poslednjaAutorizacija
    End Function

    Private Function Lista(ByVal koren As String, ByVal stavka As String, ByVal vrednosti As IEnumerable(Of String)) As String
        Dim dok As New XmlDocument
        dok.AppendChild(dok.CreateElement(koren))
        For Each v As String In vrednosti
            dok.DocumentElement.AppendChild(dok.CreateElement(stavka)).InnerText = v
        Next
        Return dok.OuterXml
    End Function

End Class
