' Two buttons end this dialog by setting DialogResult, which the caller reads to tell confirmation
' from cancellation.
Option Explicit On
Imports System.Windows.Forms

Public Class frmNovoPodesavanjeStampa

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' On a form shown with ShowDialog, assigning DialogResult closes it without an explicit
        ' Close call.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
