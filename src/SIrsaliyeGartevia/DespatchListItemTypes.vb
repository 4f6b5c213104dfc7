' Holds the data shapes for paged lists of incoming and outgoing despatch documents and their
' lines, plus a separate verification result, mapped to XML through XmlSerializer attributes. A
' PagedResponseOfInboxDespatchListItem wraps an array of InboxDespatchListItem together with
' paging counters. InboxDespatchListItem and OutboxDespatchListItem both inherit the shared header
' fields of DespatchListItemBase, and each carries its own typed array of line objects built on
' DespatchListItemLineBase. Every root class raises INotifyPropertyChanged from every setter
' through one protected helper, and derived classes reuse that helper, so a single event per
' instance reports changes from both base and derived properties. No type here computes or
' cross-checks one value against another; each property only stores what it is given.
Option Strict On
Option Explicit On


Namespace SIrsaliyeGartevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PagedResponseOfInboxDespatchListItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds whatever array the caller or deserializer assigns; the setter stores the reference
        ''' as given, so changing an element inside the array raises no PropertyChanged, only
        ''' replacing the whole array does.
        ''' </summary>
        Private itemsField() As InboxDespatchListItem
        
        ''' <summary>
        ''' The four paging counters are plain Integers, so a value missing from the XML reads back
        ''' as 0 rather than as absent.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        Private totalCountField As Integer
        
        ''' <summary>
        ''' Stored independently of TotalCount and PageSize, with nothing here deriving or checking
        ''' it: a response carrying TotalCount 45 and PageSize 20 keeps whatever TotalPages arrived,
        ''' whether 3 or not, so callers wanting a consistent page count must compute or validate it
        ''' themselves.
        ''' </summary>
        Private totalPagesField As Integer
        
        ''' <summary>
        ''' Because XmlElementAttribute sits on an array, each item is written as its own repeated
        ''' Items element directly under the parent, with no wrapping container element; renaming
        ''' the string here changes the element name every existing payload must use.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As InboxDespatchListItem()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' Marked as an XML attribute, so the value travels on the parent element itself and needs
        ''' no Order; Order applies only to the element members of this class.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property TotalCount() As Integer
            Get
                Return Me.totalCountField
            End Get
            Set
                Me.totalCountField = value
                Me.RaisePropertyChanged("TotalCount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property TotalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
                Me.RaisePropertyChanged("TotalPages")
            End Set
        End Property
        
        ''' <summary>
        ''' Any listener attached here is notified by RaisePropertyChanged; the event has no other
        ''' source.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this after storing its field, passing its own property name as a
        ''' literal, so renaming a property without updating that literal leaves listeners watching
        ''' a name that is never raised.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden backing field Visual Basic creates for the event;
            ' copying it to a local first means a handler detached on another thread between the
            ' check and the call cannot turn the call into a null dereference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised unconditionally: no setter compares old and new values, so assigning the
                ' same PageIndex twice notifies listeners twice.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxDespatchListItem
        Inherits DespatchListItemBase
        
        Private isNewField As Boolean
        
        Private isSeenField As Boolean
        
        Private isVerifiedField As Boolean
        
        ''' <summary>
        ''' Nullable, so an unsigned or undated item keeps Nothing instead of falling back to the
        ''' earliest Date value.
        ''' </summary>
        Private signingDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A String, unrelated to the VerificationResult class declared further down except by
        ''' name; assigning that class here will not compile.
        ''' </summary>
        Private verificationResultField As String
        
        ''' <summary>
        ''' Typed as the inbox-specific line class rather than the shared base, so the serializer
        ''' reads and writes these lines as InboxDespatchListItemLine directly.
        ''' </summary>
        Private linesField() As InboxDespatchListItemLine
        
        ''' <summary>
        ''' Order restarts at 0 here because XmlSerializer numbers elements per class; the inherited
        ''' DespatchListItemBase elements are written first and these follow. Any new element
        ''' property added to this class must also carry an Order, or the serializer rejects the
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IsNew() As Boolean
            Get
                Return Me.isNewField
            End Get
            Set
                Me.isNewField = value
                Me.RaisePropertyChanged("IsNew")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IsSeen() As Boolean
            Get
                Return Me.isSeenField
            End Get
            Set
                Me.isSeenField = value
                Me.RaisePropertyChanged("IsSeen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property IsVerified() As Boolean
            Get
                Return Me.isVerifiedField
            End Get
            Set
                Me.isVerifiedField = value
                Me.RaisePropertyChanged("IsVerified")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true makes Nothing serialize as an empty element flagged xsi:nil rather than
        ''' dropping the element, and the nil element reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property SigningDate() As System.Nullable(Of Date)
            Get
                Return Me.signingDateField
            End Get
            Set
                Me.signingDateField = value
                Me.RaisePropertyChanged("SigningDate")
            End Set
        End Property
        
        ''' <summary>
        ''' The string setter does not trim or validate; Nothing is simply omitted from the XML
        ''' because IsNullable is not set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property VerificationResult() As String
            Get
                Return Me.verificationResultField
            End Get
            Set
                Me.verificationResultField = value
                Me.RaisePropertyChanged("VerificationResult")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as repeated Lines elements with no container, after the five inbox elements
        ''' above; the outbox class uses the same element name for a different line type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Lines", Order:=5)>  _
        Public Property Lines() As InboxDespatchListItemLine()
            Get
                Return Me.linesField
            End Get
            Set
                Me.linesField = value
                Me.RaisePropertyChanged("Lines")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchListItemLine)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchListItemLine)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchListItemLineBase
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each line repeats the despatch identifier of its owning document; nothing here links it
        ''' to, or checks it against, the DespatchId of the parent list item.
        ''' </summary>
        Private despatchIdField As String
        
        ''' <summary>
        ''' A raw Integer with no enum here, so any value received is kept unchanged.
        ''' </summary>
        Private statusField As Integer
        
        Private despatchLineIdField As String
        
        Private unitCodeField As String
        
        ''' <summary>
        ''' Nullable quantities and amounts can distinguish a value never supplied from a supplied
        ''' zero; the plain Decimal quantities below cannot.
        ''' </summary>
        Private deliveredQuantityField As System.Nullable(Of Decimal)
        
        Private itemNameField As String
        
        Private sellerItemIdentificationField As String
        
        Private orderLineReferenceIdField As String
        
        Private priceField As System.Nullable(Of Decimal)
        
        Private lineExtensionAmountField As System.Nullable(Of Decimal)
        
        Private timingComplaintField As String
        
        ''' <summary>
        ''' The received, rejected, short and oversupply quantities are plain Decimals that default
        ''' to 0, so an element missing from the XML is indistinguishable from an explicit zero.
        ''' </summary>
        Private receivedQuantityField As Decimal
        
        Private rejectedQuantityField As Decimal
        
        Private rejectReasonField As String
        
        Private rejectReasonCodeField As String
        
        Private shortQuantityField As Decimal
        
        Private oversupplyQuantityField As Decimal
        
        Private outstandingQuantityField As System.Nullable(Of Decimal)
        
        ''' <summary>
        ''' The Order values 0 through 17 fix the sequence of child elements in the XML; inserting a
        ''' property means renumbering so that the sequence still matches what the other side
        ''' expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DespatchId() As String
            Get
                Return Me.despatchIdField
            End Get
            Set
                Me.despatchIdField = value
                Me.RaisePropertyChanged("DespatchId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DespatchLineId() As String
            Get
                Return Me.despatchLineIdField
            End Get
            Set
                Me.despatchLineIdField = value
                Me.RaisePropertyChanged("DespatchLineId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UnitCode() As String
            Get
                Return Me.unitCodeField
            End Get
            Set
                Me.unitCodeField = value
                Me.RaisePropertyChanged("UnitCode")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes Nothing travel as an xsi:nil element, so the element is present even
        ''' when no delivered quantity is known.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property DeliveredQuantity() As System.Nullable(Of Decimal)
            Get
                Return Me.deliveredQuantityField
            End Get
            Set
                Me.deliveredQuantityField = value
                Me.RaisePropertyChanged("DeliveredQuantity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ItemName() As String
            Get
                Return Me.itemNameField
            End Get
            Set
                Me.itemNameField = value
                Me.RaisePropertyChanged("ItemName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SellerItemIdentification() As String
            Get
                Return Me.sellerItemIdentificationField
            End Get
            Set
                Me.sellerItemIdentificationField = value
                Me.RaisePropertyChanged("SellerItemIdentification")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property OrderLineReferenceId() As String
            Get
                Return Me.orderLineReferenceIdField
            End Get
            Set
                Me.orderLineReferenceIdField = value
                Me.RaisePropertyChanged("OrderLineReferenceId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property Price() As System.Nullable(Of Decimal)
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property LineExtensionAmount() As System.Nullable(Of Decimal)
            Get
                Return Me.lineExtensionAmountField
            End Get
            Set
                Me.lineExtensionAmountField = value
                Me.RaisePropertyChanged("LineExtensionAmount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property TimingComplaint() As String
            Get
                Return Me.timingComplaintField
            End Get
            Set
                Me.timingComplaintField = value
                Me.RaisePropertyChanged("TimingComplaint")
            End Set
        End Property
        
        ''' <summary>
        ''' No arithmetic links this value to DeliveredQuantity, RejectedQuantity or the short and
        ''' oversupply figures; with 10 delivered and 8 received, ShortQuantity still holds whatever
        ''' was assigned, not 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property ReceivedQuantity() As Decimal
            Get
                Return Me.receivedQuantityField
            End Get
            Set
                Me.receivedQuantityField = value
                Me.RaisePropertyChanged("ReceivedQuantity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property RejectedQuantity() As Decimal
            Get
                Return Me.rejectedQuantityField
            End Get
            Set
                Me.rejectedQuantityField = value
                Me.RaisePropertyChanged("RejectedQuantity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property RejectReason() As String
            Get
                Return Me.rejectReasonField
            End Get
            Set
                Me.rejectReasonField = value
                Me.RaisePropertyChanged("RejectReason")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property RejectReasonCode() As String
            Get
                Return Me.rejectReasonCodeField
            End Get
            Set
                Me.rejectReasonCodeField = value
                Me.RaisePropertyChanged("RejectReasonCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given; it is not derived from the delivered and received quantities.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property ShortQuantity() As Decimal
            Get
                Return Me.shortQuantityField
            End Get
            Set
                Me.shortQuantityField = value
                Me.RaisePropertyChanged("ShortQuantity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property OversupplyQuantity() As Decimal
            Get
                Return Me.oversupplyQuantityField
            End Get
            Set
                Me.oversupplyQuantityField = value
                Me.RaisePropertyChanged("OversupplyQuantity")
            End Set
        End Property
        
        ''' <summary>
        ''' The only nullable value among the receipt quantities, so an outstanding quantity that is
        ''' absent stays Nothing while the others read as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=17)>  _
        Public Property OutstandingQuantity() As System.Nullable(Of Decimal)
            Get
                Return Me.outstandingQuantityField
            End Get
            Set
                Me.outstandingQuantityField = value
                Me.RaisePropertyChanged("OutstandingQuantity")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Serves the same role for line objects as the helper in the paged response: it copies the
        ''' event delegate first and raises on every set, even when the value is unchanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchListItem)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchListItem)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchListItemBase
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude attributes on this class let the serializer accept and emit the inbox and
        ''' outbox subclasses wherever this base type is expected, tagging them with xsi:type.
        ''' </summary>
        Private actualDespatchDateField As System.Nullable(Of Date)
        
        Private envelopeIdentifierField As String
        
        Private despatchIdField As String
        
        Private despatchNumberField As String
        
        ''' <summary>
        ''' A non-nullable Date, so a missing element reads back as the minimum Date value; nothing
        ''' here converts or checks its Kind despite the Utc in the name.
        ''' </summary>
        Private createDateUtcField As Date
        
        Private issueDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' The enum and integer forms of status, type and profile are kept as separate fields with
        ''' no syncing, so setting StatusEnum leaves StatusCode untouched and the two can disagree.
        ''' </summary>
        Private statusEnumField As DespatchStatus
        
        Private statusCodeField As Integer
        
        Private typeEnumField As DespatchTypeEnum
        
        ''' <summary>
        ''' Paired with typeEnumField but independent of it: assigning one never updates the other.
        ''' </summary>
        Private typeField As Integer
        
        ''' <summary>
        ''' Declared before profileTypeEnumField and serialized before it as well (Order 10 then
        ''' 11), reversing the enum-first order used for status and type.
        ''' </summary>
        Private profileTypeField As Integer
        
        Private profileTypeEnumField As DespatchProfileType
        
        ''' <summary>
        ''' An Integer count or position whose meaning the code does not enforce; it is not compared
        ''' with the length of any Lines array.
        ''' </summary>
        Private lineNumberField As Integer
        
        Private targetTitleField As String
        
        Private targetTcknVknField As String
        
        Private targetAliasField As String
        
        Private isArchivedField As Boolean
        
        Private isAgentNewField As Boolean
        
        Private isImportedField As Boolean
        
        Private hashField As String
        
        Private additionalDocumentCountField As Integer
        
        Private messageField As String
        
        Private envelopeStatusCodeField As Integer
        
        ''' <summary>
        ''' A nil element in the XML maps to Nothing here, and Nothing is written back as a nil
        ''' element rather than dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ActualDespatchDate() As System.Nullable(Of Date)
            Get
                Return Me.actualDespatchDateField
            End Get
            Set
                Me.actualDespatchDateField = value
                Me.RaisePropertyChanged("ActualDespatchDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EnvelopeIdentifier() As String
            Get
                Return Me.envelopeIdentifierField
            End Get
            Set
                Me.envelopeIdentifierField = value
                Me.RaisePropertyChanged("EnvelopeIdentifier")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DespatchId() As String
            Get
                Return Me.despatchIdField
            End Get
            Set
                Me.despatchIdField = value
                Me.RaisePropertyChanged("DespatchId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DespatchNumber() As String
            Get
                Return Me.despatchNumberField
            End Get
            Set
                Me.despatchNumberField = value
                Me.RaisePropertyChanged("DespatchNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike IssueDate and ActualDespatchDate this is not nullable, so it is always written,
        ''' including the minimum Date value when never set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CreateDateUtc() As Date
            Get
                Return Me.createDateUtcField
            End Get
            Set
                Me.createDateUtcField = value
                Me.RaisePropertyChanged("CreateDateUtc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property IssueDate() As System.Nullable(Of Date)
            Get
                Return Me.issueDateField
            End Get
            Set
                Me.issueDateField = value
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property
        
        ''' <summary>
        ''' The value is written as the enum member name, so a name the DespatchStatus enum does not
        ''' define makes deserialization fail rather than storing a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property StatusEnum() As DespatchStatus
            Get
                Return Me.statusEnumField
            End Get
            Set
                Me.statusEnumField = value
                Me.RaisePropertyChanged("StatusEnum")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds any Integer received, with no check that it matches StatusEnum.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property TypeEnum() As DespatchTypeEnum
            Get
                Return Me.typeEnumField
            End Get
            Set
                Me.typeEnumField = value
                Me.RaisePropertyChanged("TypeEnum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Type() As Integer
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property ProfileType() As Integer
            Get
                Return Me.profileTypeField
            End Get
            Set
                Me.profileTypeField = value
                Me.RaisePropertyChanged("ProfileType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property ProfileTypeEnum() As DespatchProfileType
            Get
                Return Me.profileTypeEnumField
            End Get
            Set
                Me.profileTypeEnumField = value
                Me.RaisePropertyChanged("ProfileTypeEnum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property LineNumber() As Integer
            Get
                Return Me.lineNumberField
            End Get
            Set
                Me.lineNumberField = value
                Me.RaisePropertyChanged("LineNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property TargetTitle() As String
            Get
                Return Me.targetTitleField
            End Get
            Set
                Me.targetTitleField = value
                Me.RaisePropertyChanged("TargetTitle")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property TargetTcknVkn() As String
            Get
                Return Me.targetTcknVknField
            End Get
            Set
                Me.targetTcknVknField = value
                Me.RaisePropertyChanged("TargetTcknVkn")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property TargetAlias() As String
            Get
                Return Me.targetAliasField
            End Get
            Set
                Me.targetAliasField = value
                Me.RaisePropertyChanged("TargetAlias")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property IsArchived() As Boolean
            Get
                Return Me.isArchivedField
            End Get
            Set
                Me.isArchivedField = value
                Me.RaisePropertyChanged("IsArchived")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property IsAgentNew() As Boolean
            Get
                Return Me.isAgentNewField
            End Get
            Set
                Me.isAgentNewField = value
                Me.RaisePropertyChanged("IsAgentNew")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property IsImported() As Boolean
            Get
                Return Me.isImportedField
            End Get
            Set
                Me.isImportedField = value
                Me.RaisePropertyChanged("IsImported")
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as opaque text; nothing here computes it or compares it with the document
        ''' contents.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property Hash() As String
            Get
                Return Me.hashField
            End Get
            Set
                Me.hashField = value
                Me.RaisePropertyChanged("Hash")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored count only; no collection of additional documents exists on this class to check
        ''' it against.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property AdditionalDocumentCount() As Integer
            Get
                Return Me.additionalDocumentCountField
            End Get
            Set
                Me.additionalDocumentCountField = value
                Me.RaisePropertyChanged("AdditionalDocumentCount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property EnvelopeStatusCode() As Integer
            Get
                Return Me.envelopeStatusCodeField
            End Get
            Set
                Me.envelopeStatusCodeField = value
                Me.RaisePropertyChanged("EnvelopeStatusCode")
            End Set
        End Property
        
        ''' <summary>
        ''' One event per instance serves the base and both derived list item classes, because the
        ''' derived setters call the protected helper inherited from here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The inbox and outbox subclasses call this helper from their own setters, so listeners
        ''' receive their property names through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxDespatchListItem
        Inherits DespatchListItemBase
        
        ''' <summary>
        ''' These fields follow the base fields in the XML, numbered from Order 0 again within this
        ''' class.
        ''' </summary>
        Private localDocumentIdField As String
        
        Private extraInformationField As String
        
        ''' <summary>
        ''' Nullable, so a document with no receipt advice yet keeps Nothing rather than the minimum
        ''' Date value.
        ''' </summary>
        Private receiptAdviceDateField As System.Nullable(Of Date)
        
        Private isNewReceiptAdviceField As Boolean
        
        ''' <summary>
        ''' Typed as the outbox line class, so the same Lines element name carries a different line
        ''' type than in the inbox class.
        ''' </summary>
        Private linesField() As OutboxDespatchListItemLine
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LocalDocumentId() As String
            Get
                Return Me.localDocumentIdField
            End Get
            Set
                Me.localDocumentIdField = value
                Me.RaisePropertyChanged("LocalDocumentId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ExtraInformation() As String
            Get
                Return Me.extraInformationField
            End Get
            Set
                Me.extraInformationField = value
                Me.RaisePropertyChanged("ExtraInformation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property ReceiptAdviceDate() As System.Nullable(Of Date)
            Get
                Return Me.receiptAdviceDateField
            End Get
            Set
                Me.receiptAdviceDateField = value
                Me.RaisePropertyChanged("ReceiptAdviceDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property IsNewReceiptAdvice() As Boolean
            Get
                Return Me.isNewReceiptAdviceField
            End Get
            Set
                Me.isNewReceiptAdviceField = value
                Me.RaisePropertyChanged("IsNewReceiptAdvice")
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated Lines elements with no container element, placed after the four outbox-specific
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Lines", Order:=4)>  _
        Public Property Lines() As OutboxDespatchListItemLine()
            Get
                Return Me.linesField
            End Get
            Set
                Me.linesField = value
                Me.RaisePropertyChanged("Lines")
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class VerificationResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain text payload, omitted from the XML when Nothing because IsNullable is not set.
        ''' </summary>
        Private dataField As String
        
        Private signingDateField As System.Nullable(Of Date)
        
        Private isVerifiedField As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Data() As String
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("Data")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes an unknown signing date travel as an xsi:nil element that reads back as
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property SigningDate() As System.Nullable(Of Date)
            Get
                Return Me.signingDateField
            End Get
            Set
                Me.signingDateField = value
                Me.RaisePropertyChanged("SigningDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as an XML attribute on this element, while InboxDespatchListItem carries its own
        ''' IsVerified as a child element, so the two shapes are not interchangeable in XML.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property IsVerified() As Boolean
            Get
                Return Me.isVerifiedField
            End Get
            Set
                Me.isVerifiedField = value
                Me.RaisePropertyChanged("IsVerified")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only by the helper below, once for every property assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Follows the same copy-then-invoke pattern as the other root classes and raises even when
        ''' a setter receives the value it already holds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
