''' <summary>DataGridView sa dvostrukim baferom, da se dugačke liste dokumenata crtaju bez treperenja.</summary>
Public Class DataGridViewExt
    Inherits DataGridView

    Public Sub New()
        MyBase.New()
        DoubleBuffered = True
    End Sub

End Class

''' <summary>
''' Kolona DataGridView-a za brojeve: polje za izmenu (TextBox) prima samo cifre, minus na
''' početku i jedan decimalni znak.
''' </summary>
Public Class DataGridViewNumericTextBoxColumn
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        MyBase.New()
        CellTemplate = New DataGridViewNumericTextBoxCell()
        DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

End Class

Public Class DataGridViewNumericTextBoxCell
    Inherits DataGridViewTextBoxCell

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(DataGridViewNumericTextBoxEditingControl)
        End Get
    End Property

End Class

Public Class DataGridViewNumericTextBoxEditingControl
    Inherits DataGridViewTextBoxEditingControl

    ''' <summary>Da li znak sme u broj na mestu kursora (cifra, minus na početku, jedan decimalni znak).</summary>
    Public Function DozvoljenZnak(ByVal znak As Char) As Boolean
        If Char.IsControl(znak) OrElse Char.IsDigit(znak) Then Return True
        Dim nf As Globalization.NumberFormatInfo = Globalization.CultureInfo.CurrentCulture.NumberFormat
        Dim ostatak As String = Text.Remove(SelectionStart, SelectionLength)
        If znak = "-"c Then Return SelectionStart = 0 AndAlso Not ostatak.Contains("-")
        If znak.ToString() = nf.NumberDecimalSeparator Then Return Not ostatak.Contains(nf.NumberDecimalSeparator)
        If znak.ToString() = nf.NumberGroupSeparator Then Return True
        Return False
    End Function

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If Not e.Handled AndAlso Not DozvoljenZnak(e.KeyChar) Then e.Handled = True
    End Sub

End Class

''' <summary>Tekstualna kolona DataGridView-a za šifre (tarifna oznaka, Ex, naimenovanje).</summary>
Public Class DataGridViewMaskedTextBoxColumn
    Inherits DataGridViewTextBoxColumn

End Class
