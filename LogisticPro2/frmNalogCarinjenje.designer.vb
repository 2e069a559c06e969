Partial Class frmNalogCarinjenje
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        Inicijalizacija()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNazivPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents txtAdresaPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents txtPIBPreduzeca As Logistic.Controls.TextBoxEx
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents tlbNalog As Logistic.Controls.ToolBarEx
    Friend WithEvents txtPozicija As Logistic.Controls.TextBoxEx
    Friend WithEvents txtValuta As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNapomena As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdDodaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdBrisi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblVrstaPosla As System.Windows.Forms.Label
    Friend WithEvents cmbPosaoVrsta As ComboBox
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents txtCenaUk As Logistic.Controls.TextBoxEx
    Friend WithEvents txtTezinaUk As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKolicinaUk As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdAdresar As Logistic.Controls.ButtonEx
    Friend WithEvents lblUkupno As System.Windows.Forms.Label
    Friend WithEvents cmdJCI As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator3 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtParitet As Logistic.Controls.TextBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMestoPariteta As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdImport As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents dtDatum As DateTimePicker
    Friend WithEvents Label23 As Label
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents txtMetodVrednovanja As Logistic.Controls.TextBoxEx
    Friend WithEvents txtNamenaUvoza As Logistic.Controls.TextBoxEx
    Friend WithEvents txtKontrolnik As Logistic.Controls.TextBoxEx
    Friend WithEvents chkGodinaFaktura As CheckBox
    Friend WithEvents chkSifraRobe As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdSortiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator4 As Logistic.Controls.ToolbarButtonEx
End Class
