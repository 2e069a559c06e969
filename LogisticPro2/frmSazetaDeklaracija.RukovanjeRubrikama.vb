' Keeps the form's text boxes and the _SazetaDeklaracija object in step. TextChanged copies each
' box's text into the matching RUB property, either on the declaration itself or on the
' Naimenovanja item at _NaimenovanjeNDX, and sets NijeSnimljen. Enter and KeyDown read the
' clsPoljeOpis in each box's Tag to show hints and run the function-key helpers (code lists,
' calculator, address book, guarantees, date, time, place). Leave cleans up some values and
' recomputes RCP1 from R5P1. Helpers that set a box's Text fire TextChanged again, which is how
' their results reach the object.
Imports Logistic.Documents
Imports Logistic.General
Imports Logistic.User
Imports Logistic.Controls
Imports Logistic.Biznis
Imports LogisticPro2.SharedModule


Partial Public Class frmSazetaDeklaracija
    Inherits Form

    ''' <summary>
    ''' Each box maps to exactly one property, and the sender is matched by its Name. The label
    ''' shows the length of the edited box, e.g. "Ch 12" for twelve characters.
    ''' </summary>
    Private Sub Sazeta_TextChanged(sender As Object, e As EventArgs) Handles RAP2.TextChanged, RAP1.TextChanged,
        R1P1.TextChanged, R1P2.TextChanged, R1P3.TextChanged, R2P1.TextChanged, R2P2.TextChanged, R2P3.TextChanged,
        R2P4.TextChanged, R2P5.TextChanged, R2P6.TextChanged, R5P2.TextChanged, R5P1.TextChanged, R3P1.TextChanged,
        R4P1.TextChanged, R4P2.TextChanged, R6P5.TextChanged, R6P3.TextChanged, R6P2.TextChanged, R6P1.TextChanged,
        R6P4.TextChanged, RCP1.TextChanged, R12P1.TextChanged, R12P2.TextChanged, R12P3.TextChanged, R3P2.TextChanged,
        R3P3.TextChanged, R12P4.TextChanged
        ' While Ucitavanje is set, text written into the boxes by code is neither copied back nor
        ' counted as an unsaved change.
        If _SazetaDeklaracija.Ucitavanje Then Exit Sub
        NijeSnimljen = True
        lblDuzinaTeksta.Text = "Ch " + DirectCast(sender, TextBoxEx).Text.Length.ToString
        Select Case sender.name
            Case R1P1.Name : _SazetaDeklaracija.RUB1P1 = R1P1.Text
            Case R1P2.Name : _SazetaDeklaracija.RUB1P2 = R1P2.Text
            Case R1P3.Name : _SazetaDeklaracija.RUB1P3 = R1P3.Text
            Case R2P1.Name : _SazetaDeklaracija.RUB2P1 = R2P1.Text
            Case R2P2.Name : _SazetaDeklaracija.RUB2P2 = R2P2.Text
            Case R2P3.Name : _SazetaDeklaracija.RUB2P3 = R2P3.Text
            Case R2P4.Name : _SazetaDeklaracija.RUB2P4 = R2P4.Text
            Case R2P5.Name : _SazetaDeklaracija.RUB2P5 = R2P5.Text
            Case R2P6.Name : _SazetaDeklaracija.RUB2P6 = R2P6.Text
            Case RAP1.Name : _SazetaDeklaracija.RUBAP1 = RAP1.Text
            Case RAP2.Name : _SazetaDeklaracija.RUBAP2 = RAP2.Text
            Case R3P1.Name : _SazetaDeklaracija.RUB3P1 = R3P1.Text
            Case R3P2.Name : _SazetaDeklaracija.RUB3P2 = R3P2.Text
            Case R3P3.Name : _SazetaDeklaracija.RUB3P3 = R3P3.Text
            Case R4P2.Name : _SazetaDeklaracija.RUB4P2 = R4P2.Text
            Case R4P1.Name : _SazetaDeklaracija.RUB4P1 = R4P1.Text
            Case R5P1.Name : _SazetaDeklaracija.RUB5P1 = R5P1.Text
            Case R5P2.Name : _SazetaDeklaracija.RUB5P2 = R5P2.Text
            Case R6P1.Name : _SazetaDeklaracija.RUB6P1 = R6P1.Text
            Case R6P2.Name : _SazetaDeklaracija.RUB6P2 = R6P2.Text
            Case R6P3.Name : _SazetaDeklaracija.RUB6P3 = R6P3.Text
            Case R6P4.Name : _SazetaDeklaracija.RUB6P4 = R6P4.Text
            Case R6P5.Name : _SazetaDeklaracija.RUB6P5 = R6P5.Text
            Case RCP1.Name : _SazetaDeklaracija.RUBCP1 = RCP1.Text
            Case R12P1.Name : _SazetaDeklaracija.RUB12P1 = R12P1.Text
            Case R12P2.Name : _SazetaDeklaracija.RUB12P2 = R12P2.Text
            Case R12P3.Name : _SazetaDeklaracija.RUB12P3 = R12P3.Text
            Case R12P4.Name : _SazetaDeklaracija.RUB12P4 = R12P4.Text
        End Select
    End Sub
    ''' <summary>
    ''' Writes go to the item at _NaimenovanjeNDX, so that index must point at an existing element
    ''' before any of these boxes change. R7P1 has no Case, so its edits only set NijeSnimljen and
    ''' update the counter.
    ''' </summary>
    Private Sub SazetaNaimenovanje_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles R7P1.TextChanged, R8P1.TextChanged, R9P1.TextChanged, R9P2.TextChanged, R11P1.TextChanged, R11P2.TextChanged, R11P3.TextChanged, R11P4.TextChanged, R11P5.TextChanged, R9P3.TextChanged, R10P1.TextChanged, R8P2.TextChanged, RBP1.TextChanged, MRN.TextChanged
        If _SazetaDeklaracija.Ucitavanje Then Exit Sub
        NijeSnimljen = True
        lblDuzinaTeksta.Text = "Ch " + DirectCast(sender, TextBoxEx).Text.Length.ToString
        Select Case sender.name
            Case R8P2.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB8P2 = R8P2.Text
            ' An empty or blank box stores 0; otherwise the trimmed text is stored, so "  12 "
            ' becomes "12".
            Case R10P1.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB10P1 = IIf(R10P1.Text.Trim = "", 0, R10P1.Text.Trim)
            Case R9P3.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB9P3 = R9P3.Text
                ' BrojRedova takes R9P3's line count if it has at least one line fewer than RBP1,
                ' otherwise RBP1's count. With 3 and 4 lines the result is 3 (3 >= 3); with 3 and
                ' 5 it is 5.
                If R9P3.Lines.Length >= RBP1.Lines.Length - 1 Then
                    _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).BrojRedova = R9P3.Lines.Length
                Else
                    _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).BrojRedova = RBP1.Lines.Length
                End If
            Case R11P4.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB11P4 = R11P4.Text
            Case R11P3.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB11P3 = R11P3.Text
            Case R11P5.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB11P5 = R11P5.Text
            Case R11P2.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB11P2 = R11P2.Text
            Case R11P1.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB11P1 = R11P1.Text
            Case R9P2.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB9P2 = R9P2.Text
            Case R9P1.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB9P1 = R9P1.Text
            Case R8P1.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUB8P1 = R8P1.Text
            Case RBP1.Name
                _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).RUBBP1 = RBP1.Text
                ' The same rule is repeated here so BrojRedova is recomputed whichever of R9P3 or
                ' RBP1 changes.
                If R9P3.Lines.Length >= RBP1.Lines.Length - 1 Then
                    _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).BrojRedova = R9P3.Lines.Length
                Else
                    _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).BrojRedova = RBP1.Lines.Length
                End If
            Case MRN.Name : _SazetaDeklaracija.Naimenovanja(_NaimenovanjeNDX).MRN = MRN.Text
        End Select
    End Sub
    Private Sub Sazeta_KeyDown(sender As Object, e As KeyEventArgs) Handles RAP2.KeyDown, RAP1.KeyDown,
        R1P1.KeyDown, R1P2.KeyDown, R1P3.KeyDown, R7P1.KeyDown, R8P1.KeyDown, R9P1.KeyDown, R9P2.KeyDown,
        R11P1.KeyDown, R11P2.KeyDown, R11P3.KeyDown, R11P4.KeyDown, R11P5.KeyDown, R9P3.KeyDown, R10P1.KeyDown,
        R8P2.KeyDown, RBP1.KeyDown, R2P1.KeyDown, R2P2.KeyDown, R2P3.KeyDown, R2P4.KeyDown, R2P5.KeyDown,
        R2P6.KeyDown, R5P2.KeyDown, R5P1.KeyDown, R3P1.KeyDown, R4P1.KeyDown, R4P2.KeyDown, R6P5.KeyDown,
        R6P3.KeyDown, R6P2.KeyDown, R6P1.KeyDown, R6P4.KeyDown, RCP1.KeyDown, R12P1.KeyDown, R12P2.KeyDown,
        R12P3.KeyDown, R12P4.KeyDown, R3P2.KeyDown, R3P3.KeyDown, MRN.KeyDown
        ' Every box wired here must carry a clsPoljeOpis in Tag, because each function key reads
        ' its members.
        Dim objPoljeOpis As clsPoljeOpis = CType(DirectCast(sender, TextBoxEx).Tag, clsPoljeOpis)

        Select Case e.KeyCode
            Case Keys.F1 : PrikaziPravilnik(objPoljeOpis.Pravilnik)
            ' F2 opens a code list only for fields whose descriptor names a nonzero list type.
            Case Keys.F2 : If objPoljeOpis.TipSifarnika <> 0 Then PrikaziSifarnik(sender, objPoljeOpis)
            ' F3 opens the calculator only when the descriptor's Kalkulator is 1.
            Case Keys.F3 : If objPoljeOpis.Kalkulator = 1 Then PrikaziKalkulator(sender) Else Exit Select
            Case Keys.F4
                Select Case DirectCast(sender, TextBoxEx).Name
                    ' F4 does something different for each field; fields not listed ignore it.
                    Case R1P1.Name, R1P2.Name : PrikaziAdresar(R1P1, R1P2)
                    ' SelectAll after the insert makes the next keystroke replace the value rather
                    ' than append to it.
                    Case R5P1.Name : R5P1.Text = _Shared.OsnovnaPodesavanja.Datum : R5P1.SelectAll()
                    Case R5P2.Name : R5P2.Text = _Shared.OsnovnaPodesavanja.Vreme : R5P2.SelectAll()
                    Case R12P1.Name : UpisiMesto(R12P1)
                    Case R12P2.Name : R12P2.Text = _Shared.OsnovnaPodesavanja.Datum
                    ' Any of the five R6 boxes opens the guarantee picker, which fills all five at
                    ' once.
                    Case R6P1.Name, R6P2.Name, R6P3.Name, R6P4.Name, R6P5.Name : PrikaziGarancije()
                    Case Else : Exit Select
                End Select
            Case Keys.F5 : UnosBrojaBISObrasca(sender)
            ' F6 inserts the predefined text only into a blank box, so typed content is never
            ' overwritten.
            Case Keys.F6 : If DirectCast(sender, TextBoxEx).Text.Trim = "" Then DirectCast(sender, TextBoxEx).Text = objPoljeOpis.PredefinisanTekst
            ' F8 toggles Blokirano on the box and mirrors it in the descriptor as 1 or 0; the
            ' status line is then refreshed from the descriptor.
            Case Keys.F8 : If DirectCast(sender, TextBoxEx).Blokirano Then
                    DirectCast(sender, TextBoxEx).Blokirano = False : objPoljeOpis.Blokirano = 0
                Else
                    DirectCast(sender, TextBoxEx).Blokirano = True : objPoljeOpis.Blokirano = 1
                End If : lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
            Case Else : Exit Select
        End Select
    End Sub
    Private Sub Sazeta_Enter(sender As Object, e As EventArgs) Handles RAP2.Enter, RAP1.Enter,
        R1P1.Enter, R1P2.Enter, R1P3.Enter, R7P1.Enter, R8P1.Enter, R9P1.Enter, R9P2.Enter,
        R11P1.Enter, R11P2.Enter, R11P3.Enter, R11P4.Enter, R11P5.Enter, R9P3.Enter, R10P1.Enter,
        R8P2.Enter, RBP1.Enter, R2P1.Enter, R2P2.Enter, R2P3.Enter, R2P4.Enter, R2P5.Enter,
        R2P6.Enter, R5P2.Enter, R5P1.Enter, R3P1.Enter, R4P1.Enter, R4P2.Enter, R6P5.Enter,
        R6P3.Enter, R6P2.Enter, R6P1.Enter, R6P4.Enter, RCP1.Enter, R12P1.Enter, R12P2.Enter,
        R12P3.Enter, R12P4.Enter, R3P2.Enter, R3P3.Enter, MRN.Enter
        ' Entering a box shows its name, its descriptor's status message and its current length.
        Dim objPoljeOpis As clsPoljeOpis = CType(DirectCast(sender, TextBoxEx).Tag, clsPoljeOpis)
        lblOznakaRubrike.Text = DirectCast(sender, TextBoxEx).Name
        lblStatusnaPoruka.Text = objPoljeOpis.StatusnaPoruka
        lblDuzinaTeksta.Text = "Ch " + DirectCast(sender, TextBoxEx).Text.Length.ToString

        Select Case DirectCast(sender, TextBoxEx).Name
            ' For fields with an F4 action, the hint replaces an empty status message or is
            ' appended after four spaces.
            Case R1P1.Name, R1P2.Name : If lblStatusnaPoruka.Text.Trim = "" Then lblStatusnaPoruka.Text = "(F4) - Adresar" Else lblStatusnaPoruka.Text += "    (F4) - Adresar"
            Case R5P1.Name, R12P2.Name : If lblStatusnaPoruka.Text.Trim = "" Then lblStatusnaPoruka.Text = "(F4) - Datum" Else lblStatusnaPoruka.Text += "    (F4) - Datum"
            Case R5P2.Name : If lblStatusnaPoruka.Text.Trim = "" Then lblStatusnaPoruka.Text = "(F4) - Vreme" Else lblStatusnaPoruka.Text += "    (F4) - Vreme"
            Case R12P1.Name : If lblStatusnaPoruka.Text.Trim = "" Then lblStatusnaPoruka.Text = "(F4) - Mesto" Else lblStatusnaPoruka.Text += "    (F4) - Mesto"
        End Select
    End Sub

    Private Sub Sazeta_Leave(sender As Object, e As EventArgs) Handles RAP2.Leave, RAP1.Leave,
        R1P1.Leave, R1P2.Leave, R1P3.Leave, R7P1.Leave, R8P1.Leave, R9P1.Leave, R9P2.Leave,
        R11P1.Leave, R11P2.Leave, R11P3.Leave, R11P4.Leave, R11P5.Leave, R9P3.Leave, R10P1.Leave,
        R8P2.Leave, RBP1.Leave, R2P1.Leave, R2P2.Leave, R2P3.Leave, R2P4.Leave, R2P5.Leave,
        R2P6.Leave, R5P2.Leave, R5P1.Leave, R3P1.Leave, R4P1.Leave, R4P2.Leave, R6P5.Leave,
        R6P3.Leave, R6P2.Leave, R6P1.Leave, R6P4.Leave, RCP1.Leave, R12P1.Leave, R12P2.Leave,
        R12P3.Leave, R12P4.Leave, R3P2.Leave, R3P3.Leave, MRN.Leave
        Select Case DirectCast(sender, TextBoxEx).Name
            ' Spaces and hyphens are stripped, so "123-456 78" becomes "12345678"; setting Text
            ' fires TextChanged, which stores the cleaned value.
            Case R2P1.Name : R2P1.Text = R2P1.Text.Replace(" ", "").Replace("-", "")
            Case R2P2.Name : R2P2.Text = R2P2.Text.Replace(" ", "").Replace("-", "")
            ' The deadline in RCP1 is recomputed only when R5P1 holds a day-first date (dd.MM.yyyy,
            ' as F4 writes it), read the same under any culture. Otherwise RCP1 keeps its previous value.
            Case R5P1.Name
                Dim Datum As Date
                ' The second pattern also accepts a trailing dot, and surrounding blanks are
                ' ignored.
                If Date.TryParseExact(R5P1.Text, {"d.M.yyyy", "d.M.yyyy."}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, Datum) Then UpisiRok(RCP1, Datum)
        End Select
    End Sub
    ''' <summary>
    ''' The descriptor's Sifra and Naziv hold control names. On OK, the chosen code and name go into
    ''' the direct children of pnlSazeta with those names, which may be the current box or other
    ''' boxes.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal objPoljeOpis As clsPoljeOpis)
        Dim frmSif As New frmSifarnik
        frmSif.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        frmSif.SifarnikTip = objPoljeOpis.TipSifarnika
        frmSif.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(objPoljeOpis.TipSifarnika).ToUpper
        If frmSif.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each ctlControl As Control In pnlSazeta.Controls
                If ctlControl.Name = objPoljeOpis.Sifra Then ctlControl.Text = frmSif.Sifra
                If ctlControl.Name = objPoljeOpis.Naziv Then ctlControl.Text = frmSif.Naziv
                txtPolje.SelectAll()
            Next
        End If
    End Sub
    Private Sub PrikaziKalkulator(ByVal txtPolje As TextBoxEx)
        Dim frmKalk As New frmKalkulator
        frmKalk.ZaPrebacivanje = True
        If frmKalk.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The calculator display is parsed with the current culture, and "n" formats it with
            ' that culture's group separators and decimal digits.
            Dim Iznos As Decimal = Decimal.Parse(frmKalk.txtDisplej.Text.Trim())
            txtPolje.Text = Iznos.ToString("n")
            txtPolje.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' The second box receives "name, place, address", or "name, address" when the place is blank.
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtPIB As TextBoxEx, ByVal txtNazivAdresa As TextBoxEx)
        Dim frm As New frmAdresar
        Dim MestoAdresa As String = ""
        frm.IzborZaObrazac = True
        If frm.ShowDialog = DialogResult.OK Then
            txtPIB.Text = frm.txtPIB.Text
            MestoAdresa = frm.txtMesto.Text
            If MestoAdresa.Trim <> "" Then MestoAdresa += ", "
            MestoAdresa += frm.txtAdresa.Text
            txtNazivAdresa.Text = frm.txtNaziv.Text : txtNazivAdresa.Text += ", " + MestoAdresa
        End If
    End Sub
    Private Sub PrikaziPrilozeneIsprave(txtIsprave As TextBoxEx, ByVal NaimenovanjeRB As Integer)
    End Sub
    Private Function PopuniPoljePrilozeneIsprave(RBNaimenovanje As Integer) As String
        Return ""
    End Function
    ''' <summary>
    ''' Wraps the text only at ")/" pairs. PoslednjaPrelomLinija records the index of the "/", and
    ''' the length of ShortStr without CRLFs counts how many source characters have already been
    ''' emitted. When the current line gets wider than the box and a newer break point exists, the
    ''' text before the "/" is emitted with a CRLF, and the line restarts at the "/". If a line has
    ''' no later ")/", it stays wider than the box.
    ''' </summary>
    Private Sub SrediPrilozeneIsprave(txtPolje As TextBoxEx)
        Dim Tekst As String = txtPolje.Text
        Dim ShortStr As String = ""
        Dim sLinija As String = ""
        Dim NWidth As Integer, PoslednjaPrelomLinija As Integer = 0, Pozicija As Integer = 0
        Dim ss As String = Nothing
        ' Widths are measured with a Graphics from txtBrojBIS but with txtPolje's font; the
        ' Graphics is disposed after the loop.
        Dim grMerenje As System.Drawing.Graphics = Me.txtBrojBIS.CreateGraphics
        For Each s As Char In Tekst.ToCharArray
            If Pozicija > 0 Then ss = New String(Tekst.ToCharArray(Pozicija - 1, 1))
            If ss + CStr(s) = ")/" Then PoslednjaPrelomLinija = Pozicija
            sLinija += CStr(s)
            NWidth = CInt(grMerenje.MeasureString(sLinija, txtPolje.Font).Width)
            If NWidth > txtPolje.Width AndAlso PoslednjaPrelomLinija > ShortStr.Replace(vbCrLf, "").Length Then
                ' With a box about ten characters wide, "A(1)/B(2)/C(3)" overflows at "C" (index
                ' 10) with the break at index 9, giving "A(1)/B(2)" plus CRLF, and "/C" starts the
                ' next line.
                ShortStr = ShortStr + Tekst.Substring(ShortStr.Replace(vbCrLf, "").Length, PoslednjaPrelomLinija - ShortStr.Replace(vbCrLf, "").Length) + vbCrLf
                sLinija = Tekst.Substring(PoslednjaPrelomLinija, Pozicija - PoslednjaPrelomLinija + 1)
            End If
            Pozicija += 1
        Next
        grMerenje.Dispose()
        ShortStr += sLinija : txtPolje.Text = ShortStr
    End Sub
    ''' <summary>
    ''' Each assignment fires TextChanged, which copies the chosen guarantee into RUB6P1 to RUB6P5.
    ''' </summary>
    Private Sub PrikaziGarancije()
        Dim Forma As New frmIzborGarancije
        If Forma.ShowDialog = Windows.Forms.DialogResult.OK Then
            R6P4.Text = Forma.TipGarancije
            R6P5.Text = Forma.PIB
            R6P1.Text = Forma.SifraCO
            R6P2.Text = Forma.BrojGarancije
            R6P3.Text = Forma.Godina
        End If
    End Sub
    Private Sub PrikaziPravilnik(txt As String)
        ' Using disposes the modal form once it is closed.
        Using Forma As New frmPravilnik
            Forma.rchPravilnik.Text = txt
            Forma.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Fills in the place of the logged-in organisational unit.
    ''' </summary>
    Private Sub UpisiMesto(txtPolje As TextBoxEx)
        txtPolje.Text = _Shared.UlogovanaOrgJed.Mesto
    End Sub
    ''' <summary>
    ''' Writes Datum plus RokSazeta days as dd.MM.yyyy; for example, with RokSazeta of 3, the 30th
    ''' of a 31-day month gives the 2nd of the next month.
    ''' </summary>
    Private Sub UpisiRok(txtPolje As TextBoxEx, Datum As DateTime)
        ' Any exception, such as a result beyond the DateTime range, is swallowed and the box
        ' keeps its previous text.
        Try
            txtPolje.Text = Datum.AddDays(_Shared.OsnovnaPodesavanja.RokSazeta).ToString("dd.MM.yyyy")
        Catch ex As Exception
        End Try
    End Sub
End Class
