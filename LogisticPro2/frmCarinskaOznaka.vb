''' <summary>
''' Modal dialog that returns OK from the OK button or Enter, and Cancel from the exit button or
''' Escape; on load, the date picker shows dates in the current culture's short date pattern.
''' </summary>
Public Class frmCarinskaOznaka
    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' When the form is shown with ShowDialog, setting DialogResult closes it, so these keys act
    ''' like the two buttons.
    ''' </summary>
    Private Sub frmCarinskaOznaka_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub frmCarinskaOznaka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CustomFormat only applies while the picker's Format is Custom.
        dtDatum.CustomFormat = Windows.Forms.Application.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Sub
End Class
