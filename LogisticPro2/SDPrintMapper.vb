' Turns summary declarations into print-ready documents by pairing each declaration value with a
' layout row that gives its position, size, font and join character. The layout rows are loaded
' once in the constructor for one print setup. MapirajPolja walks those rows for each declaration
' to build the header fields, then for each goods item to build item fields. It groups the item
' fields into page lists, starting a new list when the running Y passes 920. KreirajPoljeZaStampu
' turns one layout row plus its values into a positioned field, joining several values through
' SpojVezanaPolja. The control number comes from GenerisiKontrolniBroj, which reloads the
' declaration, builds its XML and asks JALVOLIABox for a signature string.
Imports Logistic.Documents
Imports Logistic.User
Imports DRADENOR
Imports Logistic.Biznis
Imports Logistic.General
Public Class SDPrintMapper

    ''' <summary>
    ''' Layout rows for the chosen print setup, reused for every declaration and every goods item;
    ''' each row's Oznaka decides which value it receives.
    ''' </summary>
    Private _objDSRubrikeStampa As DSRubrikeStampa
    Public Sub New(ByVal PodesavanjeID As Integer)
        Dim objClsPodesavanjeStampeUser As New clsPodesavanjeStampeUser()
        _objDSRubrikeStampa = objClsPodesavanjeStampeUser.UcitajRubrikeStampa(PodesavanjeID)
    End Sub

    ''' <summary>
    ''' Returns one document per input declaration, in input order. Header fields are added in
    ''' layout-row order, not in Case order, and a layout code with no matching Case produces no
    ''' field.
    ''' </summary>
    Public Function MapirajPolja(ByVal dekumenta As List(Of clsSazetaDeklaracija)) As List(Of clsDokumentZaStampu)
        Dim listaDokumenataZaStampu As New List(Of clsDokumentZaStampu)
        ' Declared outside the declaration loop, so its value carries over from one declaration
        ' into the next one's goods items.
        Dim pozicijaYNaimenovanja As Integer
        For Each dek As clsSazetaDeklaracija In dekumenta
            ' Row offset of the current goods item inside the current page list, counted in
            ' 22-unit rows; it restarts at 0 for each declaration and for each new page list.
            Dim redBrojNaimenovanja As Integer = 0
            Dim dokmentZaStampu As New clsDokumentZaStampu()

            For Each rub As DSRubrikeStampa.RubrikeStampaRow In _objDSRubrikeStampa.RubrikeStampa
                Select Case rub.Oznaka
                    Case "R1P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB1P1}))
                    Case "R1P2"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB1P2}))

                    Case "R1P3"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB1P3}))
                    Case "R2P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB2P1}))

                    Case "R2P2"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB2P2}))
                    Case "R2P3"
                        ' Several values are joined with the row's ZnakSpajanje; with join code
                        ' "13" the two values print on separate lines.
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB2P3, dek.RUB2P4}))

                    Case "R2P5"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB2P5}))

                    Case "R2P6"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB2P6}))


                    Case "R3P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB3P1, dek.RUB3P2, dek.RUB3P3}))
                    Case "R4P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB4P1}))

                    Case "R4P2"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB4P2}))
                    Case "R5P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB5P1}))

                    Case "R5P2"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB5P2}))

                    Case "R6P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB6P1, dek.RUB6P2, dek.RUB6P3, dek.RUB6P4, dek.RUB6P5}))

                    Case "R12P1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB12P1, dek.RUB12P2}))
                    Case "R12P3"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB12P3}))

                    Case "R12P4"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUB12P4}))

                    Case "RAP1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUBAP1}))
                    Case "RAP2"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUBAP2}))
                    Case "RCP1"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.RUBCP1}))
                    Case "BrojDokumenta"
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {dek.BrojDokumenta}))
                    Case "KontrolniBroj"
                        ' Added only for status 3 or 13, so other documents have no KontrolniBroj
                        ' field at all; GenerisiKontrolniBroj checks the same statuses again on
                        ' freshly loaded data.
                        If (dek.EPDStatus = 3 Or dek.EPDStatus = 13) Then
                            dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {GenerisiKontrolniBroj(dek.BrojDokumenta)}))
                        End If
                    Case "PIB"

                        ' Every document gets the same PIB from the shared settings, not a value
                        ' from the declaration.
                        dokmentZaStampu.PoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {_Shared.OsnovnaPodesavanja.PIBPreduzeca}))

                End Select
            Next

            'naimnovanja....
            dokmentZaStampu.ListePodataka = New List(Of PoljaZaStampuCollection)
            Dim listaPoljaZaStampu As New PoljaZaStampuCollection()
            Dim SamoPrvaStranica As Boolean = True

            For Each Nai As clsSazetaNaimenovanje In dek.Naimenovanja
                ' Adds this item's rows to the running Y: with redBrojNaimenovanja 0 and
                ' BrojRedova 2 it adds 0 + 44. Each matched goods field below resets the
                ' value to its layout Y, so the sum starts from the Y of the last matched field.
                pozicijaYNaimenovanja = pozicijaYNaimenovanja + redBrojNaimenovanja * 22 + Nai.BrojRedova * 22

                ' Once the running Y passes 920, the current list is closed as one page and a
                ' fresh one begins with the row offset at zero. The item that crossed the limit is
                ' placed at the top of the new list.
                If pozicijaYNaimenovanja > 920 Then
                    pozicijaYNaimenovanja = 0
                    redBrojNaimenovanja = 0
                    dokmentZaStampu.ListePodataka.Add(listaPoljaZaStampu)
                    listaPoljaZaStampu = New PoljaZaStampuCollection()
                End If

                ' Item fields are shifted down by redBrojNaimenovanja rows: at offset 3, a row
                ' with Y 500 prints at 500 + 3*22 - 4 = 562.
                For Each rub As DSRubrikeStampa.RubrikeStampaRow In _objDSRubrikeStampa.RubrikeStampa

                    Select Case rub.Oznaka
                        Case "R7P1"
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RedniBroj.ToString}, redBrojNaimenovanja))
                            pozicijaYNaimenovanja = rub.PozicijaY
                        Case "R8P1"
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUB8P1, Nai.RUB8P2}, redBrojNaimenovanja))
                            pozicijaYNaimenovanja = rub.PozicijaY

                        Case "R9P1"
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUB9P1 & "/" & Nai.RUB9P2}, redBrojNaimenovanja))
                            pozicijaYNaimenovanja = rub.PozicijaY

                        Case "R9P3"
                            ' Gives the field an explicit height of (BrojRedova + 1) * 18, so an
                            ' item with BrojRedova 2 gets 54 units for its wrapped text.
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUB9P3}, redBrojNaimenovanja, (Nai.BrojRedova + 1) * 18))
                            pozicijaYNaimenovanja = rub.PozicijaY

                        Case "R10P1"
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUB10P1.ToString("n")}, redBrojNaimenovanja))
                            pozicijaYNaimenovanja = rub.PozicijaY

                        Case "R11P1"

                            ' When the first four parts are all blank, an empty field is still
                            ' added at offset 0 instead of the slash-joined text.
                            If (Nai.RUB11P1 & Nai.RUB11P2 & Nai.RUB11P3 & Nai.RUB11P4).Trim() <> "" Then
                                listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUB11P1 & "/" & Nai.RUB11P2 & "/" & Nai.RUB11P3 & "/" & Nai.RUB11P4 & "/" & Nai.RUB11P5}, redBrojNaimenovanja))
                            Else
                                listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {""}, 0))
                            End If

                            pozicijaYNaimenovanja = rub.PozicijaY

                        Case "RBP1"
                            listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.RUBBP1}, redBrojNaimenovanja, (Nai.BrojRedova + 1) * 18))
                            pozicijaYNaimenovanja = rub.PozicijaY
                        Case "MRN"
                            ' A blank MRN adds no field, but the running Y is still reset to this
                            ' row's Y.
                            If (Nai.MRN.Trim() <> "") Then
                                listaPoljaZaStampu.Add(KreirajPoljeZaStampu(rub, New String() {Nai.MRN & "/" & Nai.RUB11P5}, redBrojNaimenovanja))
                            End If
                            pozicijaYNaimenovanja = rub.PozicijaY
                    End Select
                Next
                ' Moves the next item down by this item's rows plus one; BrojRedova 2 advances the
                ' offset by 3 rows, which is 66 units.
                redBrojNaimenovanja += Nai.BrojRedova + 1
            Next
            ' The last, partly filled list is always added, so a declaration with no goods items
            ' still gets one empty list.
            dokmentZaStampu.ListePodataka.Add(listaPoljaZaStampu)
            listaDokumenataZaStampu.Add(dokmentZaStampu)

        Next


        Return listaDokumenataZaStampu
    End Function
    ''' <summary>
    ''' Empty values give empty text, one value is used as is, and more are joined. Y is the row's Y
    ''' plus brojStampanihRedova * 22 - 4, so header fields at offset 0 are lifted 4 units (Y 100
    ''' prints at 96). Height is set only when visina is above zero.
    ''' </summary>
    Private Function KreirajPoljeZaStampu(ByVal podesavanje As DSRubrikeStampa.RubrikeStampaRow, ByVal vrednosti As String(), Optional ByVal brojStampanihRedova As Integer = 0, Optional ByVal visina As Integer = 0) As clsPoljeZaStampu

        Dim polje As clsPoljeZaStampu

        Dim tekstZaStampu = ""
        If vrednosti.Length = 1 Then
            tekstZaStampu = vrednosti(0) 'value
        ElseIf vrednosti.Length > 1 Then
            tekstZaStampu = SpojVezanaPolja(podesavanje.ZnakSpajanje, vrednosti)
        End If

        polje = New clsPoljeZaStampu(podesavanje.Oznaka, tekstZaStampu)
        polje.PozicijaX = podesavanje.PozicijaX
        polje.PozicijaY = podesavanje.PozicijaY + (brojStampanihRedova * 22 - 4)
        polje.Sirina = podesavanje.Sirina


        If visina > 0 Then
            polje.Visina = visina
        End If
        polje.NazivFonta = podesavanje.NazivFonta
        polje.VelicinaFonta = podesavanje.VelicinaFonta
        polje.UravnanjeFonta = podesavanje.Uravnanje
        polje.StilFonta = podesavanje.StilFonta
        polje.StampaSe = True

        Return polje
    End Function
    ''' <summary>
    ''' Appends each value followed by the separator, then strips one trailing separator. Codes "13"
    ''' and "13/" become a line break, or a line break followed by a slash; any other text is used
    ''' literally. For example, {"A","B"} with "13/" gives "A", a new line, then "/B". Empty values
    ''' are kept, so {"A",""} with "," gives "A,".
    ''' </summary>
    Private Function SpojVezanaPolja(ByVal Znak As String, ByVal vrednosti As String()) As String
        Dim Rezultat As String = ""

        Select Case Znak
            Case "13"
                Znak = ControlChars.NewLine
            Case "13/"
                Znak = ControlChars.NewLine & ("/")

        End Select

        For Each item As String In vrednosti
            Rezultat += item & Znak
        Next


        ' With an empty separator nothing was appended, so nothing needs removing.
        If Rezultat.EndsWith(Znak) And Rezultat.Length > 0 And Znak <> "" Then
            Rezultat = Rezultat.Remove(Rezultat.Length - Znak.Length, Znak.Length)
        End If
        Return Rezultat
    End Function
    ''' <summary>
    ''' Reloads the summary declaration by its document number and returns an empty string unless
    ''' the first loaded row has status 3 or 13. It expects at least one row to come back.
    ''' </summary>
    Private Function GenerisiKontrolniBroj(ByVal broj As String) As String

        Dim objclsEPDUser As New clsEPDUser
        Dim objclsEPDUtil As New clsEPDUtil
        Dim objDsSD As DSSazetaEPD
        Dim KontrolniBroj As String = ""
        Dim objJALVOLIABox As New JALVOLIABox
        Dim JALVOLIASignet As String = ""
        objDsSD = objclsEPDUser.UcitajSazetuZaEPD(broj)

        If objDsSD.SazetaDeklaracija(0).EPDStatus <> 3 And objDsSD.SazetaDeklaracija(0).EPDStatus <> 13 Then
            Return ""
        End If

        ' The transform receives the company name and address concatenated into one string, plus
        ' the PIB; its result must be XML text for the next step.
        KontrolniBroj = objclsEPDUtil.TransformisiSazetu(objDsSD, "", _Shared.OsnovnaPodesavanja.NazivPreduzeca & _Shared.OsnovnaPodesavanja.AdresaPreduzeca, _Shared.OsnovnaPodesavanja.PIBPreduzeca)

        Dim doc As Xml.XmlDocument = New Xml.XmlDocument
        ' LoadXml throws if the transform result is not well-formed XML, and that exception
        ' propagates out of MapirajPolja.
        doc.LoadXml(KontrolniBroj)


        ' The string returned for this document number replaces the full XML, and only that
        ' string, with the number, is passed to the signature call.
        KontrolniBroj = _Shared.NadjiDeklaraciju(doc, broj)
        JALVOLIASignet = JALVOLIABox.GetJALVOLIASignetUponString(KontrolniBroj, broj)
        objJALVOLIABox = Nothing


        Return JALVOLIASignet

    End Function
    Private Sub KreirajListuMapiranja()

    End Sub


End Class
