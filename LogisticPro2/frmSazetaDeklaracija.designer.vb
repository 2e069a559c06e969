Partial Class frmSazetaDeklaracija
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Inicijalizacija()
    End Sub

    'Form se prepušta u dispose-u da očisti listu komponenata.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tlbDeklaracija As Logistic.Controls.ToolBarEx
    Friend WithEvents Line158 As Logistic.Controls.Line
    Friend WithEvents Line159 As Logistic.Controls.Line
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblDuzinaTeksta As Logistic.Controls.LabelEx
    Friend WithEvents lblStatusSnimanja As Logistic.Controls.LabelEx
    Friend WithEvents cmdPrethodni As Logistic.Controls.ButtonEx
    Friend WithEvents cmdSledeci As Logistic.Controls.ButtonEx
    Friend WithEvents txtBrojBIS As Logistic.Controls.TextBoxEx
    Friend WithEvents cmdDodaj As Logistic.Controls.ButtonEx
    Friend WithEvents cmdOduzmi As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPoslednji As Logistic.Controls.ButtonEx
    Friend WithEvents cmdPrvi As Logistic.Controls.ButtonEx
    Friend WithEvents lblStatusnaPoruka As Logistic.Controls.LabelEx
    Friend WithEvents lblOznakaRubrike As Logistic.Controls.LabelEx
    Friend WithEvents pnlOsnova As System.Windows.Forms.Panel
    Friend WithEvents pnlSazeta As System.Windows.Forms.Panel
    Friend WithEvents RAP2 As Logistic.Controls.TextBoxEx
    Friend WithEvents RAP1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P1 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P2 As Logistic.Controls.TextBoxEx
    Friend WithEvents R1P3 As Logistic.Controls.TextBoxEx
End Class
