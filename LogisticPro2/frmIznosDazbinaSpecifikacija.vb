''' <summary>
''' Prikaz približnog iznosa dažbina po specifikaciji (tekst koji sastavlja frmNalogCarinjenje).
''' </summary>
Public Class frmIznosDazbinaSpecifikacija
    Inherits System.Windows.Forms.Form

    Friend WithEvents rchDazbine As RichTextBox
    Friend WithEvents cmdZatvori As Button

    Public Sub New()
        Me.Text = "Iznos dažbina"
        Me.Size = New Size(560, 420)
        Me.StartPosition = FormStartPosition.CenterParent
        ' KeyPreview lets the form see key presses before the focused rich text box does, so
        ' Escape closes the window even while the text has focus.
        Me.KeyPreview = True
        rchDazbine = New RichTextBox With {.Dock = DockStyle.Fill, .ReadOnly = True, .Font = New Font("Courier New", 9)}
        cmdZatvori = New Button With {.Text = "Zatvori", .Dock = DockStyle.Bottom}
        ' The fill control is added before the bottom-docked button because later-added controls
        ' dock first, so the text area takes only the space above the button.
        Me.Controls.Add(rchDazbine)
        Me.Controls.Add(cmdZatvori)
    End Sub

    Private Sub cmdZatvori_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdZatvori.Click
        Me.Close()
    End Sub

    Private Sub frmIznosDazbinaSpecifikacija_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
