' Wraps a SOAP web service as a client class that sends each remote operation as a
' document-literal, wrapped SOAP request over HTTP. The endpoint comes from application settings
' at construction. Every operation has three forms that share one wire description: a blocking
' call, a Begin/End pair built on IAsyncResult, and an XxxAsync method that reports back through a
' matching XxxCompleted event. A private flag records whether the caller has set
' UseDefaultCredentials, so that moving Url off a localhost endpoint turns the default credentials
' off only when the caller never chose them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace sollenex.cd.ws
    
    ''' <summary>
    ''' The binding named here, and the namespace given with it, is the one each SoapDocumentMethod
    ''' attribute below uses for its request and response elements. All traffic goes through the
    ''' inherited Invoke, BeginInvoke and InvokeAsync, which build and parse the SOAP envelope with
    ''' the XML serializer from the attributes on the synchronous methods.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LPSCDWSSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class LPSCDWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for TestServiceAsync, created on its first call and reused
        ''' afterwards. Each of the twelve fields that follow plays the same role for one other
        ''' operation, so every completion is routed to its own event.
        ''' </summary>
        Private TestServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendCDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SetCustDocStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateNCTSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateNCTS2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReleaseNCTSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserAccountsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendClientVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthorizeCustDocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthorizeCustDocWarehouseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AuthorizeNCTSArrivalNoticeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBlackListOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials through this class, or when the
        ''' configured endpoint was not local at construction. While it is false, the Url setter may
        ''' switch default credentials off on its own.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from the settings entry. For a localhost endpoint on port 1024 or
        ''' above, it sends the current Windows credentials by default while still recording that
        ''' choice as not made by the caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This goes through the shadowing Url setter. MyBase.Url holds no local address yet,
            ' so the setter's credential check cannot fire and the address is simply stored.
            Me.Url = My.MySettings.Default.LogisticPro2_sollenex_cd_ws_LPSCDWS
            ' IsLocalFileSystemWebService throws if the configured text is not an absolute URI, so
            ' a bad settings value fails here, inside the constructor.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing setter, which also sets
                ' useDefaultCredentialsSetExplicitly to true as a side effect.
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because it undoes the flag that the setter just
                ' raised. The default credentials then count as this class's own choice, and the
                ' Url setter may drop them later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint marks the credential choice as already made, so later Url
                ' changes never touch UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that moving from a local endpoint to a remote one withdraws the
        ''' default credentials that the constructor turned on.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written to MyBase so the explicit flag stays false. Returning to a local
                    ' address later does not switch the credentials back on.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made a choice, which stops the
        ''' Url setter from overriding it afterwards.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from the private OnXxxOperationCompleted handler after an XxxAsync call finishes.
        ''' Each of the thirteen events is paired with one operation and one callback field.
        ''' </summary>
        Public Event TestServiceCompleted As TestServiceCompletedEventHandler
        
        Public Event CheckClientCompleted As CheckClientCompletedEventHandler
        
        Public Event SendCDCompleted As SendCDCompletedEventHandler
        
        Public Event SetCustDocStatusCompleted As SetCustDocStatusCompletedEventHandler
        
        Public Event ActivateNCTSCompleted As ActivateNCTSCompletedEventHandler
        
        Public Event ActivateNCTS2Completed As ActivateNCTS2CompletedEventHandler
        
        Public Event ReleaseNCTSCompleted As ReleaseNCTSCompletedEventHandler
        
        Public Event GetUserAccountsCompleted As GetUserAccountsCompletedEventHandler
        
        Public Event SendClientVersionCompleted As SendClientVersionCompletedEventHandler
        
        Public Event AuthorizeCustDocCompleted As AuthorizeCustDocCompletedEventHandler
        
        Public Event AuthorizeCustDocWarehouseCompleted As AuthorizeCustDocWarehouseCompletedEventHandler
        
        Public Event AuthorizeNCTSArrivalNoticeCompleted As AuthorizeNCTSArrivalNoticeCompletedEventHandler
        
        Public Event GetBlackListCompleted As GetBlackListCompletedEventHandler
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value. With literal use and wrapped style,
        ''' the parameters travel inside a request element named after the operation, one child
        ''' element per parameter, named exactly as the VB parameter. Renaming a parameter therefore
        ''' changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestService", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestService(ByVal message As String) As String
            ' Invoke finds this method's SOAP description by the string name and serializes the
            ' array in parameter order. It then sends the request synchronously and returns the
            ' response values, with the return value at index 0. A SOAP fault surfaces as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("TestService", New Object() {message})
            ' If results(0) is Nothing, CType passes Nothing through for a String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. It carries no SOAP attribute of its own and
        ''' reuses the synchronous method's description through the "TestService" name, so the array
        ''' here must match TestService's parameters in count and order.
        ''' </summary>
        Public Function BeginTestService(ByVal message As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TestService", New Object() {message}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult returned by BeginTestService. It waits for the response
        ''' and rethrows here any failure of the call.
        ''' </summary>
        Public Function EndTestService(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the completion event carries no caller token for this
        ''' call.
        ''' </summary>
        Public Overloads Sub TestServiceAsync(ByVal message As String)
            Me.TestServiceAsync(message, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based form: the result arrives through TestServiceCompleted rather than as a
        ''' return value. userState is the token that identifies this call in that event and in
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub TestServiceAsync(ByVal message As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance and reused by every later call.
            If (Me.TestServiceOperationCompleted Is Nothing) Then
                Me.TestServiceOperationCompleted = AddressOf Me.OnTestServiceOperationCompleted
            End If
            ' InvokeAsync later calls this callback with an InvokeCompletedEventArgs, posted
            ' through the SynchronizationContext that was current when this method ran. In a UI
            ' application, the event therefore fires on the calling thread.
            Me.InvokeAsync("TestService", New Object() {message}, Me.TestServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the general completion data into the typed arguments for TestServiceCompleted.
        ''' Results, error, cancellation flag and user state are passed along unchanged.
        ''' </summary>
        Private Sub OnTestServiceOperationCompleted(ByVal arg As Object)
            ' TestServiceCompletedEvent is the hidden delegate field that Visual Basic creates for
            ' the event. With no subscribers, the completion is dropped without building any
            ' arguments.
            If (Not (Me.TestServiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestServiceCompleted(Me, New TestServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ouid and client as two elements in that order, with the same wrapped literal
        ''' layout as TestService.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckClient(ByVal ouid As String, ByVal client As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckClient", New Object() {ouid, client})
            ' If results(0) is Nothing, CType yields False, so a False here looks the same as a
            ' missing value.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The array must list ouid before client, as CheckClient declares them, because
        ''' BeginInvoke serializes it with the description found under that name.
        ''' </summary>
        Public Function BeginCheckClient(ByVal ouid As String, ByVal client As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckClient", New Object() {ouid, client}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must be given the IAsyncResult from BeginCheckClient. A failed call throws here instead
        ''' of returning False.
        ''' </summary>
        Public Function EndCheckClient(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CheckClientAsync(ByVal ouid As String, ByVal client As String)
            Me.CheckClientAsync(ouid, client, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through CheckClientCompleted. The callback delegate is created on
        ''' the first call only.
        ''' </summary>
        Public Overloads Sub CheckClientAsync(ByVal ouid As String, ByVal client As String, ByVal userState As Object)
            If (Me.CheckClientOperationCompleted Is Nothing) Then
                Me.CheckClientOperationCompleted = AddressOf Me.OnCheckClientOperationCompleted
            End If
            Me.InvokeAsync("CheckClient", New Object() {ouid, client}, Me.CheckClientOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CheckClientCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCheckClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckClientCompleted(Me, New CheckClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends cdmessage as one element and returns the service's string reply exactly as
        ''' deserialized.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendCD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendCD(ByVal cdmessage As String) As String
            Dim results() As Object = Me.Invoke("SendCD", New Object() {cdmessage})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Pairs with EndSendCD, and relies on the "SendCD" name for its SOAP description.
        ''' </summary>
        Public Function BeginSendCD(ByVal cdmessage As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendCD", New Object() {cdmessage}, callback, asyncState)
        End Function
        
        Public Function EndSendCD(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendCDAsync(ByVal cdmessage As String)
            Me.SendCDAsync(cdmessage, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through SendCDCompleted, with userState handed back unchanged.
        ''' </summary>
        Public Overloads Sub SendCDAsync(ByVal cdmessage As String, ByVal userState As Object)
            If (Me.SendCDOperationCompleted Is Nothing) Then
                Me.SendCDOperationCompleted = AddressOf Me.OnSendCDOperationCompleted
            End If
            Me.InvokeAsync("SendCD", New Object() {cdmessage}, Me.SendCDOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendCDOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendCDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendCDCompleted(Me, New SendCDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' status is sent as an integer element between custDocNo and ouid. Every object array for
        ''' this operation below must keep that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetCustDocStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetCustDocStatus(ByVal custDocNo As String, ByVal status As Integer, ByVal ouid As String) As String
            Dim results() As Object = Me.Invoke("SetCustDocStatus", New Object() {custDocNo, status, ouid})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same array order as SetCustDocStatus: custDocNo, status, ouid.
        ''' </summary>
        Public Function BeginSetCustDocStatus(ByVal custDocNo As String, ByVal status As Integer, ByVal ouid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetCustDocStatus", New Object() {custDocNo, status, ouid}, callback, asyncState)
        End Function
        
        Public Function EndSetCustDocStatus(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SetCustDocStatusAsync(ByVal custDocNo As String, ByVal status As Integer, ByVal ouid As String)
            Me.SetCustDocStatusAsync(custDocNo, status, ouid, Nothing)
        End Sub
        
        ''' <summary>
        ''' The result arrives in SetCustDocStatusCompleted rather than as a return value.
        ''' </summary>
        Public Overloads Sub SetCustDocStatusAsync(ByVal custDocNo As String, ByVal status As Integer, ByVal ouid As String, ByVal userState As Object)
            If (Me.SetCustDocStatusOperationCompleted Is Nothing) Then
                Me.SetCustDocStatusOperationCompleted = AddressOf Me.OnSetCustDocStatusOperationCompleted
            End If
            Me.InvokeAsync("SetCustDocStatus", New Object() {custDocNo, status, ouid}, Me.SetCustDocStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnSetCustDocStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.SetCustDocStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SetCustDocStatusCompleted(Me, New SetCustDocStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ActivateNCTS and ActivateNCTS2 are separate operations with separate SOAPActions. This
        ''' one sends only custDocNo and ouid.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateNCTS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateNCTS(ByVal custDocNo As String, ByVal ouid As String) As String
            Dim results() As Object = Me.Invoke("ActivateNCTS", New Object() {custDocNo, ouid})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Pairs with EndActivateNCTS.
        ''' </summary>
        Public Function BeginActivateNCTS(ByVal custDocNo As String, ByVal ouid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateNCTS", New Object() {custDocNo, ouid}, callback, asyncState)
        End Function
        
        Public Function EndActivateNCTS(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActivateNCTSAsync(ByVal custDocNo As String, ByVal ouid As String)
            Me.ActivateNCTSAsync(custDocNo, ouid, Nothing)
        End Sub
        
        Public Overloads Sub ActivateNCTSAsync(ByVal custDocNo As String, ByVal ouid As String, ByVal userState As Object)
            If (Me.ActivateNCTSOperationCompleted Is Nothing) Then
                Me.ActivateNCTSOperationCompleted = AddressOf Me.OnActivateNCTSOperationCompleted
            End If
            Me.InvokeAsync("ActivateNCTS", New Object() {custDocNo, ouid}, Me.ActivateNCTSOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateNCTSOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateNCTSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateNCTSCompleted(Me, New ActivateNCTSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as ActivateNCTS but with mrn as a third element, after ouid.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateNCTS2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateNCTS2(ByVal custDocNo As String, ByVal ouid As String, ByVal mrn As String) As String
            Dim results() As Object = Me.Invoke("ActivateNCTS2", New Object() {custDocNo, ouid, mrn})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The array must keep mrn last to match ActivateNCTS2's parameter list.
        ''' </summary>
        Public Function BeginActivateNCTS2(ByVal custDocNo As String, ByVal ouid As String, ByVal mrn As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivateNCTS2", New Object() {custDocNo, ouid, mrn}, callback, asyncState)
        End Function
        
        Public Function EndActivateNCTS2(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActivateNCTS2Async(ByVal custDocNo As String, ByVal ouid As String, ByVal mrn As String)
            Me.ActivateNCTS2Async(custDocNo, ouid, mrn, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through ActivateNCTS2Completed, which is separate from
        ''' ActivateNCTSCompleted.
        ''' </summary>
        Public Overloads Sub ActivateNCTS2Async(ByVal custDocNo As String, ByVal ouid As String, ByVal mrn As String, ByVal userState As Object)
            If (Me.ActivateNCTS2OperationCompleted Is Nothing) Then
                Me.ActivateNCTS2OperationCompleted = AddressOf Me.OnActivateNCTS2OperationCompleted
            End If
            Me.InvokeAsync("ActivateNCTS2", New Object() {custDocNo, ouid, mrn}, Me.ActivateNCTS2OperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateNCTS2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivateNCTS2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateNCTS2Completed(Me, New ActivateNCTS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends custDocNo and ouid, with the same shape as ActivateNCTS but under its own
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReleaseNCTS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReleaseNCTS(ByVal custDocNo As String, ByVal ouid As String) As String
            Dim results() As Object = Me.Invoke("ReleaseNCTS", New Object() {custDocNo, ouid})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReleaseNCTS(ByVal custDocNo As String, ByVal ouid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReleaseNCTS", New Object() {custDocNo, ouid}, callback, asyncState)
        End Function
        
        Public Function EndReleaseNCTS(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReleaseNCTSAsync(ByVal custDocNo As String, ByVal ouid As String)
            Me.ReleaseNCTSAsync(custDocNo, ouid, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through ReleaseNCTSCompleted.
        ''' </summary>
        Public Overloads Sub ReleaseNCTSAsync(ByVal custDocNo As String, ByVal ouid As String, ByVal userState As Object)
            If (Me.ReleaseNCTSOperationCompleted Is Nothing) Then
                Me.ReleaseNCTSOperationCompleted = AddressOf Me.OnReleaseNCTSOperationCompleted
            End If
            Me.InvokeAsync("ReleaseNCTS", New Object() {custDocNo, ouid}, Me.ReleaseNCTSOperationCompleted, userState)
        End Sub
        
        Private Sub OnReleaseNCTSOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReleaseNCTSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReleaseNCTSCompleted(Me, New ReleaseNCTSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only ouid and returns the service's reply as one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserAccounts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserAccounts(ByVal ouid As String) As String
            Dim results() As Object = Me.Invoke("GetUserAccounts", New Object() {ouid})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetUserAccounts(ByVal ouid As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUserAccounts", New Object() {ouid}, callback, asyncState)
        End Function
        
        Public Function EndGetUserAccounts(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetUserAccountsAsync(ByVal ouid As String)
            Me.GetUserAccountsAsync(ouid, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through GetUserAccountsCompleted.
        ''' </summary>
        Public Overloads Sub GetUserAccountsAsync(ByVal ouid As String, ByVal userState As Object)
            If (Me.GetUserAccountsOperationCompleted Is Nothing) Then
                Me.GetUserAccountsOperationCompleted = AddressOf Me.OnGetUserAccountsOperationCompleted
            End If
            Me.InvokeAsync("GetUserAccounts", New Object() {ouid}, Me.GetUserAccountsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUserAccountsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserAccountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserAccountsCompleted(Me, New GetUserAccountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' version is a string element here. GetBlackList below sends its version as an integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendClientVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendClientVersion(ByVal ouid As String, ByVal version As String) As String
            Dim results() As Object = Me.Invoke("SendClientVersion", New Object() {ouid, version})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginSendClientVersion(ByVal ouid As String, ByVal version As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendClientVersion", New Object() {ouid, version}, callback, asyncState)
        End Function
        
        Public Function EndSendClientVersion(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SendClientVersionAsync(ByVal ouid As String, ByVal version As String)
            Me.SendClientVersionAsync(ouid, version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through SendClientVersionCompleted.
        ''' </summary>
        Public Overloads Sub SendClientVersionAsync(ByVal ouid As String, ByVal version As String, ByVal userState As Object)
            If (Me.SendClientVersionOperationCompleted Is Nothing) Then
                Me.SendClientVersionOperationCompleted = AddressOf Me.OnSendClientVersionOperationCompleted
            End If
            Me.InvokeAsync("SendClientVersion", New Object() {ouid, version}, Me.SendClientVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendClientVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendClientVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendClientVersionCompleted(Me, New SendClientVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is spelled ouID here, so the element sent is ouID rather than the ouid
        ''' used by other operations. XML element names are case-sensitive, so the spelling must
        ''' stay as the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthorizeCustDoc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthorizeCustDoc(ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String) As Integer
            Dim results() As Object = Me.Invoke("AuthorizeCustDoc", New Object() {partnerTIN, custDocNo, ouID, custProcID})
            ' If results(0) is Nothing, CType yields 0, which looks the same as a real 0 result.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The array order is partnerTIN, custDocNo, ouID, custProcID, as in AuthorizeCustDoc.
        ''' </summary>
        Public Function BeginAuthorizeCustDoc(ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AuthorizeCustDoc", New Object() {partnerTIN, custDocNo, ouID, custProcID}, callback, asyncState)
        End Function
        
        Public Function EndAuthorizeCustDoc(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AuthorizeCustDocAsync(ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String)
            Me.AuthorizeCustDocAsync(partnerTIN, custDocNo, ouID, custProcID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through AuthorizeCustDocCompleted. Read the integer from the
        ''' typed event arguments.
        ''' </summary>
        Public Overloads Sub AuthorizeCustDocAsync(ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String, ByVal userState As Object)
            If (Me.AuthorizeCustDocOperationCompleted Is Nothing) Then
                Me.AuthorizeCustDocOperationCompleted = AddressOf Me.OnAuthorizeCustDocOperationCompleted
            End If
            Me.InvokeAsync("AuthorizeCustDoc", New Object() {partnerTIN, custDocNo, ouID, custProcID}, Me.AuthorizeCustDocOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthorizeCustDocOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthorizeCustDocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthorizeCustDocCompleted(Me, New AuthorizeCustDocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like AuthorizeCustDoc, but with warehouseCode added as the first of five elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthorizeCustDocWarehouse", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthorizeCustDocWarehouse(ByVal warehouseCode As String, ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String) As Integer
            Dim results() As Object = Me.Invoke("AuthorizeCustDocWarehouse", New Object() {warehouseCode, partnerTIN, custDocNo, ouID, custProcID})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' warehouseCode must stay first in the array to match AuthorizeCustDocWarehouse.
        ''' </summary>
        Public Function BeginAuthorizeCustDocWarehouse(ByVal warehouseCode As String, ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AuthorizeCustDocWarehouse", New Object() {warehouseCode, partnerTIN, custDocNo, ouID, custProcID}, callback, asyncState)
        End Function
        
        Public Function EndAuthorizeCustDocWarehouse(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AuthorizeCustDocWarehouseAsync(ByVal warehouseCode As String, ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String)
            Me.AuthorizeCustDocWarehouseAsync(warehouseCode, partnerTIN, custDocNo, ouID, custProcID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through AuthorizeCustDocWarehouseCompleted.
        ''' </summary>
        Public Overloads Sub AuthorizeCustDocWarehouseAsync(ByVal warehouseCode As String, ByVal partnerTIN As String, ByVal custDocNo As String, ByVal ouID As String, ByVal custProcID As String, ByVal userState As Object)
            If (Me.AuthorizeCustDocWarehouseOperationCompleted Is Nothing) Then
                Me.AuthorizeCustDocWarehouseOperationCompleted = AddressOf Me.OnAuthorizeCustDocWarehouseOperationCompleted
            End If
            Me.InvokeAsync("AuthorizeCustDocWarehouse", New Object() {warehouseCode, partnerTIN, custDocNo, ouID, custProcID}, Me.AuthorizeCustDocWarehouseOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthorizeCustDocWarehouseOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthorizeCustDocWarehouseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthorizeCustDocWarehouseCompleted(Me, New AuthorizeCustDocWarehouseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends mrn, caid and ouID in that order and returns an integer. A result of Nothing
        ''' converts to 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthorizeNCTSArrivalNotice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthorizeNCTSArrivalNotice(ByVal mrn As String, ByVal caid As String, ByVal ouID As String) As Integer
            Dim results() As Object = Me.Invoke("AuthorizeNCTSArrivalNotice", New Object() {mrn, caid, ouID})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginAuthorizeNCTSArrivalNotice(ByVal mrn As String, ByVal caid As String, ByVal ouID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AuthorizeNCTSArrivalNotice", New Object() {mrn, caid, ouID}, callback, asyncState)
        End Function
        
        Public Function EndAuthorizeNCTSArrivalNotice(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AuthorizeNCTSArrivalNoticeAsync(ByVal mrn As String, ByVal caid As String, ByVal ouID As String)
            Me.AuthorizeNCTSArrivalNoticeAsync(mrn, caid, ouID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through AuthorizeNCTSArrivalNoticeCompleted.
        ''' </summary>
        Public Overloads Sub AuthorizeNCTSArrivalNoticeAsync(ByVal mrn As String, ByVal caid As String, ByVal ouID As String, ByVal userState As Object)
            If (Me.AuthorizeNCTSArrivalNoticeOperationCompleted Is Nothing) Then
                Me.AuthorizeNCTSArrivalNoticeOperationCompleted = AddressOf Me.OnAuthorizeNCTSArrivalNoticeOperationCompleted
            End If
            Me.InvokeAsync("AuthorizeNCTSArrivalNotice", New Object() {mrn, caid, ouID}, Me.AuthorizeNCTSArrivalNoticeOperationCompleted, userState)
        End Sub
        
        Private Sub OnAuthorizeNCTSArrivalNoticeOperationCompleted(ByVal arg As Object)
            If (Not (Me.AuthorizeNCTSArrivalNoticeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AuthorizeNCTSArrivalNoticeCompleted(Me, New AuthorizeNCTSArrivalNoticeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' version travels as an integer element after ouid. The reply comes back as one string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBlackList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBlackList(ByVal ouid As String, ByVal version As Integer) As String
            Dim results() As Object = Me.Invoke("GetBlackList", New Object() {ouid, version})
            ' If results(0) is Nothing, CType passes Nothing through for a String.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetBlackList(ByVal ouid As String, ByVal version As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetBlackList", New Object() {ouid, version}, callback, asyncState)
        End Function
        
        Public Function EndGetBlackList(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetBlackListAsync(ByVal ouid As String, ByVal version As Integer)
            Me.GetBlackListAsync(ouid, version, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion is reported through GetBlackListCompleted.
        ''' </summary>
        Public Overloads Sub GetBlackListAsync(ByVal ouid As String, ByVal version As Integer, ByVal userState As Object)
            If (Me.GetBlackListOperationCompleted Is Nothing) Then
                Me.GetBlackListOperationCompleted = AddressOf Me.OnGetBlackListOperationCompleted
            End If
            Me.InvokeAsync("GetBlackList", New Object() {ouid, version}, Me.GetBlackListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetBlackListCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetBlackListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBlackListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBlackListCompleted(Me, New GetBlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base, which matches pending XxxAsync calls by the userState they were
        ''' started with. Calls started through an overload without userState carry Nothing as their
        ''' token.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            ' Nothing and String.Empty count as not local, so an unset address never turns default
            ' credentials on or off.
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                Return false
            End If
            ' Throws UriFormatException for text that is not an absolute URI, for example a
            ' relative path.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
