' Calls a remote SOAP service over HTTP to look up a client's type and an update file's name. Each
' operation is offered in three forms: a blocking call through Invoke, a Begin/End pair for
' IAsyncResult callers, and an Async method whose completion is delivered as an event carrying a
' typed args object. The endpoint comes from application settings. The shadowed Url and
' UseDefaultCredentials properties share one flag, so that default credentials turned on
' automatically for a localhost endpoint are turned off again when the client is pointed at a
' remote host.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace lm.update.service

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LM2007UpdateWSSoap", [Namespace]:="http://taltadex.rs/")>  _
    Public Class LM2007UpdateWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first GetClientTypeAsync call and reused afterwards; it routes completion
        ''' back through OnGetClientTypeOperationCompleted.
        ''' </summary>
        Private GetClientTypeOperationCompleted As System.Threading.SendOrPostCallback

        Private GetUpdateFileNameOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Once True, the Url setter leaves UseDefaultCredentials alone; only an automatic choice
        ''' made in the constructor leaves it False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' The endpoint is read from application settings, so changing the service address
            ' needs no code change.
            Me.Url = My.MySettings.Default.LogisticPro2_lm_update_service_LM2007UpdateWS
            ' For example, a URL on localhost with port 8080 counts as local, so default Windows
            ' credentials are sent.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above, because the shadowed setter just marked the choice
                ' as explicit; clearing the flag lets a later move to a remote Url undo this
                ' automatic choice.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint, the choice is treated as already made, so the Url setter
                ' will never change credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Checks the old Url, not the new one: credentials are dropped only when moving
                ' from a local endpoint, chosen automatically, to a non-local one. For example,
                ' going from localhost on port 8080 to any other host switches them off.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even one repeating the current value, fixes the choice and stops
                ' the Url setter from overriding it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised on completion of GetClientTypeAsync calls only; Begin/End and blocking calls
        ''' never raise it.
        ''' </summary>
        Public Event GetClientTypeCompleted As GetClientTypeCompletedEventHandler

        Public Event GetUpdateFileNameCompleted As GetUpdateFileNameCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://taltadex.rs/GetClientType", RequestNamespace:="http://taltadex.rs/", ResponseNamespace:="http://taltadex.rs/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClientType(ByVal partnerID As String, ByVal ouid As String, ByVal clientNo As String) As Integer
            ' Blocks until the reply arrives; the service operation is chosen by the method
            ' attribute above, and SOAP faults or transport errors surface as exceptions here.
            Dim results() As Object = Me.Invoke("GetClientType", New Object() {partnerID, ouid, clientNo})
            ' Element 0 holds the operation's return value.
            Return CType(results(0),Integer)
        End Function

        Public Function BeginGetClientType(ByVal partnerID As String, ByVal ouid As String, ByVal clientNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetClientType", New Object() {partnerID, ouid, clientNo}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Blocks if the call is still running, and rethrows any failure from the call.
        ''' </summary>
        Public Function EndGetClientType(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub GetClientTypeAsync(ByVal partnerID As String, ByVal ouid As String, ByVal clientNo As String)
            ' Passes Nothing as user state, so concurrent calls through this overload cannot be
            ' told apart or cancelled one by one.
            Me.GetClientTypeAsync(partnerID, ouid, clientNo, Nothing)
        End Sub

        Public Overloads Sub GetClientTypeAsync(ByVal partnerID As String, ByVal ouid As String, ByVal clientNo As String, ByVal userState As Object)
            ' The delegate is created only once, so every async call shares the same completion
            ' handler.
            If (Me.GetClientTypeOperationCompleted Is Nothing) Then
                Me.GetClientTypeOperationCompleted = AddressOf Me.OnGetClientTypeOperationCompleted
            End If
            ' Returns at once; the result arrives through the delegate above.
            Me.InvokeAsync("GetClientType", New Object() {partnerID, ouid, clientNo}, Me.GetClientTypeOperationCompleted, userState)
        End Sub

        Private Sub OnGetClientTypeOperationCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing field; with no handler attached, the result is
            ' silently discarded.
            If (Not (Me.GetClientTypeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args that
                ' handlers receive.
                RaiseEvent GetClientTypeCompleted(Me, New GetClientTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://taltadex.rs/GetUpdateFileName", RequestNamespace:="http://taltadex.rs/", ResponseNamespace:="http://taltadex.rs/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFileName(ByVal versionType As Integer, ByVal versionNo As String) As String
            ' The Integer is boxed into the argument array in declared order, matching the request
            ' parameters.
            Dim results() As Object = Me.Invoke("GetUpdateFileName", New Object() {versionType, versionNo})
            Return CType(results(0),String)
        End Function

        Public Function BeginGetUpdateFileName(ByVal versionType As Integer, ByVal versionNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdateFileName", New Object() {versionType, versionNo}, callback, asyncState)
        End Function

        Public Function EndGetUpdateFileName(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetUpdateFileNameAsync(ByVal versionType As Integer, ByVal versionNo As String)
            Me.GetUpdateFileNameAsync(versionType, versionNo, Nothing)
        End Sub

        ''' <summary>
        ''' Works the same way as GetClientTypeAsync: the delegate is created lazily, the call
        ''' returns at once, and the completion event is raised later.
        ''' </summary>
        Public Overloads Sub GetUpdateFileNameAsync(ByVal versionType As Integer, ByVal versionNo As String, ByVal userState As Object)
            If (Me.GetUpdateFileNameOperationCompleted Is Nothing) Then
                Me.GetUpdateFileNameOperationCompleted = AddressOf Me.OnGetUpdateFileNameOperationCompleted
            End If
            Me.InvokeAsync("GetUpdateFileName", New Object() {versionType, versionNo}, Me.GetUpdateFileNameOperationCompleted, userState)
        End Sub

        Private Sub OnGetUpdateFileNameOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the update file name returned by the service is dropped.
            If (Not (Me.GetUpdateFileNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdateFileNameCompleted(Me, New GetUpdateFileNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending async call registered under this userState; its completion event
        ''' then reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Nothing or an empty string gives False; any other text is parsed as a Uri, so a relative
        ''' or malformed address throws UriFormatException here.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetClientTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Integer result of GetClientType, read only after the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType turns a Nothing value into 0, so a missing value cannot be told apart from
                ' a real zero.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetUpdateFileNameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The update file name is returned as the service sent it, with no path or format checks.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through unchanged, so callers must handle a missing name.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

End Namespace
