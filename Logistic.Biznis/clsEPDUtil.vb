Imports System.Globalization
Imports System.Xml
Imports Logistic.General

''' <summary>
''' Poruka CusDecMessage za elektronsko podnošenje (EPD) iz JCI ili sažete deklaracije. Zaglavlje nosi
''' podnosioca (agent, PIB, firma) i datum podnošenja; MessageFunction nosi samu ispravu: rubrike (RUB*)
''' i datum podnošenja, bez knjigovodstvenih kolona (EPDStatus, Izmena, ...), tako da isti dokument pre
''' i posle slanja daje isti tekst (kontrolni broj se računa nad njim bez datuma).
''' </summary>
Public Class clsEPDUtil

    ''' <summary>
    ''' Apart from every column whose name starts with RUB, these are the only header columns
    ''' DodajRed copies. A listed name that the table lacks is silently absent, because DodajRed
    ''' walks the table's own columns.
    ''' </summary>
    Private Shared ReadOnly KoloneDeklaracije As String() = {"BrojDokumenta", "Postupak", "NacinPlacanja", "MRN"}
    ''' <summary>
    ''' Item columns written on each Naimenovanje element next to its RUB columns.
    ''' </summary>
    Private Shared ReadOnly KoloneNaimenovanja As String() = {"RedniBroj", "MRN"}
    ''' <summary>
    ''' Calculation columns copied under each item; NaimRBr ties a calculation row to the item with
    ''' that RedniBroj.
    ''' </summary>
    Private Shared ReadOnly KoloneObracuna As String() = {"NaimRBr", "RedniBroj", "Vrsta", "Osnovica", "Stopa", "Iznos", "NacinPlacanja"}

    ''' <summary>
    ''' Builds the envelope, then one GoodsDeclaration holding the header row, each item in table
    ''' order, and under each item its calculation rows. Throws if Deklaracija is empty, since row 0
    ''' is read.
    ''' </summary>
    Public Function TransformisiDeklaraciju(ByVal objDSDeklaracija As DSDeklaracijaEPD, ByVal BrojAgenta As String, ByVal Firma As String, ByVal PIB As String) As String
        Dim zaglavlje As DataRow = objDSDeklaracija.Deklaracija(0)
        ' RUB54P3 of the header row becomes AgentName; a missing column or DBNull gives an empty
        ' name.
        Dim xml As XmlDocument = NovaPoruka(BrojAgenta, Firma, PIB, Vrednost(zaglavlje, "RUB54P3"))
        ' EPDStatus 2 or 12 sets ActionControlCode to KP, and any other value sets it to K.
        Dim isprava As XmlElement = NovaIsprava(xml, "GoodsDeclaration", objDSDeklaracija.Deklaracija(0).BrojDokumenta, objDSDeklaracija.Deklaracija(0).EPDStatus)

        DodajRed(isprava, "Deklaracija", zaglavlje, KoloneDeklaracije)
        For Each naim As DataRow In objDSDeklaracija.DeklaracijaNaimenovanje.Rows
            Dim stavka As XmlElement = DodajRed(isprava, "Naimenovanje", naim, KoloneNaimenovanja)
            ' For an item with RedniBroj 3 the filter is "NaimRBr = 3", and rows come sorted by
            ' RedniBroj. An item with no matching rows still gets a Naimenovanje element, just
            ' with no Obracun children.
            For Each obracun As DataRow In objDSDeklaracija.DeklaracijaObracun.Select("NaimRBr = " & CInt(naim("RedniBroj")).ToString(), "RedniBroj")
                DodajRed(stavka, "Obracun", obracun, KoloneObracuna)
            Next
        Next
        ' The text starts with the utf-8 declaration added in NovaPoruka.
        Return xml.OuterXml
    End Function

    ''' <summary>
    ''' Same message shape as TransformisiDeklaraciju, but with SummaryDeclaration, no calculation
    ''' rows and an empty AgentName.
    ''' </summary>
    Public Function TransformisiSazetu(ByVal objDSSazeta As DSSazetaEPD, ByVal BrojAgenta As String, ByVal Firma As String, ByVal PIB As String) As String
        Dim xml As XmlDocument = NovaPoruka(BrojAgenta, Firma, PIB, "")
        Dim isprava As XmlElement = NovaIsprava(xml, "SummaryDeclaration", objDSSazeta.SazetaDeklaracija(0).BrojDokumenta, objDSSazeta.SazetaDeklaracija(0).EPDStatus)

        DodajRed(isprava, "SazetaDeklaracija", objDSSazeta.SazetaDeklaracija(0), KoloneDeklaracije)
        For Each naim As DataRow In objDSSazeta.SazetaNaimenovanje.Rows
            DodajRed(isprava, "Naimenovanje", naim, KoloneNaimenovanja)
        Next
        Return xml.OuterXml
    End Function

#Region "Pomoćne"

    ''' <summary>
    ''' Builds the fixed envelope, with an empty Body/MessageFunction that NovaIsprava later fills.
    ''' BrojAgenta is written twice, as SenderID and as AgentCode.
    ''' </summary>
    Private Function NovaPoruka(ByVal BrojAgenta As String, ByVal Firma As String, ByVal PIB As String, ByVal ImeAgenta As String) As XmlDocument
        Dim xml As New XmlDocument
        xml.AppendChild(xml.CreateXmlDeclaration("1.0", "utf-8", Nothing))
        Dim poruka As XmlElement = xml.AppendChild(xml.CreateElement("CusDecMessage"))
        Dim posiljalac As XmlElement = Element(Element(poruka, "Header"), "SenderDetails")
        Element(posiljalac, "Topic").InnerText = "customs.declarations.rq"
        Element(Element(posiljalac, "IDAuthentication"), "SenderID").InnerText = BrojAgenta

        Dim telo As XmlElement = Element(poruka, "Body")
        Dim zaglavlje As XmlElement = Element(telo, "MessageHeader")
        Dim odgovorni As XmlElement = Element(zaglavlje, "ResponsibleParty")
        Element(odgovorni, "ResponsiblePartyCode").InnerText = PIB
        Element(odgovorni, "ResponsiblePartyNameAdress").InnerText = Firma
        Dim agent As XmlElement = Element(odgovorni, "ResponsiblePartyAgent")
        Element(agent, "AgentCode").InnerText = BrojAgenta
        Element(agent, "AgentName").InnerText = ImeAgenta
        Element(zaglavlje, "GoodsDeclarationSubmissionDate").InnerText = DatumPodnosenja()
        ' This empty element must exist, because NovaIsprava finds it by path.
        Element(telo, "MessageFunction")
        Return xml
    End Function

    ''' <summary>Status 2/12 (prosleđivanje) šalje ispravu na kontrolu i prosleđivanje (KP), ostalo samo na kontrolu (K).</summary>
    Private Function NovaIsprava(ByVal xml As XmlDocument, ByVal naziv As String, ByVal BrojDokumenta As String, ByVal EPDStatus As Integer) As XmlElement
        ' The path matches because NovaPoruka created these elements with no namespace.
        Dim isprava As XmlElement = Element(xml.SelectSingleNode("//CusDecMessage/Body/MessageFunction"), naziv)
        isprava.SetAttribute("OperationCode", "INSERT")
        isprava.SetAttribute("ActionControlCode", IIf(EPDStatus = 2 OrElse EPDStatus = 12, "KP", "K"))
        isprava.SetAttribute("DocumentNumber", BrojDokumenta)
        ' DateTime.Now is read again here, so this value can differ from the MessageHeader date by
        ' the time between the two calls.
        Element(isprava, "GoodsDeclarationSubmissionDate").InnerText = DatumPodnosenja()
        Return isprava
    End Function

    ''' <summary>Rubrike reda (kolone RUB*) i zadate kolone, po redu kolona u tabeli.</summary>
    Private Function DodajRed(ByVal roditelj As XmlElement, ByVal naziv As String, ByVal red As DataRow, ByVal kolone As String()) As XmlElement
        ' Element names come straight from column names, so each column name must be a valid XML
        ' name.
        Dim el As XmlElement = Element(roditelj, naziv)
        For Each kolona As DataColumn In red.Table.Columns
            ' Output order follows the table's column order, not the order of kolone.
            If Not kolona.ColumnName.StartsWith("RUB") AndAlso Array.IndexOf(kolone, kolona.ColumnName) < 0 Then Continue For
            Element(el, kolona.ColumnName).InnerText = Vrednost(red, kolona.ColumnName)
        Next
        Return el
    End Function

    Private Function Vrednost(ByVal red As DataRow, ByVal kolona As String) As String
        ' A column that does not exist and a DBNull value both give an empty string, so the
        ' element is still written, only empty.
        If Not red.Table.Columns.Contains(kolona) OrElse IsDBNull(red(kolona)) Then Return ""
        ' Dates become local, offset-free yyyy-MM-ddTHH:mm:ss text whatever the thread culture is.
        If TypeOf red(kolona) Is Date Then Return CDate(red(kolona)).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        ' Invariant culture makes a decimal 12.5 come out as "12.5" rather than "12,5";
        ' surrounding spaces are trimmed.
        Return Convert.ToString(red(kolona), CultureInfo.InvariantCulture).Trim()
    End Function

    Private Function Element(ByVal roditelj As XmlNode, ByVal naziv As String) As XmlElement
        ' New elements must be created by the owning document. An XmlDocument has no
        ' OwnerDocument, so when it is the parent it is used itself.
        Dim dok As XmlDocument = IIf(TypeOf roditelj Is XmlDocument, roditelj, roditelj.OwnerDocument)
        ' Each child is appended at the end, so siblings keep the order of the calls.
        Return roditelj.AppendChild(dok.CreateElement(naziv))
    End Function

    Private Function DatumPodnosenja() As String
        Return DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
