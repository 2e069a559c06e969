Imports Logistic.Documents

Namespace SharedModule

    ''' <summary>
    ''' Module members are shared, so every field below is one value for the whole program; object
    ''' fields that are only declared here stay Nothing until some code assigns them, and the
    ''' functions after them read several of these fields.
    ''' </summary>
    Module _Shared

        Public Kljuc As String = "<KEY_PLACEHOLDER>"
        Public sKeyString As String = "<KEY_STRING_PLACEHOLDER>"
        ''' <summary>
        ''' Encrypt and Decrypt both pass this as the RC2 key, so it must be assigned before either
        ''' is called, and text encrypted under one key value only decrypts under the same value.
        ''' </summary>
        Public sKey As LogisticPro2.Encryption.Data
        Public DefaultStampac As String = ""

        Public ListaKopiranihNaimenovanja As NamenovanjeCollection
        Public ListaKopiranihIsprava As PrilozeneIspraveCollection

        Public FingerPrint As String = ""

        Public SkraceniPIB As String = ""
        Public BrojKlijenta As String = ""
        ''' <summary>
        ''' An array with upper bound 0, so it starts as one zero byte rather than as an empty
        ''' array.
        ''' </summary>
        Public DTSKlijenta(0) As Byte

        Public OrgJedSN As String = ""

        Public Sifarnici As Logistic.Biznis.clsSifarnik
        Public PodesavanjeRubrika As Logistic.Biznis.clsPodesavanjeRubrika
        Public Stampanje As Logistic.Biznis.clsPodesavanjeStampa
        Public OsnovnaPodesavanja As Logistic.General.clsOsnovnaPodesavanja
        Public UlogovaniKorisnik As Logistic.General.clsKorisnik
        Public UlogovanaOrgJed As Logistic.General.clsOrgJed

        Public PrikaziDokumentaMDI As Boolean = False
        Public strKalkulatorTraka As String = ""

        Public PIBProizvodjaca As String = "103309966"

        Public Razmera As Decimal = 0.9


        ''' <summary>
        ''' Holds Form objects found by their Tag; ObrisiFormuIzListeOtvornihDokumenata casts every
        ''' item to Form, so anything else put in this list makes that loop throw
        ''' InvalidCastException.
        ''' </summary>
        Public ListaOtvorenihDokumenata As New ArrayList

        ''' <summary>
        ''' Finds the first form whose Tag equals BrojDokumenta, removes it from the list and
        ''' disposes it; the Exit For right after Remove ends the enumeration as soon as the list
        ''' has changed, and when no Tag matches, nothing happens.
        ''' </summary>
        Sub ObrisiFormuIzListeOtvornihDokumenata(BrojDokumenta As String)

            Dim itm As System.Windows.Forms.Form

            For Each itm In ListaOtvorenihDokumenata

                ' Tag is an Object, so this comparison is late bound and compares it as a string
                ' with BrojDokumenta.
                If itm.Tag = BrojDokumenta Then

                    ListaOtvorenihDokumenata.Remove(itm)
                    itm.Dispose()
                    ListaOtvorenihDokumenata.GetEnumerator.Reset()
                    Exit For

                End If

            Next

        End Sub

        ''' <summary>
        ''' Builds the full text of a tariff line: it finds the starting row, then walks CTID
        ''' downward and prepends each earlier row that has fewer leading dashes. Example: CTID 10
        ''' "Konji" (0 dashes), 11 "- zivi" (1), 12 "- - ostali" (2); starting at 12 gives "- zivi -
        ''' - ostali" at CTID 11, then "Konji - zivi - - ostali" at CTID 10, and the loop stops when
        ''' the dash count reaches 0.
        ''' </summary>
        Public Function GenerisiTarifniTekst(ByVal _tarifa As Logistic.General.DSTarifa, ByVal TB As String, ByVal ExBroj As String) As String

            Dim objView As New DataView(_tarifa.vCarinskaTarifa)

            Dim iIndex As Integer
            Dim iCTId As Integer

            Dim sTekst As String
            Dim sTekstPrethodni As String

            Dim iBrCrtice As Integer
            Dim iBrCrticePrethodni As Integer

            Dim Vrednost(1) As Object
            ' ExBroj "00" selects the row by TB with RedniBroj 0; any other ExBroj selects by TB
            ' and ExBroj. DataView.Find with an array needs the Sort to list the same number of
            ' key columns in the same order as Vrednost.
            If ExBroj = "00" Then
                Vrednost(0) = TB
                Vrednost(1) = 0

                objView.Sort = "TB,RedniBroj"
            Else
                Vrednost(0) = TB
                Vrednost(1) = ExBroj

                objView.Sort = "TB,ExBroj"

            End If

            Dim iIndexNovi As Integer = objView.Find(Vrednost)

            iIndex = objView.Find(Vrednost)


            ' When no row matches, the result is an empty string and no walk takes place.
            If iIndex = -1 Then

                GenerisiTarifniTekst = ""
                Exit Function
            Else

                iCTId = objView.Item(iIndex).Item("CTID")
                sTekst = objView.Item(iIndex).Item("Naimenovanje")
            End If

            iBrCrtice = IzbrojCrtice(sTekst)

            ' The walk ends when the text has no leading dashes left or when CTID reaches 1, so
            ' CTID 1 is the lowest row it can look at.
            Do While iBrCrtice > 0 And iCTId > 1


                iCTId = iCTId - 1
                System.Console.WriteLine(iCTId)

                ' Find searches only on the current Sort key, so the view has to be sorted by CTID
                ' before looking up the previous row. The index is used without a -1 check, so
                ' each CTID below the start must exist in the view.
                objView.Sort = "CTID"
                iIndex = objView.Find(iCTId)

                sTekstPrethodni = objView.Item(iIndex).Item("Naimenovanje")
                iBrCrticePrethodni = IzbrojCrtice(sTekstPrethodni)


                ' Rows with the same number of dashes or more are siblings or deeper rows and are
                ' skipped; only a row with fewer dashes is prepended and lowers the count, so each
                ' level is added at most once.
                If iBrCrtice > iBrCrticePrethodni Then
                    sTekst = sTekstPrethodni & " " & sTekst
                    iBrCrtice = iBrCrticePrethodni
                End If

            Loop

            Return sTekst


        End Function

        ''' <summary>
        ''' Counts the dashes in the leading run of dashes and spaces and stops at the first other
        ''' character: "- - ostali" gives 2, "-x-" gives 1, and an empty string gives 0. ToCharArray
        ''' throws on a Nothing argument.
        ''' </summary>
        Function IzbrojCrtice(ByVal txt As String) As Integer
            Dim chars() As Char
            Dim brojac As Integer
            chars = txt.ToCharArray
            Dim c As Char
            For Each c In chars

                If c = "-" Or c = " " Then
                    If c = "-" Then brojac += 1
                Else

                    Exit For
                End If


            Next

            Return brojac

        End Function

        ''' <summary>
        ''' Computes the ceiling of (RBNaimenovanje - 1) / 3 through integer division plus 1 for any
        ''' positive remainder. Examples: 1 gives 0; 2, 3 and 4 give 1; 5, 6 and 7 give 2.
        ''' </summary>
        Function VratiBrojJCIBISZaNaimenovanje(ByVal RBNaimenovanje As Integer) As Integer

            Dim iOstatak As Integer
            Dim iCeoBroj As Integer

            ' The operator \ truncates toward zero, so 0 gives 0 here, and the negative remainder
            ' of 0 fails the > 0 test, so the result is 0.
            iCeoBroj = (RBNaimenovanje - 1) \ 3

            If (RBNaimenovanje - 1) Mod 3 > 0 Then
                iOstatak = 1
            End If

            VratiBrojJCIBISZaNaimenovanje = iCeoBroj + iOstatak


        End Function

        ''' <summary>
        ''' Text for a LIKE pattern of a RowFilter: *, %, [ and ] are put in brackets so they match
        ''' themselves, and quotes are doubled. Example: 5*[a]'b gives 5[*][[]a[]]''b.
        ''' </summary>
        Public Function EscapeLike(ByVal tekst As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In tekst
                Select Case c
                    ' RowFilter LIKE treats both * and % as wildcards, so both have to be wrapped
                    ' in brackets to match literally.
                    Case "*"c, "%"c, "["c, "]"c
                        sb.Append("[").Append(c).Append("]")
                    Case "'"c
                        sb.Append("''")
                    Case Else
                        sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' The grid row bound to red, whatever the sort; Nothing when the filter hides it.
        ''' </summary>
        Public Function NadjiRedGrida(ByVal grid As DataGridView, ByVal red As DataRow) As DataGridViewRow
            For Each gr As DataGridViewRow In grid.Rows
                ' A row whose bound item is not a DataRowView gives Nothing here and is skipped.
                Dim drv As DataRowView = TryCast(gr.DataBoundItem, DataRowView)
                ' The test uses Is, so the match is on the same DataRow object and not on equal
                ' values.
                If drv IsNot Nothing AndAlso drv.Row Is red Then Return gr
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Converts millimetres to inches (divide by 25.4), multiplies by the device DPI and rounds
        ''' up. Example: 10 mm at 96 DPI gives 37.8, so the result is 38.
        ''' </summary>
        Public Function MilimeterToPixelWidth(ByVal value As Decimal, ByVal gr As Graphics) As Integer

            Return Math.Ceiling(((value / 25.4) * gr.DpiX))

        End Function
        Public Function MilimeterToPixelHeight(ByVal value As Decimal, ByVal gr As Graphics) As Integer

            Return Math.Ceiling(((value / 25.4) * gr.DpiY))

        End Function
        ''' <summary>
        ''' Rounds up as well, so a round trip grows: 38 px at 96 DPI is 10.05 mm and comes back as
        ''' 11, not 10.
        ''' </summary>
        Public Function PixelToMilimeterWidth(ByVal value As Integer, ByVal gr As Graphics) As Integer

            Return Math.Ceiling(((value / gr.DpiX) * 25.4))

        End Function

        Public Function PixelToMilimeterHeight(ByVal value As Integer, ByVal gr As Graphics) As Integer

            Return Math.Ceiling(((value / gr.DpiY) * 25.4))

        End Function

        ''' <summary>
        ''' Applies one fixed look to a legacy DataGrid table style; row headers are hidden, so
        ''' RowHeaderWidth matters only if they are turned on again.
        ''' </summary>
        Public Sub PodesiStilGrida(ByVal Stil As System.Windows.Forms.DataGridTableStyle)
            Stil.RowHeadersVisible = False
            Stil.RowHeaderWidth = 15

            Stil.AllowSorting = True

            Stil.SelectionBackColor = Color.FromArgb(255, 235, 156)
            Stil.PreferredRowHeight = 20
            Stil.GridLineColor = Color.LightGray
            Stil.ForeColor = Color.Black
            Stil.BackColor = Color.White
            Stil.SelectionForeColor = Color.DarkBlue
            Stil.AlternatingBackColor = Color.AliceBlue
            Stil.HeaderForeColor = Color.White
            Stil.HeaderBackColor = Color.FromArgb(130, 170, 225)

            Stil.GridLineStyle = DataGridLineStyle.Solid

        End Sub

        ''' <summary>
        ''' Maps a login result token to a user message; any token not listed here, such as an
        ''' unexpected code, returns "OK".
        ''' </summary>
        Public Function VratiOdgovorLogIn(ByVal strToken As String) As String
            Select Case strToken
                Case "0"
                    Return "Nekorektna lozinka."
                Case "1"
                    Return "Neophodno je promeniti lozinku."
                Case "2"
                    Return "Korisniku je privremono zabranjen pristup aplikaciji."
                Case "3"
                    Return "Korisniku je trajno zabranjen pristup aplikaciji."
                Case "4"
                    Return "Greška prilikom izmene lozinke - pogrešna stara lozinka."
                Case "5"
                    Return "Greška prilikom izmene lozinke - ponovljena neka od starih lozinki."
                Case "6"
                    Return "Greška prilikom izmene lozinke - sistemska greška."
                Case "-1"
                    Return "Već ste ulogovani."
                Case "-2"
                    Return "Korisnik mora ponovo da se loguje zbog isteka sesije."
                Case "-3"
                    Return "Pogrešan licencni broj."
                Case Else
                    Return "OK"
            End Select
        End Function
        ''' <summary>
        ''' Codes not listed leave text at its initial value, so an unknown code gives an empty
        ''' string, not an error message.
        ''' </summary>
        Public Function VratiTekstZaSifruEPDOdgovora(ByVal msgResponseCode As String) As String
            Dim text = ""
            Select Case msgResponseCode
                Case "11100"
                    text = "NE POSTOJI ISPRAVA SA OVOM IDENTIFIKACIJOM"
                Case "11101"
                    text = "NEMOGUĆA KONTROLA - ISPRAVA JE PROSLEĐENA CI "
                Case "11102"
                    text = "GRESKA IZ OSNOVNE KONTROLE (VRSTA ISPRAVE, DATUM I VREME)"
                Case "11901"
                    text = "ISPRAVA NIJE PROŠLA KONTROLU"
                Case "11902"
                    text = "KONTROLA IZVRŠENA, BEZ GREŠAKA – PROBLEM U PROSLEĐIVANJU"
                Case "11903"
                    text = " KONTROLA IZVRŠENA, LISTA GREŠAKA – PROBLEM U PROSLEĐIVANJU"
                Case "11904"
                    text = " NEMA KOMUNIKACIJE SA CARINSKOM ISPOSTAVOM"
                Case "11995"
                    text = " KONTROLA NIJE USPEŠNO IZVRŠENA – POKUŠAJTE KASNIJE"
                Case 11996
                    text = " POGREŠNA ŠIFRA ZAHTEVANOG POSTUPKA – PREKID KONTROLE"
                Case "11997"
                    text = "POGREŠNA AKCIJA"
                Case "11998"
                    text = "PROBLEM U PROSLEĐIVANJU"
                Case "11999"
                    text = "NEUSPEŠNA OBRADA"
                Case "12001"
                    text = "ZAVRŠENA KONTROLA ISPRAVE"
                Case "12002"
                    text = "ZAVRŠENA KONTROLA ISPRAVE – POSTOJI LISTA GREŠAKA "
                Case "12003"
                    text = "KONTROLA BEZ GREŠAKA I USPEŠNO PROSLEĐIVANJE "
                Case "12004"
                    text = "KONTROLA SA LISTOM GREŠAKA I USPEŠNO PROSLEĐIVANJE "
                Case "12005"
                    text = "USPEŠNO PROSLEĐIVANJE ISPRAVE"
                Case "20001"
                    text = "Deklaracija je već upisana."
                Case "20003"
                    text = "Došlo je do greške u sistemu. Pokušajte kasnije."
                Case "20004"
                    text = "Sistem je trenutno preopterećen. Pokušajte kasnije."
                Case "20005"
                    text = "Ne možete ispravljati deklaraciju koja nije upisana u sistem."
                Case "30000"
                    text = "Ovakav dokument ne odgovara semi i ovde se dobijaju greske – zasto xml ne odgovara semi"
                Case "30003"
                    text = "Poslati topic ne odgovara postojećim."
                Case "00000"
                    text = "Ne postoji lista grešaka."
                Case "99999"
                    text = "Došlo je do greške. Proverite podatke i pokušajte ponovo."
            End Select
            Return text
        End Function
        ''' <summary>
        ''' Enum values not named here fall to Case Else and return a generic "undefined message"
        ''' text.
        ''' </summary>
        Public Function VratiTekstGreskeElPotpisivanje(ByVal greska As Logistic.General.CertificateErrorType) As String

            Select Case greska
                Case Logistic.General.CertificateErrorType.CERTIFICATE_NOT_AVAILBLE
                    Return "Nije moguće pronaći sertifikat u korisničkoj bazi (User store)!"
                Case Logistic.General.CertificateErrorType.SMART_CARD_NOT_AVAILBLE
                    Return "Nije moguće naći ""SMART"" karticu!"
                Case Logistic.General.CertificateErrorType.SMART_CARD_READER_NOT_AVAILBLE
                    Return "Nije pronađen čitač kartica!"
                Case Logistic.General.CertificateErrorType.SIGNATURE_EMPTY
                    Return "Dokument nije potpisan!"
                Case Logistic.General.CertificateErrorType.SIGNATURE_INVALID
                    Return "Potpis nije važeći!"
                Case Logistic.General.CertificateErrorType.SUCCESS
                    Return "Nema grešaka!"
                Case Logistic.General.CertificateErrorType.UNKNOWN
                    Return "Nepoznata greška!"
                Case Logistic.General.CertificateErrorType.USER_HAS_NO_CERTIFICATE
                    Return "Korisnik nema sertifikat!"
                Case Else
                    Return "NEDEFINISANA PORUKA"

            End Select

        End Function

        ''' <summary>
        ''' Changes the caller's document in place: it sets OperationCode and ActionControlCode on
        ''' the first child of MessageFunction, then returns that node's inner XML. If the path is
        ''' missing, SelectSingleNode returns Nothing and the next access throws
        ''' NullReferenceException.
        ''' </summary>
        Function NadjiDeklaraciju(ByVal XMLDokumenta As System.Xml.XmlDocument, ByVal BrojDeklaracije As String) As String

            XMLDokumenta.SelectSingleNode("//CusDecMessage/Body/MessageFunction").ChildNodes(0).Attributes.ItemOf("OperationCode").InnerText = "INSERT"
            XMLDokumenta.SelectSingleNode("//CusDecMessage/Body/MessageFunction").ChildNodes(0).Attributes.ItemOf("ActionControlCode").InnerText = "KP"
            NadjiDeklaraciju = XMLDokumenta.SelectSingleNode("//CusDecMessage/Body/MessageFunction").InnerXml

        End Function



        ''' <summary>
        ''' Encrypts the text with RC2 under sKey and returns the cipher bytes as a hex string,
        ''' which Decrypt accepts. With no As clause, the return type is Object.
        ''' </summary>
        Public Function Encrypt(ByVal text As String)

            Dim symm As New LogisticPro2.Encryption.Symmetric(LogisticPro2.Encryption.Symmetric.Provider.RC2, True)
            Dim cipherData As LogisticPro2.Encryption.Data

            cipherData = symm.Encrypt(New LogisticPro2.Encryption.Data(text), sKey)
            Return cipherData.ToHex()

        End Function

        ''' <summary>
        ''' Reverses Encrypt: it loads the hex string into a Data object, decrypts it with RC2 under
        ''' the same sKey and returns the plain text. Any exception is caught and nothing is
        ''' assigned, so the function then returns Nothing to the caller.
        ''' </summary>
        Public Function Decrypt(ByVal hexstream As String)

            Dim plainData As LogisticPro2.Encryption.Data

            Try

                Dim symm As New LogisticPro2.Encryption.Symmetric(LogisticPro2.Encryption.Symmetric.Provider.RC2, True)
                Dim cipherData As New LogisticPro2.Encryption.Data()
                cipherData.Hex = hexstream

                plainData = symm.Decrypt(cipherData, sKey)

                Decrypt = plainData.ToString()

            Catch ex As Exception

            Finally

            End Try

        End Function

        ''' <summary>
        ''' Builds a five-character value from the characters at positions 0, 2, 4, 6 and 8 of the
        ''' company PIB. Example: "123456789" gives "13579". Only the length is checked, so nine
        ''' characters of any kind pass.
        ''' </summary>
        Function VratiSkraceniPIB() As String
            ' OsnovnaPodesavanja must be loaded first; when it or its PIB is Nothing, this line
            ' throws NullReferenceException instead of the length message.
            If OsnovnaPodesavanja.PIBPreduzeca.Length <> 9 Then Throw New Exception("PIB preduzeca mora sadrzati tacno devet brojeva!")
            Dim sPIB As String = ""

            sPIB = sPIB + OsnovnaPodesavanja.PIBPreduzeca(0)
            sPIB = sPIB + OsnovnaPodesavanja.PIBPreduzeca(2)
            sPIB = sPIB + OsnovnaPodesavanja.PIBPreduzeca(4)
            sPIB = sPIB + OsnovnaPodesavanja.PIBPreduzeca(6)
            sPIB = sPIB + OsnovnaPodesavanja.PIBPreduzeca(8)

            Return sPIB
        End Function

        ''' <summary>
        ''' Builds a multi-line info text with the server and database names and the SQL server
        ''' version, then the last write time of each listed program file in the startup folder, and
        ''' finally the text returned for the code-table dates.
        ''' </summary>
        Public Function PrikaziVerzijuPrograma()
            Dim strTekst As String = ""

            strTekst = strTekst & "Server:" & vbTab & Logistic.General.GeneralFunctions.NazivServera & vbCrLf & vbCrLf
            strTekst = strTekst & "Baza:" & vbTab & Logistic.General.GeneralFunctions.NazivBaze & vbCrLf & vbCrLf

            strTekst = strTekst & "Verzija servera: " & VratiVerzijuSQL() & vbCrLf & vbCrLf

            strTekst = strTekst & vbCrLf & "Verzija programskih fajlova:" & vbCrLf & vbCrLf

            strTekst = strTekst & "    LogisticPro2.exe" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "LogisticPro2.exe") & vbCrLf
            strTekst = strTekst & "    Logistic.Biznis.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.Biznis.dll") & vbCrLf
            strTekst = strTekst & "    Logistic.Controls.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.Controls.dll") & vbCrLf
            strTekst = strTekst & "    Logistic.Data.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.Data.dll") & vbCrLf
            strTekst = strTekst & "    Logistic.Documents.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.Documents.dll") & vbCrLf
            strTekst = strTekst & "    Logistic.General.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.General.dll") & vbCrLf
            strTekst = strTekst & "    Logistic.User.dll" & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "Logistic.User.dll") & vbCrLf
            strTekst = strTekst & "    DRADENOR.dll" & vbTab & vbTab & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "DRADENOR.dll") & vbCrLf
            strTekst = strTekst & "    LogisticPodesavanje.exe" & vbTab & System.IO.File.GetLastWriteTime(System.Windows.Forms.Application.StartupPath & "/" & "LogisticPodesavanje.exe") & vbCrLf
            strTekst = strTekst & vbCrLf & "Verzija šifarnika:" & vbCrLf
            strTekst = strTekst & VerzijeSifarnika()

            Return strTekst
        End Function

        ''' <summary>
        ''' Returns the update-log text read through clsPodesavanjeUser.
        ''' </summary>
        Private Function VratiVerzijuBazePodataka() As String

            Dim objUser As New Logistic.User.clsPodesavanjeUser
            Return objUser.UcitajUpdateLog()


        End Function
        ''' <summary>
        ''' Asks clsPodesavanjeUser for the SQL server version text used in PrikaziVerzijuPrograma.
        ''' </summary>
        Private Function VratiVerzijuSQL() As String

            Dim objUser As New Logistic.User.clsPodesavanjeUser
            Return objUser.UcitajVerzijuSQL()


        End Function

        ''' <summary>
        ''' Returns the code-table date text that is appended at the end of PrikaziVerzijuPrograma.
        ''' </summary>
        Private Function VerzijeSifarnika() As String
            Dim objUserSif As New Logistic.User.clsSifarnikUser
            Return objUserSif.UcitajDatumeSifarnika()

        End Function

        'Pisanje u ErrorLog
        Public Sub WriteToErrorLog(ByVal ex As Exception)
            ' Appends one block with the time, message, stack trace, source, assembly location and
            ' assembly name, plus one level of inner exception; deeper inner exceptions are not
            ' written. Any failure during logging is swallowed, so this method never throws to its
            ' caller.
            Try

                Dim sOut As String = vbCrLf & "datum/vreme upisa:" & DateTime.Now.ToString() & vbCrLf
                sOut = sOut & "greška: " & ex.Message & vbCrLf
                sOut = sOut & "s.t.: " & ex.StackTrace & vbCrLf
                sOut = sOut & "izvor: " & ex.Source & vbCrLf
                If Not ex.TargetSite Is Nothing Then
                    sOut = sOut & ex.TargetSite.Module.Assembly.CodeBase & vbCrLf
                    sOut = sOut & ex.TargetSite.Module.Assembly.ToString() & vbCrLf
                End If

                If Not ex.InnerException Is Nothing Then
                    sOut = sOut & vbCrLf
                    sOut = sOut & "-----inner exception----" & vbCrLf
                    sOut = sOut & ex.InnerException.Message & vbCrLf
                    sOut = sOut & ex.InnerException.StackTrace & vbCrLf
                    If Not ex.InnerException.TargetSite Is Nothing Then
                        sOut = sOut & ex.InnerException.TargetSite.Module.Assembly.CodeBase & vbCrLf
                        sOut = sOut & ex.InnerException.TargetSite.Module.Assembly.ToString()
                    End If
                End If

                sOut = sOut & vbCrLf

                ' The relative file name resolves against the current working directory, which can
                ' differ from the startup folder used in PrikaziVerzijuPrograma.
                System.IO.File.AppendAllText("ErrorLog.txt", sOut)

            Catch ex1 As Exception

            End Try
        End Sub
    End Module

End Namespace
