Public Class clsUpdateServiceClient
    Private _ws As lm.update.service.LM2007UpdateWS
    ''' <summary>
    ''' Reuses one proxy but reapplies the configured URL on every access, so a changed address
    ''' takes effect on the next call.
    ''' </summary>
    Public ReadOnly Property LMUpdateWS() As lm.update.service.LM2007UpdateWS
        Get
            Dim sUrl As String = _Shared.OsnovnaPodesavanja.UpdateServiceURL
            If _ws Is Nothing = True Then
                _ws = New lm.update.service.LM2007UpdateWS() With {.Url = sUrl}
            Else
                _ws.Url = sUrl
            End If
            Return _ws
        End Get
    End Property
    Public Sub CheckUpdateVersion()

    End Sub
    Public Sub GetUpdateFileName()

    End Sub
End Class
