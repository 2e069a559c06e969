' Builds a SQL condition from the text boxes of an advanced-search dialog, and lets some boxes be
' filled from lookup dialogs by pressing F2. Filter reads each non-blank trimmed box and escapes
' it through SqlTekst. The per-field conditions go into one IN subquery over
' vNaimenovanjaPretraga, and the attached-document conditions go into a second IN subquery over
' NaimPrilozeneIsprave. The KeyDown handlers open tariff, code-list or address-book dialogs and
' copy the chosen values back into the boxes. OK/F5 and Cancel/Escape set DialogResult, so the
' caller can read Filter once the dialog closes.
Imports Logistic.Controls

Partial Class frmNaprednaPretraga

    ''' <summary>
    ''' Returns an empty string when every box is blank. For example, PIB "123" alone in rubric 2
    ''' gives " BrojDokumenta IN (SELECT BrojDokumenta FROM vNaimenovanjaPretraga WHERE RUB2P1 LIKE
    ''' N'%123%')". Every clause ends in " AND ", so the fields can be appended in any order, and
    ''' the tail is cut off once at the end.
    ''' </summary>
    Public ReadOnly Property Filter() As String
        Get
            Dim strFilter As String = ""

            ' RUBRIKA 2

            If txtPIBR2.Text.Trim <> "" Then
                strFilter &= "RUB2P1 LIKE N'%" & SqlTekst(txtPIBR2.Text.Trim) & "%' AND "
            End If
            If txtNazivR2.Text.Trim <> "" Then
                strFilter &= "RUB2P2 LIKE N'%" & SqlTekst(txtNazivR2.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 8

            If txtPIBR8.Text.Trim <> "" Then
                strFilter &= "RUB8P1 LIKE N'%" & SqlTekst(txtPIBR8.Text.Trim) & "%' AND "
            End If
            If txtNazivR8.Text.Trim <> "" Then
                strFilter &= "RUB8P2 LIKE N'%" & SqlTekst(txtNazivR8.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 14

            If txtPIBR14.Text.Trim <> "" Then
                strFilter &= "RUB14P1 LIKE N'%" & SqlTekst(txtPIBR14.Text.Trim) & "%' AND "
            End If
            If txtNazivR14.Text.Trim <> "" Then
                strFilter &= "RUB14P2 LIKE N'%" & SqlTekst(txtNazivR14.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 18

            If txtBrojVozila.Text.Trim <> "" Then
                strFilter &= "RUB18P1 LIKE N'%" & SqlTekst(txtBrojVozila.Text.Trim) & "%' AND "
            End If
            If txtBrojPrikolice.Text.Trim <> "" Then
                strFilter &= "RUB18P2 LIKE N'%" & SqlTekst(txtBrojPrikolice.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 25

            If txtVrstaPrevoza.Text.Trim <> "" Then
                strFilter &= "RUB25P1 LIKE N'%" & SqlTekst(txtVrstaPrevoza.Text.Trim) & "%' AND "
            End If

            If txtCI.Text.Trim <> "" Then
                strFilter &= "RUBAP2 LIKE N'%" & SqlTekst(txtCI.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA TO

            If txtTarifnaOznaka.Text.Trim <> "" Then
                strFilter &= "TarifnaOznaka LIKE N'%" & SqlTekst(txtTarifnaOznaka.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 31
            If txtTrgovackiNaziv.Text.Trim <> "" Then
                strFilter &= "RUB31P4 LIKE N'%" & SqlTekst(txtTrgovackiNaziv.Text.Trim) & "%' AND "
            End If

            ' RUBRIKA 40
            If txtR40Broj.Text.Trim <> "" Then
                ' One box matches either RUB40 or MRN. The parentheses keep the OR from mixing
                ' with the surrounding AND clauses.
                strFilter &= "(RUB40 LIKE N'%" & SqlTekst(txtR40Broj.Text.Trim) & "%' OR MRN LIKE '%" & SqlTekst(txtR40Broj.Text.Trim) & "%') AND "
            End If


            ' RUBRIKA 49

            If txtR49Broj.Text.Trim <> "" Then
                strFilter &= "RUB49 LIKE N'%" & SqlTekst(txtR49Broj.Text.Trim) & "%' AND "
            End If


            ' OBRADA: TRIMEND ' AND '

            If strFilter.EndsWith(" AND ") = True Then
                ' 5 is the length of " AND ", so only the last joiner is removed.
                strFilter = strFilter.Substring(0, strFilter.Length - 5)
            End If

            ' AKO JE SPEC. USLOV POPUNJEN, ONDA GRADI USLOV

            If strFilter.Trim <> "" Then
                ' All view conditions sit in one WHERE, so a document matches only if a single row
                ' of the view satisfies all of them together.
                strFilter = " BrojDokumenta IN (SELECT BrojDokumenta FROM vNaimenovanjaPretraga WHERE " & strFilter & ")"
            End If

            ' REKORDI IZ TABELE 44
            Dim strFilterR44 As String = ""
            If txtR44Vrsta.Text.Trim <> "" Then
                ' The code is compared exactly with =, unlike the other fields, which use
                ' substring LIKE.
                strFilterR44 &= "Sifra = N'" & SqlTekst(txtR44Vrsta.Text.Trim) & "' AND "
            End If
            If txtR44Broj.Text.Trim <> "" Then
                strFilterR44 &= "OriginalDok LIKE N'%" & SqlTekst(txtR44Broj.Text.Trim) & "%' AND "
            End If
            If strFilterR44.Trim <> "" Then
                If strFilter.Trim <> "" Then
                    ' No leading space is needed here, because the first part ends with ")", so
                    ' the result reads ")AND BrojDokumenta ...".
                    strFilter &= "AND "
                End If
                ' Both attachment conditions must hold for the same NaimPrilozeneIsprave row,
                ' whose BrojDeklaracije is matched against BrojDokumenta. The trims strip the
                ' trailing " AND " character by character: "Sifra = N'X' AND " becomes "Sifra =
                ' N'X'". This stops at the closing quote, so the value itself is never cut.
                strFilter &= "BrojDokumenta IN (SELECT BrojDeklaracije FROM NaimPrilozeneIsprave WHERE " & strFilterR44.TrimEnd.TrimEnd("AND".ToCharArray).TrimEnd & ")"
            End If

            Return strFilter
        End Get
    End Property

    ''' <summary>
    ''' Doubling each single quote keeps the value inside its N'...' literal. The characters % and _
    ''' are left as they are, so inside LIKE they still act as wildcards.
    ''' </summary>
    Private Function SqlTekst(ByVal strVrednost As String) As String
        Return strVrednost.Replace("'", "''")
    End Function

    ''' <summary>
    ''' The box receives R33P1 and R33P2 joined with nothing between them, and only when the dialog
    ''' returns OK. The dialog is disposed in both cases.
    ''' </summary>
    Private Sub PrikaziTarifu(ByVal txtPolje As TextBoxEx)
        Dim oFrm As New frmCarinskaTarifa
        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = oFrm.R33P1 & oFrm.R33P2
        End If
        oFrm.Dispose()
    End Sub

    ''' <summary>
    ''' The code-list dialog shows the list of the given type, titled with that type's name in upper
    ''' case. On OK the chosen code replaces the box text and is selected, so typing over it
    ''' replaces it.
    ''' </summary>
    Private Sub PrikaziSifarnik(ByVal txtPolje As TextBoxEx, ByVal TipSifarnika As Integer)
        Dim oFrm As New frmSifarnik
        oFrm.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        oFrm.SifarnikTip = TipSifarnika
        oFrm.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper
        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = oFrm.Sifra
            txtPolje.SelectAll()
        End If
        oFrm.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the address book in selection mode. On OK it copies the chosen PIB and name together,
    ''' so both boxes of a rubric always come from the same entry.
    ''' </summary>
    Private Sub PrikaziAdresar(ByVal txtPIB As TextBoxEx, ByVal txtNaziv As TextBoxEx)
        Dim oFrm As New frmAdresar
        Dim strFilter As String = ""
        oFrm.IzborZaObrazac = True
        If oFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPIB.Text = oFrm.txtPIB.Text
            txtNaziv.Text = oFrm.txtNaziv.Text
        End If
        oFrm.Dispose()
    End Sub

    Private Sub frmNaprednaPretraga_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it, and the caller then reads Filter.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        ' DIALOGRESULT = OK

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click

        ' DIALOGRESULT = CANCEL


        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub txtCI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCI.KeyDown
        Select Case e.KeyCode

            Case Keys.F2

                ' TIP SIFARNIKA = 1 ZEMLJE

                PrikaziSifarnik(txtCI, 1)

        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both boxes of rubric 2, so F2 in either of them fills the PIB and name
    ''' pair.
    ''' </summary>
    Private Sub txtNazivR2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazivR2.KeyDown, txtPIBR2.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziAdresar(txtPIBR2, txtNazivR2)
        End Select
    End Sub

    Private Sub txtPIBR14_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazivR14.KeyDown, txtPIBR14.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziAdresar(txtPIBR14, txtNazivR14)
        End Select
    End Sub

    Private Sub txtNazivR8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNazivR8.KeyDown, txtPIBR8.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziAdresar(txtPIBR8, txtNazivR8)
        End Select
    End Sub

    ''' <summary>
    ''' F2 opens the code list of type 5 for this box.
    ''' </summary>
    Private Sub txtVrstaPrevoza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVrstaPrevoza.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziSifarnik(txtVrstaPrevoza, 5)
        End Select
    End Sub

    Private Sub txtTarifnaOznaka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTarifnaOznaka.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                PrikaziTarifu(txtTarifnaOznaka)
        End Select
    End Sub

    ''' <summary>
    ''' F5 and Escape close the form with the same results as the OK and exit buttons.
    ''' </summary>
    Private Sub frmNaprednaPretraga_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub
End Class
