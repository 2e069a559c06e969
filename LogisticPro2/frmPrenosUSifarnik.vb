''' <summary>
''' Collects how items should be transferred, then closes returning OK only when one of the two
''' radio options is checked. The OK button and the Enter key share one validation path, while
''' Escape and the exit button return Cancel.
''' </summary>
Public Class frmPrenosUSifarnik
    Public Property DecimalniSeparator As String
    Public Property SeparatorPolja As String

    Private Sub Potvrdi()
        ' If neither radio button is checked, the user is warned and DialogResult stays unset, so
        ' the form remains open.
        If Not radioSnimiAzuriraj.Checked And Not radioNeAzuriraj.Checked Then
            MessageBox.Show("Niste odabrali način prenosa stavki u šifarnik!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Setting DialogResult closes a modally shown form and hands OK back to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub frmNalepiStavku_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter goes through the same check as the OK button.
                Potvrdi()
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub frmNalepiStavku_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Line1_Click(sender As System.Object, e As System.EventArgs) Handles Line1.Click

    End Sub

    Private Sub cmdIzlaz_Click(sender As Object, e As EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
