Public Class DecimalniSeparator
    Public Property Separator As Char
    Public Property Opis As String
End Class
Public Class SeparatorPolja
    ''' <summary>
    ''' A String, unlike the decimal separator's Char, so it may span several characters.
    ''' </summary>
    Public Property Separator As String
    Public Property Opis As String
End Class
Partial Public Class frmSpecifikacijaTroskovi

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
