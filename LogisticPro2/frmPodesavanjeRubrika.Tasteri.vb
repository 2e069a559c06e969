Partial Public Class frmPodesavanjeRubrika

    ''' <summary>
    ''' (F9) Snimi, (Esc) Izlaz, kako kaže natpis na formi.
    ''' </summary>
    Private Sub frmPodesavanjeRubrika_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                SnimiPodesavanjeRubrika()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
