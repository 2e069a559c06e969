' Opens modal dialogs from a partial form and writes their results back into the form's text
' fields and into the declaration object _JCI. PrikaziCarinskuTarifu fills a tariff dialog with an
' item's code. On OK it copies rates onto the item, appends document codes from a lookup to the
' item's PrilozeneIsprave, and fills the field block chosen by the item's RedniBroj.
' PrikaziPregledNaimenovanja shows an item overview and then redraws the active page. The two
' PrikaziSifarnik methods show a code-list picker and copy the chosen Sifra and Naziv into
' controls on pnlJCI or pnlBIS. Each dialog is created per call and disposed before returning.
Imports Logistic
Imports Logistic.Shared
Imports Logistic.Enums
Imports Logistic.Controls
Imports Logistic.Documents
Imports Logistic.Biznis

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the tariff dialog for one item. Only when the user confirms does it update the item
    ''' and one visible block of fields, so cancelling changes nothing on the item or the form.
    ''' </summary>
    Private Sub PrikaziCarinskuTarifu(ByVal Naimenovanje As clsNaimenovanje)
        Dim ovlascenaCena() As String
        Dim postojiOC As Boolean
        Dim objPrilozeneIsprave As clsPrilozeneIsprave
        Dim frmTarifa As New frmCarinskaTarifa
        frmTarifa.Posao = _JCI.Posao

        ' Dest is read from the header before the dialog opens and is used as the country argument
        ' for the preference and quota lookups. If it is empty, each branch below falls back to
        ' the item's own RUB34P1.
        Dim Dest As String = _JCI.RUB16P1.ToUpper

        Dim StrTarifa As String
        ' The two code parts are joined and trimmed. Codes longer than 10 characters that end in
        ' "00" are cut to their first 10 characters: "12345678" + "0000" gives "123456780000",
        ' which becomes "1234567800". A 10-character code ending in "00" is kept whole.
        StrTarifa = Naimenovanje.RUB33P1.Trim + Naimenovanje.RUB33P2.Trim
        If StrTarifa.EndsWith("00") AndAlso StrTarifa.Length > 10 Then
            StrTarifa = StrTarifa.Substring(0, 10)
        End If
        ' The prefill happens only when there is a code. SelectAll lets typing replace the
        ' suggested code instead of appending to it.
        If Not String.IsNullOrEmpty(StrTarifa) Then
            frmTarifa.txtTarifniBroj.Text = StrTarifa
            frmTarifa.txtTarifniBroj.SelectAll()
        End If
        ' Every change below runs only on OK. The dialog is disposed after either result.
        If frmTarifa.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Naimenovanje.StopaCarine = frmTarifa.StopaCarine
            Naimenovanje.SifraAkciza = frmTarifa.SifraAkciza
            ' The lookup is keyed by the code the user confirmed in the dialog, not by the
            ' prefilled one. It returns a comma-separated list of document codes, which may be
            ' blank.
            Dim strIsprave As String = _Shared.Sifarnici.IspraveZaTB(frmTarifa.R33P1 + frmTarifa.R33P2, JCI.Posao)
            If strIsprave.Trim <> "" Then
                ovlascenaCena = strIsprave.Split(","c)

            End If
            If ovlascenaCena IsNot Nothing Then
                If ovlascenaCena.Length > 0 Then
                    For Each isprava As String In ovlascenaCena
                        ' A "(*)" marker is stripped from each entry, and only entries that are
                        ' exactly three characters after trimming are used. For example " X12(*)"
                        ' becomes "X12", while longer or shorter entries are ignored.
                        isprava = isprava.Replace("(*)", "")
                        If isprava.Trim().Length = 3 Then
                            postojiOC = False
                            ' This is a duplicate check by Sifra, so a code already attached to
                            ' the item is not added a second time when the dialog is reopened.
                            For Each objPrilozeneIsprave In Naimenovanje.PrilozeneIsprave
                                If objPrilozeneIsprave.Sifra = isprava.Trim Then postojiOC = True : Exit For
                            Next
                            If Not postojiOC Then
                                objPrilozeneIsprave = New clsPrilozeneIsprave
                                objPrilozeneIsprave.Sifra = isprava.Trim
                                objPrilozeneIsprave.BrojDeklaracije = JCI.BrojDokumenta
                                objPrilozeneIsprave.NaimRBr = Naimenovanje.RedniBroj
                                ' The new entry is numbered one past the current count. The
                                ' numbering therefore continues 1..n only as long as the existing
                                ' entries already run 1..n.
                                objPrilozeneIsprave.RedniBroj = Naimenovanje.PrilozeneIsprave.Count + 1
                                Naimenovanje.PrilozeneIsprave.Add(objPrilozeneIsprave)
                            End If
                        End If
                    Next
                End If
            End If

            ' The item number picks the field block. Item 1 fills the main R3x fields. Later items
            ' cycle through three blocks by (RedniBroj - 1) Mod 3: item 2 gives 1 and the R1
            ' block, item 3 gives 2 and the R2 block, item 4 gives 0 and the R3 block, and item 5
            ' gives 1 and the R1 block again.
            Select Case Naimenovanje.RedniBroj - 1
                Case 0
                    R31P3.Text = frmTarifa.R31P3
                    R33P1.Text = frmTarifa.R33P1
                    R33P2.Text = frmTarifa.R33P2
                    R33P3.Text = frmTarifa.R33P3
                    ' The dialog's R33P4 goes into the first sub-field, and the second sub-field
                    ' is cleared so no value from an earlier code remains.
                    R33P4I.Text = frmTarifa.R33P4
                    R33P4II.Text = ""
                    ' When Posao is Izmena, R33P5I keeps its current value instead of taking the
                    ' dialog's.
                    If Not _JCI.Posao = ePosao.Izmena Then
                        R33P5I.Text = frmTarifa.R33P5I
                    End If
                    R33P5II.Text = ""

                    ' R44P1 is rebuilt after the new documents are appended above, so the field
                    ' includes them.
                    R44P1.Text = PopuniPoljePrilozeneIsprave(Naimenovanje.RedniBroj)

                    ' If this field has focus, the caret moves to the end of the new text.
                    If R31P3.Focused Then R31P3.Select(R31P3.Text.Length, 0)

                    If String.IsNullOrEmpty(Dest) Then
                        Dest = Naimenovanje.RUB34P1.ToUpper()
                    End If

                    ' The preference and quota fields are set only when Posao is Carinjenje. For
                    ' any other Posao they stay as they were.
                    If _JCI.Posao = ePosao.Carinjenje Then
                        ' The EU check, on either the item's RUB34P1 or the header's RUB16P1, wins
                        ' over the other groups. In that case the preference comes straight from
                        ' the dialog, and the quota lookup uses the literal "EU" instead of Dest.
                        If _Shared.Sifarnici.ProveriZemljuEU(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEU(_JCI.RUB16P1) Then
                            R36P1.Text = frmTarifa.PovlasticaEU
                            R39P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, "EU")
                        Else
                            ' Both EAEU groups use the preference-specific quota lookup. The final
                            ' Else uses the same preference lookup but takes its quota from
                            ' RBZaKvotu with Dest.
                            If _Shared.Sifarnici.ProveriZemljuEAEU1(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU1(_JCI.RUB16P1) Then
                                R36P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                R39P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                            ElseIf _Shared.Sifarnici.ProveriZemljuEAEU2(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU2(_JCI.RUB16P1) Then
                                R36P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                R39P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                            Else
                                R36P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                R39P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                            End If
                        End If
                    End If
                Case Else

                    ' Mod 3 maps every item after the first onto one of the three repeating blocks
                    ' below.
                    Select Case (Naimenovanje.RedniBroj - 1) Mod 3
                        Case 1
                            ' This block follows the same steps as item 1 but writes into the R1
                            ' fields.
                            R131P3.Text = frmTarifa.R31P3
                            R133P1.Text = frmTarifa.R33P1
                            R133P2.Text = frmTarifa.R33P2
                            R133P3.Text = frmTarifa.R33P3
                            R133P4I.Text = frmTarifa.R33P4
                            R133P4II.Text = ""
                            If Not _JCI.Posao = ePosao.Izmena Then
                                R133P5I.Text = frmTarifa.R33P5I
                            End If
                            R133P5II.Text = ""

                            R144P1.Text = PopuniPoljePrilozeneIsprave(Naimenovanje.RedniBroj)

                            If R131P3.Focused Then R131P3.Select(R131P3.Text.Length, 0)

                            ' Only one branch runs per call, so this fallback fills Dest at most
                            ' once.
                            If String.IsNullOrEmpty(Dest) Then
                                Dest = Naimenovanje.RUB34P1.ToUpper()
                            End If

                            ' Same rule as for item 1: this block's preference and quota are
                            ' filled only when Posao is Carinjenje.
                            If _JCI.Posao = ePosao.Carinjenje Then
                                If _Shared.Sifarnici.ProveriZemljuEU(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEU(_JCI.RUB16P1) Then
                                    R136P1.Text = frmTarifa.PovlasticaEU
                                    R139P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, "EU")
                                Else
                                    If _Shared.Sifarnici.ProveriZemljuEAEU1(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU1(_JCI.RUB16P1) Then
                                        R136P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R139P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    ElseIf _Shared.Sifarnici.ProveriZemljuEAEU2(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU2(_JCI.RUB16P1) Then
                                        R136P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R139P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    Else
                                        R136P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R139P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    End If

                                End If
                            End If
                        Case 2
                            ' This block follows the same steps as item 1 but writes into the R2
                            ' fields.
                            R231P3.Text = frmTarifa.R31P3
                            R233P1.Text = frmTarifa.R33P1
                            R233P2.Text = frmTarifa.R33P2
                            R233P3.Text = frmTarifa.R33P3
                            R233P4I.Text = frmTarifa.R33P4
                            R233P4II.Text = ""
                            If Not _JCI.Posao = ePosao.Izmena Then
                                R233P5I.Text = frmTarifa.R33P5I
                            End If
                            R233P5II.Text = ""

                            R244P1.Text = PopuniPoljePrilozeneIsprave(Naimenovanje.RedniBroj)

                            If R231P3.Focused Then R231P3.Select(R231P3.Text.Length, 0)

                            If String.IsNullOrEmpty(Dest) Then
                                Dest = Naimenovanje.RUB34P1.ToUpper()
                            End If

                            ' EU matches take priority here too, and the quota is looked up with
                            ' "EU".
                            If _JCI.Posao = ePosao.Carinjenje Then
                                If _Shared.Sifarnici.ProveriZemljuEU(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEU(_JCI.RUB16P1) Then
                                    R236P1.Text = frmTarifa.PovlasticaEU
                                    R239P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, "EU")
                                Else
                                    If _Shared.Sifarnici.ProveriZemljuEAEU1(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU1(_JCI.RUB16P1) Then
                                        R236P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R239P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    ElseIf _Shared.Sifarnici.ProveriZemljuEAEU2(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU2(_JCI.RUB16P1) Then
                                        R236P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R239P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    Else
                                        R236P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R239P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    End If
                                End If
                            End If
                        Case 0
                            ' This block serves items 4, 7, 10 and so on, where (RedniBroj - 1)
                            ' Mod 3 is 0. It writes into the R3 fields.
                            R331P3.Text = frmTarifa.R31P3
                            R333P1.Text = frmTarifa.R33P1
                            R333P2.Text = frmTarifa.R33P2
                            R333P3.Text = frmTarifa.R33P3
                            R333P4I.Text = frmTarifa.R33P4
                            R333P4II.Text = ""
                            If Not _JCI.Posao = ePosao.Izmena Then
                                R333P5I.Text = frmTarifa.R33P5I
                            End If
                            R333P5II.Text = ""

                            R344P1.Text = PopuniPoljePrilozeneIsprave(Naimenovanje.RedniBroj)


                            If R331P3.Focused Then R331P3.Select(R331P3.Text.Length, 0)

                            If String.IsNullOrEmpty(Dest) Then
                                Dest = Naimenovanje.RUB34P1.ToUpper()
                            End If

                            ' The same country checks decide which preference and quota lookups
                            ' fill R336P1 and R339P1.
                            If _JCI.Posao = ePosao.Carinjenje Then
                                If _Shared.Sifarnici.ProveriZemljuEU(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEU(_JCI.RUB16P1) Then
                                    R336P1.Text = frmTarifa.PovlasticaEU
                                    R339P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, "EU")
                                Else
                                    If _Shared.Sifarnici.ProveriZemljuEAEU1(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU1(_JCI.RUB16P1) Then
                                        R336P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R339P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    ElseIf _Shared.Sifarnici.ProveriZemljuEAEU2(Naimenovanje.RUB34P1) OrElse _Shared.Sifarnici.ProveriZemljuEAEU2(_JCI.RUB16P1) Then
                                        R336P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R339P1.Text = _Shared.Sifarnici.RBZaKvotuPovlastica(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    Else
                                        R336P1.Text = _Shared.Sifarnici.VratiPovlasticuZaTB(frmTarifa.R33P1 & frmTarifa.R33P2, Dest)
                                        R339P1.Text = _Shared.Sifarnici.RBZaKvotu(frmTarifa.R33P1 + frmTarifa.R33P2, Dest)
                                    End If
                                End If
                            End If
                    End Select
            End Select
            ' This runs after any block is filled. If any of R48P1 to R48P5 holds non-blank text,
            ' R47P5 is set to "W". If they are all blank, R47P5 is left as it is, not cleared.
            If (R48P1.Text & R48P2.Text & R48P3.Text & R48P4.Text & R48P5.Text).Trim <> "" Then
                R47P5.Text = "W"
            End If
        End If
        ' The dialog is disposed on every path, whether the user confirmed or cancelled.
        frmTarifa.Dispose()

    End Sub

    ''' <summary>
    ''' Shows the overview dialog on the current _JCI, then redraws the page that was active so any
    ''' changes made in the dialog appear.
    ''' </summary>
    Private Sub PrikaziPregledNaimenovanja()
        Dim frmPregled As New frmPregledNaimenovanja
        frmPregled.JCI = _JCI
        frmPregled.ShowDialog()
        frmPregled.Dispose()
        ' A value of 0 redraws the main page, and a positive value redraws that BIS page. A
        ' negative value triggers no redraw.
        If _AktivniBis = 0 Then
            PrikaziJCI()
        ElseIf _AktivniBis > 0 Then
            PrikaziBis(_AktivniBis)
        End If
    End Sub
    ''' <summary>
    ''' Shows the code-list picker for a field described by objPoljeOpis and, on OK, writes the
    ''' chosen code and name into the matching controls on pnlJCI.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        ' A fully blocked field never opens the picker.
        If txtPolje.TotalnoBlokirano Then Exit Sub


        Dim frmSifarnik As New frmSifarnik
        ' The picker gets the shared code list and the field's list type, and its title is the
        ' uppercase name of that type.
        frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSifarnik.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper
        If frmSifarnik.ShowDialog = DialogResult.OK Then
            ' Only direct children of pnlJCI are searched. Controls are matched by Name against
            ' the descriptor's Sifra and Naziv, so the code and the name can go to two different
            ' controls.
            For Each txt As Control In pnlJCI.Controls
                If txt.Name = objPoljeOpis.Sifra Then txt.Text = frmSifarnik.Sifra
                If txt.Name = objPoljeOpis.Naziv Then txt.Text = frmSifarnik.Naziv
                txtPolje.SelectAll()
            Next
        End If
        frmSifarnik.Dispose()
    End Sub
    ''' <summary>
    ''' Does the same as PrikaziSifarnik, but on the BIS panel, so only pnlBIS's direct children
    ''' receive the chosen code and name.
    ''' </summary>
    Private Sub PrikaziSifarnikBIS(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        ' A fully blocked field never opens the picker.
        If txtPolje.TotalnoBlokirano Then Exit Sub


        Dim frmSifarnik As New frmSifarnik
        frmSifarnik.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSifarnik.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSifarnik.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper
        If frmSifarnik.ShowDialog = DialogResult.OK Then
            ' Matching works by control Name against the descriptor, exactly as for pnlJCI.
            For Each txt As Control In pnlBIS.Controls
                If txt.Name = objPoljeOpis.Sifra Then txt.Text = frmSifarnik.Sifra
                If txt.Name = objPoljeOpis.Naziv Then txt.Text = frmSifarnik.Naziv
                txtPolje.SelectAll()
            Next
        End If
        ' The picker is disposed whether or not a value was chosen.
        frmSifarnik.Dispose()
    End Sub
End Class
