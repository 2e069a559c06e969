''' <summary>
''' Holds an error's code, type and description as public strings, all Nothing after construction.
''' </summary>
Public Class NAPError
    Public ErrCode As String
    Public ErrType As String
    Public ErrDescription As String

    Public Sub New()

    End Sub

End Class
