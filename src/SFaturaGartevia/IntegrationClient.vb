Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.ServiceModel


Namespace SFaturaGartevia
    
    ''' <summary>
    ''' Typed client for the e-invoice contract. Every operation forwards straight to the channel.
    ''' A call that faults leaves the client Faulted; Abort it and create a new one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class IntegrationClient
        Inherits System.ServiceModel.ClientBase(Of BelreZo.SFaturaGartevia.IIntegration)
        Implements BelreZo.SFaturaGartevia.IIntegration
        
        ''' <summary>
        ''' Takes the endpoint for this contract from the application config.
        ''' </summary>
        Public Sub New()
            ' Construction throws unless the config holds exactly one endpoint for this contract.
            ' If it holds several, use the overload below and pass the endpoint's name.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' endpointConfigurationName selects the endpoint element by its name attribute, so one
        ''' config can hold several endpoints for this contract, for example one per environment.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces only the address of the named endpoint. The binding and behaviors
        ''' still come from that config entry.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the EndpointAddress object can also carry an identity
        ''' and headers besides the URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no config at all. The caller supplies both the binding and the address, so the
        ''' endpoint can be built entirely in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The whole array goes out in one message, and the reply's Value holds InvoiceIdentity
        ''' entries. A normal return only means the exchange completed, so check IsSucceded on the
        ''' reply before reading Value.
        ''' </summary>
        Public Function SendInvoice(ByVal invoices() As BelreZo.SFaturaGartevia.InvoiceInfo) As BelreZo.SFaturaGartevia.InvoiceIdentitiesResponse Implements BelreZo.SFaturaGartevia.IIntegration.SendInvoice
            ' Channel is created on first use from the factory the constructor set up, and every
            ' later call on this instance goes through that same channel.
            Return MyBase.Channel.SendInvoice(invoices)
        End Function
        
        ''' <summary>
        ''' Returns a Task whose result has the same reply type as the synchronous call. Await it
        ''' before reading IsSucceded or Value.
        ''' </summary>
        Public Function SendInvoiceAsync(ByVal invoices() As BelreZo.SFaturaGartevia.InvoiceInfo) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.InvoiceIdentitiesResponse) Implements BelreZo.SFaturaGartevia.IIntegration.SendInvoiceAsync
            Return MyBase.Channel.SendInvoiceAsync(invoices)
        End Function
        
        ''' <summary>
        ''' pagination is passed through untouched. The reply's Value is a
        ''' PagedResponseOfSystemUser, so the users themselves sit one level deeper, in Value.Items.
        ''' </summary>
        Public Function GetEInvoiceUsers(ByVal pagination As BelreZo.SFaturaGartevia.PagedQueryContext) As BelreZo.SFaturaGartevia.SystemUsersResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetEInvoiceUsers
            Return MyBase.Channel.GetEInvoiceUsers(pagination)
        End Function
        
        Public Function GetEInvoiceUsersAsync(ByVal pagination As BelreZo.SFaturaGartevia.PagedQueryContext) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.SystemUsersResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetEInvoiceUsersAsync
            Return MyBase.Channel.GetEInvoiceUsersAsync(pagination)
        End Function
        
        ''' <summary>
        ''' vknTckn is the only key sent. The reply's Value groups that user's Definition with
        ''' separate receiver-box and sender-box alias arrays.
        ''' </summary>
        Public Function GetUserAliasses(ByVal vknTckn As String) As BelreZo.SFaturaGartevia.UserAliassesResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetUserAliasses
            Return MyBase.Channel.GetUserAliasses(vknTckn)
        End Function
        
        Public Function GetUserAliassesAsync(ByVal vknTckn As String) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.UserAliassesResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetUserAliassesAsync
            Return MyBase.Channel.GetUserAliassesAsync(vknTckn)
        End Function
        
        ''' <summary>
        ''' Inbox and outbox listings take different query model types and return different paged
        ''' types, so one query object cannot serve both calls.
        ''' </summary>
        Public Function GetInboxInvoiceList(ByVal query As BelreZo.SFaturaGartevia.InboxInvoiceListQueryModel) As BelreZo.SFaturaGartevia.InboxInvoiceListResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoiceList
            Return MyBase.Channel.GetInboxInvoiceList(query)
        End Function
        
        Public Function GetInboxInvoiceListAsync(ByVal query As BelreZo.SFaturaGartevia.InboxInvoiceListQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.InboxInvoiceListResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoiceListAsync
            Return MyBase.Channel.GetInboxInvoiceListAsync(query)
        End Function
        
        Public Function GetOutboxInvoiceList(ByVal query As BelreZo.SFaturaGartevia.OutboxInvoiceListQueryModel) As BelreZo.SFaturaGartevia.OutboxInvoiceListResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetOutboxInvoiceList
            Return MyBase.Channel.GetOutboxInvoiceList(query)
        End Function
        
        Public Function GetOutboxInvoiceListAsync(ByVal query As BelreZo.SFaturaGartevia.OutboxInvoiceListQueryModel) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.OutboxInvoiceListResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetOutboxInvoiceListAsync
            Return MyBase.Channel.GetOutboxInvoiceListAsync(query)
        End Function
        
        ''' <summary>
        ''' The reply's Value is an InvoiceInfo, the same type SendInvoice takes. The Data variants
        ''' below instead return an InvoiceData inside an InvoiceDataResponse.
        ''' </summary>
        Public Function GetInboxInvoice(ByVal invoiceId As String) As BelreZo.SFaturaGartevia.InvoiceResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoice
            Return MyBase.Channel.GetInboxInvoice(invoiceId)
        End Function
        
        Public Function GetInboxInvoiceAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.InvoiceResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoiceAsync
            Return MyBase.Channel.GetInboxInvoiceAsync(invoiceId)
        End Function
        
        ''' <summary>
        ''' Inbox and outbox data share the reply type InvoiceDataResponse, so only the method
        ''' chosen tells which box invoiceId is looked up in.
        ''' </summary>
        Public Function GetInboxInvoiceData(ByVal invoiceId As String) As BelreZo.SFaturaGartevia.InvoiceDataResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoiceData
            Return MyBase.Channel.GetInboxInvoiceData(invoiceId)
        End Function
        
        Public Function GetInboxInvoiceDataAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.InvoiceDataResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetInboxInvoiceDataAsync
            Return MyBase.Channel.GetInboxInvoiceDataAsync(invoiceId)
        End Function
        
        Public Function GetOutboxInvoiceData(ByVal invoiceId As String) As BelreZo.SFaturaGartevia.InvoiceDataResponse Implements BelreZo.SFaturaGartevia.IIntegration.GetOutboxInvoiceData
            Return MyBase.Channel.GetOutboxInvoiceData(invoiceId)
        End Function
        
        Public Function GetOutboxInvoiceDataAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.InvoiceDataResponse) Implements BelreZo.SFaturaGartevia.IIntegration.GetOutboxInvoiceDataAsync
            Return MyBase.Channel.GetOutboxInvoiceDataAsync(invoiceId)
        End Function
        
        ''' <summary>
        ''' All entries travel in one call, and the outcome comes back as a single FlagResponse
        ''' rather than one result per entry.
        ''' </summary>
        Public Function SendDocumentResponse(ByVal responses() As BelreZo.SFaturaGartevia.DocumentResponseInfo) As BelreZo.SFaturaGartevia.FlagResponse Implements BelreZo.SFaturaGartevia.IIntegration.SendDocumentResponse
            Return MyBase.Channel.SendDocumentResponse(responses)
        End Function
        
        Public Function SendDocumentResponseAsync(ByVal responses() As BelreZo.SFaturaGartevia.DocumentResponseInfo) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.FlagResponse) Implements BelreZo.SFaturaGartevia.IIntegration.SendDocumentResponseAsync
            Return MyBase.Channel.SendDocumentResponseAsync(responses)
        End Function
        
        ''' <summary>
        ''' The reply is a FlagResponse, so the outcome is a Boolean Value next to the inherited
        ''' IsSucceded and Message.
        ''' </summary>
        Public Function CancelEArchiveInvoice(ByVal cancelInvoiceContext As BelreZo.SFaturaGartevia.EArchiveCancelInvoiceContext) As BelreZo.SFaturaGartevia.FlagResponse Implements BelreZo.SFaturaGartevia.IIntegration.CancelEArchiveInvoice
            Return MyBase.Channel.CancelEArchiveInvoice(cancelInvoiceContext)
        End Function
        
        Public Function CancelEArchiveInvoiceAsync(ByVal cancelInvoiceContext As BelreZo.SFaturaGartevia.EArchiveCancelInvoiceContext) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.FlagResponse) Implements BelreZo.SFaturaGartevia.IIntegration.CancelEArchiveInvoiceAsync
            Return MyBase.Channel.CancelEArchiveInvoiceAsync(cancelInvoiceContext)
        End Function
        
        ''' <summary>
        ''' isInbox and isArchived apply to every id in invoiceIds. Mixing inbox and outbox ids, or
        ''' archiving some while unarchiving others, takes separate calls.
        ''' </summary>
        Public Function ChangeInvoiceArchiveStatus(ByVal invoiceIds() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As BelreZo.SFaturaGartevia.FlagResponse Implements BelreZo.SFaturaGartevia.IIntegration.ChangeInvoiceArchiveStatus
            Return MyBase.Channel.ChangeInvoiceArchiveStatus(invoiceIds, isInbox, isArchived)
        End Function
        
        Public Function ChangeInvoiceArchiveStatusAsync(ByVal invoiceIds() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As System.Threading.Tasks.Task(Of BelreZo.SFaturaGartevia.FlagResponse) Implements BelreZo.SFaturaGartevia.IIntegration.ChangeInvoiceArchiveStatusAsync
            Return MyBase.Channel.ChangeInvoiceArchiveStatusAsync(invoiceIds, isInbox, isArchived)
        End Function
        
    End Class
    
End Namespace
