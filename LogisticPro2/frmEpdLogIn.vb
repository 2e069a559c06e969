''' <summary>
''' A login dialog that checks its three input fields only when it is closed with OK, and keeps
''' itself open when a check fails. Both buttons only set DialogResult, which starts the close. The
''' Closing handler then runs the checks, and a flag set by a failed check makes it cancel the
''' close.
''' </summary>
Public Class frmEPDLogIn
    ''' <summary>
    ''' Set by a failed check and cleared by the Closing handler, so every close attempt is judged
    ''' afresh.
    ''' </summary>
    Private _Nezatvaraj As Boolean

    ''' <summary>
    ''' Stops at the first bad field, so only one warning shows and focus lands on that field with
    ''' its text selected.
    ''' </summary>
    Private Sub ProveriPodatke()
        If Me.txtKorisnickoIme.Text.Trim = "" Then
            MessageBox.Show("Morate uneti korisničko ime.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me._Nezatvaraj = True
            Me.txtKorisnickoIme.Focus()
            Me.txtKorisnickoIme.SelectAll()
            Exit Sub
        End If
        ' Only the trimmed length is tested, so "12345678a" passes and a blank field fails.
        If Me.txtPIB.Text.Trim.Length <> 9 Then
            MessageBox.Show("Neispravno unet PIB firme.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me._Nezatvaraj = True
            Me.txtPIB.Focus()
            Me.txtPIB.SelectAll()
            Exit Sub
        End If
        If Me.txtBrojAgenta.Text.Trim = "" Then
            MessageBox.Show("Morate uneti broj carinskog agenta.", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me._Nezatvaraj = True
            Me.txtBrojAgenta.Focus()
            Me.txtBrojAgenta.SelectAll()
            Exit Sub
        End If
    End Sub

    Private Sub frmLoginElSub_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then                                     ' Uskoči u proveru podataka samo ukoliko smo kliknuli na OK
            Me.ProveriPodatke()
        End If
        If Me._Nezatvaraj Then
            e.Cancel = True
            ' Without this reset, the Cancel button could never close the form after one failed
            ' OK.
            Me._Nezatvaraj = False
        End If

    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Cancel skips validation in the Closing handler.
        Me.DialogResult() = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


End Class
