Option Strict On
Option Explicit On


Namespace DaldefenEFat
    
    ''' <summary>
    ''' Typed WCF client for the IntegrationServiceSoap contract. Each operation appears four times:
    ''' a message-contract form that implements the interface, a wrapper taking plain arguments, and
    ''' an async version of each. The generator attribute marks this file as tool-written, so
    ''' refreshing the service reference rewrites it and drops local edits. DebuggerStepThrough
    ''' makes the debugger step over every member here; to stop inside one, set a breakpoint in it.
    ''' After a communication failure the channel is faulted. Close, and Dispose which calls it,
    ''' then throws, so such an instance is aborted and replaced rather than reused.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class IntegrationServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of SyvaTo.DaldefenEFat.IntegrationServiceSoap)
        Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap
        
        ''' <summary>
        ''' Reads this contract's client endpoint from the application configuration. It fails if
        ''' the configuration has no endpoint for the contract or more than one; in that case use
        ''' the named overload.
        ''' </summary>
        Public Sub New()
            ' The base constructor looks up the endpoint while this object is being built, so a
            ' missing or ambiguous client entry throws from New itself, before any operation is
            ' attempted.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The name picks one client endpoint element when the configuration defines several for
        ''' this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' A name that matches no client endpoint for this contract throws during construction
            ' rather than on the first call, so a misspelt name shows up as soon as the client is
            ' created.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Binding and behaviours still come from the named configuration entry, and only the
        ''' address is replaced. The string must be a valid absolute URI or construction fails.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Both arguments are strings, so passing them in the wrong order still compiles. The
            ' URI is then looked up as an endpoint name, and construction fails at run time.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but an EndpointAddress can also carry identity and address
        ''' headers that a plain URI cannot.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' The named entry is looked up exactly as in the single-argument constructor, so an
            ' unknown name throws here even when the EndpointAddress itself is well formed.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code, so nothing is read from the configuration file.
        ''' Binding settings such as timeouts and message size limits are whatever the passed
        ''' binding holds.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' No configuration entry is consulted, so endpoint behaviours declared in the
            ' configuration file are not applied. Settings such as ClientCredentials have to be
            ' placed on this instance before the first call opens the channel; after that they are
            ' read-only.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Hidden from IntelliSense by the Advanced browsable state. Use this form when the caller
        ''' needs the whole response message rather than only the result member.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNLogin(ByVal request As SyvaTo.DaldefenEFat.DGNLoginRequest) As SyvaTo.DaldefenEFat.DGNLoginResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLogin
            ' Channel is created on first use and reused by later calls on this instance. The
            ' request message is sent exactly as the caller built it.
            Return MyBase.Channel.DGNLogin(request)
        End Function
        
        ''' <summary>
        ''' The only operation with no SessionID_ argument; every other operation on this client
        ''' carries one. The credentials go into the body as given, with no trimming, empty check or
        ''' Nothing check here.
        ''' </summary>
        Public Function DGNLogin(ByVal Username_ As String, ByVal Password_ As String) As SyvaTo.DaldefenEFat.DGNLoginResponseType
            ' A new request and body are built on every call, so nothing from an earlier call is
            ' carried into this one. Consecutive calls on one instance do not share request state.
            Dim inValue As SyvaTo.DaldefenEFat.DGNLoginRequest = New SyvaTo.DaldefenEFat.DGNLoginRequest()
            ' The body has to be in place before the assignments below, which all write through
            ' inValue.Body. The later wrappers keep the same create-then-fill order.
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLoginRequestBody()
            ' Both credentials are ordinary body fields, not a security header. How they are
            ' protected in transit therefore depends on the security mode of the binding this
            ' client was built with.
            inValue.Body.Username_ = Username_
            ' Neither credential stays on the client after this method returns: inValue is a
            ' local, and the class declares no fields that could hold it.
            inValue.Body.Password_ = Password_
            ' Calling through the interface reaches the message-contract implementation whatever
            ' its public name. The wrapper adds no retry and no error translation, so a SOAP fault
            ' surfaces as a FaultException and a transport failure as a communication exception.
            Dim retVal As SyvaTo.DaldefenEFat.DGNLoginResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLogin(inValue)
            ' Only the result member of the body is returned; the rest of the response message is
            ' discarded. Callers who need it use the message-contract form instead.
            Return retVal.Body.DGNLoginResult
        End Function
        
        ''' <summary>
        ''' Returns the channel's task without awaiting it. A failed exchange surfaces when the
        ''' caller awaits the task or reads its result, not on this line.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNLoginAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLoginRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoginResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLoginAsync
            ' This member and the other async members take no CancellationToken. A pending call
            ' ends only when the reply arrives, the binding's timeout passes or the client is
            ' aborted.
            Return MyBase.Channel.DGNLoginAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous wrapper, this task yields the whole response message, not
        ''' DGNLoginResponseType. Callers read Body.DGNLoginResult themselves. The same difference
        ''' holds for every async wrapper in this class.
        ''' </summary>
        Public Function DGNLoginAsync(ByVal Username_ As String, ByVal Password_ As String) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoginResponse)
            ' The message is built exactly as in the synchronous DGNLogin wrapper, so both forms
            ' send identical bodies for the same credentials and differ only in what they return.
            Dim inValue As SyvaTo.DaldefenEFat.DGNLoginRequest = New SyvaTo.DaldefenEFat.DGNLoginRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLoginRequestBody()
            inValue.Body.Username_ = Username_
            inValue.Body.Password_ = Password_
            ' The request is fully built before the call starts. Only the sending and the response
            ' handling happen asynchronously.
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLoginAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Unlike the other operations, the message-contract form of DGNLogout is published under
        ''' this prefixed name. It still implements the interface member DGNLogout, so calls made
        ''' through the interface reach it unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DaldefenEFat_IntegrationServiceSoap_DGNLogout(ByVal request As SyvaTo.DaldefenEFat.DGNLogoutRequest) As SyvaTo.DaldefenEFat.DGNLogoutResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLogout
            ' Calls the channel's DGNLogout, which is the interface member. The prefix exists only
            ' on this class's public name, so the operation sent to the service is the one the
            ' interface declares.
            Return MyBase.Channel.DGNLogout(request)
        End Function
        
        ''' <summary>
        ''' Takes only the session string. Nothing here checks that it is non-empty or was ever
        ''' issued, so a stale or Nothing value is sent as is.
        ''' </summary>
        Public Function DGNLogout(ByVal SessionID_ As String) As SyvaTo.DaldefenEFat.DGNLogoutResponseType
            ' No session state lives on this client. The SessionID_ argument is the only one sent,
            ' and logging out changes nothing that later calls on this instance put in their
            ' bodies.
            Dim inValue As SyvaTo.DaldefenEFat.DGNLogoutRequest = New SyvaTo.DaldefenEFat.DGNLogoutRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLogoutRequestBody()
            inValue.Body.SessionID_ = SessionID_
            ' The cast is required here: Me has no public DGNLogout overload that takes the
            ' request message, only the prefixed name. A direct call with inValue would not
            ' resolve.
            Dim retVal As SyvaTo.DaldefenEFat.DGNLogoutResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLogout(inValue)
            ' The result is returned without inspection. Whatever status it carries is for the
            ' caller to read, and this line raises no exception because of it.
            Return retVal.Body.DGNLogoutResult
        End Function
        
        ''' <summary>
        ''' Prefixed for the same reason as the synchronous form; it implements the interface member
        ''' DGNLogoutAsync.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DaldefenEFat_IntegrationServiceSoap_DGNLogoutAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLogoutRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLogoutResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLogoutAsync
            ' The channel's own task is returned with no continuation attached, so its completed,
            ' faulted or cancelled state is exactly what the channel produced.
            Return MyBase.Channel.DGNLogoutAsync(request)
        End Function
        
        ''' <summary>
        ''' Resolves to the interface's DGNLogoutAsync, which this class implements through the
        ''' prefixed member above.
        ''' </summary>
        Public Function DGNLogoutAsync(ByVal SessionID_ As String) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLogoutResponse)
            ' Built like the synchronous logout, so both forms send the same body for the same
            ' SessionID_.
            Dim inValue As SyvaTo.DaldefenEFat.DGNLogoutRequest = New SyvaTo.DaldefenEFat.DGNLogoutRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLogoutRequestBody()
            inValue.Body.SessionID_ = SessionID_
            ' Under Option Strict, Me.DGNLogoutAsync(inValue) could bind only to the public String
            ' overload and would not compile, because a request message has no conversion to
            ' String. The interface cast reaches the prefixed member instead.
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLogoutAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message-contract form of DGNSendGibInvoice. The caller builds the request and its Body,
        ''' SessionID_ included, and receives the whole response message; nothing is defaulted or
        ''' checked before the channel call.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendGibInvoice
            ' A synchronous call blocks the calling thread until the reply arrives. If the
            ' binding's send timeout passes first, a TimeoutException is thrown instead.
            Return MyBase.Channel.DGNSendGibInvoice(request)
        End Function
        
        ''' <summary>
        ''' Neither argument is checked before sending; a Nothing Req_ is placed in the body
        ''' unchanged. Rejection of an incomplete request can come only from the service side of the
        ''' call.
        ''' </summary>
        Public Function DGNSendGibInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseType
            ' The fields are assigned SessionID_ first and then Req_, but the order of these
            ' assignments has no effect on the message. Element order on the wire comes from the
            ' serializer and the body type's own declarations.
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            ' A communication failure throws here and leaves this client faulted for any later
            ' call.
            Dim retVal As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendGibInvoice(inValue)
            Return retVal.Body.DGNSendGibInvoiceResult
        End Function
        
        ''' <summary>
        ''' Like the other message forms, this one is hidden from IntelliSense. Together with the
        ''' wrapper below it offers two ways to start the same asynchronous send, differing only in
        ''' who builds the request message.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendGibInvoiceAsync
            ' When this task is read through .Result or Wait instead of Await, a failure arrives
            ' wrapped in an AggregateException. Await rethrows the inner FaultException or
            ' communication exception directly.
            Return MyBase.Channel.DGNSendGibInvoiceAsync(request)
        End Function
        
        ''' <summary>
        ''' Req_ is attached to the body before the task starts. Its contents are serialized when
        ''' the channel sends the message.
        ''' </summary>
        Public Function DGNSendGibInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse)
            ' The body is identical to the one the synchronous DGNSendGibInvoice builds. Switching
            ' a caller between the two forms changes how the response is obtained, not what is
            ' sent.
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendGibInvoiceAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form for the status query. The caller fills UUID_ and ID_ on the body directly,
        ''' and this member passes them on with no checks of its own.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibInvoiceStatus(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibInvoiceStatus
            Return MyBase.Channel.DGNGetGibInvoiceStatus(request)
        End Function
        
        ''' <summary>
        ''' Sends both UUID_ and ID_ in the body, even when one of them is Nothing. Which of the two
        ''' the service matches on is not decided in this client.
        ''' </summary>
        Public Function DGNGetGibInvoiceStatus(ByVal SessionID_ As String, ByVal UUID_ As String, ByVal ID_ As String) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponseType
            ' Example: SessionID_ "s1", UUID_ "u1" and ID_ Nothing give a body with SessionID_
            ' "s1", UUID_ "u1" and ID_ Nothing. Neither identifier is filled in from the other.
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            inValue.Body.ID_ = ID_
            ' The cast cannot fail at run time, because this class implements
            ' IntegrationServiceSoap. It routes the call through the interface mapping to the
            ' message-contract member.
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibInvoiceStatus(inValue)
            Return retVal.Body.DGNGetGibInvoiceStatusResult
        End Function
        
        ''' <summary>
        ''' The async message form returns before any reply exists. The task completes once the
        ''' channel has the response or a failure.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibInvoiceStatusAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibInvoiceStatusAsync
            Return MyBase.Channel.DGNGetGibInvoiceStatusAsync(request)
        End Function
        
        ''' <summary>
        ''' Same two identifiers as the synchronous form, forwarded without checks.
        ''' </summary>
        Public Function DGNGetGibInvoiceStatusAsync(ByVal SessionID_ As String, ByVal UUID_ As String, ByVal ID_ As String) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            inValue.Body.ID_ = ID_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibInvoiceStatusAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Like the other message forms, this one calls the channel directly and does not pass
        ''' through the wrapper below. Changes made to the wrapper therefore do not affect callers
        ''' of this form.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibInvoice
            Return MyBase.Channel.DGNGetGibInvoice(request)
        End Function
        
        ''' <summary>
        ''' Loads invoices through a request object rather than identifier strings. Compare
        ''' DGNGetGibInvoiceStatus, which takes UUID_ and ID_ directly.
        ''' </summary>
        Public Function DGNGetGibInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponseType
            ' The wrapper adds only SessionID_ beside Req_ and changes nothing inside Req_.
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibInvoice(inValue)
            ' The result is returned straight from the response body, with no post-processing or
            ' conversion in this class.
            Return retVal.Body.DGNGetGibInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibInvoiceAsync
            Return MyBase.Channel.DGNGetGibInvoiceAsync(request)
        End Function
        
        ''' <summary>
        ''' Several of these calls can be started before any of them completes. Each builds its own
        ''' request, and they share only this client's channel.
        ''' </summary>
        Public Function DGNGetGibInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibInvoiceAsync(inValue)
        End Function
        
        ''' <summary>
        ''' This form suits a caller that must resend the same request, for example after replacing
        ''' a faulted client. The caller keeps the request message and can pass it to a new instance
        ''' unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNMarkGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNMarkGibInvoice
            Return MyBase.Channel.DGNMarkGibInvoice(request)
        End Function
        
        ''' <summary>
        ''' Marking goes through its own request type. The e-archive invoices use the separate
        ''' DGNMarkEArchiveInvoice operation, and the two request types are not interchangeable.
        ''' </summary>
        Public Function DGNMarkGibInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponseType
            ' To send a SOAP header along with this call, wrap it in an OperationContextScope over
            ' InnerChannel. The wrapper itself puts nothing outside the body.
            Dim inValue As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNMarkGibInvoice(inValue)
            Return retVal.Body.DGNMarkGibInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNMarkGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNMarkGibInvoiceAsync
            Return MyBase.Channel.DGNMarkGibInvoiceAsync(request)
        End Function
        
        ''' <summary>
        ''' After this task faults, the client's State can be checked for CommunicationState.Faulted
        ''' to decide whether the instance must be replaced before its next call.
        ''' </summary>
        Public Function DGNMarkGibInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest = New SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNMarkGibInvoiceAsync(inValue)
        End Function
        
        ''' <summary>
        ''' To see the exact XML exchanged by this or any other operation, attach a message
        ''' inspector through Endpoint.EndpointBehaviors before the first call. Nothing in this
        ''' class logs messages.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendGibInvoiceResponseWithServerSign(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendGibInvoiceResponseWithServerSign
            Return MyBase.Channel.DGNSendGibInvoiceResponseWithServerSign(request)
        End Function
        
        ''' <summary>
        ''' The request type is specific to this operation, separate from the type used by
        ''' DGNSendGibInvoice.
        ''' </summary>
        Public Function DGNSendGibInvoiceResponseWithServerSign(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestType) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendGibInvoiceResponseWithServerSign(inValue)
            Return retVal.Body.DGNSendGibInvoiceResponseWithServerSignResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendGibInvoiceResponseWithServerSignAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendGibInvoiceResponseWithServerSignAsync
            Return MyBase.Channel.DGNSendGibInvoiceResponseWithServerSignAsync(request)
        End Function
        
        Public Function DGNSendGibInvoiceResponseWithServerSignAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendGibInvoiceResponseWithServerSignAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of the count query. A caller that already holds a
        ''' DGNGetInvoiceCountRequest, for instance to repeat the same count, can resend it here
        ''' without rebuilding it.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetInvoiceCount(ByVal request As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest) As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetInvoiceCount
            Return MyBase.Channel.DGNGetInvoiceCount(request)
        End Function
        
        ''' <summary>
        ''' Returns a count response type, not a list. Fetching the invoices themselves is a
        ''' separate call.
        ''' </summary>
        Public Function DGNGetInvoiceCount(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestType) As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest = New SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetInvoiceCount(inValue)
            Return retVal.Body.DGNGetInvoiceCountResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetInvoiceCountAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetInvoiceCountAsync
            Return MyBase.Channel.DGNGetInvoiceCountAsync(request)
        End Function
        
        Public Function DGNGetInvoiceCountAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest = New SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetInvoiceCountAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The binding's receive limit applies to the whole response message, headers and body
        ''' together, not just to the result member the wrapper below returns.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNLoadInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest) As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLoadInvoice
            Return MyBase.Channel.DGNLoadInvoice(request)
        End Function
        
        ''' <summary>
        ''' Fills SessionID_ and Req_ and returns only DGNLoadInvoiceResult, like the other session
        ''' wrappers. A reply larger than the binding's MaxReceivedMessageSize fails on receipt with
        ''' a communication exception instead of returning a partial result.
        ''' </summary>
        Public Function DGNLoadInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest = New SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLoadInvoice(inValue)
            Return retVal.Body.DGNLoadInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNLoadInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNLoadInvoiceAsync
            Return MyBase.Channel.DGNLoadInvoiceAsync(request)
        End Function
        
        ''' <summary>
        ''' The same message-size limit applies to the async form. An oversize reply arrives as a
        ''' faulted task, not as an exception from this method.
        ''' </summary>
        Public Function DGNLoadInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest = New SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNLoadInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNLoadInvoiceAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibUserList(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest) As SyvaTo.DaldefenEFat.DGNGetGibUserListResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibUserList
            Return MyBase.Channel.DGNGetGibUserList(request)
        End Function
        
        ''' <summary>
        ''' RegisterTimeStart_ is nullable. Nothing is forwarded unchanged rather than being
        ''' replaced with a default date here.
        ''' </summary>
        Public Function DGNGetGibUserList(ByVal SessionID_ As String, ByVal RegisterTimeStart_ As System.Nullable(Of Date)) As SyvaTo.DaldefenEFat.DGNGetGibUserListResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest = New SyvaTo.DaldefenEFat.DGNGetGibUserListRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibUserListRequestBody()
            inValue.Body.SessionID_ = SessionID_
            ' The Date is not converted between local and universal time here. Whatever Kind the
            ' caller's value has is what goes into the body.
            inValue.Body.RegisterTimeStart_ = RegisterTimeStart_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetGibUserListResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibUserList(inValue)
            Return retVal.Body.DGNGetGibUserListResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetGibUserListAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibUserListResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetGibUserListAsync
            Return MyBase.Channel.DGNGetGibUserListAsync(request)
        End Function
        
        ''' <summary>
        ''' The nullable start time is passed through as in the synchronous form, Nothing included.
        ''' </summary>
        Public Function DGNGetGibUserListAsync(ByVal SessionID_ As String, ByVal RegisterTimeStart_ As System.Nullable(Of Date)) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibUserListResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest = New SyvaTo.DaldefenEFat.DGNGetGibUserListRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetGibUserListRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.RegisterTimeStart_ = RegisterTimeStart_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetGibUserListAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCheckGibUser(ByVal request As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest) As SyvaTo.DaldefenEFat.DGNCheckGibUserResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCheckGibUser
            Return MyBase.Channel.DGNCheckGibUser(request)
        End Function
        
        ''' <summary>
        ''' The user to check is passed as a single GIBUser object, not as separate fields.
        ''' </summary>
        Public Function DGNCheckGibUser(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.GIBUser) As SyvaTo.DaldefenEFat.DGNCheckGibUserResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest = New SyvaTo.DaldefenEFat.DGNCheckGibUserRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCheckGibUserRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNCheckGibUserResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCheckGibUser(inValue)
            Return retVal.Body.DGNCheckGibUserResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCheckGibUserAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCheckGibUserResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCheckGibUserAsync
            Return MyBase.Channel.DGNCheckGibUserAsync(request)
        End Function
        
        Public Function DGNCheckGibUserAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.GIBUser) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCheckGibUserResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest = New SyvaTo.DaldefenEFat.DGNCheckGibUserRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCheckGibUserRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCheckGibUserAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNUploadArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNUploadArchiveInvoice
            Return MyBase.Channel.DGNUploadArchiveInvoice(request)
        End Function
        
        ''' <summary>
        ''' A separate operation from DGNSendEArchiveInvoice, with a different request type. One
        ''' cannot stand in for the other.
        ''' </summary>
        Public Function DGNUploadArchiveInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            ' An upload that takes longer than the binding's send timeout throws TimeoutException
            ' here even if the service goes on to finish the work. In that case the outcome has to
            ' be confirmed by another call.
            Dim retVal As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNUploadArchiveInvoice(inValue)
            Return retVal.Body.DGNUploadArchiveInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNUploadArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNUploadArchiveInvoiceAsync
            Return MyBase.Channel.DGNUploadArchiveInvoiceAsync(request)
        End Function
        
        Public Function DGNUploadArchiveInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNUploadArchiveInvoiceAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendEArchiveInvoice
            Return MyBase.Channel.DGNSendEArchiveInvoice(request)
        End Function
        
        ''' <summary>
        ''' A retry after an exception resends the whole invoice as a new message. This client does
        ''' no deduplication, so whether a resend creates a second entry is decided by the service.
        ''' </summary>
        Public Function DGNSendEArchiveInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendEArchiveInvoice(inValue)
            Return retVal.Body.DGNSendEArchiveInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendEArchiveInvoiceAsync
            Return MyBase.Channel.DGNSendEArchiveInvoiceAsync(request)
        End Function
        
        Public Function DGNSendEArchiveInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendEArchiveInvoiceAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCancelEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCancelEArchiveInvoice
            Return MyBase.Channel.DGNCancelEArchiveInvoice(request)
        End Function
        
        ''' <summary>
        ''' Cancels by UUID_ alone. DeleteFlag_ is forwarded exactly as given, and no default Flag
        ''' value is applied here.
        ''' </summary>
        Public Function DGNCancelEArchiveInvoice(ByVal SessionID_ As String, ByVal UUID_ As String, ByVal DeleteFlag_ As SyvaTo.DaldefenEFat.Flag) As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            inValue.Body.DeleteFlag_ = DeleteFlag_
            Dim retVal As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCancelEArchiveInvoice(inValue)
            Return retVal.Body.DGNCancelEArchiveInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCancelEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCancelEArchiveInvoiceAsync
            Return MyBase.Channel.DGNCancelEArchiveInvoiceAsync(request)
        End Function
        
        ''' <summary>
        ''' Same arguments as the synchronous cancel; the Flag value is copied into the body
        ''' unchanged.
        ''' </summary>
        Public Function DGNCancelEArchiveInvoiceAsync(ByVal SessionID_ As String, ByVal UUID_ As String, ByVal DeleteFlag_ As SyvaTo.DaldefenEFat.Flag) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            inValue.Body.DeleteFlag_ = DeleteFlag_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCancelEArchiveInvoiceAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceStatus(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceStatus
            Return MyBase.Channel.DGNGetEArchiveInvoiceStatus(request)
        End Function
        
        ''' <summary>
        ''' Looks up an e-archive invoice by UUID_ only, unlike DGNGetGibInvoiceStatus, which also
        ''' sends ID_.
        ''' </summary>
        Public Function DGNGetEArchiveInvoiceStatus(ByVal SessionID_ As String, ByVal UUID_ As String) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponseType
            ' Example: SessionID_ "s1" and UUID_ "u1" give a body holding just those two values.
            ' This wrapper sets no ID_, so a caller that has only an ID_ cannot use this lookup.
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceStatus(inValue)
            Return retVal.Body.DGNGetEArchiveInvoiceStatusResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceStatusAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceStatusAsync
            Return MyBase.Channel.DGNGetEArchiveInvoiceStatusAsync(request)
        End Function
        
        Public Function DGNGetEArchiveInvoiceStatusAsync(ByVal SessionID_ As String, ByVal UUID_ As String) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.UUID_ = UUID_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceStatusAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNReadFromArchive(ByVal request As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest) As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNReadFromArchive
            Return MyBase.Channel.DGNReadFromArchive(request)
        End Function
        
        ''' <summary>
        ''' Reading goes through a request object, while the e-archive status lookup above takes a
        ''' bare UUID_.
        ''' </summary>
        Public Function DGNReadFromArchive(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestType) As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponseType
            ' The session and the read request travel in the same body. As with DGNLoadInvoice,
            ' the size of the reply is bounded by the binding's receive limit.
            Dim inValue As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest = New SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNReadFromArchive(inValue)
            Return retVal.Body.DGNReadFromArchiveResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNReadFromArchiveAsync(ByVal request As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNReadFromArchiveAsync
            Return MyBase.Channel.DGNReadFromArchiveAsync(request)
        End Function
        
        Public Function DGNReadFromArchiveAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest = New SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNReadFromArchiveRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNReadFromArchiveAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveReport(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveReport
            Return MyBase.Channel.DGNGetEArchiveReport(request)
        End Function
        
        ''' <summary>
        ''' Takes a request object. Reading one known report goes through DGNReadEArchiveReport,
        ''' which needs only the report number.
        ''' </summary>
        Public Function DGNGetEArchiveReport(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestType) As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveReport(inValue)
            Return retVal.Body.DGNGetEArchiveReportResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveReportAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveReportAsync
            Return MyBase.Channel.DGNGetEArchiveReportAsync(request)
        End Function
        
        Public Function DGNGetEArchiveReportAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveReportAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNReadEArchiveReport(ByVal request As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest) As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNReadEArchiveReport
            Return MyBase.Channel.DGNReadEArchiveReport(request)
        End Function
        
        ''' <summary>
        ''' ReportNo_ is sent as a plain string with no format check, so an empty or Nothing value
        ''' reaches the body as is.
        ''' </summary>
        Public Function DGNReadEArchiveReport(ByVal SessionID_ As String, ByVal ReportNo_ As String) As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponseType
            ' Example: ReportNo_ "" and ReportNo_ Nothing both pass through this method unchanged.
            ' Whether they serialize the same way is decided by the serializer, not here.
            Dim inValue As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest = New SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.ReportNo_ = ReportNo_
            Dim retVal As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNReadEArchiveReport(inValue)
            Return retVal.Body.DGNReadEArchiveReportResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNReadEArchiveReportAsync(ByVal request As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNReadEArchiveReportAsync
            Return MyBase.Channel.DGNReadEArchiveReportAsync(request)
        End Function
        
        Public Function DGNReadEArchiveReportAsync(ByVal SessionID_ As String, ByVal ReportNo_ As String) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest = New SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.ReportNo_ = ReportNo_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNReadEArchiveReportAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceList(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceList
            Return MyBase.Channel.DGNGetEArchiveInvoiceList(request)
        End Function
        
        ''' <summary>
        ''' The list and the count (DGNGetEArchiveInvoiceCount) are separate round trips. A count
        ''' taken first may differ from a list fetched later.
        ''' </summary>
        Public Function DGNGetEArchiveInvoiceList(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestType) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceList(inValue)
            Return retVal.Body.DGNGetEArchiveInvoiceListResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceListAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceListAsync
            Return MyBase.Channel.DGNGetEArchiveInvoiceListAsync(request)
        End Function
        
        ''' <summary>
        ''' Starting this list request and DGNGetEArchiveInvoiceCountAsync together sends two
        ''' independent messages on one channel, and their replies may complete in either order.
        ''' </summary>
        Public Function DGNGetEArchiveInvoiceListAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceListAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNMarkEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNMarkEArchiveInvoice
            Return MyBase.Channel.DGNMarkEArchiveInvoice(request)
        End Function
        
        ''' <summary>
        ''' Separate from DGNMarkGibInvoice and uses its own request type.
        ''' </summary>
        Public Function DGNMarkEArchiveInvoice(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestType) As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNMarkEArchiveInvoice(inValue)
            Return retVal.Body.DGNMarkEArchiveInvoiceResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNMarkEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNMarkEArchiveInvoiceAsync
            Return MyBase.Channel.DGNMarkEArchiveInvoiceAsync(request)
        End Function
        
        Public Function DGNMarkEArchiveInvoiceAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest = New SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNMarkEArchiveInvoiceAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceCount(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceCount
            Return MyBase.Channel.DGNGetEArchiveInvoiceCount(request)
        End Function
        
        ''' <summary>
        ''' Returns DGNGetEArchiveInvoiceCountResult as read, with no conversion. Comparing it with
        ''' a list fetched afterwards is subject to the timing noted on DGNGetEArchiveInvoiceList.
        ''' </summary>
        Public Function DGNGetEArchiveInvoiceCount(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestType) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceCount(inValue)
            Return retVal.Body.DGNGetEArchiveInvoiceCountResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetEArchiveInvoiceCountAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetEArchiveInvoiceCountAsync
            Return MyBase.Channel.DGNGetEArchiveInvoiceCountAsync(request)
        End Function
        
        Public Function DGNGetEArchiveInvoiceCountAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetEArchiveInvoiceCountAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendELedger(ByVal request As SyvaTo.DaldefenEFat.DGNSendELedgerRequest) As SyvaTo.DaldefenEFat.DGNSendELedgerResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendELedger
            Return MyBase.Channel.DGNSendELedger(request)
        End Function
        
        ''' <summary>
        ''' Ledgers go through their own request type, separate from the invoice operations.
        ''' </summary>
        Public Function DGNSendELedger(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendELedgerRequestType) As SyvaTo.DaldefenEFat.DGNSendELedgerResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendELedgerRequest = New SyvaTo.DaldefenEFat.DGNSendELedgerRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendELedgerRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            ' After a communication exception on this call it is not known from the client side
            ' whether the service received the ledger. A resend goes out as a separate message
            ' built from the same arguments.
            Dim retVal As SyvaTo.DaldefenEFat.DGNSendELedgerResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendELedger(inValue)
            Return retVal.Body.DGNSendELedgerResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNSendELedgerAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendELedgerRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendELedgerResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNSendELedgerAsync
            Return MyBase.Channel.DGNSendELedgerAsync(request)
        End Function
        
        Public Function DGNSendELedgerAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNSendELedgerRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendELedgerResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNSendELedgerRequest = New SyvaTo.DaldefenEFat.DGNSendELedgerRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNSendELedgerRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNSendELedgerAsync(inValue)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCancelELedger(ByVal request As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest) As SyvaTo.DaldefenEFat.DGNCancelELedgerResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCancelELedger
            Return MyBase.Channel.DGNCancelELedger(request)
        End Function
        
        ''' <summary>
        ''' Cancels through a request object, unlike DGNCancelEArchiveInvoice, which takes a UUID_
        ''' string and a Flag.
        ''' </summary>
        Public Function DGNCancelELedger(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNCancelELedgerRequestType) As SyvaTo.DaldefenEFat.DGNCancelELedgerResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest = New SyvaTo.DaldefenEFat.DGNCancelELedgerRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCancelELedgerRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNCancelELedgerResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCancelELedger(inValue)
            Return retVal.Body.DGNCancelELedgerResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNCancelELedgerAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelELedgerResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNCancelELedgerAsync
            Return MyBase.Channel.DGNCancelELedgerAsync(request)
        End Function
        
        Public Function DGNCancelELedgerAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNCancelELedgerRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelELedgerResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest = New SyvaTo.DaldefenEFat.DGNCancelELedgerRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNCancelELedgerRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNCancelELedgerAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Message form of the by-period ledger query. The generic by-period request type sits
        ''' inside DGNGetELedgerByPeriodRequest's body, so this form and the wrapper reach the same
        ''' channel member with the same body shape.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetELedgerByPeriod(ByVal request As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest) As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetELedgerByPeriod
            Return MyBase.Channel.DGNGetELedgerByPeriod(request)
        End Function
        
        ''' <summary>
        ''' Req_ is of the generic DGNGetGenericArchiveByPeriodRequestType, not a type named for
        ''' ledgers, while the response type is ledger-specific.
        ''' </summary>
        Public Function DGNGetELedgerByPeriod(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetGenericArchiveByPeriodRequestType) As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponseType
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest = New SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequestBody()
            inValue.Body.SessionID_ = SessionID_
            ' Req_ is set exactly as passed. The wrapper fills in no defaults, so any member left
            ' unset in Req_ reaches the service as the caller left it.
            inValue.Body.Req_ = Req_
            Dim retVal As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse = CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetELedgerByPeriod(inValue)
            Return retVal.Body.DGNGetELedgerByPeriodResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function DGNGetELedgerByPeriodAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse) Implements SyvaTo.DaldefenEFat.IntegrationServiceSoap.DGNGetELedgerByPeriodAsync
            Return MyBase.Channel.DGNGetELedgerByPeriodAsync(request)
        End Function
        
        ''' <summary>
        ''' Takes the same generic by-period request type as the synchronous form. The task yields
        ''' the whole DGNGetELedgerByPeriodResponse message.
        ''' </summary>
        Public Function DGNGetELedgerByPeriodAsync(ByVal SessionID_ As String, ByVal Req_ As SyvaTo.DaldefenEFat.DGNGetGenericArchiveByPeriodRequestType) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse)
            Dim inValue As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest = New SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest()
            inValue.Body = New SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequestBody()
            inValue.Body.SessionID_ = SessionID_
            inValue.Body.Req_ = Req_
            Return CType(Me,SyvaTo.DaldefenEFat.IntegrationServiceSoap).DGNGetELedgerByPeriodAsync(inValue)
        End Function
    End Class
End Namespace
