Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace SFaturaGartevia
    
    ''' <summary>
    ''' Life-cycle status of an invoice at the integrator. The members carry no explicit values, so
    ''' the numbers follow this order (NotPrepared = 0 ... Error = 12); lists and filters send the name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceStatus
        
        '''<remarks/>
        NotPrepared
        
        '''<remarks/>
        NotSend
        
        '''<remarks/>
        Draft
        
        '''<remarks/>
        Canceled
        
        '''<remarks/>
        [Return]
        
        '''<remarks/>
        Queued
        
        '''<remarks/>
        Processing
        
        '''<remarks/>
        SentToGib
        
        '''<remarks/>
        Approved
        
        '''<remarks/>
        WaitingForAprovement
        
        '''<remarks/>
        Declined
        
        '''<remarks/>
        EArchivedCanceled
        
        '''<remarks/>
        [Error]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceTypes
        
        '''<remarks/>
        SATIS
        
        '''<remarks/>
        IADE
        
        '''<remarks/>
        TEVKIFAT
        
        '''<remarks/>
        ISTISNA
        
        '''<remarks/>
        OZELMATRAH
        
        '''<remarks/>
        IHRACKAYITLI
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceTipType
        
        '''<remarks/>
        [Default]
        
        '''<remarks/>
        Collector
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum EnvelopeStatus
        
        '''<remarks/>
        Waiting
        
        '''<remarks/>
        Processing
        
        '''<remarks/>
        Success
        
        '''<remarks/>
        [Error]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceScenarioType
        
        '''<remarks/>
        eInvoice
        
        '''<remarks/>
        eArchive
    End Enum
    
    ''' <summary>
    ''' Which way an invoice is sent. Automated leaves the choice to the service: e-invoice when the
    ''' target is a registered e-invoice user, e-archive otherwise.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceScenarioChoosen
        
        '''<remarks/>
        eInvoice
        
        '''<remarks/>
        eArchive
        
        '''<remarks/>
        Automated
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceDeliveryType
        
        '''<remarks/>
        Paper
        
        '''<remarks/>
        Electronic
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum DocumentResponseStatus
        
        '''<remarks/>
        Approved
        
        '''<remarks/>
        Declined
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum DocumentResponseEntityStatus
        
        '''<remarks/>
        Success
        
        '''<remarks/>
        [Error]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum InvoiceListSortingColumn
        
        '''<remarks/>
        CreateDate
        
        '''<remarks/>
        ExecutionDate
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum QuerySortMode
        
        '''<remarks/>
        [Default]
        
        '''<remarks/>
        Ascending
        
        '''<remarks/>
        Descending
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum SystemDocumentType
        
        '''<remarks/>
        OutboxInvoice
        
        '''<remarks/>
        InboxInvoice
        
        '''<remarks/>
        OutboxDespatch
        
        '''<remarks/>
        InboxDespatch
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute()>  _
    Public Enum DocumentAccessFileType
        
        '''<remarks/>
        Xml = 1
        
        '''<remarks/>
        Html = 2
        
        '''<remarks/>
        Pdf = 4
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute()>  _
    Public Enum ProductType
        
        '''<remarks/>
        eInvoice = 1
        
        '''<remarks/>
        eArchive = 2
        
        '''<remarks/>
        eDespatch = 4
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum CustomerType
        
        '''<remarks/>
        Company
        
        '''<remarks/>
        Person
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum CustomerOwnerType
        
        '''<remarks/>
        [Default]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum CustomerSourceType
        
        '''<remarks/>
        [Default]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum PhoneType
        
        '''<remarks/>
        Landline
        
        '''<remarks/>
        Mobile
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceLogItem
        Inherits LogRecordItem
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class MailingInformation
        Inherits Object
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SmsMessageInformation
        Inherits Object
        
    End Class
    
    ''' <summary>
    ''' One invoice to send: the UBL document itself (the Invoice element in the UBL Invoice-2
    ''' namespace), the receiver, the e-archive details and the chosen scenario.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Nothing. XmlElementAttribute leaves IsNullable False, so while the field is
        ''' Nothing the serializer writes no Invoice element at all rather than an empty one.
        ''' </summary>
        Private invoiceField As InvoiceType
        
        ''' <summary>
        ''' Like the other reference fields, this stays Nothing until a caller or the deserializer
        ''' sets it, and it is then left out of the XML.
        ''' </summary>
        Private targetCustomerField As CustomerInfo
        
        ''' <summary>
        ''' The class does not check this against Scenario. A caller can send e-archive details with
        ''' Scenario set to eInvoice, or leave them out with eArchive, and nothing here objects.
        ''' </summary>
        Private eArchiveInvoiceInfoField As EArchiveInvoiceInformation
        
        ''' <summary>
        ''' A value type, so it is never Nothing. An InvoiceInfo whose Scenario was never set
        ''' carries 0, which is eInvoice, the first member of InvoiceScenarioChoosen, not Automated.
        ''' </summary>
        Private scenarioField As InvoiceScenarioChoosen
        
        ''' <summary>
        ''' Stored exactly as given, with no check on format, length or uniqueness.
        ''' </summary>
        Private localDocumentIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:Invoice-2", Order:=0)>  _
        Public Property Invoice() As InvoiceType
            Get
                ' Returns the stored reference itself. Changes made through it to the InvoiceType
                ' therefore do not raise PropertyChanged on this object.
                Return Me.invoiceField
            End Get
            Set
                Me.invoiceField = value
                ' The field is assigned before the event is raised, so a handler that reads
                ' Invoice already sees the new value. The event fires on every assignment, even
                ' one that stores the same reference again.
                Me.RaisePropertyChanged("Invoice")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TargetCustomer() As CustomerInfo
            Get
                ' Order:=1 places TargetCustomer right after Invoice. Once any member of a class
                ' has an Order, XmlSerializer demands one on every serialized member, so a new
                ' property here needs its own Order value.
                Return Me.targetCustomerField
            End Get
            Set
                Me.targetCustomerField = value
                ' The string must match the property name exactly, because handlers and bindings
                ' look the property up by it. A misspelt name would make them miss the change.
                Me.RaisePropertyChanged("TargetCustomer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property EArchiveInvoiceInfo() As EArchiveInvoiceInformation
            Get
                ' Returns Nothing whenever the element was absent from the XML, so code reading a
                ' received invoice should test for Nothing before using its members.
                Return Me.eArchiveInvoiceInfoField
            End Get
            Set
                Me.eArchiveInvoiceInfoField = value
                Me.RaisePropertyChanged("EArchiveInvoiceInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Scenario() As InvoiceScenarioChoosen
            Get
                ' Reads back as eInvoice for a freshly constructed object, so code that wants the
                ' service to choose must assign Automated before sending.
                Return Me.scenarioField
            End Get
            Set
                Me.scenarioField = value
                Me.RaisePropertyChanged("Scenario")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property LocalDocumentId() As String
            Get
                ' Order:=4 makes LocalDocumentId the last element of the five. The XML is written
                ' in this sequence, and reading a reply expects the same order.
                Return Me.localDocumentIdField
            End Get
            Set
                Me.localDocumentIdField = value
                ' As with the other setters, the event is raised after the field changes, so a
                ' listener never sees the old value through the getter.
                Me.RaisePropertyChanged("LocalDocumentId")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared on this class alone. VB's RaiseEvent does nothing while no handler is attached,
        ''' so setters cost little when nothing listens.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class funnels through here, so one place decides how change
        ''' notifications are built.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built per call. Me is the sender, so a handler
            ' shared by many objects can tell which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Common part of every reply. IsSucceded tells whether the service carried out the call;
    ''' Message holds its explanation when it did not. Each derived reply adds its Value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FlagResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceIdentitiesResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUsersResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserAliassesResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceListResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxInvoiceListResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceDataResponse))>  _
    Partial Public Class Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean, so a reply whose XML lacks this element reads as False, the same as an explicit
        ''' failure.
        ''' </summary>
        Private isSuccededField As Boolean
        
        ''' <summary>
        ''' Can be Nothing, for example when the service sends no text. Callers should test it
        ''' before using it as a string.
        ''' </summary>
        Private messageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IsSucceded() As Boolean
            Get
                ' All derived replies inherit this getter, so generic code can check any reply
                ' through a Response reference without knowing its Value type.
                Return Me.isSuccededField
            End Get
            Set
                Me.isSuccededField = value
                ' Raises through the same event that derived Value setters use, so one handler on
                ' a reply sees both status and payload changes.
                Me.RaisePropertyChanged("IsSucceded")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                ' The event name is the literal "Message", the same name a binding would use to
                ' watch this property.
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        ''' <summary>
        ''' The only PropertyChanged event for Response and all its derived replies. None of the
        ''' derived classes shown declare their own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so the Value setters of FlagResponse and the other derived replies call this
        ''' method, and their changes arrive through the single event above.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, which for a derived reply is the derived object itself, not a
            ' separate Response.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class FlagResponse
        Inherits Response
        
        ''' <summary>
        ''' In the XML this element follows IsSucceded and Message, because XmlSerializer writes
        ''' base class members before derived ones. That is why Order restarts at 0 here without
        ''' clashing.
        ''' </summary>
        Private valueField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As Boolean
            Get
                ' Stays False until set or deserialized, so a reply missing this element cannot be
                ' told apart from one that sent False.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' RaisePropertyChanged resolves to the Protected method inherited from Response,
                ' since this class declares no event of its own.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceIdentitiesResponse
        Inherits Response
        
        ''' <summary>
        ''' XmlArray wraps the entries: the reply has one Value element with one child element per
        ''' InvoiceIdentity. The Items property of PagedResponseOfSystemUser, by contrast, repeats
        ''' its entries without a wrapper.
        ''' </summary>
        Private valueField() As InvoiceIdentity
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
        Public Property Value() As InvoiceIdentity()
            Get
                ' Returns the array itself, not a copy, so writing into its slots changes this
                ' reply without raising PropertyChanged.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Fires only when the whole array is replaced, not when its contents change.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUsersResponse
        Inherits Response
        
        ''' <summary>
        ''' Value nests one more level down: the users are reached through
        ''' SystemUsersResponse.Value.Items.
        ''' </summary>
        Private valueField As PagedResponseOfSystemUser
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfSystemUser
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PagedResponseOfSystemUser
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlElement on an array writes each SystemUser as its own Items element directly under
        ''' the parent, with no wrapper. For two users, the XML holds two sibling Items elements.
        ''' </summary>
        Private itemsField() As SystemUser
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As SystemUser()
            Get
                ' Returns the stored array reference, so edits to its elements bypass the setter
                ' and raise no event.
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' This paged type is not derived from Response, so it carries its own event. Changes to
        ''' Items do not surface on the enclosing SystemUsersResponse.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as in Response: the event args are built per call and the sender is
            ' this object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class UserAliassesResponse
        Inherits Response
        
        ''' <summary>
        ''' Holds the whole alias set for the key sent to GetUserAliasses. It is Nothing until set
        ''' or deserialized.
        ''' </summary>
        Private valueField As UserAliasses
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As UserAliasses
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class UserAliasses
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The user's Definition is kept apart from the two alias arrays, so it can be present
        ''' while either array is Nothing.
        ''' </summary>
        Private definitionField As SystemUserDefinition
        
        ''' <summary>
        ''' XmlArray wraps these aliases in their own element. Because the field starts as Nothing,
        ''' code reading it should allow for Nothing as well as an empty array.
        ''' </summary>
        Private receiverboxAliasesField() As SystemUserAlias
        
        ''' <summary>
        ''' Kept separate from ReceiverboxAliases, so one alias can appear in both arrays. Nothing
        ''' here merges or deduplicates them.
        ''' </summary>
        Private senderboxAliasesField() As SystemUserAlias
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Definition() As SystemUserDefinition
            Get
                ' Returns the stored object, so changes to its members do not raise
                ' PropertyChanged here.
                Return Me.definitionField
            End Get
            Set
                Me.definitionField = value
                Me.RaisePropertyChanged("Definition")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
        Public Property ReceiverboxAliases() As SystemUserAlias()
            Get
                Return Me.receiverboxAliasesField
            End Get
            Set
                Me.receiverboxAliasesField = value
                ' Fires when the array reference is replaced, not when an element inside it
                ' changes.
                Me.RaisePropertyChanged("ReceiverboxAliases")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property SenderboxAliases() As SystemUserAlias()
            Get
                Return Me.senderboxAliasesField
            End Get
            Set
                Me.senderboxAliasesField = value
                ' Uses the same event as the other two properties, so a listener filters by
                ' PropertyName to react to one list only.
                Me.RaisePropertyChanged("SenderboxAliases")
            End Set
        End Property
        
        ''' <summary>
        ''' UserAliasses is not a Response, so this event is separate from the one on the enclosing
        ''' UserAliassesResponse.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this UserAliasses object, not the reply that contains it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxInvoiceListResponse
        Inherits Response
        
        ''' <summary>
        ''' Inbox and outbox listings use distinct paged types, so code written for one box cannot
        ''' take the other's reply.
        ''' </summary>
        Private valueField As PagedResponseOfInboxInvoiceListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfInboxInvoiceListItem
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Raises through Response's event, like every derived reply's Value setter.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxInvoiceListResponse
        Inherits Response
        
        ''' <summary>
        ''' Mirrors InboxInvoiceListResponse, but the separate paged type keeps outbox list items
        ''' distinct from inbox ones.
        ''' </summary>
        Private valueField As PagedResponseOfOutboxInvoiceListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfOutboxInvoiceListItem
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceResponse
        Inherits Response
        
        ''' <summary>
        ''' Reuses InvoiceInfo, the type SendInvoice takes. A reply that omits Scenario therefore
        ''' reads as eInvoice, and one that omits Invoice leaves it Nothing.
        ''' </summary>
        Private valueField As InvoiceInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As InvoiceInfo
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Replacing Value raises the event once for the reply. Later changes inside the
                ' InvoiceInfo raise only that object's own event.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceDataResponse
        Inherits Response
        
        ''' <summary>
        ''' Both GetInboxInvoiceData and GetOutboxInvoiceData return this type, so the reply alone
        ''' does not say which box it came from.
        ''' </summary>
        Private valueField As InvoiceData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As InvoiceData
            Get
                ' Returns Nothing until set or deserialized, so check IsSucceded and test for
                ' Nothing before reading members of the InvoiceData.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Last setter in this group. Like every derived reply, it notifies through the
                ' PropertyChanged event declared on Response.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
    End Class
    
End Namespace
