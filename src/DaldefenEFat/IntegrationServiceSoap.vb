Option Strict On
Option Explicit On


Namespace DaldefenEFat
    
    ''' <summary>
    ''' The service contract the client's channel speaks: each operation once with a reply and once
    ''' as a task. Both forms of an operation share its SOAP action.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://schemas.doganedonusum.com/", ConfigurationName:="DaldefenEFat.IntegrationServiceSoap")>  _
    Public Interface IntegrationServiceSoap
        
        ''' <summary>
        ''' DGNLogin sends a DGNLoginRequest, whose body element is DGNLogin. Because ReplyAction is
        ''' "*", the client accepts the reply under any action header, so only the body element
        ''' decides whether it reads as a DGNLoginResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLogin", ReplyAction:="*")>  _
        Function DGNLogin(ByVal request As SyvaTo.DaldefenEFat.DGNLoginRequest) As SyvaTo.DaldefenEFat.DGNLoginResponse
        
        ''' <summary>
        ''' WCF pairs this method with DGNLogin by dropping the Async suffix from the method name.
        ''' Renaming either method on its own breaks that pairing, and so does changing the Action
        ''' on only one of them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLogin", ReplyAction:="*")>  _
        Function DGNLoginAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLoginRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoginResponse)
        
        ''' <summary>
        ''' The request body of DGNLogout carries only a SessionID_ string. As with every operation
        ''' in this contract, the action header on the reply is not checked.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLogout", ReplyAction:="*")>  _
        Function DGNLogout(ByVal request As SyvaTo.DaldefenEFat.DGNLogoutRequest) As SyvaTo.DaldefenEFat.DGNLogoutResponse
        
        ''' <summary>
        ''' This task form of DGNLogout travels over the same channel and contract operation as the
        ''' blocking call. The thread is not held while the reply is pending.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLogout", ReplyAction:="*")>  _
        Function DGNLogoutAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLogoutRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLogoutResponse)
        
        ''' <summary>
        ''' No Name is set, so the operation name comes from the method name while the Action string
        ''' stays fixed. If the Action here no longer matches its Async twin, WCF rejects the
        ''' contract when it loads it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendGibInvoice", ReplyAction:="*")>  _
        Function DGNSendGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse
        
        ''' <summary>
        ''' This task counterpart of DGNSendGibInvoice uses the same request and response types as
        ''' the blocking form, so one client instance can call either.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendGibInvoice", ReplyAction:="*")>  _
        Function DGNSendGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponse)
        
        ''' <summary>
        ''' The request body carries SessionID_, UUID_ and ID_ strings in that order. Any of them
        ''' left Nothing is left out of the XML.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibInvoiceStatus", ReplyAction:="*")>  _
        Function DGNGetGibInvoiceStatus(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse
        
        ''' <summary>
        ''' It returns Task(Of DGNGetGibInvoiceStatusResponse). The reply body is only there once
        ''' the task has completed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibInvoiceStatus", ReplyAction:="*")>  _
        Function DGNGetGibInvoiceStatusAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceStatusResponse)
        
        ''' <summary>
        ''' The request wraps a session string and a DGNGetGibInvoiceRequestType. The result member
        ''' in the reply stays Nothing when the service leaves it out.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibInvoice", ReplyAction:="*")>  _
        Function DGNGetGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse
        
        ''' <summary>
        ''' This is the task form of DGNGetGibInvoice, with the same Action string, so the service
        ''' cannot tell which form sent the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibInvoice", ReplyAction:="*")>  _
        Function DGNGetGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibInvoiceResponse)
        
        ''' <summary>
        ''' The request body pairs SessionID_ with a DGNMarkGibInvoiceRequestType. The response is
        ''' read as DGNMarkGibInvoiceResponse whatever action the reply carries.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNMarkGibInvoice", ReplyAction:="*")>  _
        Function DGNMarkGibInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest) As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse
        
        ''' <summary>
        ''' This task twin of DGNMarkGibInvoice must keep the same parameter and response types,
        ''' because WCF checks that both forms describe one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNMarkGibInvoice", ReplyAction:="*")>  _
        Function DGNMarkGibInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNMarkGibInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkGibInvoiceResponse)
        
        ''' <summary>
        ''' Its request and response message types follow the operation name with Request and
        ''' Response appended. The body element names in them repeat the operation name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendGibInvoiceResponseWithServerSign", ReplyAction:="*")>  _
        Function DGNSendGibInvoiceResponseWithServerSign(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest) As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse
        
        ''' <summary>
        ''' This task form of DGNSendGibInvoiceResponseWithServerSign shares its request message
        ''' type and SOAP action with the blocking call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendGibInvoiceResponseWithServerSign", ReplyAction:="*")>  _
        Function DGNSendGibInvoiceResponseWithServerSignAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendGibInvoiceResponseWithServerSignResponse)
        
        ''' <summary>
        ''' The request carries a session string and a DGNGetInvoiceCountRequestType. The result
        ''' comes back inside a DGNGetInvoiceCountResponseBody.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetInvoiceCount", ReplyAction:="*")>  _
        Function DGNGetInvoiceCount(ByVal request As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest) As SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse
        
        ''' <summary>
        ''' It returns a task whose result is the same DGNGetInvoiceCountResponse object the
        ''' blocking call would give.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetInvoiceCount", ReplyAction:="*")>  _
        Function DGNGetInvoiceCountAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetInvoiceCountRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetInvoiceCountResponse)
        
        ''' <summary>
        ''' The request body holds SessionID_ and a DGNLoadInvoiceRequestType, emitted in that
        ''' order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLoadInvoice", ReplyAction:="*")>  _
        Function DGNLoadInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest) As SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse
        
        ''' <summary>
        ''' This is the task counterpart of DGNLoadInvoice; awaiting it yields
        ''' DGNLoadInvoiceResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNLoadInvoice", ReplyAction:="*")>  _
        Function DGNLoadInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNLoadInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNLoadInvoiceResponse)
        
        ''' <summary>
        ''' Unlike most requests here, the body holds a required Nullable(Of Date) next to the
        ''' session string. That date element is always written, as nil when it has no value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibUserList", ReplyAction:="*")>  _
        Function DGNGetGibUserList(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest) As SyvaTo.DaldefenEFat.DGNGetGibUserListResponse
        
        ''' <summary>
        ''' This task form of DGNGetGibUserList sends the same required date element as the blocking
        ''' call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetGibUserList", ReplyAction:="*")>  _
        Function DGNGetGibUserListAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetGibUserListRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetGibUserListResponse)
        
        ''' <summary>
        ''' The request's Req_ is typed GIBUser rather than a dedicated request type. Changes to
        ''' GIBUser therefore change what this operation sends.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCheckGibUser", ReplyAction:="*")>  _
        Function DGNCheckGibUser(ByVal request As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest) As SyvaTo.DaldefenEFat.DGNCheckGibUserResponse
        
        ''' <summary>
        ''' This task twin of DGNCheckGibUser carries the GIBUser payload unchanged.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCheckGibUser", ReplyAction:="*")>  _
        Function DGNCheckGibUserAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCheckGibUserRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCheckGibUserResponse)
        
        ''' <summary>
        ''' The request pairs a session string with a DGNUploadArchiveInvoiceRequestType. The reply
        ''' is read as DGNUploadArchiveInvoiceResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNUploadArchiveInvoice", ReplyAction:="*")>  _
        Function DGNUploadArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse
        
        ''' <summary>
        ''' This is the task form of DGNUploadArchiveInvoice, under the same Action string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNUploadArchiveInvoice", ReplyAction:="*")>  _
        Function DGNUploadArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNUploadArchiveInvoiceResponse)
        
        ''' <summary>
        ''' The request body holds SessionID_ followed by a DGNSendEArchiveInvoiceRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNSendEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This task counterpart of DGNSendEArchiveInvoice returns the same response message type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNSendEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendEArchiveInvoiceResponse)
        
        ''' <summary>
        ''' The request body is SessionID_, UUID_ and then DeleteFlag_. The flag is required, so it
        ''' is written even at its default value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCancelEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNCancelEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This task form of DGNCancelEArchiveInvoice serialises the required DeleteFlag_ exactly
        ''' as the blocking call does.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCancelEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNCancelEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelEArchiveInvoiceResponse)
        
        ''' <summary>
        ''' The request carries only two strings, SessionID_ and UUID_, and both are omitted when
        ''' Nothing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceStatus", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceStatus(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse
        
        ''' <summary>
        ''' This is the task twin of DGNGetEArchiveInvoiceStatus; its result is
        ''' DGNGetEArchiveInvoiceStatusResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceStatus", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceStatusAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceStatusResponse)
        
        ''' <summary>
        ''' The request pairs a session string with a DGNReadFromArchiveRequestType payload.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNReadFromArchive", ReplyAction:="*")>  _
        Function DGNReadFromArchive(ByVal request As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest) As SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse
        
        ''' <summary>
        ''' This task form of DGNReadFromArchive shares its action string, so any endpoint that
        ''' handles one handles both.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNReadFromArchive", ReplyAction:="*")>  _
        Function DGNReadFromArchiveAsync(ByVal request As SyvaTo.DaldefenEFat.DGNReadFromArchiveRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadFromArchiveResponse)
        
        ''' <summary>
        ''' The request body holds SessionID_ and a DGNGetEArchiveReportRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveReport", ReplyAction:="*")>  _
        Function DGNGetEArchiveReport(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse
        
        ''' <summary>
        ''' This is the task counterpart of DGNGetEArchiveReport.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveReport", ReplyAction:="*")>  _
        Function DGNGetEArchiveReportAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveReportRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveReportResponse)
        
        ''' <summary>
        ''' The request body is just SessionID_ and ReportNo_, two plain strings written in that
        ''' order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNReadEArchiveReport", ReplyAction:="*")>  _
        Function DGNReadEArchiveReport(ByVal request As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest) As SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse
        
        ''' <summary>
        ''' This task form of DGNReadEArchiveReport returns Task(Of DGNReadEArchiveReportResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNReadEArchiveReport", ReplyAction:="*")>  _
        Function DGNReadEArchiveReportAsync(ByVal request As SyvaTo.DaldefenEFat.DGNReadEArchiveReportRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNReadEArchiveReportResponse)
        
        ''' <summary>
        ''' The request carries a session string and a DGNGetEArchiveInvoiceListRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceList", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceList(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse
        
        ''' <summary>
        ''' This is the task twin of DGNGetEArchiveInvoiceList, with the same Action string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceList", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceListAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceListResponse)
        
        ''' <summary>
        ''' The request body pairs SessionID_ with a DGNMarkEArchiveInvoiceRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNMarkEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNMarkEArchiveInvoice(ByVal request As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest) As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse
        
        ''' <summary>
        ''' This task form of DGNMarkEArchiveInvoice uses the same request and response types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNMarkEArchiveInvoice", ReplyAction:="*")>  _
        Function DGNMarkEArchiveInvoiceAsync(ByVal request As SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNMarkEArchiveInvoiceResponse)
        
        ''' <summary>
        ''' The request carries a session string and a DGNGetEArchiveInvoiceCountRequestType. It is
        ''' read back as DGNGetEArchiveInvoiceCountResponse.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceCount", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceCount(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest) As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse
        
        ''' <summary>
        ''' This is the task counterpart of DGNGetEArchiveInvoiceCount.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetEArchiveInvoiceCount", ReplyAction:="*")>  _
        Function DGNGetEArchiveInvoiceCountAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetEArchiveInvoiceCountResponse)
        
        ''' <summary>
        ''' The request body holds SessionID_ and a DGNSendELedgerRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendELedger", ReplyAction:="*")>  _
        Function DGNSendELedger(ByVal request As SyvaTo.DaldefenEFat.DGNSendELedgerRequest) As SyvaTo.DaldefenEFat.DGNSendELedgerResponse
        
        ''' <summary>
        ''' This task form of DGNSendELedger returns Task(Of DGNSendELedgerResponse).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNSendELedger", ReplyAction:="*")>  _
        Function DGNSendELedgerAsync(ByVal request As SyvaTo.DaldefenEFat.DGNSendELedgerRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNSendELedgerResponse)
        
        ''' <summary>
        ''' The request body pairs SessionID_ with a DGNCancelELedgerRequestType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCancelELedger", ReplyAction:="*")>  _
        Function DGNCancelELedger(ByVal request As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest) As SyvaTo.DaldefenEFat.DGNCancelELedgerResponse
        
        ''' <summary>
        ''' This is the task twin of DGNCancelELedger, under the same SOAP action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNCancelELedger", ReplyAction:="*")>  _
        Function DGNCancelELedgerAsync(ByVal request As SyvaTo.DaldefenEFat.DGNCancelELedgerRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNCancelELedgerResponse)
        
        ''' <summary>
        ''' The request's Req_ is typed DGNGetGenericArchiveByPeriodRequestType rather than a type
        ''' named after this operation. Edits to that type change this operation's payload.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetELedgerByPeriod", ReplyAction:="*")>  _
        Function DGNGetELedgerByPeriod(ByVal request As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest) As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse
        
        ''' <summary>
        ''' This task form of DGNGetELedgerByPeriod sends the same
        ''' DGNGetGenericArchiveByPeriodRequestType payload.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://schemas.doganedonusum.com/DGNGetELedgerByPeriod", ReplyAction:="*")>  _
        Function DGNGetELedgerByPeriodAsync(ByVal request As SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodRequest) As System.Threading.Tasks.Task(Of SyvaTo.DaldefenEFat.DGNGetELedgerByPeriodResponse)
    End Interface
End Namespace
