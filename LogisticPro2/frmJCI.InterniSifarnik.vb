' Opens helper dialogs from the declaration form and copies their results back into the text boxes
' and data of one goods item. The item is picked by ndx: 0 means the first item, with the R3x
' boxes and Naimenovanja(0). Any other value picks one of three rows on the continuation page by
' ndx Mod 3, and its item index is counted from _PrvoNaimenovanjeBIS. After a lookup dialog
' returns OK, its tariff code, the job type and the item fields go to
' _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku. The 12-character code is then split across two
' boxes. Attached documents go through DodajIspraveZaNaimenovanje, which refreshes their display
' through PopuniPoljePrilozeneIsprave.
Imports Logistic.Documents
Imports Logistic.Controls

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the internal code-list dialog for one item, preloaded with that item's tariff code,
    ''' name and trade name, with UnosAutomatski set. Only an OK result writes anything back.
    ''' </summary>
    Private Sub PrikaziInterniSifarnik(ByVal ndx As Integer)
        Dim Forma As New frmInterniSifarnik
        Dim PostojecaTarifa As String = ""
        ' Taken from RUB16P1 in upper case. If that is empty, each branch below falls back to the
        ' RUB34P1 of the item being edited.
        Dim PrevedenoNaimenovanje As String = Me._JCI.RUB16P1.ToUpper

        Try
            Select Case ndx
                Case 0
                    ' The dialog gets the full code as the concatenation of the two boxes, for
                    ' example "12345678" and "9012" gives "123456789012".
                    Forma.TarifnaOznaka = Me.R33P1.Text + Me.R33P2.Text
                    Forma.Naimenovanje = Me.R31P3.Text
                    Forma.TrgNaziv = Me.R31P4.Text
                    Forma.UnosAutomatski = True

                    If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.R31P3.Text = Forma.Naimenovanje
                        Me.R31P4.Text = Forma.TrgNaziv

                        ' The fallback runs only after OK, so a cancelled dialog never reads the
                        ' item's RUB34P1.
                        If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(0).RUB34P1.ToUpper

                        ' PostojecaTarifa starts as an empty string. Whatever this call leaves in
                        ' it is what is written to R36P1 below.
                        _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R33P3.Text, Me.R33P4I.Text, Me.R33P5I.Text, Me._JCI.Naimenovanja(0).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(0).SifraAkciza)
                        ' Only a code of exactly 12 characters is split, into the first 8 and the
                        ' last 4, for example "123456789012" becomes "12345678" and "9012". A code
                        ' of any other length leaves both boxes with their earlier text.
                        If Forma.TarifnaOznaka.Length = 12 Then
                            Me.R33P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                            Me.R33P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                        End If
                        ' The second parts of fields 4 and 5 are blanked after every OK, whatever
                        ' the lookup returned.
                        Me.R33P4II.Text = ""
                        Me.R33P5II.Text = ""
                        ' Puts the caret at the end of the trade name with nothing selected.
                        Me.R31P4.Select(Me.R31P4.Text.Length, 0)
                        ' The existing tariff is copied back only when the job is Carinjenje. For
                        ' other job types R36P1 keeps its text.
                        If Me._JCI.Posao = ePosao.Carinjenje Then Me.R36P1.Text = PostojecaTarifa
                    End If
                Case Else
                    ' Continuation rows repeat every three indices. Remainder 1 uses the R1xx
                    ' boxes and item _PrvoNaimenovanjeBIS - 1, remainder 2 uses R2xx and
                    ' _PrvoNaimenovanjeBIS, and remainder 0 uses R3xx and _PrvoNaimenovanjeBIS +
                    ' 1. For example ndx 5 gives 5 Mod 3 = 2 and so item _PrvoNaimenovanjeBIS. A
                    ' negative ndx gives a negative remainder in VB, matches no case and does
                    ' nothing.
                    Select Case ndx Mod 3
                        Case 1
                            Forma.TarifnaOznaka = Me.R133P1.Text + Me.R133P2.Text
                            Forma.Naimenovanje = Me.R131P3.Text
                            Forma.TrgNaziv = Me.R131P4.Text
                            Forma.UnosAutomatski = True

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R131P3.Text = Forma.Naimenovanje
                                Me.R131P4.Text = Forma.TrgNaziv

                                ' The fallback name comes from the same item whose duty rate and
                                ' excise code are passed to the lookup on the next line.
                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R133P3.Text, Me.R133P4I.Text, Me.R133P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R133P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R133P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R133P4II.Text = ""
                                Me.R133P5II.Text = ""
                                Me.R131P4.Select(Me.R131P4.Text.Length, 0)
                                If Me._JCI.Posao = ePosao.Carinjenje Then Me.R136P1.Text = PostojecaTarifa
                            End If
                        Case 2
                            Forma.TarifnaOznaka = Me.R233P1.Text + Me.R233P2.Text
                            Forma.Naimenovanje = Me.R231P3.Text
                            Forma.TrgNaziv = Me.R231P4.Text
                            Forma.UnosAutomatski = True

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R231P3.Text = Forma.Naimenovanje
                                Me.R231P4.Text = Forma.TrgNaziv

                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R233P3.Text, Me.R233P4I.Text, Me.R233P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R233P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R233P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R233P4II.Text = ""
                                Me.R233P5II.Text = ""
                                Me.R231P4.Select(Me.R231P4.Text.Length, 0)
                                If Me._JCI.Posao = ePosao.Carinjenje Then Me.R236P1.Text = PostojecaTarifa
                            End If

                        ' Reached for ndx 3, 6, 9 and so on, the third row of the continuation
                        ' page.
                        Case 0
                            Forma.TarifnaOznaka = Me.R333P1.Text + Me.R333P2.Text
                            Forma.Naimenovanje = Me.R331P3.Text
                            Forma.TrgNaziv = Me.R331P4.Text
                            Forma.UnosAutomatski = True

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R331P3.Text = Forma.Naimenovanje
                                Me.R331P4.Text = Forma.TrgNaziv

                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R333P3.Text, Me.R333P4I.Text, Me.R333P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R333P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R333P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R333P4II.Text = ""
                                Me.R333P5II.Text = ""
                                Me.R331P4.Select(Me.R331P4.Text.Length, 0)
                                If Me._JCI.Posao = ePosao.Carinjenje Then Me.R336P1.Text = PostojecaTarifa
                            End If

                    End Select
            End Select

        Catch ex As Exception
            ' Any exception from the dialog, the lookup or the indexing is reported in a message
            ' box and is not passed on. Changes made to boxes before the failure stay in place.
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after OK, after cancel and after an error alike, so the dialog is released on
            ' every path.
            Forma.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same row mapping and write-back as PrikaziInterniSifarnik, but the picker lists item names
    ''' entered earlier, filtered by the current trade name. It can also bring attached documents
    ''' with it.
    ''' </summary>
    Private Sub PrikaziUnetaNaimenovanja(ByVal ndx As Integer)
        Dim Forma As New frmUnetaNaimenovanja
        Dim PostojecaTarifa As String = ""
        Dim PrevedenoNaimenovanje As String = Me._JCI.RUB16P1.ToUpper

        Try
            Select Case ndx
                Case 0
                    ' Only the trade name is passed in, as a filter. Tariff code and name come
                    ' back from the dialog rather than going in.
                    Forma.Filter = Me.R31P4.Text

                    If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.R31P3.Text = Forma.Naimenovanje
                        Me.R31P4.Text = Forma.TrgNaziv

                        If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(0).RUB34P1.ToUpper

                        _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R33P3.Text, Me.R33P4I.Text, Me.R33P5I.Text, Me._JCI.Naimenovanja(0).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(0).SifraAkciza)
                        If Forma.TarifnaOznaka.Length = 12 Then
                            Me.R33P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                            Me.R33P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                        End If
                        Me.R33P4II.Text = ""
                        Me.R33P5II.Text = ""
                        Me.R31P4.Select(Me.R31P4.Text.Length, 0)

                        ' Attached documents are copied only when the dialog's checkbox is ticked,
                        ' and always into the item matching this row.
                        If Forma.chkPrilozeneIsprave.Checked Then DodajIspraveZaNaimenovanje(Me._JCI.Naimenovanja(0), Forma.TabelaIsprava)
                        ' Unlike the code-list version, R36P1 is assigned here whatever the job
                        ' type.
                        Me.R36P1.Text = PostojecaTarifa
                    End If
                Case Else
                    Select Case ndx Mod 3
                        Case 1
                            Forma.Filter = Me.R131P4.Text

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R131P3.Text = Forma.Naimenovanje
                                Me.R131P4.Text = Forma.TrgNaziv

                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R133P3.Text, Me.R133P4I.Text, Me.R133P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R133P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R133P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R133P4II.Text = ""
                                Me.R133P5II.Text = ""
                                Me.R131P4.Select(Me.R131P4.Text.Length, 0)

                                If Forma.chkPrilozeneIsprave.Checked Then DodajIspraveZaNaimenovanje(Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1), Forma.TabelaIsprava)
                                Me.R136P1.Text = PostojecaTarifa
                            End If
                        Case 2
                            Forma.Filter = Me.R231P4.Text

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R231P3.Text = Forma.Naimenovanje
                                Me.R231P4.Text = Forma.TrgNaziv

                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R233P3.Text, Me.R233P4I.Text, Me.R233P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R233P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R233P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R233P4II.Text = ""
                                Me.R233P5II.Text = ""
                                Me.R231P4.Select(Me.R231P4.Text.Length, 0)

                                If Forma.chkPrilozeneIsprave.Checked Then DodajIspraveZaNaimenovanje(Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS), Forma.TabelaIsprava)
                                Me.R236P1.Text = PostojecaTarifa
                            End If
                        Case 0
                            Forma.Filter = Me.R331P4.Text

                            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                                Me.R331P3.Text = Forma.Naimenovanje
                                Me.R331P4.Text = Forma.TrgNaziv

                                If String.IsNullOrEmpty(PrevedenoNaimenovanje) Then PrevedenoNaimenovanje = Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(Forma.TarifnaOznaka, Me._JCI.Posao, PrevedenoNaimenovanje, Me.R333P3.Text, Me.R333P4I.Text, Me.R333P5I.Text, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).StopaCarine, PostojecaTarifa, Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).SifraAkciza)
                                If Forma.TarifnaOznaka.Length = 12 Then
                                    Me.R333P1.Text = Forma.TarifnaOznaka.Substring(0, 8)
                                    Me.R333P2.Text = Forma.TarifnaOznaka.Substring(8, 4)
                                End If
                                Me.R333P4II.Text = ""
                                Me.R333P5II.Text = ""
                                Me.R331P4.Select(Me.R331P4.Text.Length, 0)

                                If Forma.chkPrilozeneIsprave.Checked Then DodajIspraveZaNaimenovanje(Me._JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1), Forma.TabelaIsprava)
                                Me.R336P1.Text = PostojecaTarifa
                            End If

                    End Select
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Forma.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Replaces an item's attached-document list with the rows of TabelaIsprava and then refreshes
    ''' the form field for that item.
    ''' </summary>
    Private Sub DodajIspraveZaNaimenovanje(ByVal Naimenovanje As clsNaimenovanje, ByVal TabelaIsprava As DataTable)
        Dim Isprava As clsPrilozeneIsprave
        Dim i As Integer

        ' An empty table leaves the existing list as it was. Clearing happens only when there is
        ' something to put in its place.
        If TabelaIsprava.Rows.Count > 0 Then
            Naimenovanje.PrilozeneIsprave.Clear()
            ' Documents are renumbered from 1 in table order, so three rows become RedniBroj 1, 2
            ' and 3 whatever numbers they had before.
            i = 1

            For Each row As DataRow In TabelaIsprava.Rows
                Isprava = New clsPrilozeneIsprave
                With Isprava
                    ' Each document is tied to its item through the declaration number and the
                    ' item's RedniBroj.
                    .BrojDeklaracije = Naimenovanje.BrojDeklaracije
                    .NaimRBr = Naimenovanje.RedniBroj
                    .RedniBroj = i
                    ' Values are copied straight from the named columns, so the table must contain
                    ' all twelve of them.
                    .BrojDok = row("BrojDok")
                    .CI = row("CI")
                    .Datum = row("Datum")
                    .Godina = row("Godina")
                    .Iznos = row("Iznos")
                    .OriginalDok = row("OriginalDok")
                    .PIB = row("PIB")
                    .Proizvod = row("Proizvod")
                    .Sifra = row("Sifra")
                    .VrstaIsprave = row("VrstaIsprave")
                    .Zbirni = row("Zbirni")
                End With
                Naimenovanje.PrilozeneIsprave.Add(Isprava)
                i += 1
            Next

            ' Called once after the whole list is rebuilt, keyed by the item number.
            PopuniPoljePrilozeneIsprave(Naimenovanje.RedniBroj)
        End If
    End Sub

    ''' <summary>
    ''' Opens the calculator and copies its display into the given box, formatted to the box's
    ''' number of decimals.
    ''' </summary>
    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim Forma As New frmKalkulator
        ' Set before ShowDialog so the calculator knows its result is meant to be carried over.
        Forma.ZaPrebacivanje = True

        If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A fully blocked box ignores the result, even after OK.
            If txtPolje.TotalnoBlokirano Then Exit Sub

            ' The display text must parse as a Decimal in the current culture.
            Select Case txtPolje.BrojDecimala
                Case 2
                    ' With 2 decimals the "n" format adds group separators and two decimals, for
                    ' example 1234.5 becomes "1,234.50" under a culture that uses comma grouping
                    ' and a period decimal point.
                    txtPolje.Text = Decimal.Parse(Forma.txtDisplej.Text.Trim).ToString("n")
                Case Else
                    ' Any other decimal count keeps the value's own digits without grouping, for
                    ' example "1234.5".
                    txtPolje.Text = Decimal.Parse(Forma.txtDisplej.Text.Trim).ToString
            End Select
            ' Selecting the text lets the next keystroke replace it.
            txtPolje.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Runs the alcohol excise calculator for the item that owns the given box. With dodatak set,
    ''' the new amount is added to the box instead of replacing it.
    ''' </summary>
    Private Sub PrikaziKalkulatorAkcizeZaAlkohol(ByVal txtPolje As TextBoxEx, Optional ByVal dodatak As Boolean = False)
        Dim Naimenovanje As clsNaimenovanje

        ' The item is found by comparing control names. R41P1 maps to the first item, and R141P1,
        ' R241P1 and R341P1 map to the three continuation rows in the same offsets as the lookups
        ' above.
        Select Case txtPolje.Name
            Case Me.R41P1.Name
                Naimenovanje = JCI.Naimenovanja(0)
            Case Me.R141P1.Name
                Naimenovanje = JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1)
            Case Me.R241P1.Name
                Naimenovanje = JCI.Naimenovanja(_PrvoNaimenovanjeBIS)
            Case Me.R341P1.Name
                Naimenovanje = JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1)
        End Select

        ' Only excise code "2442" opens the calculator. For other codes the box is left alone.
        If Naimenovanje.SifraAkciza = "2442" Then
            Dim Forma As New frmKalkulatorAkcizeAlkohol
            If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dodatak Then
                    Dim staraAkciza As Decimal = 0
                    Dim novaAkciza As Decimal = 0

                    ' An empty box or an empty result counts as zero before adding, for example
                    ' 10.5 existing plus 4.25 gives 14.75. CDec follows the current culture.
                    staraAkciza = If(String.IsNullOrEmpty(txtPolje.Text), 0D, CDec(txtPolje.Text))
                    novaAkciza = If(String.IsNullOrEmpty(Forma.txtIznosAkcize.Text), 0D, CDec(Forma.txtIznosAkcize.Text))
                    txtPolje.Text = Decimal.Add(staraAkciza, novaAkciza).ToString
                Else
                    ' Without dodatak the calculator's text is copied as is, even if it is empty.
                    txtPolje.Text = Forma.txtIznosAkcize.Text
                End If
            End If
        End If

        ' Runs whether or not the calculator was shown. It warns when the unit is "LA" in any
        ' letter case and the excise code is 2423, 2424 or 2425.
        If Naimenovanje.RUB33P3.ToUpper = "LA" AndAlso (Naimenovanje.SifraAkciza = "2423" Or Naimenovanje.SifraAkciza = "2424" Or Naimenovanje.SifraAkciza = "2425") Then MessageBox.Show("Za niskoalkoholna pia količina u litrima, po kojoj se obračunava akciza, upisuje se u rubriku 38 (neto masa)!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Three-box form of the address book that passes Nothing as the fourth argument to the
    ''' four-argument overload.
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtPIB As TextBoxEx, ByVal txtNaziv As TextBoxEx, ByVal txtAdresa As TextBoxEx)
        PrikaziAdresar(txtPIB, txtNaziv, txtAdresa, Nothing)
    End Sub

End Class
