' Proksi servisa za elektronsko podnošenje isprava (EPD), u obliku koji daje wsdl.exe. ElSub/Reference.vb
' drži CompletedEventArgs za ChangePassword, SendData, UpdateCodes, Test i GetLogedAgents; ovde je klasa
' servisa, delegati i LoginCompletedEventArgs. Adresa: OsnovnaPodesavanja.EPDAdresa (New(Adresa)).

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ElSub

    ''' <summary>
    ''' Login i ChangePassword vraćaju CusResMessage/Body/Response/Token (token sesije ili šifru greške),
    ''' SendData vraća CusResMessage sa Response (Code, DocumentNumber) i ErrorResponse stavkama.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ElSubWSSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class ElSubWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each of these seven callbacks is created on the first call of its XxxAsync method and
        ''' reused afterwards; InvokeAsync calls it when the request finishes, which routes the
        ''' outcome to the matching OnXxxOperationCompleted.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback

        Private LogoffOperationCompleted As System.Threading.SendOrPostCallback

        Private ChangePasswordOperationCompleted As System.Threading.SendOrPostCallback

        Private SendDataOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateCodesOperationCompleted As System.Threading.SendOrPostCallback

        Private TestOperationCompleted As System.Threading.SendOrPostCallback

        Private GetLogedAgentsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Stays False only while default credentials were switched on automatically for a
        ''' localhost Url; once it is True, later Url changes leave UseDefaultCredentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The built-in Url names its host as a numeric address, not "localhost", so
        ''' IsLocalFileSystemWebService returns False and the Else branch marks credentials as
        ''' explicit, leaving default credentials off.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This goes through the shadowed Url setter; MyBase.Url is still unset here, so the
            ' local check on the old value is False and credentials are not touched.
            Me.Url = "http://127.0.0.1:8093/ElSubWS.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' The shadowed setter used here also sets the flag to True, so the reset below
                ' must come after it; otherwise the automatic switch-on would look like a caller's
                ' choice and survive a later move to a remote Url.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Same credential logic as the parameterless constructor, applied to the caller's address;
        ''' an address that New System.Uri cannot parse as an absolute URI raises an exception here
        ''' and no instance is created.
        ''' </summary>
        Public Sub New(ByVal Adresa As String)
            MyBase.New
            Me.Url = Adresa
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that changing the address can also withdraw automatically
        ''' enabled default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The old value MyBase.Url must be checked before it is overwritten below.
                ' Example: moving from localhost:8093 to a remote host while the flag is False
                ' turns default credentials off; moving between two localhost URLs changes
                ' nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so the explicit flag stays False, unlike the shadowed
                    ' setter.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment through this property counts as the caller's own decision, so the Url
        ''' setter will not override it afterwards.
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
        ''' The XxxCompleted events are raised only for the event-based XxxAsync calls, on the
        ''' context InvokeAsync captured; the Begin/End and synchronous forms never raise them.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler

        Public Event LogoffCompleted As LogoffCompletedEventHandler

        Public Event ChangePasswordCompleted As ChangePasswordCompletedEventHandler

        Public Event SendDataCompleted As SendDataCompletedEventHandler

        Public Event UpdateCodesCompleted As UpdateCodesCompletedEventHandler

        Public Event TestCompleted As TestCompletedEventHandler

        Public Event GetLogedAgentsCompleted As GetLogedAgentsCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal username As String, ByVal password As String, ByVal pib As String) As String
            ' Invoke blocks until the response arrives; the array order must match the parameter
            ' order of the web method, and results(0) holds its return value. A SOAP fault or
            ' transport error surfaces here as an exception.
            Dim results() As Object = Me.Invoke("Login", New Object() {username, password, pib})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Starts the call without blocking; the returned IAsyncResult must be passed to EndLogin
        ''' to obtain the string or the exception.
        ''' </summary>
        Public Function BeginLogin(ByVal username As String, ByVal password As String, ByVal pib As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Login", New Object() {username, password, pib}, callback, asyncState)
        End Function

        ''' <summary>
        ''' EndInvoke waits if the call is still running, then rethrows any failure before
        ''' results(0) is read.
        ''' </summary>
        Public Function EndLogin(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub LoginAsync(ByVal username As String, ByVal password As String, ByVal pib As String)
            Me.LoginAsync(username, password, pib, Nothing)
        End Sub

        ''' <summary>
        ''' userState identifies this call in the completion event and is the key CancelAsync uses,
        ''' so concurrent calls need distinct values.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal username As String, ByVal password As String, ByVal pib As String, ByVal userState As Object)
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            Me.InvokeAsync("Login", New Object() {username, password, pib}, Me.LoginOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when InvokeAsync finishes; arg is always an InvokeCompletedEventArgs whose Results,
        ''' Error, Cancelled and UserState are copied into the typed args object.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' LoginCompletedEvent is the event's backing field and is Nothing while no handler is
            ' attached, in which case the outcome, including any error, is dropped.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logoff", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Logoff(ByVal username As String, ByVal token As String)
            ' The Invoke result array is ignored because Logoff returns no value.
            Me.Invoke("Logoff", New Object() {username, token})
        End Sub

        Public Function BeginLogoff(ByVal username As String, ByVal token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Logoff", New Object() {username, token}, callback, asyncState)
        End Function

        Public Sub EndLogoff(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        Public Overloads Sub LogoffAsync(ByVal username As String, ByVal token As String)
            Me.LogoffAsync(username, token, Nothing)
        End Sub

        Public Overloads Sub LogoffAsync(ByVal username As String, ByVal token As String, ByVal userState As Object)
            If (Me.LogoffOperationCompleted Is Nothing) Then
                Me.LogoffOperationCompleted = AddressOf Me.OnLogoffOperationCompleted
            End If
            Me.InvokeAsync("Logoff", New Object() {username, token}, Me.LogoffOperationCompleted, userState)
        End Sub

        Private Sub OnLogoffOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogoffCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs is enough here since there is no result to expose,
                ' only error, cancellation and user state.
                RaiseEvent LogoffCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangePassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangePassword(ByVal username As String, ByVal oldPassword As String, ByVal newPassword As String, ByVal pib As String) As String
            ' Argument order username, oldPassword, newPassword, pib must stay as declared.
            Dim results() As Object = Me.Invoke("ChangePassword", New Object() {username, oldPassword, newPassword, pib})
            Return CType(results(0),String)
        End Function

        Public Function BeginChangePassword(ByVal username As String, ByVal oldPassword As String, ByVal newPassword As String, ByVal pib As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ChangePassword", New Object() {username, oldPassword, newPassword, pib}, callback, asyncState)
        End Function

        Public Function EndChangePassword(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ChangePasswordAsync(ByVal username As String, ByVal oldPassword As String, ByVal newPassword As String, ByVal pib As String)
            Me.ChangePasswordAsync(username, oldPassword, newPassword, pib, Nothing)
        End Sub

        Public Overloads Sub ChangePasswordAsync(ByVal username As String, ByVal oldPassword As String, ByVal newPassword As String, ByVal pib As String, ByVal userState As Object)
            If (Me.ChangePasswordOperationCompleted Is Nothing) Then
                Me.ChangePasswordOperationCompleted = AddressOf Me.OnChangePasswordOperationCompleted
            End If
            Me.InvokeAsync("ChangePassword", New Object() {username, oldPassword, newPassword, pib}, Me.ChangePasswordOperationCompleted, userState)
        End Sub

        Private Sub OnChangePasswordOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangePasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ChangePasswordCompleted(Me, New ChangePasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendData(ByVal username As String, ByVal pib As String, ByVal token As String, ByVal data As String) As String
            ' Unlike ChangePassword, pib comes before token here; data carries the whole document
            ' text in a single string argument.
            Dim results() As Object = Me.Invoke("SendData", New Object() {username, pib, token, data})
            Return CType(results(0),String)
        End Function

        Public Function BeginSendData(ByVal username As String, ByVal pib As String, ByVal token As String, ByVal data As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SendData", New Object() {username, pib, token, data}, callback, asyncState)
        End Function

        Public Function EndSendData(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendDataAsync(ByVal username As String, ByVal pib As String, ByVal token As String, ByVal data As String)
            Me.SendDataAsync(username, pib, token, data, Nothing)
        End Sub

        Public Overloads Sub SendDataAsync(ByVal username As String, ByVal pib As String, ByVal token As String, ByVal data As String, ByVal userState As Object)
            If (Me.SendDataOperationCompleted Is Nothing) Then
                Me.SendDataOperationCompleted = AddressOf Me.OnSendDataOperationCompleted
            End If
            Me.InvokeAsync("SendData", New Object() {username, pib, token, data}, Me.SendDataOperationCompleted, userState)
        End Sub

        Private Sub OnSendDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendDataCompleted(Me, New SendDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateCodes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCodes(ByVal username As String, ByVal token As String) As String
            ' Needs the token obtained from Login, sent together with the username.
            Dim results() As Object = Me.Invoke("UpdateCodes", New Object() {username, token})
            Return CType(results(0),String)
        End Function

        Public Function BeginUpdateCodes(ByVal username As String, ByVal token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateCodes", New Object() {username, token}, callback, asyncState)
        End Function

        Public Function EndUpdateCodes(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UpdateCodesAsync(ByVal username As String, ByVal token As String)
            Me.UpdateCodesAsync(username, token, Nothing)
        End Sub

        Public Overloads Sub UpdateCodesAsync(ByVal username As String, ByVal token As String, ByVal userState As Object)
            If (Me.UpdateCodesOperationCompleted Is Nothing) Then
                Me.UpdateCodesOperationCompleted = AddressOf Me.OnUpdateCodesOperationCompleted
            End If
            Me.InvokeAsync("UpdateCodes", New Object() {username, token}, Me.UpdateCodesOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateCodesOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCodesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCodesCompleted(Me, New UpdateCodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Test", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Test() As System.Xml.XmlNode
            ' New Object(-1) {} is an array with zero elements, because the Test web method takes
            ' no arguments; the reply is returned as a raw XmlNode.
            Dim results() As Object = Me.Invoke("Test", New Object(-1) {})
            Return CType(results(0),System.Xml.XmlNode)
        End Function

        Public Function BeginTest(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Test", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndTest(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlNode
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlNode)
        End Function

        Public Overloads Sub TestAsync()
            Me.TestAsync(Nothing)
        End Sub

        Public Overloads Sub TestAsync(ByVal userState As Object)
            If (Me.TestOperationCompleted Is Nothing) Then
                Me.TestOperationCompleted = AddressOf Me.OnTestOperationCompleted
            End If
            ' The empty argument array matches the synchronous Test call.
            Me.InvokeAsync("Test", New Object(-1) {}, Me.TestOperationCompleted, userState)
        End Sub

        Private Sub OnTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCompleted(Me, New TestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLogedAgents", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogedAgents(ByVal pib As String) As System.Data.DataSet
            ' The single pib argument is sent, and the reply is deserialised into a DataSet.
            Dim results() As Object = Me.Invoke("GetLogedAgents", New Object() {pib})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginGetLogedAgents(ByVal pib As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLogedAgents", New Object() {pib}, callback, asyncState)
        End Function

        Public Function EndGetLogedAgents(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetLogedAgentsAsync(ByVal pib As String)
            Me.GetLogedAgentsAsync(pib, Nothing)
        End Sub

        Public Overloads Sub GetLogedAgentsAsync(ByVal pib As String, ByVal userState As Object)
            If (Me.GetLogedAgentsOperationCompleted Is Nothing) Then
                Me.GetLogedAgentsOperationCompleted = AddressOf Me.OnGetLogedAgentsOperationCompleted
            End If
            Me.InvokeAsync("GetLogedAgents", New Object() {pib}, Me.GetLogedAgentsOperationCompleted, userState)
        End Sub

        Private Sub OnGetLogedAgentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLogedAgentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLogedAgentsCompleted(Me, New GetLogedAgentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Cancels the pending XxxAsync call started with the same userState; its completion event
        ''' then reports Cancelled, and reading Result from it throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Returns True only when the host is the name "localhost" in any letter case and the port
        ''' is 1024 or higher; Nothing yields False. Example: localhost on port 80 is False, and so
        ''' is a numeric loopback address.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New System.Uri throws for relative or malformed text, so a bad address fails the
            ' constructor or the Url assignment instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Signature of handlers for ElSubWS.LoginCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw result array from InvokeAsync; index 0 holds the Login return value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, here OnLoginOperationCompleted, creates these
        ''' args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' RaiseExceptionIfNecessary throws InvalidOperationException when the call was cancelled
        ''' and TargetInvocationException wrapping Error when it failed, so results(0) is read only
        ''' after a successful call.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Uses the base args type because Logoff returns nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub LogoffCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Each of these delegates fixes the handler signature for the matching XxxCompleted event on
    ''' ElSubWS; the args object passed to it is built in the corresponding OnXxxOperationCompleted
    ''' from the InvokeAsync outcome.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub ChangePasswordCompletedEventHandler(ByVal sender As Object, ByVal e As ChangePasswordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub SendDataCompletedEventHandler(ByVal sender As Object, ByVal e As SendDataCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub UpdateCodesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCodesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)

    ''' <summary>
    ''' GetLogedAgentsCompleted handlers receive args built from the DataSet result array in
    ''' OnGetLogedAgentsOperationCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetLogedAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogedAgentsCompletedEventArgs)

End Namespace
