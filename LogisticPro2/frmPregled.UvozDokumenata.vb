' Moves customs and transport documents between XML files and the database from the review form.
' ImportujDokument asks for a file and parses it, retrying through LoadXmlTolerant when the
' standard parser rejects it. A marker element sends the parsed document to ImportujJCISD,
' ImportujCMRSD or ImportujJCIIMX; otherwise the VrstaDokumentaID number selects a per-type
' importer that reopens the file by path. Each per-type importer deserializes its class, clears
' the document number, sets the signed-in user and org unit, saves, and only then opens an editing
' form. EksportujCT2 writes a stored CT2 out in the format ImportujCT2 reads back.
Imports System.Xml
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports LogisticPro2.SharedModule


Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the CT2 with the given number through clsCT2User.UcitajCT2 and serializes it to
    ''' NazivFajla. Errors are shown in a message box here and not rethrown, so the caller cannot
    ''' tell success from failure.
    ''' </summary>
    Private Sub EksportujCT2(ByVal BrojDokumenta As String, ByVal NazivFajla As String)

        Dim User As New clsCT2User

        ' Stays Nothing until the file is opened, which is why Finally uses ?.Close(): a failure
        ' in the serializer constructor or in UcitajCT2 leaves nothing to close.
        Dim objStreamWriter As System.IO.StreamWriter
        Dim dok As clsCT2

        Try

            Dim xmlser As System.Xml.Serialization.XmlSerializer _
                = New System.Xml.Serialization.XmlSerializer(GetType(clsCT2))

            dok = User.UcitajCT2(BrojDokumenta)

            ' This constructor creates the file or overwrites an existing one at that path,
            ' writing UTF-8.
            objStreamWriter = New System.IO.StreamWriter(NazivFajla)
            xmlser.Serialize(objStreamWriter, dok)
            MessageBox.Show("CT2 uspešno snimljen!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            objStreamWriter?.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Import entry point: picks a file, parses it to decide its kind, and hands it to one
    ''' importer. Every exception, including those rethrown by the importers, ends in the Catch
    ''' below and is shown as a message.
    ''' </summary>
    Private Sub ImportujDokument()
        Dim doc As New Xml.XmlDocument
        Try
            Dim dODok As New OpenFileDialog
            Dim NazivFajla As String

            With dODok
                .AddExtension = True
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "xml"
                .DereferenceLinks = True
                .Filter = "XML fajlovi (*.xml)|*.xml|All files|*.*"
                .Multiselect = False
                .ShowHelp = True
                .ShowReadOnly = False
                .Title = "Izaberite fajl:"
                .ValidateNames = True
                .RestoreDirectory = True

                ' Cancelling the dialog does nothing further; Finally still resets the cursor.
                If .ShowDialog = DialogResult.OK Then
                    NazivFajla = .FileName

                    ' The wait cursor stays on through parsing and through whichever importer
                    ' runs, including its database save and form opening, until Finally.
                    Me.Cursor = Cursors.WaitCursor

                    Try
                        ' The standard loader runs first and reads the file's own BOM and encoding
                        ' declaration; only an XmlException triggers the tolerant retry, so I/O
                        ' errors go straight to the outer Catch.
                        doc.Load(dODok.FileName)

                    Catch ex As Xml.XmlException
                        ' LoadXmlTolerant can throw XmlException itself (no '<', a DOCTYPE, or
                        ' still malformed text); that reaches the outer Catch.
                        Dim doc2 As XmlDocument = LoadXmlTolerant(dODok.FileName)
                        doc = doc2
                    End Try

                    ' The '//' queries search the whole tree, so a marker nested anywhere counts.
                    ' The checks run in this order and the first hit wins: a file holding both
                    ' XmlModul_JCI and XmlModul_CMR goes to ImportujJCISD.
                    Dim node As XmlNode = doc.SelectSingleNode("//XmlModul_JCI") 'Dazbine
                    Dim node2 As XmlNode = doc.SelectSingleNode("//XmlModul_CMR")
                    Dim node3 As XmlNode = doc.SelectSingleNode("//Intermex_CAR4")

                    If Not node Is Nothing Then
                        ImportujJCISD(doc)

                    ElseIf Not node2 Is Nothing Then
                        ImportujCMRSD(doc)

                    ElseIf Not node3 Is Nothing Then
                        ImportujJCIIMX(doc)

                    Else

                        ' Without a VrstaDokumentaID element, SelectSingleNode returns Nothing and
                        ' .InnerText throws; non-numeric text makes CInt throw. Both are shown by
                        ' the outer Catch. A value with no Case, such as 3 or 4, ends the import
                        ' silently.
                        Select Case CInt(doc.SelectSingleNode("//VrstaDokumentaID").InnerText)

                            Case 1
                                ' These importers reopen the file by path with their own
                                ' StreamReader, so whatever LoadXmlTolerant repaired was used only
                                ' to read the type number.
                                ImportujJCI(NazivFajla)
                            Case 2
                                ImportujSazetu(NazivFajla)
                            Case 5
                                ImportujCMR(NazivFajla)
                            Case 6
                                ImportujEUR(NazivFajla)
                            Case 7
                                ImportujCIM(NazivFajla)
                            Case 8
                                ImportujAWB(NazivFajla)
                            Case 9
                                ImportujFBL(NazivFajla)
                            Case 10
                                ImportujCT2(NazivFajla)
                            Case 11
                                ImportujEURCN(NazivFajla)
                        End Select

                    End If
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fallback parser: decodes the bytes itself, drops everything before the first '&lt;', and
    ''' parses from a string with DTDs prohibited.
    ''' </summary>
    Private Function LoadXmlTolerant(path As String) As XmlDocument
        ' Učitaj bajtove
        Dim bytes = IO.File.ReadAllBytes(path)

        ' Detekcija BOM i encodinga
        Dim enc As Text.Encoding
        ' The UTF-32 LE test must precede UTF-16 LE because both begin FF FE: bytes FF FE 00 00
        ' choose UTF-32 LE, while FF FE 3C 00 (a UTF-16 LE '<') fails the third byte and falls to
        ' the UTF-16 LE branch.
        If bytes.Length >= 4 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE AndAlso bytes(2) = &H0 AndAlso bytes(3) = &H0 Then
            enc = New Text.UTF32Encoding(False, True)   ' UTF-32 LE
        ElseIf bytes.Length >= 2 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE Then
            enc = System.Text.Encoding.Unicode                 ' UTF-16 LE
        ElseIf bytes.Length >= 2 AndAlso bytes(0) = &HFE AndAlso bytes(1) = &HFF Then
            enc = System.Text.Encoding.BigEndianUnicode        ' UTF-16 BE
        ElseIf bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then
            enc = System.Text.Encoding.UTF8                    ' UTF-8 sa BOM
        ElseIf bytes.Length >= 4 AndAlso bytes(0) = &H0 AndAlso bytes(1) = &H0 AndAlso bytes(2) = &HFE AndAlso bytes(3) = &HFF Then
            enc = New Text.UTF32Encoding(True, True)    ' UTF-32 BE
        Else
            ' With no BOM the bytes are taken as UTF-8; the second argument True makes GetString
            ' throw on malformed sequences instead of inserting replacement characters, which is
            ' what lets the Catch below switch to code page 1250.
            enc = New Text.UTF8Encoding(False, True)
        End If

        ' Deklarisane dekodiranje uz fallback na lokalnu kodnu stranu
        Dim xmlText As String
        Try
            ' GetString also decodes the BOM bytes, so the text starts with U+FEFF; the TrimStart
            ' below removes it (65279 is U+FEFF).
            xmlText = enc.GetString(bytes)
        Catch
            ' Only the UTF8Encoding and UTF32Encoding instances built above throw on bad data;
            ' Encoding.Unicode, BigEndianUnicode and Encoding.UTF8 substitute replacement
            ' characters, so this path is reached only from those branches.
            xmlText = System.Text.Encoding.GetEncoding(1250).GetString(bytes)
        End Try

        ' Ukloni uvodne whitespace/BOM glifove i sve što je pre '<'
        xmlText = xmlText.TrimStart(ChrW(65279), ChrW(0), vbTab, vbCr, vbLf, " ")
        If True Then
            ' Anything before the first '<' is discarded; e.g. "xx<root/>" becomes "<root/>".
            Dim lt = xmlText.IndexOf("<"c)
            If lt < 0 Then
                Throw New Xml.XmlException("Fajl ne sadrži '<' — nije validan XML.")
            End If
            If lt > 0 Then
                xmlText = xmlText.Substring(lt)
            End If
        End If

        ' XmlReader sa sigurnošću: zabrani eksternu entity rezoluciju
        Dim rs As New Xml.XmlReaderSettings With {
        .DtdProcessing = Xml.DtdProcessing.Prohibit,
        .XmlResolver = Nothing,
        .IgnoreComments = True,
        .IgnoreWhitespace = True
        }

        ' Because the reader prohibits DTDs, a file with a DOCTYPE throws XmlException instead of
        ' loading. The text is already decoded, so an encoding declaration in the prolog does not
        ' change how characters are read. Comments and whitespace-only nodes are dropped from the
        ' result.
        Dim doc As New XmlDocument With {.XmlResolver = Nothing}

        Using sr As New IO.StringReader(xmlText)
            Using xr = Xml.XmlReader.Create(sr, rs)
                doc.Load(xr)
            End Using
        End Using

        Return doc
    End Function


    ''' <summary>
    ''' Imports a JCI declaration as a new record. The three extra types are handed to the
    ''' serializer alongside clsDeklaracija so it can read those classes where the declaration
    ''' refers to them.
    ''' </summary>
    Private Sub ImportujJCI(ByVal NazivFajla As String)


        Dim User As New clsJCIUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim SD As clsDeklaracija

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmJCI

        Try
            Dim x(2) As Type
            x(0) = GetType(clsNaimenovanje)
            x(1) = GetType(clsObracunDazbina)
            x(2) = GetType(clsPrilozeneIsprave)

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsDeklaracija), x)

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            ' On XML that does not fit clsDeklaracija, Deserialize throws an
            ' InvalidOperationException whose message gives only the position, with details in the
            ' inner exception; the Catch rethrows only the message, so the user sees the position
            ' alone.
            SD = CType(SerDez.Deserialize(objStreamReader), clsDeklaracija)

            ' The number, the vehicle-specification flag and ownership are reset, and the loop
            ' clears SpecifikacijaIsprava on each item, so the saved declaration carries none of
            ' these values from the exporting side.
            SD.BrojDokumenta = ""
            SD.SpecifikacijaVozila = False
            SD.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SD.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            For Each n As clsNaimenovanje In SD.Naimenovanja
                n.SpecifikacijaIsprava = False
            Next

            ' Saving comes before the form is built, so a failed save means no form opens; the
            ' form then gets the same object that SnimiDeklaraciju received.
            User.SnimiDeklaraciju(SD)

            pOpen.JCI = SD

            ' The form is sized to the primary screen height minus 30 pixels and placed at the
            ' top; on a 1080-pixel screen it is 1050 high.
            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            ' Registers the form in the shared open-documents list before it is shown.
            _Shared.ListaOtvorenihDokumenata.Add(pOpen)
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as ImportujJCI for a summary declaration, with clsSazetaNaimenovanje as the only
    ''' extra serializer type and no per-item flag reset.
    ''' </summary>
    Private Sub ImportujSazetu(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsSazetaUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim SD As clsSazetaDeklaracija

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmSazetaDeklaracija

        Try
            Dim x(0) As Type
            x(0) = GetType(clsSazetaNaimenovanje)

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsSazetaDeklaracija), x)

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            SD = CType(SerDez.Deserialize(objStreamReader), clsSazetaDeklaracija)

            ' The exported number and the vehicle list (not in the XML) are not kept. Ownership moves to
            ' the signed-in user before saving.
            SD.BrojDokumenta = "" ' set brojdokumenta "" 
            SD.SpecifikacijaVozila = False
            SD.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SD.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiSazetuDeklaraciju(SD)

            pOpen.SazetaDeklaracija = SD

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try


    End Sub

    ''' <summary>
    ''' CMR import: no extra serializer types, and only the number, user and org unit are reset
    ''' before SnimiCMR.
    ''' </summary>
    Private Sub ImportujCMR(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsCMRUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim SD As clsCMR

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmCMR

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsCMR))



            objStreamReader = New System.IO.StreamReader(NazivFajla)

            SD = CType(SerDez.Deserialize(objStreamReader), clsCMR)

            SD.BrojDokumenta = "" ' set brojdokumenta "" 
            SD.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            SD.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiCMR(SD)

            pOpen.CMR = SD

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try


    End Sub

    ''' <summary>
    ''' EUR import following the CMR pattern; the object is saved with SnimiEUR before its form
    ''' opens.
    ''' </summary>
    Private Sub ImportujEUR(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsEURUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim EUR As clsEUR

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmEUR

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsEUR))

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            EUR = CType(SerDez.Deserialize(objStreamReader), clsEUR)

            EUR.BrojDokumenta = "" ' set brojdokumenta "" 
            EUR.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            EUR.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiEUR(EUR)

            pOpen.EUR = EUR

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try

    End Sub

    ''' <summary>
    ''' CIM import following the CMR pattern; the object is saved with SnimiCIM before its form
    ''' opens.
    ''' </summary>
    Private Sub ImportujCIM(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsCIMUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim CIM As clsCIM

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmCIM

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsCIM))

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            CIM = CType(SerDez.Deserialize(objStreamReader), clsCIM)

            CIM.BrojDokumenta = "" ' set brojdokumenta "" 
            CIM.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            CIM.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiCIM(CIM)

            pOpen.CIM = CIM

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try

    End Sub

    ''' <summary>
    ''' AWB import following the CMR pattern; the object is saved with SnimiAWB before its form
    ''' opens.
    ''' </summary>
    Private Sub ImportujAWB(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsAWBUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim AWB As clsAWB

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmAWB

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsAWB))

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            AWB = CType(SerDez.Deserialize(objStreamReader), clsAWB)

            AWB.BrojDokumenta = "" ' set brojdokumenta "" 
            AWB.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            AWB.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiAWB(AWB)

            pOpen.AWB = AWB

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try

    End Sub

    ''' <summary>
    ''' FBL import following the CMR pattern; the object is saved with SnimiFBL before its form
    ''' opens.
    ''' </summary>
    Private Sub ImportujFBL(ByVal NazivFajla As String)

        Dim User As New clsFBLUser

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim FBL As clsFBL

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmFBL

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsFBL))

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            FBL = CType(SerDez.Deserialize(objStreamReader), clsFBL)

            FBL.BrojDokumenta = "" ' set brojdokumenta "" 
            FBL.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            FBL.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID

            User.SnimiFBL(FBL)

            pOpen.FBL = FBL

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try


    End Sub

    ''' <summary>
    ''' CT2 import, the counterpart of EksportujCT2; besides the usual resets it converts line
    ''' breaks in the multi-line fields and clears the number of each CT2BIS sheet.
    ''' </summary>
    Private Sub ImportujCT2(ByVal NazivFajla As String)

        'Deserijalizuj dokumet koji je exportovan i snimi ga u bazi

        Dim User As New clsCT2User

        Dim SerDez As System.Xml.Serialization.XmlSerializer

        Dim CT2 As clsCT2

        Dim objStreamReader As System.IO.StreamReader

        Dim pOpen As New frmCT2

        Try

            SerDez = New System.Xml.Serialization.XmlSerializer(GetType(clsCT2))

            objStreamReader = New System.IO.StreamReader(NazivFajla)

            CT2 = CType(SerDez.Deserialize(objStreamReader), clsCT2)

            CT2.BrojDokumenta = "" ' set brojdokumenta "" 
            CT2.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            CT2.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID
            ' XML parsing turns line breaks into a bare LF, so multi-line fields come back with LF
            ' only; replacing it with CRLF restores Windows line breaks. A field missing from the
            ' file stays Nothing and Replace throws, ending the import before SnimiCT2.
            CT2.RUB6P1 = CT2.RUB6P1.Replace(vbLf, vbCrLf)
            CT2.RUB7P1 = CT2.RUB7P1.Replace(vbLf, vbCrLf)
            CT2.RUB8P1 = CT2.RUB8P1.Replace(vbLf, vbCrLf)
            CT2.RUB9P1 = CT2.RUB9P1.Replace(vbLf, vbCrLf)
            CT2.RUB10P1 = CT2.RUB10P1.Replace(vbLf, vbCrLf)
            CT2.RUB11P1 = CT2.RUB11P1.Replace(vbLf, vbCrLf)

            ' Each continuation sheet gets the same number clearing and line-break conversion as
            ' the main document, so none keeps the exported number.
            For Each BIS As clsCT2BIS In CT2.CT2BIS
                BIS.BrojDokumenta = ""
                BIS.RUB6P1 = BIS.RUB6P1.Replace(vbLf, vbCrLf)
                BIS.RUB7P1 = BIS.RUB7P1.Replace(vbLf, vbCrLf)
                BIS.RUB8P1 = BIS.RUB8P1.Replace(vbLf, vbCrLf)
                BIS.RUB9P1 = BIS.RUB9P1.Replace(vbLf, vbCrLf)
                BIS.RUB10P1 = BIS.RUB10P1.Replace(vbLf, vbCrLf)
                BIS.RUB11P1 = BIS.RUB11P1.Replace(vbLf, vbCrLf)
            Next

            ' Runs only after the main document and all sheets are converted, so a throw in any of
            ' those steps means nothing is saved.
            User.SnimiCT2(CT2)

            pOpen.CT2 = CT2

            _Shared.ListaOtvorenihDokumenata.Add(pOpen)

            pOpen.Height = Screen.PrimaryScreen.Bounds.Height - 30
            pOpen.StartPosition = FormStartPosition.CenterScreen
            pOpen.Top = 1
            pOpen.Show()

        Catch ex As Exception

            Throw New Exception(ex.Message)

        Finally
            objStreamReader?.Close()
        End Try


    End Sub

End Class
