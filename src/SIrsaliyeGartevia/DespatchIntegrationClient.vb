' Relays every operation of the IDespatchIntegration service contract to a remote endpoint through
' the channel that ClientBase manages. Each public method reads MyBase.Channel and calls the
' contract member of the same name. It passes its arguments through unchanged and returns whatever
' the channel returns, so no state is kept between calls. Operations come in pairs, a blocking
' form and a Task-returning form, and both forms of a pair use the same channel instance. The
' constructor chosen fixes the endpoint and binding, and credentials or endpoint behaviors must be
' set before the first operation opens the channel. Option Strict Off lets this file compile
' implicit narrowing conversions and late-bound calls.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ServiceModel


Namespace SIrsaliyeGartevia
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line bodies, so stepping goes
    ''' from the caller straight into the channel call. Inheriting ClientBase(Of
    ''' IDespatchIntegration) while also implementing that interface lets an instance be passed
    ''' wherever the contract type is expected. Each method's Implements clause binds it to its
    ''' contract member, so the operation invoked follows that clause and not the Visual Basic
    ''' method name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class DespatchIntegrationClient
        Inherits System.ServiceModel.ClientBase(Of BelreZo.SIrsaliyeGartevia.IDespatchIntegration)
        Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration
        
        ''' <summary>
        ''' Uses the one endpoint that the application configuration declares for the
        ''' IDespatchIntegration contract. ClientBase throws InvalidOperationException when the
        ''' configuration has no such endpoint or has more than one, so once a second endpoint is
        ''' added, callers must switch to an overload that takes a name.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the endpoint element whose name equals endpointConfigurationName and takes its
        ''' binding, address and behaviors from configuration. An unknown name fails while the
        ''' client is being constructed, before any operation is attempted.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Works like the named-endpoint constructor, except that this address replaces the
        ''' configured one while the binding and behaviors still come from configuration. The string
        ''' becomes an EndpointAddress, so it must be an absolute URI or construction throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Takes a ready EndpointAddress instead of a string. Unlike the string overload, that
        ''' address can also carry an endpoint identity and address headers, which are combined with
        ''' the named configured binding.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file, because the caller supplies both the binding and the
        ''' address. Timeouts, message size limits and the security mode therefore come only from
        ''' the Binding object passed here.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This call is synchronous and blocks the calling thread until the reply arrives or the
        ''' binding's send timeout expires.
        ''' </summary>
        Public Function GetSystemDate() As BelreZo.SIrsaliyeGartevia.DateResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetSystemDate
            ' The first read of MyBase.Channel, from any operation, creates and opens the channel.
            ' After that, ClientCredentials and endpoint behaviors on this instance become
            ' read-only, and changing them throws InvalidOperationException. A
            ' CommunicationException can leave the client in the Faulted state, after which every
            ' call on this instance fails. The caller should then Abort the client and build a new
            ' one instead of calling again.
            Return MyBase.Channel.GetSystemDate
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task directly without awaiting it, so nothing runs here after the
        ''' reply. A failure is observed when the caller awaits the Task. If the caller reads Result
        ''' instead, the failure arrives wrapped in an AggregateException. If the Task is never
        ''' awaited, the failure goes unseen.
        ''' </summary>
        Public Function GetSystemDateAsync() As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DateResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetSystemDateAsync
            Return MyBase.Channel.GetSystemDateAsync
        End Function
        
        ''' <summary>
        ''' No formatting happens on this side. The format string goes out as it is, and the answer
        ''' comes back as a StringResponse rather than the DateResponse of GetSystemDate, so the two
        ''' methods need different result handling.
        ''' </summary>
        Public Function GetSystemDateWithFormat(ByVal format As String) As BelreZo.SIrsaliyeGartevia.StringResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetSystemDateWithFormat
            Return MyBase.Channel.GetSystemDateWithFormat(format)
        End Function
        
        Public Function GetSystemDateWithFormatAsync(ByVal format As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.StringResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetSystemDateWithFormatAsync
            Return MyBase.Channel.GetSystemDateWithFormatAsync(format)
        End Function
        
        ''' <summary>
        ''' Everything the operation needs travels in the single DocumentAccessInfo argument. The
        ''' result is wrapped in a StringResponse, the same type GetSystemDateWithFormat returns, so
        ''' one handler can read both.
        ''' </summary>
        Public Function GenerateDocumentUrl(ByVal documentAccessInfo As BelreZo.SIrsaliyeGartevia.DocumentAccessInfo) As BelreZo.SIrsaliyeGartevia.StringResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GenerateDocumentUrl
            Return MyBase.Channel.GenerateDocumentUrl(documentAccessInfo)
        End Function
        
        Public Function GenerateDocumentUrlAsync(ByVal documentAccessInfo As BelreZo.SIrsaliyeGartevia.DocumentAccessInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.StringResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GenerateDocumentUrlAsync
            Return MyBase.Channel.GenerateDocumentUrlAsync(documentAccessInfo)
        End Function
        
        ''' <summary>
        ''' The ProductInformationRequest is sent as one message, and the result is only a
        ''' FlagResponse, so no product data comes back through this call.
        ''' </summary>
        Public Function RequestProductInformation(ByVal request As BelreZo.SIrsaliyeGartevia.ProductInformationRequest) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.RequestProductInformation
            Return MyBase.Channel.RequestProductInformation(request)
        End Function
        
        Public Function RequestProductInformationAsync(ByVal request As BelreZo.SIrsaliyeGartevia.ProductInformationRequest) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.RequestProductInformationAsync
            Return MyBase.Channel.RequestProductInformationAsync(request)
        End Function
        
        ''' <summary>
        ''' Both parameters are Strings and positional, so passing them in swapped order compiles
        ''' without warning. The second parameter is written [alias] because Alias is a reserved
        ''' word in Visual Basic, and the brackets let it be used as a name.
        ''' </summary>
        Public Function IsEDespatchUser(ByVal vknTckn As String, ByVal [alias] As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.IsEDespatchUser
            Return MyBase.Channel.IsEDespatchUser(vknTckn, [alias])
        End Function
        
        Public Function IsEDespatchUserAsync(ByVal vknTckn As String, ByVal [alias] As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.IsEDespatchUserAsync
            Return MyBase.Channel.IsEDespatchUserAsync(vknTckn, [alias])
        End Function
        
        ''' <summary>
        ''' Paging is driven entirely by the PagedQueryContext passed in, because this client keeps
        ''' no cursor. Reading every user therefore takes one call per page, each with an updated
        ''' context. For example, three pages need three calls.
        ''' </summary>
        Public Function GetEDespatchUsers(ByVal pagination As BelreZo.SIrsaliyeGartevia.PagedQueryContext) As BelreZo.SIrsaliyeGartevia.SystemUsersResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetEDespatchUsers
            Return MyBase.Channel.GetEDespatchUsers(pagination)
        End Function
        
        Public Function GetEDespatchUsersAsync(ByVal pagination As BelreZo.SIrsaliyeGartevia.PagedQueryContext) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.SystemUsersResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetEDespatchUsersAsync
            Return MyBase.Channel.GetEDespatchUsersAsync(pagination)
        End Function
        
        ''' <summary>
        ''' Returns the same SystemUsersResponse type as GetEDespatchUsers. Filtered and paged user
        ''' lists can therefore share one result handler, and only the request object differs.
        ''' </summary>
        Public Function FilterEDespatchUsers(ByVal context As BelreZo.SIrsaliyeGartevia.SystemUserFilterContext) As BelreZo.SIrsaliyeGartevia.SystemUsersResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.FilterEDespatchUsers
            Return MyBase.Channel.FilterEDespatchUsers(context)
        End Function
        
        Public Function FilterEDespatchUsersAsync(ByVal context As BelreZo.SIrsaliyeGartevia.SystemUserFilterContext) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.SystemUsersResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.FilterEDespatchUsersAsync
            Return MyBase.Channel.FilterEDespatchUsersAsync(context)
        End Function
        
        ''' <summary>
        ''' Takes only the vknTckn string, unlike IsEDespatchUser, which also needs an alias. This
        ''' call therefore suits finding the aliases that can then be passed to IsEDespatchUser.
        ''' </summary>
        Public Function GetUserAliasses(ByVal vknTckn As String) As BelreZo.SIrsaliyeGartevia.UserAliassesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetUserAliasses
            Return MyBase.Channel.GetUserAliasses(vknTckn)
        End Function
        
        Public Function GetUserAliassesAsync(ByVal vknTckn As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.UserAliassesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetUserAliassesAsync
            Return MyBase.Channel.GetUserAliassesAsync(vknTckn)
        End Function
        
        ''' <summary>
        ''' The whole array goes out in one request, so N DespatchInfo items cost one round trip,
        ''' and the message grows with N. Nothing here rejects an empty or Nothing array; it is
        ''' forwarded as it is.
        ''' </summary>
        Public Function SaveAsDraft(ByVal despatches() As BelreZo.SIrsaliyeGartevia.DespatchInfo) As BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveAsDraft
            Return MyBase.Channel.SaveAsDraft(despatches)
        End Function
        
        Public Function SaveAsDraftAsync(ByVal despatches() As BelreZo.SIrsaliyeGartevia.DespatchInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveAsDraftAsync
            Return MyBase.Channel.SaveAsDraftAsync(despatches)
        End Function
        
        ''' <summary>
        ''' Takes a BinaryRequestData instead of the DespatchInfo array but returns the same
        ''' DespatchIdentitiesResponse as SaveAsDraft. Callers can switch between the plain and
        ''' binary forms without changing how they read results. Building the binary payload is left
        ''' entirely to the caller.
        ''' </summary>
        Public Function CompressedSaveAsDraft(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveAsDraft
            Return MyBase.Channel.CompressedSaveAsDraft(data)
        End Function
        
        Public Function CompressedSaveAsDraftAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveAsDraftAsync
            Return MyBase.Channel.CompressedSaveAsDraftAsync(data)
        End Function
        
        ''' <summary>
        ''' Returns a ClonedDespatchServiceResponse, a type no other operation here uses. Its
        ''' results cannot be read with the handlers written for DespatchIdentitiesResponse.
        ''' </summary>
        Public Function CloneDespatches(ByVal despatchesIds() As String) As BelreZo.SIrsaliyeGartevia.ClonedDespatchServiceResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CloneDespatches
            Return MyBase.Channel.CloneDespatches(despatchesIds)
        End Function
        
        Public Function CloneDespatchesAsync(ByVal despatchesIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ClonedDespatchServiceResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CloneDespatchesAsync
            Return MyBase.Channel.CloneDespatchesAsync(despatchesIds)
        End Function
        
        ''' <summary>
        ''' Names its targets only by id strings. SendDraft, CancelDraft, MoveToDraftStatus and the
        ''' Set...Taken operations all share this shape and all return FlagResponse, so a caller
        ''' gets one result for the whole batch of ids.
        ''' </summary>
        Public Function SendDraft(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendDraft
            Return MyBase.Channel.SendDraft(despatchIds)
        End Function
        
        Public Function SendDraftAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendDraftAsync
            Return MyBase.Channel.SendDraftAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Has the same signature as SendDraft. Choosing between sending and cancelling the listed
        ''' drafts depends only on which of the two methods is called, so a mix-up between them
        ''' still compiles.
        ''' </summary>
        Public Function CancelDraft(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CancelDraft
            Return MyBase.Channel.CancelDraft(despatchIds)
        End Function
        
        Public Function CancelDraftAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CancelDraftAsync
            Return MyBase.Channel.CancelDraftAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Has the same input and output types as SaveAsDraft, and only the contract operation
        ''' invoked differs. Whether the despatches are kept as drafts or sent is therefore decided
        ''' solely by the method name the caller picks.
        ''' </summary>
        Public Function SendDespatch(ByVal despatches() As BelreZo.SIrsaliyeGartevia.DespatchInfo) As BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendDespatch
            Return MyBase.Channel.SendDespatch(despatches)
        End Function
        
        Public Function SendDespatchAsync(ByVal despatches() As BelreZo.SIrsaliyeGartevia.DespatchInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendDespatchAsync
            Return MyBase.Channel.SendDespatchAsync(despatches)
        End Function
        
        ''' <summary>
        ''' This is the binary-payload counterpart of SendDespatch. It returns the same
        ''' DespatchIdentitiesResponse, which mirrors how CompressedSaveAsDraft relates to
        ''' SaveAsDraft.
        ''' </summary>
        Public Function CompressedSendDespatch(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendDespatch
            Return MyBase.Channel.CompressedSendDespatch(data)
        End Function
        
        Public Function CompressedSendDespatchAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendDespatchAsync
            Return MyBase.Channel.CompressedSendDespatchAsync(data)
        End Function
        
        ''' <summary>
        ''' Returns the base Response type rather than the FlagResponse that the other operations
        ''' taking id arrays use. Result handling written for FlagResponse does not apply here
        ''' unchanged.
        ''' </summary>
        Public Function RetrySendDespatches(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.Response Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.RetrySendDespatches
            Return MyBase.Channel.RetrySendDespatches(despatchIds)
        End Function
        
        Public Function RetrySendDespatchesAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.Response) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.RetrySendDespatchesAsync
            Return MyBase.Channel.RetrySendDespatchesAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Uses OutboxDespatchListQueryModel. GetOutboxDespatches and GetOutboxDespatchesData
        ''' instead share OutboxDespatchQueryModel, so one query object built for them can be reused
        ''' with both, but not with this list call.
        ''' </summary>
        Public Function GetOutboxDespatchList(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchListQueryModel) As BelreZo.SIrsaliyeGartevia.OutboxDespatchListResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchList
            Return MyBase.Channel.GetOutboxDespatchList(query)
        End Function
        
        Public Function GetOutboxDespatchListAsync(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchListQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.OutboxDespatchListResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchListAsync
            Return MyBase.Channel.GetOutboxDespatchListAsync(query)
        End Function
        
        ''' <summary>
        ''' Takes a single id and returns a DespatchResponse, the same type GetInboxDespatch
        ''' returns. Outbox and inbox lookups can therefore share one result handler.
        ''' </summary>
        Public Function GetOutboxDespatch(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatch
            Return MyBase.Channel.GetOutboxDespatch(despatchId)
        End Function
        
        Public Function GetOutboxDespatchAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchAsync
            Return MyBase.Channel.GetOutboxDespatchAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Returns DespatchesResponse, while the Data variant below returns DespatchesDataResponse
        ''' for the same query object. The same query can be sent to both to get either form of the
        ''' result.
        ''' </summary>
        Public Function GetOutboxDespatches(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchQueryModel) As BelreZo.SIrsaliyeGartevia.DespatchesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatches
            Return MyBase.Channel.GetOutboxDespatches(query)
        End Function
        
        Public Function GetOutboxDespatchesAsync(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchesAsync
            Return MyBase.Channel.GetOutboxDespatchesAsync(query)
        End Function
        
        Public Function GetOutboxDespatchesData(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchQueryModel) As BelreZo.SIrsaliyeGartevia.DespatchesDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchesData
            Return MyBase.Channel.GetOutboxDespatchesData(query)
        End Function
        
        Public Function GetOutboxDespatchesDataAsync(ByVal query As BelreZo.SIrsaliyeGartevia.OutboxDespatchQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchesDataAsync
            Return MyBase.Channel.GetOutboxDespatchesDataAsync(query)
        End Function
        
        ''' <summary>
        ''' Takes an id array like QueryOutboxDespatchStatus but returns a
        ''' DespatchStatusWithLogResponse. Switching from one to the other changes the result type,
        ''' not the request.
        ''' </summary>
        Public Function GetOutboxDespatchStatusWithLogs(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.DespatchStatusWithLogResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchStatusWithLogs
            Return MyBase.Channel.GetOutboxDespatchStatusWithLogs(despatchIds)
        End Function
        
        Public Function GetOutboxDespatchStatusWithLogsAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchStatusWithLogResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchStatusWithLogsAsync
            Return MyBase.Channel.GetOutboxDespatchStatusWithLogsAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Returns a DespatchStatusResponse. The same id array can be passed here or to
        ''' GetOutboxDespatchStatusWithLogs, because the two differ only in the response type.
        ''' </summary>
        Public Function QueryOutboxDespatchStatus(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.DespatchStatusResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryOutboxDespatchStatus
            Return MyBase.Channel.QueryOutboxDespatchStatus(despatchIds)
        End Function
        
        Public Function QueryOutboxDespatchStatusAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchStatusResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryOutboxDespatchStatusAsync
            Return MyBase.Channel.QueryOutboxDespatchStatusAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Takes one id and returns a DespatchViewResponse, the same type GetInboxDespatchView and
        ''' GetReceiptAdviceView return.
        ''' </summary>
        Public Function GetOutboxDespatchView(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchViewResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchView
            Return MyBase.Channel.GetOutboxDespatchView(despatchId)
        End Function
        
        Public Function GetOutboxDespatchViewAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchViewResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchViewAsync
            Return MyBase.Channel.GetOutboxDespatchViewAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Returns a DespatchesDataResponse, the type GetOutboxDespatchesData also returns, and not
        ''' the PdfDataResponse of GetReceiptAdvicePdf. Code that reads PDFs of both despatches and
        ''' receipt advices needs two result paths.
        ''' </summary>
        Public Function GetOutboxDespatchPdf(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchesDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchPdf
            Return MyBase.Channel.GetOutboxDespatchPdf(despatchId)
        End Function
        
        Public Function GetOutboxDespatchPdfAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetOutboxDespatchPdfAsync
            Return MyBase.Channel.GetOutboxDespatchPdfAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Takes despatch ids, not receipt advice document ids. SetReceiptAdvicesTaken is the
        ''' operation that takes the latter, so passing ids to the wrong one of the two still
        ''' compiles.
        ''' </summary>
        Public Function SetDespatchReceiptAdvicesTaken(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetDespatchReceiptAdvicesTaken
            Return MyBase.Channel.SetDespatchReceiptAdvicesTaken(despatchIds)
        End Function
        
        Public Function SetDespatchReceiptAdvicesTakenAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetDespatchReceiptAdvicesTakenAsync
            Return MyBase.Channel.SetDespatchReceiptAdvicesTakenAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Mirrors GetOutboxDespatch in both types. Only the contract operation differs, so the
        ''' caller alone decides whether the id is looked up among inbox or outbox despatches.
        ''' </summary>
        Public Function GetInboxDespatch(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatch
            Return MyBase.Channel.GetInboxDespatch(despatchId)
        End Function
        
        Public Function GetInboxDespatchAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchAsync
            Return MyBase.Channel.GetInboxDespatchAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Uses InboxDespatchQueryModel, a type distinct from the outbox query model. Passing an
        ''' outbox query here is rejected at compile time, not at run time.
        ''' </summary>
        Public Function GetInboxDespatches(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchQueryModel) As BelreZo.SIrsaliyeGartevia.DespatchesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatches
            Return MyBase.Channel.GetInboxDespatches(query)
        End Function
        
        Public Function GetInboxDespatchesAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchesAsync
            Return MyBase.Channel.GetInboxDespatchesAsync(query)
        End Function
        
        ''' <summary>
        ''' Uses InboxDespatchListQueryModel and returns InboxDespatchListResponse, both specific to
        ''' the inbox list. This mirrors how the outbox list pairs with its own query and response
        ''' types.
        ''' </summary>
        Public Function GetInboxDespatchList(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchListQueryModel) As BelreZo.SIrsaliyeGartevia.InboxDespatchListResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchList
            Return MyBase.Channel.GetInboxDespatchList(query)
        End Function
        
        Public Function GetInboxDespatchListAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchListQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.InboxDespatchListResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchListAsync
            Return MyBase.Channel.GetInboxDespatchListAsync(query)
        End Function
        
        ''' <summary>
        ''' Shares InboxDespatchQueryModel with GetInboxDespatches, so the same query object can
        ''' fetch either the DespatchesResponse or this DespatchesDataResponse.
        ''' </summary>
        Public Function GetInboxDespatchesData(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchQueryModel) As BelreZo.SIrsaliyeGartevia.DespatchesDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchesData
            Return MyBase.Channel.GetInboxDespatchesData(query)
        End Function
        
        Public Function GetInboxDespatchesDataAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxDespatchQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchesDataAsync
            Return MyBase.Channel.GetInboxDespatchesDataAsync(query)
        End Function
        
        ''' <summary>
        ''' This is the inbox counterpart of GetOutboxDespatchStatusWithLogs, with identical
        ''' parameter and response types. Only the method chosen tells the two apart.
        ''' </summary>
        Public Function GetInboxDespatchStatusWithLogs(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.DespatchStatusWithLogResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchStatusWithLogs
            Return MyBase.Channel.GetInboxDespatchStatusWithLogs(despatchIds)
        End Function
        
        Public Function GetInboxDespatchStatusWithLogsAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchStatusWithLogResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchStatusWithLogsAsync
            Return MyBase.Channel.GetInboxDespatchStatusWithLogsAsync(despatchIds)
        End Function
        
        Public Function QueryInboxDespatchStatus(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.DespatchStatusResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryInboxDespatchStatus
            Return MyBase.Channel.QueryInboxDespatchStatus(despatchIds)
        End Function
        
        Public Function QueryInboxDespatchStatusAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchStatusResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryInboxDespatchStatusAsync
            Return MyBase.Channel.QueryInboxDespatchStatusAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Has the same id-array shape and FlagResponse result as SetDespatchReceiptAdvicesTaken.
        ''' The two are distinguished only by method name.
        ''' </summary>
        Public Function SetDespatchesTaken(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetDespatchesTaken
            Return MyBase.Channel.SetDespatchesTaken(despatchIds)
        End Function
        
        Public Function SetDespatchesTakenAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetDespatchesTakenAsync
            Return MyBase.Channel.SetDespatchesTakenAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Takes ReceiptAdviceInfo items and returns FlagResponse. SendReceiptAdviceUbl instead
        ''' takes ReceiptAdviceTypeInfo and returns identities, so the two are not interchangeable.
        ''' </summary>
        Public Function SendReceiptAdvice(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceInfo) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendReceiptAdvice
            Return MyBase.Channel.SendReceiptAdvice(receiptAdvices)
        End Function
        
        Public Function SendReceiptAdviceAsync(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendReceiptAdviceAsync
            Return MyBase.Channel.SendReceiptAdviceAsync(receiptAdvices)
        End Function
        
        ''' <summary>
        ''' This is the binary-payload form of SendReceiptAdvice and keeps its FlagResponse result.
        ''' </summary>
        Public Function CompressedSendReceiptAdvice(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendReceiptAdvice
            Return MyBase.Channel.CompressedSendReceiptAdvice(data)
        End Function
        
        Public Function CompressedSendReceiptAdviceAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendReceiptAdviceAsync
            Return MyBase.Channel.CompressedSendReceiptAdviceAsync(data)
        End Function
        
        ''' <summary>
        ''' Has the same input and output types as SendReceiptAdvice. Drafting versus sending is
        ''' decided only by which method is called.
        ''' </summary>
        Public Function SaveReceiptAdviceAsDraft(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceInfo) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveReceiptAdviceAsDraft
            Return MyBase.Channel.SaveReceiptAdviceAsDraft(receiptAdvices)
        End Function
        
        Public Function SaveReceiptAdviceAsDraftAsync(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveReceiptAdviceAsDraftAsync
            Return MyBase.Channel.SaveReceiptAdviceAsDraftAsync(receiptAdvices)
        End Function
        
        Public Function CompressedSaveReceiptAdviceAsDraft(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveReceiptAdviceAsDraft
            Return MyBase.Channel.CompressedSaveReceiptAdviceAsDraft(data)
        End Function
        
        Public Function CompressedSaveReceiptAdviceAsDraftAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveReceiptAdviceAsDraftAsync
            Return MyBase.Channel.CompressedSaveReceiptAdviceAsDraftAsync(data)
        End Function
        
        ''' <summary>
        ''' Returns a ReceiptAdviceIdentitiesResponse rather than the FlagResponse of
        ''' SendReceiptAdvice. This is the receipt advice send operation whose reply carries
        ''' identity data.
        ''' </summary>
        Public Function SendReceiptAdviceUbl(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceTypeInfo) As BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendReceiptAdviceUbl
            Return MyBase.Channel.SendReceiptAdviceUbl(receiptAdvices)
        End Function
        
        Public Function SendReceiptAdviceUblAsync(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceTypeInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SendReceiptAdviceUblAsync
            Return MyBase.Channel.SendReceiptAdviceUblAsync(receiptAdvices)
        End Function
        
        ''' <summary>
        ''' Takes a BinaryRequestData but keeps the ReceiptAdviceIdentitiesResponse result of
        ''' SendReceiptAdviceUbl.
        ''' </summary>
        Public Function CompressedSendReceiptAdviceUbl(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendReceiptAdviceUbl
            Return MyBase.Channel.CompressedSendReceiptAdviceUbl(data)
        End Function
        
        Public Function CompressedSendReceiptAdviceUblAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSendReceiptAdviceUblAsync
            Return MyBase.Channel.CompressedSendReceiptAdviceUblAsync(data)
        End Function
        
        ''' <summary>
        ''' Has the same types as SendReceiptAdviceUbl. Only the contract operation differs between
        ''' saving as a draft and sending.
        ''' </summary>
        Public Function SaveReceiptAdviceUblAsDraft(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceTypeInfo) As BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveReceiptAdviceUblAsDraft
            Return MyBase.Channel.SaveReceiptAdviceUblAsDraft(receiptAdvices)
        End Function
        
        Public Function SaveReceiptAdviceUblAsDraftAsync(ByVal receiptAdvices() As BelreZo.SIrsaliyeGartevia.ReceiptAdviceTypeInfo) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SaveReceiptAdviceUblAsDraftAsync
            Return MyBase.Channel.SaveReceiptAdviceUblAsDraftAsync(receiptAdvices)
        End Function
        
        Public Function CompressedSaveReceiptAdviceUblAsDraft(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveReceiptAdviceUblAsDraft
            Return MyBase.Channel.CompressedSaveReceiptAdviceUblAsDraft(data)
        End Function
        
        Public Function CompressedSaveReceiptAdviceUblAsDraftAsync(ByVal data As BelreZo.SIrsaliyeGartevia.BinaryRequestData) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ReceiptAdviceIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.CompressedSaveReceiptAdviceUblAsDraftAsync
            Return MyBase.Channel.CompressedSaveReceiptAdviceUblAsDraftAsync(data)
        End Function
        
        ''' <summary>
        ''' The parameter is named despatchId but is an array. Several ids go in one call, and one
        ''' ReceiptAdviceStatusResponse comes back for all of them.
        ''' </summary>
        Public Function QueryReceiptAdviceStatus(ByVal despatchId() As String) As BelreZo.SIrsaliyeGartevia.ReceiptAdviceStatusResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryReceiptAdviceStatus
            Return MyBase.Channel.QueryReceiptAdviceStatus(despatchId)
        End Function
        
        Public Function QueryReceiptAdviceStatusAsync(ByVal despatchId() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.ReceiptAdviceStatusResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.QueryReceiptAdviceStatusAsync
            Return MyBase.Channel.QueryReceiptAdviceStatusAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' This is the inbox counterpart of GetOutboxDespatchView, with one id in and a
        ''' DespatchViewResponse out.
        ''' </summary>
        Public Function GetInboxDespatchView(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchViewResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchView
            Return MyBase.Channel.GetInboxDespatchView(despatchId)
        End Function
        
        Public Function GetInboxDespatchViewAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchViewResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchViewAsync
            Return MyBase.Channel.GetInboxDespatchViewAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Returns DespatchesDataResponse like GetOutboxDespatchPdf, so inbox and outbox PDFs share
        ''' one result path.
        ''' </summary>
        Public Function GetInboxDespatchPdf(ByVal despatchId As String) As BelreZo.SIrsaliyeGartevia.DespatchesDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchPdf
            Return MyBase.Channel.GetInboxDespatchPdf(despatchId)
        End Function
        
        Public Function GetInboxDespatchPdfAsync(ByVal despatchId As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchesDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxDespatchPdfAsync
            Return MyBase.Channel.GetInboxDespatchPdfAsync(despatchId)
        End Function
        
        ''' <summary>
        ''' Takes a ReceiptAdviceViewContext instead of an id, yet returns the same
        ''' DespatchViewResponse type as the despatch view operations.
        ''' </summary>
        Public Function GetReceiptAdviceView(ByVal receiptAdviceViewContext As BelreZo.SIrsaliyeGartevia.ReceiptAdviceViewContext) As BelreZo.SIrsaliyeGartevia.DespatchViewResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetReceiptAdviceView
            Return MyBase.Channel.GetReceiptAdviceView(receiptAdviceViewContext)
        End Function
        
        Public Function GetReceiptAdviceViewAsync(ByVal receiptAdviceViewContext As BelreZo.SIrsaliyeGartevia.ReceiptAdviceViewContext) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchViewResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetReceiptAdviceViewAsync
            Return MyBase.Channel.GetReceiptAdviceViewAsync(receiptAdviceViewContext)
        End Function
        
        ''' <summary>
        ''' Shares its ReceiptAdviceViewContext input with GetReceiptAdviceView but returns
        ''' PdfDataResponse, unlike the despatch PDF operations.
        ''' </summary>
        Public Function GetReceiptAdvicePdf(ByVal receiptAdviceViewContext As BelreZo.SIrsaliyeGartevia.ReceiptAdviceViewContext) As BelreZo.SIrsaliyeGartevia.PdfDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetReceiptAdvicePdf
            Return MyBase.Channel.GetReceiptAdvicePdf(receiptAdviceViewContext)
        End Function
        
        Public Function GetReceiptAdvicePdfAsync(ByVal receiptAdviceViewContext As BelreZo.SIrsaliyeGartevia.ReceiptAdviceViewContext) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.PdfDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetReceiptAdvicePdfAsync
            Return MyBase.Channel.GetReceiptAdvicePdfAsync(receiptAdviceViewContext)
        End Function
        
        ''' <summary>
        ''' Both Booleans are positional, so swapping isInbox and isArchived compiles silently. For
        ''' example, isInbox True and isArchived False is passed to the channel exactly as given,
        ''' and swapping them would send False and True instead. The four combinations all reach the
        ''' service unchanged.
        ''' </summary>
        Public Function ChangeDespatchArchiveStatus(ByVal despatchesId() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.ChangeDespatchArchiveStatus
            Return MyBase.Channel.ChangeDespatchArchiveStatus(despatchesId, isInbox, isArchived)
        End Function
        
        Public Function ChangeDespatchArchiveStatusAsync(ByVal despatchesId() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.ChangeDespatchArchiveStatusAsync
            Return MyBase.Channel.ChangeDespatchArchiveStatusAsync(despatchesId, isInbox, isArchived)
        End Function
        
        ''' <summary>
        ''' The method name uses plural Advices, while its query and response types use singular
        ''' Advice. Callers pair InboxReceiptAdviceListQueryModel with
        ''' InboxReceiptAdviceListResponse.
        ''' </summary>
        Public Function GetInboxReceiptAdvicesList(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceListQueryModel) As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceListResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvicesList
            Return MyBase.Channel.GetInboxReceiptAdvicesList(query)
        End Function
        
        Public Function GetInboxReceiptAdvicesListAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceListQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceListResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvicesListAsync
            Return MyBase.Channel.GetInboxReceiptAdvicesListAsync(query)
        End Function
        
        ''' <summary>
        ''' Takes receipt advice document ids, unlike SetDespatchReceiptAdvicesTaken, which takes
        ''' despatch ids. Both return FlagResponse.
        ''' </summary>
        Public Function SetReceiptAdvicesTaken(ByVal receiptAdviceDocumentIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetReceiptAdvicesTaken
            Return MyBase.Channel.SetReceiptAdvicesTaken(receiptAdviceDocumentIds)
        End Function
        
        Public Function SetReceiptAdvicesTakenAsync(ByVal receiptAdviceDocumentIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.SetReceiptAdvicesTakenAsync
            Return MyBase.Channel.SetReceiptAdvicesTakenAsync(receiptAdviceDocumentIds)
        End Function
        
        ''' <summary>
        ''' Shares InboxReceiptAdviceQueryModel with GetInboxReceiptAdvicesData, so one query object
        ''' can fetch either response.
        ''' </summary>
        Public Function GetInboxReceiptAdvices(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceQueryModel) As BelreZo.SIrsaliyeGartevia.InboxReceiptAdvicesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvices
            Return MyBase.Channel.GetInboxReceiptAdvices(query)
        End Function
        
        Public Function GetInboxReceiptAdvicesAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.InboxReceiptAdvicesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvicesAsync
            Return MyBase.Channel.GetInboxReceiptAdvicesAsync(query)
        End Function
        
        ''' <summary>
        ''' Returns InboxReceiptAdviceDataResponse for the same query that GetInboxReceiptAdvices
        ''' answers with InboxReceiptAdvicesResponse.
        ''' </summary>
        Public Function GetInboxReceiptAdvicesData(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceQueryModel) As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceDataResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvicesData
            Return MyBase.Channel.GetInboxReceiptAdvicesData(query)
        End Function
        
        Public Function GetInboxReceiptAdvicesDataAsync(ByVal query As BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.InboxReceiptAdviceDataResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.GetInboxReceiptAdvicesDataAsync
            Return MyBase.Channel.GetInboxReceiptAdvicesDataAsync(query)
        End Function
        
        ''' <summary>
        ''' Has the same id-array and FlagResponse shape as SendDraft and CancelDraft.
        ''' </summary>
        Public Function MoveToDraftStatus(ByVal despatchIds() As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.MoveToDraftStatus
            Return MyBase.Channel.MoveToDraftStatus(despatchIds)
        End Function
        
        Public Function MoveToDraftStatusAsync(ByVal despatchIds() As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.MoveToDraftStatusAsync
            Return MyBase.Channel.MoveToDraftStatusAsync(despatchIds)
        End Function
        
        ''' <summary>
        ''' Takes UblTransformationRequest items yet returns the DespatchIdentitiesResponse that
        ''' SendDespatch returns. Results of both can be handled alike.
        ''' </summary>
        Public Function TransformAndSend(ByVal requests() As BelreZo.SIrsaliyeGartevia.UblTransformationRequest) As BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransformAndSend
            Return MyBase.Channel.TransformAndSend(requests)
        End Function
        
        Public Function TransformAndSendAsync(ByVal requests() As BelreZo.SIrsaliyeGartevia.UblTransformationRequest) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.DespatchIdentitiesResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransformAndSendAsync
            Return MyBase.Channel.TransformAndSendAsync(requests)
        End Function
        
        ''' <summary>
        ''' Has the same signature as TransferOutboxDespatchToAnotherBranch. Picking the inbox or
        ''' outbox form is the only difference, and a wrong choice still compiles.
        ''' </summary>
        Public Function TransferInboxDespatchToAnotherBranch(ByVal despatchIds() As String, ByVal targetBranchAlias As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransferInboxDespatchToAnotherBranch
            Return MyBase.Channel.TransferInboxDespatchToAnotherBranch(despatchIds, targetBranchAlias)
        End Function
        
        Public Function TransferInboxDespatchToAnotherBranchAsync(ByVal despatchIds() As String, ByVal targetBranchAlias As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransferInboxDespatchToAnotherBranchAsync
            Return MyBase.Channel.TransferInboxDespatchToAnotherBranchAsync(despatchIds, targetBranchAlias)
        End Function
        
        ''' <summary>
        ''' The target branch goes in the one targetBranchAlias string, so every id in the array is
        ''' sent with that same target.
        ''' </summary>
        Public Function TransferOutboxDespatchToAnotherBranch(ByVal despatchIds() As String, ByVal targetBranchAlias As String) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransferOutboxDespatchToAnotherBranch
            Return MyBase.Channel.TransferOutboxDespatchToAnotherBranch(despatchIds, targetBranchAlias)
        End Function
        
        Public Function TransferOutboxDespatchToAnotherBranchAsync(ByVal despatchIds() As String, ByVal targetBranchAlias As String) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.TransferOutboxDespatchToAnotherBranchAsync
            Return MyBase.Channel.TransferOutboxDespatchToAnotherBranchAsync(despatchIds, targetBranchAlias)
        End Function
        
        ''' <summary>
        ''' Unlike the send and save operations, takes a single DespatchAdviceType rather than an
        ''' array. Each document needs its own call, and the answer is a FlagResponse.
        ''' </summary>
        Public Function ValidateDespath(ByVal despatch As BelreZo.SIrsaliyeGartevia.DespatchAdviceType) As BelreZo.SIrsaliyeGartevia.FlagResponse Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.ValidateDespath
            Return MyBase.Channel.ValidateDespath(despatch)
        End Function
        
        ''' <summary>
        ''' This is the asynchronous form of ValidateDespath. As with the other Task forms, a
        ''' failure is observed only when the returned Task is awaited.
        ''' </summary>
        Public Function ValidateDespathAsync(ByVal despatch As BelreZo.SIrsaliyeGartevia.DespatchAdviceType) As System.Threading.Tasks.Task(Of BelreZo.SIrsaliyeGartevia.FlagResponse) Implements BelreZo.SIrsaliyeGartevia.IDespatchIntegration.ValidateDespathAsync
            Return MyBase.Channel.ValidateDespathAsync(despatch)
        End Function
    End Class
    
End Namespace
