Imports Logistic.General
Imports Logistic.User

''' <summary>
''' Prijava korisnika programa: korisničko ime i lozinka se proveravaju u tabeli korisnika.
''' </summary>
Public Class frmPrijava
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both text boxes are created with their fields. The constructor only sets their bounds and
    ''' adds them to the form.
    ''' </summary>
    Friend WithEvents txtKorisnickoIme As New TextBox
    Friend WithEvents txtLozinka As New TextBox
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdIzlaz As New Button

    Public Sub New()
        MyBase.New()
        Dim lblIme As New Label With {.Text = "Korisničko ime:", .Location = New Point(12, 18), .AutoSize = True}
        Dim lblLozinka As New Label With {.Text = "Lozinka:", .Location = New Point(12, 48), .AutoSize = True}
        txtKorisnickoIme.SetBounds(110, 15, 170, 21)
        txtLozinka.SetBounds(110, 45, 170, 21)
        ' The password is masked with the system password character.
        txtLozinka.UseSystemPasswordChar = True
        cmdOk.Text = "Prijava"
        cmdOk.SetBounds(110, 80, 80, 26)
        cmdIzlaz.Text = "Izlaz"
        cmdIzlaz.SetBounds(200, 80, 80, 26)
        ' Both this DialogResult and CancelButton below make a click or Esc close the dialog with
        ' Cancel.
        cmdIzlaz.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lblIme, txtKorisnickoIme, lblLozinka, txtLozinka, cmdOk, cmdIzlaz})
        ' Enter in either text box fires cmdOk_Click.
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdIzlaz
        Me.ClientSize = New Size(296, 120)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "PRIJAVA KORISNIKA"
    End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Setting DialogResult closes the modal dialog and returns OK to the ShowDialog caller.
        ' The typed name and password remain in txtKorisnickoIme and txtLozinka.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
