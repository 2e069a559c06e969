' Builds a new clsDeklaracija from an XML document, saves it through clsJCIUser and opens it in a
' frmJCI window. ImportujJCISD first reads the declaration-level fields from the first
' XmlModul_JCI element. It then turns each XmlModul_JCINaim child into a clsNaimenovanje, with its
' attached documents and seven calculation rows, and looks up tariff values through the shared
' code lists. Only after every item is built does it stamp the document type and logged-in user,
' save, optionally store a control number, and register and show the form.
Imports Logistic
Imports Logistic.Documents

Partial Public Class frmPregled
    Inherits System.Windows.Forms.Form

#Region "Metode koje obavljaju celokupnu logiku processing-a zahteva i sve service-e"

    ''' <summary>
    ''' Needs a document that holds an XmlModul_JCI element and at least one XmlModul_JCINaim
    ''' element, and every child element named below. FirstOrDefault returns Nothing for a missing
    ''' element, so reading .Value then throws and the whole import stops before anything is saved.
    ''' </summary>
    Private Sub ImportujJCISD(xmlDoc As Xml.XmlDocument)
        ' The XmlDocument is turned back into text and re-parsed as an XDocument, so that the LINQ
        ' to XML queries (Descendants, Elements, Attribute) can be used on it.
        Dim xmlData As System.Xml.Linq.XDocument = System.Xml.Linq.XDocument.Parse(xmlDoc.InnerXml)
        Dim Dekl As clsDeklaracija
        ' The data object and the form are created before the Try block. If parsing fails, the
        ' form is never filled, registered or shown.
        Dim dtbUser As New User.clsJCIUser()
        Dim jciForm As New frmJCI()
        Try
            ' Descendants searches the whole tree, so JCI is the first XmlModul_JCI element at any
            ' depth.
            Dim JCI = xmlData.Descendants("XmlModul_JCI").FirstOrDefault()
            Dim Naimen = xmlData.Descendants("XmlModul_JCINaim").FirstOrDefault()
            ' The declaration's Postupak comes from R37_1 of the first item element in the
            ' document, not from the declaration element itself.
            Dim sTip As String = Naimen.Elements("R37_1").FirstOrDefault().Value 'tip postupanja
            Dim iTip = 0
            ' Integer.TryParse sets iTip to 0 when the text is not an integer, so Postupak becomes
            ' 0 for input such as "" or "A1".
            Integer.TryParse(sTip, iTip)
            Dekl = New clsDeklaracija
            Dekl.Postupak = iTip
            Dekl.Opis = JCI.Elements("Opis").FirstOrDefault().Value
            Dekl.Pozicija = JCI.Elements("Pozicija").FirstOrDefault().Value
            Dekl.RUB1P1 = JCI.Elements("R01_1").FirstOrDefault().Value
            Dekl.RUB1P2 = JCI.Elements("R01_2").FirstOrDefault().Value
            Dekl.RUB1P3 = JCI.Elements("R01_3").FirstOrDefault().Value
            Dekl.RUB2P1 = JCI.Elements("R02_1").FirstOrDefault().Value
            Dekl.RUB2P2 = JCI.Elements("R02_2").FirstOrDefault().Value
            Dekl.RUB2P3 = JCI.Elements("R02_3").FirstOrDefault().Value
            Dekl.RUB2P4 = JCI.Elements("R02_4").FirstOrDefault().Value
            Dekl.RUB3P1 = JCI.Elements("R03_1").FirstOrDefault().Value
            Dekl.RUB3P2 = JCI.Elements("R03_2").FirstOrDefault().Value
            Dekl.RUB5P1 = JCI.Elements("R05").FirstOrDefault().Value
            ' R06 is copied only when it has text. When it is empty, RUB6P1 keeps whatever value a
            ' new clsDeklaracija starts with.
            If Not String.IsNullOrEmpty(JCI.Elements("R06").FirstOrDefault().Value) Then
                Dekl.RUB6P1 = JCI.Elements("R06").FirstOrDefault().Value
            Else
            End If
            Dekl.RUB7P1 = JCI.Elements("R07_1").FirstOrDefault().Value
            Dekl.RUB7P2 = JCI.Elements("R07_2").FirstOrDefault().Value
            Dekl.RUB8P1 = JCI.Elements("R08_1").FirstOrDefault().Value
            Dekl.RUB8P2 = JCI.Elements("R08_2").FirstOrDefault().Value
            Dekl.RUB8P3 = JCI.Elements("R08_3").FirstOrDefault().Value
            Dekl.RUB8P4 = JCI.Elements("R08_4").FirstOrDefault().Value
            Dekl.RUB14PP = JCI.Elements("R14_1").FirstOrDefault().Value
            Dekl.RUB14P1 = JCI.Elements("R14_2").FirstOrDefault().Value
            Dekl.RUB14P2 = JCI.Elements("R14_3").FirstOrDefault().Value
            Dekl.RUB14P3 = JCI.Elements("R14_4").FirstOrDefault().Value
            Dekl.RUB15P1 = JCI.Elements("R15").FirstOrDefault().Value
            Dekl.RUB15P2 = JCI.Elements("R15A").FirstOrDefault().Value
            Dekl.RUB16P1 = JCI.Elements("R16_1").FirstOrDefault().Value
            Dekl.RUB16P2 = JCI.Elements("R16_1").FirstOrDefault().Value
            Dekl.RUB17P3 = JCI.Elements("R17").FirstOrDefault().Value
            Dekl.RUB17P1 = JCI.Elements("R17A").FirstOrDefault().Value
            Dekl.RUB18P1 = JCI.Elements("R18_1").FirstOrDefault().Value
            Dekl.RUB18P2 = JCI.Elements("R18_2").FirstOrDefault().Value
            Dekl.RUB18P3 = JCI.Elements("R18_3").FirstOrDefault().Value
            Dim ir19 = 0
            ' Same TryParse pattern as for Postupak: an R19 of "abc" or "" leaves ir19 at 0, and
            ' RUB19P1 is set to 0 rather than failing.
            Integer.TryParse(JCI.Elements("R19").FirstOrDefault().Value, ir19)
            Dekl.RUB19P1 = ir19
            Dekl.RUB20P1 = JCI.Elements("R20_1").FirstOrDefault().Value
            Dekl.RUB20P2 = JCI.Elements("R20_2").FirstOrDefault().Value
            Dekl.RUB20P3 = JCI.Elements("R20_3").FirstOrDefault().Value
            Dekl.RUB22P1 = JCI.Elements("R22_1").FirstOrDefault().Value
            Dim sr22_2 As Decimal = 0
            ' Decimal.TryParse uses the current culture, so whether "1,5" or "1.5" is accepted
            ' depends on the machine's settings. Text that does not parse gives 0.
            Decimal.TryParse(JCI.Elements("R22_2").FirstOrDefault().Value, sr22_2)
            Dekl.RUB22P2 = sr22_2
            Dim sr23 As Decimal = 0
            Decimal.TryParse(JCI.Elements("R23").FirstOrDefault().Value, sr23)
            Dekl.RUB23P1 = sr23
            Dekl.RUB24P1 = JCI.Elements("R24_1").FirstOrDefault().Value
            Dekl.RUB24P2 = JCI.Elements("R24_2").FirstOrDefault().Value
            Dekl.RUB25P1 = JCI.Elements("R25").FirstOrDefault().Value
            Dekl.RUB29P1 = JCI.Elements("R29").FirstOrDefault().Value
            Dekl.RUB48P1 = JCI.Elements("R48_1").FirstOrDefault().Value
            Dekl.RUB48P2 = JCI.Elements("R48_2").FirstOrDefault().Value
            Dekl.RUB48P3 = JCI.Elements("R48_3").FirstOrDefault().Value
            Dekl.RUB48P4 = JCI.Elements("R48_4").FirstOrDefault().Value
            Dekl.RUB48P5 = JCI.Elements("R48_5").FirstOrDefault().Value
            Dekl.RUB49P1 = JCI.Elements("R49_1").FirstOrDefault().Value
            Dekl.RUB49P2 = JCI.Elements("R49_2").FirstOrDefault().Value
            Dekl.RUB49P3 = JCI.Elements("R49_3").FirstOrDefault().Value
            Dekl.RUB49P4 = JCI.Elements("R49_4").FirstOrDefault().Value
            Dekl.RUB50P1 = JCI.Elements("R50_1").FirstOrDefault().Value
            Dekl.RUB50P2 = JCI.Elements("R50_2").FirstOrDefault().Value
            Dekl.RUB50P3 = JCI.Elements("R50_3").FirstOrDefault().Value
            Dekl.RUB50P4 = JCI.Elements("R50_4").FirstOrDefault().Value
            Dekl.RUB50P5 = JCI.Elements("R50_5").FirstOrDefault().Value
            Dekl.RUB52P1 = JCI.Elements("R52_1").FirstOrDefault().Value
            Dekl.RUB52P2 = JCI.Elements("R52_2").FirstOrDefault().Value
            Dekl.RUB52P3 = JCI.Elements("R52_3").FirstOrDefault().Value
            Dekl.RUB52P4 = JCI.Elements("R52_4").FirstOrDefault().Value
            Dekl.RUB53P1 = JCI.Elements("R53").FirstOrDefault().Value
            Dekl.RUB54P1 = JCI.Elements("R54_2").FirstOrDefault().Value
            Dekl.RUB54P2 = JCI.Elements("R54_3").FirstOrDefault().Value
            Dekl.RUB54P3 = JCI.Elements("R54_5").FirstOrDefault().Value
            ' RUB54P4 is never read from the XML and is always set to an empty string.
            Dekl.RUB54P4 = ""
            Dekl.RUBAP1 = JCI.Elements("RA_1").FirstOrDefault().Value
            Dekl.RUBAP2 = JCI.Elements("RA_2").FirstOrDefault().Value
            Dekl.RUBAP3 = JCI.Elements("RA_3").FirstOrDefault().Value
            Dekl.RUBCP1 = JCI.Elements("RC_1").FirstOrDefault().Value
            Dekl.RUBCP2 = JCI.Elements("RC_2").FirstOrDefault().Value
            Dekl.RUBCP3 = JCI.Elements("RC_3").FirstOrDefault().Value
            Dekl.RUBDJP1 = JCI.Elements("RD_1").FirstOrDefault().Value
            Dekl.RUBDJP2 = JCI.Elements("RD_2").FirstOrDefault().Value

            Dim irdjp3 = 0
            ' RD_3 is parsed as an integer. Non-numeric text gives RUBDJP3 = 0.
            Integer.TryParse(JCI.Elements("RD_3").FirstOrDefault().Value, irdjp3)
            Dekl.RUBDJP3 = irdjp3


            Dekl.RUBDJP4 = JCI.Elements("RD_4").FirstOrDefault().Value
            Dekl.RUBDJP5 = JCI.Elements("RD_5").FirstOrDefault().Value

            ' Only XmlModul_JCINaim elements that are direct children of JCI are read, in document
            ' order, and each becomes one item on Dekl.Naimenovanja. With none, the declaration is
            ' still saved with no items.
            For Each row In JCI.Elements("XmlModul_JCINaim")
                Dim nm As New clsNaimenovanje(True)
                nm.BrojDeklaracije = ""
                ' The NaimRbr attribute must exist on every item element. It is the key later used
                ' to match attached-document rows to this item.
                nm.RedniBroj = row.Attribute("NaimRbr").Value
                Dim ir31 = 0
                ' As with the declaration fields, every integer or decimal item field that does
                ' not parse becomes 0 instead of raising an error.
                Integer.TryParse(row.Elements("R31_1").FirstOrDefault().Value, ir31)
                nm.RUB31P1 = ir31
                nm.RUB31P2 = row.Elements("R31_2").FirstOrDefault().Value
                nm.RUB31P3 = row.Elements("R31_3").FirstOrDefault().Value
                nm.RUB31P4 = row.Elements("R31_4").FirstOrDefault().Value
                nm.RUB33P1 = row.Elements("R33_1").FirstOrDefault().Value
                nm.RUB33P2 = row.Elements("R33_2").FirstOrDefault().Value
                nm.RUB33P3 = row.Elements("R33_3").FirstOrDefault().Value
                nm.RUB33P4I = row.Elements("R33_41").FirstOrDefault().Value
                nm.RUB33P4II = row.Elements("R33_42").FirstOrDefault().Value
                nm.RUB33P5I = row.Elements("R33_51").FirstOrDefault().Value
                nm.RUB33P5II = row.Elements("R33_52").FirstOrDefault().Value
                nm.RUB34P1 = row.Elements("R34").FirstOrDefault().Value
                Dim sr35 As Decimal = 0
                Decimal.TryParse(row.Elements("R35").FirstOrDefault().Value, sr35)
                nm.RUB35P1 = sr35
                nm.RUB36P1 = row.Elements("R36").FirstOrDefault().Value
                nm.RUB37P1I = row.Elements("R37_1").FirstOrDefault().Value
                nm.RUB37P1II = row.Elements("R37_2").FirstOrDefault().Value
                nm.RUB37P2 = row.Elements("R37_3").FirstOrDefault().Value
                Dim sr38 As Decimal = 0
                Decimal.TryParse(row.Elements("R38").FirstOrDefault().Value, sr38)
                nm.RUB38P1 = sr38
                nm.RUB39P1 = row.Elements("R39").FirstOrDefault().Value
                nm.RUB40P1 = row.Elements("R40_1").FirstOrDefault().Value
                nm.RUB40P2 = row.Elements("R40_2").FirstOrDefault().Value
                nm.RUB40P3 = row.Elements("R40_3").FirstOrDefault().Value
                nm.RUB40P4 = row.Elements("R40_4").FirstOrDefault().Value
                Dim ir405 = 0
                Integer.TryParse(row.Elements("R40_5").FirstOrDefault().Value, ir405)
                nm.RUB40P5 = ir405
                Dim ir41 As Decimal = 0
                Decimal.TryParse(row.Elements("R41").FirstOrDefault().Value, ir41)
                nm.RUB41P1 = ir41
                Dim rub42 As Decimal = 0
                Decimal.TryParse(row.Elements("R42").FirstOrDefault().Value, rub42)
                nm.RUB42P1 = rub42
                Dim rub43 = 0
                Integer.TryParse(row.Elements("R43").FirstOrDefault().Value, rub43)
                nm.RUB43P1 = rub43
                Dim rub46 As Decimal = 0
                Decimal.TryParse(row.Elements("R46").FirstOrDefault().Value, rub46)
                nm.RUB46P1 = rub46

                ' Attached documents are found among XmlModul_JCISpecR44 children of JCI, not of
                ' the item row, by comparing SpecRbr with the item's RedniBroj. Integer.Parse
                ' throws when any SpecRbr on those elements is not an integer, even on rows for
                ' other items.
                Dim elspec = JCI.Elements("XmlModul_JCISpecR44").Where(Function(a) Integer.Parse(a.Attribute("SpecRbr").Value) = nm.RedniBroj)
                For Each s In elspec
                    ' Each matching element becomes one clsPrilozeneIsprave. It is linked back
                    ' through NaimRBr and added to the item's PrilozeneIsprave in XML order.
                    Dim isp As New clsPrilozeneIsprave
                    isp.NaimRBr = nm.RedniBroj
                    isp.RedniBroj = s.Attribute("SpecRbr").Value
                    isp.Zbirni = s.Elements("S").FirstOrDefault().Value
                    isp.Sifra = s.Elements("Tip").FirstOrDefault().Value
                    isp.OriginalDok = s.Elements("Info").FirstOrDefault().Value
                    isp.CI = s.Elements("CI").FirstOrDefault().Value
                    isp.VrstaIsprave = s.Elements("Vrsta").FirstOrDefault().Value
                    isp.Godina = s.Elements("Godina").FirstOrDefault().Value
                    isp.BrojDok = s.Elements("Broj").FirstOrDefault().Value
                    isp.Iznos = s.Elements("Iznos").FirstOrDefault().Value
                    isp.Valuta = s.Elements("Valuta").FirstOrDefault().Value
                    isp.PIB = s.Elements("PIB").FirstOrDefault().Value
                    isp.Proizvod = s.Elements("RbrFP").FirstOrDefault().Value
                    nm.PrilozeneIsprave.Add(isp)
                Next
                nm.Obracuni(0).Vrsta = row.Elements("R47V_1").FirstOrDefault().Value
                nm.Obracuni(1).Vrsta = row.Elements("R47V_2").FirstOrDefault().Value
                nm.Obracuni(2).Vrsta = row.Elements("R47V_3").FirstOrDefault().Value
                nm.Obracuni(3).Vrsta = row.Elements("R47V_4").FirstOrDefault().Value
                nm.Obracuni(4).Vrsta = row.Elements("R47V_5").FirstOrDefault().Value
                nm.Obracuni(5).Vrsta = row.Elements("R47V_6").FirstOrDefault().Value
                nm.Obracuni(6).Vrsta = row.Elements("R47V_7").FirstOrDefault().Value

                nm.Obracuni(0).Osnovica = row.Elements("R47O_1").FirstOrDefault().Value
                nm.Obracuni(1).Osnovica = row.Elements("R47O_2").FirstOrDefault().Value
                nm.Obracuni(2).Osnovica = row.Elements("R47O_3").FirstOrDefault().Value
                nm.Obracuni(3).Osnovica = row.Elements("R47O_4").FirstOrDefault().Value
                nm.Obracuni(4).Osnovica = row.Elements("R47O_5").FirstOrDefault().Value
                nm.Obracuni(5).Osnovica = row.Elements("R47O_6").FirstOrDefault().Value
                nm.Obracuni(6).Osnovica = row.Elements("R47O_7").FirstOrDefault().Value
                Dim rr47s1 As String = row.Elements("R47S_1").FirstOrDefault().Value
                Dim rr47s2 As String = row.Elements("R47S_2").FirstOrDefault().Value
                Dim rr47s3 As String = row.Elements("R47S_3").FirstOrDefault().Value
                Dim rr47s4 As String = row.Elements("R47S_4").FirstOrDefault().Value
                Dim rr47s5 As String = row.Elements("R47S_5").FirstOrDefault().Value
                Dim rr47s6 As String = row.Elements("R47S_6").FirstOrDefault().Value
                Dim rr47s7 As String = row.Elements("R47S_7").FirstOrDefault().Value
                ' A numeric rate is normalised through Decimal.Parse and the "n" format of the
                ' current culture. For example, "20" becomes "20.00", and "1234.5" becomes
                ' "1,234.50" under an en-US culture. Non-numeric text such as "ex" is stored
                ' unchanged.
                If IsNumeric(rr47s1) Then
                    nm.Obracuni(0).Stopa = Decimal.Parse(rr47s1).ToString("n")
                Else
                    nm.Obracuni(0).Stopa = rr47s1
                End If
                If IsNumeric(rr47s2) Then
                    nm.Obracuni(1).Stopa = Decimal.Parse(rr47s2).ToString("n")
                Else
                    nm.Obracuni(1).Stopa = rr47s2
                End If
                If IsNumeric(rr47s3) Then
                    nm.Obracuni(2).Stopa = Decimal.Parse(rr47s3).ToString("n")
                Else
                    nm.Obracuni(2).Stopa = rr47s3
                End If
                If IsNumeric(rr47s4) Then
                    nm.Obracuni(3).Stopa = Decimal.Parse(rr47s4).ToString("n")
                Else
                    nm.Obracuni(3).Stopa = rr47s4
                End If
                If IsNumeric(rr47s5) Then
                    nm.Obracuni(4).Stopa = Decimal.Parse(rr47s5).ToString("n")
                Else
                    nm.Obracuni(4).Stopa = rr47s5
                End If
                If IsNumeric(rr47s6) Then
                    nm.Obracuni(5).Stopa = Decimal.Parse(rr47s6).ToString("n")
                Else
                    nm.Obracuni(5).Stopa = rr47s6
                End If
                If IsNumeric(rr47s7) Then
                    nm.Obracuni(6).Stopa = Decimal.Parse(rr47s7).ToString("n")
                Else
                    nm.Obracuni(6).Stopa = rr47s7
                End If

                nm.Obracuni(0).Iznos = row.Elements("R47I_1").FirstOrDefault().Value
                nm.Obracuni(1).Iznos = row.Elements("R47I_2").FirstOrDefault().Value
                nm.Obracuni(2).Iznos = row.Elements("R47I_3").FirstOrDefault().Value
                nm.Obracuni(3).Iznos = row.Elements("R47I_4").FirstOrDefault().Value
                nm.Obracuni(4).Iznos = row.Elements("R47I_5").FirstOrDefault().Value
                nm.Obracuni(5).Iznos = row.Elements("R47I_6").FirstOrDefault().Value
                nm.Obracuni(6).Iznos = row.Elements("R47I_7").FirstOrDefault().Value

                ' Only the first calculation row gets a payment method (R47NP_1). The other six
                ' keep whatever value they start with.
                nm.Obracuni(0).NacinPlacanja = row.Elements("R47NP_1").FirstOrDefault().Value

                ' The item is added to the declaration before the tariff lookup below, so the
                ' lookup's results land on an object that the declaration already holds.
                Dekl.Naimenovanja.Add(nm)

                Dim sTarifniBroj As String
                ' The tariff number for the lookup comes from the declaration's RUB16P1 when it
                ' has text, and otherwise from this item's R34. For example, with RUB16P1 empty
                ' and R34 equal to "8471", the lookup receives "8471".
                If Not String.IsNullOrEmpty(Dekl.RUB16P1) Then
                    sTarifniBroj = Dekl.RUB16P1
                Else
                    sTarifniBroj = nm.RUB34P1
                End If
                Dim tarifnaOznaka = ""
                ' Several item properties are passed to VratiVrednostiZaTarifnuOznaku along with
                ' Dekl.Posao. The tarifnaOznaka local is not read after this call.
                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(nm.TarifnaOznaka, Dekl.Posao, sTarifniBroj, tarifnaOznaka, nm.RUB33P4I, nm.RUB33P5I, nm.StopaCarine, nm.RUB36P1, nm.SifraAkciza)
                ' R36 and R33_51 are read again from the XML after the lookup. Whatever the lookup
                ' call does to these two arguments, the item ends up with the values from the
                ' import file.
                nm.RUB36P1 = row.Elements("R36").FirstOrDefault().Value
                nm.RUB33P5I = row.Elements("R33_51").FirstOrDefault().Value
            Next

            ' Document type, empty number and ownership are set only after all items are built.
            ' The owner is the logged-in user and organisational unit from _Shared.
            Dekl.TipDokumenta = TipDokumenta.JedinstvenaCarinskaIsprava
            Dekl.BrojDokumenta = ""

            Dekl.SpecifikacijaVozila = False
            Dekl.KorisnikID = _Shared.UlogovaniKorisnik.KorisnikID
            Dekl.OrgJedID = _Shared.UlogovaniKorisnik.OrgJedID
            ' Every item is marked as having no document specification before saving, whatever
            ' earlier code set.
            For Each nm As Documents.clsNaimenovanje In Dekl.Naimenovanja
                nm.SpecifikacijaIsprava = False
            Next
            ' The declaration must be saved before the control-number step. That step passes
            ' Dekl.BrojDokumenta as it stands after SnimiDeklaraciju.
            dtbUser.SnimiDeklaraciju(Dekl)

            ' The control number is stored only when RA_3 had text, and the call's result is
            ' placed in Dekl.Izmena. With an empty RA_3, Izmena is left untouched.
            If Not String.IsNullOrEmpty(Dekl.RUBAP3) Then
                Dekl.Izmena = dtbUser.SnimiBrojKontrolnikZaJCI(Dekl.BrojDokumenta, Dekl.RUBAP3)
            End If


            ' The form gets the same declaration object that was just saved. Its height is the
            ' primary screen's height minus 30 pixels.
            jciForm.JCI = Dekl
            jciForm.Height = Screen.PrimaryScreen.Bounds.Height - 30
            jciForm.StartPosition = FormStartPosition.CenterScreen
            ' The form is added to the shared list of open documents before it is shown. Show is
            ' modeless, so the method returns as soon as the window opens.
            _Shared.ListaOtvorenihDokumenata.Add(jciForm)
            jciForm.Top = 1
            jciForm.Show()
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception carrying only the original message.
            ' Callers cannot catch it by its original type, and its inner exception and stack
            ' trace are not passed on.
            Throw New Exception(ex.Message)
        Finally
        End Try

    End Sub

#End Region

End Class
