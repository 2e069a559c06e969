''' <summary>
''' Dialog that closes as OK or Cancel: the Save button and the Enter key ask a Yes/No/Cancel
''' question first, while the Exit button and Escape close it as Cancel.
''' </summary>
Public Class frmKCDatum

    Private Sub PotvrdiSnimi()
        Dim result As DialogResult = MessageBox.Show("Snimate izmene?", "Potvrdi", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Select Case result
            Case DialogResult.Yes
                ' Setting the form's DialogResult closes the modal form and hands this value back
                ' to the caller.
                Me.DialogResult = DialogResult.OK
            Case DialogResult.No
                Me.DialogResult = DialogResult.Cancel
            ' Leaving DialogResult unset keeps the form open so editing can continue.
            Case DialogResult.Cancel
        End Select
    End Sub

    Private Sub cmdSnimi_Click(sender As System.Object, e As System.EventArgs) Handles cmdSnimi.Click
        Call PotvrdiSnimi()
    End Sub

    Private Sub cmdIzlaz_Click(sender As System.Object, e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmOpisIzmena_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
            Case Keys.Enter
                Call PotvrdiSnimi()
        End Select
    End Sub

End Class
