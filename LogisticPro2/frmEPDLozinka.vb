''' <summary>
''' Dialog that checks a user name, PIB, old password and new password with its confirmation before
''' it may close with OK. The buttons only set DialogResult; the Closing handler runs the checks for
''' OK and cancels the close when any check fails.
''' </summary>
Public Class frmEPDLozinka
    ''' <summary>
    ''' Set by any failed check; the Closing handler reads it and resets it, so the next close
    ''' attempt starts clear.
    ''' </summary>
    Dim _Nezatvaraj As Boolean

    Private Sub ProveriPodatke()
        If txtKorisnickoIme.Text.Trim = "" Then
            MessageBox.Show("Morate uneti korisničko ime.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtKorisnickoIme.Focus()
            _Nezatvaraj = True
        Else
            ' The PIB must be exactly nine characters after trimming; its content is not checked.
            If txtPIB.Text.Trim.Length <> 9 Then
                MessageBox.Show("Neispravno unet PIB firme.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPIB.Focus()
                _Nezatvaraj = True
            Else
                ' These four checks are independent, so one attempt can show several warnings, and
                ' focus ends on the last box that failed.
                If txtStaraLozinka.Text.Trim = "" Then
                    MessageBox.Show("Morate uneti staru lozinku.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtStaraLozinka.Focus()
                    _Nezatvaraj = True
                End If
                If txtNovaLozinka.Text.Trim = "" Then
                    MessageBox.Show("Morate uneti novu lozinku.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtNovaLozinka.Focus()
                    _Nezatvaraj = True
                End If
                If txtNovaLozinka.Text.Trim = txtStaraLozinka.Text.Trim Then
                    MessageBox.Show("Nova lozinka se mora razlikovati od stare.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtNovaLozinka.Focus()
                    _Nezatvaraj = True
                End If
                If txtNovaLozinka.Text.Trim <> txtPotvrdaLozinke.Text.Trim Then
                    MessageBox.Show("Potvrda lozinke i nova lozinka moraju biti isti podaci.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtNovaLozinka.Focus()
                    _Nezatvaraj = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A close with any result other than OK skips validation and is not cancelled.
    ''' </summary>
    Private Sub frmPromenaLozinke_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ProveriPodatke()
        End If
        If _Nezatvaraj = True Then
            e.Cancel = True
            _Nezatvaraj = False
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Setting DialogResult on a form shown modally starts closing, which runs the Closing
        ' handler.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
