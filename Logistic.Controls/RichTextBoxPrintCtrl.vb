Namespace RichTextBoxPrintCtrl

    ''' <summary>RichTextBox za tekst troškova na obračunu dažbina.</summary>
    Public Class RichTextBoxPrintCtrl
        Inherits RichTextBox

    End Class

End Namespace
