' Zamena za carinski NAP servis (REST "CAS", adresa OsnovnaPodesavanja.NAPServiceURL). Zahtevi su JSON,
' odgovori XML:
'   POST /api/cas/message/send     CustomsDeclarationMessage -> <Message><MessageType/><MessageData>
'                                  <ID/><PackageID/><DateTime/><Result/><errCode/><ErrType/><ErrDescription/>
'   POST /api/cas/message/poll     {ExternalUserCredential}  -> <Messages> sa odgovorima na poslate poruke
'                                  (svaki sa CommunicationID) koji još nisu potvrđeni: deklaracija (CUSDEC)
'                                  koja prođe proveru dobija svoj ID paketa (kontrolni broj), a ona koja ne
'                                  prođe ERROR sa opisom grešaka
'   POST /api/cas/message/confirm  Confirm {ExternalUserCredential, CommunicationID, MessageID}
' Poruka se prihvata kad ima sertifikat, pristupni kod, ID aplikacije, novi MessageID i Note sa XML
' potpisom koji odgovara sertifikatu. Prihvaćenu EULA (poruka 401) zamena beleži u svom ispisu.
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Json
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml

Public Class NAPServis
    Inherits HttpServis

#Region "JSON poruke"
    <DataContract(Namespace:="")>
    Public Class Kredencijali
        <DataMember> Public Property CertificateRawData As String
        <DataMember(Name:="Date")> Public Property Datum As String
        <DataMember> Public Property Code As String
        <DataMember> Public Property ApplicationID As String
        <DataMember> Public Property OrganizationID As String
    End Class

    <DataContract(Namespace:="")>
    Public Class Poruka
        <DataMember> Public Property ExternalUserCredential As Kredencijali
        <DataMember> Public Property MessageID As String
        <DataMember> Public Property ScenarioID As String
        <DataMember> Public Property MessageType As String
        <DataMember> Public Property Note As String
        <DataMember> Public Property CommunicationID As String
    End Class
#End Region

#Region "Polja"
    Private _primljeneID As New List(Of String)
    ''' <summary>{primalac, MessageID, MessageType, Result, PackageID, errCode, ErrType, ErrDescription}</summary>
    Private _zaPreuzimanje As New List(Of String())
    Private _brojPaketa As Integer
    Private _zakljucaj As New Object
#End Region

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    Public Overrides ReadOnly Property Naziv() As String
        Get
            Return "NAP"
        End Get
    End Property

    Protected Overrides Function Obradi(ByVal zahtev As HttpListenerRequest, ByVal telo As String, ByRef status As Integer, ByRef tipSadrzaja As String) As String
        tipSadrzaja = "application/xml; charset=utf-8"
        Dim putanja As String = zahtev.Url.AbsolutePath.TrimEnd("/"c).ToLowerInvariant()
        If zahtev.HttpMethod <> "POST" OrElse Not putanja.StartsWith("/api/cas/message/") Then
            status = 404
            Return "<Error>Nepoznata adresa " & System.Security.SecurityElement.Escape(zahtev.Url.AbsolutePath) & "</Error>"
        End If
        Dim p As Poruka
        Try
            Dim ser As New DataContractJsonSerializer(GetType(Poruka))
            p = CType(ser.ReadObject(New MemoryStream(Encoding.UTF8.GetBytes(telo))), Poruka)
        Catch ex As Exception
            status = 400
            Return "<Error>Neispravan JSON: " & System.Security.SecurityElement.Escape(ex.Message) & "</Error>"
        End Try
        SyncLock _zakljucaj
            Select Case putanja
                Case "/api/cas/message/send"
                    Return Primi(p)
                Case "/api/cas/message/poll"
                    Return Preuzmi(p)
                Case "/api/cas/message/confirm"
                    Return Potvrdi(p)
                Case Else
                    status = 404
                    Return "<Error>Nepoznata adresa " & System.Security.SecurityElement.Escape(zahtev.Url.AbsolutePath) & "</Error>"
            End Select
        End SyncLock
    End Function

#Region "Operacije"
    Private Function Primi(ByVal p As Poruka) As String
        Dim tip As String = If(p.MessageType, "")
        Dim greska As String() = ProveriPoruku(p)
        Dim odgovor As String
        If greska Is Nothing Then
            _primljeneID.Add(p.MessageID)
            _brojPaketa += 1
            Dim paket As String = DateTime.Now.ToString("yyyy") & "-" & _brojPaketa.ToString("D6")
            Dim odbijena As String = If(tip = "CUSDEC", ProveriDeklaraciju(p.Note), Nothing)
            odgovor = NapraviPoruku(tip, p.MessageID, paket, "OK", "", "", "", "")
            If odbijena Is Nothing Then
                _zaPreuzimanje.Add(New String() {OznakaPrimaoca(p.ExternalUserCredential), p.MessageID, tip, "OK", paket, "", "", ""})
            Else
                _zaPreuzimanje.Add(New String() {OznakaPrimaoca(p.ExternalUserCredential), p.MessageID, tip, "ERROR", "", "5", "Declaration", odbijena})
            End If
            If tip = "401" Then Console.WriteLine(Naziv & ": EULA prihvaćena (" & OznakaPrimaoca(p.ExternalUserCredential) & ", poruka " & p.MessageID & ").")
        Else
            odgovor = NapraviPoruku(tip, If(p.MessageID, ""), "", "ERROR", greska(0), greska(1), greska(2), "")
        End If
        Return odgovor
    End Function

    Private Function Preuzmi(ByVal p As Poruka) As String
        Dim greska As String() = ProveriKredencijale(p.ExternalUserCredential)
        If greska IsNot Nothing Then Return NapraviPoruku("Poll", "", "", "ERROR", greska(0), greska(1), greska(2), "")
        Dim primalac As String = OznakaPrimaoca(p.ExternalUserCredential)
        Dim sb As New StringBuilder("<Messages>")
        For Each stavka As String() In _zaPreuzimanje
            If stavka(0) <> primalac Then Continue For
            sb.Append(NapraviPoruku(stavka(2), stavka(1), stavka(4), stavka(3), stavka(5), stavka(6), stavka(7), stavka(1)))
        Next
        sb.Append("</Messages>")
        Return sb.ToString()
    End Function

    Private Function Potvrdi(ByVal p As Poruka) As String
        Dim greska As String() = ProveriKredencijale(p.ExternalUserCredential)
        If greska IsNot Nothing Then Return NapraviPoruku("Confirm", "", "", "ERROR", greska(0), greska(1), greska(2), "")
        Dim primalac As String = OznakaPrimaoca(p.ExternalUserCredential)
        Dim id As String = If(p.CommunicationID, p.MessageID)
        Dim stavka As String() = _zaPreuzimanje.FirstOrDefault(Function(s) s(0) = primalac AndAlso s(1) = id)
        If stavka Is Nothing Then Return NapraviPoruku("Confirm", If(id, ""), "", "ERROR", "4", "Confirm", "Nema poruke " & id & " za potvrdu.", "")
        _zaPreuzimanje.Remove(stavka)
        Return NapraviPoruku("Confirm", id, "", "OK", "", "", "", "")
    End Function
#End Region

#Region "Provere"
    ''' <summary>Nothing ako je poruka ispravna, inače {errCode, ErrType, ErrDescription}.</summary>
    Private Function ProveriPoruku(ByVal p As Poruka) As String()
        Dim greska As String() = ProveriKredencijale(p.ExternalUserCredential)
        If greska IsNot Nothing Then Return greska
        If String.IsNullOrEmpty(p.MessageID) Then Return New String() {"2", "Message", "Nije zadat MessageID."}
        If _primljeneID.Contains(p.MessageID) Then Return New String() {"2", "Message", "Poruka " & p.MessageID & " je već primljena."}
        If String.IsNullOrEmpty(p.MessageType) Then Return New String() {"2", "Message", "Nije zadat MessageType."}
        Dim dok As New XmlDocument With {.PreserveWhitespace = True}
        Try
            dok.LoadXml(If(p.Note, ""))
        Catch ex As Exception
            Return New String() {"3", "Signature", "Note nije ispravan XML: " & ex.Message}
        End Try
        Dim potpisi As XmlNodeList = dok.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
        If potpisi.Count = 0 Then Return New String() {"3", "Signature", "Poruka nije potpisana."}
        Try
            Dim sx As New SignedXml(dok)
            sx.LoadXml(CType(potpisi(0), XmlElement))
            Dim sertifikat As New X509Certificate2(Convert.FromBase64String(p.ExternalUserCredential.CertificateRawData))
            If Not sx.CheckSignature(sertifikat, True) Then Return New String() {"3", "Signature", "Potpis ne odgovara sertifikatu."}
        Catch ex As Exception
            Return New String() {"3", "Signature", "Potpis nije ispravan: " & ex.Message}
        End Try
        Return Nothing
    End Function

    ''' <summary>Deklaracija iz Note proverena kao kod EPD servisa, i PIB odgovornog lica; Nothing ako je ispravna, inače opis grešaka.</summary>
    Private Function ProveriDeklaraciju(ByVal note As String) As String
        Dim odgovor As New XmlDocument
        odgovor.LoadXml(EPDProvera.ObradiIspravu(note, Nothing, Nothing))
        Dim greske As New List(Of String)
        For Each tekst As XmlNode In odgovor.SelectNodes("//ErrorResponse/text")
            greske.Add(tekst.InnerText)
        Next
        Dim dok As New XmlDocument
        dok.LoadXml(note)
        Dim odgovorni As XmlNode = dok.SelectSingleNode("//ResponsiblePartyCode")
        If odgovorni Is Nothing OrElse Not EPDProvera.IspravanPIB(odgovorni.InnerText.Trim) Then greske.Add("PIB odgovornog lica nije ispravan.")
        Dim sifra As String = odgovor.SelectSingleNode("//Response/Code").InnerText
        If greske.Count = 0 AndAlso Not {"12001", "12003", "12005"}.Contains(sifra) Then greske.Add(odgovor.SelectSingleNode("//Response/Description").InnerText)
        Return If(greske.Count = 0, Nothing, String.Join(" ", greske))
    End Function

    Private Function ProveriKredencijale(ByVal k As Kredencijali) As String()
        If k Is Nothing Then Return New String() {"1", "Credential", "Nedostaje ExternalUserCredential."}
        Try
            Dim sertifikat As New X509Certificate2(Convert.FromBase64String(If(k.CertificateRawData, "")))
        Catch ex As Exception
            Return New String() {"1", "Credential", "Neispravan sertifikat: " & ex.Message}
        End Try
        If String.IsNullOrEmpty(k.Code) Then Return New String() {"1", "Credential", "Nije zadat pristupni kod."}
        If String.IsNullOrEmpty(k.ApplicationID) Then Return New String() {"1", "Credential", "Nije zadat ApplicationID."}
        Return Nothing
    End Function

    Private Function OznakaPrimaoca(ByVal k As Kredencijali) As String
        Return If(k.OrganizationID, "") & "|" & k.Code
    End Function
#End Region

    Private Function NapraviPoruku(ByVal tip As String, ByVal id As String, ByVal paket As String, ByVal rezultat As String, ByVal sifraGreske As String, ByVal tipGreske As String, ByVal opisGreske As String, ByVal komunikacija As String) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("Message")
            w.WriteElementString("MessageType", tip)
            If komunikacija <> "" Then w.WriteElementString("CommunicationID", komunikacija)
            w.WriteStartElement("MessageData")
            w.WriteElementString("ID", id)
            w.WriteElementString("PackageID", paket)
            w.WriteElementString("DateTime", DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", Globalization.CultureInfo.InvariantCulture))
            w.WriteElementString("Result", rezultat)
            w.WriteElementString("errCode", sifraGreske)
            w.WriteElementString("ErrType", tipGreske)
            w.WriteElementString("ErrDescription", opisGreske)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return sb.ToString()
    End Function

End Class
