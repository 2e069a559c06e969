' Closes the form with a result: the OK button or Enter accepts, Escape cancels, and other keys do
' nothing.
Option Explicit On

Public Class frmPravilnik

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns this
        ' value to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmPravilnik_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Escape
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Case Keys.Return
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' Other keys leave DialogResult unchanged, so the form stays open.
            Case Else
        End Select

    End Sub
End Class
