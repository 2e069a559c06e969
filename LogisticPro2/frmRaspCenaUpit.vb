''' <summary>
''' Stores a warning text and two option captions, and each setter copies its value straight onto a
''' label or radio button, so callers fill in the form's text by setting these properties.
''' </summary>
Public Class frmRaspCenaUpit
    Private _TekstUpozorenja As String
    Private _Opcija1 As String
    Private _Opcija2 As String
    Public Property TekstUpozorenja As String
        Get
            Return _TekstUpozorenja
        End Get
        Set(ByVal value As String)
            _TekstUpozorenja = value
            lblUpozorenje.Text = _TekstUpozorenja
        End Set
    End Property
    Public Property Opcija1 As String
        Get
            ' Returns the stored field, not the control's current text.
            Return _Opcija1
        End Get
        Set(ByVal value As String)
            _Opcija1 = value
            rbtOpcija1.Text = _Opcija1
        End Set
    End Property
    Public Property Opcija2 As String
        Get
            Return _Opcija2
        End Get
        Set(ByVal value As String)
            _Opcija2 = value
            rbtOcija2.Text = _Opcija2
        End Set
    End Property
End Class
