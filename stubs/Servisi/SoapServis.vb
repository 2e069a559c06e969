' Zamena za spoljne servere (vidi Servisi.vbproj): SOAP 1.1 document/literal wrapped, kako ga šalju
' proksiji programa (SoapHttpClientProtocol). Telo zahteva je element sa imenom operacije, u njemu po
' jedan element za svaki parametar; odgovor je <OpResponse><OpResult>...</OpResult></OpResponse>.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

''' <summary>
''' Parses the request body as a SOAP envelope and takes the first element under Body as the
''' operation, rejecting it when its namespace differs from ImenskiProstor. It hands that element to
''' IzvrsiOperaciju through SoapParametri, and NapraviOdgovor wraps the result. A SoapGreska or
''' malformed XML instead becomes a fault with status 500 via NapraviGresku. Dispatch rests only on
''' that body element: the zahtev argument, and so the SOAPAction header and HTTP method, is never
''' read here.
''' </summary>
Public MustInherit Class SoapServis
    Inherits HttpServis

    Private Const SoapNS As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Sub New(ByVal adresa As String)
        MyBase.New(adresa)
    End Sub

    ''' <summary>Imenski prostor operacija (RequestNamespace/ResponseNamespace proksija).</summary>
    Protected MustOverride ReadOnly Property ImenskiProstor() As String

    ''' <summary>
    ''' Izvršava operaciju. Vraća String, Integer, Boolean, DataSet ili XmlNode; Nothing za operaciju
    ''' bez povratne vrednosti. SoapGreska postaje SOAP fault sa detaljem.
    ''' </summary>
    Protected MustOverride Function IzvrsiOperaciju(ByVal operacija As String, ByVal p As SoapParametri) As Object

    Protected Overrides Function Obradi(ByVal zahtev As HttpListenerRequest, ByVal telo As String, ByRef status As Integer, ByRef tipSadrzaja As String) As String
        Dim operacija As String = ""
        Try
            Dim dok As New XmlDocument
            dok.LoadXml(telo)
            Dim ns As New XmlNamespaceManager(dok.NameTable)
            ns.AddNamespace("soap", SoapNS)
            Dim teloPoruke As XmlNode = dok.SelectSingleNode("/soap:Envelope/soap:Body", ns)
            Dim elOperacija As XmlElement = Nothing
            If teloPoruke IsNot Nothing Then
                For Each cvor As XmlNode In teloPoruke.ChildNodes
                    If cvor.NodeType = XmlNodeType.Element Then
                        elOperacija = CType(cvor, XmlElement)
                        Exit For
                    End If
                Next
            End If
            If elOperacija Is Nothing OrElse elOperacija.NamespaceURI <> ImenskiProstor Then
                Throw New SoapGreska("Client", "Zahtev nije prepoznat.", "")
            End If
            operacija = elOperacija.LocalName
            Dim rezultat As Object = IzvrsiOperaciju(operacija, New SoapParametri(elOperacija))
            Return NapraviOdgovor(operacija, rezultat)
        Catch ex As SoapGreska
            status = 500
            Return NapraviGresku(ex.Kod, ex.Message, ex.Detalj)
        Catch ex As XmlException
            status = 500
            Return NapraviGresku("Client", ex.Message, "")
        End Try
    End Function

    Private Function NapraviOdgovor(ByVal operacija As String, ByVal rezultat As Object) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = False})
            w.WriteStartElement("soap", "Envelope", SoapNS)
            w.WriteStartElement("soap", "Body", SoapNS)
            w.WriteStartElement(operacija & "Response", ImenskiProstor)
            If rezultat IsNot Nothing Then
                w.WriteStartElement(operacija & "Result", ImenskiProstor)
                If TypeOf rezultat Is DataSet Then
                    Dim ds As DataSet = CType(rezultat, DataSet)
                    ds.WriteXmlSchema(w)
                    ds.WriteXml(w, XmlWriteMode.DiffGram)
                ElseIf TypeOf rezultat Is XmlNode Then
                    CType(rezultat, XmlNode).WriteTo(w)
                ElseIf TypeOf rezultat Is Boolean Then
                    w.WriteString(XmlConvert.ToString(CBool(rezultat)))
                ElseIf TypeOf rezultat Is Integer Then
                    w.WriteString(XmlConvert.ToString(CInt(rezultat)))
                Else
                    w.WriteString(rezultat.ToString())
                End If
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return sb.ToString().Replace("encoding=""utf-16""", "encoding=""utf-8""")
    End Function

    Private Function NapraviGresku(ByVal kod As String, ByVal poruka As String, ByVal detalj As String) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb)
            w.WriteStartElement("soap", "Envelope", SoapNS)
            w.WriteStartElement("soap", "Body", SoapNS)
            w.WriteStartElement("soap", "Fault", SoapNS)
            w.WriteElementString("faultcode", "soap:" & kod)
            w.WriteElementString("faultstring", poruka)
            w.WriteStartElement("detail")
            If detalj <> "" Then w.WriteRaw(detalj)
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return sb.ToString().Replace("encoding=""utf-16""", "encoding=""utf-8""")
    End Function

End Class

''' <summary>Parametri jedne SOAP operacije, po imenu elementa.</summary>
Public Class SoapParametri

    Private _element As XmlElement

    Public Sub New(ByVal element As XmlElement)
        _element = element
    End Sub

    ''' <summary>Tekst parametra; Nothing kad ga nema u zahtevu (proksi izostavlja Nothing).</summary>
    Public Function Tekst(ByVal ime As String) As String
        For Each cvor As XmlNode In _element.ChildNodes
            If cvor.NodeType = XmlNodeType.Element AndAlso cvor.LocalName = ime Then Return cvor.InnerText
        Next
        Return Nothing
    End Function

    Public Function Broj(ByVal ime As String) As Integer
        Dim s As String = Tekst(ime)
        If String.IsNullOrEmpty(s) Then Return 0
        Return XmlConvert.ToInt32(s)
    End Function

    Public Function Bajtovi(ByVal ime As String) As Byte()
        Dim s As String = Tekst(ime)
        If String.IsNullOrEmpty(s) Then Return New Byte() {}
        Return Convert.FromBase64String(s)
    End Function

End Class

''' <summary>SOAP fault: kod (Client/Server), poruka i XML koji ide u &lt;detail&gt;.</summary>
Public Class SoapGreska
    Inherits Exception

    Private _kod As String
    Private _detalj As String

    Public Sub New(ByVal kod As String, ByVal poruka As String, ByVal detalj As String)
        MyBase.New(poruka)
        _kod = kod
        _detalj = detalj
    End Sub

    Public ReadOnly Property Kod() As String
        Get
            Return _kod
        End Get
    End Property

    Public ReadOnly Property Detalj() As String
        Get
            Return _detalj
        End Get
    End Property

End Class
