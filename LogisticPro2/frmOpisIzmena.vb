''' <summary>
''' Edit dialog that reports its outcome only through DialogResult, which closes the form when it is
''' shown modally. The save button and Enter both ask for confirmation, while the exit button and
''' Escape close it as cancelled straight away.
''' </summary>
Public Class frmOpisIzmena


    ''' <summary>
    ''' Yes maps to OK and No to Cancel. Cancel leaves DialogResult unset, so the form stays open
    ''' for further editing.
    ''' </summary>
    Private Sub PotvrdiSnimi()
        Select Case MessageBox.Show("Snimate izmene?", "Potvrdi", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question)
            Case System.Windows.Forms.DialogResult.Yes
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Case System.Windows.Forms.DialogResult.No
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Case System.Windows.Forms.DialogResult.Cancel
                Exit Sub
        End Select

    End Sub

    Private Sub cmdSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSnimi.Click
        Call PotvrdiSnimi()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Closes as cancelled without asking for confirmation.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmOpisIzmena_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
                Exit Sub
            ' Enter takes the same confirmation path as the save button.
            Case Keys.Enter

                Call PotvrdiSnimi()
        End Select
    End Sub
End Class
