' Holds the data shapes an invoicing web service sends and receives as XML: audit log records,
' signature verification and rendered-view results, invoice identities, export registration
' details and a paged list of outbox invoices. Each class keeps its values in private backing
' fields, and each property setter stores the value and then raises PropertyChanged with the
' property's name, so data-bound views refresh. XmlSerializer reads the attributes to decide the
' XML shape: Order fixes the child element sequence, and XmlAttribute properties become attributes
' on the parent element. ViewResult nests a VerificationResult, and the paged response carries an
' array of OutboxInvoiceListItem. No setter validates input, and no call order is required.
Namespace SFaturaGartevia
    
    ''' <summary>
    ''' XmlInclude registers InvoiceLogItem as a known subtype. XmlSerializer can then write or read
    ''' an InvoiceLogItem wherever a LogRecordItem is declared, marking it with xsi:type instead of
    ''' failing on an unknown type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceLogItem)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LogRecordItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private creatorField As String
        
        ''' <summary>
        ''' Stored exactly as given, with no conversion to UTC. XmlSerializer writes the offset from
        ''' the value's Kind, so a Local or Unspecified date is not marked as UTC in the XML.
        ''' </summary>
        Private createDateUtcField As Date
        
        Private remoteIpAddressField As String
        
        Private localIpAddressField As String
        
        Private machineNameField As String
        
        ''' <summary>
        ''' Serialized as an unsigned byte, so only 0 to 255 can round-trip. A larger number in
        ''' incoming XML makes deserialization fail rather than wrap.
        ''' </summary>
        Private typeField As Byte
        
        Private messageField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Creator() As String
            Get
                Return Me.creatorField
            End Get
            Set
                ' There is no equality check. Assigning the same value again still raises
                ' PropertyChanged, and every other setter in these classes behaves the same way.
                Me.creatorField = value
                ' The name is a string literal. If the property is renamed without updating this
                ' text, binding listeners will watch a name that no longer exists.
                Me.RaisePropertyChanged("Creator")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property CreateDateUtc() As Date
            Get
                Return Me.createDateUtcField
            End Get
            Set
                Me.createDateUtcField = value
                Me.RaisePropertyChanged("CreateDateUtc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property RemoteIpAddress() As String
            Get
                Return Me.remoteIpAddressField
            End Get
            Set
                Me.remoteIpAddressField = value
                Me.RaisePropertyChanged("RemoteIpAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property LocalIpAddress() As String
            Get
                Return Me.localIpAddressField
            End Get
            Set
                Me.localIpAddressField = value
                Me.RaisePropertyChanged("LocalIpAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property MachineName() As String
            Get
                Return Me.machineNameField
            End Get
            Set
                Me.machineNameField = value
                Me.RaisePropertyChanged("MachineName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Type() As Byte
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can notify with the same event. RaiseEvent does nothing when no
        ''' handler is attached, so this is harmless before any binding exists.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class VerificationResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Data is plain text that is passed through as is. Nothing here parses it or ties it to
        ''' IsVerified or SigningDate.
        ''' </summary>
        Private dataField As String
        
        ''' <summary>
        ''' Nullable so that "no signing date" differs from a default Date. With IsNullable set,
        ''' Nothing is written as an empty element marked xsi:nil instead of being left out.
        ''' </summary>
        Private signingDateField As System.Nullable(Of Date)
        
        Private isVerifiedField As Boolean
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ViewResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The Html string is carried verbatim. Its markup is escaped as element text when
        ''' serialized and is not parsed or checked here.
        ''' </summary>
        Private htmlField As String
        
        ''' <summary>
        ''' This holds a reference to a shared object, not a copy, so changes made through another
        ''' holder are seen here. When it is Nothing, the Verification element is omitted from the
        ''' XML.
        ''' </summary>
        Private verificationField As VerificationResult
        
        ''' <summary>
        ''' A plain flag that is always serialized, false by default. Nothing in this class sets it
        ''' from the Html content.
        ''' </summary>
        Private isUsingDefaultXsltField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Html() As String
            Get
                Return Me.htmlField
            End Get
            Set
                Me.htmlField = value
                Me.RaisePropertyChanged("Html")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Verification() As VerificationResult
            Get
                Return Me.verificationField
            End Get
            Set
                Me.verificationField = value
                Me.RaisePropertyChanged("Verification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property IsUsingDefaultXslt() As Boolean
            Get
                Return Me.isUsingDefaultXsltField
            End Get
            Set
                Me.isUsingDefaultXsltField = value
                Me.RaisePropertyChanged("IsUsingDefaultXslt")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InvoiceIdentity
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All three identity values are XML attributes, so the InvoiceIdentity element has no
        ''' child elements. A Nothing string attribute is simply left off the element.
        ''' </summary>
        Private idField As String
        
        Private numberField As String
        
        ''' <summary>
        ''' An enum serialized as attribute text using the enum's XML names. An incoming name that
        ''' matches no member makes deserialization fail.
        ''' </summary>
        Private invoiceScenarioField As InvoiceScenarioType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property InvoiceScenario() As InvoiceScenarioType
            Get
                Return Me.invoiceScenarioField
            End Get
            Set
                Me.invoiceScenarioField = value
                Me.RaisePropertyChanged("InvoiceScenario")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InvoiceExportGtbInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The three strings are independent. No format or length rules are enforced, and any of
        ''' them may be Nothing, in which case its element is omitted.
        ''' </summary>
        Private documentIdField As String
        
        Private refNoField As String
        
        Private gcbRegistrationNoField As String
        
        ''' <summary>
        ''' Nullable and marked IsNullable, so an unknown export date appears as an xsi:nil element.
        ''' A date that is present is written with the offset its Kind implies.
        ''' </summary>
        Private realExportDateField As System.Nullable(Of Date)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DocumentId() As String
            Get
                Return Me.documentIdField
            End Get
            Set
                Me.documentIdField = value
                Me.RaisePropertyChanged("DocumentId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RefNo() As String
            Get
                Return Me.refNoField
            End Get
            Set
                Me.refNoField = value
                Me.RaisePropertyChanged("RefNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property GcbRegistrationNo() As String
            Get
                Return Me.gcbRegistrationNoField
            End Get
            Set
                Me.gcbRegistrationNoField = value
                Me.RaisePropertyChanged("GcbRegistrationNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property RealExportDate() As System.Nullable(Of Date)
            Get
                Return Me.realExportDateField
            End Get
            Set
                Me.realExportDateField = value
                Me.RaisePropertyChanged("RealExportDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PagedResponseOfOutboxInvoiceListItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlElement on an array flattens it: each item is written as a sibling element named
        ''' Items directly under the response, with no wrapping element. A Nothing array writes no
        ''' Items elements.
        ''' </summary>
        Private itemsField() As OutboxInvoiceListItem
        
        ''' <summary>
        ''' The paging values are stored only and never checked against each other or against the
        ''' items. For example, setting TotalCount to 45 and PageSize to 20 leaves TotalPages at 0
        ''' until a caller sets it to 3 itself. Whether PageIndex counts from 0 or 1 is not fixed
        ''' here.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        Private totalCountField As Integer
        
        Private totalPagesField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As OutboxInvoiceListItem()
            Get
                ' Returns the live array reference. Changing its elements in place raises no
                ' PropertyChanged, and only assigning a new array through the setter notifies
                ' listeners.
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class OutboxInvoiceListItem
        Inherits InvoiceListItemBase
        
        ''' <summary>
        ''' Scenario and ScenarioCode are separate fields with no sync between them. Setting one
        ''' leaves the other unchanged, so a caller that needs both to agree must set both.
        ''' </summary>
        Private scenarioField As InvoiceScenarioType
        
        Private scenarioCodeField As Integer
        
        Private localDocumentIdField As String
        
        Private extraInformationField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Scenario() As InvoiceScenarioType
            Get
                Return Me.scenarioField
            End Get
            Set
                Me.scenarioField = value
                ' RaisePropertyChanged is not declared in this class, so the call resolves to the
                ' accessible member inherited from InvoiceListItemBase.
                Me.RaisePropertyChanged("Scenario")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ScenarioCode() As Integer
            Get
                Return Me.scenarioCodeField
            End Get
            Set
                Me.scenarioCodeField = value
                Me.RaisePropertyChanged("ScenarioCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LocalDocumentId() As String
            Get
                ' LocalDocumentId is a separate string from any identifier held in the base class.
                ' It is stored as given, and a Nothing value leaves its element out of the XML.
                Return Me.localDocumentIdField
            End Get
            Set
                Me.localDocumentIdField = value
                Me.RaisePropertyChanged("LocalDocumentId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ExtraInformation() As String
            Get
                ' ExtraInformation is free text with no structure enforced. It is the last element
                ' in this class's sequence, so any new element placed after it needs Order 4 or
                ' higher.
                Return Me.extraInformationField
            End Get
            Set
                Me.extraInformationField = value
                Me.RaisePropertyChanged("ExtraInformation")
            End Set
        End Property
    End Class
    
End Namespace
