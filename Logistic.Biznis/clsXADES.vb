' Provides XAdESSigner, reached through a lazily created shared instance whose Certificate
' property the caller sets. It also provides a SignedXml subclass that resolves reference ids
' through extra attribute names. Sign puts the signing key and certificate details into a
' SignedXml and signs the whole document with an enveloped reference and inclusive
' canonicalization. It then appends the Signature to the passed document itself and re-verifies
' it. SelectCertificate and the store helper return candidates but leave setting Certificate to
' the caller. The qualifying-properties builder and the SHA-256 helpers produce text for a
' certificate digest element.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Xml
Imports System.Security.Cryptography.Xml

Public Class XAdESSigner
  ''' <summary>
  ''' Created on the first read of Current and then shared by every caller, together with its
  ''' Certificate.
  ''' </summary>
  Private Shared _xadessigner As XAdESSigner
  Public Shared ReadOnly Property Current() As XAdESSigner
    Get
      If _xadessigner Is Nothing Then
        _xadessigner = New XAdESSigner
      End If
      Return _xadessigner
    End Get
  End Property

  Public Property Certificate As X509Certificate2

#Region " Public methods "
  ''' <summary>
  ''' Certificate must be set first. The document is changed in place, because the Signature becomes
  ''' the last child of the root. A False result from verification still leaves that signature
  ''' there. Every exception is turned into False, so the cause is not reported.
  ''' </summary>
  Public Function Sign(ByVal xmlDoc As XmlDocument) As Boolean

    Try
      Dim sgnXML As New SignedXml(xmlDoc)
      Me.AddCertificateInfoToSignature(sgnXML)
      ' This URI selects inclusive XML canonicalization without comments for SignedInfo.
      sgnXML.SignedInfo.CanonicalizationMethod = "http://www.w3.org/TR/2001/REC-xml-c14n-20010315"

      ' The empty URI signs the whole document. The enveloped transform, with comments excluded,
      ' drops the Signature element before digesting, so appending it later keeps the digest
      ' valid.
      Dim reference As New Reference("")
      reference.AddTransform(New XmlDsigEnvelopedSignatureTransform(False))

      sgnXML.AddReference(reference)
      sgnXML.ComputeSignature()

      Dim xmlDigitalSignature As XmlElement = sgnXML.GetXml()
      xmlDoc.DocumentElement.AppendChild(xmlDigitalSignature)

      Return Me.Verify(Me.Certificate, xmlDoc)
    Catch
      Return False
    End Try

  End Function

#End Region

#Region " Private methods "
  ''' <summary>
  ''' Builds an unqualified QualifyingProperties element and returns it as a single-line string. The
  ''' element holds the signing time, the certificate's serial number and subject, and a Base64
  ''' SHA-256 digest of the raw certificate bytes.
  ''' </summary>
  Private Function GenerateQualifyingPropertiesObject() As String

    Dim thumbprint As Object = GetBase64SHA256(Me.Certificate.RawData)
    Dim qp As XElement = New XElement("QualifyingProperties",
                          New XElement("SignedProperties", New XAttribute("Id", "SignedProperties"),
                                       New XElement("SignedSignatureProperties",
                                                    New XElement("SigningTime", DateTime.Now.ToString("yyyy-MM-dd hh:mm:ss")),
                                                    New XElement("SigningCertificate",
                                                                 New XElement("CertificateSerialNumber", Me.Certificate.SerialNumber),
                                                                 New XElement("SignedBy", Me.Certificate.Subject),
                                                                 New XElement("Cert",
                                                                              New XElement("CertDigest",
                                                                                           New XElement("DigestMethod", New XAttribute("Algorithm", "http://www.w3.org/2001/04/xmlenc#sha256")),
                                                                                           New XElement("DigestValue", thumbprint))
                                                                              )
                                                                 )
                                                    )
                                       )
                          )

    Return qp.ToString(SaveOptions.DisableFormatting)
  End Function

  ''' <summary>
  ''' The same RSA object is the signing key, and RSAKeyValue carries only its public parameters.
  ''' KeyInfo also lists the certificate itself, its issuer name with serial number, and its subject
  ''' name.
  ''' </summary>
  Private Sub AddCertificateInfoToSignature(ByVal sgnXML As SignedXml)
    Dim rsa As RSA = Me.Certificate.GetRSAPrivateKey()
    sgnXML.SigningKey = rsa
    Dim keyInfo As New KeyInfo()
    Dim issuerData As X509IssuerSerial = New X509IssuerSerial()
    issuerData.IssuerName = Me.Certificate.IssuerName.Name
    issuerData.SerialNumber = Me.Certificate.SerialNumber
    Dim x509Data As New KeyInfoX509Data(Me.Certificate)
    x509Data.AddIssuerSerial(issuerData.IssuerName, issuerData.SerialNumber)
    x509Data.AddSubjectName(Me.Certificate.SubjectName.Name)
    keyInfo.AddClause(x509Data)
    keyInfo.AddClause(New RSAKeyValue(rsa))
    sgnXML.KeyInfo = keyInfo
  End Sub

  ''' <summary>
  ''' Shows the selection dialog over the filtered store certificates. Exactly one chosen
  ''' certificate with a private key is returned; otherwise the result is Nothing with a message in
  ''' error, and any exception is handled the same way.
  ''' </summary>
  Public Function SelectCertificate(ByRef [error] As String) As X509Certificate2
    Dim cert As X509Certificate2 = Nothing
    [error] = ""

    Try
      Dim storeMy As New X509Store(StoreName.My, StoreLocation.CurrentUser)
      storeMy.Open(OpenFlags.OpenExistingOnly)
      Dim selection As X509Certificate2Collection = X509Certificate2UI.SelectFromCollection(Me.GetCertificatesFromCardReader(), "Logistik", "Izaberite sertifikat", X509SelectionFlag.SingleSelection)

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

  ''' <summary>
  ''' Keeps current-user personal store certificates that have a private key and have not passed
  ''' NotAfter, and returns Nothing on any store error.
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
  ''' A SHA-256 digest is 32 bytes, so the Base64 text is always 44 characters ending in one '='.
  ''' </summary>
  Private Shared Function GetBase64SHA256(ByVal inputBytes() As Byte) As String
    Dim digest() As Byte = GetBytesSHA256(inputBytes)
    Return Convert.ToBase64String(digest)
  End Function

  Private Shared Function GetBytesSHA256(ByVal inputBytes() As Byte) As Byte()
    Dim SHA256 As SHA256Managed = New SHA256Managed
    Return SHA256.ComputeHash(inputBytes)
  End Function

  ''' <summary>
  ''' Checks the first XML-DSig Signature element against the certificate's key only, not its chain.
  ''' A missing element or any exception gives False.
  ''' </summary>
  Private Function Verify(ByVal cert As X509Certificate2, ByVal xmldoc As XmlDocument) As Boolean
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

''' <summary>
''' Lets references point at elements whose id sits in an _id, _Id or _ID attribute, which the base
''' lookup does not search.
''' </summary>
Public Class CustomIdSignedXml
  Inherits SignedXml
  Private Shared ReadOnly idAttrs As String() = {"_id", "_Id", "_ID"}

  Public Sub New(ByVal doc As XmlDocument)
    MyBase.New(doc)
  End Sub

  Public Overrides Function GetIdElement(ByVal doc As XmlDocument, ByVal id As String) As XmlElement
    Dim element As XmlElement = MyBase.GetIdElement(doc, id)
    If element IsNot Nothing Then
      Return element
    End If
    For Each attrName As String In idAttrs
      element = TryCast(doc.SelectSingleNode("//*[@" & attrName & "=""" & id & """]"), XmlElement)
      If element IsNot Nothing Then
        Exit For
      End If
    Next
    Return element
  End Function
End Class
