''' <summary>
''' Modal entry dialog that closes with OK or Cancel through its buttons or the form-level Enter and
''' Escape keys, leaving the outcome for whoever opened it. F2 in the year box fills in the current
''' year. F2 in the code box opens a lookup dialog and copies the picked code back into that box.
''' </summary>
Public Class frmGarancijaUnos

    Private Sub txtGodina_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGodina.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                ' The year is selected so that typing straight away replaces it.
                txtGodina.Text = DateTime.Now.Year.ToString
                txtGodina.SelectAll()
        End Select
    End Sub

    Private Sub txtSifraCO_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSifraCO.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                ' The sender is cast to TextBoxEx, so this handler works only for that control
                ' type.
                PrikaziSifarnik(DirectCast(sender, Logistic.Controls.TextBoxEx), 1)
        End Select
    End Sub

    Private Sub PrikaziSifarnik(ByVal txtPolje As Logistic.Controls.TextBoxEx, ByVal TipSifarnika As Integer)
        Dim obrazac As New frmSifarnik

        obrazac.Sifarnik = _Shared.Sifarnici.Sifarnik.Sifarnik
        obrazac.SifarnikTip = TipSifarnika
        obrazac.Text = _Shared.Sifarnici.VratiNazivZaTipSifarnika(TipSifarnika).ToUpper
        ' Only an OK result overwrites the field. On cancel, the existing text stays.
        If obrazac.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPolje.Text = obrazac.Sifra
            txtPolje.SelectAll()
        End If
        ' Explicit disposal is needed because a form shown with ShowDialog is not disposed when it
        ' closes.
        obrazac.Dispose()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        ' Setting DialogResult closes this modal form and returns OK to the caller's ShowDialog.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmGarancijaUnos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub
End Class
