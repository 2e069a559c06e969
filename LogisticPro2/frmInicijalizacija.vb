' Collects the company details, a first organizational unit and an administrator account, then
' saves them together as the program's initial setup. The OK button runs SnimiPodatke, which fills
' the shared settings and new unit and user objects, checks the password confirmation, sets the
' shared logged-in user and unit, and calls the settings save. The _nezatvaraj flag links saving
' to closing: each failure path sets it, and the Closing handler then cancels one close.
Imports Logistic.Controls
Imports Logistic.User
Imports Logistic.General

Public Class frmInicijalizacija
    ''' <summary>
    ''' When True, the next Closing event is cancelled so the user can correct the input.
    ''' </summary>
    Private _nezatvaraj As Boolean


    Private Sub SnimiPodatke()
        ' Cleared first so a flag left by an earlier attempt cannot block closing after a
        ' successful save.
        _nezatvaraj = False
        Dim tmp As New clsPodesavanjeUser
        Dim tmpOJ As New clsOrgJed
        Dim tmpKOR As New clsKorisnik
        _Shared.OsnovnaPodesavanja.NazivPreduzeca = txtNazivPreduzeca.Text
        _Shared.OsnovnaPodesavanja.AdresaPreduzeca = txtAdresaPreduzeca.Text
        _Shared.OsnovnaPodesavanja.PIBPreduzeca = txtPIBPreduzeca.Text

        tmpOJ.Mesto = txtMestoOJ.Text
        tmpOJ.Naziv = txtNazivOJ.Text
        tmpOJ.OrgJedID = txtSifraOJ.Text

        ' Shared settings are already overwritten above, so a mismatch leaves them changed. The
        ' comparison uses the exact text of both fields, the same text that gets stored.
        If txtPassAdmin.Text <> txtPassAdminPotvrda.Text Then
            MessageBox.Show("Morate uneti istu vrednost za lozinku u oba polja (lozinka i potvrda)!", "Provera", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Keeps the form open on the next close attempt.
            _nezatvaraj = True
            Return
        End If

        tmpKOR.Ime = txtImeAdmin.Text
        tmpKOR.Prezime = txtPrezimeAdmin.Text
        tmpKOR.KorisnikID = txtJMBG.Text
        ' The administrator is tied to the unit by the same ID text typed for the unit.
        tmpKOR.OrgJedID = tmpOJ.OrgJedID
        tmpKOR.Lozinka = txtPassAdmin.Text
        tmpKOR.KorisnickoIme = txtUserNameAdmin.Text

        ' These shared values are set before saving and stay set even if the save below fails.
        _Shared.UlogovaniKorisnik = tmpKOR
        _Shared.UlogovanaOrgJed = tmpOJ


        Try
            tmp.SnimiInicijalnaPodesavanja(_Shared.OsnovnaPodesavanja, tmpOJ, tmpKOR)
            MessageBox.Show("Podaci uspešno snimljeni!" & vbCrLf & "Inicijalizacija programa završena!", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As DataValidationException
            _nezatvaraj = True
            ' BrojGreske chooses which field gets focus, e.g. 4 focuses txtSifraOJ; any number
            ' outside 1 to 9 focuses nothing, but the message still shows.
            Select Case ex.BrojGreske
                Case 1 : Me.txtNazivPreduzeca.Focus()
                Case 2 : Me.txtPIBPreduzeca.Focus()
                Case 3 : Me.txtNazivOJ.Focus()
                Case 4 : Me.txtSifraOJ.Focus()
                Case 5 : Me.txtMestoOJ.Focus()
                Case 6 : Me.txtImeAdmin.Focus()
                Case 7 : Me.txtPassAdmin.Focus()
                Case 8 : Me.txtJMBG.Focus()
                Case 9 : Me.txtUserNameAdmin.Focus()
            End Select
            MessageBox.Show(ex.Message, "Provera podataka", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            _nezatvaraj = True
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frmInicijalizacija_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If _nezatvaraj = True Then
            e.Cancel = True
            ' Reset so only one close is blocked; a later close, such as from the exit button,
            ' goes through.
            _nezatvaraj = False
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        SnimiPodatke()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Leaves without saving.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
