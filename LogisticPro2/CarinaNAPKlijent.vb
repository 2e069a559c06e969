Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User

''' <summary>
''' NAP razmena sa carinom (REST servis OsnovnaPodesavanja.NAPServiceURL, JSON zahtevi, XML odgovori):
''' šalje JCI označene za NAP (potpisane sertifikatom korisnika), preuzima odgovore carine na ranije
''' poslate poruke i potvrđuje ih. Radi na pozadinskoj niti; događaji stižu na nit koja je napravila
''' klijenta, redom. Tekst poruke događaja je sender (kao kod NAPEULASigner).
''' </summary>
Public Class CarinaNAPKlijent

    ''' <summary>
    ''' The transfer events pass their text as sender. GreskaUPrenosu is the exception: it passes
    ''' the client itself, and the details travel in PrenosGreskaEventArgs.
    ''' </summary>
    Public Event PrenosPoceo(ByVal sender As Object, ByVal e As EventArgs)
    Public Event StatusnaPoruka(ByVal sender As Object, ByVal e As EventArgs)
    Public Event PrenosZaustavljen(ByVal sender As Object, ByVal e As EventArgs)
    Public Event GreskaUPrenosu(ByVal sender As Object, ByVal e As PrenosGreskaEventArgs)
    ''' <summary>sender: "broj dokumenta|NAP status|kontrolni broj|poruka".</summary>
    Public Event PromenjenStatusDeklaracije(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Goes into MessageType of every declaration sent. The poll and confirm messages built below
    ''' set no message type.
    ''' </summary>
    Public Const TipPorukeDeklaracija As String = "CUSDEC"

#Region "Polja"
    ''' <summary>
    ''' One worker serves every exchange. Its IsBusy flag is what stops a second exchange from
    ''' starting while DoWork is still running.
    ''' </summary>
    Private WithEvents _bgrWorker As New BackgroundWorker
    ''' <summary>
    ''' Captured in the constructor, so events reach the thread that created the client. If that
    ''' thread has no context, this stays Nothing and events are raised directly on the worker
    ''' thread.
    ''' </summary>
    Private _kontekst As SynchronizationContext
    Private _BrojAgenta As String = ""
    Private _PIB As String = ""
    ''' <summary>
    ''' Set only by PodesiNAPKlijenta and never cleared. DoWork does not check it, so without that
    ''' call declarations are built with an empty agent number and PIB.
    ''' </summary>
    Private _KlijentPodesen As Boolean
#End Region

    Public Sub New()
        _kontekst = SynchronizationContext.Current
    End Sub

#Region "Svojstva"
    ''' <summary>Dobija odgovor servisa na svaku poslatu poruku.</summary>
    Public Property EPDStatusMessage As Action(Of EPDStatusnaPoruka)

    Public ReadOnly Property KlijentPodesen() As Boolean
        Get
            Return _KlijentPodesen
        End Get
    End Property
#End Region

    Public Sub PodesiNAPKlijenta(ByVal BrojAgenta As String, ByVal PIB As String)
        ' If turns Nothing into an empty string, so the later concatenation and transformation
        ' never receive Nothing.
        _BrojAgenta = If(BrojAgenta, "")
        _PIB = If(PIB, "")
        _KlijentPodesen = True
    End Sub

    ''' <summary>Pokreće razmenu; dok prethodna traje, ne radi ništa.</summary>
    Public Sub RazmeniPodatkeSaCarinom()
        ' A call made while an exchange is running is dropped, not queued, and nothing restarts
        ' when the current run ends.
        If Not _bgrWorker.IsBusy Then _bgrWorker.RunWorkerAsync()
    End Sub

#Region "Razmena"

    Private Sub bgrWorker_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles _bgrWorker.DoWork
        ' Everything from here on runs on the worker thread, and each Javi call hands its event to
        ' the captured context.
        Javi(1, "POČETAK RAZMENE SA CARINOM: " & DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss"), Nothing)
        Try
            ' The chosen certificate is stored in clsX509NAP.Current, so later exchanges skip the
            ' selection while it is still set.
            If clsX509NAP.Current.Certificate Is Nothing Then
                Dim greska As String = ""
                clsX509NAP.Current.Certificate = clsX509NAP.Current.SelectCertificate(greska, _Shared.UlogovaniKorisnik.SNSertifikat)
                ' A missing certificate stops the run before anything is sent; the catch below
                ' turns it into a GreskaUPrenosu event.
                If clsX509NAP.Current.Certificate Is Nothing Then Throw New Exception("Sertifikat nije izabran! " & greska)
            End If
            ' Failures for single documents are caught inside PosaljiDeklaracije. An exception
            ' from the method itself, such as a failed load of the document list, skips
            ' PreuzmiOdgovore.
            PosaljiDeklaracije()
            PreuzmiOdgovore()
        Catch ex As Exception
            Javi(4, "", New PrenosGreskaEventArgs(ex.Message, "GREŠKA U RAZMENI SA CARINOM"))
        End Try
        ' Both closing events are raised even after an error, so listeners always see the end of a
        ' run.
        Javi(2, "KRAJ PRENOSA", Nothing)
        Javi(3, "KRAJ PRENOSA: " & DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss"), Nothing)
    End Sub

    Private Sub PosaljiDeklaracije()
        Dim napUser As New clsEPDNAPUser
        Dim epdUser As New clsEPDUser
        Dim dokumenta As DataTable = napUser.UcitajDokumentaZaNAP()
        Javi(2, "Dokumenata za slanje: " & dokumenta.Rows.Count, Nothing)
        For Each red As DataRow In dokumenta.Rows
            Dim broj As String = CStr(red("BrojDokumenta"))
            Try
                Dim ds As DSDeklaracijaEPD = epdUser.UcitajDeklaracijuZaEPD(broj)
                ' The payment method of the first calculation row is copied onto the declaration;
                ' with no calculation rows, the declaration keeps its own value.
                If ds.DeklaracijaObracun.Count > 0 Then ds.Deklaracija(0).NacinPlacanja = ds.DeklaracijaObracun(0).NacinPlacanja
                ' Company name and address are joined with no separator into a single argument.
                Dim xml As String = New clsNAPUtil().TransformisiDeklaraciju(ds, _BrojAgenta, _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _PIB, _Shared.OsnovnaPodesavanja.NAPApplicationID)
                ' PreserveWhitespace keeps the transformed text's whitespace, so the XML that is
                ' signed matches the OuterXml later sent in Note.
                Dim dok As New XmlDocument With {.PreserveWhitespace = True}
                dok.LoadXml(xml)
                Dim greska As String = ""
                Dim potpisan As XmlDocument = clsX509NAP.Current.SignXmlAndCheckSigner(dok, greska)
                If potpisan Is Nothing Then Throw New Exception("Dokument nije potpisan! " & greska)

                ' Each attempt gets a fresh GUID as message ID, so resending a document creates a
                ' new message. The row's NAPStatus value is sent as the scenario ID.
                Dim poruka As New CustomsDeclarationMessage With {
                    .ExternalUserCredential = Kredencijali(),
                    .MessageID = Guid.NewGuid.ToString,
                    .ScenarioID = CStr(red("NAPStatus")),
                    .MessageType = TipPorukeDeklaracija,
                    .Note = potpisan.OuterXml}
                Dim odgovor As EPDStatusnaPoruka = ProcitajPoruku(Posalji("send", poruka, GetType(CustomsDeclarationMessage)))
                ' This callback runs on the worker thread rather than through Javi, so a handler
                ' that touches controls must marshal the call itself.
                If EPDStatusMessage IsNot Nothing Then EPDStatusMessage.Invoke(odgovor)
                ' The reply is saved before it is checked, so rejected sends are also recorded on
                ' the document.
                napUser.SnimiSlanjeNAP(broj, odgovor, poruka.ScenarioID)
                If odgovor.Rezultat = "OK" Then
                    Javi(2, "Dokument " & broj & ": poslat (" & poruka.ScenarioID & ").", Nothing)
                Else
                    Javi(4, "", New PrenosGreskaEventArgs(odgovor.OpisGreske, "Dokument " & broj & ": servis ga nije primio (" & odgovor.SifraGreske & " " & odgovor.TipGreske & ")."))
                End If
            Catch ex As Exception
                ' A failure for one document is reported, and the loop continues with the next
                ' document.
                Javi(4, "", New PrenosGreskaEventArgs(ex.Message, "Dokument " & broj & ": nije poslat."))
            End Try
        Next
    End Sub

    ''' <summary>Odgovori carine na poslate poruke; svaki se beleži na dokumentu pa potvrđuje servisu.</summary>
    Private Sub PreuzmiOdgovore()
        Dim napUser As New clsEPDNAPUser
        Dim zahtev As New ConfirmPollMessage With {.ExternalUserCredential = Kredencijali()}
        Dim poruke As New XmlDocument
        ' The poll reply is XML. Any root other than Messages is read as a single status message
        ' that carries the error.
        poruke.LoadXml(Posalji("poll", zahtev, GetType(ConfirmPollMessage)))
        If poruke.DocumentElement.Name <> "Messages" Then
            Dim greska As EPDStatusnaPoruka = ProcitajPoruku(poruke.OuterXml)
            Throw New Exception("Preuzimanje odgovora nije uspelo: " & greska.OpisGreske)
        End If
        Javi(2, "Preuzetih odgovora: " & poruke.DocumentElement.ChildNodes.Count, Nothing)
        ' Each child is handled on its own: a Messages root with three children leads to three
        ' saves and three confirm calls.
        For Each cvor As XmlNode In poruke.DocumentElement.ChildNodes
            Dim odgovor As EPDStatusnaPoruka = ProcitajPoruku(cvor.OuterXml)
            Dim komunikacija As XmlNode = cvor.SelectSingleNode("CommunicationID")
            Dim broj As String = napUser.SnimiOdgovorNAP(odgovor.IDPoruke, odgovor.Rezultat, odgovor.OpisGreske, odgovor.IDPaketa, odgovor.DatumPoruke)
            ' Only a non-empty document number raises the status events, but the message is
            ' confirmed either way.
            If broj <> "" Then
                ' Any Result other than "OK", including an empty one, counts as ODBIJEN. For
                ' example, sender becomes "A1|ODBIJEN|P7|reason".
                Dim status As String = IIf(odgovor.Rezultat = "OK", "PRIMLJEN", "ODBIJEN")
                Javi(5, broj & "|" & status & "|" & odgovor.IDPaketa & "|" & odgovor.OpisGreske, Nothing)
                Javi(2, "Dokument " & broj & ": " & status, Nothing)
            End If
            Dim potvrda As New ConfirmPollMessage With {
                .ExternalUserCredential = Kredencijali(),
                .CommunicationID = If(komunikacija IsNot Nothing, komunikacija.InnerText, odgovor.IDPoruke),
                .MessageID = odgovor.IDPoruke}
            Dim rezultat As EPDStatusnaPoruka = ProcitajPoruku(Posalji("confirm", potvrda, GetType(ConfirmPollMessage)))
            ' A failed confirmation only raises an error event, because the reply is already saved
            ' on the document by this point.
            If rezultat.Rezultat <> "OK" Then Javi(4, "", New PrenosGreskaEventArgs(rezultat.OpisGreske, "Potvrda poruke " & odgovor.IDPoruke & " nije uspela."))
        Next
    End Sub

    Private Function Kredencijali() As ExternalUserCredential
        ' Built anew for each request, so Date1 carries the current time with seven fractional
        ' digits and the local offset. It reads Certificate, which DoWork sets before any request
        ' is made.
        Return New ExternalUserCredential With {
            .ApplicationID = _Shared.OsnovnaPodesavanja.NAPApplicationID,
            .CertificateRawData = Convert.ToBase64String(clsX509NAP.Current.Certificate.RawData),
            .Code = _Shared.UlogovaniKorisnik.PristupniKod,
            .Date1 = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss.fffffffK"),
            .OrganizationID = _Shared.UlogovanaOrgJed.OJNAPID}
    End Function

    ''' <summary>POST {NAPServiceURL}/api/cas/message/{operacija} sa JSON telom; vraća XML odgovor.</summary>
    Private Function Posalji(ByVal operacija As String, ByVal poruka As Object, ByVal tip As Type) As String
        Dim ms As New MemoryStream()
        ' The serializer needs the concrete type passed in tip, because poruka is declared as
        ' Object.
        Dim ser As New DataContractJsonSerializer(tip)
        ser.WriteObject(ms, poruka)
        Dim telo As Byte() = ms.ToArray()

        Dim request As WebRequest = WebRequest.Create(_Shared.OsnovnaPodesavanja.NAPServiceURL & "/api/cas/message/" & operacija)
        request.ContentType = "application/json; charset=utf-8"
        request.Method = "POST"
        ' The length comes from the serialized bytes and must be set before the request stream is
        ' opened.
        request.ContentLength = telo.Length
        Using s As Stream = request.GetRequestStream()
            s.Write(telo, 0, telo.Length)
        End Using
        ' GetResponse throws WebException on an HTTP error status, so such failures go to the
        ' caller's catch and never reach ProcitajPoruku.
        Using odgovor As WebResponse = request.GetResponse()
            Using sr As New StreamReader(odgovor.GetResponseStream(), Encoding.UTF8)
                Return sr.ReadToEnd()
            End Using
        End Using
    End Function

    Private Function ProcitajPoruku(ByVal xml As String) As EPDStatusnaPoruka
        Dim poruka As New EPDStatusnaPoruka
        ' XDocument.Parse throws on malformed XML. Missing elements leave empty strings.
        Dim dok As XDocument = XDocument.Parse(xml)
        Dim koren As XElement = dok.Root
        poruka.TipPoruke = If(koren.Element("MessageType") IsNot Nothing, koren.Element("MessageType").Value, "")
        Dim podaci As XElement = koren.Element("MessageData")
        If podaci IsNot Nothing Then
            poruka.IDPoruke = If(podaci.Element("ID") IsNot Nothing, podaci.Element("ID").Value, "")
            poruka.IDPaketa = If(podaci.Element("PackageID") IsNot Nothing, podaci.Element("PackageID").Value, "")
            Dim datum As Date
            ' DatumPoruke keeps its default value when the element is missing or cannot be parsed.
            If podaci.Element("DateTime") IsNot Nothing AndAlso Date.TryParse(podaci.Element("DateTime").Value, datum) Then poruka.DatumPoruke = datum
            poruka.Rezultat = If(podaci.Element("Result") IsNot Nothing, podaci.Element("Result").Value, "")
            poruka.SifraGreske = If(podaci.Element("errCode") IsNot Nothing, podaci.Element("errCode").Value, "")
            poruka.TipGreske = If(podaci.Element("ErrType") IsNot Nothing, podaci.Element("ErrType").Value, "")
            poruka.OpisGreske = If(podaci.Element("ErrDescription") IsNot Nothing, podaci.Element("ErrDescription").Value, "")
        End If
        Return poruka
    End Function

#End Region

#Region "Događaji"

    ''' <summary>vrsta: 1 PrenosPoceo, 2 StatusnaPoruka, 3 PrenosZaustavljen, 4 GreskaUPrenosu, 5 PromenjenStatusDeklaracije.</summary>
    Private Sub Javi(ByVal vrsta As Integer, ByVal tekst As String, ByVal greska As PrenosGreskaEventArgs)
        Dim par As Object() = {vrsta, tekst, greska}
        ' With no context, handlers run synchronously on the worker thread.
        If _kontekst Is Nothing Then
            Podigni(par)
        Else
            ' Post queues the call and returns at once, so the worker never waits for handlers.
            _kontekst.Post(AddressOf Podigni, par)
        End If
    End Sub

    Private Sub Podigni(ByVal stanje As Object)
        Dim par As Object() = CType(stanje, Object())
        Dim tekst As String = CStr(par(1))
        ' Values outside 1 to 5 raise nothing.
        Select Case CInt(par(0))
            Case 1 : RaiseEvent PrenosPoceo(tekst, EventArgs.Empty)
            Case 2 : RaiseEvent StatusnaPoruka(tekst, EventArgs.Empty)
            Case 3 : RaiseEvent PrenosZaustavljen(tekst, EventArgs.Empty)
            Case 4 : RaiseEvent GreskaUPrenosu(Me, CType(par(2), PrenosGreskaEventArgs))
            Case 5 : RaiseEvent PromenjenStatusDeklaracije(tekst, EventArgs.Empty)
        End Select
    End Sub

#End Region

End Class
