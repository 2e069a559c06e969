''' <summary>
''' Dialog that accepts a number of entries and closes with OK only when the text is numeric and,
''' once rounded, no more than 500; otherwise it warns and stays open. The OK button and Enter both
''' go through PotvrdiUnos, while the exit button and Escape set Cancel.
''' </summary>
Public Class frmDodajStavkeBroj
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub
    Private Sub PotvrdiUnos()
        If String.IsNullOrEmpty(txtBrojStavki.Text) Then
            MessageBox.Show("Morate uneti broj strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf Not IsNumeric(txtBrojStavki.Text) Then
            MessageBox.Show("Morate uneti broj strana!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Math.Round rounds halves to even, so "500.5" becomes 500 and passes, while "500.6"
            ' becomes 501 and is rejected.
            Dim mBroj As Double = Math.Round(CDbl(txtBrojStavki.Text))
            If mBroj > 500 Then
                MessageBox.Show("Maksimalan broj stavki za jedan unos je 500!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Setting DialogResult closes a form shown with ShowDialog; the rounded value is
                ' not kept.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If


    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        PotvrdiUnos()
    End Sub
    
    Private Sub frmDodajStavkeBroj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Showing the form first lets the focus call reach the text box.
        Me.Show()
        txtBrojStavki.Focus()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub txtBrojStavki_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBrojStavki.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PotvrdiUnos()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub


    Private Sub txtBrojStavki_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrojStavki.TextChanged

    End Sub
End Class
