Partial Class frmAWB
    Inherits System.Windows.Forms.Form

    Friend WithEvents IssuingAgentR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents IATAR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents IssuingAgentR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AccountNoR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AirportR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents ByR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToR3 As Logistic.Controls.TextBoxEx
    Friend WithEvents ByR3 As Logistic.Controls.TextBoxEx
    Friend WithEvents FirstCarrierR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ToR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AirportDestR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ReqFlightR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AccountInfoR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents CHGSR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ValCarriageR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents PPDR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents CollR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents PPDR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents COLLR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents ValCustomsR1 As Logistic.Controls.TextBoxEx
End Class
