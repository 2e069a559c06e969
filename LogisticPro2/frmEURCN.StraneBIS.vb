Imports Logistic.Controls
Imports Logistic.Biznis
Imports Logistic.Documents

''' <summary>
''' Druga strana EUR-CN: dodatni listovi (EURCNBIS) na pnlEURCNBis, kao listovi frmCT2. _EURCNBISNDX
''' je list na ekranu, -1 je prva strana; polje R1xPy lista je EURCNBIS(i).RUBxPy.
''' </summary>
Partial Public Class frmEURCN
    Inherits System.Windows.Forms.Form

    Private Sub PrikaziEURCNBIS(ByVal ndx As Integer)
        ' Raising the loading flag first keeps EURCNBIS_TextChanged from writing the loaded values
        ' back into the sheet or marking the document as unsaved while the boxes are filled.
        _Ucitavanje = True
        pnlEURCN.Hide()
        pnlEURCNBis.Left = pnlEURCN.Left
        pnlEURCNBis.Show()
        pnlEURCNBis.BringToFront()
        ' Only controls placed directly on pnlEURCNBis are visited, and the exact-type check skips
        ' any other control kind, including subclasses of TextBoxEx.
        For Each c As Control In pnlEURCNBis.Controls
            ' The first two characters of the box name are dropped to get the property name, so
            ' R112P3 reads the sheet's RUB12P3 and R16P1 reads RUB6P1.
            If c.GetType Is GetType(TextBoxEx) Then c.Text = CallByName(_EURCN.EURCNBIS(ndx), "RUB" & c.Name.Substring(2), CallType.Get)
        Next
        _Ucitavanje = False
        ' The index is stored only after the boxes are filled, and PodesiNavigaciju reads it, so
        ' the buttons and page counter reflect the sheet just shown.
        _EURCNBISNDX = ndx
        PodesiNavigaciju()
    End Sub

    Private Sub PrikaziStranu(ByVal ndx As Integer)
        If ndx < 0 Then
            PrikaziEURCN()
        Else
            ' Any index beyond the last extra sheet is clamped to the last one.
            PrikaziEURCNBIS(Math.Min(ndx, _EURCN.EURCNBIS.Count - 1))
        End If
    End Sub

    Private Sub PodesiNavigaciju()
        ' The first page is -1, so going back is possible from any extra sheet.
        cmdPrvi.Enabled = _EURCNBISNDX > -1
        cmdPrethodni.Enabled = _EURCNBISNDX > -1
        ' Forward is enabled only before the last sheet; with no extra sheets, -1 < -1 is false on
        ' the first page.
        cmdSledeci.Enabled = _EURCNBISNDX < _EURCN.EURCNBIS.Count - 1
        cmdPoslednji.Enabled = _EURCNBISNDX < _EURCN.EURCNBIS.Count - 1
        cmdOduzmi.Enabled = _EURCN.EURCNBIS.Count > 0
        ' Page numbers are 1-based and count the first page, so index 1 with 3 extra sheets shows
        ' "3 od 4", and the first page shows "1 od 4".
        txtBrojBIS.Text = (_EURCNBISNDX + 2).ToString & " od " & (_EURCN.EURCNBIS.Count + 1).ToString
    End Sub

    Private Sub DodajNovuStranu()
        ' The page count is capped at 999 extra sheets, and no sheet is added at the limit.
        If _EURCN.EURCNBIS.Count = 999 Then
            MessageBox.Show("Nemožete dodati više od 999 strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim bis As New clsEURCNBIS
        ' RedniBroj is 1-based and follows the list position, so the third sheet added gets 3.
        bis.RedniBroj = _EURCN.EURCNBIS.Count + 1
        bis.BrojDokumenta = _EURCN.BrojDokumenta
        _EURCN.EURCNBIS.Add(bis)
        ' The document is saved before the new sheet is displayed.
        SnimiEURCN()
        PrikaziEURCNBIS(_EURCN.EURCNBIS.Count - 1)
    End Sub

    Private Sub ObrisiStranu()
        If _EURCN.EURCNBIS.Count = 0 Then Exit Sub
        If MessageBox.Show("Da li ste sigurni da želite da obrišete poslednji dodatni list?", "Potvrdi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The last sheet is always the one removed, whichever sheet is on screen.
        _EURCN.EURCNBIS.RemoveAt(_EURCN.EURCNBIS.Count - 1)
        SnimiEURCN()
        ' If the displayed sheet was removed, the view moves to the new last sheet; when none
        ' remain, Min(0, -1) gives -1 and the first page is shown.
        PrikaziStranu(Math.Min(_EURCNBISNDX, _EURCN.EURCNBIS.Count - 1))
    End Sub

    Private Sub EURCNBIS_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            R16P1.TextChanged, R17P1.TextChanged, R18P1.TextChanged, R19P1.TextChanged, R110P1.TextChanged, R111P1.TextChanged,
            R112P1.TextChanged, R112P2.TextChanged, R112P3.TextChanged, R112P4.TextChanged, R112P5.TextChanged, R112P6.TextChanged, R112P7.TextChanged,
            R113P1.TextChanged, R113P2.TextChanged, R113P3.TextChanged, R113P4.TextChanged, R113P5.TextChanged
        ' The handler is skipped during loading, and also while the first page is shown, so that
        ' hidden boxes do not write into a sheet.
        If _Ucitavanje OrElse _EURCNBISNDX < 0 Then Exit Sub
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        NijeSnimljen = True
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        ' The text is written into the displayed sheet's RUB property, named with the same rule
        ' used when loading.
        CallByName(_EURCN.EURCNBIS(_EURCNBISNDX), "RUB" & txt.Name.Substring(2), CallType.Let, txt.Text)
    End Sub

    Private Sub EURCNBIS_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
            R16P1.Enter, R17P1.Enter, R18P1.Enter, R19P1.Enter, R110P1.Enter, R111P1.Enter,
            R112P1.Enter, R112P2.Enter, R112P3.Enter, R112P4.Enter, R112P5.Enter, R112P6.Enter, R112P7.Enter,
            R113P1.Enter, R113P2.Enter, R113P3.Enter, R113P4.Enter, R113P5.Enter
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        lblOznakaRubrike.Text = txt.Name
        ' Each box's Tag must hold a clsPoljeOpis, or this cast fails.
        lblStatusnaPoruka.Text = CType(txt.Tag, clsPoljeOpis).StatusnaPoruka
        lblDuzinaTeksta.Text = "Ch " & txt.Text.Length.ToString
        Select Case txt.Name
            Case R112P6.Name, R113P3.Name
                ' Trim removes the leading spaces when the field has no status message of its own.
                lblStatusnaPoruka.Text = (lblStatusnaPoruka.Text & "    (F4) - Ime i prezime").Trim
            Case R112P7.Name, R113P4.Name
                lblStatusnaPoruka.Text = (lblStatusnaPoruka.Text & "    (F4) - Datum").Trim
        End Select
    End Sub

    ''' <summary>
    ''' F4 upisuje ime korisnika ili datum; ostale tastere obrađuje Rubrika_KeyDown prve strane.
    ''' </summary>
    Private Sub EURCNBIS_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
            R16P1.KeyDown, R17P1.KeyDown, R18P1.KeyDown, R19P1.KeyDown, R110P1.KeyDown, R111P1.KeyDown,
            R112P1.KeyDown, R112P2.KeyDown, R112P3.KeyDown, R112P4.KeyDown, R112P5.KeyDown, R112P6.KeyDown, R112P7.KeyDown,
            R113P1.KeyDown, R113P2.KeyDown, R113P3.KeyDown, R113P4.KeyDown, R113P5.KeyDown
        Dim txt As TextBoxEx = CType(sender, TextBoxEx)
        If e.KeyCode = Keys.F4 Then
            Select Case txt.Name
                ' Setting Text raises EURCNBIS_TextChanged, which stores the inserted value in the
                ' sheet.
                Case R112P6.Name, R113P3.Name
                    txt.Text = _Shared.UlogovaniKorisnik.ImePrezime
                Case R112P7.Name, R113P4.Name
                    txt.Text = _Shared.OsnovnaPodesavanja.Datum
            End Select
        Else
            Rubrika_KeyDown(sender, e)
        End If
    End Sub

End Class
