Option Strict On
Option Explicit On


Namespace SFaturaGartevia
    
    ''' <summary>
    ''' The e-invoice contract of the integrator. The endpoint configuration finds it by the
    ''' ConfigurationName string. Every operation is declared twice, blocking and returning a Task,
    ''' with the same Action, so WCF treats each pair as one operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/", ConfigurationName:="SFaturaGartevia.IIntegration", SessionMode:=System.ServiceModel.SessionMode.NotAllowed)>  _
    Public Interface IIntegration
        
        ''' <summary>
        ''' Sends the invoices in one message. The reply carries the id and number the service gave each one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/SendInvoice", ReplyAction:="http://tempuri.org/IIntegration/SendInvoiceResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function SendInvoice(ByVal invoices() As Global.BelreZo.SFaturaGartevia.InvoiceInfo) As Global.BelreZo.SFaturaGartevia.InvoiceIdentitiesResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/SendInvoice", ReplyAction:="http://tempuri.org/IIntegration/SendInvoiceResponse")>  _
        Function SendInvoiceAsync(ByVal invoices() As Global.BelreZo.SFaturaGartevia.InvoiceInfo) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.InvoiceIdentitiesResponse)
        
        ''' <summary>
        ''' Pages through the registered e-invoice users.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetEInvoiceUsers", ReplyAction:="http://tempuri.org/IIntegration/GetEInvoiceUsersResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetEInvoiceUsers(ByVal pagination As Global.BelreZo.SFaturaGartevia.PagedQueryContext) As Global.BelreZo.SFaturaGartevia.SystemUsersResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetEInvoiceUsers", ReplyAction:="http://tempuri.org/IIntegration/GetEInvoiceUsersResponse")>  _
        Function GetEInvoiceUsersAsync(ByVal pagination As Global.BelreZo.SFaturaGartevia.PagedQueryContext) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.SystemUsersResponse)
        
        ''' <summary>
        ''' The receiver and sender aliases of one registered user, with its definition.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetUserAliasses", ReplyAction:="http://tempuri.org/IIntegration/GetUserAliassesResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetUserAliasses(ByVal vknTckn As String) As Global.BelreZo.SFaturaGartevia.UserAliassesResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetUserAliasses", ReplyAction:="http://tempuri.org/IIntegration/GetUserAliassesResponse")>  _
        Function GetUserAliassesAsync(ByVal vknTckn As String) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.UserAliassesResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoiceList", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceListResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetInboxInvoiceList(ByVal query As Global.BelreZo.SFaturaGartevia.InboxInvoiceListQueryModel) As Global.BelreZo.SFaturaGartevia.InboxInvoiceListResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoiceList", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceListResponse")>  _
        Function GetInboxInvoiceListAsync(ByVal query As Global.BelreZo.SFaturaGartevia.InboxInvoiceListQueryModel) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.InboxInvoiceListResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetOutboxInvoiceList", ReplyAction:="http://tempuri.org/IIntegration/GetOutboxInvoiceListResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetOutboxInvoiceList(ByVal query As Global.BelreZo.SFaturaGartevia.OutboxInvoiceListQueryModel) As Global.BelreZo.SFaturaGartevia.OutboxInvoiceListResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetOutboxInvoiceList", ReplyAction:="http://tempuri.org/IIntegration/GetOutboxInvoiceListResponse")>  _
        Function GetOutboxInvoiceListAsync(ByVal query As Global.BelreZo.SFaturaGartevia.OutboxInvoiceListQueryModel) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.OutboxInvoiceListResponse)
        
        ''' <summary>
        ''' One incoming invoice as its UBL document.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoice", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetInboxInvoice(ByVal invoiceId As String) As Global.BelreZo.SFaturaGartevia.InvoiceResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoice", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceResponse")>  _
        Function GetInboxInvoiceAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.InvoiceResponse)
        
        ''' <summary>
        ''' The UBL XML of one incoming invoice, as bytes.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoiceData", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceDataResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetInboxInvoiceData(ByVal invoiceId As String) As Global.BelreZo.SFaturaGartevia.InvoiceDataResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetInboxInvoiceData", ReplyAction:="http://tempuri.org/IIntegration/GetInboxInvoiceDataResponse")>  _
        Function GetInboxInvoiceDataAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.InvoiceDataResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetOutboxInvoiceData", ReplyAction:="http://tempuri.org/IIntegration/GetOutboxInvoiceDataResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function GetOutboxInvoiceData(ByVal invoiceId As String) As Global.BelreZo.SFaturaGartevia.InvoiceDataResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/GetOutboxInvoiceData", ReplyAction:="http://tempuri.org/IIntegration/GetOutboxInvoiceDataResponse")>  _
        Function GetOutboxInvoiceDataAsync(ByVal invoiceId As String) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.InvoiceDataResponse)
        
        ''' <summary>
        ''' Answers incoming commercial invoices: approval or declination with a reason.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/SendDocumentResponse", ReplyAction:="http://tempuri.org/IIntegration/SendDocumentResponseResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function SendDocumentResponse(ByVal responses() As Global.BelreZo.SFaturaGartevia.DocumentResponseInfo) As Global.BelreZo.SFaturaGartevia.FlagResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/SendDocumentResponse", ReplyAction:="http://tempuri.org/IIntegration/SendDocumentResponseResponse")>  _
        Function SendDocumentResponseAsync(ByVal responses() As Global.BelreZo.SFaturaGartevia.DocumentResponseInfo) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.FlagResponse)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/CancelEArchiveInvoice", ReplyAction:="http://tempuri.org/IIntegration/CancelEArchiveInvoiceResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function CancelEArchiveInvoice(ByVal cancelInvoiceContext As Global.BelreZo.SFaturaGartevia.EArchiveCancelInvoiceContext) As Global.BelreZo.SFaturaGartevia.FlagResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/CancelEArchiveInvoice", ReplyAction:="http://tempuri.org/IIntegration/CancelEArchiveInvoiceResponse")>  _
        Function CancelEArchiveInvoiceAsync(ByVal cancelInvoiceContext As Global.BelreZo.SFaturaGartevia.EArchiveCancelInvoiceContext) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.FlagResponse)
        
        ''' <summary>
        ''' Sets or clears the archive flag of inbox (isInbox True) or outbox invoices.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/ChangeInvoiceArchiveStatus", ReplyAction:="http://tempuri.org/IIntegration/ChangeInvoiceArchiveStatusResponse"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.LogRecordItem)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.QuantityType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.AmountType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.NumericType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TextType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.CodeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.TimeType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.DateType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IndicatorType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.IdentifierType)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.InvoiceListItemBase)),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(Global.BelreZo.SFaturaGartevia.EntityBase))>  _
        Function ChangeInvoiceArchiveStatus(ByVal invoiceIds() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As Global.BelreZo.SFaturaGartevia.FlagResponse
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IIntegration/ChangeInvoiceArchiveStatus", ReplyAction:="http://tempuri.org/IIntegration/ChangeInvoiceArchiveStatusResponse")>  _
        Function ChangeInvoiceArchiveStatusAsync(ByVal invoiceIds() As String, ByVal isInbox As Boolean, ByVal isArchived As Boolean) As System.Threading.Tasks.Task(Of Global.BelreZo.SFaturaGartevia.FlagResponse)
        
    End Interface
    
End Namespace
