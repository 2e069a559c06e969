Public Class frmIzborNacinStampaCMR


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ObrazacID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Inicijalizacija()
        ' Laser is preselected, so OK always closes with exactly one printer type checked.
        Me.rbtnLaser.Checked = True
        Me.rbtnMatricni.Checked = False
    End Sub
    Private Sub cmdIzlaz_Click(sender As System.Object, e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Setting DialogResult closes a form shown with ShowDialog and returns this value.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub frmIzborNacinStampaDCV_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Inicijalizacija()
    End Sub
End Class
