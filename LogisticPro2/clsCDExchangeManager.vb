' Runs a periodic data exchange through one clsCDExchangeClient on a BackgroundWorker thread.
' StartExchange creates a ten-minute auto-resetting timer on first use and starts one run at once.
' Each tick starts another run only if the worker is idle, so runs never overlap. A run tests the
' connection, asks the client for its availability, exchanges data only on OK, and stops the timer
' on Error or NoConnection. Results and worker exceptions are reported through ServiceErrorEvent.
Imports System.ComponentModel
Imports System.Timers

Public Class clsCDExchangeManager
    Private WithEvents _bgrWorker As BackgroundWorker
    Private WithEvents _exchangeTimer As System.Timers.Timer
    Public Event ServiceErrorEvent(errorType As CDExchangeMessages)
    ''' <summary>
    ''' Created on the first GetInstance call and returned by every later call.
    ''' </summary>
    Private Shared _instance As clsCDExchangeManager
    Private _client As clsCDExchangeClient
    Public Shared Function GetInstance() As clsCDExchangeManager
        If _instance Is Nothing Then
            _instance = New clsCDExchangeManager()
        End If

        Return _instance
    End Function


    Public Sub New()
        _bgrWorker = New BackgroundWorker()
        _bgrWorker.WorkerReportsProgress = True
        _bgrWorker.WorkerSupportsCancellation = True
    End Sub
    Public ReadOnly Property Client() As clsCDExchangeClient
        Get
            ' The client is created on first access and then reused, so every run uses the same
            ' client.
            If _client Is Nothing Then
                _client = New clsCDExchangeClient()
            End If

            Return _client
        End Get
    End Property

    Public Property IsServiceRunning As Boolean

    Private Sub InitializeTimer()
        ' 600000 ms is ten minutes, and AutoReset keeps Elapsed firing until StopExchange is
        ' called.
        _exchangeTimer = New System.Timers.Timer(600000)
        _exchangeTimer.AutoReset = True
    End Sub

    Public Sub StartExchange()
        If _exchangeTimer Is Nothing Then
            InitializeTimer()
        End If
        ' The first exchange runs immediately instead of waiting for the first ten-minute tick,
        ' unless a previous run is still busy.
        If Not _bgrWorker.IsBusy Then
            _bgrWorker.RunWorkerAsync()
        End If
        _exchangeTimer.Start()
        IsServiceRunning = True
    End Sub

    ''' <summary>
    ''' Only future ticks stop, and a run already in progress still finishes. The timer object is
    ''' kept, so StartExchange reuses it.
    ''' </summary>
    Public Sub StopExchange()
        If _exchangeTimer IsNot Nothing Then
            _exchangeTimer.Stop()
        End If
        IsServiceRunning = False
    End Sub

    ''' <summary>
    ''' Elapsed fires on a thread-pool thread, and the IsBusy check skips a tick while the previous
    ''' run is still busy.
    ''' </summary>
    Private Sub TimerTicks(sender As Object, e As ElapsedEventArgs) Handles _exchangeTimer.Elapsed

        If Not _bgrWorker.IsBusy Then
            _bgrWorker.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles _bgrWorker.DoWork
        ' da li ima konekcija sa internetom? 
        Dim retval As Boolean
        retval = Client.TestConnection()
        ' A failed connection test returns early and leaves the timer running, unlike a
        ' NoConnection result from CheckClient.
        If Not retval Then
            RaiseEvent ServiceErrorEvent(CDExchangeMessages.NoConnection)
            Return
        End If
        Dim availability = Client.CheckClient()
        Select Case availability
            Case CDExchangeMessages.OK
                Client.ExchangeData()
            ' Both of these results stop the timer, so StartExchange must be called to resume. Any
            ' other result leaves the timer running.
            Case CDExchangeMessages.Error, CDExchangeMessages.NoConnection
                StopExchange()
        End Select
        ' This is raised for every availability result, including OK, so listeners also get
        ' success through this event.
        RaiseEvent ServiceErrorEvent(availability)
    End Sub

    Private Sub bgWorker_RunWorkCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles _bgrWorker.RunWorkerCompleted
        ' An exception thrown in DoWork, such as from ExchangeData, arrives here and is reported
        ' as Error. The timer keeps running.
        If e.Error IsNot Nothing Then
            RaiseEvent ServiceErrorEvent(CDExchangeMessages.Error)
        End If
    End Sub
End Class
