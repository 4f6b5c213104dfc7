Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace SFaturaGartevia
    
    ''' <summary>
    ''' Base of the identifier components (cbc:ID, cbc:UUID, cbc:ProfileID, ...). The value is the
    ''' element text; schemeID, when set, is written as an attribute of the element (VKN, TCKN).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UUIDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProfileIDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(WebsiteURIType))>  _
    Partial Public Class IdentifierType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the schemeID attribute text. While it is Nothing the serializer writes no schemeID
        ''' attribute at all, so an identifier built without a scheme comes out as an element that
        ''' carries only its text, with nothing to tell a reader which scheme the value belongs to.
        ''' </summary>
        Private schemeIDField As String
        
        ''' <summary>
        ''' Backing store for the element text, shared by every identifier subclass. IDType,
        ''' UUIDType, ProfileIDType and WebsiteURIType add no members of their own, so they differ
        ''' only in their XML type namespace and in the element name that the owning property gives
        ''' them.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property schemeID() As String
            Get
                ' Returns the stored reference unchanged: no trimming or normalising happens on
                ' read, so callers see exactly what a setter or the deserializer put there.
                Return Me.schemeIDField
            End Get
            Set
                ' Stored without any check. Nothing, an empty string and a value with stray spaces
                ' are all accepted, and any rule about the allowed schemes has to be enforced by
                ' whoever fills the object.
                Me.schemeIDField = value
                ' Raised after the field is assigned, so a handler that reads schemeID inside the
                ' event already sees the new value.
                Me.RaisePropertyChanged("schemeID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="normalizedString")>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' The assignment is unconditional. Setting the same string twice still raises
                ' PropertyChanged twice, because no equality test guards the notification;
                ' handlers that do expensive work should compare values themselves.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners here hear only about this object's own two properties. Changing Value on an
        ''' identifier that is already attached to an invoice does not raise the owner's event; only
        ''' replacing the whole identifier object on the owner does.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by both setters and Protected, so the empty subclasses inherit it and need no
        ''' copy of their own. The name passed in is a string literal in each setter, so renaming a
        ''' property without also changing its literal leaves bound controls listening for a name
        ''' that never arrives.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached, so no null
            ' check is needed. The sender is this object, and the argument carries the literal
            ' name from the calling setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceTypeCodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DocumentCurrencyCodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PricingCurrencyCodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IdentificationCodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxTypeCodeType))>  _
    Partial Public Class CodeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Only member of the code base type. The code becomes the element text and no attributes
        ''' are modelled, so when a code element is read, any attributes it carries are not bound
        ''' and only the text survives in this field.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="normalizedString")>  _
        Public Property Value() As String
            Get
                ' Hands back the raw code string; no lookup against a code list happens here, and
                ' an unknown code is returned as readily as a known one.
                Return Me.valueField
            End Get
            Set
                ' Accepts any string, including Nothing. A Nothing value still leaves the wrapper
                ' object in place, so the element is written with no text instead of being
                ' dropped; only setting the owner's property to Nothing removes the element.
                Me.valueField = value
                ' Notification fires on every assignment, including one that repeats the current
                ' value.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers are told about Value only. DocumentCurrencyCodeType, InvoiceTypeCodeType and
        ''' the other code subclasses raise through this same event, because they inherit it
        ''' unchanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is the code object itself, not the invoice or party that holds it, so a
            ' handler that needs the owner must keep its own reference to it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NameType1)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CityNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CitySubdivisionNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StreetNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BuildingNumberType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TelephoneType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TelefaxType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ElectronicMailType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DescriptionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BrandNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ModelNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxExemptionReasonType))>  _
    Partial Public Class TextType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Free-text content. Unlike the identifier and code bases, the XmlText attribute here
        ''' carries no normalizedString data type, so the value is handled as a plain string; names,
        ''' addresses, notes and contact details all flow through this one field.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' The stored reference is returned unchanged; the subclasses share this getter, so
                ' reading CityName.Value and Note(0).Value run the same code.
                Return Me.valueField
            End Get
            Set
                ' No length limit or character check is applied, so whatever the caller stores is
                ' what the serializer writes, subject only to XML escaping of characters such as
                ' the ampersand.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Each text subclass instance has its own subscriber list; a handler attached to one Note
        ''' instance is not called when another note in the same array changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raises with the literal "Value", the only property this type defines.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CopyIndicatorType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ChargeIndicatorType))>  _
    Partial Public Class IndicatorType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean whose default is False, so a newly created indicator serialises as false until
        ''' it is set. There is no separate "specified" flag: the element is written whenever the
        ''' wrapper object exists, and only a Nothing wrapper on the owner drops it.
        ''' </summary>
        Private valueField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Boolean
            Get
                ' Returns the flag; for a wrapper that was read from XML it holds whatever the
                ' element text parsed to.
                Return Me.valueField
            End Get
            Set
                ' Setting True makes the serializer emit the lowercase text true, for example in a
                ' cbc:CopyIndicator or cbc:ChargeIndicator element.
                Me.valueField = value
                ' Raised even when the flag keeps its value, so setting False on a fresh indicator
                ' still notifies listeners.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' CopyIndicatorType and ChargeIndicatorType share this event through inheritance; neither
        ''' adds any members of its own.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueDateType))>  _
    Partial Public Class DateType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date value written with the XML date data type, so only year, month and day appear, in
        ''' the yyyy-MM-dd pattern; any time-of-day part of the stored value is dropped from the
        ''' output rather than written.
        ''' </summary>
        Private valueField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>  _
        Public Property Value() As Date
            Get
                ' Returns the full Date, including whatever time part the caller stored, even
                ' though that part never reaches the XML.
                Return Me.valueField
            End Get
            Set
                ' Because the value is a structure, it is copied in; later changes to the caller's
                ' variable do not affect the stored date.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Only IssueDateType derives from this base, so in practice these subscribers watch the
        ''' invoice issue date.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueTimeType))>  _
    Partial Public Class TimeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Also a Date, but the XML time data type writes only the time-of-day portion. The date
        ''' component is not written, so IssueDate and IssueTime must each be set, even when one
        ''' Date value holds both.
        ''' </summary>
        Private valueField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="time")>  _
        Public Property Value() As Date
            Get
                ' Returns the stored structure whole; a caller reading it back gets the date
                ' component too, although that component never appears in the XML.
                Return Me.valueField
            End Get
            Set
                ' Takes a copy of the value; there is no rounding, so fractions of a second in the
                ' stored value travel to the serializer unchanged.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' IssueTimeType inherits this event and raises it through the base setter.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LineCountNumericType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PercentType1)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MultiplierFactorNumericType))>  _
    Partial Public Class NumericType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Decimal keeps the scale it was created with, and the serializer writes it using
        ''' invariant formatting: 18 is written as 18, while 18.00 is written as 18.00, always with
        ''' a dot as separator. The caller's rounding therefore decides the exact text in the XML.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns the value with its scale intact, so a percent read back from 18.00 still
                ' prints with two decimals.
                Return Me.valueField
            End Get
            Set
                ' No range check: negative values, zero and values far above 100 are stored as
                ' given, whether the subclass is a line count, a percent or a multiplier.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by LineCountNumericType, PercentType1 and MultiplierFactorNumericType.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raises with the literal "Value", the one property of this base.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base of the amount components. The amount is the element text and the currency code the
    ''' currencyID attribute (TRY, USD, ...).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LineExtensionAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxExclusiveAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxInclusiveAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AllowanceTotalAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PayableAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TaxAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PriceAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AmountType2))>  _
    Partial Public Class AmountType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the currencyID attribute text. Nothing suppresses the attribute, so an amount
        ''' created without it is written as bare text with no currency, and the setter does not
        ''' compare the code against any list.
        ''' </summary>
        Private currencyIDField As String
        
        ''' <summary>
        ''' Amount text, formatted like the numeric base: Value 1180.5 with currencyID "USD" yields
        ''' currencyID="USD" and the text 1180.5, while 1180.50 yields 1180.50. A zero default is
        ''' still written as 0 whenever the wrapper exists.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property currencyID() As String
            Get
                ' Returns the currency code exactly as stored; no upper-casing or trimming takes
                ' place.
                Return Me.currencyIDField
            End Get
            Set
                ' Each amount object carries its own currency; nothing here copies the invoice's
                ' DocumentCurrencyCode into it, so every amount must be given its code separately.
                Me.currencyIDField = value
                ' Notifies with "currencyID" in its lower-case form, matching the property name as
                ' declared.
                Me.RaisePropertyChanged("currencyID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns the decimal with its scale; sums built from these values keep the widest
                ' scale of their operands.
                Return Me.valueField
            End Get
            Set
                ' Stored without rounding or sign checks, so discounts entered as negatives are
                ' kept negative.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' All eight amount subclasses raise through this event, including AmountType2, which the
        ''' serializer knows by the type name AmountType.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base of the quantity components. The unit code is written as the unitCode attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoicedQuantityType))>  _
    Partial Public Class QuantityType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the unitCode attribute text; while it is Nothing the attribute is omitted, leaving
        ''' a quantity with no unit in the XML.
        ''' </summary>
        Private unitCodeField As String
        
        ''' <summary>
        ''' Quantity text with the same decimal formatting as amounts: 2.5 is written as 2.5, and
        ''' 2.500 keeps its three decimals.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property unitCode() As String
            Get
                ' Returns the unit code unchanged; there is no mapping between unit systems.
                Return Me.unitCodeField
            End Get
            Set
                ' No validation of the code; any string the caller supplies becomes the attribute
                ' value.
                Me.unitCodeField = value
                Me.RaisePropertyChanged("unitCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns the stored quantity, including any scale it carries.
                Return Me.valueField
            End Get
            Set
                ' Accepts zero and negative quantities without complaint.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' InvoicedQuantityType, the only subclass, inherits this event.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class IDType
        Inherits IdentifierType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class UUIDType
        Inherits IdentifierType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ProfileIDType
        Inherits IdentifierType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class WebsiteURIType
        Inherits IdentifierType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class InvoiceTypeCodeType
        Inherits CodeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class DocumentCurrencyCodeType
        Inherits CodeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class PricingCurrencyCodeType
        Inherits CodeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class IdentificationCodeType
        Inherits CodeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TaxTypeCodeType
        Inherits CodeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameType", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class NameType1
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class CityNameType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class CitySubdivisionNameType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class StreetNameType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class BuildingNumberType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TelephoneType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TelefaxType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ElectronicMailType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class NoteType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class DescriptionType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class BrandNameType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ModelNameType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TaxExemptionReasonType
        Inherits TextType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class CopyIndicatorType
        Inherits IndicatorType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ChargeIndicatorType
        Inherits IndicatorType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class IssueDateType
        Inherits DateType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class IssueTimeType
        Inherits TimeType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class LineCountNumericType
        Inherits NumericType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="PercentType", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class PercentType1
        Inherits NumericType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class MultiplierFactorNumericType
        Inherits NumericType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class LineExtensionAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TaxExclusiveAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TaxInclusiveAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class AllowanceTotalAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class PayableAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class TaxAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class PriceAmountType
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="AmountType", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class AmountType2
        Inherits AmountType
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class InvoicedQuantityType
        Inherits QuantityType
        
    End Class
    
    ''' <summary>
    ''' The UBL 2.1 invoice document. Written on its own it is the root element Invoice in the Invoice-2
    ''' namespace; its children keep the UBL sequence, basic values in the cbc namespace
    ''' (CommonBasicComponents-2) and aggregates in the cac namespace (CommonAggregateComponents-2).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"),  _
     System.Xml.Serialization.XmlRootAttribute("Invoice", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:Invoice-2", IsNullable:=false)>  _
    Partial Public Class InvoiceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every property of this type carries an Order value from 0 to 15, and those values, not
        ''' the sequence of these field declarations, fix the order of the children in the XML. The
        ''' serializer requires Order on all of a type's element members or on none, so a new
        ''' property added here needs an Order value as well.
        ''' </summary>
        Private profileIDField As ProfileIDType
        
        ''' <summary>
        ''' Backs the cbc:ID child, written second. An IDType wrapper whose Value is Nothing still
        ''' produces an empty element; set the property itself to Nothing to leave the element out.
        ''' </summary>
        Private iDField As IDType
        
        ''' <summary>
        ''' Optional flag wrapper. Nothing omits cbc:CopyIndicator, while a wrapper left at its
        ''' default writes false.
        ''' </summary>
        Private copyIndicatorField As CopyIndicatorType
        
        ''' <summary>
        ''' Kept as plain text in an identifier wrapper, not as a Guid, so any formatting of the
        ''' UUID value is up to the caller and nothing here checks its shape.
        ''' </summary>
        Private uUIDField As UUIDType
        
        ''' <summary>
        ''' Date wrapper written as cbc:IssueDate; only its day part is serialised.
        ''' </summary>
        Private issueDateField As IssueDateType
        
        ''' <summary>
        ''' Time wrapper for cbc:IssueTime, written right after the date because of its Order of 5.
        ''' </summary>
        Private issueTimeField As IssueTimeType
        
        ''' <summary>
        ''' Code wrapper whose text goes into cbc:InvoiceTypeCode; which codes are acceptable is not
        ''' checked here.
        ''' </summary>
        Private invoiceTypeCodeField As InvoiceTypeCodeType
        
        ''' <summary>
        ''' Array of notes. Each element is written as its own cbc:Note sibling with no wrapper
        ''' element around the group; a Nothing or zero-length array writes no Note at all.
        ''' </summary>
        Private noteField() As NoteType
        
        ''' <summary>
        ''' Document-level currency code. It is not linked to the currencyID attributes of the
        ''' amounts in the totals and lines; each of those is set on its own.
        ''' </summary>
        Private documentCurrencyCodeField As DocumentCurrencyCodeType
        
        ''' <summary>
        ''' Optional second currency code, written as cbc:PricingCurrencyCode right after the
        ''' document currency.
        ''' </summary>
        Private pricingCurrencyCodeField As PricingCurrencyCodeType
        
        ''' <summary>
        ''' A decimal count that nothing here derives from InvoiceLine: an invoice with three lines
        ''' needs Value 3 set by hand, which is written as 3, and the two can disagree if only one
        ''' is updated.
        ''' </summary>
        Private lineCountNumericField As LineCountNumericType
        
        ''' <summary>
        ''' Supplier side; the wrapper's single child is a PartyType, the same type used for the
        ''' customer, so party code is shared by both sides.
        ''' </summary>
        Private accountingSupplierPartyField As SupplierPartyType
        
        ''' <summary>
        ''' Customer side, written after the supplier (Order 12) with the same PartyType layout
        ''' beneath it.
        ''' </summary>
        Private accountingCustomerPartyField As CustomerPartyType
        
        ''' <summary>
        ''' Document-level tax totals held as an array, each written as a repeated cac:TaxTotal; a
        ''' line holds a single TaxTotalType instead, so code moving totals between the two must
        ''' wrap or unwrap the value.
        ''' </summary>
        Private taxTotalField() As TaxTotalType
        
        ''' <summary>
        ''' Document totals wrapper; the amounts inside are independent fields, and no code here
        ''' keeps them arithmetically consistent with the lines.
        ''' </summary>
        Private legalMonetaryTotalField As MonetaryTotalType
        
        ''' <summary>
        ''' Lines, written last (Order 15) as repeated cac:InvoiceLine elements; an empty array
        ''' yields an invoice with no line elements.
        ''' </summary>
        Private invoiceLineField() As InvoiceLineType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ProfileID() As ProfileIDType
            Get
                ' Returns the wrapper reference itself, so changing its Value through this getter
                ' edits the invoice in place without raising the invoice's event.
                Return Me.profileIDField
            End Get
            Set
                ' Replacing the wrapper is the only change to this child that the invoice's own
                ' PropertyChanged reports.
                Me.profileIDField = value
                ' The literal here must stay equal to the property name for data binding to pick
                ' up the change.
                Me.RaisePropertyChanged("ProfileID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property ID() As IDType
            Get
                Return Me.iDField
            End Get
            Set
                ' Stores the caller's object by reference; the same IDType instance placed on a
                ' line as well would make both elements change together.
                Me.iDField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property CopyIndicator() As CopyIndicatorType
            Get
                Return Me.copyIndicatorField
            End Get
            Set
                ' Assigning Nothing removes cbc:CopyIndicator from the output on the next
                ' serialisation.
                Me.copyIndicatorField = value
                Me.RaisePropertyChanged("CopyIndicator")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property UUID() As UUIDType
            Get
                Return Me.uUIDField
            End Get
            Set
                ' No uniqueness check; two invoices can be given the same UUID text.
                Me.uUIDField = value
                Me.RaisePropertyChanged("UUID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>  _
        Public Property IssueDate() As IssueDateType
            Get
                Return Me.issueDateField
            End Get
            Set
                ' The wrapper, not the date, is replaced here, so a handler on the old
                ' IssueDateType stops hearing about the invoice's date.
                Me.issueDateField = value
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>  _
        Public Property IssueTime() As IssueTimeType
            Get
                Return Me.issueTimeField
            End Get
            Set
                ' Nothing is allowed and simply leaves out cbc:IssueTime.
                Me.issueTimeField = value
                Me.RaisePropertyChanged("IssueTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=6)>  _
        Public Property InvoiceTypeCode() As InvoiceTypeCodeType
            Get
                Return Me.invoiceTypeCodeField
            End Get
            Set
                ' Replacing the code object raises "InvoiceTypeCode"; editing its Value raises
                ' only on the code object.
                Me.invoiceTypeCodeField = value
                Me.RaisePropertyChanged("InvoiceTypeCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Note", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=7)>  _
        Public Property Note() As NoteType()
            Get
                ' Returns the live array; replacing one of its elements changes what gets written
                ' but raises no event.
                Return Me.noteField
            End Get
            Set
                ' The array reference is stored, not copied, so later writes into the caller's
                ' array show up in the serialised notes without any notification.
                Me.noteField = value
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=8)>  _
        Public Property DocumentCurrencyCode() As DocumentCurrencyCodeType
            Get
                Return Me.documentCurrencyCodeField
            End Get
            Set
                ' No check that this code matches the currencyID values used by the amounts.
                Me.documentCurrencyCodeField = value
                Me.RaisePropertyChanged("DocumentCurrencyCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=9)>  _
        Public Property PricingCurrencyCode() As PricingCurrencyCodeType
            Get
                Return Me.pricingCurrencyCodeField
            End Get
            Set
                ' Optional; leaving it Nothing omits cbc:PricingCurrencyCode entirely.
                Me.pricingCurrencyCodeField = value
                Me.RaisePropertyChanged("PricingCurrencyCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=10)>  _
        Public Property LineCountNumeric() As LineCountNumericType
            Get
                Return Me.lineCountNumericField
            End Get
            Set
                ' Setting a new wrapper does not recount InvoiceLine; the count is whatever the
                ' wrapper holds.
                Me.lineCountNumericField = value
                Me.RaisePropertyChanged("LineCountNumeric")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=11)>  _
        Public Property AccountingSupplierParty() As SupplierPartyType
            Get
                Return Me.accountingSupplierPartyField
            End Get
            Set
                ' Replacing the supplier wrapper raises "AccountingSupplierParty"; changes deeper
                ' in the party raise only on the objects they touch.
                Me.accountingSupplierPartyField = value
                Me.RaisePropertyChanged("AccountingSupplierParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=12)>  _
        Public Property AccountingCustomerParty() As CustomerPartyType
            Get
                Return Me.accountingCustomerPartyField
            End Get
            Set
                ' The customer wrapper is stored by reference; reusing one PartyType for both
                ' sides would make supplier and customer serialise identically.
                Me.accountingCustomerPartyField = value
                Me.RaisePropertyChanged("AccountingCustomerParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("TaxTotal", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=13)>  _
        Public Property TaxTotal() As TaxTotalType()
            Get
                ' Returns the live array of document tax totals.
                Return Me.taxTotalField
            End Get
            Set
                ' Stored by reference without copying; elements changed later still serialise.
                Me.taxTotalField = value
                Me.RaisePropertyChanged("TaxTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=14)>  _
        Public Property LegalMonetaryTotal() As MonetaryTotalType
            Get
                Return Me.legalMonetaryTotalField
            End Get
            Set
                ' Totals are not recomputed when this is set; the caller supplies every amount
                ' inside.
                Me.legalMonetaryTotalField = value
                Me.RaisePropertyChanged("LegalMonetaryTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InvoiceLine", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=15)>  _
        Public Property InvoiceLine() As InvoiceLineType()
            Get
                ' Returns the live line array; adding a line means assigning a new, larger array,
                ' because arrays have a fixed length.
                Return Me.invoiceLineField
            End Get
            Set
                ' Assigning a new array is what raises "InvoiceLine"; resizing with ReDim Preserve
                ' on the returned array does not go through this setter.
                Me.invoiceLineField = value
                Me.RaisePropertyChanged("InvoiceLine")
            End Set
        End Property
        
        ''' <summary>
        ''' Reports replacement of the invoice's direct children only; there is no forwarding of
        ''' events from parties, totals or lines.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each of the sixteen setters calls this with its own property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender passed is the invoice, which lets one handler serve several invoices and
            ' still tell them apart.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class SupplierPartyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single party child written as cac:Party under cac:AccountingSupplierParty; Nothing
        ''' leaves the wrapper element empty.
        ''' </summary>
        Private partyField As PartyType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=0)>  _
        Public Property Party() As PartyType
            Get
                Return Me.partyField
            End Get
            Set
                ' Stores the reference; the same PartyType can be placed under both supplier and
                ' customer, and both would then serialise the same data.
                Me.partyField = value
                Me.RaisePropertyChanged("Party")
            End Set
        End Property
        
        ''' <summary>
        ''' Fires only when the Party object is swapped, not when its fields change.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class CustomerPartyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Mirrors the supplier wrapper with one PartyType child, written as cac:Party under
        ''' cac:AccountingCustomerParty.
        ''' </summary>
        Private partyField As PartyType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=0)>  _
        Public Property Party() As PartyType
            Get
                Return Me.partyField
            End Get
            Set
                ' No check that the customer party differs from the supplier party.
                Me.partyField = value
                Me.RaisePropertyChanged("Party")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised with "Party" when the child object is replaced.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PartyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First child of a party (Order 0) and the one basic component in it; written as
        ''' cbc:WebsiteURI through the identifier base, so it can carry a schemeID even though it
        ''' holds an address text.
        ''' </summary>
        Private websiteURIField As WebsiteURIType
        
        ''' <summary>
        ''' Array of identifications, each written as its own cac:PartyIdentification; the scheme of
        ''' each, such as a tax or citizen number, travels in the schemeID of its inner ID element.
        ''' </summary>
        Private partyIdentificationField() As PartyIdentificationType
        
        ''' <summary>
        ''' Single name wrapper; its one child is a NameType1 written as cbc:Name.
        ''' </summary>
        Private partyNameField As PartyNameType
        
        ''' <summary>
        ''' Address aggregate written as cac:PostalAddress, because the element name comes from this
        ''' property, not from AddressType.
        ''' </summary>
        Private postalAddressField As AddressType
        
        ''' <summary>
        ''' Tax scheme aggregate for the party, written as cac:PartyTaxScheme.
        ''' </summary>
        Private partyTaxSchemeField As PartyTaxSchemeType
        
        ''' <summary>
        ''' Contact details with telephone, fax and e-mail text.
        ''' </summary>
        Private contactField As ContactType
        
        ''' <summary>
        ''' PersonType declares no members, so a non-Nothing value serialises as an empty cac:Person
        ''' element and Nothing omits it.
        ''' </summary>
        Private personField As PersonType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property WebsiteURI() As WebsiteURIType
            Get
                Return Me.websiteURIField
            End Get
            Set
                ' Replacing the wrapper raises "WebsiteURI"; its text can be changed on the
                ' wrapper without notifying the party.
                Me.websiteURIField = value
                Me.RaisePropertyChanged("WebsiteURI")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("PartyIdentification", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=1)>  _
        Public Property PartyIdentification() As PartyIdentificationType()
            Get
                Return Me.partyIdentificationField
            End Get
            Set
                ' Array stored by reference; an empty array writes no PartyIdentification
                ' elements.
                Me.partyIdentificationField = value
                Me.RaisePropertyChanged("PartyIdentification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=2)>  _
        Public Property PartyName() As PartyNameType
            Get
                Return Me.partyNameField
            End Get
            Set
                ' Stored as given; a Nothing name wrapper drops cac:PartyName.
                Me.partyNameField = value
                Me.RaisePropertyChanged("PartyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=3)>  _
        Public Property PostalAddress() As AddressType
            Get
                Return Me.postalAddressField
            End Get
            Set
                ' The same AddressType instance may be shared between parties, since only its
                ' reference is kept.
                Me.postalAddressField = value
                Me.RaisePropertyChanged("PostalAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=4)>  _
        Public Property PartyTaxScheme() As PartyTaxSchemeType
            Get
                Return Me.partyTaxSchemeField
            End Get
            Set
                ' Nothing removes cac:PartyTaxScheme from the party.
                Me.partyTaxSchemeField = value
                Me.RaisePropertyChanged("PartyTaxScheme")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=5)>  _
        Public Property Contact() As ContactType
            Get
                Return Me.contactField
            End Get
            Set
                ' Assigning a ContactType with all three fields Nothing still writes an empty
                ' cac:Contact.
                Me.contactField = value
                Me.RaisePropertyChanged("Contact")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=6)>  _
        Public Property Person() As PersonType
            Get
                Return Me.personField
            End Get
            Set
                ' PersonType has no event of its own, so the party's notification is the only
                ' signal about it.
                Me.personField = value
                Me.RaisePropertyChanged("Person")
            End Set
        End Property
        
        ''' <summary>
        ''' Seven setters feed this event, one per child element.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The property name literal identifies which of the seven children was replaced.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PartyIdentificationType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single ID child; scheme and value both live inside the IDType, so a party identification
        ''' with no schemeID is written with no scheme attribute.
        ''' </summary>
        Private iDField As IDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                Return Me.iDField
            End Get
            Set
                ' Replacing the IDType raises "ID"; editing schemeID or Value on it raises only on
                ' the IDType.
                Me.iDField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared shape with ItemIdentificationType, but the two are separate types in the
        ''' aggregate namespace.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PartyNameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NameType1 is the name type whose XML type name is NameType; in the XML the element is
        ''' cbc:Name, taken from this property.
        ''' </summary>
        Private nameField As NameType1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Name() As NameType1
            Get
                Return Me.nameField
            End Get
            Set
                ' Stores the reference; the same NameType1 instance may also sit under a country
                ' or item, and an edit to it would then show in every place.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners learn only that the name object was swapped.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class AddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Address children are written in Order 0 to 4: street, building number, city subdivision,
        ''' city name, then country; each Nothing child is skipped.
        ''' </summary>
        Private streetNameField As StreetNameType
        
        ''' <summary>
        ''' Building number is free text, not a number, so values such as "12A" are kept as given.
        ''' </summary>
        Private buildingNumberField As BuildingNumberType
        
        ''' <summary>
        ''' Text for the district or subdivision, written as cbc:CitySubdivisionName.
        ''' </summary>
        Private citySubdivisionNameField As CitySubdivisionNameType
        
        ''' <summary>
        ''' City name text, written just before the country aggregate.
        ''' </summary>
        Private cityNameField As CityNameType
        
        ''' <summary>
        ''' The one aggregate child of an address, in the cac namespace, while the other four
        ''' children are cbc elements.
        ''' </summary>
        Private countryField As CountryType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property StreetName() As StreetNameType
            Get
                Return Me.streetNameField
            End Get
            Set
                ' Replacement of the street wrapper raises "StreetName".
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property BuildingNumber() As BuildingNumberType
            Get
                Return Me.buildingNumberField
            End Get
            Set
                Me.buildingNumberField = value
                Me.RaisePropertyChanged("BuildingNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property CitySubdivisionName() As CitySubdivisionNameType
            Get
                Return Me.citySubdivisionNameField
            End Get
            Set
                Me.citySubdivisionNameField = value
                Me.RaisePropertyChanged("CitySubdivisionName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property CityName() As CityNameType
            Get
                Return Me.cityNameField
            End Get
            Set
                Me.cityNameField = value
                ' No cross-check between city, subdivision and country; each is stored
                ' independently.
                Me.RaisePropertyChanged("CityName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=4)>  _
        Public Property Country() As CountryType
            Get
                Return Me.countryField
            End Get
            Set
                ' Nothing omits cac:Country from the address.
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies about the five address children only.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class CountryType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Country code wrapper written first (Order 0); the code text is not checked against any
        ''' list.
        ''' </summary>
        Private identificationCodeField As IdentificationCodeType
        
        ''' <summary>
        ''' Country name uses the same NameType1 as party names, written as cbc:Name after the code.
        ''' </summary>
        Private nameField As NameType1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property IdentificationCode() As IdentificationCodeType
            Get
                Return Me.identificationCodeField
            End Get
            Set
                ' Replacing the code wrapper raises "IdentificationCode".
                Me.identificationCodeField = value
                Me.RaisePropertyChanged("IdentificationCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Name() As NameType1
            Get
                Return Me.nameField
            End Get
            Set
                ' The name is kept by reference; code and name may disagree, since nothing links
                ' them.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PartyTaxSchemeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single child; the tax scheme aggregate, which also appears under a tax category.
        ''' </summary>
        Private taxSchemeField As TaxSchemeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=0)>  _
        Public Property TaxScheme() As TaxSchemeType
            Get
                Return Me.taxSchemeField
            End Get
            Set
                ' Stored by reference; one TaxSchemeType shared here and in a tax category would
                ' serialise twice with the same content.
                Me.taxSchemeField = value
                Me.RaisePropertyChanged("TaxScheme")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TaxSchemeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Scheme name text, written as cbc:Name before the type code.
        ''' </summary>
        Private nameField As NameType1
        
        ''' <summary>
        ''' Code wrapper for the tax type, written as cbc:TaxTypeCode.
        ''' </summary>
        Private taxTypeCodeField As TaxTypeCodeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Name() As NameType1
            Get
                Return Me.nameField
            End Get
            Set
                ' Replacing the name wrapper raises "Name" on the scheme.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property TaxTypeCode() As TaxTypeCodeType
            Get
                Return Me.taxTypeCodeField
            End Get
            Set
                ' No check that the code agrees with the scheme name.
                Me.taxTypeCodeField = value
                Me.RaisePropertyChanged("TaxTypeCode")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class ContactType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Contact children are written in Order 0 to 2: telephone, fax, then e-mail.
        ''' </summary>
        Private telephoneField As TelephoneType
        
        ''' <summary>
        ''' Fax text; Nothing omits cbc:Telefax.
        ''' </summary>
        Private telefaxField As TelefaxType
        
        ''' <summary>
        ''' E-mail text with no format check, written as cbc:ElectronicMail.
        ''' </summary>
        Private electronicMailField As ElectronicMailType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Telephone() As TelephoneType
            Get
                Return Me.telephoneField
            End Get
            Set
                ' Replacing the telephone wrapper raises "Telephone"; the number format is up to
                ' the caller.
                Me.telephoneField = value
                Me.RaisePropertyChanged("Telephone")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Telefax() As TelefaxType
            Get
                Return Me.telefaxField
            End Get
            Set
                Me.telefaxField = value
                Me.RaisePropertyChanged("Telefax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property ElectronicMail() As ElectronicMailType
            Get
                Return Me.electronicMailField
            End Get
            Set
                ' Stores the e-mail wrapper by reference.
                Me.electronicMailField = value
                Me.RaisePropertyChanged("ElectronicMail")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PersonType
        Inherits Object
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TaxTotalType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Total tax amount for this total; no code here sums the subtotals into it.
        ''' </summary>
        Private taxAmountField As TaxAmountType
        
        ''' <summary>
        ''' Array of subtotals, each written as its own cac:TaxSubtotal after the total amount.
        ''' </summary>
        Private taxSubtotalField() As TaxSubtotalType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property TaxAmount() As TaxAmountType
            Get
                Return Me.taxAmountField
            End Get
            Set
                ' A TaxAmountType set here is not compared with the subtotal amounts, so the two
                ' can disagree.
                Me.taxAmountField = value
                Me.RaisePropertyChanged("TaxAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("TaxSubtotal", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=1)>  _
        Public Property TaxSubtotal() As TaxSubtotalType()
            Get
                Return Me.taxSubtotalField
            End Get
            Set
                ' Array stored by reference; an empty array writes no subtotals.
                Me.taxSubtotalField = value
                Me.RaisePropertyChanged("TaxSubtotal")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TaxSubtotalType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Subtotal tax amount, written first (Order 0) in the cbc namespace.
        ''' </summary>
        Private taxAmountField As TaxAmountType
        
        ''' <summary>
        ''' Rate kept as a decimal in PercentType1, whose XML type name is PercentType: Value 18 is
        ''' written as 18, and nothing multiplies or divides it by 100.
        ''' </summary>
        Private percentField As PercentType1
        
        ''' <summary>
        ''' Category aggregate naming the exemption reason and the scheme for this subtotal.
        ''' </summary>
        Private taxCategoryField As TaxCategoryType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property TaxAmount() As TaxAmountType
            Get
                Return Me.taxAmountField
            End Get
            Set
                ' No check that the amount equals any base times the percent.
                Me.taxAmountField = value
                Me.RaisePropertyChanged("TaxAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Percent() As PercentType1
            Get
                Return Me.percentField
            End Get
            Set
                ' Negative or over-100 percentages are stored as given.
                Me.percentField = value
                Me.RaisePropertyChanged("Percent")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=2)>  _
        Public Property TaxCategory() As TaxCategoryType
            Get
                Return Me.taxCategoryField
            End Get
            Set
                ' Nothing omits cac:TaxCategory from the subtotal.
                Me.taxCategoryField = value
                Me.RaisePropertyChanged("TaxCategory")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TaxCategoryType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Exemption reason text, written before the scheme; Nothing omits it.
        ''' </summary>
        Private taxExemptionReasonField As TaxExemptionReasonType
        
        ''' <summary>
        ''' Same TaxSchemeType as used under a party's tax scheme.
        ''' </summary>
        Private taxSchemeField As TaxSchemeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property TaxExemptionReason() As TaxExemptionReasonType
            Get
                Return Me.taxExemptionReasonField
            End Get
            Set
                ' Free text with no length check.
                Me.taxExemptionReasonField = value
                Me.RaisePropertyChanged("TaxExemptionReason")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=1)>  _
        Public Property TaxScheme() As TaxSchemeType
            Get
                Return Me.taxSchemeField
            End Get
            Set
                ' Replacing the scheme raises "TaxScheme" on the category.
                Me.taxSchemeField = value
                Me.RaisePropertyChanged("TaxScheme")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class MonetaryTotalType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Totals are written in Order 0 to 4: line extension, tax exclusive, tax inclusive,
        ''' allowance total, payable; each is an independent amount with its own currencyID.
        ''' </summary>
        Private lineExtensionAmountField As LineExtensionAmountType
        
        ''' <summary>
        ''' Amount before tax, set by the caller; not derived from the line extension or allowance
        ''' total.
        ''' </summary>
        Private taxExclusiveAmountField As TaxExclusiveAmountType
        
        ''' <summary>
        ''' Amount including tax, also supplied by the caller.
        ''' </summary>
        Private taxInclusiveAmountField As TaxInclusiveAmountType
        
        ''' <summary>
        ''' Total of allowances, written after the tax-inclusive amount.
        ''' </summary>
        Private allowanceTotalAmountField As AllowanceTotalAmountType
        
        ''' <summary>
        ''' Payable amount, written last among the totals.
        ''' </summary>
        Private payableAmountField As PayableAmountType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property LineExtensionAmount() As LineExtensionAmountType
            Get
                Return Me.lineExtensionAmountField
            End Get
            Set
                ' No recomputation takes place when the line extension amount is replaced.
                Me.lineExtensionAmountField = value
                Me.RaisePropertyChanged("LineExtensionAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property TaxExclusiveAmount() As TaxExclusiveAmountType
            Get
                Return Me.taxExclusiveAmountField
            End Get
            Set
                Me.taxExclusiveAmountField = value
                Me.RaisePropertyChanged("TaxExclusiveAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property TaxInclusiveAmount() As TaxInclusiveAmountType
            Get
                Return Me.taxInclusiveAmountField
            End Get
            Set
                Me.taxInclusiveAmountField = value
                Me.RaisePropertyChanged("TaxInclusiveAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property AllowanceTotalAmount() As AllowanceTotalAmountType
            Get
                Return Me.allowanceTotalAmountField
            End Get
            Set
                Me.allowanceTotalAmountField = value
                Me.RaisePropertyChanged("AllowanceTotalAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>  _
        Public Property PayableAmount() As PayableAmountType
            Get
                Return Me.payableAmountField
            End Get
            Set
                ' No check that the payable amount matches the other totals; they are whatever the
                ' caller sets.
                Me.payableAmountField = value
                Me.RaisePropertyChanged("PayableAmount")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies only when one of the five amount wrappers is replaced.
        ''' </summary>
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class InvoiceLineType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Line ID wrapper, written first; uniqueness across lines is not enforced here.
        ''' </summary>
        Private iDField As IDType
        
        ''' <summary>
        ''' Line notes as repeated cbc:Note elements, just as for the document.
        ''' </summary>
        Private noteField() As NoteType
        
        ''' <summary>
        ''' Quantity with a unitCode attribute, written as cbc:InvoicedQuantity.
        ''' </summary>
        Private invoicedQuantityField As InvoicedQuantityType
        
        ''' <summary>
        ''' Line amount, which nothing here computes from the quantity and price.
        ''' </summary>
        Private lineExtensionAmountField As LineExtensionAmountType
        
        ''' <summary>
        ''' Array of allowances and charges, each written as its own cac:AllowanceCharge.
        ''' </summary>
        Private allowanceChargeField() As AllowanceChargeType
        
        ''' <summary>
        ''' Single tax total for the line, unlike the array at document level.
        ''' </summary>
        Private taxTotalField As TaxTotalType
        
        ''' <summary>
        ''' Item aggregate with the description, names and identifications.
        ''' </summary>
        Private itemField As ItemType
        
        ''' <summary>
        ''' Price aggregate, written last (Order 7) in the line.
        ''' </summary>
        Private priceField As PriceType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                Return Me.iDField
            End Get
            Set
                ' Replacing the ID wrapper raises "ID" on the line.
                Me.iDField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Note", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Note() As NoteType()
            Get
                Return Me.noteField
            End Get
            Set
                ' Stores the note array by reference.
                Me.noteField = value
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property InvoicedQuantity() As InvoicedQuantityType
            Get
                Return Me.invoicedQuantityField
            End Get
            Set
                ' No check that the quantity is positive.
                Me.invoicedQuantityField = value
                Me.RaisePropertyChanged("InvoicedQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property LineExtensionAmount() As LineExtensionAmountType
            Get
                Return Me.lineExtensionAmountField
            End Get
            Set
                Me.lineExtensionAmountField = value
                Me.RaisePropertyChanged("LineExtensionAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("AllowanceCharge", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=4)>  _
        Public Property AllowanceCharge() As AllowanceChargeType()
            Get
                Return Me.allowanceChargeField
            End Get
            Set
                ' Array stored as given; Nothing omits all allowance and charge elements.
                Me.allowanceChargeField = value
                Me.RaisePropertyChanged("AllowanceCharge")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=5)>  _
        Public Property TaxTotal() As TaxTotalType
            Get
                Return Me.taxTotalField
            End Get
            Set
                ' A Nothing tax total omits cac:TaxTotal from the line.
                Me.taxTotalField = value
                Me.RaisePropertyChanged("TaxTotal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=6)>  _
        Public Property Item() As ItemType
            Get
                Return Me.itemField
            End Get
            Set
                ' Item stored by reference and may be shared among lines.
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=7)>  _
        Public Property Price() As PriceType
            Get
                Return Me.priceField
            End Get
            Set
                ' Replacing the price raises "Price"; its amount is not recomputed.
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class AllowanceChargeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Flag wrapper written as cbc:ChargeIndicator; a default instance writes false.
        ''' </summary>
        Private chargeIndicatorField As ChargeIndicatorType
        
        ''' <summary>
        ''' Multiplier kept as a decimal with no scaling; nothing applies it to the amount.
        ''' </summary>
        Private multiplierFactorNumericField As MultiplierFactorNumericType
        
        ''' <summary>
        ''' Amount wrapper typed AmountType2, whose XML type name is AmountType; the element name is
        ''' cbc:Amount.
        ''' </summary>
        Private amountField As AmountType2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ChargeIndicator() As ChargeIndicatorType
            Get
                Return Me.chargeIndicatorField
            End Get
            Set
                ' Replacing the flag wrapper raises "ChargeIndicator".
                Me.chargeIndicatorField = value
                Me.RaisePropertyChanged("ChargeIndicator")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property MultiplierFactorNumeric() As MultiplierFactorNumericType
            Get
                Return Me.multiplierFactorNumericField
            End Get
            Set
                ' No range check on the multiplier.
                Me.multiplierFactorNumericField = value
                Me.RaisePropertyChanged("MultiplierFactorNumeric")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property Amount() As AmountType2
            Get
                Return Me.amountField
            End Get
            Set
                ' The amount is stored as given; it is not computed from the multiplier.
                Me.amountField = value
                Me.RaisePropertyChanged("Amount")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class ItemType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Item children are written in Order 0 to 5: description, name, brand, model, then the two
        ''' identifications.
        ''' </summary>
        Private descriptionField As DescriptionType
        
        ''' <summary>
        ''' Item name uses NameType1, written as cbc:Name.
        ''' </summary>
        Private nameField As NameType1
        
        ''' <summary>
        ''' Brand text, written as cbc:BrandName.
        ''' </summary>
        Private brandNameField As BrandNameType
        
        ''' <summary>
        ''' Model text, written as cbc:ModelName.
        ''' </summary>
        Private modelNameField As ModelNameType
        
        ''' <summary>
        ''' Seller's item identification; the element name comes from this property.
        ''' </summary>
        Private sellersItemIdentificationField As ItemIdentificationType
        
        ''' <summary>
        ''' Manufacturer's item identification, using the same ItemIdentificationType as the
        ''' seller's.
        ''' </summary>
        Private manufacturersItemIdentificationField As ItemIdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Description() As DescriptionType
            Get
                Return Me.descriptionField
            End Get
            Set
                ' Replacing the description wrapper raises "Description".
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Name() As NameType1
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property BrandName() As BrandNameType
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
                Me.RaisePropertyChanged("BrandName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property ModelName() As ModelNameType
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("ModelName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=4)>  _
        Public Property SellersItemIdentification() As ItemIdentificationType
            Get
                Return Me.sellersItemIdentificationField
            End Get
            Set
                ' Stored by reference; sharing one ItemIdentificationType between seller and
                ' manufacturer makes both write the same ID.
                Me.sellersItemIdentificationField = value
                Me.RaisePropertyChanged("SellersItemIdentification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=5)>  _
        Public Property ManufacturersItemIdentification() As ItemIdentificationType
            Get
                Return Me.manufacturersItemIdentificationField
            End Get
            Set
                ' Nothing omits the manufacturer's identification element.
                Me.manufacturersItemIdentificationField = value
                Me.RaisePropertyChanged("ManufacturersItemIdentification")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class ItemIdentificationType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single ID child; its schemeID attribute is written when it is set.
        ''' </summary>
        Private iDField As IDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                Return Me.iDField
            End Get
            Set
                ' Replacing the ID wrapper raises "ID" on the identification.
                Me.iDField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class PriceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Price amount with a currencyID attribute, written as cbc:PriceAmount.
        ''' </summary>
        Private priceAmountField As PriceAmountType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property PriceAmount() As PriceAmountType
            Get
                Return Me.priceAmountField
            End Get
            Set
                ' No check that the price is positive or matches the line amount.
                Me.priceAmountField = value
                Me.RaisePropertyChanged("PriceAmount")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is the price object; editing the amount's Value raises only on the
            ' amount.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
