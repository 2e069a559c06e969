''' <summary>
''' Password-change dialog that asks for a new password and its confirmation. Both the OK button and
''' the Enter key go through PotvrdiUnos, which checks the two fields with ProveriLozinku. On a
''' mismatch it shows a warning and the dialog stays open. On a match it closes with OK, while the
''' exit button closes with Cancel.
''' </summary>
Public Class frmPromenaLozinke
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Function ProveriLozinku() As Boolean
        ' Both sides are trimmed before comparing, so "abc " matches "abc", and two empty fields
        ' also count as matching.
        If txtNovaLozinka.Text.Trim <> txtPotvrdaLozinke.Text.Trim Then Return False
        Return True
    End Function

    Private Sub PotvrdiUnos()

        If ProveriLozinku() = False Then
            MessageBox.Show("Lozinka mora biti ista u poljima za novu lozinku i potvrdu lozinke!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Setting DialogResult closes a modally shown form and returns OK to the caller.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        PotvrdiUnos()
    End Sub

    Private Sub frmPromenaLozinke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                PotvrdiUnos()
        End Select
    End Sub
End Class
