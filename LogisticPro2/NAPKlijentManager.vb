' Runs a data exchange through a CarinaNAPKlijent on a BackgroundWorker thread and turns the
' client's transfer events into a running text report and NAPClientMessageEvent notifications.
' StartExchange launches the worker. DoWork sets up the lazily created client from the logged-in
' user's BrojAgenta and the PIBPreduzeca setting if needed, then calls RazmeniPodatkeSaCarinom.
' Client events reset PoslednjaRazmenaIzvestaj when a transfer begins and append to it afterwards.
Imports System.ComponentModel

Public Class NAPKlijentManager
    Private WithEvents _bgrWorker As BackgroundWorker = New BackgroundWorker
    Public Event NAPClientMessageEvent(pruka As String)

#Region "Singleton"

    Private Shared _instance As NAPKlijentManager
    ''' <summary>
    ''' Creates the instance on the first call and returns that same one afterwards; the public
    ''' constructor still allows separate instances.
    ''' </summary>
    Public Shared Function GetInstance() As NAPKlijentManager
        If _instance Is Nothing Then
            _instance = New NAPKlijentManager
        End If
        Return _instance
    End Function

    Public Sub New()
        _bgrWorker.WorkerReportsProgress = True
        _bgrWorker.WorkerSupportsCancellation = True
    End Sub
#End Region

#Region "Client Properties"

    Private WithEvents _client As CarinaNAPKlijent

    Public ReadOnly Property Client As CarinaNAPKlijent
        Get
            If _client Is Nothing Then
                _client = New CarinaNAPKlijent
            End If
            Return _client
        End Get
    End Property
    Public Property IsServiceRunning As Boolean

    Public Sub StartExchange()
        ' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a second
        ' call during an exchange fails before IsServiceRunning is set.
        _bgrWorker.RunWorkerAsync()
        IsServiceRunning = True
    End Sub
    Public Sub StopExchange()
        IsServiceRunning = False
    End Sub

#End Region

#Region "Backgroung worker"


    Private Sub bgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles _bgrWorker.DoWork
        Client.EPDStatusMessage = AddressOf ObradiEULAStatusMessage
        ' The client is set up only once; later runs reuse that setup.
        If Not Client.KlijentPodesen Then
            Client.PodesiNAPKlijenta(_Shared.UlogovaniKorisnik.BrojAgenta, _Shared.OsnovnaPodesavanja.PIBPreduzeca)
        End If
        Client.RazmeniPodatkeSaCarinom()
    End Sub

    Private Sub ObradiEULAStatusMessage(message As Logistic.General.EPDStatusnaPoruka)

    End Sub

    Private Sub bgWorker_RunWorkCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles _bgrWorker.RunWorkerCompleted

    End Sub

#End Region

#Region "EULA Events"

    Public Property PoslednjaRazmenaIzvestaj As String
    Private Sub EPDNAPPrenosPoceo(sender As Object, e As EventArgs) Handles _client.PrenosPoceo
        Try
            ' The sender is converted to String; if that fails, the exception is swallowed and the
            ' report stays unchanged.
            Dim poruka As String = sender
            poruka = " -> " & poruka & vbNewLine & vbNewLine
            ' Assigns rather than appends, so each transfer start begins a fresh report.
            PoslednjaRazmenaIzvestaj = poruka
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EPDNAPStatusnaPoruka(sender As Object, e As EventArgs) Handles _client.StatusnaPoruka
        Dim poruka As String = sender
        poruka = " -> " & poruka & vbNewLine
        PoslednjaRazmenaIzvestaj &= poruka
        ' Tested on the formatted text, e.g. sender "KRAJ PRENOSA" gives " -> KRAJ PRENOSA", which
        ' still matches, so listeners get "KRAJ RAZMENE".
        If poruka.Contains("KRAJ PRENOSA") Then
            RaiseEvent NAPClientMessageEvent("KRAJ RAZMENE")
        End If

    End Sub

    Private Sub EPDNAPPrenosZaustevljen(sender As Object, e As EventArgs) Handles _client.PrenosZaustavljen
        Dim poruka As String = sender
        poruka = vbNewLine & " -> " & poruka & vbNewLine
        PoslednjaRazmenaIzvestaj &= poruka
    End Sub

    Private Sub EPDNAPGreskaUPrenosu(ByVal sender As Object, ByVal e As PrenosGreskaEventArgs) Handles _client.GreskaUPrenosu

        Dim poruka As String = ""
        poruka &= " -> " & e.Info & vbNewLine
        poruka &= " -> " & e.Opis & vbNewLine
        PoslednjaRazmenaIzvestaj &= poruka
    End Sub

    Private Sub EPDPromenjenStatusDeklaracije(ByVal sender As Object, ByVal e As EventArgs) Handles _client.PromenjenStatusDeklaracije
        Dim poruka As String = sender
        ' No space separates the prefix from the sender text.
        RaiseEvent NAPClientMessageEvent("PROMENJEN STATUS" & poruka)
    End Sub
#End Region

End Class
