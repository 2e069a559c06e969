Imports Logistic.Controls

Public Class frmPregledUnetihNaimenovanja
    ''' <summary>
    ''' Controls are created in InitializeComponent, so touch them only after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
