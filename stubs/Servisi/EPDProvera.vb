' Zamena za carinski EPD servis (vidi EPDServis.vb): provera poslate isprave i odgovor CusResMessage.
' Isprava je CusDecMessage; prvi element u Body/MessageFunction nosi ActionControlCode (K kontrola,
' KP kontrola i prosleđivanje, P prosleđivanje). Broj dokumenta je atribut ili element DocumentNumber,
' inače element BrojDokumenta. Odgovor: Response (DocumentNumber, DocumentSubmitionDate, Code,
' Description), zatim po jedan ErrorResponse (severity, text) za svaku nađenu grešku.
Imports System.Globalization
Imports System.Text
Imports System.Xml

Public Module EPDProvera

    Public Function IspravanPIB(ByVal pib As String) As Boolean
        Return pib IsNot Nothing AndAlso pib.Length = 9 AndAlso pib.All(Function(c) Char.IsDigit(c))
    End Function

    ''' <summary>
    ''' Proverava ispravu i vraća odgovor. pib: PIB iz SendData (Nothing kod potpisane isprave);
    ''' greskaPotpisa: opis greške potpisa ili Nothing.
    ''' </summary>
    Public Function ObradiIspravu(ByVal data As String, ByVal pib As String, ByVal greskaPotpisa As String) As String
        Dim greske As New List(Of String())
        Dim brojDokumenta As String = ""
        Dim sifra As String
        Dim dok As New XmlDocument
        Try
            dok.LoadXml(data)
        Catch ex As Exception
            dok = Nothing
            greske.Add(New String() {"", "Isprava nije ispravan XML: " & ex.Message})
        End Try

        Dim akcija As String = ""
        If dok IsNot Nothing Then
            brojDokumenta = NadjiBrojDokumenta(dok)
            Dim funkcija As XmlNode = dok.SelectSingleNode("//CusDecMessage/Body/MessageFunction/*[1]")
            If funkcija Is Nothing Then
                greske.Add(New String() {"", "Nedostaje CusDecMessage/Body/MessageFunction."})
            ElseIf funkcija.Attributes("ActionControlCode") IsNot Nothing Then
                akcija = funkcija.Attributes("ActionControlCode").Value
            End If
        End If

        If dok Is Nothing OrElse greske.Count > 0 Then
            sifra = "11102"
        ElseIf greskaPotpisa IsNot Nothing Then
            greske.Add(New String() {"", greskaPotpisa})
            sifra = "11901"
        Else
            Dim odgovorni As XmlNode = dok.SelectSingleNode("//CusDecMessage/Body/MessageHeader/ResponsibleParty/ResponsiblePartyCode")
            If pib IsNot Nothing AndAlso odgovorni IsNot Nothing AndAlso odgovorni.InnerText.Trim <> pib Then
                greske.Add(New String() {"", "PIB odgovornog lica (" & odgovorni.InnerText.Trim & ") nije PIB prijave (" & pib & ")."})
            End If
            Dim datum As XmlNode = dok.SelectSingleNode("//CusDecMessage/Body/MessageHeader/GoodsDeclarationSubmissionDate")
            Dim d As DateTime
            If datum Is Nothing OrElse Not DateTime.TryParse(datum.InnerText, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                greske.Add(New String() {"", "Nedostaje ili nije ispravan datum podnošenja (GoodsDeclarationSubmissionDate)."})
            End If
            Select Case akcija
                Case "K"
                    sifra = If(greske.Count = 0, "12001", "12002")
                Case "KP"
                    sifra = If(greske.Count = 0, "12003", "12004")
                Case "P"
                    sifra = If(greske.Count = 0, "12005", "11901")
                Case Else
                    sifra = "11997"
            End Select
        End If
        Return NapraviOdgovor(brojDokumenta, sifra, greske)
    End Function

    Private Function NadjiBrojDokumenta(ByVal dok As XmlDocument) As String
        For Each putanja As String In New String() {"//@DocumentNumber", "//DocumentNumber", "//BrojDokumenta"}
            Dim cvor As XmlNode = dok.SelectSingleNode(putanja)
            If cvor IsNot Nothing Then Return cvor.InnerText.Trim
        Next
        Return ""
    End Function

    Private Function OpisSifre(ByVal sifra As String) As String
        Select Case sifra
            Case "11102" : Return "Isprava nije prošla osnovnu kontrolu."
            Case "11901" : Return "Isprava nije prošla kontrolu."
            Case "11997" : Return "Nepoznata akcija (ActionControlCode)."
            Case "12001" : Return "Kontrola završena."
            Case "12002" : Return "Kontrola završena, postoje greške."
            Case "12003" : Return "Kontrola bez grešaka, isprava prosleđena."
            Case "12004" : Return "Kontrola sa greškama, isprava prosleđena."
            Case "12005" : Return "Isprava prosleđena."
            Case Else : Return ""
        End Select
    End Function

    Private Function NapraviOdgovor(ByVal brojDokumenta As String, ByVal sifra As String, ByVal greske As List(Of String())) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            w.WriteStartElement("CusResMessage")
            w.WriteStartElement("Body")
            w.WriteStartElement("Response")
            w.WriteAttributeString("DocumentNumber", brojDokumenta)
            w.WriteAttributeString("DocumentSubmitionDate", DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture))
            w.WriteElementString("Code", sifra)
            w.WriteElementString("Description", OpisSifre(sifra))
            w.WriteEndElement()
            Dim redniBroj As Integer = 0
            For Each greska As String() In greske
                redniBroj += 1
                w.WriteStartElement("ErrorResponse")
                w.WriteAttributeString("DocumentNumber", brojDokumenta)
                w.WriteAttributeString("GoodsItemNumber", "0")
                w.WriteAttributeString("DeclarationBoxNumber", greska(0))
                w.WriteAttributeString("MessageNumber", redniBroj.ToString())
                w.WriteElementString("severity", "NG")
                w.WriteElementString("text", greska(1))
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        Return sb.ToString()
    End Function

End Module
