' Plain data classes that XmlSerializer maps to and from XML. Each type is bound by its XmlType
' attribute to one shared namespace. EArchiveInvoiceInformation is the root of the largest branch:
' it holds a payment recorder record, internet sales details (which in turn hold
' ShipmentInformation and its ShipmentCarier), an array of withholdings and a delivery type. Every
' property setter stores the value first and then raises PropertyChanged with the property's own
' name, so bound views see each replacement. Nested objects raise only their own events, so a
' change inside a child never reaches the parent's listeners.
Option Strict On
Option Explicit On


Namespace SFaturaGartevia
    
    ''' <summary>
    ''' Holds two independent lists. Because each array property carries XmlElement with a name, its
    ''' items are written as repeated sibling elements with no wrapping element, and Order puts all
    ''' Mailing elements before all Messaging elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NotificationInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' When this is Nothing the serializer writes no Mailing elements at all. With three items
        ''' it writes three consecutive Mailing elements.
        ''' </summary>
        Private mailingField() As MailingInformation
        
        Private messagingField() As SmsMessageInformation
        
        ''' <summary>
        ''' BrowsableAttribute false hides the event from property-grid style designers. Events are
        ''' not fields or properties, so XmlSerializer never writes this member.
        ''' </summary>
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute("Mailing", Order:=0)>  _
        Public Property Mailing() As MailingInformation()
            Get
                Return Me.mailingField
            End Get
            Set
                Me.mailingField = value
                ' The event fires after the store, so a handler that reads Mailing already sees
                ' the new array. Replacing an item inside the existing array bypasses this setter
                ' and raises nothing.
                Me.RaisePropertyChanged("Mailing")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("Messaging", Order:=1)>  _
        Public Property Messaging() As SmsMessageInformation()
            Get
                Return Me.messagingField
            End Get
            Set
                Me.messagingField = value
                Me.RaisePropertyChanged("Messaging")
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so that derived classes can announce their own members. The string passed must
        ''' match the property name exactly, or binding listeners will not refresh that property.
        ''' RaiseEvent does nothing while no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Elements are written in the order Code, Rate, Total. XmlSerializer requires every element
    ''' member of a type to carry an Order once any one does, so a new property here needs an Order
    ''' as well.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EArchiveWithHoldingInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codeField As String
        
        ''' <summary>
        ''' Rate and Total are Decimal, so they start at 0 and are always written, even if never
        ''' set. A 0 in the output therefore looks the same as a value that was never assigned.
        ''' </summary>
        Private rateField As Decimal
        
        Private totalField As Decimal
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        ''' <summary>
        ''' No comparison with the old value is made, so assigning the same number again still
        ''' raises PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Rate() As Decimal
            Get
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
                Me.RaisePropertyChanged("Rate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
                Me.RaisePropertyChanged("Total")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Both values are XML attributes rather than child elements. For that reason they carry no
    ''' Order, and each is left out of the output when it is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ShipmentCarier
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private senderTcknVknField As String
        
        Private senderNameField As String
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SenderTcknVkn() As String
            Get
                Return Me.senderTcknVknField
            End Get
            Set
                Me.senderTcknVknField = value
                Me.RaisePropertyChanged("SenderTcknVkn")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SenderName() As String
            Get
                Return Me.senderNameField
            End Get
            Set
                Me.senderNameField = value
                Me.RaisePropertyChanged("SenderName")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds an optional send date and a carrier object, written as the elements SendDate and then
    ''' Carier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ShipmentInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private sendDateField As System.Nullable(Of Date)
        
        Private carierField As ShipmentCarier
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' When SendDate has no value, IsNullable true makes the serializer write an empty SendDate
        ''' element marked xsi:nil rather than omitting it. Such an element is read back as no
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property SendDate() As System.Nullable(Of Date)
            Get
                Return Me.sendDateField
            End Get
            Set
                Me.sendDateField = value
                Me.RaisePropertyChanged("SendDate")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps the reference it is given. Later edits made through that carrier object
        ''' show up here, but they raise only the carrier's own PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Carier() As ShipmentCarier
            Get
                Return Me.carierField
            End Get
            Set
                Me.carierField = value
                Me.RaisePropertyChanged("Carier")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Its five members are written as elements in a fixed sequence: WebAddress, PaymentMidierName,
    ''' PaymentType, PaymentDate, ShipmentInfo. Changing an Order value reorders the XML that
    ''' readers receive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InternetSalesInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private webAddressField As String
        
        Private paymentMidierNameField As String
        
        Private paymentTypeField As String
        
        ''' <summary>
        ''' Nullable, unlike the Date used by NewGenerationPaymentRecorderInformation, so the
        ''' absence of a date can be expressed here.
        ''' </summary>
        Private paymentDateField As System.Nullable(Of Date)
        
        Private shipmentInfoField As ShipmentInformation
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property WebAddress() As String
            Get
                Return Me.webAddressField
            End Get
            Set
                Me.webAddressField = value
                Me.RaisePropertyChanged("WebAddress")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PaymentMidierName() As String
            Get
                Return Me.paymentMidierNameField
            End Get
            Set
                Me.paymentMidierNameField = value
                Me.RaisePropertyChanged("PaymentMidierName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        ''' <summary>
        ''' Same nil rule as SendDate: a missing value is written as an xsi:nil PaymentDate element,
        ''' not dropped.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property PaymentDate() As System.Nullable(Of Date)
            Get
                Return Me.paymentDateField
            End Get
            Set
                Me.paymentDateField = value
                Me.RaisePropertyChanged("PaymentDate")
            End Set
        End Property
        
        ''' <summary>
        ''' This is the link in the chain EArchiveInvoiceInformation, InternetSalesInfo,
        ''' ShipmentInfo, Carier. A Nothing at any level ends that branch of the XML output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ShipmentInfo() As ShipmentInformation
            Get
                Return Me.shipmentInfoField
            End Get
            Set
                Me.shipmentInfoField = value
                Me.RaisePropertyChanged("ShipmentInfo")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' All four members are XML attributes on one element. Strings that are Nothing are omitted
    ''' from the output.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class NewGenerationPaymentRecorderInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private paperNumberField As String
        
        Private paperDateField As Date
        
        Private serialNumberField As String
        
        Private zNumberField As String
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PaperNumber() As String
            Get
                Return Me.paperNumberField
            End Get
            Set
                Me.paperNumberField = value
                Me.RaisePropertyChanged("PaperNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' PaperDate is a plain Date, so it has no "no value" state. It is always written, and an
        ''' unset value is written as Date.MinValue.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PaperDate() As Date
            Get
                Return Me.paperDateField
            End Get
            Set
                Me.paperDateField = value
                Me.RaisePropertyChanged("PaperDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
                Me.RaisePropertyChanged("SerialNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ZNumber() As String
            Get
                Return Me.zNumberField
            End Get
            Set
                Me.zNumberField = value
                Me.RaisePropertyChanged("ZNumber")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Root of the invoice branch. Its three child objects are elements in Order 0 to 2, and
    ''' DeliveryType is an attribute on the same element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EArchiveInvoiceInformation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The property name NewGenerationPamentRecorderInfo becomes the XML element name, because
        ''' no explicit name is given. Renaming the property therefore changes the XML element as
        ''' well.
        ''' </summary>
        Private newGenerationPamentRecorderInfoField As NewGenerationPaymentRecorderInformation
        
        Private internetSalesInfoField As InternetSalesInformation
        
        ''' <summary>
        ''' Each array item becomes one WithHoldings element.
        ''' </summary>
        Private withHoldingsField() As EArchiveWithHoldingInformation
        
        Private deliveryTypeField As InvoiceDeliveryType
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property NewGenerationPamentRecorderInfo() As NewGenerationPaymentRecorderInformation
            Get
                Return Me.newGenerationPamentRecorderInfoField
            End Get
            Set
                Me.newGenerationPamentRecorderInfoField = value
                Me.RaisePropertyChanged("NewGenerationPamentRecorderInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property InternetSalesInfo() As InternetSalesInformation
            Get
                Return Me.internetSalesInfoField
            End Get
            Set
                Me.internetSalesInfoField = value
                Me.RaisePropertyChanged("InternetSalesInfo")
            End Set
        End Property
        
        ''' <summary>
        ''' A two-item array is written as two consecutive WithHoldings elements, each containing
        ''' Code, Rate and Total in that order. A Nothing array writes none.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("WithHoldings", Order:=2)>  _
        Public Property WithHoldings() As EArchiveWithHoldingInformation()
            Get
                Return Me.withHoldingsField
            End Get
            Set
                Me.withHoldingsField = value
                Me.RaisePropertyChanged("WithHoldings")
            End Set
        End Property
        
        ''' <summary>
        ''' As a value type, DeliveryType is always written, and an instance that was never assigned
        ''' carries the enum's zero value. XmlSerializer writes enum attributes using the member's
        ''' name by default.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property DeliveryType() As InvoiceDeliveryType
            Get
                Return Me.deliveryTypeField
            End Get
            Set
                Me.deliveryTypeField = value
                Me.RaisePropertyChanged("DeliveryType")
            End Set
        End Property
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Three string attributes on one element. Each is omitted when it is Nothing, and there are no
    ''' child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CustomerInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private vknTcknField As String
        
        Private aliasField As String
        
        Private titleField As String
        
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property VknTckn() As String
            Get
                Return Me.vknTcknField
            End Get
            Set
                Me.vknTcknField = value
                Me.RaisePropertyChanged("VknTckn")
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets are needed because Alias is a Visual Basic keyword. The XML attribute and
        ''' the PropertyChanged name are both plain Alias.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Alias]() As String
            Get
                Return Me.aliasField
            End Get
            Set
                Me.aliasField = value
                ' The event uses "Alias" without brackets, because listeners compare against the
                ' property's name as reflection reports it.
                Me.RaisePropertyChanged("Alias")
            End Set
        End Property
        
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
