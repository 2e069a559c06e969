' Partial code of the frmJCI form that opens modal picker dialogs and copies what the user chose
' back into the form's text boxes. The pickers cover address-book entries, attached documents per
' goods item, the duty calculation, guarantees and a text viewer. It also builds the
' attached-documents string for a goods item and wraps that string to fit its box. State shared
' with the rest of the class includes _JCI, _PrvoNaimenovanjeBIS, the unsaved flag and
' _timerSnimanje.
Option Explicit On
Imports Logistic
Imports Logistic.Biznis
Imports Logistic.Controls
Imports Logistic.Documents

Imports System.Data
Imports System.Data.SqlClient
Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the address book in selection mode and, on OK, fills the tax-number, name and address
    ''' boxes. Place and street are joined with ", " only when both are non-blank, so "Beograd" and
    ''' "Ulica 1" give "Beograd, Ulica 1", while a blank place gives just "Ulica 1". Passing Nothing
    ''' for txtZP skips the country. The dialog is disposed whether or not the user confirmed.
    ''' </summary>
    Private Sub PrikaziAdresar(txtPIB As TextBoxEx, txtNaziv As TextBoxEx, txtAdresa As TextBoxEx, txtZP As TextBoxEx)
        Dim frmA As New frmAdresar
        Dim strAdresa As String = ""

        frmA.IzborZaObrazac = True
        If frmA.ShowDialog() = DialogResult.OK Then
            txtPIB.Text = frmA.txtPIB.Text
            txtNaziv.Text = frmA.txtNaziv.Text
            strAdresa = frmA.txtMesto.Text
            If strAdresa.Trim <> "" And frmA.txtAdresa.Text.Trim <> "" Then strAdresa &= ", "
            strAdresa &= frmA.txtAdresa.Text
            txtAdresa.Text = strAdresa
            If txtZP IsNot Nothing Then txtZP.Text = frmA.txtZemlja.Text.Trim
        End If
        frmA.Dispose()
    End Sub

    ''' <summary>
    ''' Overload for forms with a single box for name and address, which it fills as "name, place,
    ''' street".
    ''' </summary>
    Private Sub PrikaziAdresar(txtPIB As TextBoxEx, txtNazivAdresa As TextBoxEx)
        Dim frmA As New frmAdresar
        Dim strAdresa As String = ""

        frmA.IzborZaObrazac = True
        If frmA.ShowDialog() = DialogResult.OK Then
            txtPIB.Text = frmA.txtPIB.Text
            strAdresa = frmA.txtMesto.Text
            If strAdresa.Trim <> "" And frmA.txtAdresa.Text.Trim <> "" Then strAdresa &= ", "
            strAdresa &= frmA.txtAdresa.Text
            txtNazivAdresa.Text = frmA.txtNaziv.Text
            ' The separator is added only when both the name and the combined address are
            ' non-blank, so no dangling comma is left.
            If txtNazivAdresa.Text.Trim <> "" And strAdresa.Trim <> "" Then txtNazivAdresa.Text &= ", "
            txtNazivAdresa.Text &= strAdresa
        End If
    End Sub

    ''' <summary>
    ''' NaimenovanjeRB is 1-based, so goods item N is Naimenovanja(N - 1). On OK the field text is
    ''' rebuilt from the item's documents, not taken from the dialog.
    ''' </summary>
    Private Sub PrikaziPrilozeneIsprave(txtIsprave As TextBoxEx, NaimenovanjeRB As Integer)
        Dim frm As New frmPrilozeneIsprave
        Dim Sifra As String = ""
        ' Captured before the dialog opens. If it is empty, the description of the item being
        ' edited is used instead for the tariff lookup.
        Dim Naimenovanje As String = _JCI.RUB16P1.ToUpper

        frm.Naimenovanje = JCI.Naimenovanja(NaimenovanjeRB - 1)
        frm.JCI = _JCI
        frm.Valuta = _JCI.RUB22P1

        ' For any job type other than these two, frm.PIB is left unset.
        If JCI.Posao = 1 Then
            'ovo mora postojati u slucaju prelaza na novo stanje
            frm.PIB = _JCI.RUB2P1
        ElseIf JCI.Posao = ePosao.Carinjenje Then
            frm.PIB = _JCI.RUB8P1
        End If
        frm.Postupak = _JCI.Postupak.ToString
        If frm.ShowDialog = DialogResult.OK Then
            txtIsprave.Text = PopuniPoljePrilozeneIsprave(NaimenovanjeRB)
            ' Moves the caret to the end of the rebuilt text.
            txtIsprave.Select(txtIsprave.Text.Length, 0)

            ' Tariff data is copied only when the dialog reports a customs ruling, and only into
            ' the screen block that shows this item.
            If frm.ImaResenjeKC Then
                Dim br = NaimenovanjeRB - 1
                ' Index 0 is the main page's R3x block. Other indexes map by br Mod 3 to the three
                ' blocks of the BIS page, read from items _PrvoNaimenovanjeBIS - 1,
                ' _PrvoNaimenovanjeBIS and _PrvoNaimenovanjeBIS + 1. For example, br = 5 gives 5
                ' Mod 3 = 2, so the R23x block and item _PrvoNaimenovanjeBIS are used.
                Select Case br
                    Case 0
                        R31P3.Text = frm.TarifniTekst
                        If String.IsNullOrEmpty(Naimenovanje) Then Naimenovanje = _JCI.Naimenovanja(0).RUB34P1.ToUpper

                        ' The lookup receives the tariff number, job type and description, along
                        ' with the block's fields, the item's duty rate, Sifra and the excise
                        ' code. Sifra is read after it returns.
                        _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(frm.TarifniBroj, _JCI.Posao, Naimenovanje, R33P3.Text, R33P4I.Text, R33P5I.Text, _JCI.Naimenovanja(0).StopaCarine, Sifra, _JCI.Naimenovanja(0).SifraAkciza)
                        ' Only a 12-character tariff number is split: "123456789012" becomes
                        ' "12345678" in R33P1 and "9012" in R33P2. Other lengths leave both boxes
                        ' unchanged.
                        If frm.TarifniBroj.Length = 12 Then
                            R33P1.Text = frm.TarifniBroj.Substring(0, 8)
                            R33P2.Text = frm.TarifniBroj.Substring(8, 4)
                        End If
                        ' The second parts of the unit fields are cleared so stale values from an
                        ' earlier tariff do not remain.
                        R33P4II.Text = ""
                        R33P5II.Text = ""
                        R31P4.Select(R31P4.Text.Length, 0)
                        ' The code returned by the lookup goes to the box only for customs
                        ' clearance jobs.
                        If _JCI.Posao = ePosao.Carinjenje Then R36P1.Text = Sifra
                    Case Else
                        Select Case (br) Mod 3
                            Case 1
                                R131P3.Text = frm.TarifniTekst
                                If String.IsNullOrEmpty(Naimenovanje) Then Naimenovanje = _JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(frm.TarifniBroj, _JCI.Posao, Naimenovanje, R133P3.Text, R133P4I.Text, R133P5I.Text, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).StopaCarine, Sifra, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS - 1).SifraAkciza)
                                If frm.TarifniBroj.Length = 12 Then
                                    R133P1.Text = frm.TarifniBroj.Substring(0, 8)
                                    R133P2.Text = frm.TarifniBroj.Substring(8, 4)
                                End If
                                R133P4II.Text = ""
                                R133P5II.Text = ""
                                R131P4.Select(R131P4.Text.Length, 0)
                                If _JCI.Posao = ePosao.Carinjenje Then R136P1.Text = Sifra

                            Case 2
                                R231P3.Text = frm.TarifniTekst
                                If String.IsNullOrEmpty(Naimenovanje) Then Naimenovanje = _JCI.Naimenovanja(_PrvoNaimenovanjeBIS).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(frm.TarifniBroj, _JCI.Posao, Naimenovanje, R233P3.Text, R233P4I.Text, R233P5I.Text, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS).StopaCarine, Sifra, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS).SifraAkciza)
                                If frm.TarifniBroj.Length = 12 Then
                                    R233P1.Text = frm.TarifniBroj.Substring(0, 8)
                                    R233P2.Text = frm.TarifniBroj.Substring(8, 4)
                                End If
                                R233P4II.Text = ""
                                R233P5II.Text = ""
                                R231P4.Select(R231P4.Text.Length, 0)
                                If _JCI.Posao = ePosao.Carinjenje Then R236P1.Text = Sifra
                            Case 0
                                R331P3.Text = frm.TarifniTekst
                                If String.IsNullOrEmpty(Naimenovanje) Then Naimenovanje = _JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).RUB34P1.ToUpper

                                _Shared.Sifarnici.VratiVrednostiZaTarifnuOznaku(frm.TarifniBroj, _JCI.Posao, Naimenovanje, R333P3.Text, R333P4I.Text, R333P5I.Text, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).StopaCarine, Sifra, _JCI.Naimenovanja(_PrvoNaimenovanjeBIS + 1).SifraAkciza)
                                If frm.TarifniBroj.Length = 12 Then
                                    R333P1.Text = frm.TarifniBroj.Substring(0, 8)
                                    R333P2.Text = frm.TarifniBroj.Substring(8, 4)
                                End If
                                R333P4II.Text = ""
                                R333P5II.Text = ""
                                R331P4.Select(R331P4.Text.Length, 0)
                                If _JCI.Posao = ePosao.Carinjenje Then R336P1.Text = Sifra
                        End Select
                End Select
            End If

            ' Runs after every confirmed dialog, with or without a ruling, so the EUR preference
            ' and specification checks see the new documents.
            ProveriPovlasticuZaEUR(JCI.Naimenovanja(NaimenovanjeRB - 1), False)
            ProveriEURSpecifikacija(JCI.Naimenovanja(NaimenovanjeRB - 1))

            _nijeSnimljen = True
        End If
    End Sub

    ''' <summary>
    ''' The dialog works on a copy from Kopiraj, so Cancel leaves _JCI untouched. On OK the copy
    ''' replaces _JCI and the page being shown is redrawn.
    ''' </summary>
    Private Sub PrikaziObracunDazbina()
        Dim frm As New frmObracunDazbina

        frm.JCI = JCI.Kopiraj
        If frm.ShowDialog = DialogResult.OK Then
            ' The timer is stopped while _JCI is swapped and restarted afterwards, so it cannot
            ' fire midway.
            _timerSnimanje.Stop()
            ' Izmena is carried over from the current instance, not taken from the copy.
            frm.JCI.Izmena = _JCI.Izmena
            _JCI = frm.JCI
            NijeSnimljen = True
            _timerSnimanje.Start()
            If _PrvoNaimenovanjeBIS = 0 Then PrikaziPodatkeJCI() Else PrikaziPodatkeBIS(_PrvoNaimenovanjeBIS)
        End If
    End Sub

    ''' <summary>
    ''' Returns "SPECIFIKACIJA" when the item is marked with a specification. Otherwise each
    ''' document becomes Zbirni(Sifra)(filled fields joined by "/"), and documents are separated by
    ''' "/". For example, Zbirni "A", Sifra "123", BrojDok "45" and Godina "7" give "A(123)(45/7)".
    ''' An item with no documents gives "".
    ''' </summary>
    Private Function PopuniPoljePrilozeneIsprave(RBNaimenovanje As Integer) As String
        Dim pom As String = ""
        Dim br As Integer

        br = (RBNaimenovanje - 1)

        If JCI.Naimenovanja(br).SpecifikacijaR44 Then
            pom = "SPECIFIKACIJA"
        Else

            For Each Isprava As clsPrilozeneIsprave In JCI.Naimenovanja(br).PrilozeneIsprave
                If pom.Trim <> "" Then pom &= "/"
                pom &= Isprava.Zbirni

                pom &= "(" & Isprava.Sifra & ")"
                pom &= "("
                If Isprava.OriginalDok <> "" Then pom &= Isprava.OriginalDok & "/"
                ' Iznos is parsed with CDbl and formatted "n" under the current culture, so
                ' non-numeric text raises an error.
                If Isprava.Iznos <> "" Then pom &= CDbl(Isprava.Iznos).ToString("n") & "/"
                If Isprava.Valuta <> "" Then pom &= Isprava.Valuta & "/"
                If Isprava.CI <> "" Then pom &= Isprava.CI & "/"
                If Isprava.VrstaIsprave <> "" Then pom &= Isprava.VrstaIsprave & "/"
                If Isprava.BrojDok <> "" Then pom &= Isprava.BrojDok & "/"
                If Isprava.Godina <> "" Then pom &= Isprava.Godina & "/"
                If Isprava.Proizvod <> "" Then pom &= Isprava.Proizvod & "/"
                If Isprava.Datum <> "" Then pom &= Isprava.Datum & "/"
                If Isprava.PIB <> "" Then pom &= Isprava.PIB & "/"
                ' Drops the trailing separator. A document with no filled fields still yields
                ' "()".
                If pom.EndsWith("/") Then pom = pom.Remove(pom.Length - 1, 1)
                pom &= ")"
            Next

        End If

        Return pom
    End Function

    ''' <summary>
    ''' Wraps the text by inserting CRLF only at a ")/" boundary, measured with txtPolje's font
    ''' against its width. j holds the index of the "/", so each new line starts with "/". f without
    ''' CRLFs counts the source characters already emitted. If no boundary lies past them, the line
    ''' is left overlong.
    ''' </summary>
    Private Sub SrediPrilozeneIsprave(txtPolje As TextBoxEx)
        Dim Linija As Integer
        Dim pom As String = txtPolje.Text
        Dim f As String = ""
        Dim k As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim p As String
        Dim g As System.Drawing.Graphics = txtBrojBIS.CreateGraphics

        For Each c As Char In pom.ToCharArray
            ' On the first character p is still Nothing, which concatenates as "", so no boundary
            ' can match.
            If i > 0 Then p = New String(pom.ToCharArray(i - 1, 1))
            If p & c = ")/" Then
                j = i
            End If
            k &= c
            Linija = g.MeasureString(k, txtPolje.Font).Width
            If Linija > txtPolje.Width AndAlso j > f.Replace(vbCrLf, "").Length Then
                f &= pom.Substring(f.Replace(vbCrLf, "").Length, j - f.Replace(vbCrLf, "").Length) & vbCrLf
                k = pom.Substring(j, i - j + 1)
            End If
            i += 1
        Next
        g.Dispose()

        ' Whatever remains after the last break becomes the final line.
        f &= k

        txtPolje.Text = f
    End Sub

    ''' <summary>
    ''' Copies the chosen guarantee into the R48 fields, including the tax number.
    ''' </summary>
    Private Sub PrikaziGarancije()
        Dim frm As New frmIzborGarancije

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            R48P1.Text = frm.TipGarancije
            R48P2.Text = frm.PIB
            R48P3.Text = frm.SifraCO
            R48P4.Text = frm.BrojGarancije
            R48P5.Text = frm.Godina
        End If
    End Sub

    ''' <summary>
    ''' Transit variant: it fills the R52 fields in a different order and does not use the tax
    ''' number.
    ''' </summary>
    Private Sub PrikaziGarancijeTranzit()
        Dim frm As New frmIzborGarancije

        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            R52P4.Text = frm.TipGarancije
            R52P1.Text = frm.SifraCO
            R52P2.Text = frm.BrojGarancije
            R52P3.Text = frm.Godina
        End If
    End Sub

    ''' <summary>
    ''' Shows the given text in a modal viewer.
    ''' </summary>
    Private Sub PrikaziPravilnik(txt As String)
        Dim frm As New frmPravilnik

        frm.rchPravilnik.Text = txt
        frm.ShowDialog()
    End Sub
End Class
