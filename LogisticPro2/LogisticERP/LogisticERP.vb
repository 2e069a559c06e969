Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LogisticERP
    
    ''' <summary>
    ''' Each operation comes in three forms that send the same request: a blocking call, a Begin/End
    ''' pair, and an Async method that reports through a Completed event. All operations use
    ''' document-literal wrapped messages under one namespace. Every operation returns a single
    ''' string. The SOAPAction strings and namespaces on the methods must stay equal to this binding
    ''' namespace, or the server will not match the requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LogisticERPSoap", [Namespace]:="http://tempuri.org/Logistic2ERP/Service1")>  _
    Public Class LogisticERP
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each delegate is created on the first call to its Async method and reused by later calls
        ''' on this instance. There is one per operation, so every completion is routed to its own
        ''' event.
        ''' </summary>
        Private DajKljucOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UlogujMeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajOrgJediniceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajKorisnikeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajKursnuListuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajCrnuListuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuDokumenataZaPrijemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajDokumentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PreuzmiPodatkeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemDokumentaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuNalogaZaPrijemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajNalogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PreuzmiNalogeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemNalogaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuUgovoraZaPrijemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajUgovorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemUgovoraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuNalogaSSZaOJKomOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuNalogaSSZaOJCarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuNalogaSSBackupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajListuNalogaSSZaOJIzvrsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajPotvrdjenNalogSSZaOJCarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajPotvrdjenNalogSSZaOJIzvrsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajStornoNalogSSZaOJCarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajStornoNalogSSZaOJIzvrsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajNalogSSKomOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajNalogSSCarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajNalogSSIzvrsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DajNalogSSBackupOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PreuzmiNalogKomercijalaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AzurirajNalogCarinskiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AzurirajNalogIzvrsilacOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemNalogSSKomOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemNalogSSCarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiPrijemNalogSSIzvrsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PotvrdiNalogSSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StornirajNalogSSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PocetakPrenosaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private KrajPrenosaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True means UseDefaultCredentials has been decided and the Url setter must leave it
        ''' alone. It is False only after a constructor that started on a local address, and only
        ''' until someone assigns UseDefaultCredentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Parameterless constructor. It starts from the built-in address, and the credential
        ''' choice below depends on that address, so editing the literal can change which branch
        ''' runs.
        ''' </summary>
        Public Sub New()
            ' The base protocol constructor has to finish before any property of this instance is
            ' assigned, because the shadowing Url setter reads MyBase.Url.
            MyBase.New
            ' This assignment goes through the shadowing Url property, so its credential rule
            ' already runs once during construction. The built-in address is used unless the
            ' Adresa constructor is chosen or Url is set before the first call.
            Me.Url = "http://server.example/Logistic2ERP/LogisticERP.asmx"
            ' Me.Url reads back through the shadowing getter, which returns the base value just
            ' stored. The built-in host is not the text localhost, so for the unchanged literal
            ' the test returns False and the Else branch runs.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Only a localhost address on a port of 1024 or higher gets the current Windows
                ' credentials by default.
                Me.UseDefaultCredentials = true
                ' This reset has to come after the assignment above. Setting UseDefaultCredentials
                ' through the shadowing property below always marks it as explicit. If that mark
                ' stayed, a later move of Url to a remote host would no longer switch default
                ' credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Once this flag is True, later Url assignments never touch UseDefaultCredentials
                ' for an instance that started on a non-local address.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Adresa should be Nothing or an absolute URI. Any other text makes
        ''' IsLocalFileSystemWebService throw UriFormatException while the instance is being built.
        ''' A localhost address on port 1024 or higher starts with the current Windows credentials.
        ''' Every other address starts with that flag marked explicit, so later Url changes leave
        ''' credentials alone.
        ''' </summary>
        Public Sub New(ByVal Adresa As String)
            ' The base constructor runs before Adresa is stored, in the same order as the
            ' parameterless form. Any exception from the check below leaves the caller with no
            ' instance at all.
            MyBase.New
            ' As in the other constructor, this goes through the shadowing setter rather than
            ' straight to the base property.
            Me.Url = Adresa
            ' With Adresa = Nothing, the check returns False at once and the Else branch runs.
            ' With an address on localhost port 8080, the check returns True and the first branch
            ' runs: Port 8080 is at least 1024 and the host matches.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property is declared Shadows, not Overrides, so the credential rule in its setter
        ''' runs only when the call goes through a reference typed as LogisticERP. Assigning Url
        ''' through a SoapHttpClientProtocol or WebClientProtocol reference reaches the base
        ''' property directly and skips the rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Nothing is cached in this class. An address assigned through a base-typed
                ' reference therefore shows up in this getter too, and later setter calls test
                ' against it.
                Return MyBase.Url
            End Get
            Set
                ' The old address is read from MyBase.Url, so this test must run before the
                ' assignment below replaces it. Default credentials are dropped only when all
                ' three hold: the old address counted as local, nobody set UseDefaultCredentials
                ' explicitly, and the new address is not local. For example, moving from
                ' localhost:8080 to a remote host turns them off, while moving from localhost:8080
                ' to localhost:9090 leaves them on. Because AndAlso short-circuits, the new value
                ' is parsed only when the first two conditions hold. Only in that case can a
                ' malformed value throw here, and it throws before the base address changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The value is written through MyBase so that this change is not recorded as
                    ' an explicit choice made by the caller.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Nothing in this setter ever switches default credentials back on. Moving from a
                ' remote address back to localhost leaves UseDefaultCredentials as it was; only
                ' the constructors set it to True.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the value already in place, counts as an explicit choice. After
        ''' it, the Url setter leaves credentials alone. Like Url, this is Shadows, so a base-typed
        ''' reference bypasses the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading has no side effect. Only an assignment through the setter below marks
                ' the value as explicit.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' MyBase is needed here. Assigning Me.UseDefaultCredentials would call this same
                ' setter again and never return.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The Completed events are raised on the synchronization context captured when the Async
        ''' method was called. In Windows Forms, starting the call from the UI thread means handlers
        ''' run on the UI thread and may update controls directly.
        ''' </summary>
        Public Event DajKljucCompleted As DajKljucCompletedEventHandler
        
        ''' <summary>
        ''' UlogujMeCompleted is raised only for calls started by UlogujMeAsync. UlogujMe and the
        ''' Begin/End pair report through return values and exceptions instead.
        ''' </summary>
        Public Event UlogujMeCompleted As UlogujMeCompletedEventHandler
        
        ''' <summary>
        ''' The handler list is read when the response arrives, not when DajOrgJediniceAsync is
        ''' called. A handler attached between those two moments still receives the result.
        ''' </summary>
        Public Event DajOrgJediniceCompleted As DajOrgJediniceCompletedEventHandler
        
        Public Event DajKorisnikeCompleted As DajKorisnikeCompletedEventHandler
        
        Public Event DajKursnuListuCompleted As DajKursnuListuCompletedEventHandler
        
        Public Event DajCrnuListuCompleted As DajCrnuListuCompletedEventHandler
        
        Public Event DajListuDokumenataZaPrijemCompleted As DajListuDokumenataZaPrijemCompletedEventHandler
        
        Public Event DajDokumentCompleted As DajDokumentCompletedEventHandler
        
        ''' <summary>
        ''' Each PreuzmiPodatkeAsync call leads to at most one raise of this event: its completion
        ''' callback runs once and raises the event if a handler is attached at that moment.
        ''' </summary>
        Public Event PreuzmiPodatkeCompleted As PreuzmiPodatkeCompletedEventHandler
        
        Public Event PotvrdiPrijemDokumentaCompleted As PotvrdiPrijemDokumentaCompletedEventHandler
        
        Public Event DajListuNalogaZaPrijemCompleted As DajListuNalogaZaPrijemCompletedEventHandler
        
        Public Event DajNalogCompleted As DajNalogCompletedEventHandler
        
        Public Event PreuzmiNalogeCompleted As PreuzmiNalogeCompletedEventHandler
        
        Public Event PotvrdiPrijemNalogaCompleted As PotvrdiPrijemNalogaCompletedEventHandler
        
        Public Event DajListuUgovoraZaPrijemCompleted As DajListuUgovoraZaPrijemCompletedEventHandler
        
        Public Event DajUgovorCompleted As DajUgovorCompletedEventHandler
        
        Public Event PotvrdiPrijemUgovoraCompleted As PotvrdiPrijemUgovoraCompletedEventHandler
        
        Public Event DajListuNalogaSSZaOJKomCompleted As DajListuNalogaSSZaOJKomCompletedEventHandler
        
        Public Event DajListuNalogaSSZaOJCarCompleted As DajListuNalogaSSZaOJCarCompletedEventHandler
        
        ''' <summary>
        ''' DajListuNalogaSSBackupCompleted and DajNalogSSBackupCompleted are separate events. A
        ''' handler on one never sees results of the other operation, despite the similar names.
        ''' </summary>
        Public Event DajListuNalogaSSBackupCompleted As DajListuNalogaSSBackupCompletedEventHandler
        
        Public Event DajListuNalogaSSZaOJIzvrsCompleted As DajListuNalogaSSZaOJIzvrsCompletedEventHandler
        
        Public Event DajPotvrdjenNalogSSZaOJCarCompleted As DajPotvrdjenNalogSSZaOJCarCompletedEventHandler
        
        Public Event DajPotvrdjenNalogSSZaOJIzvrsCompleted As DajPotvrdjenNalogSSZaOJIzvrsCompletedEventHandler
        
        Public Event DajStornoNalogSSZaOJCarCompleted As DajStornoNalogSSZaOJCarCompletedEventHandler
        
        Public Event DajStornoNalogSSZaOJIzvrsCompleted As DajStornoNalogSSZaOJIzvrsCompletedEventHandler
        
        Public Event DajNalogSSKomCompleted As DajNalogSSKomCompletedEventHandler
        
        Public Event DajNalogSSCarCompleted As DajNalogSSCarCompletedEventHandler
        
        Public Event DajNalogSSIzvrsCompleted As DajNalogSSIzvrsCompletedEventHandler
        
        Public Event DajNalogSSBackupCompleted As DajNalogSSBackupCompletedEventHandler
        
        Public Event PreuzmiNalogKomercijalaCompleted As PreuzmiNalogKomercijalaCompletedEventHandler
        
        Public Event AzurirajNalogCarinskiCompleted As AzurirajNalogCarinskiCompletedEventHandler
        
        Public Event AzurirajNalogIzvrsilacCompleted As AzurirajNalogIzvrsilacCompletedEventHandler
        
        Public Event PotvrdiPrijemNalogSSKomCompleted As PotvrdiPrijemNalogSSKomCompletedEventHandler
        
        Public Event PotvrdiPrijemNalogSSCarCompleted As PotvrdiPrijemNalogSSCarCompletedEventHandler
        
        Public Event PotvrdiPrijemNalogSSIzvrsCompleted As PotvrdiPrijemNalogSSIzvrsCompletedEventHandler
        
        Public Event PotvrdiNalogSSCompleted As PotvrdiNalogSSCompletedEventHandler
        
        ''' <summary>
        ''' StornirajNalogSSCompleted is distinct from PotvrdiNalogSSCompleted. A handler therefore
        ''' learns which of the two operations finished from the event it is attached to, not from
        ''' the event arguments.
        ''' </summary>
        Public Event StornirajNalogSSCompleted As StornirajNalogSSCompletedEventHandler
        
        Public Event PocetakPrenosaCompleted As PocetakPrenosaCompletedEventHandler
        
        ''' <summary>
        ''' If a handler throws, the exception escapes on the context that raised the event.
        ''' Handlers attached after it in the invocation list are then not run for that completion.
        ''' </summary>
        Public Event KrajPrenosaCompleted As KrajPrenosaCompletedEventHandler
        
        ''' <summary>
        ''' With Literal use and the Wrapped parameter style, the request body is one element named
        ''' after the operation. That element holds one child per parameter, and each child is named
        ''' exactly like the VB parameter. Renaming PoslovnicaID here would change the element the
        ''' server receives, even though every caller would still compile. The first string is sent
        ''' as the SOAPAction header and must match the server's binding. DajKljuc and UlogujMe are
        ''' the only operations in this class without a Token parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajKljuc", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajKljuc(ByVal PoslovnicaID As String) As String
            ' Invoke looks up this method's serialization settings by the name given here, so the
            ' string must equal the name of the method carrying the attribute. Values in the array
            ' are matched to parameters by position, so their order must follow the parameter list
            ' exactly. results(0) holds the single string returned by the operation. A SOAP fault
            ' from the server surfaces here as a SoapException, and a transport failure surfaces
            ' as a WebException.
            Dim results() As Object = Me.Invoke("DajKljuc", New Object() {PoslovnicaID})
            ' The operation has no out parameters, so index 0 is the whole result. A nil or absent
            ' return element comes back as Nothing, and CType passes Nothing through without
            ' throwing, so callers must expect Nothing as well as text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This returns at once. Any fault or network error appears only when EndDajKljuc is
        ''' called. The callback can run on a worker thread, so Windows Forms controls must be
        ''' reached through Control.Invoke from it.
        ''' </summary>
        Public Function BeginDajKljuc(ByVal PoslovnicaID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name and argument order match the blocking DajKljuc, so the request on
            ' the wire is the same. asyncState is handed back untouched as
            ' IAsyncResult.AsyncState, for the callback to read.
            Return Me.BeginInvoke("DajKljuc", New Object() {PoslovnicaID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' asyncResult must be the object returned by BeginDajKljuc. The call blocks until the
        ''' response arrives and rethrows any failure of the request.
        ''' </summary>
        Public Function EndDajKljuc(ByVal asyncResult As System.IAsyncResult) As String
            ' If the call has not finished, the thread waits here. Inside the callback given to
            ' BeginDajKljuc the call is already complete, so EndDajKljuc there returns without
            ' waiting.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState, so a call started here cannot be singled out
        ''' later through CancelAsync.
        ''' </summary>
        Public Overloads Sub DajKljucAsync(ByVal PoslovnicaID As String)
            ' Both overloads share one code path. Only the userState overload sets up the delegate
            ' and starts the request.
            Me.DajKljucAsync(PoslovnicaID, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState identifies this call to CancelAsync and comes back unchanged in the event
        ''' arguments, so one handler can tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub DajKljucAsync(ByVal PoslovnicaID As String, ByVal userState As Object)
            If (Me.DajKljucOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance, so a completion raises
                ' DajKljucCompleted on the proxy that started the call and on no other.
                Me.DajKljucOperationCompleted = AddressOf Me.OnDajKljucOperationCompleted
            End If
            ' The method returns before the response arrives. The result reaches the caller only
            ' through DajKljucCompleted.
            Me.InvokeAsync("DajKljuc", New Object() {PoslovnicaID}, Me.DajKljucOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no handler is attached when the response arrives, the result and any error are
        ''' dropped, and nothing else reports them.
        ''' </summary>
        Private Sub OnDajKljucOperationCompleted(ByVal arg As Object)
            ' DajKljucCompletedEvent is the hidden backing field that VB creates for the event.
            ' Testing it skips building event arguments when nobody listens.
            If (Not (Me.DajKljucCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs for completions
                ' queued through InvokeAsync, so this cast matches what the callback receives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments carry Error and Cancelled. A handler should check both before
                ' using the returned string.
                RaiseEvent DajKljucCompleted(Me, New DajKljucCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lozinka travels as base64 text inside an element named Lozinka because of the DataType
        ''' on the parameter. Removing that setting would change the schema type the server expects.
        ''' The bytes are sent exactly as given, so any conversion of the password text into bytes
        ''' has to happen before this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/UlogujMe", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UlogujMe(ByVal PoslovnicaID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Lozinka() As Byte) As String
            ' The byte array goes into the argument array unchanged. The Begin and Async forms
            ' below pass it in the same position.
            Dim results() As Object = Me.Invoke("UlogujMe", New Object() {PoslovnicaID, Lozinka})
            ' The only output is this string. Nothing in this method reads back or changes the
            ' Lozinka array.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginUlogujMe(ByVal PoslovnicaID As String, ByVal Lozinka() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The base-64 setting lives only on the blocking UlogujMe parameter. The Begin, End
            ' and Async forms find that metadata through the operation name string, so they send
            ' Lozinka the same way.
            Return Me.BeginInvoke("UlogujMe", New Object() {PoslovnicaID, Lozinka}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Call this once for each BeginUlogujMe. Only this call turns the finished request into
        ''' the operation's string.
        ''' </summary>
        Public Function EndUlogujMe(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast is the same as in the blocking form, so a nil result gives Nothing here
            ' too.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The same byte array reference is forwarded, with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UlogujMeAsync(ByVal PoslovnicaID As String, ByVal Lozinka() As Byte)
            Me.UlogujMeAsync(PoslovnicaID, Lozinka, Nothing)
        End Sub
        
        Public Overloads Sub UlogujMeAsync(ByVal PoslovnicaID As String, ByVal Lozinka() As Byte, ByVal userState As Object)
            If (Me.UlogujMeOperationCompleted Is Nothing) Then
                Me.UlogujMeOperationCompleted = AddressOf Me.OnUlogujMeOperationCompleted
            End If
            ' Lozinka stays second in the array, matching its place in the UlogujMe parameter
            ' list, so the body carries PoslovnicaID and then Lozinka.
            Me.InvokeAsync("UlogujMe", New Object() {PoslovnicaID, Lozinka}, Me.UlogujMeOperationCompleted, userState)
        End Sub
        
        Private Sub OnUlogujMeOperationCompleted(ByVal arg As Object)
            ' This test runs on the captured context once the response is in. An exception stored
            ' in the completion arguments is lost here if no handler is attached.
            If (Not (Me.UlogujMeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The userState given to UlogujMeAsync comes back here unchanged, so a handler
                ' serving two overlapping UlogujMe calls can tell which one finished.
                RaiseEvent UlogujMeCompleted(Me, New UlogujMeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the only operation keyed by OrgJedID instead of PoslovnicaID. VerzijaID is sent
        ''' as an XML int, so it covers the full Integer range, negatives included. Under Option
        ''' Strict Off, a string passed for VerzijaID is converted with CInt before any request is
        ''' built, and non-numeric text throws InvalidCastException at the call site.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajOrgJedinice", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajOrgJedinice(ByVal VerzijaID As Integer, ByVal OrgJedID As String, ByVal Token As String) As String
            ' Order on the wire is VerzijaID, OrgJedID, Token. OrgJedID and Token are both
            ' strings, so swapping them still compiles and silently sends each under the other's
            ' element name.
            Dim results() As Object = Me.Invoke("DajOrgJedinice", New Object() {VerzijaID, OrgJedID, Token})
            ' For a successful response the string reaches the caller here. A SOAP fault never
            ' gets this far, because Invoke throws first.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajOrgJedinice(ByVal VerzijaID As Integer, ByVal OrgJedID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' VerzijaID is boxed into the first slot, so the Begin path sends an int element just
            ' as the blocking call does.
            Return Me.BeginInvoke("DajOrgJedinice", New Object() {VerzijaID, OrgJedID, Token}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' If the response has not arrived, the thread waits here. A callback from
        ''' BeginDajOrgJedinice can call this without waiting, because the operation has finished by
        ''' the time the callback runs.
        ''' </summary>
        Public Function EndDajOrgJedinice(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Option Strict Off conversions for VerzijaID happen when this overload is called, before
        ''' it forwards. Both Async overloads therefore reject bad text in the same way.
        ''' </summary>
        Public Overloads Sub DajOrgJediniceAsync(ByVal VerzijaID As Integer, ByVal OrgJedID As String, ByVal Token As String)
            Me.DajOrgJediniceAsync(VerzijaID, OrgJedID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajOrgJediniceAsync(ByVal VerzijaID As Integer, ByVal OrgJedID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajOrgJediniceOperationCompleted Is Nothing) Then
                Me.DajOrgJediniceOperationCompleted = AddressOf Me.OnDajOrgJediniceOperationCompleted
            End If
            ' The three values go in the same order as in the blocking call. Reordering them here
            ' alone would make the Async form send different elements from DajOrgJedinice.
            Me.InvokeAsync("DajOrgJedinice", New Object() {VerzijaID, OrgJedID, Token}, Me.DajOrgJediniceOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajOrgJediniceOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajOrgJediniceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' OrgJedID takes the place that PoslovnicaID has in other operations. The
                ' userState is the handler's only way to link a result to the OrgJedID that was
                ' asked for.
                RaiseEvent DajOrgJediniceCompleted(Me, New DajOrgJediniceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both parameters are strings, so arguments passed in the wrong order compile and reach
        ''' the server under the wrong element names. The same holds for every two-string operation
        ''' in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajKorisnike", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajKorisnike(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajKorisnike", New Object() {PoslovnicaID, Token})
            ' The string is returned exactly as deserialized. This method does no parsing, so any
            ' structure inside the string is for the caller to read.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajKorisnike(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request and callback handling are the same as in the blocking DajKorisnike. Only
            ' the moment the caller waits for the answer differs.
            Return Me.BeginInvoke("DajKorisnike", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajKorisnike(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndDajKorisnike must get the IAsyncResult returned by BeginDajKorisnike. The
            ' returned string is read from the same first slot as in the blocking call.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajKorisnikeAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            ' Forwards with a Nothing userState. A caller that needs to cancel this call later
            ' must use the next overload.
            Me.DajKorisnikeAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajKorisnikeAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajKorisnikeOperationCompleted Is Nothing) Then
                Me.DajKorisnikeOperationCompleted = AddressOf Me.OnDajKorisnikeOperationCompleted
            End If
            ' The delegate passed here was fixed on the first call. Every DajKorisnikeAsync
            ' therefore completes through OnDajKorisnikeOperationCompleted, whatever its
            ' arguments.
            Me.InvokeAsync("DajKorisnike", New Object() {PoslovnicaID, Token}, Me.DajKorisnikeOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajKorisnikeOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajKorisnikeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are built from the same four values for every operation in
                ' this class: results, error, cancelled flag and user state.
                RaiseEvent DajKorisnikeCompleted(Me, New DajKorisnikeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The version parameter is named Verzija here but VerzijaID in DajOrgJedinice. The element
        ''' name sent to the server follows each spelling, so the two cannot be unified by renaming
        ''' without breaking one of the operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajKursnuListu", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajKursnuListu(ByVal Verzija As Integer, ByVal PoslovnicaID As String, ByVal Token As String) As String
            ' Verzija goes first, ahead of PoslovnicaID. This differs from the listing operations,
            ' where PoslovnicaID always leads.
            Dim results() As Object = Me.Invoke("DajKursnuListu", New Object() {Verzija, PoslovnicaID, Token})
            ' With Verzija = 0, the value 0 is sent as is. The client leaves the meaning of any
            ' particular version number to the server.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajKursnuListu(ByVal Verzija As Integer, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Verzija is first in this array, as in the blocking call, so the Begin form sends the
            ' same three elements in the same order.
            Return Me.BeginInvoke("DajKursnuListu", New Object() {Verzija, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajKursnuListu(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the server returned a fault, the exception is raised here, on the thread that
            ' calls EndDajKursnuListu, not on the thread that called BeginDajKursnuListu.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajKursnuListuAsync(ByVal Verzija As Integer, ByVal PoslovnicaID As String, ByVal Token As String)
            ' Verzija is an Integer on both overloads, so no further conversion happens when this
            ' overload forwards it.
            Me.DajKursnuListuAsync(Verzija, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajKursnuListuAsync(ByVal Verzija As Integer, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajKursnuListuOperationCompleted Is Nothing) Then
                Me.DajKursnuListuOperationCompleted = AddressOf Me.OnDajKursnuListuOperationCompleted
            End If
            ' The array keeps Verzija ahead of PoslovnicaID, so the Async form lines up with
            ' DajKursnuListu element for element.
            Me.InvokeAsync("DajKursnuListu", New Object() {Verzija, PoslovnicaID, Token}, Me.DajKursnuListuOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajKursnuListuOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajKursnuListuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets DajKursnuListuCompletedEventArgs, not the raw
                ' InvokeCompletedEventArgs. The event's declared type is used for the four values
                ' taken from invokeArgs.
                RaiseEvent DajKursnuListuCompleted(Me, New DajKursnuListuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same two-string shape as DajKorisnike. Only the operation name and the
        ''' SOAPAction tell the requests apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajCrnuListu", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajCrnuListu(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajCrnuListu", New Object() {PoslovnicaID, Token})
            ' The returned text comes from the first result slot. Because DajCrnuListu and
            ' DajKorisnike take the same arguments, calling the wrong one gives no compile error
            ' and still returns a string.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajCrnuListu(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' asyncState is not sent to the server. It only rides along in the IAsyncResult for
            ' the caller's callback.
            Return Me.BeginInvoke("DajCrnuListu", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajCrnuListu(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajCrnuListuAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            ' This overload exists so that callers without a userState still reach the shared code
            ' path below.
            Me.DajCrnuListuAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajCrnuListuAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajCrnuListuOperationCompleted Is Nothing) Then
                Me.DajCrnuListuOperationCompleted = AddressOf Me.OnDajCrnuListuOperationCompleted
            End If
            ' The request starts here and this method returns before the response. A
            ' DajCrnuListuAsync call may outlive the code that started it, so the handler must not
            ' rely on local state of the caller.
            Me.InvokeAsync("DajCrnuListu", New Object() {PoslovnicaID, Token}, Me.DajCrnuListuOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajCrnuListuOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajCrnuListuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are copied from the base completion arguments, so the
                ' handler sees them as the base class reported them.
                RaiseEvent DajCrnuListuCompleted(Me, New DajCrnuListuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PoslovnicaID then Token. The order in the array below must stay the same as in the
        ''' parameter list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuDokumenataZaPrijem", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuDokumenataZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuDokumenataZaPrijem", New Object() {PoslovnicaID, Token})
            ' The blocking form waits for the whole response before returning, so a slow server
            ' holds the calling thread for the duration of the request.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuDokumenataZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form returns at once. The order PoslovnicaID, Token in this array matches
            ' DajListuDokumenataZaPrijem.
            Return Me.BeginInvoke("DajListuDokumenataZaPrijem", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuDokumenataZaPrijem(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If no fault occurred, the first slot holds the returned string, exactly as in the
            ' blocking call.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuDokumenataZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuDokumenataZaPrijemAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuDokumenataZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuDokumenataZaPrijemOperationCompleted Is Nothing) Then
                Me.DajListuDokumenataZaPrijemOperationCompleted = AddressOf Me.OnDajListuDokumenataZaPrijemOperationCompleted
            End If
            ' The operation name string here must match DajListuDokumenataZaPrijem exactly. A
            ' different string would make InvokeAsync look up the serialization settings of
            ' another method, or none.
            Me.InvokeAsync("DajListuDokumenataZaPrijem", New Object() {PoslovnicaID, Token}, Me.DajListuDokumenataZaPrijemOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuDokumenataZaPrijemOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuDokumenataZaPrijemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Any handler attached to DajListuDokumenataZaPrijemCompleted receives these
                ' arguments, in the order the handlers were added.
                RaiseEvent DajListuDokumenataZaPrijemCompleted(Me, New DajListuDokumenataZaPrijemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameters are PoslovnicaID, BrojDokumenta, VrstaDokumentaID as an Integer, and
        ''' Token. The two leading strings can be swapped without a compile error. Under Option
        ''' Strict Off, a string passed as VrstaDokumentaID that is not a number throws
        ''' InvalidCastException before anything is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajDokument", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajDokument(ByVal PoslovnicaID As String, ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String) As String
            ' VrstaDokumentaID is boxed as an Integer in the third slot. With Option Strict Off, a
            ' Double 2.5 passed by the caller becomes 2 at the call site, because VB rounds halves
            ' to even, while 3.5 becomes 4.
            Dim results() As Object = Me.Invoke("DajDokument", New Object() {PoslovnicaID, BrojDokumenta, VrstaDokumentaID, Token})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajDokument(ByVal PoslovnicaID As String, ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four values keep their blocking-call order, with the Integer in third place, so
            ' the Begin path sends the same element sequence.
            Return Me.BeginInvoke("DajDokument", New Object() {PoslovnicaID, BrojDokumenta, VrstaDokumentaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajDokument(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The string returned by the server is read from the first slot, as in the blocking
            ' form.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajDokumentAsync(ByVal PoslovnicaID As String, ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String)
            ' The forward adds only the Nothing userState. Every value, including the already
            ' converted VrstaDokumentaID, passes through unchanged.
            Me.DajDokumentAsync(PoslovnicaID, BrojDokumenta, VrstaDokumentaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajDokumentAsync(ByVal PoslovnicaID As String, ByVal BrojDokumenta As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String, ByVal userState As Object)
            If (Me.DajDokumentOperationCompleted Is Nothing) Then
                Me.DajDokumentOperationCompleted = AddressOf Me.OnDajDokumentOperationCompleted
            End If
            ' BrojDokumenta and PoslovnicaID are both strings, so the compiler cannot catch a swap
            ' of the first two array entries. The order must match the blocking call exactly.
            Me.InvokeAsync("DajDokument", New Object() {PoslovnicaID, BrojDokumenta, VrstaDokumentaID, Token}, Me.DajDokumentOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajDokumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajDokumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler for DajDokumentCompleted is the only place an asynchronous
                ' DajDokument result or failure can be seen.
                RaiseEvent DajDokumentCompleted(Me, New DajDokumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This has the same types in the same order as DajDokument, but the second parameter is
        ''' named Dokument, not BrojDokumenta. The element names on the wire therefore differ, even
        ''' though calls to either method look alike.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PreuzmiPodatke", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PreuzmiPodatke(ByVal PoslovnicaID As String, ByVal Dokument As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String) As String
            ' Dokument sits in the second slot. The serializer names that element after the
            ' parameter, so it differs from the element name DajDokument sends in the same
            ' position.
            Dim results() As Object = Me.Invoke("PreuzmiPodatke", New Object() {PoslovnicaID, Dokument, VrstaDokumentaID, Token})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPreuzmiPodatke(ByVal PoslovnicaID As String, ByVal Dokument As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends PoslovnicaID, Dokument, VrstaDokumentaID and Token in the same
            ' order as the blocking PreuzmiPodatke.
            Return Me.BeginInvoke("PreuzmiPodatke", New Object() {PoslovnicaID, Dokument, VrstaDokumentaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPreuzmiPodatke(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the server returned a fault, it surfaces here. Otherwise the returned string
            ' comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PreuzmiPodatkeAsync(ByVal PoslovnicaID As String, ByVal Dokument As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String)
            ' The userState stays Nothing. A call started this way cannot be told apart from other
            ' PreuzmiPodatkeAsync calls in the completion handler.
            Me.PreuzmiPodatkeAsync(PoslovnicaID, Dokument, VrstaDokumentaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PreuzmiPodatkeAsync(ByVal PoslovnicaID As String, ByVal Dokument As String, ByVal VrstaDokumentaID As Integer, ByVal Token As String, ByVal userState As Object)
            If (Me.PreuzmiPodatkeOperationCompleted Is Nothing) Then
                Me.PreuzmiPodatkeOperationCompleted = AddressOf Me.OnPreuzmiPodatkeOperationCompleted
            End If
            ' The array order must stay the same as in PreuzmiPodatke, because the wrapped element
            ' names come from that method's parameter list.
            Me.InvokeAsync("PreuzmiPodatke", New Object() {PoslovnicaID, Dokument, VrstaDokumentaID, Token}, Me.PreuzmiPodatkeOperationCompleted, userState)
        End Sub
        
        Private Sub OnPreuzmiPodatkeOperationCompleted(ByVal arg As Object)
            If (Not (Me.PreuzmiPodatkeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arguments are built only when a handler is attached, in line with the
                ' test just above.
                RaiseEvent PreuzmiPodatkeCompleted(Me, New PreuzmiPodatkeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BrojDeklaracije comes first and PoslovnicaID second. This is the reverse of the listing
        ''' calls, and all three parameters are strings, so a reordered call compiles and sends the
        ''' wrong values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemDokumenta", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemDokumenta(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            ' BrojDeklaracije is in the first slot. A call written in listing style, with
            ' PoslovnicaID first, would send the two values under each other's element names.
            Dim results() As Object = Me.Invoke("PotvrdiPrijemDokumenta", New Object() {BrojDeklaracije, PoslovnicaID, Token})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemDokumenta(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin path keeps BrojDeklaracije first, as the blocking form does.
            Return Me.BeginInvoke("PotvrdiPrijemDokumenta", New Object() {BrojDeklaracije, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemDokumenta(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The returned string is read from the first slot after any fault has been raised as
            ' an exception.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemDokumentaAsync(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String)
            ' Forwards with userState Nothing, keeping BrojDeklaracije ahead of PoslovnicaID.
            Me.PotvrdiPrijemDokumentaAsync(BrojDeklaracije, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemDokumentaAsync(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemDokumentaOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemDokumentaOperationCompleted = AddressOf Me.OnPotvrdiPrijemDokumentaOperationCompleted
            End If
            ' The array order must stay the same as in PotvrdiPrijemDokumenta: BrojDeklaracije,
            ' PoslovnicaID, Token.
            Me.InvokeAsync("PotvrdiPrijemDokumenta", New Object() {BrojDeklaracije, PoslovnicaID, Token}, Me.PotvrdiPrijemDokumentaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemDokumentaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemDokumentaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the result of one PotvrdiPrijemDokumentaAsync call. Its
                ' userState identifies which call, when the caller supplied one.
                RaiseEvent PotvrdiPrijemDokumentaCompleted(Me, New PotvrdiPrijemDokumentaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is another two-string call. PoslovnicaID must stay first to match the server's
        ''' element order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuNalogaZaPrijem", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuNalogaZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuNalogaZaPrijem", New Object() {PoslovnicaID, Token})
            ' The two string arguments give no type check against a swap, so the call site has to
            ' keep PoslovnicaID first.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuNalogaZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form returns at once. A transport failure shows up later, from
            ' EndDajListuNalogaZaPrijem.
            Return Me.BeginInvoke("DajListuNalogaZaPrijem", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuNalogaZaPrijem(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If no fault occurred, the first slot holds the returned string, as in the blocking
            ' call.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuNalogaZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuNalogaZaPrijemAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuNalogaZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuNalogaZaPrijemOperationCompleted Is Nothing) Then
                Me.DajListuNalogaZaPrijemOperationCompleted = AddressOf Me.OnDajListuNalogaZaPrijemOperationCompleted
            End If
            ' The request is queued with the delegate fixed on the first Async call, so every
            ' completion reaches OnDajListuNalogaZaPrijemOperationCompleted.
            Me.InvokeAsync("DajListuNalogaZaPrijem", New Object() {PoslovnicaID, Token}, Me.DajListuNalogaZaPrijemOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuNalogaZaPrijemOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuNalogaZaPrijemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on as the base class reported them. This method
                ' does not inspect or log them.
                RaiseEvent DajListuNalogaZaPrijemCompleted(Me, New DajListuNalogaZaPrijemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DajNalog takes PoslovnicaID before NalogID. The DajNalogSS operations take BrojNaloga
        ''' before PoslovnicaID, so copying a call between the two families swaps the values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajNalog", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajNalog(ByVal PoslovnicaID As String, ByVal NalogID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajNalog", New Object() {PoslovnicaID, NalogID, Token})
            ' NalogID is the second string. Its element name follows this parameter, not the
            ' BrojNaloga name used by the DajNalogSS family.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajNalog(ByVal PoslovnicaID As String, ByVal NalogID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, NalogID, Token are sent in the same order as in the blocking DajNalog.
            Return Me.BeginInvoke("DajNalog", New Object() {PoslovnicaID, NalogID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajNalog(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault from the server is raised here. Otherwise the string comes from the first
            ' slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajNalogAsync(ByVal PoslovnicaID As String, ByVal NalogID As String, ByVal Token As String)
            Me.DajNalogAsync(PoslovnicaID, NalogID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajNalogAsync(ByVal PoslovnicaID As String, ByVal NalogID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajNalogOperationCompleted Is Nothing) Then
                Me.DajNalogOperationCompleted = AddressOf Me.OnDajNalogOperationCompleted
            End If
            ' The array order must match DajNalog, with PoslovnicaID ahead of NalogID.
            Me.InvokeAsync("DajNalog", New Object() {PoslovnicaID, NalogID, Token}, Me.DajNalogOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajNalogOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajNalogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result of a DajNalogAsync call reaches callers only through this raise.
                RaiseEvent DajNalogCompleted(Me, New DajNalogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Order is PoslovnicaID, Nalog, Token. PreuzmiNalogKomercijala takes the same kinds of
        ''' values with Nalog first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PreuzmiNaloge", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PreuzmiNaloge(ByVal PoslovnicaID As String, ByVal Nalog As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PreuzmiNaloge", New Object() {PoslovnicaID, Nalog, Token})
            ' The string in the first slot is returned as it came from the server. No check is
            ' made on its content.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPreuzmiNaloge(ByVal PoslovnicaID As String, ByVal Nalog As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nalog stays in the middle slot here, unlike PreuzmiNalogKomercijala, where it comes
            ' first.
            Return Me.BeginInvoke("PreuzmiNaloge", New Object() {PoslovnicaID, Nalog, Token}, callback, asyncState)
        End Function
        
        Public Function EndPreuzmiNaloge(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the server returned a fault, it is raised here. Otherwise the first slot is cast
            ' to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PreuzmiNalogeAsync(ByVal PoslovnicaID As String, ByVal Nalog As String, ByVal Token As String)
            Me.PreuzmiNalogeAsync(PoslovnicaID, Nalog, Token, Nothing)
        End Sub
        
        Public Overloads Sub PreuzmiNalogeAsync(ByVal PoslovnicaID As String, ByVal Nalog As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PreuzmiNalogeOperationCompleted Is Nothing) Then
                Me.PreuzmiNalogeOperationCompleted = AddressOf Me.OnPreuzmiNalogeOperationCompleted
            End If
            ' PoslovnicaID, Nalog, Token must stay in this order for the element names to line up
            ' with PreuzmiNaloge.
            Me.InvokeAsync("PreuzmiNaloge", New Object() {PoslovnicaID, Nalog, Token}, Me.PreuzmiNalogeOperationCompleted, userState)
        End Sub
        
        Private Sub OnPreuzmiNalogeOperationCompleted(ByVal arg As Object)
            If (Not (Me.PreuzmiNalogeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive PreuzmiNalogeCompletedEventArgs carrying the userState given to
                ' PreuzmiNalogeAsync.
                RaiseEvent PreuzmiNalogeCompleted(Me, New PreuzmiNalogeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like PotvrdiPrijemDokumenta, BrojDeklaracije leads and PoslovnicaID follows.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemNaloga", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemNaloga(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiPrijemNaloga", New Object() {BrojDeklaracije, PoslovnicaID, Token})
            ' The returned string comes from the first slot. A call that swaps BrojDeklaracije and
            ' PoslovnicaID still compiles and still returns a string, so the result alone may not
            ' reveal the mistake.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemNaloga(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends BrojDeklaracije first, in the same order as the blocking
            ' PotvrdiPrijemNaloga.
            Return Me.BeginInvoke("PotvrdiPrijemNaloga", New Object() {BrojDeklaracije, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemNaloga(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemNalogaAsync(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiPrijemNalogaAsync(BrojDeklaracije, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemNalogaAsync(ByVal BrojDeklaracije As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemNalogaOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemNalogaOperationCompleted = AddressOf Me.OnPotvrdiPrijemNalogaOperationCompleted
            End If
            ' The array must keep BrojDeklaracije ahead of PoslovnicaID, matching
            ' PotvrdiPrijemNaloga.
            Me.InvokeAsync("PotvrdiPrijemNaloga", New Object() {BrojDeklaracije, PoslovnicaID, Token}, Me.PotvrdiPrijemNalogaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemNalogaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemNalogaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the outcome of one PotvrdiPrijemNalogaAsync call, including any
                ' Error the base class recorded.
                RaiseEvent PotvrdiPrijemNalogaCompleted(Me, New PotvrdiPrijemNalogaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call with PoslovnicaID first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuUgovoraZaPrijem", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuUgovoraZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuUgovoraZaPrijem", New Object() {PoslovnicaID, Token})
            ' The result comes from the first slot. As with the other listing calls, no parsing is
            ' done here.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuUgovoraZaPrijem(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent in the same order as in the blocking form.
            Return Me.BeginInvoke("DajListuUgovoraZaPrijem", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuUgovoraZaPrijem(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here, on the thread that calls this method.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuUgovoraZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuUgovoraZaPrijemAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuUgovoraZaPrijemAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuUgovoraZaPrijemOperationCompleted Is Nothing) Then
                Me.DajListuUgovoraZaPrijemOperationCompleted = AddressOf Me.OnDajListuUgovoraZaPrijemOperationCompleted
            End If
            ' The operation name must match DajListuUgovoraZaPrijem exactly, so that the settings
            ' of that method are used.
            Me.InvokeAsync("DajListuUgovoraZaPrijem", New Object() {PoslovnicaID, Token}, Me.DajListuUgovoraZaPrijemOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuUgovoraZaPrijemOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuUgovoraZaPrijemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments are built only when a handler is attached at completion time.
                RaiseEvent DajListuUgovoraZaPrijemCompleted(Me, New DajListuUgovoraZaPrijemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UgovorID is an Integer here but a String in PotvrdiPrijemUgovora. Under Option Strict
        ''' Off, passing text that is not a number throws InvalidCastException at the call site,
        ''' before any request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajUgovor", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajUgovor(ByVal PoslovnicaID As String, ByVal UgovorID As Integer, ByVal Token As String) As String
            ' UgovorID goes into the middle slot as an Integer and is sent as an int element.
            ' Under Option Strict Off, the text "42" from a caller becomes 42 before this line
            ' runs.
            Dim results() As Object = Me.Invoke("DajUgovor", New Object() {PoslovnicaID, UgovorID, Token})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajUgovor(ByVal PoslovnicaID As String, ByVal UgovorID As Integer, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' UgovorID stays an Integer in the middle slot on the Begin path as well.
            Return Me.BeginInvoke("DajUgovor", New Object() {PoslovnicaID, UgovorID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajUgovor(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot holds the returned string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajUgovorAsync(ByVal PoslovnicaID As String, ByVal UgovorID As Integer, ByVal Token As String)
            Me.DajUgovorAsync(PoslovnicaID, UgovorID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajUgovorAsync(ByVal PoslovnicaID As String, ByVal UgovorID As Integer, ByVal Token As String, ByVal userState As Object)
            If (Me.DajUgovorOperationCompleted Is Nothing) Then
                Me.DajUgovorOperationCompleted = AddressOf Me.OnDajUgovorOperationCompleted
            End If
            ' The array order must match DajUgovor, with the Integer UgovorID between the two
            ' strings.
            Me.InvokeAsync("DajUgovor", New Object() {PoslovnicaID, UgovorID, Token}, Me.DajUgovorOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajUgovorOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajUgovorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler sees the result of one DajUgovorAsync call, together with its
                ' userState.
                RaiseEvent DajUgovorCompleted(Me, New DajUgovorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UgovorID is a String here and comes first. Under Option Strict Off, an Integer passed
        ''' for it is converted to its decimal text, so 42 is sent as "42".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemUgovora", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemUgovora(ByVal UgovorID As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiPrijemUgovora", New Object() {UgovorID, PoslovnicaID, Token})
            ' UgovorID, already a String, is in the first slot. Text that is not a number is sent
            ' as it is, with no conversion or check.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemUgovora(ByVal UgovorID As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form keeps UgovorID first, as in the blocking PotvrdiPrijemUgovora.
            Return Me.BeginInvoke("PotvrdiPrijemUgovora", New Object() {UgovorID, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemUgovora(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string is read from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemUgovoraAsync(ByVal UgovorID As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiPrijemUgovoraAsync(UgovorID, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemUgovoraAsync(ByVal UgovorID As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemUgovoraOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemUgovoraOperationCompleted = AddressOf Me.OnPotvrdiPrijemUgovoraOperationCompleted
            End If
            ' UgovorID, PoslovnicaID, Token must stay in this order, matching the blocking method.
            Me.InvokeAsync("PotvrdiPrijemUgovora", New Object() {UgovorID, PoslovnicaID, Token}, Me.PotvrdiPrijemUgovoraOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemUgovoraOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemUgovoraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' PotvrdiPrijemUgovoraCompleted is raised here only when a handler is attached at
                ' completion.
                RaiseEvent PotvrdiPrijemUgovoraCompleted(Me, New PotvrdiPrijemUgovoraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call with PoslovnicaID then Token. The Kom, Car and Izvrs listing
        ''' variants differ only in operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuNalogaSSZaOJKom", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuNalogaSSZaOJKom(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuNalogaSSZaOJKom", New Object() {PoslovnicaID, Token})
            ' The Kom variant returns whatever string the server sends. The Car and Izvrs variants
            ' return theirs in the same way, so only the method called tells the results apart.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuNalogaSSZaOJKom(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends PoslovnicaID and Token under the DajListuNalogaSSZaOJKom
            ' operation name.
            Return Me.BeginInvoke("DajListuNalogaSSZaOJKom", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuNalogaSSZaOJKom(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuNalogaSSZaOJKomAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuNalogaSSZaOJKomAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuNalogaSSZaOJKomAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuNalogaSSZaOJKomOperationCompleted Is Nothing) Then
                Me.DajListuNalogaSSZaOJKomOperationCompleted = AddressOf Me.OnDajListuNalogaSSZaOJKomOperationCompleted
            End If
            ' The operation name must match exactly. A string naming the Car or Izvrs variant
            ' would still find settings and send that operation instead.
            Me.InvokeAsync("DajListuNalogaSSZaOJKom", New Object() {PoslovnicaID, Token}, Me.DajListuNalogaSSZaOJKomOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuNalogaSSZaOJKomOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuNalogaSSZaOJKomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Kom listing's result reaches only handlers of
                ' DajListuNalogaSSZaOJKomCompleted.
                RaiseEvent DajListuNalogaSSZaOJKomCompleted(Me, New DajListuNalogaSSZaOJKomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as DajListuNalogaSSZaOJKom. Keep the parameter names unchanged, because they
        ''' are the element names on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuNalogaSSZaOJCar", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuNalogaSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuNalogaSSZaOJCar", New Object() {PoslovnicaID, Token})
            ' The Car variant's string is returned from the first slot, as for the Kom variant.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuNalogaSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajListuNalogaSSZaOJCar operation name.
            Return Me.BeginInvoke("DajListuNalogaSSZaOJCar", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuNalogaSSZaOJCar(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuNalogaSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuNalogaSSZaOJCarAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuNalogaSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuNalogaSSZaOJCarOperationCompleted Is Nothing) Then
                Me.DajListuNalogaSSZaOJCarOperationCompleted = AddressOf Me.OnDajListuNalogaSSZaOJCarOperationCompleted
            End If
            ' The operation name must stay DajListuNalogaSSZaOJCar for the request to use this
            ' method's settings.
            Me.InvokeAsync("DajListuNalogaSSZaOJCar", New Object() {PoslovnicaID, Token}, Me.DajListuNalogaSSZaOJCarOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuNalogaSSZaOJCarOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuNalogaSSZaOJCarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajListuNalogaSSZaOJCarCompleted see this result.
                RaiseEvent DajListuNalogaSSZaOJCarCompleted(Me, New DajListuNalogaSSZaOJCarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MaxBroj, an Integer, sits between PoslovnicaID and Token. It is the only count argument
        ''' among the listing calls. This client sends any Integer as given, zero and negatives
        ''' included, and applies no limit of its own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuNalogaSSBackup", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuNalogaSSBackup(ByVal PoslovnicaID As String, ByVal MaxBroj As Integer, ByVal Token As String) As String
            ' The array must keep MaxBroj in the middle position. Moving Token ahead of it would
            ' misalign every value after PoslovnicaID.
            Dim results() As Object = Me.Invoke("DajListuNalogaSSBackup", New Object() {PoslovnicaID, MaxBroj, Token})
            ' The count is only sent. The client does not check how many entries the returned
            ' string holds against MaxBroj.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuNalogaSSBackup(ByVal PoslovnicaID As String, ByVal MaxBroj As Integer, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' MaxBroj stays in the middle slot on the Begin path as well.
            Return Me.BeginInvoke("DajListuNalogaSSBackup", New Object() {PoslovnicaID, MaxBroj, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuNalogaSSBackup(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuNalogaSSBackupAsync(ByVal PoslovnicaID As String, ByVal MaxBroj As Integer, ByVal Token As String)
            ' MaxBroj is already an Integer here. A Long such as 3000000000 passed by the caller
            ' would overflow in the conversion at the call site, before this forward runs.
            Me.DajListuNalogaSSBackupAsync(PoslovnicaID, MaxBroj, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuNalogaSSBackupAsync(ByVal PoslovnicaID As String, ByVal MaxBroj As Integer, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuNalogaSSBackupOperationCompleted Is Nothing) Then
                Me.DajListuNalogaSSBackupOperationCompleted = AddressOf Me.OnDajListuNalogaSSBackupOperationCompleted
            End If
            ' The Async form keeps the same PoslovnicaID, MaxBroj, Token order as the blocking
            ' call.
            Me.InvokeAsync("DajListuNalogaSSBackup", New Object() {PoslovnicaID, MaxBroj, Token}, Me.DajListuNalogaSSBackupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuNalogaSSBackupOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuNalogaSSBackupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DajListuNalogaSSBackupCompleted carries this operation's result, separate from
                ' DajNalogSSBackupCompleted.
                RaiseEvent DajListuNalogaSSBackupCompleted(Me, New DajListuNalogaSSBackupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call with the same shape as the Kom and Car listing variants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajListuNalogaSSZaOJIzvrs", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajListuNalogaSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajListuNalogaSSZaOJIzvrs", New Object() {PoslovnicaID, Token})
            ' The Izvrs listing returns its string from the first slot, just as the Kom and Car
            ' listings do.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajListuNalogaSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajListuNalogaSSZaOJIzvrs operation name.
            Return Me.BeginInvoke("DajListuNalogaSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajListuNalogaSSZaOJIzvrs(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajListuNalogaSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajListuNalogaSSZaOJIzvrsAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajListuNalogaSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajListuNalogaSSZaOJIzvrsOperationCompleted Is Nothing) Then
                Me.DajListuNalogaSSZaOJIzvrsOperationCompleted = AddressOf Me.OnDajListuNalogaSSZaOJIzvrsOperationCompleted
            End If
            ' The operation name string must match the Izvrs listing method exactly.
            Me.InvokeAsync("DajListuNalogaSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, Me.DajListuNalogaSSZaOJIzvrsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajListuNalogaSSZaOJIzvrsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajListuNalogaSSZaOJIzvrsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajListuNalogaSSZaOJIzvrsCompleted receive this result.
                RaiseEvent DajListuNalogaSSZaOJIzvrsCompleted(Me, New DajListuNalogaSSZaOJIzvrsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call. The Car and Izvrs variants of this operation differ only in
        ''' name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajPotvrdjenNalogSSZaOJCar", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajPotvrdjenNalogSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajPotvrdjenNalogSSZaOJCar", New Object() {PoslovnicaID, Token})
            ' The string in the first slot is returned as is. Which variant answered depends only
            ' on the method called.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajPotvrdjenNalogSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajPotvrdjenNalogSSZaOJCar operation name.
            Return Me.BeginInvoke("DajPotvrdjenNalogSSZaOJCar", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajPotvrdjenNalogSSZaOJCar(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajPotvrdjenNalogSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajPotvrdjenNalogSSZaOJCarAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajPotvrdjenNalogSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajPotvrdjenNalogSSZaOJCarOperationCompleted Is Nothing) Then
                Me.DajPotvrdjenNalogSSZaOJCarOperationCompleted = AddressOf Me.OnDajPotvrdjenNalogSSZaOJCarOperationCompleted
            End If
            ' The operation name must stay DajPotvrdjenNalogSSZaOJCar for the request to use this
            ' method's settings.
            Me.InvokeAsync("DajPotvrdjenNalogSSZaOJCar", New Object() {PoslovnicaID, Token}, Me.DajPotvrdjenNalogSSZaOJCarOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajPotvrdjenNalogSSZaOJCarOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajPotvrdjenNalogSSZaOJCarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajPotvrdjenNalogSSZaOJCarCompleted receive this result.
                RaiseEvent DajPotvrdjenNalogSSZaOJCarCompleted(Me, New DajPotvrdjenNalogSSZaOJCarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as DajPotvrdjenNalogSSZaOJCar, with PoslovnicaID then Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajPotvrdjenNalogSSZaOJIzvrs", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajPotvrdjenNalogSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajPotvrdjenNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token})
            ' The Izvrs variant returns its string from the first slot, as the Car variant does.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajPotvrdjenNalogSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajPotvrdjenNalogSSZaOJIzvrs operation name.
            Return Me.BeginInvoke("DajPotvrdjenNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajPotvrdjenNalogSSZaOJIzvrs(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajPotvrdjenNalogSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajPotvrdjenNalogSSZaOJIzvrsAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajPotvrdjenNalogSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajPotvrdjenNalogSSZaOJIzvrsOperationCompleted Is Nothing) Then
                Me.DajPotvrdjenNalogSSZaOJIzvrsOperationCompleted = AddressOf Me.OnDajPotvrdjenNalogSSZaOJIzvrsOperationCompleted
            End If
            ' The operation name must match DajPotvrdjenNalogSSZaOJIzvrs exactly.
            Me.InvokeAsync("DajPotvrdjenNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, Me.DajPotvrdjenNalogSSZaOJIzvrsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajPotvrdjenNalogSSZaOJIzvrsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajPotvrdjenNalogSSZaOJIzvrsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajPotvrdjenNalogSSZaOJIzvrsCompleted see this result.
                RaiseEvent DajPotvrdjenNalogSSZaOJIzvrsCompleted(Me, New DajPotvrdjenNalogSSZaOJIzvrsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call. The Car and Izvrs variants differ only in name and
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajStornoNalogSSZaOJCar", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajStornoNalogSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajStornoNalogSSZaOJCar", New Object() {PoslovnicaID, Token})
            ' The first slot holds the returned string, read the same way as for the
            ' DajPotvrdjenNalogSS variants.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajStornoNalogSSZaOJCar(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajStornoNalogSSZaOJCar operation name.
            Return Me.BeginInvoke("DajStornoNalogSSZaOJCar", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajStornoNalogSSZaOJCar(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajStornoNalogSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajStornoNalogSSZaOJCarAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajStornoNalogSSZaOJCarAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajStornoNalogSSZaOJCarOperationCompleted Is Nothing) Then
                Me.DajStornoNalogSSZaOJCarOperationCompleted = AddressOf Me.OnDajStornoNalogSSZaOJCarOperationCompleted
            End If
            ' The operation name must stay DajStornoNalogSSZaOJCar, or the request would use
            ' another method's settings.
            Me.InvokeAsync("DajStornoNalogSSZaOJCar", New Object() {PoslovnicaID, Token}, Me.DajStornoNalogSSZaOJCarOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajStornoNalogSSZaOJCarOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajStornoNalogSSZaOJCarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajStornoNalogSSZaOJCarCompleted receive this result.
                RaiseEvent DajStornoNalogSSZaOJCarCompleted(Me, New DajStornoNalogSSZaOJCarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as DajStornoNalogSSZaOJCar.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajStornoNalogSSZaOJIzvrs", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajStornoNalogSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajStornoNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token})
            ' The Izvrs variant returns its string from the first slot, as the Car variant does.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajStornoNalogSSZaOJIzvrs(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the DajStornoNalogSSZaOJIzvrs operation name.
            Return Me.BeginInvoke("DajStornoNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajStornoNalogSSZaOJIzvrs(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajStornoNalogSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajStornoNalogSSZaOJIzvrsAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajStornoNalogSSZaOJIzvrsAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajStornoNalogSSZaOJIzvrsOperationCompleted Is Nothing) Then
                Me.DajStornoNalogSSZaOJIzvrsOperationCompleted = AddressOf Me.OnDajStornoNalogSSZaOJIzvrsOperationCompleted
            End If
            ' The operation name must match DajStornoNalogSSZaOJIzvrs exactly.
            Me.InvokeAsync("DajStornoNalogSSZaOJIzvrs", New Object() {PoslovnicaID, Token}, Me.DajStornoNalogSSZaOJIzvrsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajStornoNalogSSZaOJIzvrsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajStornoNalogSSZaOJIzvrsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajStornoNalogSSZaOJIzvrsCompleted see this result.
                RaiseEvent DajStornoNalogSSZaOJIzvrsCompleted(Me, New DajStornoNalogSSZaOJIzvrsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BrojNaloga comes first, then PoslovnicaID, then Token, all strings. The Kom, Car, Izvrs
        ''' and Backup variants below share this exact order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajNalogSSKom", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajNalogSSKom(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' BrojNaloga fills the first slot. A PoslovnicaID placed there by mistake is sent
            ' under the BrojNaloga element name.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajNalogSSKom(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form keeps BrojNaloga first, in the order of the blocking DajNalogSSKom.
            Return Me.BeginInvoke("DajNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajNalogSSKom(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajNalogSSKomAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajNalogSSKomAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajNalogSSKomAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajNalogSSKomOperationCompleted Is Nothing) Then
                Me.DajNalogSSKomOperationCompleted = AddressOf Me.OnDajNalogSSKomOperationCompleted
            End If
            ' BrojNaloga, PoslovnicaID, Token must stay in this order to match DajNalogSSKom.
            Me.InvokeAsync("DajNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.DajNalogSSKomOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajNalogSSKomOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajNalogSSKomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajNalogSSKomCompleted receive this result.
                RaiseEvent DajNalogSSKomCompleted(Me, New DajNalogSSKomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as DajNalogSSKom: BrojNaloga, PoslovnicaID, Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajNalogSSCar", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajNalogSSCar(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The Car variant reads its string from the first slot, as DajNalogSSKom does.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajNalogSSCar(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the DajNalogSSCar operation name.
            Return Me.BeginInvoke("DajNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajNalogSSCar(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajNalogSSCarAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajNalogSSCarAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajNalogSSCarAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajNalogSSCarOperationCompleted Is Nothing) Then
                Me.DajNalogSSCarOperationCompleted = AddressOf Me.OnDajNalogSSCarOperationCompleted
            End If
            ' The operation name must stay DajNalogSSCar for the request to use this method's
            ' settings.
            Me.InvokeAsync("DajNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.DajNalogSSCarOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajNalogSSCarOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajNalogSSCarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajNalogSSCarCompleted see this result.
                RaiseEvent DajNalogSSCarCompleted(Me, New DajNalogSSCarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as DajNalogSSKom: BrojNaloga, PoslovnicaID, Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajNalogSSIzvrs", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajNalogSSIzvrs(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The Izvrs variant returns its string from the first slot, like the Kom and Car
            ' variants.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajNalogSSIzvrs(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the DajNalogSSIzvrs operation name.
            Return Me.BeginInvoke("DajNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajNalogSSIzvrs(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajNalogSSIzvrsAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajNalogSSIzvrsAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajNalogSSIzvrsAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajNalogSSIzvrsOperationCompleted Is Nothing) Then
                Me.DajNalogSSIzvrsOperationCompleted = AddressOf Me.OnDajNalogSSIzvrsOperationCompleted
            End If
            ' The operation name must match DajNalogSSIzvrs exactly.
            Me.InvokeAsync("DajNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.DajNalogSSIzvrsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajNalogSSIzvrsOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajNalogSSIzvrsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of DajNalogSSIzvrsCompleted receive this result.
                RaiseEvent DajNalogSSIzvrsCompleted(Me, New DajNalogSSIzvrsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as the other DajNalogSS variants. This one takes a single BrojNaloga with no
        ''' count, unlike DajListuNalogaSSBackup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/DajNalogSSBackup", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DajNalogSSBackup(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("DajNalogSSBackup", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The result is read from the first slot, as for the other DajNalogSS variants.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginDajNalogSSBackup(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the DajNalogSSBackup operation name.
            Return Me.BeginInvoke("DajNalogSSBackup", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndDajNalogSSBackup(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DajNalogSSBackupAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.DajNalogSSBackupAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub DajNalogSSBackupAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.DajNalogSSBackupOperationCompleted Is Nothing) Then
                Me.DajNalogSSBackupOperationCompleted = AddressOf Me.OnDajNalogSSBackupOperationCompleted
            End If
            ' The operation name must stay DajNalogSSBackup. DajListuNalogaSSBackup is a different
            ' operation with a different argument list.
            Me.InvokeAsync("DajNalogSSBackup", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.DajNalogSSBackupOperationCompleted, userState)
        End Sub
        
        Private Sub OnDajNalogSSBackupOperationCompleted(ByVal arg As Object)
            If (Not (Me.DajNalogSSBackupCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DajNalogSSBackupCompleted carries only this operation's result.
                RaiseEvent DajNalogSSBackupCompleted(Me, New DajNalogSSBackupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Nalog comes first here. PreuzmiNaloge puts PoslovnicaID first, and all values are
        ''' strings, so the compiler cannot catch a mix-up between the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PreuzmiNalogKomercijala", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PreuzmiNalogKomercijala(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PreuzmiNalogKomercijala", New Object() {Nalog, PoslovnicaID, Token})
            ' Nalog fills the first slot here. A call copied from PreuzmiNaloge without reordering
            ' sends PoslovnicaID under the Nalog element name.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPreuzmiNalogKomercijala(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form keeps Nalog first, matching PreuzmiNalogKomercijala.
            Return Me.BeginInvoke("PreuzmiNalogKomercijala", New Object() {Nalog, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPreuzmiNalogKomercijala(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PreuzmiNalogKomercijalaAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PreuzmiNalogKomercijalaAsync(Nalog, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PreuzmiNalogKomercijalaAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PreuzmiNalogKomercijalaOperationCompleted Is Nothing) Then
                Me.PreuzmiNalogKomercijalaOperationCompleted = AddressOf Me.OnPreuzmiNalogKomercijalaOperationCompleted
            End If
            ' Nalog, PoslovnicaID, Token must stay in this order for the element names to line up.
            Me.InvokeAsync("PreuzmiNalogKomercijala", New Object() {Nalog, PoslovnicaID, Token}, Me.PreuzmiNalogKomercijalaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPreuzmiNalogKomercijalaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PreuzmiNalogKomercijalaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PreuzmiNalogKomercijalaCompleted receive this result.
                RaiseEvent PreuzmiNalogKomercijalaCompleted(Me, New PreuzmiNalogKomercijalaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Order is Nalog, PoslovnicaID, Token. AzurirajNalogIzvrsilac below uses the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/AzurirajNalogCarinski", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AzurirajNalogCarinski(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("AzurirajNalogCarinski", New Object() {Nalog, PoslovnicaID, Token})
            ' The string returned after the server handles Nalog is read from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginAzurirajNalogCarinski(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nalog, PoslovnicaID, Token are sent under the AzurirajNalogCarinski operation name.
            Return Me.BeginInvoke("AzurirajNalogCarinski", New Object() {Nalog, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndAzurirajNalogCarinski(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AzurirajNalogCarinskiAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.AzurirajNalogCarinskiAsync(Nalog, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub AzurirajNalogCarinskiAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.AzurirajNalogCarinskiOperationCompleted Is Nothing) Then
                Me.AzurirajNalogCarinskiOperationCompleted = AddressOf Me.OnAzurirajNalogCarinskiOperationCompleted
            End If
            ' The operation name must stay AzurirajNalogCarinski. AzurirajNalogIzvrsilac takes the
            ' same arguments, so a wrong name would still send a well-formed request.
            Me.InvokeAsync("AzurirajNalogCarinski", New Object() {Nalog, PoslovnicaID, Token}, Me.AzurirajNalogCarinskiOperationCompleted, userState)
        End Sub
        
        Private Sub OnAzurirajNalogCarinskiOperationCompleted(ByVal arg As Object)
            If (Not (Me.AzurirajNalogCarinskiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of AzurirajNalogCarinskiCompleted see this result.
                RaiseEvent AzurirajNalogCarinskiCompleted(Me, New AzurirajNalogCarinskiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as AzurirajNalogCarinski: Nalog, PoslovnicaID, Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/AzurirajNalogIzvrsilac", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AzurirajNalogIzvrsilac(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("AzurirajNalogIzvrsilac", New Object() {Nalog, PoslovnicaID, Token})
            ' The result comes from the first slot, as for AzurirajNalogCarinski.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginAzurirajNalogIzvrsilac(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Nalog, PoslovnicaID, Token are sent under the AzurirajNalogIzvrsilac operation name.
            Return Me.BeginInvoke("AzurirajNalogIzvrsilac", New Object() {Nalog, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndAzurirajNalogIzvrsilac(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AzurirajNalogIzvrsilacAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.AzurirajNalogIzvrsilacAsync(Nalog, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub AzurirajNalogIzvrsilacAsync(ByVal Nalog As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.AzurirajNalogIzvrsilacOperationCompleted Is Nothing) Then
                Me.AzurirajNalogIzvrsilacOperationCompleted = AddressOf Me.OnAzurirajNalogIzvrsilacOperationCompleted
            End If
            ' The operation name must match AzurirajNalogIzvrsilac exactly.
            Me.InvokeAsync("AzurirajNalogIzvrsilac", New Object() {Nalog, PoslovnicaID, Token}, Me.AzurirajNalogIzvrsilacOperationCompleted, userState)
        End Sub
        
        Private Sub OnAzurirajNalogIzvrsilacOperationCompleted(ByVal arg As Object)
            If (Not (Me.AzurirajNalogIzvrsilacCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of AzurirajNalogIzvrsilacCompleted receive this result.
                RaiseEvent AzurirajNalogIzvrsilacCompleted(Me, New AzurirajNalogIzvrsilacCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BrojNaloga comes first, then PoslovnicaID. The Car and Izvrs variants share this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemNalogSSKom", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemNalogSSKom(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiPrijemNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' BrojNaloga fills the first slot, as in the DajNalogSS family.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemNalogSSKom(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the PotvrdiPrijemNalogSSKom operation
            ' name.
            Return Me.BeginInvoke("PotvrdiPrijemNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemNalogSSKom(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemNalogSSKomAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiPrijemNalogSSKomAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemNalogSSKomAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemNalogSSKomOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemNalogSSKomOperationCompleted = AddressOf Me.OnPotvrdiPrijemNalogSSKomOperationCompleted
            End If
            ' The array order must stay the same as in PotvrdiPrijemNalogSSKom.
            Me.InvokeAsync("PotvrdiPrijemNalogSSKom", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.PotvrdiPrijemNalogSSKomOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemNalogSSKomOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemNalogSSKomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PotvrdiPrijemNalogSSKomCompleted see this result.
                RaiseEvent PotvrdiPrijemNalogSSKomCompleted(Me, New PotvrdiPrijemNalogSSKomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as PotvrdiPrijemNalogSSKom.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemNalogSSCar", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemNalogSSCar(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiPrijemNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The Car variant returns its string from the first slot, like the Kom variant.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemNalogSSCar(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the PotvrdiPrijemNalogSSCar operation
            ' name.
            Return Me.BeginInvoke("PotvrdiPrijemNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemNalogSSCar(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemNalogSSCarAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiPrijemNalogSSCarAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemNalogSSCarAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemNalogSSCarOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemNalogSSCarOperationCompleted = AddressOf Me.OnPotvrdiPrijemNalogSSCarOperationCompleted
            End If
            ' The operation name must stay PotvrdiPrijemNalogSSCar for the request to use this
            ' method's settings.
            Me.InvokeAsync("PotvrdiPrijemNalogSSCar", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.PotvrdiPrijemNalogSSCarOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemNalogSSCarOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemNalogSSCarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PotvrdiPrijemNalogSSCarCompleted receive this result.
                RaiseEvent PotvrdiPrijemNalogSSCarCompleted(Me, New PotvrdiPrijemNalogSSCarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as PotvrdiPrijemNalogSSKom.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiPrijemNalogSSIzvrs", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiPrijemNalogSSIzvrs(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiPrijemNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The Izvrs variant reads its string from the first slot, as the other two do.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiPrijemNalogSSIzvrs(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the PotvrdiPrijemNalogSSIzvrs
            ' operation name.
            Return Me.BeginInvoke("PotvrdiPrijemNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiPrijemNalogSSIzvrs(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiPrijemNalogSSIzvrsAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiPrijemNalogSSIzvrsAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiPrijemNalogSSIzvrsAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiPrijemNalogSSIzvrsOperationCompleted Is Nothing) Then
                Me.PotvrdiPrijemNalogSSIzvrsOperationCompleted = AddressOf Me.OnPotvrdiPrijemNalogSSIzvrsOperationCompleted
            End If
            ' The operation name must match PotvrdiPrijemNalogSSIzvrs exactly.
            Me.InvokeAsync("PotvrdiPrijemNalogSSIzvrs", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.PotvrdiPrijemNalogSSIzvrsOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiPrijemNalogSSIzvrsOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiPrijemNalogSSIzvrsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PotvrdiPrijemNalogSSIzvrsCompleted see this result.
                RaiseEvent PotvrdiPrijemNalogSSIzvrsCompleted(Me, New PotvrdiPrijemNalogSSIzvrsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Order is BrojNaloga, PoslovnicaID, Token, all strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PotvrdiNalogSS", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PotvrdiNalogSS(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PotvrdiNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The returned string is read from the first slot. StornirajNalogSS returns its string
            ' the same way, so the caller knows which operation ran only from the method it
            ' called.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPotvrdiNalogSS(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the PotvrdiNalogSS operation name.
            Return Me.BeginInvoke("PotvrdiNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPotvrdiNalogSS(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PotvrdiNalogSSAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PotvrdiNalogSSAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PotvrdiNalogSSAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PotvrdiNalogSSOperationCompleted Is Nothing) Then
                Me.PotvrdiNalogSSOperationCompleted = AddressOf Me.OnPotvrdiNalogSSOperationCompleted
            End If
            ' The operation name string decides which of PotvrdiNalogSS and StornirajNalogSS the
            ' server runs. It has to stay PotvrdiNalogSS.
            Me.InvokeAsync("PotvrdiNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.PotvrdiNalogSSOperationCompleted, userState)
        End Sub
        
        Private Sub OnPotvrdiNalogSSOperationCompleted(ByVal arg As Object)
            If (Not (Me.PotvrdiNalogSSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PotvrdiNalogSSCompleted receive this result.
                RaiseEvent PotvrdiNalogSSCompleted(Me, New PotvrdiNalogSSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same order as PotvrdiNalogSS. The two calls differ only in operation name and
        ''' SOAPAction, so a wrong method name sends the other action with identical arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/StornirajNalogSS", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StornirajNalogSS(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("StornirajNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token})
            ' The result is read from the first slot, in the same way as for PotvrdiNalogSS.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginStornirajNalogSS(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BrojNaloga, PoslovnicaID, Token are sent under the StornirajNalogSS operation name.
            Return Me.BeginInvoke("StornirajNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndStornirajNalogSS(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StornirajNalogSSAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String)
            Me.StornirajNalogSSAsync(BrojNaloga, PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub StornirajNalogSSAsync(ByVal BrojNaloga As String, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.StornirajNalogSSOperationCompleted Is Nothing) Then
                Me.StornirajNalogSSOperationCompleted = AddressOf Me.OnStornirajNalogSSOperationCompleted
            End If
            ' The operation name must stay StornirajNalogSS. The arguments alone cannot tell this
            ' request apart from PotvrdiNalogSS.
            Me.InvokeAsync("StornirajNalogSS", New Object() {BrojNaloga, PoslovnicaID, Token}, Me.StornirajNalogSSOperationCompleted, userState)
        End Sub
        
        Private Sub OnStornirajNalogSSOperationCompleted(ByVal arg As Object)
            If (Not (Me.StornirajNalogSSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of StornirajNalogSSCompleted see this result.
                RaiseEvent StornirajNalogSSCompleted(Me, New StornirajNalogSSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is a two-string call with PoslovnicaID then Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/PocetakPrenosa", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PocetakPrenosa(ByVal PoslovnicaID As String, ByVal Token As String) As String
            Dim results() As Object = Me.Invoke("PocetakPrenosa", New Object() {PoslovnicaID, Token})
            ' The string from the first slot is returned unchanged. Nothing in this class carries
            ' it into a later KrajPrenosa call, so any link between the two is up to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginPocetakPrenosa(ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PoslovnicaID, Token are sent under the PocetakPrenosa operation name.
            Return Me.BeginInvoke("PocetakPrenosa", New Object() {PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndPocetakPrenosa(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the returned string comes from the first slot.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PocetakPrenosaAsync(ByVal PoslovnicaID As String, ByVal Token As String)
            Me.PocetakPrenosaAsync(PoslovnicaID, Token, Nothing)
        End Sub
        
        Public Overloads Sub PocetakPrenosaAsync(ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.PocetakPrenosaOperationCompleted Is Nothing) Then
                Me.PocetakPrenosaOperationCompleted = AddressOf Me.OnPocetakPrenosaOperationCompleted
            End If
            ' The operation name must match PocetakPrenosa exactly.
            Me.InvokeAsync("PocetakPrenosa", New Object() {PoslovnicaID, Token}, Me.PocetakPrenosaOperationCompleted, userState)
        End Sub
        
        Private Sub OnPocetakPrenosaOperationCompleted(ByVal arg As Object)
            If (Not (Me.PocetakPrenosaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of PocetakPrenosaCompleted receive this result.
                RaiseEvent PocetakPrenosaCompleted(Me, New PocetakPrenosaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the longest parameter list in the class: LogID as an Integer, Izvestaj as a
        ''' String, Greska as an Integer, then PoslovnicaID and Token. LogID and Greska share a
        ''' type, as do the three strings, so swaps within either group compile unnoticed. Under
        ''' Option Strict Off, text passed for LogID or Greska that is not a number throws
        ''' InvalidCastException before any request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logistic2ERP/Service1/KrajPrenosa", RequestNamespace:="http://tempuri.org/Logistic2ERP/Service1", ResponseNamespace:="http://tempuri.org/Logistic2ERP/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KrajPrenosa(ByVal LogID As Integer, ByVal Izvestaj As String, ByVal Greska As Integer, ByVal PoslovnicaID As String, ByVal Token As String) As String
            ' The five values must stay in this exact order, because the server reads them by
            ' element name in the wrapped body.
            Dim results() As Object = Me.Invoke("KrajPrenosa", New Object() {LogID, Izvestaj, Greska, PoslovnicaID, Token})
            ' The returned string comes from the first slot. LogID and Greska are sent as int
            ' elements. Under Option Strict Off, a Double 1.5 given for Greska becomes 2 at the
            ' call site, because VB rounds halves to even.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginKrajPrenosa(ByVal LogID As Integer, ByVal Izvestaj As String, ByVal Greska As Integer, ByVal PoslovnicaID As String, ByVal Token As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All five values keep their blocking-call positions, so the Begin form sends the same
            ' element sequence.
            Return Me.BeginInvoke("KrajPrenosa", New Object() {LogID, Izvestaj, Greska, PoslovnicaID, Token}, callback, asyncState)
        End Function
        
        Public Function EndKrajPrenosa(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Any fault is raised here. Otherwise the first slot is cast to String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub KrajPrenosaAsync(ByVal LogID As Integer, ByVal Izvestaj As String, ByVal Greska As Integer, ByVal PoslovnicaID As String, ByVal Token As String)
            ' Only Nothing is added as userState. The two Integers and three strings pass through
            ' in their original order.
            Me.KrajPrenosaAsync(LogID, Izvestaj, Greska, PoslovnicaID, Token, Nothing)
        End Sub
        
        ''' <summary>
        ''' The sixth argument is userState. Every other argument keeps the position used by the
        ''' blocking KrajPrenosa.
        ''' </summary>
        Public Overloads Sub KrajPrenosaAsync(ByVal LogID As Integer, ByVal Izvestaj As String, ByVal Greska As Integer, ByVal PoslovnicaID As String, ByVal Token As String, ByVal userState As Object)
            If (Me.KrajPrenosaOperationCompleted Is Nothing) Then
                Me.KrajPrenosaOperationCompleted = AddressOf Me.OnKrajPrenosaOperationCompleted
            End If
            ' The array must list LogID, Izvestaj, Greska, PoslovnicaID, Token in this order, the
            ' same as in KrajPrenosa.
            Me.InvokeAsync("KrajPrenosa", New Object() {LogID, Izvestaj, Greska, PoslovnicaID, Token}, Me.KrajPrenosaOperationCompleted, userState)
        End Sub
        
        Private Sub OnKrajPrenosaOperationCompleted(ByVal arg As Object)
            If (Not (Me.KrajPrenosaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Only handlers of KrajPrenosaCompleted receive this result, along with the
                ' userState from KrajPrenosaAsync.
                RaiseEvent KrajPrenosaCompleted(Me, New KrajPrenosaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This cancels the pending Async call that was started with this same userState. Calls
        ''' started through a Begin method, or through an Async overload that passes Nothing as
        ''' userState, cannot be picked out by a userState of their own here.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This only forwards to the base class. Because it is Shadows, a base-typed reference
            ' reaches the same base method directly, with the same effect.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Only the host text and the port are checked. The result is True only when the host
        ''' equals "localhost", ignoring case, and the port is 1024 or higher. For example,
        ''' localhost:8080 gives True. Plain localhost over http takes the scheme's default port 80
        ''' and gives False. A numeric loopback address gives False because it is not the text
        ''' "localhost".
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before the Uri constructor runs, so a Nothing address never
            ' counts as local and never throws here.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An empty address also counts as not local, so the Url setter treats a switch to
                ' it as a move away from localhost.
                Return false
            End If
            ' A relative or malformed string makes this constructor throw UriFormatException. The
            ' exception leaves the enclosing constructor or Url setter, so no instance is built,
            ' or the old address stays.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port reports the scheme's default port when the address names none: 80 for http
            ' and 443 for https. Both are below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' For example, an https address on localhost port 44300 ends here with True, and
                ' so does localhost on port 1024, the lowest port that counts as local.
                Return true
            End If
            ' For example, localhost on port 1023 gives False, as does any host other than
            ' localhost, whatever its port.
            Return false
        End Function
    End Class
    
End Namespace
