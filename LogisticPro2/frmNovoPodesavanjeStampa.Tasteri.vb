Partial Public Class frmNovoPodesavanjeStampa

    ''' <summary>
    ''' (Enter) Ok, (Esc) Izlaz, kako kaže natpis na formi.
    ''' </summary>
    Private Sub frmNovoPodesavanjeStampa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                DialogResult = DialogResult.OK
            Case Keys.Escape
                DialogResult = DialogResult.Cancel
        End Select
    End Sub

End Class
