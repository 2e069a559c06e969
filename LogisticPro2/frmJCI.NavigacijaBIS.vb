' Moves the form between a main page (pnlJCI), which covers the first item of JCI.Naimenovanja,
' and numbered continuation sheets (pnlBIS), which cover three items each. It also keeps the item
' list in step with the database and prints. Every navigation path (the buttons, the arrow keys
' and the txtBrojBIS page box) ends in PrikaziJCI or PrikaziBis, which set _AktivniBis (0 meaning
' the main page) and then refresh the page box and the navigation buttons. The add and delete
' handlers write each item change through clsJCIUser and undo it in memory on failure, using
' _greskaSnimanje to skip the handler call that the undo may raise. Printing runs the list checks,
' saves, marks the document for ERP and then prints the visible page or all pages.
Imports System.Xml.Serialization
Imports LogisticPro2.clsUserSettings
Imports Logistic.General
Imports Logistic.Documents
Imports Logistic.Drawing
Imports Logistic.Biznis
Imports Logistic.User
Imports System.Data.Common
Imports LogisticPro2.SharedModule
Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    Private Sub PrikaziBis(ByVal RedniBroj As Integer)
        ' Numbers below 1 or past the sheet returned for the last item are rejected, and the page
        ' box is restored for another entry.
        If RedniBroj < 1 OrElse RedniBroj > VratiBrojJCIBISZaNaimenovanje(JCI.Naimenovanja.Count) Then
            MessageBox.Show("Ne postoji BIS obrazac sa tim rednim brojem!", "Obaveštenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtBrojBIS.Text = (_AktivniBis + 1).ToString & " od " & (UkupanBrojBIS() + 1).ToString
            txtBrojBIS.Focus()
            txtBrojBIS.SelectAll()
            Exit Sub
        End If

        ' pod is the 1-based number of the first item on the sheet, which works out to 3*RedniBroj
        ' - 1. Sheet 1 starts at item 2 and sheet 2 at item 5, because item 1 sits on the main
        ' page. pod-1, pod and pod+1 are the zero-based indexes of the sheet's three items.
        Dim pod As Integer = 1 + (RedniBroj - 1) * 3 + 1
        _AktivniBis = RedniBroj
        ' The page box counts the main page as page 1, so sheet n shows as n+1. With 8 items
        ' UkupanBrojBIS is 3, so sheet 2 reads "3 od 4".
        txtBrojBIS.Text = (_AktivniBis + 1).ToString & " od " & (UkupanBrojBIS() + 1).ToString
        ' The button states depend on _AktivniBis, so they are set only after it has been updated.
        PodesiDugmadZaNavigaciju()
        pnlBIS.BringToFront()
        pnlJCI.Visible = False
        pnlBIS.Visible = True
        PrikaziPodatkeBIS(pod)
        ProveriZaSpecifikacijuIspravaBIS(pod)
        BR1P1.Focus()
        ' cmdNaimenovanja stays disabled on every sheet and is enabled again only by PrikaziJCI.
        cmdNaimenovanja.Enabled = False

        ' Each guard skips a slot past the end of the list, so a last sheet holding one or two
        ' items checks only those items.
        If _JCI.Naimenovanja.Count > pod - 1 Then ProveriEURSpecifikacija(_JCI.Naimenovanja(pod - 1))
        If _JCI.Naimenovanja.Count > pod Then ProveriEURSpecifikacija(_JCI.Naimenovanja(pod))
        If _JCI.Naimenovanja.Count > pod + 1 Then ProveriEURSpecifikacija(_JCI.Naimenovanja(pod + 1))
    End Sub
    Private Sub PrikaziJCI()
        _PrvoNaimenovanjeBIS = 0
        _AktivniBis = 0
        txtBrojBIS.Text = (_AktivniBis + 1).ToString & " od " & (UkupanBrojBIS() + 1).ToString
        PodesiDugmadZaNavigaciju()
        pnlJCI.BringToFront()
        pnlBIS.Visible = False
        pnlJCI.Visible = True
        PrikaziPodatkeJCI()
        R1P1.Focus()
        cmdNaimenovanja.Enabled = True
        ' Index 0 is read without a check, so the list must hold at least one item whenever the
        ' main page is shown.
        ProveriEURSpecifikacija(_JCI.Naimenovanja(0))
    End Sub

    ''' <summary>
    ''' Moves focus to the page box and remembers the field to return to. Pressing F5 in the page
    ''' box later restores that field through IdiNaPoljeUFokusu.
    ''' </summary>
    Private Sub UnosBrojaBISObrasca(ByVal PoljeUFokusu As Logistic.Controls.TextBoxEx)
        txtBrojBIS.Focus()
        txtBrojBIS.SelectAll()
        _poljeuFokusu = PoljeUFokusu
    End Sub

    Private Sub _JCI_DodatoNaimenovanje(ByVal sender As System.Object, ByVal e As Logistic.Documents.GoodsItemEventArgs) Handles _JCI.DodatoNaimenovanje
        ' A set _greskaSnimanje means a failed change is being undone. The flag is consumed and
        ' this call writes nothing, so the undo itself is not sent to the database.
        If _greskaSnimanje Then
            _greskaSnimanje = False
            Exit Sub
        End If
        Dim JCIUser As New Logistic.User.clsJCIUser
        Try
            ' The timer stays stopped while the item is written and restarts only after success;
            ' after a failure it is left stopped.
            _timerSnimanje.Stop()
            JCIUser.InsertNaimenovanje(e.Naimenovanje, JCI.Izmena)
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            ' The flag is set before the item is removed, so if Remove raises
            ' ObrisanoNaimenovanje, that handler returns without deleting anything in the
            ' database.
            _greskaSnimanje = True
            If JCI.Naimenovanja.Contains(e.Naimenovanje) Then JCI.Naimenovanja.Remove(e.Naimenovanje)
            ' Renumbering is needed only when the removed item was not the last one. Example: with
            ' items 1 to 4 and a failed insert of item 3, three items remain and the last still
            ' carries 4, so it drops to 3. A failed insert at the end leaves the last number equal
            ' to the count, and nothing is renumbered.
            If JCI.Naimenovanja.Count < JCI.Naimenovanja(JCI.Naimenovanja.Count - 1).RedniBroj Then
                For Each NaimenovanjeItem As Logistic.Documents.clsNaimenovanje In JCI.Naimenovanja
                    If NaimenovanjeItem.RedniBroj > e.Naimenovanje.RedniBroj Then NaimenovanjeItem.RedniBroj -= 1
                Next
            End If
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' "###000" pads to at least three digits, so 7 items show as "007" and 1234 as "1234".
            ' Doing this in Finally keeps the field and RUB5P1 matching the list whether the
            ' insert succeeded or was undone.
            R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
            _JCI.RUB5P1 = JCI.Naimenovanja.Count
            PopuniPoljaObrasciJCI()
        End Try
    End Sub
    Private Sub _JCI_ObrisanoNaimenovanje(ByVal sender As System.Object, ByVal e As Logistic.Documents.GoodsItemEventArgs) Handles _JCI.ObrisanoNaimenovanje
        If _greskaSnimanje Then
            _greskaSnimanje = False
            Exit Sub
        End If
        Dim JCIUser As New Logistic.User.clsJCIUser
        Try
            _timerSnimanje.Stop()
            ' Later items are renumbered before the database call, closing the gap left by the
            ' removed item.
            For Each NaimenovanjeItem As Logistic.Documents.clsNaimenovanje In JCI.Naimenovanja
                If NaimenovanjeItem.RedniBroj > e.Naimenovanje.RedniBroj Then NaimenovanjeItem.RedniBroj -= 1
            Next
            ' Only an item whose Izabran equals 1 is deleted from the database; any other item is
            ' only renumbered in memory.
            If e.Naimenovanje.Izabran = 1 Then JCIUser.ObrisiNaimenovanje(e.Naimenovanje, JCI.Izmena)
            NijeSnimljen = False
            _timerSnimanje.Start()
        Catch ex As Exception
            _greskaSnimanje = True
            ' Undoes the renumbering. Items that were above the removed number were lowered to at
            ' least that number, so adding 1 to every other item at or above it restores them.
            ' Deleting item 2 of 4 turns items 3 and 4 into 2 and 3, and this loop turns them back
            ' into 3 and 4.
            For Each NaimenovanjeItem As Logistic.Documents.clsNaimenovanje In JCI.Naimenovanja
                If NaimenovanjeItem IsNot e.Naimenovanje AndAlso NaimenovanjeItem.RedniBroj >= e.Naimenovanje.RedniBroj Then NaimenovanjeItem.RedniBroj += 1
            Next
            ' The item is put back at the zero-based index matching its own number, so item 2 goes
            ' to index 1. This happens only if the item is no longer in the list.
            If Not JCI.Naimenovanja.Contains(e.Naimenovanje) Then JCI.Naimenovanja.Insert(e.Naimenovanje.RedniBroj - 1, e.Naimenovanje)
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            R5P1.Text = JCI.Naimenovanja.Count.ToString("###000")
            _JCI.RUB5P1 = JCI.Naimenovanja.Count
            JCIUser = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sorts every item's calculation list, then copies the first item's first nine calculations
    ''' into R47P1 to R47P45 in groups of five fields: Vrsta, Osnovica, Stopa, Iznos and
    ''' NacinPlacanja. Calculation k fills R47P(5k+1) to R47P(5k+5), so Obracuni(3) lands in R47P16
    ''' to R47P20, and the total goes to R47P46. Any exception, such as from fewer than nine
    ''' calculations, stops the copy where it is and is shown as a message.
    ''' </summary>
    Private Sub SortirajObracun()
        Try
            For Each NaimenovanjeItem As Logistic.Documents.clsNaimenovanje In _JCI.Naimenovanja
                NaimenovanjeItem.SortirajObracune()
            Next
            R47P1.Text = JCI.Naimenovanja(0).Obracuni(0).Vrsta
            R47P2.Text = JCI.Naimenovanja(0).Obracuni(0).Osnovica
            R47P3.Text = JCI.Naimenovanja(0).Obracuni(0).Stopa
            R47P4.Text = JCI.Naimenovanja(0).Obracuni(0).Iznos
            R47P5.Text = JCI.Naimenovanja(0).Obracuni(0).NacinPlacanja

            R47P6.Text = JCI.Naimenovanja(0).Obracuni(1).Vrsta
            R47P7.Text = JCI.Naimenovanja(0).Obracuni(1).Osnovica
            R47P8.Text = JCI.Naimenovanja(0).Obracuni(1).Stopa
            R47P9.Text = JCI.Naimenovanja(0).Obracuni(1).Iznos
            R47P10.Text = JCI.Naimenovanja(0).Obracuni(1).NacinPlacanja

            R47P11.Text = JCI.Naimenovanja(0).Obracuni(2).Vrsta
            R47P12.Text = JCI.Naimenovanja(0).Obracuni(2).Osnovica
            R47P13.Text = JCI.Naimenovanja(0).Obracuni(2).Stopa
            R47P14.Text = JCI.Naimenovanja(0).Obracuni(2).Iznos
            R47P15.Text = JCI.Naimenovanja(0).Obracuni(2).NacinPlacanja

            R47P16.Text = JCI.Naimenovanja(0).Obracuni(3).Vrsta
            R47P17.Text = JCI.Naimenovanja(0).Obracuni(3).Osnovica
            R47P18.Text = JCI.Naimenovanja(0).Obracuni(3).Stopa
            R47P19.Text = JCI.Naimenovanja(0).Obracuni(3).Iznos
            R47P20.Text = JCI.Naimenovanja(0).Obracuni(3).NacinPlacanja

            R47P21.Text = JCI.Naimenovanja(0).Obracuni(4).Vrsta
            R47P22.Text = JCI.Naimenovanja(0).Obracuni(4).Osnovica
            R47P23.Text = JCI.Naimenovanja(0).Obracuni(4).Stopa
            R47P24.Text = JCI.Naimenovanja(0).Obracuni(4).Iznos
            R47P25.Text = JCI.Naimenovanja(0).Obracuni(4).NacinPlacanja

            R47P26.Text = JCI.Naimenovanja(0).Obracuni(5).Vrsta
            R47P27.Text = JCI.Naimenovanja(0).Obracuni(5).Osnovica
            R47P28.Text = JCI.Naimenovanja(0).Obracuni(5).Stopa
            R47P29.Text = JCI.Naimenovanja(0).Obracuni(5).Iznos
            R47P30.Text = JCI.Naimenovanja(0).Obracuni(5).NacinPlacanja

            R47P31.Text = JCI.Naimenovanja(0).Obracuni(6).Vrsta
            R47P32.Text = JCI.Naimenovanja(0).Obracuni(6).Osnovica
            R47P33.Text = JCI.Naimenovanja(0).Obracuni(6).Stopa
            R47P34.Text = JCI.Naimenovanja(0).Obracuni(6).Iznos
            R47P35.Text = JCI.Naimenovanja(0).Obracuni(6).NacinPlacanja

            R47P36.Text = JCI.Naimenovanja(0).Obracuni(7).Vrsta
            R47P37.Text = JCI.Naimenovanja(0).Obracuni(7).Osnovica
            R47P38.Text = JCI.Naimenovanja(0).Obracuni(7).Stopa
            R47P39.Text = JCI.Naimenovanja(0).Obracuni(7).Iznos
            R47P40.Text = JCI.Naimenovanja(0).Obracuni(7).NacinPlacanja

            R47P41.Text = JCI.Naimenovanja(0).Obracuni(8).Vrsta
            R47P42.Text = JCI.Naimenovanja(0).Obracuni(8).Osnovica
            R47P43.Text = JCI.Naimenovanja(0).Obracuni(8).Stopa
            R47P44.Text = JCI.Naimenovanja(0).Obracuni(8).Iznos
            R47P45.Text = JCI.Naimenovanja(0).Obracuni(8).NacinPlacanja

            R47P46.Text = JCI.Naimenovanja(0).RUB47Ukupno


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub PodesiDugmadZaNavigaciju()


        ' First and previous are off only on the main page.
        If _AktivniBis = 0 Then
            cmdPrvi.Enabled = False
            cmdPrethodni.Enabled = False
        Else
            cmdPrvi.Enabled = True
            cmdPrethodni.Enabled = True
        End If
        ' Next and last stay enabled while a later sheet exists; with a single item UkupanBrojBIS
        ' is 0 and both are off.
        If _AktivniBis < UkupanBrojBIS() And UkupanBrojBIS() <> 0 Then
            cmdPoslednji.Enabled = True
            cmdSledeci.Enabled = True
        Else
            cmdPoslednji.Enabled = False
            cmdSledeci.Enabled = False
        End If

        ' The remove button is off when one item remains, so the list cannot be emptied from this
        ' form's buttons.
        If JCI.Naimenovanja.Count = 1 Then
            cmdOduzmi.Enabled = False
        Else
            cmdOduzmi.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The sheet count is the ceiling of (items - 1) / 3, because the main page takes one item and
    ''' each sheet takes three. 8 items give 7 \ 3 = 2 with remainder 1, so 3 sheets; 7 items give
    ''' exactly 2; 1 item gives 0.
    ''' </summary>
    Private Function UkupanBrojBIS() As Integer

        Dim ukupnoBIS As Integer
        Dim bis As Integer
        ukupnoBIS = (JCI.Naimenovanja.Count - 1) \ 3
        bis = (JCI.Naimenovanja.Count - 1) Mod 3
        If bis > 0 Then ukupnoBIS += 1

        Return ukupnoBIS
    End Function

    Private Sub PrikaziSledeciBIS()
        If _AktivniBis >= UkupanBrojBIS() Then Exit Sub
        PrikaziBis(_AktivniBis + 1)
    End Sub
    Private Sub PrikaziPrethodniBIS()
        ' Sheet 1 steps back through PrikaziJCI, not PrikaziBis(0), which rejects sheet 0.
        If _AktivniBis = 1 Then
            PrikaziJCI()
        ElseIf _AktivniBis > 1 Then
            PrikaziBis(_AktivniBis - 1)
        End If
    End Sub
    Private Sub PrikaziPoslednjiBIS()
        ' Shows the highest sheet number. PrikaziBis rejects 0, which UkupanBrojBIS returns when
        ' only one item exists.
        PrikaziBis(UkupanBrojBIS())
    End Sub

    Private Sub cmdPrethodni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrethodni.Click
        PrikaziPrethodniBIS()
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        PrikaziSledeciBIS()
    End Sub

    Private Sub cmdOduzmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOduzmi.Click
        ObrisiNaimenovanje()
        ' After the removal, a single remaining item means there are no sheets, so the main page
        ' is shown. Otherwise the form shows the sheet that VratiBrojJCIBISZaNaimenovanje gives
        ' for the last item's number.
        If JCI.Naimenovanja.Count = 1 Then
            PrikaziJCI()
        Else
            PrikaziBis(VratiBrojJCIBISZaNaimenovanje(JCI.Naimenovanja.Count))
        End If
    End Sub

    Private Sub cmdDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDodaj.Click
        Dim TrenutanBroj As Integer = _JCI.Naimenovanja.Count
        DodajNaimenovanje()

        ' Comparing the counts tells whether an item really stayed in the list. When the insert
        ' fails, the add handler removes the item again and the count is unchanged, so the current
        ' page stays.
        If TrenutanBroj = _JCI.Naimenovanja.Count Then Exit Sub
        PrikaziPoslednjiBIS()
    End Sub
    Private Sub cmdPrvi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrvi.Click
        PrikaziJCI()
    End Sub

    Private Sub cmdPoslednji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPoslednji.Click
        PrikaziPoslednjiBIS()
    End Sub


    ''' <summary>
    ''' Reads the page box in one of two ways. A plain number is a page, where 1 is the main page
    ''' and n is sheet n - 1, so "3" shows sheet 2 with items 5 to 7. Text starting with N or n is
    ''' an item number, so "N 8" shows the sheet VratiBrojJCIBISZaNaimenovanje returns for item 8,
    ''' and "N1" shows the main page; empty or other text does nothing.
    ''' </summary>
    Private Sub PrikaziObrazacZaUnetuVrednost()
        Dim BrojStrane As Integer

        If IsNumeric(txtBrojBIS.Text.Trim) Then
            If CDbl(txtBrojBIS.Text.Trim) = 1 Then
                PrikaziJCI()
            Else
                PrikaziBis(CInt(txtBrojBIS.Text.Trim) - 1)
            End If
        ElseIf txtBrojBIS.Text.Trim.Length > 0 AndAlso txtBrojBIS.Text.Trim.Substring(0, 1).ToUpper = "N" Then
            If IsNumeric(txtBrojBIS.Text.Trim.Substring(1, txtBrojBIS.Text.Trim.Length - 1).Trim) Then
                BrojStrane = CInt(txtBrojBIS.Text.Trim.Substring(1, txtBrojBIS.Text.Trim.Length - 1).Trim)
                If BrojStrane = 1 Then
                    PrikaziJCI()
                Else
                    PrikaziBis(VratiBrojJCIBISZaNaimenovanje(BrojStrane))
                End If
            Else
                ' A non-numeric remainder after N gets a warning, and the page box is reset to the
                ' current page.
                MessageBox.Show("Neispravno uneta vrednost!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtBrojBIS.Text = (_AktivniBis + 1).ToString & " od " & (UkupanBrojBIS() + 1).ToString
            End If
        Else
            Exit Sub
        End If


    End Sub

    Private Sub txtBrojBIS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojBIS.KeyDown
        Select Case e.KeyCode
            ' After each step, focus goes back to the page box so the arrows can be pressed again.
            ' The field remembered for F5 is R1P1 on the main page and RBP1 on a sheet.
            Case Keys.Left
                PrikaziPrethodniBIS()
                If _AktivniBis = 0 Then
                    UnosBrojaBISObrasca(R1P1)
                Else
                    UnosBrojaBISObrasca(RBP1)
                End If
            Case Keys.Right
                PrikaziSledeciBIS()
                If _AktivniBis = 0 Then
                    UnosBrojaBISObrasca(R1P1)
                Else
                    UnosBrojaBISObrasca(RBP1)
                End If
            ' Enter applies the typed value; F5 jumps back to the field remembered by
            ' UnosBrojaBISObrasca.
            Case Keys.Enter
                PrikaziObrazacZaUnetuVrednost()
            Case Keys.F5
                IdiNaPoljeUFokusu()
        End Select
    End Sub

    Private Sub IdiNaPoljeUFokusu()


        ' Nothing is remembered until UnosBrojaBISObrasca has run at least once.
        If _poljeuFokusu Is Nothing Then Exit Sub
        _poljeuFokusu.Focus()
        _poljeuFokusu.SelectAll()

    End Sub

    Private Sub StampajDokument()

        ' The three list checks run before anything is saved. A code 1 result asks whether to
        ' continue and stops on No, while a code 2 result always stops. Each check sits in its own
        ' Try, so answering Yes moves on to the next check.
        Try
            ProveriCrnuListu(JCI.RUB2P1, JCI.RUB2P2)

        Catch ex As DataValidationException
            Select Case ex.BrojGreske
                Case 1
                    If MessageBox.Show(ex.Message & vbNewLine & "Da li želite da nastavite?", "Provera firme", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                Case 2
                    MessageBox.Show(ex.Message, "Provera firme", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End Try
        Try
            ProveriCrnuListu(JCI.RUB8P1, JCI.RUB8P2)

        Catch ex As DataValidationException
            Select Case ex.BrojGreske
                Case 1
                    If MessageBox.Show(ex.Message & vbNewLine & "Da li želite da nastavite?", "Rubrika 8", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                Case 2
                    MessageBox.Show(ex.Message, "Rubrika 8", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End Try

        Try
            ProveriCrnuListu(JCI.RUB14P1, JCI.RUB14P2)

        Catch ex As DataValidationException
            Select Case ex.BrojGreske
                Case 1
                    If MessageBox.Show(ex.Message & vbNewLine & "Da li želite da nastavite?", "Rubrika 14", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                Case 2
                    MessageBox.Show(ex.Message, "Rubrika 14", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
            End Select
        End Try

        ' External documents are rejected only after all three list checks have passed.
        If JCI.TipDokumenta = TipDokumenta.Eksterni Then
            MessageBox.Show("Možete štampati samo lokalne dokumente!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim _ERPUser As New Logistic.User.clsERPUser
        Try

            ' The signature goes into R54P3 before saving, so the saved declaration contains it.
            If OsnovnaPodesavanja.PotpisujKorisnika Then R54P3.Text = UlogovaniKorisnik.ImePrezime
            If Not SnimiDeklaraciju() Then Exit Sub

            ' ObeleziDokumentZaERP returns the value stored back into JCI.Izmena. A failed save or
            ' an exception here ends the method before anything is printed.
            JCI.Izmena = _ERPUser.ObeleziDokumentZaERP(JCI.BrojDokumenta, JCI.VrstaDokumentaID, JCI.Izmena)
        Catch ex As Exception
            MessageBox.Show("Greška pri obeležavanju za ERP!" & vbNewLine & ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' The visible panel decides which print dialog opens: the main page's or a sheet's.
        If pnlBIS.Visible Then
            StampajBIS()
        Else
            StampajJCI()
        End If
    End Sub


    ''' <summary>
    ''' Returns 0 when the status is neither 1 nor 2. Otherwise it throws DataValidationException,
    ''' whose BrojGreske (1 or 2) the callers switch on; the callers here never use the return
    ''' value.
    ''' </summary>
    Private Function ProveriCrnuListu(ByVal PIB As String, ByVal Naziv As String) As Integer
        Dim komintentUser As New Logistic.User.clsKomintentUser
        Select Case komintentUser.VratiStatusKomintentCrnaLista(PIB)
            Case 1 'Siva Lista
                Throw New DataValidationException("Firma: " & Naziv & " PIB: " & PIB & " se nalazi na SIVOJ LISTI!" & vbNewLine & "Proverite da li je uplaen avans!", 1)
            Case 2 'Crna Lista
                Throw New DataValidationException("Firma: " & Naziv & " PIB: " & PIB & " se nalazi na CRNOJ LISTI!" & vbNewLine & "Rad sa navedenom firmom je zabranjen!", 2)
            Case Else
                'Sve je ok
                Return 0
        End Select

    End Function

    Private Sub StampajJCI()
        Dim frStrana As New frmIzborPodesavanjeStampaJCI(1)
        Dim brojBIS As String
        ' Pages are the sheets plus the main page, so 8 items give 3 sheets, the range "1 - 4" and
        ' MaxPages 4.
        brojBIS = UkupanBrojBIS()
        frStrana.PageNumbers = "1 - " & (CDbl(brojBIS) + 1).ToString
        frStrana.MaxPages = CInt(CDbl(brojBIS) + 1)


        If frStrana.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Value 2 prints only the main page with the JCI settings ID. Value 1 prints
            ' everything with both settings IDs and whatever PageNumbers holds once the dialog
            ' closes.
            If frStrana.cboStranaStampanje.SelectedValue = 2 Then
                StampajJCIIzabranuStranu(frStrana.Stampac, frStrana.PodesavanjeIDJCI)
            ElseIf frStrana.cboStranaStampanje.SelectedValue = 1 Then
                StampajJCISve(frStrana.Stampac, frStrana.PodesavanjeIDJCI, frStrana.PodesavanjeIDBIS, frStrana.PageNumbers)
            End If
        End If
        frStrana.Dispose()
    End Sub

    Private Sub StampajJCIIzabranuStranu(ByVal stampac As String, ByVal podesavanje As Integer)
        Try
            Dim frStampa As New frmStampa
            Dim listaPolja As New Logistic.Documents.PoljaZaStampuCollection
            ' Collects only controls placed directly on pnlJCI whose type is exactly TextBoxEx,
            ' since the GetType comparison excludes derived types. Each one is keyed by its
            ' control name.
            For Each contrl As Control In pnlJCI.Controls
                If contrl.[GetType]() Is GetType(Logistic.Controls.TextBoxEx) Then
                    listaPolja.Add(New Logistic.Documents.clsPoljeZaStampu(contrl.Name, contrl.Text))
                End If
            Next
            listaPolja.Add(New Logistic.Documents.clsPoljeZaStampu("BrojDokumenta", _JCI.BrojDokumenta))
            listaPolja.Add(New Logistic.Documents.clsPoljeZaStampu("PIB", OsnovnaPodesavanja.PIBPreduzeca))
            ' A KontrolniBroj field is added only when EPDStatus is 3 or 13.
            If _JCI.EPDStatus = 3 Or _JCI.EPDStatus = 13 Then listaPolja.Add(New Logistic.Documents.clsPoljeZaStampu("KontrolniBroj", GenerisiKontrolniBroj()))
            Dim stampaDokumenta As New clsStampaDokumenta(JCI, listaPolja, stampac, podesavanje)
            frStampa.StampaDokumenta = stampaDokumenta
            frStampa.ShowDialog()
            frStampa.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub StampajBIS()
        ' Works like StampajJCI but opens the dialog in mode 2 with a range starting at page 2,
        ' the first sheet. Value 2 prints the current sheet using the BIS settings ID.
        Dim frStrana As New frmIzborPodesavanjeStampaJCI(2)
        Dim brojBIS As String
        brojBIS = UkupanBrojBIS()
        frStrana.PageNumbers = "2 - " & (CDbl(brojBIS) + 1).ToString
        frStrana.MaxPages = CInt(CDbl(brojBIS) + 1)


        If frStrana.ShowDialog = Windows.Forms.DialogResult.OK Then
            If frStrana.cboStranaStampanje.SelectedValue = 2 Then
                StampajBISIzabranuStranu(frStrana.Stampac, frStrana.PodesavanjeIDBIS)
            ElseIf frStrana.cboStranaStampanje.SelectedValue = 1 Then
                StampajJCISve(frStrana.Stampac, frStrana.PodesavanjeIDJCI, frStrana.PodesavanjeIDBIS, frStrana.PageNumbers)
            End If
        End If
        frStrana.Dispose()
    End Sub

End Class
