Partial Public Class frmPodesiRubriku

    ''' <summary>
    ''' (Enter) Ok, (Esc) Izlaz, kako kaže natpis na formi.
    ''' </summary>
    Private Sub frmPodesiRubriku_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = DialogResult.Cancel
        End Select
    End Sub

End Class
