' Runs whenever focus leaves one of the declaration's text boxes. It first keeps each code/name
' pair of lookup fields in step, then runs follow-up work for specific fields: copying values
' between mirrored fields, filling in a company's name and address, fetching an exchange rate, or
' re-checking totals. Helper routines change the number of items, flag package-count and gross/net
' mass mismatches on the main sheet and the three continuation-sheet slots, and fill preference
' and quota fields for each item. The helpers read and write the shared _JCI declaration and the
' _AktivniBis sheet index, so both must be set before any field loses focus.
Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Documents

Partial Public Class frmJCI
    Inherits Form

    ''' <summary>
    ''' One handler serves every listed box. Each box's Tag must hold a clsPoljeOpis; if the Tag is
    ''' Nothing, reading Polje.TipSifarnika below throws a NullReferenceException.
    ''' </summary>
    Private Sub JCI_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles R1P1.Leave, R1P2.Leave, R1P3.Leave, R1P4.Leave, R2P1.Leave, R2P2.Leave, R2P3.Leave, R2P4.Leave, R2P5.Leave, R3P1.Leave, R3P2.Leave, R4P1.Leave, R5P1.Leave, R6P1.Leave, R7P1.Leave, R7P2.Leave, R8P1.Leave, R8P2.Leave, R8P3.Leave, R8P4.Leave, R8P5.Leave, R9P1.Leave, R9P2.Leave, R9P3.Leave, R10P1.Leave, R10P2.Leave, R11P1.Leave, R12P1.Leave, R13P1.Leave, R14P1.Leave, R14P2.Leave, R14P3.Leave, R14P4_1.Leave, R14P4_2.Leave, R14PP.Leave, R15P1.Leave, R15P2.Leave, R15P3.Leave, R16P1.Leave, R16P2.Leave, R17P1.Leave, R17P2.Leave, R17P3.Leave, R18P1.Leave, R18P2.Leave, R18P3.Leave, R19P1.Leave, R20P1.Leave, R20P2.Leave, R20P3.Leave, R21P1.Leave, R21P2.Leave, R21P3.Leave, R22P1.Leave, R22P2.Leave, R23P1.Leave, R24P1.Leave, R24P2.Leave, R25P1.Leave, R26P1.Leave, R27P1.Leave, R28P1.Leave, R28P2.Leave, R29P1.Leave, R30P1.Leave, R31P1.Leave, R31P2.Leave, R31P3.Leave, R31P4.Leave, R32P1.Leave, R33P1.Leave, R33P2.Leave, R33P3.Leave, R33P4I.Leave, R33P5I.Leave, R33P4II.Leave, R33P5II.Leave, R34P1.Leave, R34P2.Leave, R35P1.Leave, R36P1.Leave, R37P1.Leave, R37P2.Leave, R37P3.Leave, R38P1.Leave, R39P1.Leave, R39P2.Leave, R40P1.Leave, R40P2.Leave, R40P3.Leave, R40P4.Leave, R40P5.Leave, R41P1.Leave, R42P1.Leave, R43P1.Leave, R44P1.Leave, R45P1.Leave, R46P1.Leave, R47P1.Leave, R47P2.Leave, R47P3.Leave, R47P4.Leave, R47P5.Leave, R47P6.Leave, R47P7.Leave, R47P8.Leave, R47P9.Leave, R47P10.Leave, R47P11.Leave, R47P12.Leave, R47P13.Leave, R47P14.Leave, R47P15.Leave, R47P16.Leave, R47P17.Leave, R47P18.Leave, R47P19.Leave, R47P20.Leave, R47P21.Leave, R47P22.Leave, R47P23.Leave, R47P24.Leave, R47P25.Leave, R47P26.Leave, R47P27.Leave, R47P28.Leave, R47P29.Leave, R47P30.Leave, R47P31.Leave, R47P32.Leave, R47P33.Leave, R47P34.Leave, R47P35.Leave, R47P36.Leave, R47P37.Leave, R47P38.Leave, R47P39.Leave, R47P40.Leave, R47P41.Leave, R47P42.Leave, R47P43.Leave, R47P44.Leave, R47P45.Leave, R47P46.Leave, R48P1.Leave, R48P2.Leave, R48P3.Leave, R48P4.Leave, R48P5.Leave, R49P1.Leave, R49P2.Leave, R49P3.Leave, R49P4.Leave, R50P1.Leave, R50P2.Leave, R50P3.Leave, R50P4.Leave, R50P5.Leave, R50P6.Leave, R51P1.Leave, R51P2.Leave, R51P3.Leave, R51P4.Leave, R51P5.Leave, R51P6.Leave, R52P1.Leave, R52P2.Leave, R52P3.Leave, R52P4.Leave, R53P1.Leave, R54P1.Leave, R54P2.Leave, R54P3.Leave, R54P4.Leave, R54P5.Leave, R54P6.Leave, RAP1.Leave, RAP2.Leave, RAP3.Leave, RBP1.Leave, RCP1.Leave, RCP2.Leave, RCP3.Leave, RDP1.Leave, RDP2.Leave, RDP3.Leave, RDP4.Leave, MRN.Leave 'TEXTBOXEVI

        Dim Polje As clsPoljeOpis = CType(CType(sender, TextBoxEx).Tag, clsPoljeOpis)
        Dim Naziv As String = ""

        ' Only boxes backed by a lookup table with non-blank text are synced. Both operands of And
        ' are always evaluated.
        If Polje.TipSifarnika <> Sifarnik.Nema And CType(sender, TextBoxEx).Text.Trim() <> "" Then
            ' When the box is the code half of a pair, the name is looked up and written into the
            ' control on pnlJCI whose name matches Polje.Naziv. If no such control is on the
            ' panel, nothing is written.
            If Polje.Sifra = CType(sender, TextBoxEx).Name Then
                For Each ctrl As Control In pnlJCI.Controls
                    If ctrl.Name = Polje.Naziv Then
                        Naziv = SharedModule._Shared.Sifarnici.VratiNazivZaSifru(CType(sender, TextBoxEx).Text, Polje.TipSifarnika)
                        ctrl.Text = Naziv
                    End If
                Next

            ElseIf Polje.Naziv = CType(sender, TextBoxEx).Name Then
                ' When the box is the name half, its text is treated as a code. If the lookup
                ' returns a name, the typed code moves into the code box and this box shows the
                ' name. A blank lookup result leaves both boxes as they were.
                For Each ctrl As Control In pnlJCI.Controls
                    If ctrl.Name = Polje.Sifra Then

                        Naziv = SharedModule._Shared.Sifarnici.VratiNazivZaSifru(CType(sender, TextBoxEx).Text, Polje.TipSifarnika)
                        If Naziv.Trim <> "" Then
                            ctrl.Text = CType(sender, TextBoxEx).Text.Trim
                            CType(sender, TextBoxEx).Text = Naziv
                        End If

                    End If
                Next
            End If
        End If

        ' sender is an Object, so sender.Name is late-bound. The per-field work runs after the
        ' pair sync, so it sees name boxes already filled.
        Select Case sender.Name

            Case R5P1.Name
                ObradiBrojNaimenovanja()


            Case R2P1.Name
                ' Name and address are filled from the code before the company check runs. A
                ' DataValidationException only shows a warning and does not stop focus from
                ' moving; other exceptions propagate.
                PopuniNazivAdresuKomintenta(R2P1.Text.Trim, R2P2, R2P3)
                Try
                    ProveriCrnuListu(R2P1.Text.Trim, R2P2.Text.Trim)
                Catch ex As DataValidationException
                    MessageBox.Show(ex.Message, "Provera firme", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try

            Case R6P1.Name
                ' With exactly one item these two package fields are kept equal. With several
                ' items each is edited on its own and only the sum check runs.
                If _JCI.Naimenovanja.Count = 1 Then
                    R31P1.Text = R6P1.Text
                End If
                ProveriBrojKoleta()

            Case R8P1.Name
                PopuniNazivAdresuKomintenta(R8P1.Text.Trim, R8P2, R8P3)
                Try
                    ProveriCrnuListu(R8P1.Text.Trim, R8P2.Text.Trim)
                Catch ex As DataValidationException
                    MessageBox.Show(ex.Message, "Provera firme", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try


            Case R14P1.Name
                PopuniNazivAdresuKomintenta(R14P1.Text.Trim, R14P2, R14P3)
                Try
                    ProveriCrnuListu(R14P1.Text.Trim, R14P2.Text.Trim)
                Catch ex As DataValidationException
                    MessageBox.Show(ex.Message, "Provera firme", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try


            Case R16P1.Name
                ' A change of country re-derives preference data for every item without
                ' overwriting values already entered.
                ProveriPovlasticuZaEURSvaNaimenovanja(False)


            Case R18P1.Name
                ' Spaces and dashes are stripped, e.g. "AB 12-34" becomes "AB1234".
                R18P1.Text = R18P1.Text.Replace(" ", "").Replace("-", "")


            Case R18P2.Name
                R18P2.Text = R18P2.Text.Replace(" ", "").Replace("-", "")


            Case R19P1.Name
                ' Blank becomes "0" and anything above 1 is clamped, e.g. "5" becomes "1".
                ' Non-numeric text makes CInt throw.
                If R19P1.Text.Trim = "" Then
                    R19P1.Text = "0"
                End If

                If CInt(R19P1.Text.Trim) > 1 Then
                    R19P1.Text = "1"
                End If


            Case R22P1.Name
                ' A rate is fetched when the field is empty or the currency was flagged as
                ' changed, but never when the field is locked. The flag is cleared only after a
                ' non-zero rate, so a failed lookup is retried the next time focus leaves the
                ' field.
                If (R23P1.Text.Trim = "" Or _ValutaPromenjena) And Not R23P1.Blokirano Then 'ako je blokirano ne diramo kurs
                    Dim objKursnaRabota As New clsKursnaListaUser
                    Dim kurs As Decimal = objKursnaRabota.UcitajKursZaValutu(R22P1.Text.Trim)
                    If kurs <> 0 Then
                        R23P1.Text = kurs
                        _ValutaPromenjena = False
                    End If

                End If

            Case R22P2.Name
                ' Mirrored into R42P1 only when there is a single item and the value is non-blank.
                If _JCI.Naimenovanja.Count = 1 And R22P2.Text.Trim <> "" Then
                    R42P1.Text = R22P2.Text
                End If

            Case R31P1.Name
                If _JCI.Naimenovanja.Count = 1 Then
                    R6P1.Text = R31P1.Text
                End If
                ProveriBrojKoleta()


            Case R33P3.Name
                ' R41P1 is derived from R38P1 according to the unit. KG copies the value; TN
                ' divides by 1000, e.g. 2500 becomes 2.5. For any other unit R41P1 is left
                ' untouched.
                If R33P3.Text.Trim.ToUpper = "KG" Then
                    R41P1.Text = R38P1.Text
                ElseIf R33P3.Text.Trim.ToUpper = "TN" Then
                    R41P1.Text = If(R38P1.Text.Trim = "", "", (CDbl(R38P1.Text) / 1000).ToString())
                End If

            Case R34P1.Name, R36P1.Name
                ' These fields sit on the main sheet, which shows the first item, so only
                ' Naimenovanja(0) is re-checked.
                ProveriPovlasticuZaEUR(JCI.Naimenovanja(0))
                ProveriEURSpecifikacija(JCI.Naimenovanja(0))


            Case R35P1.Name
                ProveriBrutoMasu()


            Case R38P1.Name
                ' Same unit conversion as in the R33P3 case, followed by the gross/net check.
                If R33P3.Text.Trim.ToUpper = "KG" Then
                    R41P1.Text = R38P1.Text
                ElseIf R33P3.Text.Trim.ToUpper = "TN" Then
                    R41P1.Text = If(R38P1.Text.Trim = "", "", (CDbl(R38P1.Text) / 1000).ToString())
                End If
                ProveriBrutoMasu()

            Case R37P1.Name
                ' Only procedure codes below 100 are handled here. A blank field is refilled with
                ' the current code. A different value is applied through PromeniPostupak, and any
                ' exception from it puts the old code back.
                If R37P1.Text.Trim = "" And _JCI.Postupak < 100 Then
                    R37P1.Text = _JCI.Postupak
                ElseIf _JCI.Postupak < 100 AndAlso CDbl(R37P1.Text) <> _JCI.Postupak Then
                    Try
                        PromeniPostupak(CInt(R37P1.Text))
                    Catch ex As Exception
                        R37P1.Text = _JCI.Postupak
                    End Try

                End If

            Case R37P2.Name
                ' This value is shared by the whole declaration, so it is pushed into every item.
                For Each naima As clsNaimenovanje In _JCI.Naimenovanja
                    naima.RUB37P1II = R37P2.Text
                Next


            Case R43P1.Name
                For Each naima As clsNaimenovanje In _JCI.Naimenovanja
                    ' Blank is stored as 0, otherwise the trimmed text is stored. IIf evaluates
                    ' both branches before choosing.
                    naima.RUB43P1 = IIf(R43P1.Text.Trim = "", 0, R43P1.Text.Trim)
                Next


            Case R48P1.Name, R48P2.Name, R48P3.Name, R48P4.Name, R48P5.Name

                ' If any of R48P1 to R48P5 has text, R47P5 is set to "W". If all are blank, R47P5
                ' is cleared only when it holds "W", so other values the user typed are kept.
                If (R48P1.Text & R48P2.Text & R48P3.Text & R48P4.Text & R48P5.Text).Trim <> "" Then
                    R47P5.Text = "W"
                ElseIf (R48P1.Text & R48P2.Text & R48P3.Text & R48P4.Text & R48P5.Text).Trim = "" And R47P5.Text.ToUpper = "W" Then
                    R47P5.Text = ""
                End If


            Case R50P1.Name
                PopuniNazivAdresuKomintenta(R50P1.Text.Trim, R50P2, R50P3)

            Case RCP2.Name
                ' RCP2 is copied to R53P1 only for Carinjenje and Tranzit jobs.
                If _JCI.Posao = ePosao.Carinjenje Or _JCI.Posao = ePosao.Tranzit Then
                    R53P1.Text = RCP2.Text
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Reconciles the item count typed in R5P1 with the declaration's items. Items are added or
    ''' removed at the end, and then the form and navigation are refreshed.
    ''' </summary>
    Private Sub ObradiBrojNaimenovanja()
        If R5P1.Text.Trim = "" Then
            ' Blank shows the current count padded by "###000", e.g. 7 becomes "007".
            R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
        Else
            If CInt(R5P1.Text) > JCI.Naimenovanja.Count Then
                Dim br As Integer = CInt(R5P1.Text) - JCI.Naimenovanja.Count
                Dim ukupno As Integer

                For i As Integer = 1 To br
                    DodajNaimenovanje()
                    If ukupno = _JCI.Naimenovanja.Count Then
                        Exit Sub
                    End If

                Next


            ElseIf CInt(R5P1.Text) < JCI.Naimenovanja.Count Then
                ' The declaration must keep at least one item, so a target below 1 is refused and
                ' the real count is restored.
                If CInt(R5P1.Text) < 1 Then
                    MessageBox.Show("Ne možete obrisati sva naimenovanja!" & vbNewLine & "Deklaracija mora imati najmanje jedno naimenovanje.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
                    Exit Sub
                End If

                ' With 5 items and "3" typed, the user is asked to confirm deleting the last 2.
                ' Answering No restores "005".
                If MessageBox.Show("Da li ste sigurni da želite da obrišete poslednja " & (JCI.Naimenovanja.Count - CInt(R5P1.Text)).ToString() & " naimenovanja?", "Pitanje", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
                    Exit Sub
                End If

                ' The loop bound is evaluated once before the loop, so ObrisiNaimenovanje is
                ' called exactly count minus target times, even though the count shrinks along the
                ' way.
                For i As Integer = 1 To JCI.Naimenovanja.Count - CInt(R5P1.Text)
                    ObrisiNaimenovanje()
                Next

            End If
            ' Normalises the typed value, e.g. "3" becomes "003".
            R5P1.Text = CInt(R5P1.Text).ToString("###000")

            PopuniPoljaObrasciJCI()
            PodesiDugmadZaNavigaciju()
            ' Both indices are zero-based internally, so one is added to each for the "x od y"
            ' display.
            txtBrojBIS.Text = (_AktivniBis + 1).ToString() & " od " & (UkupanBrojBIS() + 1).ToString()
        End If
    End Sub

    ''' <summary>
    ''' Compares the sum of per-item package counts with the declared total. The main-sheet field
    ''' and all three continuation-sheet slots are flagged or cleared together.
    ''' </summary>
    Private Sub ProveriBrojKoleta()
        If Not (_JCI.SumaBrojKoleta() = _JCI.RUB6P1) Then
            R6P1.Greska = True
            R31P1.Greska = True
            R131P1.Greska = True
            R231P1.Greska = True
            R331P1.Greska = True
        Else
            R6P1.Greska = False
            R31P1.Greska = False
            R131P1.Greska = False
            R231P1.Greska = False
            R331P1.Greska = False
        End If
    End Sub

    Private Sub ProveriBrutoMasu()
        ' Gross mass below net mass flags the mass fields on the main sheet and on all three
        ' continuation-sheet slots together; otherwise all flags are cleared.
        If _JCI.SumaBrutoMasa() < _JCI.SumaNetoMasa() Then
            R35P1.Greska = True
            R38P1.Greska = True
            R135P1.Greska = True
            R138P1.Greska = True
            R235P1.Greska = True
            R238P1.Greska = True
            R335P1.Greska = True
            R338P1.Greska = True
        Else
            R35P1.Greska = False
            R38P1.Greska = False
            R135P1.Greska = False
            R138P1.Greska = False
            R235P1.Greska = False
            R238P1.Greska = False
            R335P1.Greska = False
            R338P1.Greska = False
        End If
    End Sub

    ''' <summary>
    ''' Runs only for Carinjenje jobs whose procedure is marked as needing a preference, and only
    ''' when ProveriEURRUB44 finds a qualifying attached document. The country comes from RUB16P1,
    ''' falling back to the item's RUB34P1.
    ''' </summary>
    Private Sub ProveriPovlasticuZaEUR(naim As clsNaimenovanje, Optional ByVal forsirajIzmenu As Boolean = False)
        If _JCI.Posao = ePosao.Carinjenje AndAlso SharedModule._Shared.Sifarnici.PostupakPopunjavaPovlasticu(_JCI.Postupak) Then
            If Not ProveriEURRUB44(naim) Then Exit Sub

            Dim zemlja As String = _JCI.RUB16P1
            If String.IsNullOrEmpty(zemlja.Trim) Then zemlja = naim.RUB34P1

            Dim povlastica As String = ""
            Dim rb As String = ""

            ' The preference lookup is the same in both branches. For EU countries the quota
            ' number is looked up under "EU" instead of the country.
            If SharedModule._Shared.Sifarnici.ProveriZemljuEU(zemlja) Then
                povlastica = SharedModule._Shared.Sifarnici.VratiPovlasticuZaTB(naim.RUB33P1 + naim.RUB33P2, zemlja)
                rb = SharedModule._Shared.Sifarnici.RBZaKvotu(naim.RUB33P1 + naim.RUB33P2, "EU")
            Else
                povlastica = SharedModule._Shared.Sifarnici.VratiPovlasticuZaTB(naim.RUB33P1 + naim.RUB33P2, zemlja)
                rb = SharedModule._Shared.Sifarnici.RBZaKvotu(naim.RUB33P1 + naim.RUB33P2, zemlja)
            End If


            ' Existing values are kept unless forsirajIzmenu is True.
            If naim.RUB36P1.Trim = "" Or forsirajIzmenu Then naim.RUB36P1 = povlastica
            If naim.RUB39P1.Trim = "" Or forsirajIzmenu Then naim.RUB39P1 = rb

            ' Item 1 on sheet 0 is shown on the main sheet. Otherwise sheet n shows three items
            ' starting at 1 + (n-1)*3 + 1, e.g. sheet 2 shows items 5, 6 and 7 in the R136, R236
            ' and R336 slots. Items not on the visible sheet are updated in data only.
            If _AktivniBis = 0 And naim.RedniBroj = 1 Then
                R36P1.Text = naim.RUB36P1
                R39P1.Text = naim.RUB39P1
            Else
                Dim start As Integer = 1 + ((_AktivniBis - 1) * 3) + 1

                If naim.RedniBroj = start Then
                    R136P1.Text = naim.RUB36P1
                    R139P1.Text = naim.RUB39P1
                End If

                If naim.RedniBroj = start + 1 Then
                    R236P1.Text = naim.RUB36P1
                    R239P1.Text = naim.RUB39P1
                End If

                If naim.RedniBroj = start + 2 Then
                    R336P1.Text = naim.RUB36P1
                    R339P1.Text = naim.RUB39P1
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Re-derives preference and specification data for every item; forsirajIzmenu decides whether
    ''' filled values are overwritten.
    ''' </summary>
    Public Sub ProveriPovlasticuZaEURSvaNaimenovanja(ByVal forsirajIzmenu As Boolean)
        For Each naimenovanje As clsNaimenovanje In _JCI.Naimenovanja
            ProveriPovlasticuZaEUR(naimenovanje, forsirajIzmenu)
            ProveriEURSpecifikacija(naimenovanje)
        Next
    End Sub

    ''' <summary>
    ''' Returns True when the first item has one of the codes U01, U03, U04, U15 or U17 marked
    ''' Zbirni "S", or when the given item has one of those codes whatever its Zbirni value. For
    ''' example, a first item carrying U03 with "S" makes the result True for every item.
    ''' </summary>
    Private Function ProveriEURRUB44(naim As clsNaimenovanje) As Boolean

        Dim prekocarinjenje As Boolean = False
        For Each isprava As clsPrilozeneIsprave In JCI.Naimenovanja(0).PrilozeneIsprave
            If (isprava.Sifra = "U01" Or isprava.Sifra = "U04" Or isprava.Sifra = "U03" Or isprava.Sifra = "U15" Or isprava.Sifra = "U17") And isprava.Zbirni = "S" Then
                prekocarinjenje = True
                Exit For
            End If
        Next

        For Each isprava As clsPrilozeneIsprave In naim.PrilozeneIsprave
            If isprava.Sifra = "U01" Or isprava.Sifra = "U04" Or isprava.Sifra = "U03" Or isprava.Sifra = "U15" Or isprava.Sifra = "U17" Then
                prekocarinjenje = True
                Exit For
            End If
        Next
        Return prekocarinjenje

    End Function

End Class 'frmJCI
