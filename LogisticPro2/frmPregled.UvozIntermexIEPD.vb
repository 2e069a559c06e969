' Reads an Intermex customs declaration from XML into a declaration object, with its items,
' attached documents and duty lines, saves it, and opens it in a declaration window. The same
' partial form also shows the server connection state on a status label, opens the electronic
' declaration submission dialog, and marks selected grid documents for electronic submission. The
' import and the submission dialog share SharedModule._Shared.ListaOtvorenihDokumenata. The import
' adds its new window to that list, and the dialog refuses to open while the list holds anything.
' Before the dialog opens, the DRADENOR library gets its root folder once per process.
Imports System.Xml
Imports System.ComponentModel
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.User
Imports Logistic.General

Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form

#Region "ImportFajlovaJCI"
    ''' <summary>
    ''' Builds a clsDeklaracija from the first Intermex_CAR4/JCI element, saves it through
    ''' clsJCIUser, then shows it in a new frmJCI. Any exception inside the Try comes back to the
    ''' caller as a plain Exception carrying only the original message. In that case the window is
    ''' neither shown nor added to the open-documents list.
    ''' </summary>
    Private Sub ImportujJCIIMX(xmlDoc As XmlDocument)

        Dim xmlRS As System.Xml.Linq.XDocument
        ' The XmlDocument is re-parsed from its InnerXml into an XDocument so the rest of the
        ' method can query it with LINQ to XML.
        xmlRS = System.Xml.Linq.XDocument.Parse(xmlDoc.InnerXml)
        'Jedinstvena carinska isprava
        Dim clsJCI As clsDeklaracija

        Dim JCIUser As New clsJCIUser

        ' The window is created before the Try but gets its declaration and becomes visible only
        ' after the save succeeds.
        Dim JCI As New frmJCI
        Try
            ' Takes the first Intermex_CAR4 anywhere in the document and its JCI child. If either
            ' is absent, FirstOrDefault gives Nothing and the Element call throws, which ends up
            ' in the Catch below.
            Dim jci_deklaracija = (From x In xmlRS.Descendants("Intermex_CAR4") Select x).FirstOrDefault.Element("JCI")
            ' Descendants searches the whole tree, so this is the first item element anywhere. Its
            ' r37_a value therefore decides the procedure for the whole declaration.
            Dim naimenovanje = (From x In xmlRS.Descendants("naimenovanje") Select x).FirstOrDefault
            Dim sifraPostupka As String = (From x In naimenovanje.Elements("r37_a") Select x).FirstOrDefault.Value
            Dim posDeklaracije As Integer = 0
            ' Only the first two characters are parsed: "4000" gives 40. A value shorter than two
            ' characters makes Substring throw. Two non-digit characters leave the procedure at 0.
            Integer.TryParse(sifraPostupka.Substring(0, 2), posDeklaracije)

            clsJCI = New clsDeklaracija
            clsJCI.Postupak = posDeklaracije
            ' Each field read this way uses FirstOrDefault.Value, so a missing element raises a
            ' NullReferenceException that aborts the whole import. An element that is present but
            ' empty yields "". The full r14 text goes into Opis, and the same element is split
            ' again for RUB14P2/P3 below.
            clsJCI.Opis = (From x In jci_deklaracija.Elements("r14") Select x).FirstOrDefault.Value 'Opis pošiljke
            clsJCI.Pozicija = ""

            'Informacije o pošiljaocu izvozniku
            clsJCI.RUB1P1 = (From x In jci_deklaracija.Elements("r01_a") Select x).FirstOrDefault.Value 'Pošiljalac
            clsJCI.RUB1P2 = (From x In jci_deklaracija.Elements("r01_b") Select x).FirstOrDefault.Value 'Adresa Pošiljaoca

            'Informacije primaocu uvozniku
            clsJCI.RUB2P2 = (From x In jci_deklaracija.Elements("r02") Select x).FirstOrDefault.Value 'Naziv Primaoca
            clsJCI.RUB2P3 = (From x In jci_deklaracija.Elements("r02_id") Select x).FirstOrDefault.Value 'Adresa Primaoca

            'Zbirni broj pošiljki
            clsJCI.RUB3P1 = (From x In jci_deklaracija.Elements("r03_a") Select x).FirstOrDefault.Value 'Broj Pošiljki
            clsJCI.RUB3P2 = (From x In jci_deklaracija.Elements("r03_b") Select x).FirstOrDefault.Value 'Broj deklarisanih stavki

            'Referentni broj
            clsJCI.RUB5P1 = (From x In jci_deklaracija.Elements("r05") Select x).FirstOrDefault.Value '(Referentni broj)

            clsJCI.RUB6P1 = (From x In jci_deklaracija.Elements("r06") Select x).FirstOrDefault.Value

            'Referente isprave
            clsJCI.RUB7P1 = (From x In jci_deklaracija.Elements("r07") Select x).FirstOrDefault.Value 'Referentne isprave

            clsJCI.RUB8P1 = (From x In jci_deklaracija.Elements("r08_pib") Select x).FirstOrDefault.Value
            clsJCI.RUB8P2 = (From x In jci_deklaracija.Elements("r08") Select x).FirstOrDefault.Value
            clsJCI.RUB8P3 = (From x In jci_deklaracija.Elements("r08_id") Select x).FirstOrDefault.Value

            clsJCI.RUB14P1 = (From x In jci_deklaracija.Elements("r14_pib") Select x).FirstOrDefault.Value
            ' A leading line feed is dropped and the rest is split on line feeds. For example,
            ' "\nName\nPlace" gives ("Name", "Place"). Fewer than two lines makes RUB14(1) throw
            ' and stops the import.
            Dim RUB14 As String() = (From x In jci_deklaracija.Elements("r14") Select x).FirstOrDefault.Value.TrimStart(CChar(Microsoft.VisualBasic.vbLf)).Split(CChar(Microsoft.VisualBasic.vbLf))
            clsJCI.RUB14P2 = RUB14(0).Trim
            clsJCI.RUB14P3 = RUB14(1).Trim

            clsJCI.RUB15P1 = (From x In jci_deklaracija.Elements("r15") Select x).FirstOrDefault.Value
            clsJCI.RUB15P2 = (From x In jci_deklaracija.Elements("r15_a") Select x).FirstOrDefault.Value

            'Zemlja Otpreme i Zemlja Destinacije
            clsJCI.RUB18P1 = (From x In jci_deklaracija.Elements("r18_a") Select x).FirstOrDefault.Value
            clsJCI.RUB18P2 = (From x In jci_deklaracija.Elements("r18_b") Select x).FirstOrDefault.Value

            'Broj Priozenih isprava
            Dim rub19 As Integer = 0
            ' TryParse sets rub19 to 0 when parsing fails, so a missing number or text becomes 0
            ' rather than an error. The decimal fields below behave the same way and parse with
            ' the current culture.
            Integer.TryParse((From x In jci_deklaracija.Elements("r19") Select x).FirstOrDefault.Value, rub19)
            clsJCI.RUB19P1 = rub19

            'Uslovi isporuke
            clsJCI.RUB20P1 = (From x In jci_deklaracija.Elements("r20_paritet") Select x).FirstOrDefault.Value 'Uslovi isporuke
            clsJCI.RUB20P2 = (From x In jci_deklaracija.Elements("r20_mesto") Select x).FirstOrDefault.Value 'Mesto Uslova isporuke

            clsJCI.RUB20P3 = (From x In jci_deklaracija.Elements("r20_sifra") Select x).FirstOrDefault.Value '(Sifra)

            'Vrednostni podaci
            clsJCI.RUB22P1 = (From x In jci_deklaracija.Elements("r22_valuta") Select x).FirstOrDefault.Value 'Valuta
            Dim rub22 As Decimal = 0
            Decimal.TryParse((From x In jci_deklaracija.Elements("r22_iznos") Select x).FirstOrDefault.Value, rub22)
            clsJCI.RUB22P2 = rub22 'Fakturisana vrednost

            Dim rub23 As Decimal = 0
            Decimal.TryParse((From x In jci_deklaracija.Elements("r23") Select x).FirstOrDefault.Value, rub23)
            clsJCI.RUB23P1 = rub23 'Kurs

            ' Spaces are removed before splitting, so "1 2" becomes "12", giving RUB24P1 = "1" and
            ' RUB24P2 = "2". A single character fills only P1. Three or more characters fill only
            ' P1, and the rest is ignored.
            Dim rub24 As String = (From x In jci_deklaracija.Elements("r24") Select x).FirstOrDefault.Value.Replace(" ", "")
            If rub24 <> "" Then
                clsJCI.RUB24P1 = rub24.Substring(0, 1)
                If rub24.Length = 2 Then clsJCI.RUB24P2 = rub24.Substring(1, 1)
            End If

            clsJCI.RUB25P1 = (From x In jci_deklaracija.Elements("r25") Select x).FirstOrDefault.Value
            clsJCI.RUB29P1 = (From x In jci_deklaracija.Elements("r29") Select x).FirstOrDefault.Value 'Carinska ispostava

            'Dodatne informacije
            Dim rub48 As String() = (From x In jci_deklaracija.Elements("r48") Select x).FirstOrDefault.Value.Split(CChar("/"))
            If rub48.Length > 0 Then clsJCI.RUB48P1 = rub48(0)
            If rub48.Length > 1 Then clsJCI.RUB48P2 = rub48(1)
            If rub48.Length > 2 Then clsJCI.RUB48P3 = rub48(2)
            If rub48.Length > 3 Then clsJCI.RUB48P4 = rub48(3)
            If rub48.Length > 4 Then clsJCI.RUB48P5 = rub48(4)


            ' Same "/" split as r48, but only four parts are kept here. The r50 and r51 splits
            ' below keep up to five.
            Dim rub49 As String() = (From x In jci_deklaracija.Elements("r49") Select x).FirstOrDefault.Value.Split(CChar("/"))
            If rub49.Length > 0 Then clsJCI.RUB49P1 = rub49(0)
            If rub49.Length > 1 Then clsJCI.RUB49P2 = rub49(1)
            If rub49.Length > 2 Then clsJCI.RUB49P3 = rub49(2)
            If rub49.Length > 3 Then clsJCI.RUB49P4 = rub49(3)


            Dim rub50 As String() = (From x In jci_deklaracija.Elements("r50") Select x).FirstOrDefault.Value.Split(CChar("/"))

            If rub50.Length > 0 Then clsJCI.RUB50P1 = rub50(0)
            If rub50.Length > 1 Then clsJCI.RUB50P2 = rub50(1)
            If rub50.Length > 2 Then clsJCI.RUB50P3 = rub50(2)
            If rub50.Length > 3 Then clsJCI.RUB50P4 = rub50(3)
            If rub50.Length > 4 Then clsJCI.RUB50P5 = rub50(4)

            Dim rub51 As String() = (From x In jci_deklaracija.Elements("r51") Select x).FirstOrDefault.Value.Split(CChar("/"))
            If rub51.Length > 0 Then clsJCI.RUB51P1 = rub51(0)
            If rub51.Length > 1 Then clsJCI.RUB51P2 = rub51(1)
            If rub51.Length > 2 Then clsJCI.RUB51P3 = rub51(2)
            If rub51.Length > 3 Then clsJCI.RUB51P4 = rub51(3)
            If rub51.Length > 4 Then clsJCI.RUB51P5 = rub51(4)

            ' Unlike r48 to r51, r52 and r54 are split only when non-empty. An empty value
            ' therefore leaves their properties untouched instead of writing "" into the first
            ' part.
            If (From x In jci_deklaracija.Elements("r52") Select x).FirstOrDefault.Value <> "" Then
                Dim rub52 As String() = (From x In jci_deklaracija.Elements("r52") Select x).FirstOrDefault.Value.Split(CChar("/"))
                If rub52.Length > 0 Then clsJCI.RUB52P1 = rub52(0)
                If rub52.Length > 1 Then clsJCI.RUB52P2 = rub52(1)
                If rub52.Length > 2 Then clsJCI.RUB52P3 = rub52(2)
                If rub52.Length > 3 Then clsJCI.RUB52P4 = rub52(3)
            End If
            If (From x In jci_deklaracija.Elements("r54") Select x).FirstOrDefault.Value <> "" Then
                Dim rub54 As String() = (From x In jci_deklaracija.Elements("r54") Select x).FirstOrDefault.Value.Split(CChar("/"))
                If rub54.Length > 0 Then clsJCI.RUB54P1 = rub54(0)
                If rub54.Length > 1 Then clsJCI.RUB54P2 = rub54(1)
                If rub54.Length > 2 Then clsJCI.RUB54P3 = rub54(2)
                If rub54.Length > 3 Then clsJCI.RUB54P4 = rub54(3)
            End If


            'Administracija
            Dim RUBA As String() = (From x In jci_deklaracija.Elements("r_a") Select x).FirstOrDefault.Value.Split(CChar(vbLf))
            If RUBA.Length > 0 Then clsJCI.RUBAP1 = RUBA(0)
            If RUBA.Length > 1 Then clsJCI.RUBAP2 = RUBA(1)
            clsJCI.RUBAP3 = ""

            Dim RUBC As String() = (From x In jci_deklaracija.Elements("r_c") Select x).FirstOrDefault.Value.Split(CChar(vbLf))
            If RUBC.Length > 0 Then clsJCI.RUBCP1 = RUBC(0)
            If RUBC.Length > 1 Then clsJCI.RUBCP2 = RUBC(1)
            clsJCI.RUBCP3 = ""

            ' Elements returns only direct children of JCI named naimenovanje. Each one becomes
            ' one clsNaimenovanje in document order.
            Dim stavke As IEnumerable(Of System.Xml.Linq.XElement) = jci_deklaracija.Elements("naimenovanje")

            For Each naimn As System.Xml.Linq.XElement In stavke

                Dim novoNaimenovanje As clsNaimenovanje = New clsNaimenovanje(True)
                novoNaimenovanje.BrojDeklaracije = ""
                ' CInt is used instead of TryParse, so a missing or non-numeric r32 aborts the
                ' import. This item number also links the attached documents below to their item.
                novoNaimenovanje.RedniBroj = CInt((From x In naimn.Elements("r32") Select x).FirstOrDefault.Value)

                ' r31_broj and r31_vrsta are optional and are skipped when absent. r31 and
                ' r31_trg, read right after, must be present.
                If Not naimn.Element("r31_broj") Is Nothing Then
                    Dim RUB31P1 As Integer = 0
                    Integer.TryParse((From x In naimn.Elements("r31_broj") Select x).FirstOrDefault.Value, RUB31P1)
                    novoNaimenovanje.RUB31P1 = RUB31P1
                End If

                If Not naimn.Element("r31_vrsta") Is Nothing Then
                    novoNaimenovanje.RUB31P2 = (From x In naimn.Elements("r31_vrsta") Select x).FirstOrDefault.Value
                End If
                novoNaimenovanje.RUB31P3 = (From x In naimn.Elements("r31") Select x).FirstOrDefault.Value
                novoNaimenovanje.RUB31P4 = (From x In naimn.Elements("r31_trg") Select x).FirstOrDefault.Value


                'Tarifne oznake:
                Dim rub33tar As String = ""
                rub33tar = (From x In naimn.Elements("r33_tar_ozn") Select x).FirstOrDefault.Value
                ' The tariff code is cut into its first eight characters and the next four. For
                ' example, "123456789012" gives "12345678" and "9012". Codes shorter than 8 leave
                ' both parts unset, and codes of 8 to 11 characters set only the first part.
                If Not rub33tar.Length < 8 Then novoNaimenovanje.RUB33P1 = rub33tar.Substring(0, 8)
                If Not rub33tar.Length < 12 Then novoNaimenovanje.RUB33P2 = rub33tar.Substring(8, 4)

                novoNaimenovanje.RUB33P3 = (From x In naimn.Elements("r33_jed_mere") Select x).FirstOrDefault.Value 'Jedinica mere

                novoNaimenovanje.RUB33P4I = (From x In naimn.Elements("r33_rezim") Select x).FirstOrDefault.Value
                novoNaimenovanje.RUB33P4II = (From x In naimn.Elements("r33_namena") Select x).FirstOrDefault.Value

                ' Parts with no source element in the XML are set to "" explicitly. RUB36P1,
                ' RUB37P2 and RUB39P1 below are handled the same way.
                novoNaimenovanje.RUB33P5I = ""
                novoNaimenovanje.RUB33P5II = ""

                'Zemlja Proizvodnje:
                novoNaimenovanje.RUB34P1 = (From x In naimn.Elements("r34_a") Select x).FirstOrDefault.Value

                'Bruto masa:
                Dim rub35 As Decimal = 0
                Decimal.TryParse((From x In naimn.Elements("r35") Select x).FirstOrDefault.Value, rub35)
                novoNaimenovanje.RUB35P1 = rub35 'Bruto masa

                novoNaimenovanje.RUB36P1 = ""

                Dim rub37 As String = ""
                rub37 = (From x In naimn.Elements("r37_a") Select x).FirstOrDefault.Value
                ' The item's procedure code is split into two two-character halves: "4000" gives
                ' "40" and "00". Shorter values leave the affected half unset.
                If Not rub37.Length < 2 Then novoNaimenovanje.RUB37P1I = rub37.Substring(0, 2)
                If Not rub37.Length < 4 Then novoNaimenovanje.RUB37P1II = rub37.Substring(2, 2)
                novoNaimenovanje.RUB37P2 = ""

                'Neto masa (kg):
                Dim rub38 As Decimal = 0
                Decimal.TryParse((From x In naimn.Elements("r38") Select x).FirstOrDefault.Value, rub38)
                novoNaimenovanje.RUB38P1 = rub38

                novoNaimenovanje.RUB39P1 = ""

                Dim rub40 As String = (From x In naimn.Elements("r40") Select x).FirstOrDefault.Value
                ' Split on "/" into up to five parts. The fifth part goes through CInt, so a
                ' non-numeric fifth part aborts the import.
                Dim rub40Prikaz As String() = rub40.Split(CChar("/"))
                If rub40Prikaz.Count > 0 Then novoNaimenovanje.RUB40P1 = rub40Prikaz(0)
                If rub40Prikaz.Count > 1 Then novoNaimenovanje.RUB40P2 = rub40Prikaz(1)
                If rub40Prikaz.Count > 2 Then novoNaimenovanje.RUB40P3 = rub40Prikaz(2)
                If rub40Prikaz.Count > 3 Then novoNaimenovanje.RUB40P4 = rub40Prikaz(3)
                If rub40Prikaz.Count > 4 Then novoNaimenovanje.RUB40P5 = CInt(rub40Prikaz(4))

                ' The amounts r41, r42 and r46 parse as decimals, and r43 parses as an integer.
                ' Each becomes 0 when missing text or unparsable.
                Dim rub41 As Decimal = 0
                Decimal.TryParse((From x In naimn.Elements("r41") Select x).FirstOrDefault.Value, rub41)
                novoNaimenovanje.RUB41P1 = rub41

                Dim rub42 As Decimal = 0
                Decimal.TryParse((From x In naimn.Elements("r42") Select x).FirstOrDefault.Value, rub42)
                novoNaimenovanje.RUB42P1 = rub42


                Dim rub43 As Integer = 0
                Integer.TryParse((From x In naimn.Elements("r43") Select x).FirstOrDefault.Value, rub43)
                novoNaimenovanje.RUB43P1 = rub43

                Dim rub46 As Decimal = 0
                Decimal.TryParse((From x In naimn.Elements("r46") Select x).FirstOrDefault.Value, rub46)
                novoNaimenovanje.RUB46P1 = rub46

                ' r44spec holds a second XML document as text. It is parsed only when non-empty.
                Dim r44spec As String = (From x In naimn.Elements("r44spec") Select x).FirstOrDefault.Value

                If Not String.IsNullOrEmpty(r44spec) Then

                    ' The inner document must have an AdditionalDocumentInformation root.
                    ' Otherwise Element returns Nothing, the following Elements call throws, and
                    ' the import stops.
                    Dim xmlAditionalDoc As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Parse(r44spec)

                    For Each dokument As System.Xml.Linq.XElement In xmlAditionalDoc.Element("AdditionalDocumentInformation").Elements("AdditionalDocument")
                        Dim prilozeneIsprave As New clsPrilozeneIsprave
                        ' Each attached document records its item's number from r32. Its own
                        ' number comes from the IDNo attribute, and CInt throws if IDNo is missing
                        ' or not numeric.
                        prilozeneIsprave.NaimRBr = novoNaimenovanje.RedniBroj
                        prilozeneIsprave.RedniBroj = CInt(dokument.Attribute("IDNo").Value)

                        ' Only Type and AdditionalInformation come from the XML. The remaining
                        ' fields are set to "".
                        prilozeneIsprave.Zbirni = ""
                        prilozeneIsprave.Sifra = (From x In dokument.Elements("Type") Select x).FirstOrDefault.Value
                        prilozeneIsprave.OriginalDok = (From x In dokument.Elements("AdditionalInformation") Select x).FirstOrDefault.Value

                        prilozeneIsprave.CI = ""
                        prilozeneIsprave.VrstaIsprave = ""
                        prilozeneIsprave.Godina = ""
                        prilozeneIsprave.BrojDok = ""

                        prilozeneIsprave.Iznos = ""
                        prilozeneIsprave.Valuta = ""
                        prilozeneIsprave.PIB = ""


                        novoNaimenovanje.PrilozeneIsprave.Add(prilozeneIsprave)

                    Next
                End If

                'Obrada obracuna zbog terminskog placanja
                Dim brojacDazbina As Integer = 0
                ' brojacDazbina is reset for every item, so the duty lines of each item start
                ' filling Obracuni from index 0.
                If Not naimn.Element("r47_dazbine") Is Nothing Then

                    ' Relies on Obracuni already holding its nine entries when the item is
                    ' created; each dazbina fills the next one. The payment method is taken from
                    ' the first dazbina only.
                    novoNaimenovanje.Obracuni(0).NacinPlacanja = (From x In naimn.Element("r47_dazbine").Elements("dazbina") Select x).FirstOrDefault.Element("nac_plac").Value

                    For Each dazbine As System.Xml.Linq.XElement In naimn.Element("r47_dazbine").Elements("dazbina")
                        Dim stopa As String = dazbine.Element("stopa").Value
                        ' The rate is read as a string. When IsNumeric accepts it, it is
                        ' reformatted with the "n" format, which gives two decimals in the current
                        ' culture, so "10" becomes "10.00" under a culture with a point separator.
                        ' Other text is stored unchanged.
                        novoNaimenovanje.Obracuni(brojacDazbina).Vrsta = dazbine.Element("vrsta").Value
                        novoNaimenovanje.Obracuni(brojacDazbina).Osnovica = dazbine.Element("osnovica").Value
                        If IsNumeric(stopa) Then
                            novoNaimenovanje.Obracuni(brojacDazbina).Stopa = Decimal.Parse(stopa).ToString("n")
                        Else
                            novoNaimenovanje.Obracuni(brojacDazbina).Stopa = stopa
                        End If

                        brojacDazbina = brojacDazbina + 1
                    Next
                End If

                clsJCI.Naimenovanja.Add(novoNaimenovanje)
            Next

            ' Header values that are not in the XML are set here. The declaration is tagged as IMX
            ' with an empty document number and is owned by the logged-in user and their
            ' organisational unit.
            clsJCI.TipDokumenta = TipDokumenta.IMX
            clsJCI.BrojDokumenta = ""

            clsJCI.SpecifikacijaVozila = False

            clsJCI.KorisnikID = SharedModule._Shared.UlogovaniKorisnik.KorisnikID
            clsJCI.OrgJedID = SharedModule._Shared.UlogovaniKorisnik.OrgJedID

            ' Every imported item is marked as having no document specification.
            For Each stavka As clsNaimenovanje In clsJCI.Naimenovanja
                stavka.SpecifikacijaIsprava = False
            Next

            ' The save runs before the window gets the declaration. A failed save skips everything
            ' below, so no window appears.
            JCIUser.SnimiDeklaraciju(clsJCI)
            JCI.JCI = clsJCI


            ' The window is sized to the primary screen's height minus 30 pixels. Top is set after
            ' the add and before Show, which places it one pixel from the top.
            JCI.Height = Screen.PrimaryScreen.Bounds.Height - 30
            JCI.StartPosition = FormStartPosition.CenterScreen
            ' Registering the window here makes PrikaziEPD refuse to open the submission dialog
            ' while this list is non-empty.
            SharedModule._Shared.ListaOtvorenihDokumenata.Add(JCI)
            JCI.Top = 1

            JCI.Show()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally


        End Try
    End Sub
#End Region 'JCI

    Private Sub CDExchangeMessage(ByVal message As CDExchangeMessages)
        ' Text is cleared on every call, and only the icon and tooltip carry the state. A value
        ' not listed in the Select Case leaves the previous icon and visibility as they were.
        lblServiceStatus.Text = ""
        Select Case message
            Case CDExchangeMessages.OK
                lblServiceStatus.Visible = True
                lblServiceStatus.Image = My.Resources.check216
                lblServiceStatus.ToolTipText = "Veza sa serverom OK"
            Case CDExchangeMessages.NoConnection
                lblServiceStatus.Visible = True
                lblServiceStatus.Image = My.Resources.exclamation16
                lblServiceStatus.ToolTipText = "Nije uspostavljena veza sa serverom"
            Case CDExchangeMessages.Error
                lblServiceStatus.Visible = True
                lblServiceStatus.Image = My.Resources.error_16
                lblServiceStatus.ToolTipText = "Greška pri povezivanju sa serverom"
            ' For the not-registered state the label is hidden rather than given an icon.
            Case CDExchangeMessages.NotRegistrated
                lblServiceStatus.Visible = False
                lblServiceStatus.ToolTipText = ""
        End Select
    End Sub


#Region "ElektronskaDeklaracija"

    ''' <summary>
    ''' Opens the submission dialog modally, but only when no documents are open. The DRADENOR setup
    ''' runs outside the Try, so exceptions from it reach the caller instead of a message box.
    ''' </summary>
    Private Sub PrikaziEPD()

        If SharedModule._Shared.ListaOtvorenihDokumenata.Count > 0 Then
            MessageBox.Show("Morate zatvoriti svu dokumentaciju da bi ste mogli da pristupite opciji elektronskog podnošenja deklaracija!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' Both branches end in the same call, so the bitness check does not change which folder is
        ' used.
        If Environment.Is64BitOperatingSystem Then
            ProveriDRADENOR64()
        Else
            ProveriDRADENOR32()
        End If
        Try
            Dim EPD As New frmEPD
            EPD.ShowDialog()

        Catch warningEx As WarningException
            MessageBox.Show(warningEx.Message, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' DRADENOR keeps its stamps (the accepted declarations' control numbers) and licence data in
    ''' folders under the root given to SetRootPath: the program's folder, beside DRADENOR.dll. The
    ''' root is given once, because SetRootPath builds each path on the one it already holds.
    ''' </summary>
    Private Sub ProveriDRADENOR32()
        ' The check on RootPath makes repeated calls within one process skip SetRootPath after the
        ' first one. The path passed ends with a directory separator.
        If DRADENOR.CryptoHelper.RootPath Is Nothing Then
            DRADENOR.JALVOLIABox.SetRootPath(Application.StartupPath & IO.Path.DirectorySeparatorChar)
        End If
    End Sub
    Private Sub ProveriDRADENOR64()
        ' DRADENOR runs in this process whatever the system's bitness, so it uses the same folder.
        ProveriDRADENOR32()
    End Sub

    ''' <summary>
    ''' Marks each selected grid row for electronic submission through clsEPDUser. Rows already
    ''' marked for NAP and imported IMX documents are skipped with a message. A failure on one row
    ''' is reported and the loop moves on to the next selected row.
    ''' </summary>
    Private Sub ObeleziZaKontrolu()

        Dim EPDUser As New clsEPDUser
        Try
            Dim VrstaDokID As Integer
            Dim BrojDokumenta As String = ""
            ' With nothing selected, the method stops after the warning and calls clsEPDUser for
            ' no row.
            If dtgvDokumentacija.SelectedRows.Count = 0 Then
                MessageBox.Show("Morate označiti dokumente koji želite da kontrolišete!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            For Each Row As DataGridViewRow In dtgvDokumentacija.SelectedRows
                ' Row.Index is used as a position in _Dokumentacija.DefaultView. This assumes the
                ' grid shows the rows in the same order as that view.
                VrstaDokID = CInt(Me._Dokumentacija.DefaultView(Row.Index)("VrstaDokumentaID"))
                BrojDokumenta = CStr(Me._Dokumentacija.DefaultView(Row.Index)("BrojDokumenta"))
                If Me._Dokumentacija.DefaultView(Row.Index)("NAP") <> 0 Then
                    MessageBox.Show("Za EPD ne možete označavati dokument koji je već označen za NAP! Broj dokumenta: " & BrojDokumenta, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If
                If Me._Dokumentacija.DefaultView(Row.Index)("TipDokumenta") = TipDokumenta.ImportovanIMX Then
                    MessageBox.Show("Za EPD možete označavati samo lokalne dokumente! Broj dokumenta: " & BrojDokumenta, "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If
                Try
                    ' EPDStatus in the view is set to 1 only after ObeleziZaEPD returns without
                    ' throwing. A row that fails to mark keeps its old status.
                    EPDUser.ObeleziZaEPD(BrojDokumenta, VrstaDokID, 1)
                    Me._Dokumentacija.DefaultView(Row.Index)("EPDStatus") = 1
                Catch ex As Exception
                    MessageBox.Show("Greška kod označavanja dokumenta broj: " & BrojDokumenta & vbCrLf & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next
            ' Refresh redraws the grid once at the end so that it shows the EPDStatus values
            ' changed in the loop.
            dtgvDokumentacija.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
