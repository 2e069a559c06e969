' Proksi servisa za slanje elektronski potpisanih isprava (EPD sa sertifikatom), u obliku koji daje
' wsdl.exe. Adresa: OsnovnaPodesavanja.EPDCertAdresa (clsEPD.CertWS postavlja Url i klijentski sertifikat).

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace rs.carina.epd

    ''' <summary>
    ''' SendData prima potpisanu ispravu i vraća CusResMessage kao standardni ElSub.ElSubWS.SendData.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ElSubWSSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ElSubWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Cached callback for InvokeAsync. SendDataAsync creates it on first use, so every async
        ''' call reuses one delegate bound to OnSendDataOperationCompleted.
        ''' </summary>
        Private SendDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has set UseDefaultCredentials, or when the constructor's URL is not
        ''' local. While it stays False, the Url setter may switch default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' The default address is the loopback IP, but IsLocalFileSystemWebService matches only
            ' the host name "localhost". For this URL it therefore returns False and the Else
            ' branch runs: the flag becomes True and UseDefaultCredentials keeps the base default.
            Me.Url = "http://127.0.0.1:8094/ElSubWS.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three hold: the current URL is
                ' localhost on a port of 1024 or more, the caller never set UseDefaultCredentials,
                ' and the new URL is not such a local one. An example is leaving localhost port
                ' 8094 for a remote host.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment comes after the check because the check must read the old address
                ' from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any explicit set, even to the current value, stops later Url changes from
                ' touching credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised only when a SendDataAsync call completes. The blocking SendData and the Begin/End
        ''' pair never raise it.
        ''' </summary>
        Public Event SendDataCompleted As SendDataCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendData(ByVal data As String) As String
            ' Invoke sends a document-literal wrapped request with one element "data" and blocks
            ' until the reply arrives. A SOAP fault from the service surfaces as a SoapException,
            ' and otherwise element 0 of the results is the string reply.
            Dim results() As Object = Me.Invoke("SendData", New Object() {data})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' The callback receives the IAsyncResult, which must be passed to EndSendData to get the
        ''' reply or the exception.
        ''' </summary>
        Public Function BeginSendData(ByVal data As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendData", New Object() {data}, callback, asyncState)
        End Function

        Public Function EndSendData(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke waits if the call is still running and rethrows any failure of the call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendDataAsync(ByVal data As String)
            ' The user state is Nothing, and the completed event then reports that as UserState.
            Me.SendDataAsync(data, Nothing)
        End Sub

        Public Overloads Sub SendDataAsync(ByVal data As String, ByVal userState As Object)
            If (Me.SendDataOperationCompleted Is Nothing) Then
                Me.SendDataOperationCompleted = AddressOf Me.OnSendDataOperationCompleted
            End If
            ' Completion, successful or not, reaches OnSendDataOperationCompleted through this
            ' callback. It is posted to the synchronization context captured when the call
            ' started, which is the UI thread when started from a form.
            Me.InvokeAsync("SendData", New Object() {data}, Me.SendDataOperationCompleted, userState)
        End Sub

        Private Sub OnSendDataOperationCompleted(ByVal arg As Object)
            ' SendDataCompletedEvent is the backing delegate VB creates for the event. With no
            ' handler attached, the reply and any error are silently dropped.
            If (Not (Me.SendDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Result on the new args throws if Error is set or the call was cancelled.
                RaiseEvent SendDataCompleted(Me, New SendDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call started with an equal userState, and its completion
            ' then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as non-local. This check must come first because New Uri throws
            ' on Nothing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL throws UriFormatException here, so it fails from the
            ' constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Handler signature for SendDataCompleted: the proxy comes in as sender and the outcome in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendDataCompletedEventHandler(ByVal sender As Object, ByVal e As SendDataCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Response array as received from the SOAP call; element 0 holds the string reply.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws InvalidOperationException when cancelled, or a TargetInvocationException
                ' wrapping Error when the call failed. Results is therefore read only after
                ' success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

End Namespace
