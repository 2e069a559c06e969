''' <summary>
''' Carries an XML response string and an XML document string to event handlers; both are set once
''' by the constructor and then exposed only through read-only properties.
''' </summary>
Public Class SlanjePodatakaEventArgs
    Inherits EventArgs

    Private _xmlResponse As String
    Private _xmlDokument As String

    Public ReadOnly Property XMLResponse As String
        Get
            Return _xmlResponse
        End Get
    End Property

    Public ReadOnly Property XMLDokumenta As String
        Get
            Return _xmlDokument
        End Get
    End Property

    Public Sub New(ByVal parmXMLResponse As String, paramXMLDokument As String)
        _xmlResponse = parmXMLResponse
        _xmlDokument = paramXMLDokument
    End Sub
End Class
