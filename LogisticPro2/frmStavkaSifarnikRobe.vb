''' <summary>
''' A modal dialog for entering one item, whose buttons open lookups that fill the tariff, unit and
''' country text boxes. OK, the exit button and Escape end the dialog by setting DialogResult.
''' </summary>
Public Class frmStavkaSifarnikRobe

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub PrikaziTarifu()
        Dim frm As New frmCarinskaTarifa

        frm.Posao = 1
        ' The text box changes only when the tariff dialog returns OK, so cancelling it keeps the
        ' previous value.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Overwrites the field with R33P1 and R33P2 combined by +.
            txtTarifnaOznaka.Text = frm.R33P1 + frm.R33P2
        End If
    End Sub
    Private Sub PrikaziJM()
        ' PrikaziZemlje makes the same call with a different target box and code.
        frmSifarnikRobe.PrikaziSifarnik(txtJM, 10)
    End Sub
    Private Sub PrikaziZemlje()
        frmSifarnikRobe.PrikaziSifarnik(txtZemlja, 2)
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Setting DialogResult on a form shown with ShowDialog closes it with that result.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        DialogResult = DialogResult.OK
    End Sub
    Private Sub cmdTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTarifa.Click
        PrikaziTarifu()
    End Sub
    Private Sub cmdZemlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZemlja.Click
        PrikaziZemlje()
    End Sub
    Private Sub cmdJM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJM.Click
        PrikaziJM()
    End Sub

    Private Sub frmStavkaSifarnikRobe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Escape does the same as the exit button.
                DialogResult = DialogResult.Cancel
        End Select
    End Sub

End Class
