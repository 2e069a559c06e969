' Converts a declaration dataset into a CusDecMessage XML string. TransformisiDeklaraciju checks
' the R47 calculation rows, wraps the dataset XML in a Dokumentacija root and passes the text to
' GenerisiXML. GenerisiXML applies an XSLT stylesheet through two temporary files, then fills
' header fields with the caller's values and the current time. Both files have fixed names in the
' working directory, so calls must not overlap.
Imports System.IO
Imports System.Xml
Imports System.Xml.Xsl
Imports Logistic.General

Public Class clsNAPUtil

  Sub New()

  End Sub

  ''' <summary>
  ''' Needs at least one Deklaracija row, whose RUB54P3 value goes to GenerisiXML as the agent name.
  ''' Clearing Namespace makes GetXml emit the tables without a namespace under the Dokumentacija
  ''' root.
  ''' </summary>
  Public Function TransformisiDeklaraciju(ByVal objDSDeklaracija As DSDeklaracijaEPD, ByVal BrojAgenta As String, ByVal Firma As String, ByVal PIB As String, ByVal ApplicationID As String) As String
    ProveriIspravnostR47(objDSDeklaracija)
    Dim xmlOUT As New XmlDocument
    Dim xmlElOUT As XmlElement = xmlOUT.CreateElement("Dokumentacija")
    Dim xmlFragment As XmlDocumentFragment
    Dim RUB54P3 As String = ""
    RUB54P3 = objDSDeklaracija.Deklaracija(0).RUB54P3

    xmlOUT.AppendChild(xmlElOUT)
    objDSDeklaracija.Namespace = ""
    xmlFragment = xmlOUT.CreateDocumentFragment
    xmlFragment.InnerXml = objDSDeklaracija.GetXml()
    xmlOUT.ChildNodes(0).AppendChild(xmlFragment)

    Return GenerisiXML(xmlOUT.InnerXml, BrojAgenta, Firma, PIB, RUB54P3, ApplicationID)
  End Function

  ''' <summary>
  ''' For each item, the calculation rows linked by NaimRBr are sorted by RedniBroj and the first
  ''' BrojObracuna of them are walked, so each item needs at least that many rows. Example: if row 1
  ''' is blank and row 2 has Vrsta filled, a DataValidationException naming the item is thrown.
  ''' Blank rows after filled ones pass.
  ''' </summary>
  Private Sub ProveriIspravnostR47(ByVal objDSDeklaracija As DSDeklaracijaEPD)
    Dim PomStr As String
    Dim dv2 As New DataView(objDSDeklaracija.DeklaracijaObracun)
    For Each r As DSDeklaracijaEPD.DeklaracijaNaimenovanjeRow In objDSDeklaracija.DeklaracijaNaimenovanje
      dv2.RowFilter = "NaimRBr=" & r.RedniBroj.ToString()
      dv2.Sort = "RedniBroj"
      For i As Int32 = 0 To Logistic.Documents.clsNaimenovanje.BrojObracuna - 1
        If dv2(i)("RedniBroj") = 1 Then
          PomStr = dv2(i)("Vrsta") + dv2(i)("Osnovica") + dv2(i)("Iznos")
        Else
          If PomStr = "" And (dv2(i)("Vrsta") + dv2(i)("Osnovica") + dv2(i)("Iznos")).Trim() <> "" Then
            Throw New DataValidationException("Redovi u rubrici 47 se ne smeju preskakati!" & vbCrLf + "Naimenovnje broj:" & r.RedniBroj.ToString(), 1)
          End If
          PomStr = dv2(i)("Vrsta") + dv2(i)("Osnovica") + dv2(i)("Iznos")
        End If
      Next
    Next
  End Sub

  ''' <summary>
  ''' If the stylesheet output lacks any of the header paths below, SelectSingleNode returns Nothing
  ''' and the assignment throws.
  ''' </summary>
  Private Function GenerisiXML(ByVal XMLString As String, ByVal BrojAgenta As String, ByVal Firma As String, ByVal PIBFirme As String, ByVal ImeAgenta As String, ByVal ApplicationID As String) As String
    Dim xml_doc As XmlDocument
    xml_doc = New XmlDocument
    Try
      Dim sw1 As StreamWriter
      sw1 = File.CreateText("DECFILE.xml")
      sw1.Write(XMLString)
      sw1.Flush()
      sw1.Close()

      Dim transform As New Xsl.XslTransform()
      Dim resolver As New Xml.XmlUrlResolver()
      With resolver
        .Credentials = System.Net.CredentialCache.DefaultCredentials
      End With

      transform.Load(GeneralFunctions.AppPutanja + "/../Pomocni/DeclarationToNAPCusDec.xsl")
      transform.Transform("DECFILE.xml", "TRANSFDEC.xml", resolver)

      xml_doc.Load("TRANSFDEC.xml")

      xml_doc.SelectSingleNode("//CusDecMessage/Header/SenderDetails/Topic").InnerText = "customs.declarations.rq"
      xml_doc.SelectSingleNode("//CusDecMessage/Header/SenderDetails/IDAuthentication/SenderID").InnerText = BrojAgenta
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ResponsibleParty/ResponsiblePartyCode").InnerText = PIBFirme
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ResponsibleParty/ResponsiblePartyNameAdress").InnerText = Firma
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ResponsibleParty/ResponsiblePartyAgent/AgentCode").InnerText = BrojAgenta
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ResponsibleParty/ResponsiblePartyAgent/AgentName").InnerText = ImeAgenta
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ApplicationID").InnerText = ApplicationID
      ' The time is local, formatted in the invariant culture and has no offset.
      xml_doc.SelectSingleNode("//CusDecMessage/Body/MessageHeader/GoodsDeclarationSubmissionDate").InnerText = DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

    Catch ex As Exception
      ' Callers get a plain Exception with only the message, and Finally still deletes both
      ' temporary files.
      Throw New Exception(ex.Message)
    Finally
      File.Delete("TRANSFDEC.xml")
      File.Delete("DECFILE.xml")
    End Try
    Return xml_doc.InnerXml

  End Function

End Class
