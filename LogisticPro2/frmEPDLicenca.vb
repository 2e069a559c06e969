''' <summary>
''' Unos licencnog broja za EPD; frmPodesavanje ga predaje DRADENOR-u (SetJALVOLIAVendorData), koji ga proverava.
''' </summary>
Public Class frmEPDLicenca
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are created and placed in code, so this form needs no designer layout; the
    ''' label stays local because nothing reads it after construction.
    ''' </summary>
    Friend WithEvents txtLicenca As New TextBox
    Friend WithEvents cmdOk As New Button
    Friend WithEvents cmdIzlaz As New Button

    Public Sub New()
        MyBase.New()
        Dim lblLicenca As New Label With {.Text = "Licencni broj:", .Location = New Point(12, 18), .AutoSize = True}
        txtLicenca.SetBounds(100, 15, 260, 21)
        cmdOk.Text = "OK"
        cmdOk.SetBounds(190, 50, 80, 26)
        ' With DialogResult set on both buttons, a click closes the modal dialog and returns OK or
        ' Cancel without any Click handler.
        cmdOk.DialogResult = DialogResult.OK
        cmdIzlaz.Text = "Izlaz"
        cmdIzlaz.SetBounds(280, 50, 80, 26)
        cmdIzlaz.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lblLicenca, txtLicenca, cmdOk, cmdIzlaz})
        ' Enter presses OK and Esc presses Izlaz, so the keyboard alone can close the dialog.
        Me.AcceptButton = cmdOk
        Me.CancelButton = cmdIzlaz
        Me.ClientSize = New Size(374, 88)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "EPD LICENCA"
    End Sub

End Class
