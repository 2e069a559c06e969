''' <summary>
''' Entry of one internal goods item. The caller fills and reads the public text boxes
''' (txtTarifnaOznaka, txtNaimenovanje, txtTrgNaziv, txtGrupa) and saves on OK.
''' </summary>
Public Class frmInterniSifarnikNovi

    Private Sub Potvrdi()
        ' The tariff mark and the description are what the declaration takes from the list.
        If txtTarifnaOznaka.Text.Trim = "" Then
            MessageBox.Show("Morate uneti tarifnu oznaku!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtTarifnaOznaka.Focus()
            Exit Sub
        End If
        If txtNaimenovanje.Text.Trim = "" Then
            MessageBox.Show("Morate uneti naimenovanje!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtNaimenovanje.Focus()
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub cmdIzlaz_Click(sender As Object, e As EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Enter moves to the next box (TextBoxEx), so saving is on F9. KeyPreview sends the keys here
    ''' from every box.
    ''' </summary>
    Private Sub frmInterniSifarnikNovi_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                Potvrdi()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

End Class
