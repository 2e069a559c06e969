Partial Class frmObracunDazbina
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rchTroskovi As Logistic.Controls.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl
    Friend WithEvents lblUkupnoBruto As Logistic.Controls.LabelEx
    Friend WithEvents lblUkupnoNeto As Logistic.Controls.LabelEx
    Friend WithEvents lblKurs As Logistic.Controls.LabelEx
    Friend WithEvents lblUkupnaVrednost As Logistic.Controls.LabelEx
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents lblValuta As Logistic.Controls.LabelEx
    Friend WithEvents cboDopunskaJedinica As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtStopaCarine As Logistic.Controls.TextBoxEx
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkRasutiTeret As System.Windows.Forms.CheckBox
    Friend WithEvents lblDopunskaJedinicaUkupno As Logistic.Controls.LabelEx
    Friend WithEvents lblNetoMasa As Logistic.Controls.LabelEx
    Friend WithEvents lblCenaRobe As Logistic.Controls.LabelEx
    Friend WithEvents lblTarifniBroj As Logistic.Controls.LabelEx
    Friend WithEvents lblBrutoMasa As Logistic.Controls.LabelEx
    Friend WithEvents lblDopunskaJedinica As Logistic.Controls.LabelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSIfraPorez As Logistic.Controls.LabelEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblJM As Logistic.Controls.LabelEx
    Friend WithEvents PanelEx1 As Logistic.Controls.PanelEx
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboNaimenovanja As System.Windows.Forms.ComboBox
    Friend WithEvents ttObracun As System.Windows.Forms.ToolTip
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents tlbAdresar As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdObracun As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdAkciza As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdPorez As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx2 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdPodesi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx5 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents ToolbarButtonEx6 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdPrebaci As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents PanelEx2 As Logistic.Controls.PanelEx
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents R47P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R47P7 As Logistic.Controls.TextBoxEx
End Class
