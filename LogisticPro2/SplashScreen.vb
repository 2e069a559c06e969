''' <summary>
''' Shows a splash form on its own background STA thread with a separate message loop, so the
''' calling thread can keep loading while the splash stays responsive. ShowSplashScreen starts that
''' thread and blocks until the form's Load event signals the shared ManualResetEvent. StatusText
''' and CloseForm are then called from other threads and reach the form through Invoke. The shared
''' fields hold the single running instance, and CloseForm clears them so ShowSplashScreen can start
''' a new one. Escape always closes the form, but a click closes it only when the Boolean
''' constructor was given True.
''' </summary>
Public Class SplashScreen
    ''' <summary>
    ''' ShowForm uses the parameterless constructor, so the static splash keeps this False and
    ''' ignores clicks.
    ''' </summary>
    Private _Oprogramu As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal OProgramu As Boolean)
        Me.New()
        _Oprogramu = OProgramu
    End Sub

#Region "STATIC FORM"

    Private Shared ms_frmSplash As SplashScreen = Nothing

    Private Shared ms_oThread As System.Threading.Thread = Nothing

    ''' <summary>
    ''' Starts unsignaled and is reset before each launch; SplashLoaded sets it, so the caller
    ''' resumes only after the form has loaded on the splash thread.
    ''' </summary>
    Private Shared ms_oReady As New System.Threading.ManualResetEvent(False)

    Public Shared Sub ShowSplashScreen()
        If Not (ms_frmSplash Is Nothing) Then Return
        ' Make sure it's only launched once.

        ms_oReady.Reset()
        ms_oThread = New System.Threading.Thread(AddressOf SplashScreen.ShowForm)

        ' As a background thread, it does not keep the process alive if the application ends while
        ' the splash is still open.
        ms_oThread.IsBackground = True

        ' Windows Forms needs a single-threaded apartment on any thread that runs a message loop.
        ms_oThread.ApartmentState = System.Threading.ApartmentState.STA

        ms_oThread.Start()
        ms_oReady.WaitOne()
    End Sub

    Public Shared ReadOnly Property SplashForm() As SplashScreen
        Get
            Return ms_frmSplash
        End Get
    End Property

    Public Shared WriteOnly Property SplashOwner() As Form

        Set(ByVal Value As Form)

            If Not (ms_frmSplash Is Nothing) Then ms_frmSplash.Owner = Value

        End Set

    End Property

    Public Shared WriteOnly Property StatusText() As String

        Set(ByVal Value As String)

            ' The label belongs to the splash thread, so the update is marshalled through Invoke;
            ' before the handle exists, the text is silently dropped.
            If Not (ms_frmSplash Is Nothing) AndAlso ms_frmSplash.IsHandleCreated Then ms_frmSplash.Invoke(New Action(Of String)(AddressOf ms_frmSplash.SetStatus), Value)

        End Set

    End Property

    Private Shared Sub ShowForm()

        ms_frmSplash = New SplashScreen
        AddHandler ms_frmSplash.Load, AddressOf SplashLoaded

        ' Runs a message loop on the splash thread until the form closes.
        System.Windows.Forms.Application.Run(ms_frmSplash)

    End Sub

    Private Shared Sub SplashLoaded(ByVal sender As Object, ByVal e As System.EventArgs)
        ms_oReady.Set()
    End Sub

    Private Sub SetStatus(ByVal Value As String)
        lblStatus.Text = Value
    End Sub

    Public Shared Sub CloseForm()

        ' Close runs on the splash thread. Clearing both fields afterwards lets a later
        ' ShowSplashScreen launch again.
        If Not (ms_frmSplash Is Nothing) AndAlso ms_frmSplash.IsHandleCreated Then ms_frmSplash.Invoke(New MethodInvoker(AddressOf ms_frmSplash.Close))

        ms_oThread = Nothing

        ms_frmSplash = Nothing

    End Sub

#End Region
#Region "PAINT"

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaint(e)

        ' Subtracting one keeps the border inside the form: on a 400x300 form, the rectangle ends
        ' at 399,299.
        e.Graphics.DrawRectangle(Pens.Gainsboro, New Rectangle(0, 0, Width - 1, Height - 1))

    End Sub

#End Region

    Private Sub SplashScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        If _Oprogramu = True Then Me.Close()

    End Sub

    Private Sub SplashScreen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
