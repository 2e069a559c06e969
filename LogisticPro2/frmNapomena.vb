''' <summary>
''' Napomena uz dokument: tekst u rchPravilnik, (F9)/OK prenosi, (Esc) odustaje.
''' </summary>
Public Class frmNapomena
    Inherits System.Windows.Forms.Form

    Friend WithEvents rchPravilnik As RichTextBox
    Friend WithEvents cmdOk As Button
    Friend WithEvents cmdIzlaz As Button

    Public Sub New()
        ' The panel is added after this box, so in WinForms docking order the bottom panel is laid
        ' out first and the Fill box takes only the space left above it.
        rchPravilnik = New RichTextBox With {.Dock = DockStyle.Fill, .Font = New Font("Courier New", 10)}
        Dim pnlDugmad As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        ' Each button's DialogResult closes the modal dialog with OK or Cancel without a click
        ' handler.
        cmdOk = New Button With {.Text = "OK", .Width = 90, .Left = 8, .Top = 6, .DialogResult = DialogResult.OK}
        cmdIzlaz = New Button With {.Text = "Izlaz", .Width = 90, .Left = 104, .Top = 6, .DialogResult = DialogResult.Cancel}
        pnlDugmad.Controls.AddRange(New Control() {cmdOk, cmdIzlaz})
        Me.Controls.Add(rchPravilnik)
        Me.Controls.Add(pnlDugmad)
        Me.Text = "NAPOMENA"
        Me.Size = New Size(560, 380)
        Me.StartPosition = FormStartPosition.CenterParent
        ' KeyPreview routes F9 to the form's KeyDown even while the text box has focus.
        Me.KeyPreview = True
        Me.CancelButton = cmdIzlaz
    End Sub

    Private Sub frmNapomena_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Setting DialogResult on a modal form closes it the same way cmdOk does.
        If e.KeyCode = Keys.F9 Then Me.DialogResult = DialogResult.OK
    End Sub
End Class
