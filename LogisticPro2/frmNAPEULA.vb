''' <summary>
''' A dialog that keeps its OK button disabled until the checkbox is ticked, then reports OK or
''' Cancel to the caller through DialogResult.
''' </summary>
Public Class frmNAPEULA
    Private Sub frmNAPEULA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' OK starts disabled, so it cannot be pressed before the box is checked.
        cmdOk.Enabled = False
        chkEULA.Focus()
    End Sub
    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdOtkazi_Click(sender As Object, e As EventArgs) Handles cmdOtkazi.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub chkEULA_CheckedChanged(sender As Object, e As EventArgs) Handles chkEULA.CheckedChanged
        ' Unticking the box disables OK again.
        If chkEULA.Checked = True Then
            cmdOk.Enabled = True
        Else
            cmdOk.Enabled = False
        End If
    End Sub
End Class
