Imports Logistic.Dokumenta
Imports LogisticPro2.Ostalo
Imports Logistic.General

Partial Public Class frmJCI
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
