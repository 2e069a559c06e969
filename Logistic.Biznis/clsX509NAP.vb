' Signs XML with an X.509 certificate through one shared instance reached via Current.
' SelectCertificate returns a certificate, by stored serial number or from a selection dialog, and
' the caller must place it in Certificate before SignXmlAndCheckSigner runs. That method demands a
' 13-digit number from the certificate subject. SignXmlDocument then signs a copy of the document
' and Verify re-checks it. Failures come back as Nothing, with text in the ByRef error.
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Security.Cryptography.Xml
Imports Logistic.General

Public Class clsX509NAP

#Region " Signleton & Properites "

  ''' <summary>
  ''' The instance is created on the first read of Current, so a Certificate set once is seen by
  ''' every later caller.
  ''' </summary>
  Private Shared _x509napsigner As clsX509NAP
  Public Shared ReadOnly Property Current() As clsX509NAP
    Get
      If _x509napsigner Is Nothing Then
        _x509napsigner = New clsX509NAP
      End If
      Return _x509napsigner
    End Get
  End Property

  Public Property Certificate As X509Certificate2

#End Region

#Region " Public methods "

  ''' <summary>
  ''' A subject component containing SERIALNUMBER=PNORS- supplies the rest of that component, and
  ''' the last such component wins. Failing that, the first CN component supplies the text between
  ''' its first and second '-'. Example: "CN=X-1234567890123, C=RS" yields 1234567890123 and passes;
  ''' "CN=X-12-34" yields "12" and is rejected.
  ''' </summary>
  Public Function SignXmlAndCheckSigner(ByVal xmlDoc As XmlDocument, ByRef [error] As String) As XmlDocument
    Dim jmbg As String = String.Empty
    Dim splitted As String() = Certificate.Subject.Split(","c)
    For Each split As String In splitted
      If split.Contains("SERIALNUMBER=PNORS-") Then
        Dim jmbgIndex As Integer = split.IndexOf("SERIALNUMBER=PNORS-") + "SERIALNUMBER=PNORS-".Length
        jmbg = split.Substring(jmbgIndex)
      End If
    Next
    Dim part As String = String.Empty
    If String.IsNullOrEmpty(jmbg) Then
      For i As Integer = 0 To splitted.Length - 1
        part = splitted(i).Trim()
        If part.StartsWith("CN") Then
          ' A CN with no '-' leaves jmbg empty, which the length test below rejects.
          Dim delovi As String() = splitted(i).Split("-"c)
          If delovi.Length > 1 Then jmbg = delovi(1)
          Exit For
        End If
      Next
    End If

    ' All is True on an empty string, so only the length test rejects an empty jmbg.
    If Not jmbg.All(AddressOf [Char].IsDigit) OrElse jmbg.Length <> 13 Then
      [error] = "Dokument mora da se potpiše digitalnim sertifikatom koji sadrži JMBG: " + jmbg + "" & vbLf & "" + Certificate.Subject
      Return Nothing
    End If
    Return SignXmlDocument(Certificate, xmlDoc, [error])
  End Function

  ''' <summary>
  ''' A case-insensitive serial match is returned without showing the dialog. With no match, the
  ''' dialog is shown as if no serial were given. Exceptions become error text with a Nothing
  ''' result.
  ''' </summary>
  Public Function SelectCertificate(ByRef [error] As String, Optional ByVal storedSerialNumber As String = Nothing) As X509Certificate2
    Dim cert As X509Certificate2 = Nothing
    [error] = ""

    Try
      Dim storeMy As New X509Store(StoreName.My, StoreLocation.CurrentUser)
      storeMy.Open(OpenFlags.OpenExistingOnly)
      Dim certificatesFromCardReader As X509Certificate2Collection = GetCertificatesFromCardReader()

      If Not String.IsNullOrWhiteSpace(storedSerialNumber) Then
        For Each tmpCert As X509Certificate2 In certificatesFromCardReader
          If String.Equals(tmpCert.SerialNumber, storedSerialNumber, StringComparison.OrdinalIgnoreCase) Then
            If tmpCert.HasPrivateKey Then
              cert = tmpCert
              Exit For
            Else
              [error] = "Sertifikat pronađen, ali ne sadrži tajni ključ."
              Return Nothing
            End If
          End If
        Next
        If cert IsNot Nothing Then
          storeMy.Close()
          Return cert
        End If
      End If

      Dim selection As X509Certificate2Collection = X509Certificate2UI.SelectFromCollection(certificatesFromCardReader, "Logistik", "Izaberite sertifikat", X509SelectionFlag.SingleSelection)

      ' Anything other than exactly one selected certificate is treated as no choice.
      If selection IsNot Nothing AndAlso selection.Count = 1 Then
        cert = selection(0)

        If Not cert.HasPrivateKey Then
          [error] = "Sertifikat nije odgovarajući! Nema tajni ključ."
          cert = Nothing
        End If
      Else
        [error] = "Nije izabran sertifikat."
        cert = Nothing
      End If

      storeMy.Close()
    Catch ex As Exception
      [error] = ex.Message
      cert = Nothing
    End Try

    Return cert
  End Function

#End Region

#Region " Private methods "

  ''' <summary>
  ''' Reads the current user's personal store and keeps certificates that have a private key and a
  ''' NotAfter later than now. Any error gives Nothing instead of an empty collection.
  ''' </summary>
  Private Function GetCertificatesFromCardReader() As X509Certificate2Collection
    Try
      Dim storeMy As New X509Store(StoreName.My, StoreLocation.CurrentUser)
      storeMy.Open(OpenFlags.ReadOnly)
      Dim certs As New X509Certificate2Collection()

      For Each cert As X509Certificate2 In storeMy.Certificates
        If cert.HasPrivateKey AndAlso cert.NotAfter > Date.Now Then
          certs.Add(cert)
        End If
      Next

      storeMy.Close()
      Return certs
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' The signature is computed over the caller's document but appended to a copy, leaving xmlDoc
  ''' unchanged. The empty URI with the enveloped transform covers the whole document minus the
  ''' Signature element, so appending the signature does not change the digest.
  ''' </summary>
  Private Function SignXmlDocument(ByVal cert As X509Certificate2, ByVal xmlDoc As XmlDocument, ByRef [error] As String) As XmlDocument
    Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
    nsmgr.AddNamespace("xmldsig", "http://www.w3.org/2000/09/xmldsig#")

    Dim val As String = cert.GetExpirationDateString()
    Dim expirationDate As DateTime = Convert.ToDateTime(val)
    If expirationDate < DateTime.Now Then
      [error] = "Ovaj sertifikat je istekao " & expirationDate.ToString("dd.MM.yyyy")
      Return Nothing
    End If

    If cert Is Nothing Then
      [error] = "Niste izabrali sertifikat"
      Return Nothing
    End If
    If Not cert.HasPrivateKey Then
      [error] = "Sertifikat nema tajni ključ!"
      Return Nothing
    End If

    Dim xml_out As New XmlDocument()
    xml_out.LoadXml(xmlDoc.OuterXml)

    Dim signedXml As New System.Security.Cryptography.Xml.SignedXml(xmlDoc)
    signedXml.SigningKey = cert.GetRSAPrivateKey()
    Dim reference As New System.Security.Cryptography.Xml.Reference()
    reference.Uri = ""
    Dim env As New XmlDsigEnvelopedSignatureTransform()
    reference.AddTransform(env)
    signedXml.AddReference(reference)
    Dim keyInfo As New KeyInfo()
    keyInfo.AddClause(New KeyInfoX509Data(cert))
    signedXml.KeyInfo = keyInfo
    signedXml.ComputeSignature()
    Dim xmlSignature As XmlElement = signedXml.GetXml()
    xml_out.DocumentElement.AppendChild(xml_out.ImportNode(xmlSignature, True))

    ' When the signature is not found in the XML-DSig namespace, the namespace is added as an
    ' xmlns attribute. Reparsing below is what turns that attribute into the element's namespace.
    If xml_out.SelectSingleNode("//xmldsig:Signature", nsmgr) Is Nothing AndAlso xml_out.SelectSingleNode("//Signature") IsNot Nothing Then
      Dim signature As XmlElement = DirectCast(xml_out.SelectSingleNode("//Signature"), XmlElement)
      signature.SetAttribute("xmlns", "http://www.w3.org/2000/09/xmldsig#")
    End If

    ' Canonicalization ignores the XML declaration, so removing it leaves the digest valid.
    If TypeOf xml_out.FirstChild Is XmlDeclaration Then
      xml_out.RemoveChild(xml_out.FirstChild)
    End If

    Dim loadedDoc As New XmlDocument()
    loadedDoc.LoadXml(xml_out.OuterXml)

    ' Verification runs on the reparsed text. CheckSignature with True checks the signature value
    ' against the certificate key only, not the certificate chain.
    If Not Verify(cert, loadedDoc) Then
      [error] = "Verifikacija potpisa neuspešna!"
      Return Nothing
    End If

    Return loadedDoc
  End Function

  ''' <summary>
  ''' Uses the first Signature element in the XML-DSig namespace; if none is found or any exception
  ''' occurs, the result is False.
  ''' </summary>
  Private Shared Function Verify(ByVal cert As X509Certificate2, ByVal xmldoc As XmlDocument) As Boolean
    Try

      Dim signedXml As Object = New SignedXml(xmldoc)
      Dim signature As Object = xmldoc.GetElementsByTagName("Signature", "http://www.w3.org/2000/09/xmldsig#")(0)

      If signature IsNot Nothing Then
        signedXml.LoadXml(TryCast(signature, System.Xml.XmlElement))
        Return signedXml.CheckSignature(cert, True)
      End If

      Return False
    Catch
      Return False
    End Try
  End Function
#End Region

End Class
