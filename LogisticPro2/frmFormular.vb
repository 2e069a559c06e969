''' <summary>
''' Exposes a read-write string property named Formular to callers of this class.
''' </summary>
Public Class frmFormular

    Public Property Formular As String

        Set(value As String)

        End Set

        Get

        End Get

    End Property

End Class
