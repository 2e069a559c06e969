''' <summary>
''' A dialog that collects a retail price in RSD, wholesale and retail margins and a pack quantity,
''' then ends with OK or Cancel. The OK button and Enter in the quantity box both go through
''' PotvrdiUnos, which runs the emptiness checks. On failure it focuses and selects the offending
''' box, shows the message, and leaves the dialog open. The exit button and Escape set Cancel. Only
''' the presence of text is checked, not its numeric form.
''' </summary>
Public Class frmDeduktivniMetodPodaci
    Private Sub ObracunajStavke()
        If txtMPCena.Text.Trim = "" Then
            MessageBox.Show("Morate uneti MP cenu izraženu u RSD!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else


        End If
    End Sub
    ''' <summary>
    ''' Checks only that each field is non-empty, in tab order. The first empty field throws, and
    ''' its number (1 to 4) tells PotvrdiUnos which field to focus.
    ''' </summary>
    Private Sub ProveriIznose()
        If txtMPCena.Text.Trim = "" Then Throw New Logistic.General.DataValidationException("Neispravno uneta MP cena!", 1)
        If txtVPMarza.Text.Trim = "" Then Throw New Logistic.General.DataValidationException("Neispravno uneta VP marža!", 2)
        If txtMPMarza.Text.Trim = "" Then Throw New Logistic.General.DataValidationException("Neispravno uneta MP marža!", 3)
        If txtBrojKomada.Text.Trim = "" Then Throw New Logistic.General.DataValidationException("Neispravno unet broj komada u pakovanju!", 4)
    End Sub

    Private Sub PotvrdiUnos()
        Try
            Call ProveriIznose()
        Catch ex As Logistic.General.DataValidationException
            ' The error number from ProveriIznose picks the box; selecting its text lets the user
            ' type straight over the bad entry.
            Select Case ex.BrojGreske
                Case 1
                    txtMPCena.Focus()
                    txtMPCena.SelectAll()
                Case 2
                    txtVPMarza.Focus()
                    txtVPMarza.SelectAll()
                Case 3
                    txtMPMarza.Focus()
                    txtMPMarza.SelectAll()
                Case 4
                    txtBrojKomada.Focus()
                    txtBrojKomada.SelectAll()
            End Select
            MessageBox.Show(ex.Message, "Provera podataka", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Returning here skips setting OK, so the dialog stays open for correction.
            Exit Sub
        End Try
        ' Reached only when every field passed. Setting DialogResult closes a modal dialog and
        ' returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Call PotvrdiUnos()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub txtBrojKomada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojKomada.KeyDown
        Select Case e.KeyCode
            ' Enter in the last field confirms through the same path as the OK button.
            Case Keys.Enter
                Call PotvrdiUnos()
        End Select

    End Sub

    Private Sub frmDeduktivniMetodPodaci_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub
End Class
