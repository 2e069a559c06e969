' Shows this machine's FingerPrint encrypted as the serial number, then on OK decrypts both the
' entered serial and the activation code. The code's first ten characters hold SkraceniPIB,
' BrojKlijenta and OrgJedSN, and the rest must equal the decrypted serial. On a match, the code is
' saved to a key file and the dialog closes with OK. Otherwise an error is shown and the dialog
' stays open.
Imports Logistic.Controls
Imports System.IO
Imports System.Security
Imports LogisticPro2.SharedModule._Shared

Public Class frmRegistracija

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        IzvrsiAktivaciju()
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub IzvrsiAktivaciju()
        Dim SerijskiBroj As String = Decrypt(txtSerijskiBroj.Text.Trim)
        Dim AktivacioniKod As String = Decrypt(txtAktivacioniKod.Text.Trim)

        If AktivacioniKod Is Nothing Then
            MessageBox.Show("Neispravan aktivacioni kod!", "Greska", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If AktivacioniKod.Length < 10 Then
            MessageBox.Show("Neispravan aktivacioni kod!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The tail after the ten-character prefix is the part matched against the serial, so a
        ' 14-character code gives Substring(10, 4).
        Dim SKS2 As String = AktivacioniKod.Substring(10, AktivacioniKod.Length - 10)

        If SerijskiBroj <> SKS2 Then
            MessageBox.Show("Neispravan aktivacioni kod!", "Greska", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dim sw As New StreamWriter("actv.key")
            ' The prefix splits into lengths 5, 2 and 3 at offsets 0, 5 and 7.
            SkraceniPIB = AktivacioniKod.Substring(0, 5)
            BrojKlijenta = AktivacioniKod.Substring(5, 2)
            OrgJedSN = AktivacioniKod.Substring(7, 3)
            ' The entered, still-encrypted text is stored, not the decrypted value, in "actv.key"
            ' relative to the current directory.
            sw.Write(txtAktivacioniKod.Text.Trim)
            sw.Close()
            MessageBox.Show("Aktivacija završena!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub ProveriIspravnostSN()
    End Sub


    Private Sub frmRegistracija_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' IzvrsiAktivaciju decrypts this box's text again before comparing it.
        txtSerijskiBroj.Text = Encrypt(FingerPrint)
    End Sub
End Class
