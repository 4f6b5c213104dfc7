' Ten classes hold the data that is read from and written to XML by System.Xml.Serialization,
' covering user aliases, user definitions, product information requests, company details, usage
' reports, envelopes and cloned invoice pairs. Each public property keeps its value in a private
' field, and its setter stores the value before calling RaisePropertyChanged with the property's
' name. XmlSerializer also goes through these setters when it reads XML, so change notifications
' fire during deserialization as well. Five classes inherit from entity base types and call the
' RaisePropertyChanged they inherit, while the other five declare their own PropertyChanged event
' and raiser. The only link between classes is composition: CustomerSummaryUsageReport holds one
' Last10DaysReport and an array of MonthlyReportItem.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace SFaturaGartevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUserAlias
        Inherits EntityBaseInt
        
        ''' <summary>
        ''' Holds the value of the bracketed [Alias] property; the brackets only escape the VB
        ''' keyword, and the XML attribute is still named Alias. A Nothing value leaves the
        ''' attribute out of the output.
        ''' </summary>
        Private aliasField As String
        
        ''' <summary>
        ''' Integer here, while the Type properties on SystemUserDefinition and SystemUser are
        ''' strings. As a value type it is always written, so an alias whose Type was never set
        ''' serializes as Type="0".
        ''' </summary>
        Private typeField As Integer
        
        ''' <summary>
        ''' Kept as plain text with no date parsing, so whatever string the XML carries is stored
        ''' unchanged and written back unchanged.
        ''' </summary>
        Private systemCreateDateField As String
        
        Private systemDeleteDateField As String
        
        ''' <summary>
        ''' Defaults to False and, being a Boolean attribute, is always written as "true" or
        ''' "false", so an unset alias reads back as disabled.
        ''' </summary>
        Private enabledField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Alias]() As String
            Get
                Return Me.aliasField
            End Get
            Set
                ' The field is assigned before the notification so that any handler reading Alias
                ' back sees the new value.
                Me.aliasField = value
                ' The literal must match the property name exactly; renaming the property without
                ' changing this string leaves bound listeners watching a name that never fires. No
                ' equality check comes first, so assigning the current value still raises a
                ' notification.
                Me.RaisePropertyChanged("Alias")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Type]() As Integer
            Get
                ' Returns the stored number with no mapping; what each Type number means is not
                ' defined in this class.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                ' Raised on every assignment, including the one XmlSerializer makes when it reads
                ' the Type attribute.
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemCreateDate() As String
            Get
                Return Me.systemCreateDateField
            End Get
            Set
                Me.systemCreateDateField = value
                ' Like the other setters, this calls the base type's RaisePropertyChanged; this
                ' class declares no event of its own.
                Me.RaisePropertyChanged("SystemCreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemDeleteDate() As String
            Get
                Return Me.systemDeleteDateField
            End Get
            Set
                Me.systemDeleteDateField = value
                ' A Nothing delete date keeps the SystemDeleteDate attribute out of the XML
                ' entirely rather than writing it empty.
                Me.RaisePropertyChanged("SystemDeleteDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
                Me.RaisePropertyChanged("Enabled")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUserDefinition
        Inherits EntityBaseInt
        
        ''' <summary>
        ''' Unlike the string dates in this file this is a real Date, so XmlSerializer writes it in
        ''' xs:dateTime form and rejects text it cannot parse. If never set it stays at
        ''' Date.MinValue and that value is written.
        ''' </summary>
        Private createDateUtcField As Date
        
        ''' <summary>
        ''' Strings in this class are attributes; any left as Nothing are omitted from the element.
        ''' </summary>
        Private identifierField As String
        
        Private titleField As String
        
        ''' <summary>
        ''' String-typed, unlike SystemUserAlias.Type, so both types cannot be copied between
        ''' without conversion.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' Stored as text alongside the typed CreateDateUtc; nothing here keeps the two in step.
        ''' </summary>
        Private systemCreateDateField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property CreateDateUtc() As Date
            Get
                Return Me.createDateUtcField
            End Get
            Set
                Me.createDateUtcField = value
                ' The notification name matches the property so binding by name works.
                Me.RaisePropertyChanged("CreateDateUtc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                Me.RaisePropertyChanged("Identifier")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                ' Setting the same title again still raises PropertyChanged because no comparison
                ' is made.
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemCreateDate() As String
            Get
                Return Me.systemCreateDateField
            End Get
            Set
                Me.systemCreateDateField = value
                ' Notifications in this class go through the inherited RaisePropertyChanged.
                Me.RaisePropertyChanged("SystemCreateDate")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ProductInformationRequest
        Inherits EntityCreateHistory
        
        ''' <summary>
        ''' These properties are XML elements with Order 0 to 4, which fixes their sequence in the
        ''' output and in what the reader expects. Once any element member has an Order,
        ''' XmlSerializer requires all of them to have one, so a new element property here needs
        ''' Order 5. The enum is written by member name, and a name that is not in the enum makes
        ''' deserialization fail.
        ''' </summary>
        Private productTypeEnumField As ProductType
        
        ''' <summary>
        ''' Nullable with IsNullable true: when Nothing, the element is still written, marked
        ''' xsi:nil, rather than dropped, and a nil element reads back as Nothing.
        ''' </summary>
        Private dateField As System.Nullable(Of Date)
        
        Private nameField As String
        
        ''' <summary>
        ''' A Nothing string element is omitted because IsNullable is not set on it.
        ''' </summary>
        Private phoneNumberField As String
        
        ''' <summary>
        ''' No format check is made; any text is accepted and stored.
        ''' </summary>
        Private emailAddressField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ProductTypeEnum() As ProductType
            Get
                Return Me.productTypeEnumField
            End Get
            Set
                Me.productTypeEnumField = value
                ' Raised after the enum field is stored, so handlers see the new product type.
                Me.RaisePropertyChanged("ProductTypeEnum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property [Date]() As System.Nullable(Of Date)
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                ' The name passed is "Date", the XML and property name, not the bracketed [Date]
                ' spelling.
                Me.RaisePropertyChanged("Date")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' Each assignment notifies, even when the name is unchanged.
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
                ' Last element in the Order 0 to 4 sequence.
                Me.RaisePropertyChanged("EmailAddress")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CompanyBaseEntity
        Inherits EntityUpdatedHistory
        
        ''' <summary>
        ''' Elements here run from Order 0 to Order 12, so a new element member needs Order 13 or
        ''' the serializer will reject the type.
        ''' </summary>
        Private branchNameField As String
        
        Private branchNoField As String
        
        Private businessDescriptionField As String
        
        Private emailField As String
        
        Private faxNumberField As String
        
        ''' <summary>
        ''' Any Integer is stored with no range check; 0 is both the default and what an unset value
        ''' serializes as.
        ''' </summary>
        Private fiscalYearMonthField As Integer
        
        Private phoneNumberField As String
        
        ''' <summary>
        ''' Serialized by enum member name, in position 7 of the element sequence.
        ''' </summary>
        Private phoneTypeEnumField As PhoneType
        
        ''' <summary>
        ''' Nothing serializes as an xsi:nil element, while a value writes the date in xs:dateTime
        ''' form.
        ''' </summary>
        Private ledgerStartDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' The four ledger integers are value types, so each is always written and reads back as 0
        ''' when never set.
        ''' </summary>
        Private ledgerMasterCounterField As Integer
        
        Private ledgerDetailCounterField As Integer
        
        Private ledgerDocumentIdField As Integer
        
        ''' <summary>
        ''' Last element, Order 12.
        ''' </summary>
        Private ledgerSendingPeriodField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property BranchName() As String
            Get
                Return Me.branchNameField
            End Get
            Set
                Me.branchNameField = value
                ' Calls the inherited RaisePropertyChanged after storing the branch name.
                Me.RaisePropertyChanged("BranchName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BranchNo() As String
            Get
                Return Me.branchNoField
            End Get
            Set
                Me.branchNoField = value
                Me.RaisePropertyChanged("BranchNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property BusinessDescription() As String
            Get
                Return Me.businessDescriptionField
            End Get
            Set
                Me.businessDescriptionField = value
                Me.RaisePropertyChanged("BusinessDescription")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property FaxNumber() As String
            Get
                Return Me.faxNumberField
            End Get
            Set
                Me.faxNumberField = value
                Me.RaisePropertyChanged("FaxNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property FiscalYearMonth() As Integer
            Get
                Return Me.fiscalYearMonthField
            End Get
            Set
                Me.fiscalYearMonthField = value
                ' No validation happens between the assignment and the notification, so
                ' out-of-range months pass straight to listeners.
                Me.RaisePropertyChanged("FiscalYearMonth")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
                Me.RaisePropertyChanged("PhoneNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property PhoneTypeEnum() As PhoneType
            Get
                Return Me.phoneTypeEnumField
            End Get
            Set
                Me.phoneTypeEnumField = value
                Me.RaisePropertyChanged("PhoneTypeEnum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property LedgerStartDate() As System.Nullable(Of Date)
            Get
                Return Me.ledgerStartDateField
            End Get
            Set
                Me.ledgerStartDateField = value
                ' Assigning Nothing clears the date and still notifies.
                Me.RaisePropertyChanged("LedgerStartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property LedgerMasterCounter() As Integer
            Get
                Return Me.ledgerMasterCounterField
            End Get
            Set
                Me.ledgerMasterCounterField = value
                ' Counters are plain stored numbers; nothing here increments them.
                Me.RaisePropertyChanged("LedgerMasterCounter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property LedgerDetailCounter() As Integer
            Get
                Return Me.ledgerDetailCounterField
            End Get
            Set
                Me.ledgerDetailCounterField = value
                Me.RaisePropertyChanged("LedgerDetailCounter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property LedgerDocumentId() As Integer
            Get
                Return Me.ledgerDocumentIdField
            End Get
            Set
                Me.ledgerDocumentIdField = value
                Me.RaisePropertyChanged("LedgerDocumentId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property LedgerSendingPeriod() As Integer
            Get
                Return Me.ledgerSendingPeriodField
            End Get
            Set
                Me.ledgerSendingPeriodField = value
                Me.RaisePropertyChanged("LedgerSendingPeriod")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUser
        Inherits EntityUpdatedHistory
        
        ''' <summary>
        ''' Every property of this class is an XML attribute, so no Order applies and the attribute
        ''' order in input does not matter.
        ''' </summary>
        Private identifierField As String
        
        ''' <summary>
        ''' The postbox and senderbox aliases are independent strings; nothing links them to any
        ''' SystemUserAlias object.
        ''' </summary>
        Private postboxAliasField As String
        
        Private senderboxAliasField As String
        
        Private titleField As String
        
        ''' <summary>
        ''' String-typed Type, matching SystemUserDefinition and not SystemUserAlias.
        ''' </summary>
        Private typeField As String
        
        Private systemCreateDateField As String
        
        ''' <summary>
        ''' Both creation dates are kept as text with no parsing or comparison between them.
        ''' </summary>
        Private firstCreateDateField As String
        
        ''' <summary>
        ''' Always written; an unset user serializes as Enabled="false".
        ''' </summary>
        Private enabledField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                ' Raised through the base type after the identifier is stored.
                Me.RaisePropertyChanged("Identifier")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PostboxAlias() As String
            Get
                Return Me.postboxAliasField
            End Get
            Set
                Me.postboxAliasField = value
                Me.RaisePropertyChanged("PostboxAlias")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SenderboxAlias() As String
            Get
                Return Me.senderboxAliasField
            End Get
            Set
                Me.senderboxAliasField = value
                Me.RaisePropertyChanged("SenderboxAlias")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemCreateDate() As String
            Get
                Return Me.systemCreateDateField
            End Get
            Set
                Me.systemCreateDateField = value
                ' The same property name is used on SystemUserAlias and SystemUserDefinition, but
                ' each class keeps its own field.
                Me.RaisePropertyChanged("SystemCreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property FirstCreateDate() As String
            Get
                Return Me.firstCreateDateField
            End Get
            Set
                Me.firstCreateDateField = value
                Me.RaisePropertyChanged("FirstCreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                Me.enabledField = value
                ' Notifies even when Enabled is set to its current value.
                Me.RaisePropertyChanged("Enabled")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class MonthlyReportItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Inherits only Object, so this class declares its own PropertyChanged event and raiser.
        ''' Period is any Integer, with no format imposed here.
        ''' </summary>
        Private periodField As Integer
        
        ''' <summary>
        ''' Both counts default to 0 and are always written as elements.
        ''' </summary>
        Private inboxCountField As Integer
        
        Private outboxCountField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Period() As Integer
            Get
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
                ' Uses this class's own RaisePropertyChanged declared below.
                Me.RaisePropertyChanged("Period")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property InboxCount() As Integer
            Get
                Return Me.inboxCountField
            End Get
            Set
                Me.inboxCountField = value
                Me.RaisePropertyChanged("InboxCount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OutboxCount() As Integer
            Get
                Return Me.outboxCountField
            End Get
            Set
                Me.outboxCountField = value
                Me.RaisePropertyChanged("OutboxCount")
            End Set
        End Property
        
        ''' <summary>
        ''' VB creates a hidden PropertyChangedEvent field for this event, and RaisePropertyChanged
        ''' reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class and its subclasses can raise the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means that if the last handler is removed
            ' between the test and the call, the local still holds the delegate and the call does
            ' not hit Nothing.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the raiser does nothing, so setters work the same with or
            ' without listeners.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, with this object as sender,
                ' before the setter returns.
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Last10DaysReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Three counters, Order 0 to 2, each defaulting to 0 and always written.
        ''' </summary>
        Private inboxWaitingForApprovalCountField As Integer
        
        Private outboxWaitingForApprovalCountField As Integer
        
        Private outboxErrorCountField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property InboxWaitingForApprovalCount() As Integer
            Get
                Return Me.inboxWaitingForApprovalCountField
            End Get
            Set
                Me.inboxWaitingForApprovalCountField = value
                ' Notifies through this class's own raiser.
                Me.RaisePropertyChanged("InboxWaitingForApprovalCount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property OutboxWaitingForApprovalCount() As Integer
            Get
                Return Me.outboxWaitingForApprovalCountField
            End Get
            Set
                Me.outboxWaitingForApprovalCountField = value
                Me.RaisePropertyChanged("OutboxWaitingForApprovalCount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property OutboxErrorCount() As Integer
            Get
                Return Me.outboxErrorCountField
            End Get
            Set
                Me.outboxErrorCountField = value
                Me.RaisePropertyChanged("OutboxErrorCount")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared here because, like MonthlyReportItem, this class has no base type that supplies
        ''' the event.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Takes a local copy so the Nothing test and the invoke see the same delegate.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Each call allocates new event arguments carrying only the property name.
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class CustomerSummaryUsageReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nested object element; a Nothing value omits the Last10Days element.
        ''' </summary>
        Private last10DaysField As Last10DaysReport
        
        ''' <summary>
        ''' The element name on the array property writes each item as its own MonthlyReports
        ''' element directly under the parent, with no wrapping list element. Three items give three
        ''' sibling MonthlyReports elements.
        ''' </summary>
        Private monthlyReportsField() As MonthlyReportItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Last10Days() As Last10DaysReport
            Get
                Return Me.last10DaysField
            End Get
            Set
                Me.last10DaysField = value
                Me.RaisePropertyChanged("Last10Days")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MonthlyReports", Order:=1)>  _
        Public Property MonthlyReports() As MonthlyReportItem()
            Get
                ' Returns the stored array itself, so a caller that changes its items edits this
                ' object's contents without raising PropertyChanged.
                Return Me.monthlyReportsField
            End Get
            Set
                ' Only replacing the whole array raises a notification; edits to single items do
                ' not.
                Me.monthlyReportsField = value
                Me.RaisePropertyChanged("MonthlyReports")
            End Set
        End Property
        
        ''' <summary>
        ''' Own event, because this class inherits only Object.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy guards against the handler list becoming Nothing between the check
            ' and the call.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class EnvelopeData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Written as Base64 text because of the base64Binary data type, so 3 bytes become 4
        ''' characters. The getter hands out the same array instance, not a copy.
        ''' </summary>
        Private envelopeField() As Byte
        
        ''' <summary>
        ''' Serialized by enum member name. Nothing here enforces agreement between Status and the
        ''' separate numeric StatusCode.
        ''' </summary>
        Private statusField As EnvelopeStatus
        
        Private statusCodeField As Integer
        
        ''' <summary>
        ''' The only attribute in this class. Order applies only to elements, which is why it needs
        ''' none while Envelope, Status and StatusCode use 0 to 2.
        ''' </summary>
        Private envelopeIdentifierField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
        Public Property Envelope() As Byte()
            Get
                Return Me.envelopeField
            End Get
            Set
                Me.envelopeField = value
                ' Replacing the byte array notifies; changing bytes inside it does not.
                Me.RaisePropertyChanged("Envelope")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Status() As EnvelopeStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property EnvelopeIdentifier() As String
            Get
                Return Me.envelopeIdentifierField
            End Get
            Set
                Me.envelopeIdentifierField = value
                ' The notification follows storage, as in every setter here.
                Me.RaisePropertyChanged("EnvelopeIdentifier")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the hidden event field into a local before testing it.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Invoked synchronously, so a slow handler delays the setter's return.
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ClonedInvoiceInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both identifiers are plain attribute strings; nothing checks that they differ or that
        ''' either is set.
        ''' </summary>
        Private sourceInvoiceIdField As String
        
        Private clonedInvoiceIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SourceInvoiceId() As String
            Get
                Return Me.sourceInvoiceIdField
            End Get
            Set
                Me.sourceInvoiceIdField = value
                Me.RaisePropertyChanged("SourceInvoiceId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ClonedInvoiceId() As String
            Get
                Return Me.clonedInvoiceIdField
            End Get
            Set
                Me.clonedInvoiceIdField = value
                ' Notifies after storing the cloned identifier.
                Me.RaisePropertyChanged("ClonedInvoiceId")
            End Set
        End Property
        
        Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate so removal of handlers between test and call cannot make the
            ' call fail.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this object and the arguments carry only the property name.
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
