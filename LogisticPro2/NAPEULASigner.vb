' Sends an EULA text to a remote service on a background thread and reports the reply. PosaljiEULA
' stores the text and scenario ID in fields and starts the worker, whose DoWork handler runs
' SaljiEULA. SaljiEULA wraps the text in a root element, signs the XML with a certificate, packs
' the signed XML and the user's credentials into a JSON message, and POSTs it. It then parses the
' XML reply into a status object for the EPDStatusMessage callback, and reports any exception
' through PrenosZaustavljen.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.IO.Path
Imports LogisticPro2.SharedModule
Public Class NAPEULASigner
    ''' <summary>
    ''' CancellationPending is checked only once, before sending, so once SaljiEULA starts it runs
    ''' to the end.
    ''' </summary>
    Private WithEvents _bgrWorker As New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
    Public Delegate Sub mojGreskaUPrenosu(sender As Object, e As PrenosGreskaEventArgs)
    Public Delegate Sub mojPrenosPoceo(sender As Object, e As EventArgs)
    Public Delegate Sub mojPrenosZaustavljen(sender As Object, e As EventArgs)
    Public Event PrenosPoceo As mojPrenosPoceo
    Public Event PrenosZaustavljen As mojPrenosZaustavljen
    Public Event GreskaUPrenosu As mojGreskaUPrenosu
    Public Property EPDStatusMessage As Action(Of Logistic.General.EPDStatusnaPoruka)
    Private _EULATekst As String
    Private _ScenarioID As String
    Private Sub bgrWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles _bgrWorker.DoWork
        Dim bgw As BackgroundWorker = CType(sender, BackgroundWorker)
        If bgw.CancellationPending Then
            e.Cancel = True
        Else
            SaljiEULA()
        End If
    End Sub
    ''' <summary>
    ''' Returns at once, and the outcome arrives later through EPDStatusMessage or
    ''' PrenosZaustavljen. RunWorkerAsync throws if the worker is still busy, so only one send can
    ''' run at a time.
    ''' </summary>
    Public Sub PosaljiEULA(eulaTekst As String, scenarioID As String)
        _EULATekst = eulaTekst
        _ScenarioID = scenarioID
        _bgrWorker.RunWorkerAsync()
    End Sub
    Private Sub SaljiEULA()
        ' sgk records the last stage reached and is appended to the error text in Catch. For
        ' example, a failure inside GetResponse reports "et8: ".
        Dim sgk As String = "et:1"
        Try
            Dim xmlDoc = New XmlDocument()
            ' The wrapper gives the text a single root, so a fragment with several top-level
            ' elements still loads. Malformed text makes LoadXml throw at stage "et:1".
            Dim eulaXmlString = "<Document>" & _EULATekst & "</Document>"
            xmlDoc.LoadXml(eulaXmlString)

            sgk = "et2: "
            Dim nsmgr = New XmlNamespaceManager(xmlDoc.NameTable)
            nsmgr.AddNamespace("xmldsig", "http://www.w3.org/2000/09/xmldsig#")
            'message ID serves to uniquely identify the message, the body of the message (signature part included) and the credentials.
            'Messages with the same ID sent at different moments are not permitted and will be rejected by the protocol.

            If Logistic.Biznis.clsX509NAP.Current.Certificate Is Nothing Then
                Dim s = ""
                ' The certificate is picked on first use and kept on the shared Current instance,
                ' so later sends reuse it.
                Logistic.Biznis.clsX509NAP.Current.Certificate = Logistic.Biznis.clsX509NAP.Current.SelectCertificate(s, Nothing)
            End If

            sgk = "et3: "
            Dim signerID = ""
            Dim doc = Logistic.Biznis.clsX509NAP.Current.SignXmlAndCheckSigner(xmlDoc, signerID)

            Dim nodeReader As XmlReader = New XmlNodeReader(doc)
            Dim response = XDocument.Load(nodeReader)
            ' The signed document's XML becomes the message Note.
            Dim letter As String = doc.InnerXml
            Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(OsnovnaPodesavanja.NAPServiceURL & "/api/cas/message/send")
            request.ContentType = "application/json; charset=utf-8"
            request.Method = "POST"

            sgk = "et4: "
            Dim vExternalUserCredential = New ExternalUserCredential
            ' This reads the certificate chosen above and sends its raw bytes as Base64.
            Dim certString = Convert.ToBase64String(Logistic.Biznis.clsX509NAP.Current.Certificate.RawData)
            vExternalUserCredential.ApplicationID = OsnovnaPodesavanja.NAPApplicationID
            vExternalUserCredential.CertificateRawData = certString
            vExternalUserCredential.Code = UlogovaniKorisnik.PristupniKod
            ' K appends the local offset, so a local time ends in a form like +01:00.
            vExternalUserCredential.Date1 = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss.fffffffK") '2016-xx-yyTzz:aa:bb.xxxK --K is timezone
            vExternalUserCredential.OrganizationID = UlogovanaOrgJed.OJNAPID
            sgk = "et5: "
            Dim vCustomsDeclarationMessage = New CustomsDeclarationMessage
            vCustomsDeclarationMessage.ExternalUserCredential = vExternalUserCredential
            ' A new GUID on every call keeps message IDs unique, because the protocol rejects a
            ' repeated ID.
            vCustomsDeclarationMessage.MessageID = Guid.NewGuid.ToString
            vCustomsDeclarationMessage.ScenarioID = _ScenarioID
            vCustomsDeclarationMessage.Note = letter
            vCustomsDeclarationMessage.MessageType = "401"

            Dim vMemoryStream = New MemoryStream()
            Dim vDataContractJsonSerializer = New DataContractJsonSerializer(GetType(CustomsDeclarationMessage))
            vDataContractJsonSerializer.WriteObject(vMemoryStream, vCustomsDeclarationMessage)
            ' MemoryStream.ToArray still works after Close, so the bytes are read after the stream
            ' is closed.
            vMemoryStream.Close()

            sgk = "et6: "
            Dim vJson As Byte() = vMemoryStream.ToArray()
            Dim poruka = Encoding.UTF8.GetString(vJson, 0, vJson.Length)
            sgk = "et7: "
            ' ContentLength is the UTF-8 byte count, which can exceed the character count.
            request.ContentLength = vJson.Length
            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(vJson, 0, vJson.Length)
            requestStream.Close()
            sgk = "et8: "
            Dim jsonReply As String
            ' GetResponse throws a WebException on an error status, which ends in Catch with stage
            ' "et8: ".
            Using responseObject As System.Net.HttpWebResponse = CType(request.GetResponse(), System.Net.HttpWebResponse)
                sgk = "et9: "
                Using sr As New StreamReader(responseObject.GetResponseStream)
                    jsonReply = sr.ReadToEnd()
                End Using
            End Using
            ' The marker carries the raw reply and the signed letter, so a parse failure shows
            ' both.
            sgk = "et10: " & jsonReply & " " & letter
            'Deserijalizacija 
            Dim statusnaPoruka As Logistic.General.EPDStatusnaPoruka = KreirajStatusnuPoruku(jsonReply)
            ' The callback runs on the worker thread.
            Me.EPDStatusMessage.Invoke(statusnaPoruka)
        Catch ex As Exception
            ' sender is a string built from "KRAJ", the exception message and the stage marker,
            ' not the object itself.
            RaiseEvent PrenosZaustavljen("KRAJ" & ex.Message & sgk, EventArgs.Empty)
        End Try
    End Sub
    ''' <summary>
    ''' The reply is read as XML with a root Message that has a MessageType child, and if either is
    ''' missing this throws. MessageData is optional.
    ''' </summary>
    Private Function KreirajStatusnuPoruku(ByVal odgovor As String) As Logistic.General.EPDStatusnaPoruka
        Dim retVal As New Logistic.General.EPDStatusnaPoruka
        Dim doc As XDocument = XDocument.Parse(odgovor)
        retVal.TipPoruke = doc.Element("Message").Element("MessageType").Value

        Dim elem As XElement = doc.Element("Message").Element("MessageData")
        If Not elem Is Nothing Then
            ' Each missing child yields an empty string.
            retVal.IDPoruke = If(elem.Element("ID") IsNot Nothing, elem.Element("ID").Value, "")
            retVal.IDPaketa = If(elem.Element("PackageID") IsNot Nothing, elem.Element("PackageID").Value, "")
            ' DateTime.Parse uses the current culture, and a missing DateTime element leaves the
            ' value as a null Date?.
            retVal.DatumPoruke = If(elem.Element("DateTime") IsNot Nothing, DateTime.Parse(elem.Element("DateTime").Value), CType(Nothing, Date?))
            retVal.Rezultat = If(elem.Element("Result") IsNot Nothing, elem.Element("Result").Value, "")
            retVal.SifraGreske = If(elem.Element("errCode") IsNot Nothing, elem.Element("errCode").Value, "")
            retVal.TipGreske = If(elem.Element("ErrType") IsNot Nothing, elem.Element("ErrType").Value, "")
            retVal.OpisGreske = If(elem.Element("ErrDescription") IsNot Nothing, elem.Element("ErrDescription").Value, "")
        End If
        Return retVal

    End Function


End Class
