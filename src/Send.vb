Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The binding name and namespace apply to every operation below. DebuggerStepThrough makes the
''' debugger step over all members, and DesignerCategory("code") keeps the class out of the
''' component designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="SendSoap", [Namespace]:="http://cetix.de/SendSMS")>  _
Public Class Send
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Completion callback for the SendSimpleSMS2Async overloads. It stays Nothing until the first
    ''' asynchronous SendSimpleSMS2 call on this instance. After that it holds one delegate to
    ''' OnSendSimpleSMS2OperationCompleted, which every later call reuses. Synchronous calls never
    ''' read it.
    ''' </summary>
    Private SendSimpleSMS2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' The same lazy slot for SendSimpleSMS3. It is assigned once, in the seven-argument
    ''' SendSimpleSMS3Async, and never reset afterwards.
    ''' </summary>
    Private SendSimpleSMS3OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendSimpleSMS4Async. Each operation has its own field, so a completion reaches
    ''' the handler that raises only that operation's event.
    ''' </summary>
    Private SendSimpleSMS4OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for the RPC-encoded SendSimpleSMS. It is kept apart from the SendSimpleSMS2 field
    ''' even though both operations take the same four values, because each points at a different
    ''' handler and event.
    ''' </summary>
    Private SendSimpleSMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Holds the delegate to OnSendTextOperationCompleted once SendTextAsync has run. Subscribers
    ''' are looked up only when a reply arrives, not when the call starts.
    ''' </summary>
    Private SendTextOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendText2Async. Its event is separate from SendText's, so a SendTextCompleted
    ''' handler never sees SendText2 replies.
    ''' </summary>
    Private SendText2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendSMSAsync, created on its first use.
    ''' </summary>
    Private SendSMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendSMS2Async. If two threads make their first call at the same moment, both
    ''' may assign it, and both delegates target the same handler.
    ''' </summary>
    Private SendSMS2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SMSCRAsync, routing completions to OnSMSCROperationCompleted.
    ''' </summary>
    Private SMSCROperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendBinURLAsync, assigned lazily in its longer overload.
    ''' </summary>
    Private SendBinURLOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendBinDataAsync, whose payload travels as Base64.
    ''' </summary>
    Private SendBinDataOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendBinData2Async, the variant that takes its payload as a string.
    ''' </summary>
    Private SendBinData2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendUDHAsync.
    ''' </summary>
    Private SendUDHOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for WapPushAsync.
    ''' </summary>
    Private WapPushOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for SendMMSAsync.
    ''' </summary>
    Private SendMMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for QueryBalanceAsync, the document/literal balance query.
    ''' </summary>
    Private QueryBalanceOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for QueryBalance2Async, the RPC-encoded balance query.
    ''' </summary>
    Private QueryBalance2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for RecivedSMS2Async. The spelling matches the operation name and must stay as it
    ''' is.
    ''' </summary>
    Private RecivedSMS2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for RecivedSMSAsync.
    ''' </summary>
    Private RecivedSMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetRecivedSMS2Async.
    ''' </summary>
    Private GetRecivedSMS2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetRecivedSMSAsync.
    ''' </summary>
    Private GetRecivedSMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetNewRecivedSMS2Async.
    ''' </summary>
    Private GetNewRecivedSMS2OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetNewRecivedSMSAsync.
    ''' </summary>
    Private GetNewRecivedSMSOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetJobsAsync.
    ''' </summary>
    Private GetJobsOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetJobs1Async.
    ''' </summary>
    Private GetJobs1OperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for GetGetJobsWithStatusResultAsync. It is separate from GetJobs1's even though the
    ''' two operations share their parameters.
    ''' </summary>
    Private GetGetJobsWithStatusResultOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' Callback for StornoOpenJobAsync, the only operation here that takes a job number as an
    ''' Integer.
    ''' </summary>
    Private StornoOpenJobOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' False only while UseDefaultCredentials holds the value the constructor picked for a
    ''' local endpoint. It becomes True once a caller assigns UseDefaultCredentials, or at
    ''' construction when the configured endpoint is not local.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean

    ''' <summary>
    ''' The endpoint comes from application settings at construction. A local endpoint gets the
    ''' current Windows credentials, marked as chosen automatically, so a later move to a remote
    ''' Url can drop them again. For any other endpoint the flag is set True, which means later
    ''' Url changes never touch credentials.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so the inherited defaults for Url, credentials and
        ' Timeout exist before the settings value overrides the endpoint.
        MyBase.New
        ' Goes through the shadowed Url setter, not the base property. The setter's credential
        ' test reads the base Url as it stood before this line.
        Me.Url = Global.GaldeVio.de.smscreator.soap.My.MySettings.Default.GaldeVio_de_smscreator_soap_Send
        ' Reads back through the shadowed getter, which returns the base Url just stored. Example:
        ' an endpoint with host localhost and port 8080 takes this branch. The same host on the
        ' default port 80 takes the Else branch, because the port test needs 1024 or more.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Goes through the shadowed UseDefaultCredentials setter, which sets the explicit
            ' flag to True as a side effect.
            Me.UseDefaultCredentials = true
            ' Must follow the assignment above. That setter has just set the flag to True, and
            ' this line lowers it again so a later move to a remote Url can withdraw the automatic
            ' credentials. With the two lines swapped, the flag would stay True and the Url setter
            ' would never reset credentials.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' Non-local start: treated as if the caller had chosen, so no later Url assignment
            ' alters credentials.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub

    ''' <summary>
    ''' Shadows the base Url so that changing the endpoint can also reset credentials chosen
    ''' automatically for a local service.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Reads need no extra handling. The property is shadowed only so that writes go
            ' through the setter below.
            Return MyBase.Url
        End Get
        Set
            ' Trace: the proxy is built for a local endpoint, so credentials are True and the flag
            ' is False. The Url is then set to a non-localhost host on port 443: the old Url is
            ' local, the flag is False and the new Url is not local, so credentials drop to False.
            ' The third test runs only when the first two hold, so a malformed new value throws
            ' here only in that case. Otherwise it is stored without a check.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly so useDefaultCredentialsSetExplicitly
                ' stays False. Going through Me.UseDefaultCredentials would record the
                ' automatic reset as the caller's choice. Nothing in this setter ever turns
                ' credentials back on, so moving back to a local Url leaves them False.
                MyBase.UseDefaultCredentials = false
            End If
            ' Stored only after the credential check above has read the old value through
            ' MyBase.Url.
            MyBase.Url = value
        End Set
    End Property

    ''' <summary>
    ''' Any assignment marks the value as explicitly chosen, even one equal to the current
    ''' value. From then on the Url setter never changes credentials, whatever endpoints follow.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Returns the base value, which the Url setter may have changed without marking it as
            ' the caller's choice.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The value is stored before the flag is raised, and both steps happen on every
            ' assignment, whether the value is True or False.
            MyBase.UseDefaultCredentials = value
            ' From here on, the first condition group in the Url setter fails for this instance.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property

    ''' <summary>
    ''' Raised only from OnSendSimpleSMS2OperationCompleted, once for each finished
    ''' SendSimpleSMS2Async call, including failed and cancelled ones. The synchronous
    ''' SendSimpleSMS2 never raises it. VB backs it with the hidden field
    ''' SendSimpleSMS2CompletedEvent, which the handler tests before raising.
    ''' </summary>
    Public Event SendSimpleSMS2Completed As SendSimpleSMS2CompletedEventHandler

    ''' <summary>
    ''' Raised once for each finished SendSimpleSMS3Async call, on the context captured when that
    ''' call started.
    ''' </summary>
    Public Event SendSimpleSMS3Completed As SendSimpleSMS3CompletedEventHandler

    ''' <summary>
    ''' Raised when a SendSimpleSMS4Async call ends. Handlers must check e.Error before reading
    ''' e.Result.
    ''' </summary>
    Public Event SendSimpleSMS4Completed As SendSimpleSMS4CompletedEventHandler

    ''' <summary>
    ''' Completion event for the RPC-encoded SendSimpleSMS. It is distinct from
    ''' SendSimpleSMS2Completed even though both carry one reply string.
    ''' </summary>
    Public Event SendSimpleSMSCompleted As SendSimpleSMSCompletedEventHandler

    ''' <summary>
    ''' Raised from OnSendTextOperationCompleted only. Attaching a handler after SendTextAsync
    ''' starts still works if it happens before the reply arrives.
    ''' </summary>
    Public Event SendTextCompleted As SendTextCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendText2Async.
    ''' </summary>
    Public Event SendText2Completed As SendText2CompletedEventHandler

    ''' <summary>
    ''' Completion event for SendSMSAsync. Recipients went out as an array, but the reply is still a
    ''' single string.
    ''' </summary>
    Public Event SendSMSCompleted As SendSMSCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendSMS2Async.
    ''' </summary>
    Public Event SendSMS2Completed As SendSMS2CompletedEventHandler

    ''' <summary>
    ''' Completion event for SMSCRAsync.
    ''' </summary>
    Public Event SMSCRCompleted As SMSCRCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendBinURLAsync.
    ''' </summary>
    Public Event SendBinURLCompleted As SendBinURLCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendBinDataAsync.
    ''' </summary>
    Public Event SendBinDataCompleted As SendBinDataCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendBinData2Async.
    ''' </summary>
    Public Event SendBinData2Completed As SendBinData2CompletedEventHandler

    ''' <summary>
    ''' Completion event for SendUDHAsync.
    ''' </summary>
    Public Event SendUDHCompleted As SendUDHCompletedEventHandler

    ''' <summary>
    ''' Completion event for WapPushAsync.
    ''' </summary>
    Public Event WapPushCompleted As WapPushCompletedEventHandler

    ''' <summary>
    ''' Completion event for SendMMSAsync.
    ''' </summary>
    Public Event SendMMSCompleted As SendMMSCompletedEventHandler

    ''' <summary>
    ''' Completion event for QueryBalanceAsync. e.Result is the balance as the string the service
    ''' sent, unconverted.
    ''' </summary>
    Public Event QueryBalanceCompleted As QueryBalanceCompletedEventHandler

    ''' <summary>
    ''' Completion event for QueryBalance2Async.
    ''' </summary>
    Public Event QueryBalance2Completed As QueryBalance2CompletedEventHandler

    ''' <summary>
    ''' Completion event for RecivedSMS2Async.
    ''' </summary>
    Public Event RecivedSMS2Completed As RecivedSMS2CompletedEventHandler

    ''' <summary>
    ''' Completion event for RecivedSMSAsync.
    ''' </summary>
    Public Event RecivedSMSCompleted As RecivedSMSCompletedEventHandler

    ''' <summary>
    ''' Completion event for GetRecivedSMS2Async.
    ''' </summary>
    Public Event GetRecivedSMS2Completed As GetRecivedSMS2CompletedEventHandler

    ''' <summary>
    ''' Completion event for GetRecivedSMSAsync.
    ''' </summary>
    Public Event GetRecivedSMSCompleted As GetRecivedSMSCompletedEventHandler

    ''' <summary>
    ''' Completion event for GetNewRecivedSMS2Async.
    ''' </summary>
    Public Event GetNewRecivedSMS2Completed As GetNewRecivedSMS2CompletedEventHandler

    ''' <summary>
    ''' Completion event for GetNewRecivedSMSAsync.
    ''' </summary>
    Public Event GetNewRecivedSMSCompleted As GetNewRecivedSMSCompletedEventHandler

    ''' <summary>
    ''' Completion event for GetJobsAsync.
    ''' </summary>
    Public Event GetJobsCompleted As GetJobsCompletedEventHandler

    ''' <summary>
    ''' Completion event for GetJobs1Async.
    ''' </summary>
    Public Event GetJobs1Completed As GetJobs1CompletedEventHandler

    ''' <summary>
    ''' Completion event for GetGetJobsWithStatusResultAsync. It fires separately from
    ''' GetJobs1Completed even though both operations take the same arguments.
    ''' </summary>
    Public Event GetGetJobsWithStatusResultCompleted As GetGetJobsWithStatusResultCompletedEventHandler

    ''' <summary>
    ''' Completion event for StornoOpenJobAsync. A call cancelled on the client through CancelAsync
    ''' arrives here with e.Cancelled set to True.
    ''' </summary>
    Public Event StornoOpenJobCompleted As StornoOpenJobCompletedEventHandler

    ''' <summary>
    ''' Document/literal wrapped. The request element is named after the operation, and each
    ''' parameter name becomes a child element in the cetix namespace, so renaming a parameter
    ''' changes the message the service receives. The string passed to Invoke must equal this
    ''' method's name, because Invoke finds the operation's metadata by that name. A SOAP fault
    ''' from the service surfaces as a SoapException, and a transport failure as a WebException.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendSimpleSMS2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendSimpleSMS2(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String) As String
        ' Values are serialized by position against this method's signature, so the array must
        ' list them in parameter order.
        Dim results() As Object = Me.Invoke("SendSimpleSMS2", New Object() {User, Password, Recipient, SMSText})
        ' Invoke puts the return value at index 0. The string is handed back as the service
        ' sent it, with no parsing or status check here, and a missing value comes back as
        ' Nothing.
        Return CType(results(0),String)
    End Function

    ''' <summary>
    ''' Passes Nothing as userState, so every call made through this overload reports the same
    ''' UserState in its completion event.
    ''' </summary>
    Public Overloads Sub SendSimpleSMS2Async(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String)
        Me.SendSimpleSMS2Async(User, Password, Recipient, SMSText, Nothing)
    End Sub

    ''' <summary>
    ''' Both SendSimpleSMS2Async overloads end up here. The shorter one only adds a Nothing
    ''' userState.
    ''' </summary>
    Public Overloads Sub SendSimpleSMS2Async(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String, ByVal userState As Object)
        ' The completion delegate is built on the first async call of this operation and
        ' reused by every later one on this instance.
        If (Me.SendSimpleSMS2OperationCompleted Is Nothing) Then
            ' AddressOf binds the delegate to Me, so the completion runs this instance's handler
            ' and raises this instance's event, not another proxy's.
            Me.SendSimpleSMS2OperationCompleted = AddressOf Me.OnSendSimpleSMS2OperationCompleted
        End If
        ' Returns at once. Failures during the call are not thrown here; they arrive in the
        ' Error property of the Completed event's arguments. userState comes back in the event
        ' and is the key CancelAsync uses.
        Me.InvokeAsync("SendSimpleSMS2", New Object() {User, Password, Recipient, SMSText}, Me.SendSimpleSMS2OperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Runs through the synchronization context that was current when the async call started. A
    ''' call started on a Windows Forms UI thread therefore raises its event on that thread.
    ''' </summary>
    Private Sub OnSendSimpleSMS2OperationCompleted(ByVal arg As Object)
        ' With no subscriber, the result, any error and the cancel flag are discarded without
        ' any notice.
        If (Not (Me.SendSimpleSMS2CompletedEvent) Is Nothing) Then
            ' The cast always holds here, because the base class completes every InvokeAsync
            ' call with an InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed over as the whole array. The typed Result property later reads
            ' index 0 from it, and only after the error and cancel checks.
            RaiseEvent SendSimpleSMS2Completed(Me, New SendSimpleSMS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Parameter names are sent exactly as written, in upper case, as element names. Changing
    ''' their case changes the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendSimpleSMS3", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendSimpleSMS3(ByVal ID As String, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal DESTADDR As String, ByVal SOURCEADDR As String, ByVal MESSAGE As String) As String
        ' Six values in declaration order. All of them are strings, so swapping DESTADDR and
        ' SOURCEADDR here would still compile but send each value under the other's element name.
        Dim results() As Object = Me.Invoke("SendSimpleSMS3", New Object() {ID, USERNAME, PASSWORD, DESTADDR, SOURCEADDR, MESSAGE})
        ' Invoke blocks the caller until the reply arrives or the inherited Timeout elapses. A
        ' timeout comes out of Invoke as a WebException, so this line is not reached in that case.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendSimpleSMS3Async(ByVal ID As String, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal DESTADDR As String, ByVal SOURCEADDR As String, ByVal MESSAGE As String)
        ' Supplies Nothing as userState, so handlers cannot tell several SendSimpleSMS3 calls
        ' started through this overload apart by their UserState.
        Me.SendSimpleSMS3Async(ID, USERNAME, PASSWORD, DESTADDR, SOURCEADDR, MESSAGE, Nothing)
    End Sub

    Public Overloads Sub SendSimpleSMS3Async(ByVal ID As String, ByVal USERNAME As String, ByVal PASSWORD As String, ByVal DESTADDR As String, ByVal SOURCEADDR As String, ByVal MESSAGE As String, ByVal userState As Object)
        If (Me.SendSimpleSMS3OperationCompleted Is Nothing) Then
            ' Runs only on the first asynchronous call. Later calls find the field already set and
            ' skip this step.
            Me.SendSimpleSMS3OperationCompleted = AddressOf Me.OnSendSimpleSMS3OperationCompleted
        End If
        ' InvokeAsync looks up the SendSimpleSMS3 signature by name, so this array must follow
        ' that method's parameter order, not an order of its own.
        Me.InvokeAsync("SendSimpleSMS3", New Object() {ID, USERNAME, PASSWORD, DESTADDR, SOURCEADDR, MESSAGE}, Me.SendSimpleSMS3OperationCompleted, userState)
    End Sub

    Private Sub OnSendSimpleSMS3OperationCompleted(ByVal arg As Object)
        ' The test happens when the reply arrives, not when the call started, so a handler
        ' attached in between still receives the result.
        If (Not (Me.SendSimpleSMS3CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A fresh args object is built for each completion, holding the results of this call
            ' alone.
            RaiseEvent SendSimpleSMS3Completed(Me, New SendSimpleSMS3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The element names USER, PASS, VON, AN and TEXT come straight from these parameter names
    ''' and must keep their spelling and case.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendSimpleSMS4", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendSimpleSMS4(ByVal USER As String, ByVal PASS As String, ByVal VON As String, ByVal AN As String, ByVal TEXT As String) As String
        ' USER, PASS, VON, AN and TEXT, in that order. Because the element names come from the
        ' parameter names, this array only has to match the signature's order.
        Dim results() As Object = Me.Invoke("SendSimpleSMS4", New Object() {USER, PASS, VON, AN, TEXT})
        ' With no ByRef parameters, the returned array holds just the return value, at index 0.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendSimpleSMS4Async(ByVal USER As String, ByVal PASS As String, ByVal VON As String, ByVal AN As String, ByVal TEXT As String)
        ' The short overload just forwards to the longer one with Nothing, so both share one
        ' callback and one event.
        Me.SendSimpleSMS4Async(USER, PASS, VON, AN, TEXT, Nothing)
    End Sub

    Public Overloads Sub SendSimpleSMS4Async(ByVal USER As String, ByVal PASS As String, ByVal VON As String, ByVal AN As String, ByVal TEXT As String, ByVal userState As Object)
        If (Me.SendSimpleSMS4OperationCompleted Is Nothing) Then
            ' Lazy creation, as for the other operations. The field is reused for every later
            ' SendSimpleSMS4Async on this proxy.
            Me.SendSimpleSMS4OperationCompleted = AddressOf Me.OnSendSimpleSMS4OperationCompleted
        End If
        ' The five values are copied into a new Object array here. Changes a caller makes to its
        ' own variables after this call do not reach the request.
        Me.InvokeAsync("SendSimpleSMS4", New Object() {USER, PASS, VON, AN, TEXT}, Me.SendSimpleSMS4OperationCompleted, userState)
    End Sub

    Private Sub OnSendSimpleSMS4OperationCompleted(ByVal arg As Object)
        ' Tests the hidden backing field of SendSimpleSMS4Completed. Nothing means no handler is
        ' attached, and the outcome is dropped.
        If (Not (Me.SendSimpleSMS4CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled pass through unchanged, so the Result property can still throw
            ' on them later.
            RaiseEvent SendSimpleSMS4Completed(Me, New SendSimpleSMS4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC style with SOAP encoding, unlike SendSimpleSMS2. The same four values go out in a
    ''' different message format, so the two operations cannot be swapped by changing only the
    ''' name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/SendSimpleSMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function SendSimpleSMS(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String) As String
        ' The same values and order as SendSimpleSMS2, but Invoke selects this method's
        ' SoapRpcMethod metadata by name, so they are sent SOAP-encoded.
        Dim results() As Object = Me.Invoke("SendSimpleSMS", New Object() {User, Password, Recipient, SMSText})
        ' The reply element is deserialized into a String according to this method's return type
        ' before the cast.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendSimpleSMSAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String)
        ' Forwards with a Nothing userState.
        Me.SendSimpleSMSAsync(User, Password, Recipient, SMSText, Nothing)
    End Sub

    Public Overloads Sub SendSimpleSMSAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal SMSText As String, ByVal userState As Object)
        If (Me.SendSimpleSMSOperationCompleted Is Nothing) Then
            ' Bound once to OnSendSimpleSMSOperationCompleted.
            Me.SendSimpleSMSOperationCompleted = AddressOf Me.OnSendSimpleSMSOperationCompleted
        End If
        ' Uses the name "SendSimpleSMS", so the asynchronous call is RPC-encoded just like the
        ' synchronous one.
        Me.InvokeAsync("SendSimpleSMS", New Object() {User, Password, Recipient, SMSText}, Me.SendSimpleSMSOperationCompleted, userState)
    End Sub

    Private Sub OnSendSimpleSMSOperationCompleted(ByVal arg As Object)
        ' With no subscriber, a failed asynchronous SendSimpleSMS call leaves no trace at all.
        If (Not (Me.SendSimpleSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised on the context captured when SendSimpleSMSAsync was called.
            RaiseEvent SendSimpleSMSCompleted(Me, New SendSimpleSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC style. SmsTyp and SendDate are passed as strings, and their format is left entirely
    ''' to the service; nothing here checks them.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/SendText", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function SendText(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String) As String
        ' Eight strings in signature order. SmsTyp and SendDate travel as text, unlike SendSMS,
        ' where they are an Integer and a Date.
        Dim results() As Object = Me.Invoke("SendText", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate})
        ' Whatever text the service returns is handed back unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendTextAsync(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String)
        ' Passes Nothing as the state.
        Me.SendTextAsync(User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate, Nothing)
    End Sub

    Public Overloads Sub SendTextAsync(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String, ByVal userState As Object)
        If (Me.SendTextOperationCompleted Is Nothing) Then
            ' Created on first use and kept for the lifetime of the instance.
            Me.SendTextOperationCompleted = AddressOf Me.OnSendTextOperationCompleted
        End If
        ' Returns before any network work is visible to the caller. The reply comes later, through
        ' SendTextCompleted.
        Me.InvokeAsync("SendText", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate}, Me.SendTextOperationCompleted, userState)
    End Sub

    Private Sub OnSendTextOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers at completion time.
        If (Not (Me.SendTextCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome for SendTextCompleted handlers.
            RaiseEvent SendTextCompleted(Me, New SendTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same parameters as SendText, but document/literal, so the messages differ on the wire.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendText2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendText2(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String) As String
        ' Identical arguments to SendText. Only the operation name, and with it the
        ' document/literal binding, differs.
        Dim results() As Object = Me.Invoke("SendText2", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate})
        ' The reply string comes from the SendText2Response element, and a missing value comes
        ' back as Nothing.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendText2Async(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String)
        ' Convenience overload with no state.
        Me.SendText2Async(User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate, Nothing)
    End Sub

    Public Overloads Sub SendText2Async(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient As String, ByVal SMSText As String, ByVal SmsTyp As String, ByVal SendDate As String, ByVal userState As Object)
        If (Me.SendText2OperationCompleted Is Nothing) Then
            ' One delegate per instance for SendText2.
            Me.SendText2OperationCompleted = AddressOf Me.OnSendText2OperationCompleted
        End If
        ' Must name "SendText2", not "SendText". Using the other name would send the RPC-encoded
        ' message instead.
        Me.InvokeAsync("SendText2", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate}, Me.SendText2OperationCompleted, userState)
    End Sub

    Private Sub OnSendText2OperationCompleted(ByVal arg As Object)
        ' No subscriber means the reply is discarded.
        If (Not (Me.SendText2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised on the context that was current at the start of the call.
            RaiseEvent SendText2Completed(Me, New SendText2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC style. Recipients travel as an array, and SendDate is a Date serialized as an
    ''' xsd:dateTime value, not as a preformatted string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/SendSMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function SendSMS(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date) As String
        ' SmsTyp and SendDate are value types, so the array holds boxed copies. A Date left at
        ' Nothing is sent as Date.MinValue, because a Date cannot be Nothing.
        Dim results() As Object = Me.Invoke("SendSMS", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate})
        ' One reply string covers the whole call, however many entries Recipient holds.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendSMSAsync(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date)
        ' Forwards with Nothing as userState.
        Me.SendSMSAsync(User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate, Nothing)
    End Sub

    Public Overloads Sub SendSMSAsync(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date, ByVal userState As Object)
        If (Me.SendSMSOperationCompleted Is Nothing) Then
            ' Bound once to OnSendSMSOperationCompleted.
            Me.SendSMSOperationCompleted = AddressOf Me.OnSendSMSOperationCompleted
        End If
        ' The Recipient array is placed as a single element of the argument array and serialized
        ' as one array parameter, not spread out as separate values.
        Me.InvokeAsync("SendSMS", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate}, Me.SendSMSOperationCompleted, userState)
    End Sub

    Private Sub OnSendSMSOperationCompleted(ByVal arg As Object)
        ' At completion, looks for handlers of SendSMSCompleted.
        If (Not (Me.SendSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes on the reply, the error, the cancel flag and the state.
            RaiseEvent SendSMSCompleted(Me, New SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same parameters as SendSMS, but document/literal.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendSMS2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendSMS2(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date) As String
        ' Same order as SendSMS, sent document/literal. The Integer and Date are boxed into the
        ' Object array.
        Dim results() As Object = Me.Invoke("SendSMS2", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate})
        ' With no ByRef parameters, index 0 is the only result.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendSMS2Async(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date)
        ' The short overload supplies Nothing as state.
        Me.SendSMS2Async(User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate, Nothing)
    End Sub

    Public Overloads Sub SendSMS2Async(ByVal User As String, ByVal Password As String, ByVal Caption As String, ByVal Sender As String, ByVal Recipient() As String, ByVal SMSText As String, ByVal SmsTyp As Integer, ByVal SendDate As Date, ByVal userState As Object)
        If (Me.SendSMS2OperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.SendSMS2OperationCompleted = AddressOf Me.OnSendSMS2OperationCompleted
        End If
        ' Resolved by the name "SendSMS2", so the asynchronous path also uses the document/literal
        ' form.
        Me.InvokeAsync("SendSMS2", New Object() {User, Password, Caption, Sender, Recipient, SMSText, SmsTyp, SendDate}, Me.SendSMS2OperationCompleted, userState)
    End Sub

    Private Sub OnSendSMS2OperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.SendSMS2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands the outcome to SendSMS2Completed handlers.
            RaiseEvent SendSMS2Completed(Me, New SendSMS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The recipient bytes are sent as Base64 text, and SoapElement rather than XmlElement
    ''' applies because this operation is RPC-encoded. Note the order: SendDate comes before
    ''' SmsTyp here, the reverse of SendSMS.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/SMSCR", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function SMSCR(ByVal serial As String, ByVal password As String, ByVal caption As String, ByVal Msg As String, ByVal Sender As String, <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary")> ByVal bRecipient() As Byte, ByVal SendDate As Date, ByVal SmsTyp As Integer) As String
        ' The array follows this method's own order, so SendDate sits before SmsTyp; reusing
        ' another operation's order would misplace them.
        Dim results() As Object = Me.Invoke("SMSCR", New Object() {serial, password, caption, Msg, Sender, bRecipient, SendDate, SmsTyp})
        ' Example: a 5-byte bRecipient becomes 8 Base64 characters, one of them padding. The reply
        ' is still a single string.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SMSCRAsync(ByVal serial As String, ByVal password As String, ByVal caption As String, ByVal Msg As String, ByVal Sender As String, ByVal bRecipient() As Byte, ByVal SendDate As Date, ByVal SmsTyp As Integer)
        ' Forwards with Nothing as state. The argument order here repeats the SMSCR signature,
        ' with SendDate before SmsTyp.
        Me.SMSCRAsync(serial, password, caption, Msg, Sender, bRecipient, SendDate, SmsTyp, Nothing)
    End Sub

    Public Overloads Sub SMSCRAsync(ByVal serial As String, ByVal password As String, ByVal caption As String, ByVal Msg As String, ByVal Sender As String, ByVal bRecipient() As Byte, ByVal SendDate As Date, ByVal SmsTyp As Integer, ByVal userState As Object)
        If (Me.SMSCROperationCompleted Is Nothing) Then
            ' Bound once to OnSMSCROperationCompleted.
            Me.SMSCROperationCompleted = AddressOf Me.OnSMSCROperationCompleted
        End If
        ' The array keeps SendDate before SmsTyp, matching the SMSCR signature that InvokeAsync
        ' looks up by name.
        Me.InvokeAsync("SMSCR", New Object() {serial, password, caption, Msg, Sender, bRecipient, SendDate, SmsTyp}, Me.SMSCROperationCompleted, userState)
    End Sub

    Private Sub OnSMSCROperationCompleted(ByVal arg As Object)
        ' At completion, checks whether SMSCRCompleted has handlers.
        If (Not (Me.SMSCRCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the SMSCR outcome for its handlers.
            RaiseEvent SMSCRCompleted(Me, New SMSCRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' MsgType and binTyp are passed as numbers without range checks. sendDate is a Date
    ''' serialized as xsd:dateTime.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendBinURL", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendBinURL(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal URL As String, ByVal sendDate As Date) As String
        ' Seven values. MsgType and binTyp are boxed Integers, URL is sent as plain text, and
        ' sendDate is a boxed Date.
        Dim results() As Object = Me.Invoke("SendBinURL", New Object() {User, Password, Recipient, MsgType, binTyp, URL, sendDate})
        ' Returns the reply as received.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendBinURLAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal URL As String, ByVal sendDate As Date)
        ' Forwards with Nothing as state.
        Me.SendBinURLAsync(User, Password, Recipient, MsgType, binTyp, URL, sendDate, Nothing)
    End Sub

    Public Overloads Sub SendBinURLAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal URL As String, ByVal sendDate As Date, ByVal userState As Object)
        If (Me.SendBinURLOperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.SendBinURLOperationCompleted = AddressOf Me.OnSendBinURLOperationCompleted
        End If
        ' Same seven values, in the same order, as the synchronous call.
        Me.InvokeAsync("SendBinURL", New Object() {User, Password, Recipient, MsgType, binTyp, URL, sendDate}, Me.SendBinURLOperationCompleted, userState)
    End Sub

    Private Sub OnSendBinURLOperationCompleted(ByVal arg As Object)
        ' No handler means the reply is dropped.
        If (Not (Me.SendBinURLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises SendBinURLCompleted with the call's outcome.
            RaiseEvent SendBinURLCompleted(Me, New SendBinURLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Data goes out as Base64 text. Example: 3 bytes become 4 characters, and 10 bytes become
    ''' 16 characters with padding. strMsg comes before MsgType in this operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendBinData", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendBinData(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Data() As Byte, ByVal sendDate As Date) As String
        ' Data goes into the array as the byte array itself, and the XmlElement DataType attribute
        ' turns it into Base64 when the message is serialized.
        Dim results() As Object = Me.Invoke("SendBinData", New Object() {User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate})
        ' A SOAP fault never reaches this line, because Invoke throws first.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendBinDataAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data() As Byte, ByVal sendDate As Date)
        ' Short overload with a Nothing userState.
        Me.SendBinDataAsync(User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate, Nothing)
    End Sub

    Public Overloads Sub SendBinDataAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data() As Byte, ByVal sendDate As Date, ByVal userState As Object)
        If (Me.SendBinDataOperationCompleted Is Nothing) Then
            ' One delegate per instance for SendBinData.
            Me.SendBinDataOperationCompleted = AddressOf Me.OnSendBinDataOperationCompleted
        End If
        ' The byte array is encoded when the request is serialized.
        Me.InvokeAsync("SendBinData", New Object() {User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate}, Me.SendBinDataOperationCompleted, userState)
    End Sub

    Private Sub OnSendBinDataOperationCompleted(ByVal arg As Object)
        ' Checked at completion time.
        If (Not (Me.SendBinDataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the SendBinData outcome.
            RaiseEvent SendBinDataCompleted(Me, New SendBinDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendBinData, Data and sendDate are plain strings here, so any encoding of the
    ''' payload and the date format are up to the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendBinData2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendBinData2(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data As String, ByVal sendDate As String) As String
        ' Eight values in the same order as SendBinData, but Data and sendDate are strings here,
        ' so no Base64 conversion takes place.
        Dim results() As Object = Me.Invoke("SendBinData2", New Object() {User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate})
        ' Returns the reply string unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendBinData2Async(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data As String, ByVal sendDate As String)
        ' Forwards with Nothing as state.
        Me.SendBinData2Async(User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate, Nothing)
    End Sub

    Public Overloads Sub SendBinData2Async(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal strMsg As String, ByVal MsgType As Integer, ByVal binTyp As Integer, ByVal Data As String, ByVal sendDate As String, ByVal userState As Object)
        If (Me.SendBinData2OperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.SendBinData2OperationCompleted = AddressOf Me.OnSendBinData2OperationCompleted
        End If
        ' Resolved by the name "SendBinData2", which chooses the string-typed signature.
        Me.InvokeAsync("SendBinData2", New Object() {User, Password, Recipient, strMsg, MsgType, binTyp, Data, sendDate}, Me.SendBinData2OperationCompleted, userState)
    End Sub

    Private Sub OnSendBinData2OperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.SendBinData2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises SendBinData2Completed.
            RaiseEvent SendBinData2Completed(Me, New SendBinData2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Data and sendDate are sent as the strings given, with no encoding or format check here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendUDH", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendUDH(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal sendDate As String) As String
        ' Six strings: credentials, Recipient, Sender, Data and sendDate, in signature order.
        Dim results() As Object = Me.Invoke("SendUDH", New Object() {User, Password, Recipient, Sender, Data, sendDate})
        ' The single return value at index 0.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendUDHAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal sendDate As String)
        ' Short overload with no state.
        Me.SendUDHAsync(User, Password, Recipient, Sender, Data, sendDate, Nothing)
    End Sub

    Public Overloads Sub SendUDHAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal sendDate As String, ByVal userState As Object)
        If (Me.SendUDHOperationCompleted Is Nothing) Then
            ' Created once.
            Me.SendUDHOperationCompleted = AddressOf Me.OnSendUDHOperationCompleted
        End If
        ' Same six values as the synchronous SendUDH.
        Me.InvokeAsync("SendUDH", New Object() {User, Password, Recipient, Sender, Data, sendDate}, Me.SendUDHOperationCompleted, userState)
    End Sub

    Private Sub OnSendUDHOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.SendUDHCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the SendUDH outcome.
            RaiseEvent SendUDHCompleted(Me, New SendUDHCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The parameter Url hides the class's Url property inside this method. Here it is the link
    ''' to push, not the service endpoint.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/WapPush", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function WapPush(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Text As String, ByVal Url As String, ByVal sendDate As String) As String
        ' Inside this method Url means the parameter, so the fifth value is the caller's link
        ' text, not the proxy endpoint that Invoke posts to.
        Dim results() As Object = Me.Invoke("WapPush", New Object() {User, Password, Recipient, Text, Url, sendDate})
        ' Returns the reply as received.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub WapPushAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Text As String, ByVal Url As String, ByVal sendDate As String)
        ' The Url parameter is forwarded unchanged. The endpoint is unaffected.
        Me.WapPushAsync(User, Password, Recipient, Text, Url, sendDate, Nothing)
    End Sub

    Public Overloads Sub WapPushAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Text As String, ByVal Url As String, ByVal sendDate As String, ByVal userState As Object)
        If (Me.WapPushOperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.WapPushOperationCompleted = AddressOf Me.OnWapPushOperationCompleted
        End If
        ' Here too Url is the parameter. The request still goes to the proxy's own endpoint.
        Me.InvokeAsync("WapPush", New Object() {User, Password, Recipient, Text, Url, sendDate}, Me.WapPushOperationCompleted, userState)
    End Sub

    Private Sub OnWapPushOperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.WapPushCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises WapPushCompleted.
            RaiseEvent WapPushCompleted(Me, New WapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Data and SendDate are strings, so any encoding of the MMS content is done by the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/SendMMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SendMMS(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal SendDate As String) As String
        ' Six strings, in signature order.
        Dim results() As Object = Me.Invoke("SendMMS", New Object() {User, Password, Recipient, Sender, Data, SendDate})
        ' Returns the reply unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub SendMMSAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal SendDate As String)
        ' Forwards with Nothing as state.
        Me.SendMMSAsync(User, Password, Recipient, Sender, Data, SendDate, Nothing)
    End Sub

    Public Overloads Sub SendMMSAsync(ByVal User As String, ByVal Password As String, ByVal Recipient As String, ByVal Sender As String, ByVal Data As String, ByVal SendDate As String, ByVal userState As Object)
        If (Me.SendMMSOperationCompleted Is Nothing) Then
            ' Created once per instance.
            Me.SendMMSOperationCompleted = AddressOf Me.OnSendMMSOperationCompleted
        End If
        ' Same six values as the synchronous SendMMS.
        Me.InvokeAsync("SendMMS", New Object() {User, Password, Recipient, Sender, Data, SendDate}, Me.SendMMSOperationCompleted, userState)
    End Sub

    Private Sub OnSendMMSOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.SendMMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the SendMMS outcome.
            RaiseEvent SendMMSCompleted(Me, New SendMMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The balance comes back as a string, and no numeric conversion happens here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/QueryBalance", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function QueryBalance(ByVal User As String, ByVal Password As String) As String
        ' Only the two credentials go out. The reply carries the balance text.
        Dim results() As Object = Me.Invoke("QueryBalance", New Object() {User, Password})
        ' Any parsing of the balance is left to the caller, with whatever number format the
        ' service uses.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub QueryBalanceAsync(ByVal User As String, ByVal Password As String)
        ' Forwards with Nothing as state.
        Me.QueryBalanceAsync(User, Password, Nothing)
    End Sub

    Public Overloads Sub QueryBalanceAsync(ByVal User As String, ByVal Password As String, ByVal userState As Object)
        If (Me.QueryBalanceOperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.QueryBalanceOperationCompleted = AddressOf Me.OnQueryBalanceOperationCompleted
        End If
        ' Resolved by the name "QueryBalance", the document/literal form.
        Me.InvokeAsync("QueryBalance", New Object() {User, Password}, Me.QueryBalanceOperationCompleted, userState)
    End Sub

    Private Sub OnQueryBalanceOperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.QueryBalanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises QueryBalanceCompleted.
            RaiseEvent QueryBalanceCompleted(Me, New QueryBalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC-encoded counterpart of QueryBalance, with the same two credentials.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/QueryBalance2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function QueryBalance2(ByVal User As String, ByVal Password As String) As String
        ' Same two values as QueryBalance, but sent SOAP-encoded because this method carries
        ' SoapRpcMethod.
        Dim results() As Object = Me.Invoke("QueryBalance2", New Object() {User, Password})
        ' The balance text is returned unconverted.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub QueryBalance2Async(ByVal User As String, ByVal Password As String)
        ' Short overload with no state.
        Me.QueryBalance2Async(User, Password, Nothing)
    End Sub

    Public Overloads Sub QueryBalance2Async(ByVal User As String, ByVal Password As String, ByVal userState As Object)
        If (Me.QueryBalance2OperationCompleted Is Nothing) Then
            ' Created once.
            Me.QueryBalance2OperationCompleted = AddressOf Me.OnQueryBalance2OperationCompleted
        End If
        ' Resolved by the name "QueryBalance2", so this call is RPC-encoded as well.
        Me.InvokeAsync("QueryBalance2", New Object() {User, Password}, Me.QueryBalance2OperationCompleted, userState)
    End Sub

    Private Sub OnQueryBalance2OperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.QueryBalance2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the QueryBalance2 outcome.
            RaiseEvent QueryBalance2Completed(Me, New QueryBalance2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC style. strLastDate is passed as a string unchanged, and its format is the service's
    ''' to define.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/RecivedSMS2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function RecivedSMS2(ByVal User As String, ByVal Password As String, ByVal strLastDate As String) As String
        ' Three strings. strLastDate goes out exactly as the caller formatted it.
        Dim results() As Object = Me.Invoke("RecivedSMS2", New Object() {User, Password, strLastDate})
        ' Returns the reply string unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub RecivedSMS2Async(ByVal User As String, ByVal Password As String, ByVal strLastDate As String)
        ' Forwards with Nothing as state.
        Me.RecivedSMS2Async(User, Password, strLastDate, Nothing)
    End Sub

    Public Overloads Sub RecivedSMS2Async(ByVal User As String, ByVal Password As String, ByVal strLastDate As String, ByVal userState As Object)
        If (Me.RecivedSMS2OperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.RecivedSMS2OperationCompleted = AddressOf Me.OnRecivedSMS2OperationCompleted
        End If
        ' RPC-encoded, like the synchronous call, because the name selects the same metadata.
        Me.InvokeAsync("RecivedSMS2", New Object() {User, Password, strLastDate}, Me.RecivedSMS2OperationCompleted, userState)
    End Sub

    Private Sub OnRecivedSMS2OperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.RecivedSMS2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises RecivedSMS2Completed.
            RaiseEvent RecivedSMS2Completed(Me, New RecivedSMS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Document/literal counterpart of RecivedSMS2, with the same parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/RecivedSMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function RecivedSMS(ByVal User As String, ByVal Password As String, ByVal strLastDate As String) As String
        ' The same three values as RecivedSMS2, sent document/literal.
        Dim results() As Object = Me.Invoke("RecivedSMS", New Object() {User, Password, strLastDate})
        ' Index 0 holds the reply.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub RecivedSMSAsync(ByVal User As String, ByVal Password As String, ByVal strLastDate As String)
        ' Short overload with no state.
        Me.RecivedSMSAsync(User, Password, strLastDate, Nothing)
    End Sub

    Public Overloads Sub RecivedSMSAsync(ByVal User As String, ByVal Password As String, ByVal strLastDate As String, ByVal userState As Object)
        If (Me.RecivedSMSOperationCompleted Is Nothing) Then
            ' Created once per instance.
            Me.RecivedSMSOperationCompleted = AddressOf Me.OnRecivedSMSOperationCompleted
        End If
        ' Resolved by the name "RecivedSMS".
        Me.InvokeAsync("RecivedSMS", New Object() {User, Password, strLastDate}, Me.RecivedSMSOperationCompleted, userState)
    End Sub

    Private Sub OnRecivedSMSOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.RecivedSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the RecivedSMS outcome.
            RaiseEvent RecivedSMSCompleted(Me, New RecivedSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' RPC style. SearchDate is a string passed unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/GetRecivedSMS2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function GetRecivedSMS2(ByVal User As String, ByVal Password As String, ByVal SearchDate As String) As String
        ' Three strings. SearchDate is not parsed or checked here.
        Dim results() As Object = Me.Invoke("GetRecivedSMS2", New Object() {User, Password, SearchDate})
        ' Returns the reply as received.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetRecivedSMS2Async(ByVal User As String, ByVal Password As String, ByVal SearchDate As String)
        ' Forwards with Nothing as state.
        Me.GetRecivedSMS2Async(User, Password, SearchDate, Nothing)
    End Sub

    Public Overloads Sub GetRecivedSMS2Async(ByVal User As String, ByVal Password As String, ByVal SearchDate As String, ByVal userState As Object)
        If (Me.GetRecivedSMS2OperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.GetRecivedSMS2OperationCompleted = AddressOf Me.OnGetRecivedSMS2OperationCompleted
        End If
        ' RPC-encoded, like GetRecivedSMS2 itself.
        Me.InvokeAsync("GetRecivedSMS2", New Object() {User, Password, SearchDate}, Me.GetRecivedSMS2OperationCompleted, userState)
    End Sub

    Private Sub OnGetRecivedSMS2OperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.GetRecivedSMS2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetRecivedSMS2Completed.
            RaiseEvent GetRecivedSMS2Completed(Me, New GetRecivedSMS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Document/literal counterpart of GetRecivedSMS2.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/GetRecivedSMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRecivedSMS(ByVal User As String, ByVal Password As String, ByVal SearchDate As String) As String
        ' The same three values as GetRecivedSMS2, sent document/literal.
        Dim results() As Object = Me.Invoke("GetRecivedSMS", New Object() {User, Password, SearchDate})
        ' Index 0 holds the reply.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetRecivedSMSAsync(ByVal User As String, ByVal Password As String, ByVal SearchDate As String)
        ' Short overload with no state.
        Me.GetRecivedSMSAsync(User, Password, SearchDate, Nothing)
    End Sub

    Public Overloads Sub GetRecivedSMSAsync(ByVal User As String, ByVal Password As String, ByVal SearchDate As String, ByVal userState As Object)
        If (Me.GetRecivedSMSOperationCompleted Is Nothing) Then
            ' Created once.
            Me.GetRecivedSMSOperationCompleted = AddressOf Me.OnGetRecivedSMSOperationCompleted
        End If
        ' Resolved by the name "GetRecivedSMS".
        Me.InvokeAsync("GetRecivedSMS", New Object() {User, Password, SearchDate}, Me.GetRecivedSMSOperationCompleted, userState)
    End Sub

    Private Sub OnGetRecivedSMSOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.GetRecivedSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the GetRecivedSMS outcome.
            RaiseEvent GetRecivedSMSCompleted(Me, New GetRecivedSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes only credentials. Which messages count as new is decided by the service, not by
    ''' any state kept in this class.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://cetix.de/SendSMS/GetNewRecivedSMS2", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS")>  _
    Public Function GetNewRecivedSMS2(ByVal User As String, ByVal Password As String) As String
        ' Only credentials are sent, so two calls in a row with the same values send identical
        ' requests.
        Dim results() As Object = Me.Invoke("GetNewRecivedSMS2", New Object() {User, Password})
        ' Returns the reply unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetNewRecivedSMS2Async(ByVal User As String, ByVal Password As String)
        ' Forwards with Nothing as state.
        Me.GetNewRecivedSMS2Async(User, Password, Nothing)
    End Sub

    Public Overloads Sub GetNewRecivedSMS2Async(ByVal User As String, ByVal Password As String, ByVal userState As Object)
        If (Me.GetNewRecivedSMS2OperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.GetNewRecivedSMS2OperationCompleted = AddressOf Me.OnGetNewRecivedSMS2OperationCompleted
        End If
        ' RPC-encoded, like the synchronous call.
        Me.InvokeAsync("GetNewRecivedSMS2", New Object() {User, Password}, Me.GetNewRecivedSMS2OperationCompleted, userState)
    End Sub

    Private Sub OnGetNewRecivedSMS2OperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.GetNewRecivedSMS2CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetNewRecivedSMS2Completed.
            RaiseEvent GetNewRecivedSMS2Completed(Me, New GetNewRecivedSMS2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Document/literal counterpart of GetNewRecivedSMS2.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/GetNewRecivedSMS", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetNewRecivedSMS(ByVal User As String, ByVal Password As String) As String
        ' The same two credentials as GetNewRecivedSMS2, sent document/literal.
        Dim results() As Object = Me.Invoke("GetNewRecivedSMS", New Object() {User, Password})
        ' Index 0 holds the reply.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetNewRecivedSMSAsync(ByVal User As String, ByVal Password As String)
        ' Short overload with no state.
        Me.GetNewRecivedSMSAsync(User, Password, Nothing)
    End Sub

    Public Overloads Sub GetNewRecivedSMSAsync(ByVal User As String, ByVal Password As String, ByVal userState As Object)
        If (Me.GetNewRecivedSMSOperationCompleted Is Nothing) Then
            ' Created once.
            Me.GetNewRecivedSMSOperationCompleted = AddressOf Me.OnGetNewRecivedSMSOperationCompleted
        End If
        ' Resolved by the name "GetNewRecivedSMS".
        Me.InvokeAsync("GetNewRecivedSMS", New Object() {User, Password}, Me.GetNewRecivedSMSOperationCompleted, userState)
    End Sub

    Private Sub OnGetNewRecivedSMSOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.GetNewRecivedSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the GetNewRecivedSMS outcome.
            RaiseEvent GetNewRecivedSMSCompleted(Me, New GetNewRecivedSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' StartDate and EndDate are strings sent unchanged. No check is made that StartDate
    ''' precedes EndDate.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/GetJobs", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobs(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String) As String
        ' Four strings. StartDate and EndDate are sent in the caller's format.
        Dim results() As Object = Me.Invoke("GetJobs", New Object() {User, Password, StartDate, EndDate})
        ' Returns the reply as received.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetJobsAsync(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String)
        ' Forwards with Nothing as state.
        Me.GetJobsAsync(User, Password, StartDate, EndDate, Nothing)
    End Sub

    Public Overloads Sub GetJobsAsync(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal userState As Object)
        If (Me.GetJobsOperationCompleted Is Nothing) Then
            ' Created on first use.
            Me.GetJobsOperationCompleted = AddressOf Me.OnGetJobsOperationCompleted
        End If
        ' Same four values as the synchronous GetJobs.
        Me.InvokeAsync("GetJobs", New Object() {User, Password, StartDate, EndDate}, Me.GetJobsOperationCompleted, userState)
    End Sub

    Private Sub OnGetJobsOperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.GetJobsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetJobsCompleted.
            RaiseEvent GetJobsCompleted(Me, New GetJobsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' JobId is a String here, while StornoOpenJob takes an Integer. Values that pass here may
    ''' not convert for cancelling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/GetJobs1", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetJobs1(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String) As String
        ' Six strings. Trennzeichen and JobId are placed after the date range, matching the
        ' signature.
        Dim results() As Object = Me.Invoke("GetJobs1", New Object() {User, Password, StartDate, EndDate, Trennzeichen, JobId})
        ' Returns the reply unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetJobs1Async(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String)
        ' Short overload with no state.
        Me.GetJobs1Async(User, Password, StartDate, EndDate, Trennzeichen, JobId, Nothing)
    End Sub

    Public Overloads Sub GetJobs1Async(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String, ByVal userState As Object)
        If (Me.GetJobs1OperationCompleted Is Nothing) Then
            ' Created once.
            Me.GetJobs1OperationCompleted = AddressOf Me.OnGetJobs1OperationCompleted
        End If
        ' Resolved by the name "GetJobs1".
        Me.InvokeAsync("GetJobs1", New Object() {User, Password, StartDate, EndDate, Trennzeichen, JobId}, Me.GetJobs1OperationCompleted, userState)
    End Sub

    Private Sub OnGetJobs1OperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.GetJobs1CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the GetJobs1 outcome.
            RaiseEvent GetJobs1Completed(Me, New GetJobs1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same parameters and order as GetJobs1. Only the operation name and SOAP action differ.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/GetGetJobsWithStatusResult", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetGetJobsWithStatusResult(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String) As String
        ' Same six values, in the same order, as GetJobs1. The operation name passed here picks
        ' the other SOAP action.
        Dim results() As Object = Me.Invoke("GetGetJobsWithStatusResult", New Object() {User, Password, StartDate, EndDate, Trennzeichen, JobId})
        ' Index 0 holds the reply.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub GetGetJobsWithStatusResultAsync(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String)
        ' Forwards with Nothing as state.
        Me.GetGetJobsWithStatusResultAsync(User, Password, StartDate, EndDate, Trennzeichen, JobId, Nothing)
    End Sub

    Public Overloads Sub GetGetJobsWithStatusResultAsync(ByVal User As String, ByVal Password As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Trennzeichen As String, ByVal JobId As String, ByVal userState As Object)
        If (Me.GetGetJobsWithStatusResultOperationCompleted Is Nothing) Then
            ' Created on first use. It is separate from the GetJobs1 callback.
            Me.GetGetJobsWithStatusResultOperationCompleted = AddressOf Me.OnGetGetJobsWithStatusResultOperationCompleted
        End If
        ' Must name "GetGetJobsWithStatusResult". With "GetJobs1" the request would go to the
        ' other operation, whose signature is the same.
        Me.InvokeAsync("GetGetJobsWithStatusResult", New Object() {User, Password, StartDate, EndDate, Trennzeichen, JobId}, Me.GetGetJobsWithStatusResultOperationCompleted, userState)
    End Sub

    Private Sub OnGetGetJobsWithStatusResultOperationCompleted(ByVal arg As Object)
        ' Checked when the reply arrives.
        If (Not (Me.GetGetJobsWithStatusResultCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises GetGetJobsWithStatusResultCompleted.
            RaiseEvent GetGetJobsWithStatusResultCompleted(Me, New GetGetJobsWithStatusResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' JobId is serialized as a 32-bit integer, so it must fit the Int32 range.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cetix.de/SendSMS/StornoOpenJob", RequestNamespace:="http://cetix.de/SendSMS", ResponseNamespace:="http://cetix.de/SendSMS", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function StornoOpenJob(ByVal User As String, ByVal Password As String, ByVal JobId As Integer) As String
        ' JobId is boxed as an Integer and written as a number, not as text.
        Dim results() As Object = Me.Invoke("StornoOpenJob", New Object() {User, Password, JobId})
        ' Returns the reply string unchanged.
        Return CType(results(0),String)
    End Function

    Public Overloads Sub StornoOpenJobAsync(ByVal User As String, ByVal Password As String, ByVal JobId As Integer)
        ' Short overload with no state.
        Me.StornoOpenJobAsync(User, Password, JobId, Nothing)
    End Sub

    Public Overloads Sub StornoOpenJobAsync(ByVal User As String, ByVal Password As String, ByVal JobId As Integer, ByVal userState As Object)
        If (Me.StornoOpenJobOperationCompleted Is Nothing) Then
            ' Created once.
            Me.StornoOpenJobOperationCompleted = AddressOf Me.OnStornoOpenJobOperationCompleted
        End If
        ' Same three values as the synchronous StornoOpenJob.
        Me.InvokeAsync("StornoOpenJob", New Object() {User, Password, JobId}, Me.StornoOpenJobOperationCompleted, userState)
    End Sub

    Private Sub OnStornoOpenJobOperationCompleted(ByVal arg As Object)
        ' Checked at completion.
        If (Not (Me.StornoOpenJobCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Delivers the StornoOpenJob outcome.
            RaiseEvent StornoOpenJobCompleted(Me, New StornoOpenJobCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Shadows makes the base class's CancelAsync callable from outside. It cancels the pending
    ''' call started with this same userState, and that call's Completed event then reports
    ''' Cancelled as True.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Affects only calls started through the Async methods. A synchronous call already running
        ' is not cancelled by this.
        MyBase.CancelAsync(userState)
    End Sub

    ''' <summary>
    ''' Decides whether an endpoint counts as local for the credential logic in the constructor and
    ''' in the Url setter, its only callers.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing and an empty endpoint count as not local, so they never trigger the credential
        ' reset.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            ' The early return keeps an unset Url away from the Uri constructor below.
            Return false
        End If
        ' The Uri constructor throws UriFormatException for a relative or malformed string.
        ' That exception passes out of the constructor or the Url setter, whichever asked.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both must hold: a port of 1024 or above, and a host equal to "localhost" in any
        ' letter case.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' Example: host localhost on port 1024 passes, and so does the same host written as
            ' LOCALHOST on port 8080. Host localhost on port 1023 fails.
            Return true
        End If
        ' Anything else is not local, including an address given as a numeric loopback IP, because
        ' only the host name is compared.
        Return false
    End Function
End Class

''' <summary>
''' Handler signature for SendSimpleSMS2Completed. sender is the Send proxy that started the call,
''' since the raise passes Me.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSimpleSMS2CompletedEventHandler(ByVal sender As Object, ByVal e As SendSimpleSMS2CompletedEventArgs)

''' <summary>
''' Wraps one SendSimpleSMS2Async outcome. Error, Cancelled and UserState come from
''' AsyncCompletedEventArgs, and this class only adds typed access to the reply.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSimpleSMS2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The whole results array from InvokeCompletedEventArgs. Only index 0, the return value, is
    ''' ever read.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Friend, so only code in this assembly can create these objects. In the code shown, only
    ''' Send's completion handler does.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base keeps the error, the cancel flag and the state that RaiseExceptionIfNecessary
        ' checks later.
        MyBase.New(exception, cancelled, userState)
        ' Keeps a reference to the given array, not a copy.
        Me.results = results
    End Sub

    ''' <summary>
    ''' Read-only. Every read repeats the check below, so reading it twice gives the same outcome.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' Throws a TargetInvocationException wrapping Error if the call failed, or an
            ' InvalidOperationException if it was cancelled. Handlers should test e.Error and
            ' e.Cancelled before reading Result.
            Me.RaiseExceptionIfNecessary
            ' Reached only after a successful call, so the array is present. The element is the
            ' reply string or Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendSimpleSMS3Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSimpleSMS3CompletedEventHandler(ByVal sender As Object, ByVal e As SendSimpleSMS3CompletedEventArgs)

''' <summary>
''' Outcome of one SendSimpleSMS3Async call. It has the same shape as the other args classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSimpleSMS3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The results array for SendSimpleSMS3. Only its first element is used.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Created only by OnSendSimpleSMS3OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards against reading a reply that does not exist after an error or a cancel.
            Me.RaiseExceptionIfNecessary
            ' The SendSimpleSMS3 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendSimpleSMS4Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSimpleSMS4CompletedEventHandler(ByVal sender As Object, ByVal e As SendSimpleSMS4CompletedEventArgs)

''' <summary>
''' Outcome of one SendSimpleSMS4Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSimpleSMS4CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendSimpleSMS4OperationCompleted from the base completion data.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws here, rather than returning Nothing, when the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' The SendSimpleSMS4 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendSimpleSMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSimpleSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendSimpleSMSCompletedEventArgs)

''' <summary>
''' Outcome of one RPC-encoded SendSimpleSMS call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSimpleSMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created only by OnSendSimpleSMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' A failed call surfaces here as a TargetInvocationException, with the original fault
            ' in InnerException.
            Me.RaiseExceptionIfNecessary
            ' The SendSimpleSMS reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendTextCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendTextCompletedEventHandler(ByVal sender As Object, ByVal e As SendTextCompletedEventArgs)

''' <summary>
''' Outcome of one SendTextAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendTextCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendTextOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' A call cancelled through CancelAsync throws here instead of yielding a value.
            Me.RaiseExceptionIfNecessary
            ' The SendText reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendText2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendText2CompletedEventHandler(ByVal sender As Object, ByVal e As SendText2CompletedEventArgs)

''' <summary>
''' Outcome of one SendText2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendText2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendText2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Same guard as in every Result getter in this file.
            Me.RaiseExceptionIfNecessary
            ' The SendText2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendSMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSCompletedEventArgs)

''' <summary>
''' Outcome of one SendSMSAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendSMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled SendSMS call.
            Me.RaiseExceptionIfNecessary
            ' The single reply text for the whole recipient array.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendSMS2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendSMS2CompletedEventHandler(ByVal sender As Object, ByVal e As SendSMS2CompletedEventArgs)

''' <summary>
''' Outcome of one SendSMS2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendSMS2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendSMS2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Checks the error and the cancel flag before any index is read.
            Me.RaiseExceptionIfNecessary
            ' The SendSMS2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SMSCRCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SMSCRCompletedEventHandler(ByVal sender As Object, ByVal e As SMSCRCompletedEventArgs)

''' <summary>
''' Outcome of one SMSCRAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SMSCRCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSMSCROperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled SMSCR call.
            Me.RaiseExceptionIfNecessary
            ' The SMSCR reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendBinURLCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendBinURLCompletedEventHandler(ByVal sender As Object, ByVal e As SendBinURLCompletedEventArgs)

''' <summary>
''' Outcome of one SendBinURLAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendBinURLCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendBinURLOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The SendBinURL reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendBinDataCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendBinDataCompletedEventHandler(ByVal sender As Object, ByVal e As SendBinDataCompletedEventArgs)

''' <summary>
''' Outcome of one SendBinDataAsync call. The reply is a string even though the request carried
''' bytes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendBinDataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendBinDataOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled SendBinData call.
            Me.RaiseExceptionIfNecessary
            ' The SendBinData reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendBinData2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendBinData2CompletedEventHandler(ByVal sender As Object, ByVal e As SendBinData2CompletedEventArgs)

''' <summary>
''' Outcome of one SendBinData2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendBinData2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendBinData2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The SendBinData2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendUDHCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendUDHCompletedEventHandler(ByVal sender As Object, ByVal e As SendUDHCompletedEventArgs)

''' <summary>
''' Outcome of one SendUDHAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendUDHCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendUDHOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled SendUDH call.
            Me.RaiseExceptionIfNecessary
            ' The SendUDH reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for WapPushCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub WapPushCompletedEventHandler(ByVal sender As Object, ByVal e As WapPushCompletedEventArgs)

''' <summary>
''' Outcome of one WapPushAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class WapPushCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnWapPushOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The WapPush reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for SendMMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub SendMMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendMMSCompletedEventArgs)

''' <summary>
''' Outcome of one SendMMSAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendMMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnSendMMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled SendMMS call.
            Me.RaiseExceptionIfNecessary
            ' The SendMMS reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for QueryBalanceCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub QueryBalanceCompletedEventHandler(ByVal sender As Object, ByVal e As QueryBalanceCompletedEventArgs)

''' <summary>
''' Outcome of one QueryBalanceAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryBalanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnQueryBalanceOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The balance as text, not converted to a number.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for QueryBalance2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub QueryBalance2CompletedEventHandler(ByVal sender As Object, ByVal e As QueryBalance2CompletedEventArgs)

''' <summary>
''' Outcome of one QueryBalance2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class QueryBalance2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnQueryBalance2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled QueryBalance2 call.
            Me.RaiseExceptionIfNecessary
            ' The balance as text from the RPC-encoded reply.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for RecivedSMS2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub RecivedSMS2CompletedEventHandler(ByVal sender As Object, ByVal e As RecivedSMS2CompletedEventArgs)

''' <summary>
''' Outcome of one RecivedSMS2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RecivedSMS2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnRecivedSMS2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The RecivedSMS2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for RecivedSMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub RecivedSMSCompletedEventHandler(ByVal sender As Object, ByVal e As RecivedSMSCompletedEventArgs)

''' <summary>
''' Outcome of one RecivedSMSAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RecivedSMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnRecivedSMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled RecivedSMS call.
            Me.RaiseExceptionIfNecessary
            ' The RecivedSMS reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetRecivedSMS2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetRecivedSMS2CompletedEventHandler(ByVal sender As Object, ByVal e As GetRecivedSMS2CompletedEventArgs)

''' <summary>
''' Outcome of one GetRecivedSMS2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRecivedSMS2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetRecivedSMS2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The GetRecivedSMS2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetRecivedSMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetRecivedSMSCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecivedSMSCompletedEventArgs)

''' <summary>
''' Outcome of one GetRecivedSMSAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRecivedSMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetRecivedSMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled GetRecivedSMS call.
            Me.RaiseExceptionIfNecessary
            ' The GetRecivedSMS reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetNewRecivedSMS2Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetNewRecivedSMS2CompletedEventHandler(ByVal sender As Object, ByVal e As GetNewRecivedSMS2CompletedEventArgs)

''' <summary>
''' Outcome of one GetNewRecivedSMS2Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNewRecivedSMS2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetNewRecivedSMS2OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The GetNewRecivedSMS2 reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetNewRecivedSMSCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetNewRecivedSMSCompletedEventHandler(ByVal sender As Object, ByVal e As GetNewRecivedSMSCompletedEventArgs)

''' <summary>
''' Outcome of one GetNewRecivedSMSAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetNewRecivedSMSCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetNewRecivedSMSOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled GetNewRecivedSMS call.
            Me.RaiseExceptionIfNecessary
            ' The GetNewRecivedSMS reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetJobsCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetJobsCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobsCompletedEventArgs)

''' <summary>
''' Outcome of one GetJobsAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetJobsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetJobsOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The GetJobs reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetJobs1Completed.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetJobs1CompletedEventHandler(ByVal sender As Object, ByVal e As GetJobs1CompletedEventArgs)

''' <summary>
''' Outcome of one GetJobs1Async call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetJobs1CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetJobs1OperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws for a failed or cancelled GetJobs1 call.
            Me.RaiseExceptionIfNecessary
            ' The GetJobs1 reply text. Any splitting of it is left to the caller.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetGetJobsWithStatusResultCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub GetGetJobsWithStatusResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetGetJobsWithStatusResultCompletedEventArgs)

''' <summary>
''' Outcome of one GetGetJobsWithStatusResultAsync call. It is a distinct type from GetJobs1's, so
''' the two handlers cannot be swapped.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetGetJobsWithStatusResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnGetGetJobsWithStatusResultOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Guards the read below.
            Me.RaiseExceptionIfNecessary
            ' The GetGetJobsWithStatusResult reply text.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for StornoOpenJobCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434")>  _
Public Delegate Sub StornoOpenJobCompletedEventHandler(ByVal sender As Object, ByVal e As StornoOpenJobCompletedEventArgs)

''' <summary>
''' Outcome of one StornoOpenJobAsync call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1434"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class StornoOpenJobCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Created by OnStornoOpenJobOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Throws when the call failed, or when it was cancelled through CancelAsync.
            Me.RaiseExceptionIfNecessary
            ' The StornoOpenJob reply text, returned as the service sent it.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
