Partial Class frmAWB
    Inherits System.Windows.Forms.Form

    Friend WithEvents CurrencyR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents AmountInsurR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents HandlInfoR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents KgLbR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RateClassR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RCPR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents GrossR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents CommodityR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents ChWeightR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents RateR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents TotalR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents NatQuanGoodsR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents TotalR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents PrepaidR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents CollectR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents OthChrAgentR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents OthChrAgentR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents OtherChrCarrierR2 As Logistic.Controls.TextBoxEx
    Friend WithEvents OthChrCarrierR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents TotalCollectR1 As Logistic.Controls.TextBoxEx
    Friend WithEvents TotalPrepaidR1 As Logistic.Controls.TextBoxEx
End Class
