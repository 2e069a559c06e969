''' <summary>
''' Multiplies a piece count, an alcohol percentage and a package size each time one of those three
''' boxes loses focus, and writes the product into the result box. Keyboard handlers end the form
''' with a DialogResult: Enter gives OK and Escape gives Cancel. When the form is shown modally,
''' setting DialogResult alone closes it and returns that value to the caller.
''' </summary>
Public Class frmKalkulatorAkcizeAlkohol

    ''' <summary>
    ''' PreviewKeyDown fires before the text box processes the key, so Enter or Escape in the result
    ''' box ends the dialog.
    ''' </summary>
    Private Sub txtIznosAkcize_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtIznosAkcize.PreviewKeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Case Keys.Escape
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub txtKolicina_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Select
    End Sub

    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKolicina.Leave, txtPakovanje.Leave, txtAklohol.Leave
        Try
            ' A blank box counts as zero, so empty fields give a zero result rather than an
            ' exception; CInt rounds a decimal count, for example 12.6 becomes 13.
            Dim kol As Integer = If(String.IsNullOrEmpty(txtKolicina.Text), 0, CInt(txtKolicina.Text))
            Dim alk As Decimal = If(String.IsNullOrEmpty(txtAklohol.Text), 0, CDec(txtAklohol.Text))
            Dim pak As Decimal = If(String.IsNullOrEmpty(txtPakovanje.Text), 0, CDec(txtPakovanje.Text))
            ' Pieces times litres times percent over 100, e.g. 12 × 0.70 × 40 = 3.36 litres. If
            ' any field fails to convert, the exception is swallowed and the result is cleared.
            txtIznosAkcize.Text = kol * (alk / 100) * pak
        Catch ex As Exception
            txtIznosAkcize.Text = String.Empty
        End Try
    End Sub

    ''' <summary>
    ''' This form-level handler only sees keys that reach the form, which for child controls
    ''' requires KeyPreview to be enabled.
    ''' </summary>
    Private Sub frmKalkulatorAkcizeAlkohol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()
        End Select
    End Sub
End Class
