''' <summary>
''' Dialog whose buttons and Escape key only set DialogResult, which closes a modally shown form and
''' tells the caller the outcome: OK confirms, while the exit button and Escape both cancel.
''' </summary>
Public Class frmFajloviDB

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub cmdIzlaz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Escape gives the same Cancel result as the exit button; any other key is ignored here.
    ''' </summary>
    Private Sub frmFajloviDB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub
End Class
