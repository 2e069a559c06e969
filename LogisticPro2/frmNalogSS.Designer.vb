Partial Class frmNalogSS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        _nijeSnimljen = False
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
    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents cmdSnimi As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdKopiraj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Separator1 As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents cmdStampaj As Logistic.Controls.ToolbarButtonEx
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents LabelEx1 As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Logistic.Controls.Line
    Friend WithEvents Line2 As Logistic.Controls.Line
    Friend WithEvents Line8 As Logistic.Controls.Line
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Line24 As Logistic.Controls.Line
    Friend WithEvents Line25 As Logistic.Controls.Line
    Friend WithEvents pnlNalog As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line5 As Logistic.Controls.Line
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Line6 As Logistic.Controls.Line
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Line9 As Logistic.Controls.Line
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Line3 As Logistic.Controls.Line
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Line4 As Logistic.Controls.Line
    Friend WithEvents Line7 As Logistic.Controls.Line
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Line10 As Logistic.Controls.Line
    Friend WithEvents Line11 As Logistic.Controls.Line
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Line12 As Logistic.Controls.Line
    Friend WithEvents Line13 As Logistic.Controls.Line
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Line14 As Logistic.Controls.Line
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Line16 As Logistic.Controls.Line
    Friend WithEvents Line18 As Logistic.Controls.Line
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Line19 As Logistic.Controls.Line
    Friend WithEvents Line20 As Logistic.Controls.Line
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Line21 As Logistic.Controls.Line
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Line22 As Logistic.Controls.Line
    Friend WithEvents Line23 As Logistic.Controls.Line
    Friend WithEvents Line27 As Logistic.Controls.Line
    Friend WithEvents Label47 As System.Windows.Forms.Label
End Class
