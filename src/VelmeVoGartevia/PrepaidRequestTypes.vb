' Defines the XML message shapes for prepaid operations. Request envelopes pair a Token with a
' typed Value, paging numbers and an Attachment string, and the LoadPrepaidParam hierarchy travels
' inside one of them. Result envelopes return a Message, a Result flag, an array Value and paging
' numbers. Each property setter stores its value and then raises PropertyChanged with the
' property's own name. XmlElement and XmlArray Order values fix the element sequence the
' XmlSerializer writes and expects. Nothing here validates input, and unset members keep their
' defaults of 0, False or Nothing.
Namespace VelmeVoGartevia

    ''' <summary>
    ''' Filter sent as the Value of ServiceRequestOfRequestForPrepaidDetailTotal.
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") opens the class in the code view instead of a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class RequestForPrepaidDetailTotal
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Private backing fields. Only the property setters raise PropertyChanged, so code in this
        ''' class that writes a field directly changes state without notifying listeners.
        ''' </summary>
        Private sconTypeIdField As Integer

        Private partnerCodeField As String

        Private taxNoField As String

        ''' <summary>
        ''' Order 0, 1 and 2 make the serializer emit SconTypeId, PartnerCode and TaxNo in that
        ''' sequence. Once one member carries an Order, every serialized public member of the class
        ''' needs one, so a new property must take the next number, 3.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SconTypeId() As Integer
            Get
                Return Me.sconTypeIdField
            End Get
            Set
                Me.sconTypeIdField = value
                ' Raised after the store, so a handler that reads SconTypeId already sees the new
                ' value. It fires on every assignment, even one that writes the same number again.
                Me.RaisePropertyChanged("SconTypeId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PartnerCode() As String
            Get
                Return Me.partnerCodeField
            End Get
            Set
                Me.partnerCodeField = value
                Me.RaisePropertyChanged("PartnerCode")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing string is left out of the XML, and an element that is absent on input leaves
        ''' TaxNo as Nothing after deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property TaxNo() As String
            Get
                Return Me.taxNoField
            End Get
            Set
                Me.taxNoField = value
                Me.RaisePropertyChanged("TaxNo")
            End Set
        End Property

        ''' <summary>
        ''' The XmlSerializer handles only public fields and properties, so this event is never
        ''' written to XML. With no subscribers, RaiseEvent does nothing, so properties can be set
        ''' before any handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so subclasses can notify through this same event. Listeners compare the name
        ''' as a string, so the argument must match the property name exactly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request envelope around RequestForPrepaidDetailTotal, serialized as Token, Value, PageIndex,
    ''' PageSize, Attachment. Every assignment raises PropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfRequestForPrepaidDetailTotal
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private tokenField As Token

        Private valueField As RequestForPrepaidDetailTotal

        ''' <summary>
        ''' PageIndex and PageSize are passed through unchecked, so zero or negative numbers reach
        ''' the serializer as they are.
        ''' </summary>
        Private pageIndexField As Integer

        Private pageSizeField As Integer

        Private attachmentField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Token() As Token
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                Me.RaisePropertyChanged("Token")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As RequestForPrepaidDetailTotal
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Replacing Value raises one notification here. Later edits to the contained
                ' RequestForPrepaidDetailTotal raise that object's own event, not this envelope's.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Attachment() As String
            Get
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
                Me.RaisePropertyChanged("Attachment")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Base prepaid load parameters. The two XmlInclude attributes let the serializer accept
    ''' LoadPrepaidParamForPartner or LoadPrepaidParamForCrs wherever LoadPrepaidParam is declared,
    ''' and it marks those elements with xsi:type. Without the attribute, serializing that subclass
    ''' through a base-typed reference fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LoadPrepaidParamForPartner)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LoadPrepaidParamForCrs))>  _
    Public Class LoadPrepaidParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private sourceGuidField As String

        Private transactionIdField As String

        ''' <summary>
        ''' Integer quantity with default 0. It is always serialized, so an unset quantity still
        ''' goes out as 0.
        ''' </summary>
        Private prepaidQtyField As Integer

        ''' <summary>
        ''' Always serialized, as true or false. A missing element deserializes to False.
        ''' </summary>
        Private freeCreditField As Boolean

        ''' <summary>
        ''' The base class numbers its Order 0 to 3. Subclasses restart at 0, and the serializer
        ''' still writes these four base elements before any subclass element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SourceGuid() As String
            Get
                Return Me.sourceGuidField
            End Get
            Set
                Me.sourceGuidField = value
                Me.RaisePropertyChanged("SourceGuid")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PrepaidQty() As Integer
            Get
                Return Me.prepaidQtyField
            End Get
            Set
                Me.prepaidQtyField = value
                Me.RaisePropertyChanged("PrepaidQty")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FreeCredit() As Boolean
            Get
                Return Me.freeCreditField
            End Get
            Set
                Me.freeCreditField = value
                Me.RaisePropertyChanged("FreeCredit")
            End Set
        End Property

        ''' <summary>
        ''' Declared only in this base class. Both subclasses raise notifications through it, so one
        ''' handler sees changes to every level of a derived object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Adds partner identification to the base parameters. Its elements follow the four base
    ''' elements. The XmlInclude for LoadPrepaidParamForCrs repeats the hint, so a
    ''' LoadPrepaidParamForCrs object can also stand where this type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LoadPrepaidParamForCrs))>  _
    Public Class LoadPrepaidParamForPartner
        Inherits LoadPrepaidParam

        Private identifyTaxNoField As String

        ''' <summary>
        ''' Kept separately from the SconTypeId of RequestForPrepaidDetailTotal. The classes share
        ''' no base, so the two values are never synchronized.
        ''' </summary>
        Private sconTypeIdField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IdentifyTaxNo() As String
            Get
                Return Me.identifyTaxNoField
            End Get
            Set
                Me.identifyTaxNoField = value
                ' Calls the inherited protected RaisePropertyChanged, so handlers attached to the
                ' LoadPrepaidParam event also receive "IdentifyTaxNo".
                Me.RaisePropertyChanged("IdentifyTaxNo")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SconTypeId() As Integer
            Get
                Return Me.sconTypeIdField
            End Get
            Set
                Me.sconTypeIdField = value
                Me.RaisePropertyChanged("SconTypeId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Most specific parameter type, and the one the load request envelope declares. The serialized
    ''' order traced through the hierarchy is SourceGuid, TransactionId, PrepaidQty, FreeCredit,
    ''' IdentifyTaxNo, SconTypeId, PrepaidPrice, PrepaidPriceWithOutVat, BankId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class LoadPrepaidParamForCrs
        Inherits LoadPrepaidParamForPartner

        ''' <summary>
        ''' Decimal keeps prices exact in base ten, so 10.10 round-trips without binary rounding. No
        ''' code ties PrepaidPrice to PrepaidPriceWithOutVat, so each must be filled on its own.
        ''' </summary>
        Private prepaidPriceField As Decimal

        Private prepaidPriceWithOutVatField As Decimal

        Private bankIdField As Integer

        ''' <summary>
        ''' Order restarts at 0 here, yet the element is written after the four LoadPrepaidParam
        ''' elements and the two LoadPrepaidParamForPartner elements.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PrepaidPrice() As Decimal
            Get
                Return Me.prepaidPriceField
            End Get
            Set
                Me.prepaidPriceField = value
                Me.RaisePropertyChanged("PrepaidPrice")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PrepaidPriceWithOutVat() As Decimal
            Get
                Return Me.prepaidPriceWithOutVatField
            End Get
            Set
                Me.prepaidPriceWithOutVatField = value
                Me.RaisePropertyChanged("PrepaidPriceWithOutVat")
            End Set
        End Property

        ''' <summary>
        ''' Integer with default 0, always serialized. Leaving it unset sends 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property BankId() As Integer
            Get
                Return Me.bankIdField
            End Get
            Set
                Me.bankIdField = value
                Me.RaisePropertyChanged("BankId")
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Envelope for the load call. Value is declared as LoadPrepaidParamForCrs, so an object of
    ''' exactly that type is written without an xsi:type marker. The other members match the detail
    ''' total request envelope in name and Order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfLoadPrepaidParamForCrs
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private tokenField As Token

        Private valueField As LoadPrepaidParamForCrs

        Private pageIndexField As Integer

        Private pageSizeField As Integer

        Private attachmentField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Token() As Token
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                Me.RaisePropertyChanged("Token")
            End Set
        End Property

        ''' <summary>
        ''' Holds the whole parameter chain. A single assignment sends all nine parameter elements
        ''' nested under Value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As LoadPrepaidParamForCrs
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Attachment() As String
            Get
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
                Me.RaisePropertyChanged("Attachment")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Result envelope with Message, a Result flag, a string array Value and paging counters.
    ''' Nothing links Result to Message or Value, and each is set independently by whoever fills the
    ''' result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfListOfString
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageField As String

        Private resultField As Boolean

        ''' <summary>
        ''' An array rather than a list, so growing it means assigning a new array. That assignment
        ''' raises PropertyChanged, while writing into an existing slot raises nothing.
        ''' </summary>
        Private valueField() As String

        Private pageIndexField As Integer

        Private totalPageField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray writes Value as one wrapper element with a child per item. A Nothing array is
        ''' omitted and reads back as Nothing, while an empty array gives an empty wrapper that
        ''' reads back as an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property Value() As String()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        ''' <summary>
        ''' Returned beside PageIndex exactly as received. Nothing checks that PageIndex falls
        ''' within TotalPage.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TotalPage() As Integer
            Get
                Return Me.totalPageField
            End Get
            Set
                Me.totalPageField = value
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One row pairing a prepaid quantity with its price, returned as array items in
    ''' ServiceResultOfListOfPrepaidPriceList. For example, rows (10, 50.00) and (20, 90.00)
    ''' serialize as two PrepaidPriceList children inside the Value wrapper, in array order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PrepaidPriceList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private prepaidQtyField As Integer

        Private priceField As Decimal

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PrepaidQty() As Integer
            Get
                Return Me.prepaidQtyField
            End Get
            Set
                Me.prepaidQtyField = value
                Me.RaisePropertyChanged("PrepaidQty")
            End Set
        End Property

        ''' <summary>
        ''' Decimal, so the price keeps its exact base-ten digits through serialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Price() As Decimal
            Get
                Return Me.priceField
            End Get
            Set
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Result envelope whose Value carries price rows. The layout matches
    ''' ServiceResultOfListOfString except for the element type of the array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfListOfPrepaidPriceList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageField As String

        Private resultField As Boolean

        Private valueField() As PrepaidPriceList

        Private pageIndexField As Integer

        Private totalPageField As Integer

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property

        ''' <summary>
        ''' Each array item is serialized as a full PrepaidPriceList element. A Nothing entry inside
        ''' the array is written as an empty element marked xsi:nil rather than being skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property Value() As PrepaidPriceList()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TotalPage() As Integer
            Get
                Return Me.totalPageField
            End Get
            Set
                Me.totalPageField = value
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request envelope whose Value is a single Integer, serialized in the same Token, Value,
    ''' PageIndex, PageSize, Attachment order as the other requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfInt32
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private tokenField As Token

        Private valueField As Integer

        Private pageIndexField As Integer

        Private pageSizeField As Integer

        Private attachmentField As String

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Token() As Token
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                Me.RaisePropertyChanged("Token")
            End Set
        End Property

        ''' <summary>
        ''' Integer is a value type, so Value is always written. A request built without setting it
        ''' still sends 0, and a missing element reads back as 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        ''' <summary>
        ''' Like the other string members, a Nothing Attachment is omitted from the XML rather than
        ''' written as an empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Attachment() As String
            Get
                Return Me.attachmentField
            End Get
            Set
                Me.attachmentField = value
                Me.RaisePropertyChanged("Attachment")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
