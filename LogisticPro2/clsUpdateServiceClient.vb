''' <summary>
''' Asks the update web service whether a newer program version exists and reports the result in
''' message boxes. LMUpdateWS keeps a single proxy. CheckUpdateVersion stores the client type in
''' _TipKlijenta, and GetUpdateFileName then sends that type to the service. If GetUpdateFileName is
''' called on its own first, it sends 0 and has no error handling of its own.
''' </summary>
Public Class clsUpdateServiceClient
    Private _ws As lm.update.service.LM2007UpdateWS
    Public ReadOnly Property LMUpdateWS() As lm.update.service.LM2007UpdateWS
        Get
            ' The URL is reread on every access, so a changed setting applies to the cached proxy.
            Dim sUrl As String = _Shared.OsnovnaPodesavanja.UpdateServiceURL
            If _ws Is Nothing = True Then
                _ws = New lm.update.service.LM2007UpdateWS() With {.Url = sUrl}
            Else
                _ws.Url = sUrl
            End If
            Return _ws
        End Get
    End Property
    Private _TipKlijenta As Integer
    ''' <summary>
    ''' Provera nove verzije: servis prepoznaje klijenta (PIB, OJ, broj klijenta iz aktivacije); samo
    ''' registrovanom (tip različit od 0) traži se fajl nove verzije.
    ''' </summary>
    Public Sub CheckUpdateVersion()
        Try
            _TipKlijenta = LMUpdateWS.GetClientType(_Shared.OsnovnaPodesavanja.PIBPreduzeca, _Shared.UlogovanaOrgJed.OrgJedID, _Shared.BrojKlijenta)
            If _TipKlijenta = 0 Then
                MessageBox.Show("Klijent nije registrovan na servisu za ažuriranje!", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            GetUpdateFileName()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub GetUpdateFileName()
        Dim sFajl As String = LMUpdateWS.GetUpdateFileName(_TipKlijenta, GetType(clsUpdateServiceClient).Assembly.GetName().Version.ToString())
        ' An empty name means the service has nothing newer than the version sent.
        If sFajl = "" Then
            MessageBox.Show("Imate najnoviju verziju programa.", "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Postoji nova verzija programa: " & sFajl, "Poruka", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
