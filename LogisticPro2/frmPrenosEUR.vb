''' <summary>
''' A dialog that returns its answer through DialogResult, which closes a form shown modally. The OK
''' button and the Enter key both go through Potvrdi to return OK. Escape and the cmdIzlaz button
''' return Cancel. Callers can read or set the DecimalniSeparator and SeparatorPolja string
''' properties, which none of these handlers touch.
''' </summary>
Public Class frmPrenosEUR
    Public Property DecimalniSeparator As String
    Public Property SeparatorPolja As String

    Private Sub Potvrdi()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Potvrdi()
    End Sub

    Private Sub frmNalepiStavku_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call Potvrdi()

            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub frmNalepiStavku_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Line1_Click(sender As System.Object, e As System.EventArgs) Handles Line1.Click

    End Sub

    Private Sub cmdIzlaz_Click(sender As System.Object, e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
