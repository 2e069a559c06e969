''' <summary>
''' Carries an ExternalUserCredential and a message ID string as plain data, with no logic.
''' </summary>
Public Class MessageFilter
    Public Property ExternalUserCredential() As ExternalUserCredential

    Public Property MessageID() As String


End Class
