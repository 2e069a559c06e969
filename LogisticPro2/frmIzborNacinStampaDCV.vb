''' <summary>
''' Modal dialog with two radio choices, rbtnLaser and rbtnMatricni. On each Load it resets the
''' choice to rbtnLaser, and cmdOK and cmdIzlaz close it by setting DialogResult to OK or Cancel.
''' </summary>
Public Class frmIzborNacinStampaDCV

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal ObrazacID As Integer)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Called from Load, so every time the form loads the selection goes back to rbtnLaser.
    ''' </summary>
    Private Sub Inicijalizacija()
        rbtnLaser.Checked = True
        rbtnMatricni.Checked = False
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        ' Assigning DialogResult closes a form shown with ShowDialog and returns this value to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmIzborNacinStampaDCV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Inicijalizacija()
    End Sub
End Class
