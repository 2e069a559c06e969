''' <summary>
''' Acts as a modal options dialog that only reports the user's choice: the OK and exit buttons, and
''' Enter and Escape on the form, set DialogResult, which closes a form shown with ShowDialog and
''' hands OK or Cancel back to the caller.
''' </summary>
Public Class frmPostupakDazbineOpcije
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmPostupakDazbineOpcije_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Key events reach this form handler before its controls only when the form previews keys;
        ' any other key leaves DialogResult unchanged and the dialog open.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Windows.Forms.Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

End Class
