' Defines the data shapes that XmlSerializer reads and writes for customer, user and
' document-access data, with every element and attribute bound to one XML namespace set on each
' type. Each class stores values in private fields behind public properties, and each setter
' raises PropertyChanged so bound views or listeners can follow edits. The customer record sits at
' the bottom of a chain EntityBase → EntityBaseInt → EntityCreateHistory → EntityUpdatedHistory
' and raises its notifications through the protected helper of EntityBase. The XmlInclude lists on
' the base classes let the serializer pick a concrete subtype from an xsi:type marker when a value
' is declared as a base type. WhoAmIInfo bundles a user, a customer, a company and a service-flag
' set into one reply object.
Option Strict On
Option Explicit On


Namespace SFaturaGartevia
    
    ''' <summary>
    ''' Holds the type, id and file-type settings for access to one document, serialized as four
    ''' child elements. The type attributes make it serializable, let the debugger step over its
    ''' members, and make design tools open it as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DocumentAccessInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are read and written only through the properties below, so each write
        ''' goes through a setter and raises one notification.
        ''' </summary>
        Private documentTypeField As SystemDocumentType
        
        ''' <summary>
        ''' A Nothing id is left out of the XML when written, and stays Nothing after reading if the
        ''' element is absent.
        ''' </summary>
        Private documentIdField As String
        
        ''' <summary>
        ''' This field and fileTypeField share the enum type DocumentAccessFileType but are stored
        ''' and serialized separately, so setting one never changes the other.
        ''' </summary>
        Private allowedFileTypesField As DocumentAccessFileType
        
        Private fileTypeField As DocumentAccessFileType
        
        ''' <summary>
        ''' Order fixes element position on write: DocumentType first, then DocumentId,
        ''' AllowedFileTypes, FileType. Once one public member of a class carries Order,
        ''' XmlSerializer requires it on all of them, so a new property here needs its own Order
        ''' value or building the serializer fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DocumentType() As SystemDocumentType
            Get
                Return Me.documentTypeField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads
                ' DocumentType back sees the new value. No equality check is made, so assigning
                ' the same value twice raises two notifications.
                Me.documentTypeField = value
                Me.RaisePropertyChanged("DocumentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DocumentId() As String
            Get
                Return Me.documentIdField
            End Get
            Set
                Me.documentIdField = value
                Me.RaisePropertyChanged("DocumentId")
            End Set
        End Property
        
        ''' <summary>
        ''' Value-type members like this enum are always written, even when they hold their default,
        ''' because no DefaultValue or Specified companion exists to suppress them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AllowedFileTypes() As DocumentAccessFileType
            Get
                Return Me.allowedFileTypesField
            End Get
            Set
                Me.allowedFileTypesField = value
                Me.RaisePropertyChanged("AllowedFileTypes")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element in the sequence; a reader that finds no FileType element leaves the
        ''' field at the enum's default.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FileType() As DocumentAccessFileType
            Get
                Return Me.fileTypeField
            End Get
            Set
                Me.fileTypeField = value
                Me.RaisePropertyChanged("FileType")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here. XmlSerializer builds a fresh instance and fills it through
        ''' these setters, so notifications raised while reading reach no handler because none can
        ''' be attached yet.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent may only appear in the class that declares the event, so setters route
        ''' through this helper. When no handler is attached, RaiseEvent does nothing. The name
        ''' passed must match the property name exactly, or binding code that filters on it will
        ''' miss the change.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A set of twelve Boolean service flags, all written as XML attributes on one element instead
    ''' of child elements, so this class has no element ordering to keep.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomerServiceInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each flag starts False and stays False after reading when its attribute is absent from
        ''' the XML.
        ''' </summary>
        Private hasEarchiveField As Boolean
        
        Private hasEInvoiceField As Boolean
        
        Private hasELedgerField As Boolean
        
        Private hasETicketField As Boolean
        
        Private hasVoucherField As Boolean
        
        Private hasProducerReceiptField As Boolean
        
        Private hasEDespatchField As Boolean
        
        Private hasEGuestCheckField As Boolean
        
        Private hasEForeignExchangeField As Boolean
        
        Private hasEGibArchiveField As Boolean
        
        Private hasEInsuranceCommissionField As Boolean
        
        Private hasPreAccountingField As Boolean
        
        ''' <summary>
        ''' XmlAttribute puts the value on the parent element as HasEarchive="true" or "false".
        ''' Booleans have no null state, so all twelve attributes are always written; with only
        ''' HasEInvoice set to True, the element carries HasEInvoice="true" and eleven attributes
        ''' set to "false".
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEarchive() As Boolean
            Get
                Return Me.hasEarchiveField
            End Get
            Set
                ' As with the other flags, the field is set before the notification so a handler
                ' sees the new state.
                Me.hasEarchiveField = value
                Me.RaisePropertyChanged("HasEarchive")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEInvoice() As Boolean
            Get
                Return Me.hasEInvoiceField
            End Get
            Set
                Me.hasEInvoiceField = value
                Me.RaisePropertyChanged("HasEInvoice")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasELedger() As Boolean
            Get
                Return Me.hasELedgerField
            End Get
            Set
                Me.hasELedgerField = value
                Me.RaisePropertyChanged("HasELedger")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasETicket() As Boolean
            Get
                Return Me.hasETicketField
            End Get
            Set
                Me.hasETicketField = value
                Me.RaisePropertyChanged("HasETicket")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasVoucher() As Boolean
            Get
                Return Me.hasVoucherField
            End Get
            Set
                Me.hasVoucherField = value
                Me.RaisePropertyChanged("HasVoucher")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasProducerReceipt() As Boolean
            Get
                Return Me.hasProducerReceiptField
            End Get
            Set
                Me.hasProducerReceiptField = value
                Me.RaisePropertyChanged("HasProducerReceipt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEDespatch() As Boolean
            Get
                Return Me.hasEDespatchField
            End Get
            Set
                Me.hasEDespatchField = value
                Me.RaisePropertyChanged("HasEDespatch")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEGuestCheck() As Boolean
            Get
                Return Me.hasEGuestCheckField
            End Get
            Set
                Me.hasEGuestCheckField = value
                Me.RaisePropertyChanged("HasEGuestCheck")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEForeignExchange() As Boolean
            Get
                Return Me.hasEForeignExchangeField
            End Get
            Set
                ' Flags are independent: nothing here enforces a relation between any two of them,
                ' and each setter touches only its own field.
                Me.hasEForeignExchangeField = value
                Me.RaisePropertyChanged("HasEForeignExchange")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEGibArchive() As Boolean
            Get
                Return Me.hasEGibArchiveField
            End Get
            Set
                Me.hasEGibArchiveField = value
                Me.RaisePropertyChanged("HasEGibArchive")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasEInsuranceCommission() As Boolean
            Get
                Return Me.hasEInsuranceCommissionField
            End Get
            Set
                Me.hasEInsuranceCommissionField = value
                Me.RaisePropertyChanged("HasEInsuranceCommission")
            End Set
        End Property
        
        ''' <summary>
        ''' The last flag. Adding another one means a field, a property with XmlAttribute, and a
        ''' RaisePropertyChanged call using the exact property name.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HasPreAccounting() As Boolean
            Get
                Return Me.hasPreAccountingField
            End Get
            Set
                Me.hasPreAccountingField = value
                Me.RaisePropertyChanged("HasPreAccounting")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared separately in this class, because CustomerServiceInformation inherits directly
        ''' from Object and not from EntityBase.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in the other standalone classes: a protected helper wrapping RaiseEvent
        ''' so setters can notify by property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a user's login name, given name, surname and e-mail as four ordered elements. Any of
    ''' them left as Nothing is omitted on write and stays Nothing after read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UserShortInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private usernameField As String
        
        Private nameField As String
        
        Private surnameField As String
        
        Private emailField As String
        
        ''' <summary>
        ''' Elements are written in Order 0 to 3; a new member needs an Order value that keeps the
        ''' sequence unique.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                ' The same assign-then-notify step as in every setter in this file.
                Me.usernameField = value
                Me.RaisePropertyChanged("Username")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
                Me.RaisePropertyChanged("Surname")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Combines four separately serialized objects into one reply: user, customer, company and
    ''' services, in that element order. It holds references only, so changes made inside a nested
    ''' object raise that object's own PropertyChanged, not this one's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class WhoAmIInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Nothing reference in any of these four fields is left out on write, and reading XML
        ''' without the matching element leaves it Nothing, so callers must check before
        ''' dereferencing.
        ''' </summary>
        Private userField As UserShortInfo
        
        ''' <summary>
        ''' The field is typed as the concrete customer class. An xsi:type naming a subtype listed
        ''' in an XmlInclude can still be resolved, because the base classes below carry those
        ''' lists.
        ''' </summary>
        Private customerField As CustomerWithoutServiceInformation
        
        Private companyField As CompanyBaseEntity
        
        Private servicesField As CustomerServiceInformation
        
        ''' <summary>
        ''' Replacing the whole User object raises "User" here. Editing Username on the existing
        ''' object raises only UserShortInfo's event.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property User() As UserShortInfo
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
                Me.RaisePropertyChanged("User")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Customer() As CustomerWithoutServiceInformation
            Get
                Return Me.customerField
            End Get
            Set
                Me.customerField = value
                Me.RaisePropertyChanged("Customer")
            End Set
        End Property
        
        ''' <summary>
        ''' CompanyBaseEntity is also listed in the XmlInclude attributes of the entity base classes
        ''' below, so a serializer built for any of those bases can recognize it by xsi:type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Company() As CompanyBaseEntity
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
                Me.RaisePropertyChanged("Company")
            End Set
        End Property
        
        ''' <summary>
        ''' Services maps to a CustomerServiceInformation element whose flags appear as attributes,
        ''' as set on that class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Services() As CustomerServiceInformation
            Get
                Return Me.servicesField
            End Get
            Set
                Me.servicesField = value
                Me.RaisePropertyChanged("Services")
            End Set
        End Property
        
        ''' <summary>
        ''' WhoAmIInfo inherits directly from Object, so it declares its own event instead of
        ''' sharing EntityBase's.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Customer record with identity, tax, address, personal-name and contact fields plus parent
    ''' and source values, written as 28 ordered elements. It declares no event: each setter calls
    ''' the protected RaisePropertyChanged inherited from EntityBase, so listeners subscribe to the
    ''' event declared there. Members of the base classes are serialized before these elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomerWithoutServiceInformation
        Inherits EntityUpdatedHistory
        
        ''' <summary>
        ''' All string fields start as Nothing and are omitted from the output until set. An empty
        ''' string is written as an empty element, which differs from Nothing.
        ''' </summary>
        Private nameField As String
        
        Private vkTckNoField As String
        
        Private registerNumberField As String
        
        Private mersisNoField As String
        
        ''' <summary>
        ''' Three enum-typed fields here (typeEnumField, ownerTypeEnumField, sourceTypeEnumField)
        ''' are always serialized, whether or not the caller has set them.
        ''' </summary>
        Private typeEnumField As CustomerType
        
        Private taxOfficeField As String
        
        Private ownerTypeEnumField As CustomerOwnerType
        
        Private webSiteField As String
        
        Private addressCountryField As String
        
        Private addressCityField As String
        
        Private addressSubDivisionNameField As String
        
        Private addressStreetNameField As String
        
        Private addressStreetName2Field As String
        
        Private addressBuildingNameField As String
        
        Private addressBuildingNumberField As String
        
        Private addressRoomField As String
        
        Private addressPostalZoneField As String
        
        Private addressRegionField As String
        
        Private surnameField As String
        
        Private middleNameField As String
        
        Private nameSuffixField As String
        
        Private titleField As String
        
        Private contactNameField As String
        
        Private contactPhoneField As String
        
        Private contactEmailField As String
        
        ''' <summary>
        ''' A plain Integer, not a reference to another customer object. The value is stored and
        ''' serialized as given, with no lookup or range check.
        ''' </summary>
        Private parentCustomerField As Integer
        
        ''' <summary>
        ''' sourceTypeField and sourceTypeEnumField are kept separately. Setting one never updates
        ''' the other, so callers that use both must keep them in step themselves.
        ''' </summary>
        Private sourceTypeField As Integer
        
        Private sourceTypeEnumField As CustomerSourceType
        
        ''' <summary>
        ''' Order runs from 0 (Name) to 27 (SourceTypeEnum). With only Name and Surname set, the
        ''' output is Name, TypeEnum, OwnerTypeEnum, Surname, ParentCustomer, SourceType,
        ''' SourceTypeEnum: the null strings drop out, while the enums and Integers are always
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                ' RaisePropertyChanged resolves to EntityBase's protected helper through the
                ' inheritance chain, because this class has no helper of its own.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property VkTckNo() As String
            Get
                Return Me.vkTckNoField
            End Get
            Set
                Me.vkTckNoField = value
                Me.RaisePropertyChanged("VkTckNo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property RegisterNumber() As String
            Get
                Return Me.registerNumberField
            End Get
            Set
                Me.registerNumberField = value
                Me.RaisePropertyChanged("RegisterNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property MersisNo() As String
            Get
                Return Me.mersisNoField
            End Get
            Set
                Me.mersisNoField = value
                Me.RaisePropertyChanged("MersisNo")
            End Set
        End Property
        
        ''' <summary>
        ''' The enum value is written by its member name; an XML value that matches no member of
        ''' CustomerType makes deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TypeEnum() As CustomerType
            Get
                Return Me.typeEnumField
            End Get
            Set
                Me.typeEnumField = value
                Me.RaisePropertyChanged("TypeEnum")
            End Set
        End Property
        
        ''' <summary>
        ''' TaxOffice is placed between the two enum elements by Order 5, so the XML order differs
        ''' from grouping by type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TaxOffice() As String
            Get
                Return Me.taxOfficeField
            End Get
            Set
                Me.taxOfficeField = value
                Me.RaisePropertyChanged("TaxOffice")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property OwnerTypeEnum() As CustomerOwnerType
            Get
                Return Me.ownerTypeEnumField
            End Get
            Set
                Me.ownerTypeEnumField = value
                Me.RaisePropertyChanged("OwnerTypeEnum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property WebSite() As String
            Get
                Return Me.webSiteField
            End Get
            Set
                Me.webSiteField = value
                Me.RaisePropertyChanged("WebSite")
            End Set
        End Property
        
        ''' <summary>
        ''' The address block spans Order 8 through 17. A new address member placed in the middle
        ''' would need later Order values shifted to stay unique.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property AddressCountry() As String
            Get
                Return Me.addressCountryField
            End Get
            Set
                Me.addressCountryField = value
                Me.RaisePropertyChanged("AddressCountry")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property AddressCity() As String
            Get
                Return Me.addressCityField
            End Get
            Set
                Me.addressCityField = value
                Me.RaisePropertyChanged("AddressCity")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property AddressSubDivisionName() As String
            Get
                Return Me.addressSubDivisionNameField
            End Get
            Set
                Me.addressSubDivisionNameField = value
                Me.RaisePropertyChanged("AddressSubDivisionName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property AddressStreetName() As String
            Get
                Return Me.addressStreetNameField
            End Get
            Set
                Me.addressStreetNameField = value
                Me.RaisePropertyChanged("AddressStreetName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property AddressStreetName2() As String
            Get
                Return Me.addressStreetName2Field
            End Get
            Set
                Me.addressStreetName2Field = value
                Me.RaisePropertyChanged("AddressStreetName2")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property AddressBuildingName() As String
            Get
                Return Me.addressBuildingNameField
            End Get
            Set
                Me.addressBuildingNameField = value
                Me.RaisePropertyChanged("AddressBuildingName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property AddressBuildingNumber() As String
            Get
                Return Me.addressBuildingNumberField
            End Get
            Set
                Me.addressBuildingNumberField = value
                Me.RaisePropertyChanged("AddressBuildingNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property AddressRoom() As String
            Get
                Return Me.addressRoomField
            End Get
            Set
                Me.addressRoomField = value
                Me.RaisePropertyChanged("AddressRoom")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property AddressPostalZone() As String
            Get
                Return Me.addressPostalZoneField
            End Get
            Set
                Me.addressPostalZoneField = value
                Me.RaisePropertyChanged("AddressPostalZone")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property AddressRegion() As String
            Get
                Return Me.addressRegionField
            End Get
            Set
                Me.addressRegionField = value
                Me.RaisePropertyChanged("AddressRegion")
            End Set
        End Property
        
        ''' <summary>
        ''' Surname and the other personal-name parts follow the address block, even though Name is
        ''' at Order 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
                Me.RaisePropertyChanged("Surname")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property MiddleName() As String
            Get
                Return Me.middleNameField
            End Get
            Set
                Me.middleNameField = value
                Me.RaisePropertyChanged("MiddleName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property NameSuffix() As String
            Get
                Return Me.nameSuffixField
            End Get
            Set
                Me.nameSuffixField = value
                Me.RaisePropertyChanged("NameSuffix")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property
        
        ''' <summary>
        ''' The three contact strings are independent free text; nothing here checks their format.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property ContactName() As String
            Get
                Return Me.contactNameField
            End Get
            Set
                Me.contactNameField = value
                Me.RaisePropertyChanged("ContactName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property ContactPhone() As String
            Get
                Return Me.contactPhoneField
            End Get
            Set
                Me.contactPhoneField = value
                Me.RaisePropertyChanged("ContactPhone")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property ContactEmail() As String
            Get
                Return Me.contactEmailField
            End Get
            Set
                Me.contactEmailField = value
                Me.RaisePropertyChanged("ContactEmail")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an integer element such as &lt;ParentCustomer&gt;0&lt;/ParentCustomer&gt;
        ''' even when never set, because Integer has no null state.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property ParentCustomer() As Integer
            Get
                Return Me.parentCustomerField
            End Get
            Set
                Me.parentCustomerField = value
                Me.RaisePropertyChanged("ParentCustomer")
            End Set
        End Property
        
        ''' <summary>
        ''' This Integer is emitted at position 26, right before SourceTypeEnum at 27, so both
        ''' source values appear side by side in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property SourceType() As Integer
            Get
                Return Me.sourceTypeField
            End Get
            Set
                Me.sourceTypeField = value
                Me.RaisePropertyChanged("SourceType")
            End Set
        End Property
        
        ''' <summary>
        ''' The last element of the record; its value is independent of SourceType above.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property SourceTypeEnum() As CustomerSourceType
            Get
                Return Me.sourceTypeEnumField
            End Get
            Set
                Me.sourceTypeEnumField = value
                Me.RaisePropertyChanged("SourceTypeEnum")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Cannot be instantiated, so when a member is declared as this type the XML must carry an
    ''' xsi:type naming one of the three subtypes listed in its XmlInclude attributes, or
    ''' deserialization fails. It adds no members between its base and
    ''' CustomerWithoutServiceInformation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CompanyBaseEntity)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerWithoutServiceInformation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUser)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public MustInherit Class EntityUpdatedHistory
        Inherits EntityCreateHistory
    End Class
    
    ''' <summary>
    ''' Also MustInherit and adds no members. Its XmlInclude list covers EntityUpdatedHistory and
    ''' the types under it, plus ProductInformationRequest, so a serializer built for this type can
    ''' map each of them from xsi:type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityUpdatedHistory)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CompanyBaseEntity)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerWithoutServiceInformation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUser)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductInformationRequest)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public MustInherit Class EntityCreateHistory
        Inherits EntityBaseInt
    End Class
    
    ''' <summary>
    ''' Concrete, so it can be created directly by the serializer, unlike the two classes derived
    ''' from it. Its include list is wider and adds SystemUserAlias and SystemUserDefinition.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserAlias)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserDefinition)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityCreateHistory)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityUpdatedHistory)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CompanyBaseEntity)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerWithoutServiceInformation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUser)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductInformationRequest)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EntityBaseInt
        Inherits EntityBase
    End Class
    
    ''' <summary>
    ''' Root of the entity chain and the only class in it that declares PropertyChanged. Its
    ''' XmlInclude list names every entity type listed on the classes below it, so a serializer
    ''' built from EntityBase can read any of them by xsi:type. Adding a new subtype means adding it
    ''' to the include lists of the bases that should recognize it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityBaseInt)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserAlias)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserDefinition)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityCreateHistory)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(EntityUpdatedHistory)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CompanyBaseEntity)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerWithoutServiceInformation)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUser)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProductInformationRequest)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EntityBase
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every class in the chain, including CustomerWithoutServiceInformation, raises through
        ''' this one event, so a listener attached here receives changes from properties declared in
        ''' derived classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise the event they cannot raise directly, since
        ''' RaiseEvent is limited to the declaring class. The sender is Me, which is the derived
        ''' instance when called from a subclass setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
