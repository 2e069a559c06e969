''' <summary>
''' Dialog that fills two yes/no lists and a list bound to a shared table, then closes with OK or
''' Cancel so the caller can read the choices after ShowDialog returns.
''' </summary>
Public Class frmPodesiRubriku

#Region "Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        PopuniListe()

    End Sub

#End Region

    Private Sub PopuniListe()
        cboBlokada.Items.Clear()
        cboBlokada.Items.Add("NE")
        cboBlokada.Items.Add("DA")
        cboBlokada.SelectedIndex = 0

        cboKalkulator.Items.Clear()
        cboKalkulator.Items.Add("NE")
        cboKalkulator.Items.Add("DA")
        cboKalkulator.SelectedIndex = 0

        cboSifarnik.DataSource = _Shared.Sifarnici.Sifarnik.SifarnikTip.DefaultView
        cboSifarnik.DisplayMember = "Naziv"
        cboSifarnik.ValueMember = "SifarnikTip"
        ' This needs at least one row in the shared table, since index 0 is selected;
        ' SelectedValue then gives that row's SifarnikTip.
        cboSifarnik.SelectedIndex = 0
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' On a modal form, setting DialogResult closes it and ShowDialog returns this value.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdIzlaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzlaz.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
