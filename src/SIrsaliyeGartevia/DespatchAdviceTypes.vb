Option Strict On
Option Explicit On


Namespace SIrsaliyeGartevia
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:DespatchAdvice-2"),  _
     System.Xml.Serialization.XmlRootAttribute("DespatchAdvice", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:DespatchAdvice-2", IsNullable:=false)>  _
    Partial Public Class DespatchAdviceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the ProfileID element. It stays Nothing until it is assigned or read from XML, and
        ''' while it is Nothing the serializer writes no ProfileID element. Every reference field in
        ''' this class follows the same rule: Nothing means the element is absent, not empty.
        ''' </summary>
        Private profileIDField As ProfileIDType
        
        ''' <summary>
        ''' Holds the document identifier as an IDType, so an optional schemeID attribute travels
        ''' with the text. For example, schemeID "X" with Value "A1" becomes one ID element carrying
        ''' both.
        ''' </summary>
        Private idField As IDType
        
        ''' <summary>
        ''' Holds a wrapper object around a Boolean rather than a plain Boolean, which gives three
        ''' states. Nothing omits the element entirely. An instance always writes its Value as text,
        ''' even when that Value is False.
        ''' </summary>
        Private copyIndicatorField As CopyIndicatorType
        
        ''' <summary>
        ''' UUIDType derives from IdentifierType, so this element has the same shape as ID: an
        ''' optional schemeID plus text. It is still a separate CommonBasicComponents type with its
        ''' own element name.
        ''' </summary>
        Private uuidField As UUIDType
        
        ''' <summary>
        ''' Holds the date part of the issue moment. The DateType base writes only the calendar date
        ''' in yyyy-MM-dd form, so any time portion inside the Date value is dropped on output.
        ''' </summary>
        Private issueDateField As IssueDateType
        
        ''' <summary>
        ''' Keeps the time of issue apart from IssueDate. The TimeType base writes only the time of
        ''' day, so the full moment of issue needs both objects to survive a round trip.
        ''' </summary>
        Private issueTimeField As IssueTimeType
        
        ''' <summary>
        ''' Holds a code element whose text comes from CodeType.Value. CodeType carries no
        ''' attributes, so only the raw code string is written or read.
        ''' </summary>
        Private despatchAdviceTypeCodeField As DespatchAdviceTypeCodeType
        
        ''' <summary>
        ''' Holds the notes, written as repeated Note elements directly under the root with no
        ''' wrapper element. Nothing and a zero-length array both produce no Note elements at all.
        ''' </summary>
        Private noteField() As NoteType
        
        ''' <summary>
        ''' Holds a Decimal count. Nothing in this class derives it from despatchLineField. With
        ''' three DespatchLine entries, the element still shows whatever value was last assigned, or
        ''' 0 if the wrapper was created but its Value was never set.
        ''' </summary>
        Private lineCountNumericField As LineCountNumericType
        
        ''' <summary>
        ''' SupplierPartyType only wraps a PartyType, so the actual identifiers, name and address
        ''' sit one level deeper, under DespatchSupplierParty then Party.
        ''' </summary>
        Private despatchSupplierPartyField As SupplierPartyType
        
        ''' <summary>
        ''' Uses the same CustomerPartyType as buyerCustomerPartyField. The two are told apart only
        ''' by the element name their properties write: DeliveryCustomerParty versus
        ''' BuyerCustomerParty.
        ''' </summary>
        Private deliveryCustomerPartyField As CustomerPartyType
        
        ''' <summary>
        ''' The code allows the same instance here and in DeliveryCustomerParty. In that case the
        ''' serializer writes identical content under both element names, and a change to that
        ''' shared object shows in both places.
        ''' </summary>
        Private buyerCustomerPartyField As CustomerPartyType
        
        ''' <summary>
        ''' Mirrors despatchSupplierPartyField with the same SupplierPartyType, distinguished only
        ''' by the SellerSupplierParty element name and its later position (Order 12).
        ''' </summary>
        Private sellerSupplierPartyField As SupplierPartyType
        
        ''' <summary>
        ''' Holds a single document-level Shipment. DespatchLineType has its own Shipment array, and
        ''' nothing in these classes links the two or copies data between them.
        ''' </summary>
        Private shipmentField As ShipmentType
        
        ''' <summary>
        ''' Holds the despatch lines, written as repeated DespatchLine elements. They come last in
        ''' the document because this property has the highest Order value, 14.
        ''' </summary>
        Private despatchLineField() As DespatchLineType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ProfileID() As ProfileIDType
            Get
                ' Returns the stored reference itself. A caller that later changes ProfileID.Value
                ' alters this document in place without any PropertyChanged from this class; only
                ' replacing the whole object through the setter notifies.
                Return Me.profileIDField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads ProfileID
                ' back inside its callback already sees the new object.
                Me.profileIDField = value
                ' This literal must match the property name exactly, because bindings compare it
                ' with the member name. Renaming the property without changing this string leaves
                ' listeners waiting for a name that never arrives.
                Me.RaisePropertyChanged("ProfileID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property ID() As IDType
            Get
                ' Order 1 places ID right after ProfileID. XmlSerializer requires either every
                ' serialized member of a type to carry an Order or none, so any property added to
                ' this class needs its own Order value too.
                Return Me.idField
            End Get
            Set
                ' No equality check comes before the store, so assigning the same IDType instance
                ' again still raises a notification for ID.
                Me.idField = value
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
                ' To have a False flag written, a caller must create a CopyIndicatorType, leave or
                ' set its Value to False, and assign it here. Leaving this property Nothing writes
                ' nothing.
                Me.copyIndicatorField = value
                Me.RaisePropertyChanged("CopyIndicator")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property UUID() As UUIDType
            Get
                ' Order 3 puts UUID between CopyIndicator and IssueDate. The serializer writes the
                ' elements in ascending Order, not in declaration order, although here the two
                ' agree.
                Return Me.uuidField
            End Get
            Set
                Me.uuidField = value
                Me.RaisePropertyChanged("UUID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>  _
        Public Property IssueDate() As IssueDateType
            Get
                ' Reading IssueDate.Value while this returns Nothing throws a
                ' NullReferenceException. Code working on a freshly created document has to create
                ' the IssueDateType first.
                Return Me.issueDateField
            End Get
            Set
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
                ' Storing a new IssueTimeType does not touch issueDateField. The two halves of the
                ' issue moment are set independently and are never checked against each other.
                Me.issueTimeField = value
                Me.RaisePropertyChanged("IssueTime")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=6)>  _
        Public Property DespatchAdviceTypeCode() As DespatchAdviceTypeCodeType
            Get
                Return Me.despatchAdviceTypeCodeField
            End Get
            Set
                ' The code string inside is not checked against any list. Whatever text the
                ' DespatchAdviceTypeCodeType carries is written as is.
                Me.despatchAdviceTypeCodeField = value
                Me.RaisePropertyChanged("DespatchAdviceTypeCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Note", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=7)>  _
        Public Property Note() As NoteType()
            Get
                ' Returns the live array. Replacing an element inside it, for example Note(0) =
                ' otherNote, changes the document without a notification, because only this setter
                ' raises one.
                Return Me.noteField
            End Get
            Set
                ' The array is stored by reference, with no copy, so later changes to the caller's
                ' array show up in this document too.
                Me.noteField = value
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=8)>  _
        Public Property LineCountNumeric() As LineCountNumericType
            Get
                Return Me.lineCountNumericField
            End Get
            Set
                ' LineCountNumeric sits at Order 8, after the notes and before the first party
                ' element.
                Me.lineCountNumericField = value
                Me.RaisePropertyChanged("LineCountNumeric")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=9)>  _
        Public Property DespatchSupplierParty() As SupplierPartyType
            Get
                ' DespatchSupplierParty is the first element taken from the
                ' CommonAggregateComponents namespace. All earlier members (Orders 0 to 8) are
                ' written in the CommonBasicComponents namespace.
                Return Me.despatchSupplierPartyField
            End Get
            Set
                Me.despatchSupplierPartyField = value
                Me.RaisePropertyChanged("DespatchSupplierParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=10)>  _
        Public Property DeliveryCustomerParty() As CustomerPartyType
            Get
                Return Me.deliveryCustomerPartyField
            End Get
            Set
                ' Replacing the customer party object drops the previous instance from this
                ' document. Any handlers subscribed to the old instance's own PropertyChanged stay
                ' attached to that old object.
                Me.deliveryCustomerPartyField = value
                Me.RaisePropertyChanged("DeliveryCustomerParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=11)>  _
        Public Property BuyerCustomerParty() As CustomerPartyType
            Get
                Return Me.buyerCustomerPartyField
            End Get
            Set
                Me.buyerCustomerPartyField = value
                Me.RaisePropertyChanged("BuyerCustomerParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=12)>  _
        Public Property SellerSupplierParty() As SupplierPartyType
            Get
                Return Me.sellerSupplierPartyField
            End Get
            Set
                Me.sellerSupplierPartyField = value
                Me.RaisePropertyChanged("SellerSupplierParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=13)>  _
        Public Property Shipment() As ShipmentType
            Get
                ' Returns Nothing on a new document. Code that walks Shipment.Delivery.Despatch
                ' has to check each step for Nothing, because none of these levels is created
                ' automatically.
                Return Me.shipmentField
            End Get
            Set
                Me.shipmentField = value
                Me.RaisePropertyChanged("Shipment")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DespatchLine", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2", Order:=14)>  _
        Public Property DespatchLine() As DespatchLineType()
            Get
                ' On documents read from XML, this array holds exactly as many items as there were
                ' DespatchLine elements. It is Nothing when the source had none.
                Return Me.despatchLineField
            End Get
            Set
                ' The replacement array is assigned whole, so adding a line means building a
                ' larger array, for example 3 items grown to 4, and assigning it here to get one
                ' notification.
                Me.despatchLineField = value
                Me.RaisePropertyChanged("DespatchLine")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes VB create a hidden PropertyChangedEvent delegate field, which
        ''' RaisePropertyChanged reads. Subscribers attach through the INotifyPropertyChanged
        ''' interface or directly via AddHandler.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes and other partial parts of this class can raise
        ''' notifications. Every setter above routes through this one method.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first. If a handler is removed on another thread
            ' between the check and the call, the field can become Nothing, but the local cannot.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the method does nothing. This is always the case while the
            ' serializer fills a newly built object, because nobody can subscribe before that
            ' object exists.
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes Me as sender so a handler watching several documents can tell which one
                ' changed. The arguments carry only the property name, not the old or new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the first of seven address elements, which are written in the fixed sequence Room,
        ''' StreetName, BuildingName, CitySubdivisionName, CityName, PostalZone, Country.
        ''' </summary>
        Private roomField As RoomType
        
        ''' <summary>
        ''' StreetNameType derives from NameType, so the street is plain element text with no
        ''' attributes.
        ''' </summary>
        Private streetNameField As StreetNameType
        
        ''' <summary>
        ''' Holds the building name as NameType text. As with every member here, an address missing
        ''' any part simply leaves that field Nothing.
        ''' </summary>
        Private buildingNameField As BuildingNameType
        
        ''' <summary>
        ''' Holds the city subdivision, written between BuildingName and CityName because of its
        ''' Order value, 3.
        ''' </summary>
        Private citySubdivisionNameField As CitySubdivisionNameType
        
        ''' <summary>
        ''' Holds the city name as NameType text. Nothing in this class requires it to be set.
        ''' </summary>
        Private cityNameField As CityNameType
        
        ''' <summary>
        ''' Holds the postal code as TextType-based text rather than a number, so a code that starts
        ''' with a zero keeps that zero when written and read back.
        ''' </summary>
        Private postalZoneField As PostalZoneType
        
        ''' <summary>
        ''' Country is an aggregate with its own code and name children, not plain text, so an
        ''' address with a country nests a further level of elements.
        ''' </summary>
        Private countryField As CountryType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Room() As RoomType
            Get
                ' The same AddressType serves both PartyType.PostalAddress and
                ' DeliveryType.DeliveryAddress. Whatever fills one kind of address fills the other
                ' in the same shape.
                Return Me.roomField
            End Get
            Set
                Me.roomField = value
                Me.RaisePropertyChanged("Room")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property StreetName() As StreetNameType
            Get
                Return Me.streetNameField
            End Get
            Set
                ' Assigning a StreetNameType instance whose Value is Nothing still writes a
                ' StreetName element, only with no text. Only a Nothing reference here removes the
                ' element.
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property BuildingName() As BuildingNameType
            Get
                Return Me.buildingNameField
            End Get
            Set
                Me.buildingNameField = value
                Me.RaisePropertyChanged("BuildingName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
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
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>  _
        Public Property CityName() As CityNameType
            Get
                Return Me.cityNameField
            End Get
            Set
                Me.cityNameField = value
                Me.RaisePropertyChanged("CityName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>  _
        Public Property PostalZone() As PostalZoneType
            Get
                Return Me.postalZoneField
            End Get
            Set
                Me.postalZoneField = value
                Me.RaisePropertyChanged("PostalZone")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Country() As CountryType
            Get
                ' The Country element carries no Namespace setting, so it takes AddressType's
                ' CommonAggregateComponents namespace, which matches CountryType's own XmlType
                ' namespace.
                Return Me.countryField
            End Get
            Set
                ' The country object is shared by reference. Assigning the same CountryType to
                ' several addresses means one change to it appears in all of them.
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class in this file declares its own PropertyChanged event, so a change deep inside
        ''' an address is never reported by the party or document that contains it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This local copy is what makes the null check and the call below agree, even if
            ' subscribers change concurrently.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised synchronously on the thread that ran the setter. A handler that updates a
                ' user interface must be on, or marshal to, that interface's thread.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the country code as an IdentificationCodeType, a CodeType subclass, so it is
        ''' written as plain text with no listID or similar attributes.
        ''' </summary>
        Private identificationCodeField As IdentificationCodeType
        
        ''' <summary>
        ''' NameType1 is written under the XML type name NameType in the CommonBasicComponents
        ''' namespace. The different class name only keeps it apart from the NameType class of the
        ''' UnqualifiedDataTypes namespace in this same VB namespace.
        ''' </summary>
        Private nameField As NameType1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property IdentificationCode() As IdentificationCodeType
            Get
                ' Returns Nothing when the country has only a name. The code and the name are
                ' independent, and either or both may be absent.
                Return Me.identificationCodeField
            End Get
            Set
                ' The code text is not checked against any list. Whatever string
                ' IdentificationCodeType.Value holds is written.
                Me.identificationCodeField = value
                Me.RaisePropertyChanged("IdentificationCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property Name() As NameType1
            Get
                ' The same NameType1 type also backs ItemType.Name and PartyNameType.Name, so all
                ' three names share one element shape.
                Return Me.nameField
            End Get
            Set
                ' Replacing the name fires Name here. Later edits to the NameType1's own Value are
                ' reported by that object's event instead.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers to this event hear only about the IdentificationCode and Name references
        ''' being replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Has the same shape as the raise method in every other class here. A change to the
        ''' notification logic has to be repeated in each class, because none of them shares a base
        ''' that holds it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' The only member of a customer party. Its identifiers, name and address all live in this
        ''' PartyType, so a CustomerParty with a Nothing Party serializes as an empty element.
        ''' </summary>
        Private partyField As PartyType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Party() As PartyType
            Get
                ' Callers reach the customer's details through two steps, for example
                ' DeliveryCustomerParty.Party.PartyName.Name.Value, and each step may be Nothing.
                Return Me.partyField
            End Get
            Set
                ' Assigning a PartyType that is also used as a supplier's Party is allowed. Both
                ' parents would then write the same content.
                Me.partyField = value
                Me.RaisePropertyChanged("Party")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from the PropertyChanged event of the wrapped PartyType. A listener on this
        ''' object hears only when Party is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' When nobody listens, the setter above still stores the value. Notification is the
            ' only step skipped.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class DeliveryType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the identifier of the delivery, an IDType with an optional schemeID, written first
        ''' among the delivery's four elements.
        ''' </summary>
        Private idField As IDType
        
        ''' <summary>
        ''' Holds where the goods go, as an AddressType. It is independent of any party's
        ''' PostalAddress, so a delivery address can differ from the customer's registered one.
        ''' </summary>
        Private deliveryAddressField As AddressType
        
        ''' <summary>
        ''' Holds the carrier as a full PartyType, with identifiers, name and address, written as a
        ''' CarrierParty element in the CommonAggregateComponents namespace.
        ''' </summary>
        Private carrierPartyField As PartyType
        
        ''' <summary>
        ''' Holds actual despatch date and time through DespatchType. It stays Nothing until
        ''' created, and then neither time element is written.
        ''' </summary>
        Private despatchField As DespatchType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' ID uses the CommonBasicComponents namespace, while the three other members have
                ' no Namespace setting and inherit DeliveryType's CommonAggregateComponents
                ' namespace.
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DeliveryAddress() As AddressType
            Get
                Return Me.deliveryAddressField
            End Get
            Set
                ' Storing a new address does not touch carrierPartyField's own PostalAddress. The
                ' two addresses are separate objects unless a caller assigns the same instance to
                ' both.
                Me.deliveryAddressField = value
                Me.RaisePropertyChanged("DeliveryAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CarrierParty() As PartyType
            Get
                ' Returns the live PartyType, so code reading the carrier's name can also change
                ' it directly, without this delivery raising anything.
                Return Me.carrierPartyField
            End Get
            Set
                Me.carrierPartyField = value
                Me.RaisePropertyChanged("CarrierParty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Despatch() As DespatchType
            Get
                Return Me.despatchField
            End Get
            Set
                ' The DespatchType wrapper is replaced whole. Changing only the despatch time is
                ' done by editing Despatch.ActualDespatchTime instead of assigning here.
                Me.despatchField = value
                Me.RaisePropertyChanged("Despatch")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach per instance. A document with one Shipment has one DeliveryType whose
        ''' event is separate from the Shipment's.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The name string passed from each setter is exactly the property's name, for
                ' example "CarrierParty", which lets data binding refresh that one member.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class DespatchLineType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the line number or identifier as an IDType. Nothing here checks that IDs are
        ''' unique across a document's DespatchLine array; duplicates are written as given.
        ''' </summary>
        Private idField As IDType
        
        ''' <summary>
        ''' Holds notes per line, written as repeated Note elements with no wrapper, just like the
        ''' document-level notes but inside this DespatchLine.
        ''' </summary>
        Private noteField() As NoteType
        
        ''' <summary>
        ''' Holds the quantity actually shipped: a Decimal with a unitCode attribute. For example,
        ''' Value 5 with unitCode "KG" is written as the text 5 carrying unitCode="KG".
        ''' </summary>
        Private deliveredQuantityField As DeliveredQuantityType
        
        ''' <summary>
        ''' Holds the quantity still to come. It has the same shape as DeliveredQuantity, and
        ''' nothing computes it from ordered minus delivered amounts.
        ''' </summary>
        Private outstandingQuantityField As OutstandingQuantityType
        
        ''' <summary>
        ''' Holds zero or more text reasons for the outstanding quantity. Nothing ties their
        ''' presence to outstandingQuantityField being set.
        ''' </summary>
        Private outstandingReasonField() As OutstandingReasonType
        
        ''' <summary>
        ''' Holds the quantity delivered above what was expected. It is another QuantityType with
        ''' its own element name, written after OutstandingReason because of Order 5.
        ''' </summary>
        Private oversupplyQuantityField As OversupplyQuantityType
        
        ''' <summary>
        ''' Points at a line of an order only through a LineID text value. The order itself is not
        ''' referenced by this class.
        ''' </summary>
        Private orderLineReferenceField As OrderLineReferenceType
        
        ''' <summary>
        ''' Holds the product on this line as an ItemType with a name and the seller's item
        ''' identifier.
        ''' </summary>
        Private itemField As ItemType
        
        ''' <summary>
        ''' Holds the shipments per line as an array, unlike the single Shipment on the document.
        ''' They are written as repeated Shipment elements after Item.
        ''' </summary>
        Private shipmentField() As ShipmentType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' Fires once per assignment. Swapping several fields of a line therefore raises
                ' several separate notifications, one for each setter called.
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
                Me.noteField = value
                ' Notes sit between ID and DeliveredQuantity because of Order 1, even though they
                ' are an array.
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property DeliveredQuantity() As DeliveredQuantityType
            Get
                ' Returns the wrapper. Its Value is a Decimal, so quantities such as 2.5 keep
                ' their fraction on output.
                Return Me.deliveredQuantityField
            End Get
            Set
                Me.deliveredQuantityField = value
                Me.RaisePropertyChanged("DeliveredQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=3)>  _
        Public Property OutstandingQuantity() As OutstandingQuantityType
            Get
                Return Me.outstandingQuantityField
            End Get
            Set
                ' Setting an outstanding quantity leaves deliveredQuantityField unchanged. The two
                ' are never reconciled by this class.
                Me.outstandingQuantityField = value
                Me.RaisePropertyChanged("OutstandingQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("OutstandingReason", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=4)>  _
        Public Property OutstandingReason() As OutstandingReasonType()
            Get
                ' Returns the array as read. Reasons keep the order of the source elements,
                ' because the serializer fills the array in document order.
                Return Me.outstandingReasonField
            End Get
            Set
                Me.outstandingReasonField = value
                Me.RaisePropertyChanged("OutstandingReason")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=5)>  _
        Public Property OversupplyQuantity() As OversupplyQuantityType
            Get
                ' Returns Nothing unless set. Absent and zero are different here: Nothing omits
                ' the element, while an instance with Value 0 writes 0.
                Return Me.oversupplyQuantityField
            End Get
            Set
                Me.oversupplyQuantityField = value
                Me.RaisePropertyChanged("OversupplyQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property OrderLineReference() As OrderLineReferenceType
            Get
                ' OrderLineReference has no Namespace setting and so takes the
                ' CommonAggregateComponents namespace, matching its type's XmlType.
                Return Me.orderLineReferenceField
            End Get
            Set
                Me.orderLineReferenceField = value
                Me.RaisePropertyChanged("OrderLineReference")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Item() As ItemType
            Get
                ' Returns the shared ItemType. The same ItemType object may also be referenced
                ' from a GoodsItem or an InvoiceLine if a caller assigns it there.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Shipment", Order:=8)>  _
        Public Property Shipment() As ShipmentType()
            Get
                Return Me.shipmentField
            End Get
            Set
                ' Replacing the array swaps every line-level shipment at once. The document-level
                ' Shipment is not affected.
                Me.shipmentField = value
                Me.RaisePropertyChanged("Shipment")
            End Set
        End Property
        
        ''' <summary>
        ''' Each line raises its own events. A collection view of lines must subscribe to each
        ''' DespatchLineType instance separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The handler runs before the setter returns, so an exception thrown by a handler
                ' propagates to the code that assigned the property, after the field was already
                ' updated.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class DespatchType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the actual date of despatch. Its DateType base writes only the yyyy-MM-dd date,
        ''' with any time of day in the stored Date ignored.
        ''' </summary>
        Private actualDespatchDateField As ActualDespatchDateType
        
        ''' <summary>
        ''' Holds the actual time of despatch separately. Its TimeType base writes only the time of
        ''' day, so this and the date field together describe one moment.
        ''' </summary>
        Private actualDespatchTimeField As ActualDespatchTimeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ActualDespatchDate() As ActualDespatchDateType
            Get
                ' Returns Nothing when only the time was given. Nothing here requires the date and
                ' the time to be set together.
                Return Me.actualDespatchDateField
            End Get
            Set
                Me.actualDespatchDateField = value
                Me.RaisePropertyChanged("ActualDespatchDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property ActualDespatchTime() As ActualDespatchTimeType
            Get
                Return Me.actualDespatchTimeField
            End Get
            Set
                ' Assigning a time does not update actualDespatchDateField, even if the Date value
                ' given carries a date part.
                Me.actualDespatchTimeField = value
                Me.RaisePropertyChanged("ActualDespatchTime")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies about the two halves being replaced, not about edits to each half's Value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Kept Protected rather than Private, so code in a further partial declaration of this
        ''' class can raise the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class GoodsItemType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds zero or more text descriptions of the goods item, written first as repeated
        ''' Description elements in the CommonBasicComponents namespace.
        ''' </summary>
        Private descriptionField() As DescriptionType
        
        ''' <summary>
        ''' Holds an array of items here, whereas DespatchLineType and InvoiceLineType each hold a
        ''' single Item. A goods item can list several products.
        ''' </summary>
        Private itemField() As ItemType
        
        ''' <summary>
        ''' Holds invoice lines nested inside a goods item. Each carries its own quantity, amount
        ''' and price, independent of any DespatchLine quantities.
        ''' </summary>
        Private invoiceLineField() As InvoiceLineType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Description", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Description() As DescriptionType()
            Get
                ' Returns the live array. With two descriptions, Description(1) is the second
                ' Description element in the written XML.
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Item", Order:=1)>  _
        Public Property Item() As ItemType()
            Get
                ' Item elements come after all Description elements because of Order 1, regardless
                ' of the order in which the arrays were assigned.
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InvoiceLine", Order:=2)>  _
        Public Property InvoiceLine() As InvoiceLineType()
            Get
                Return Me.invoiceLineField
            End Get
            Set
                ' Storing the invoice lines does not check them against itemField. An invoice
                ' line's Item may differ from every entry of the Item array.
                Me.invoiceLineField = value
                Me.RaisePropertyChanged("InvoiceLine")
            End Set
        End Property
        
        ''' <summary>
        ''' Only whole-array replacements are announced. Appending to any of the three arrays
        ''' requires assigning a new array to get a notification.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The PropertyChangedEventArgs is created anew for each call and holds nothing but
                ' the name.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the invoice line identifier as an IDType with optional schemeID, written first
        ''' inside InvoiceLine.
        ''' </summary>
        Private idField As IDType
        
        ''' <summary>
        ''' Holds the invoiced quantity as a QuantityType: a Decimal value plus a unitCode
        ''' attribute.
        ''' </summary>
        Private invoicedQuantityField As InvoicedQuantityType
        
        ''' <summary>
        ''' Holds the line amount as a Decimal with a currencyID. Nothing multiplies quantity by
        ''' price: with quantity 4 and PriceAmount 2.50, this holds 10.00 only if a caller sets it
        ''' so.
        ''' </summary>
        Private lineExtensionAmountField As LineExtensionAmountType
        
        ''' <summary>
        ''' Holds the product invoiced, with the same ItemType shape as elsewhere. Only a name and
        ''' the seller's item identifier are carried.
        ''' </summary>
        Private itemField As ItemType
        
        ''' <summary>
        ''' Holds the unit price as a PriceType wrapping a PriceAmount. It is written last in the
        ''' line because of Order 4.
        ''' </summary>
        Private priceField As PriceType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' Returns the identifier wrapper. Its text is a String, so line identifiers such
                ' as "001" keep their leading zeros.
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property InvoicedQuantity() As InvoicedQuantityType
            Get
                ' Returns Nothing unless set. An instance always writes its Value, even 0, because
                ' the Decimal has no way to mark itself absent.
                Return Me.invoicedQuantityField
            End Get
            Set
                Me.invoicedQuantityField = value
                Me.RaisePropertyChanged("InvoicedQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property LineExtensionAmount() As LineExtensionAmountType
            Get
                Return Me.lineExtensionAmountField
            End Get
            Set
                ' The amount and its currency arrive together in one LineExtensionAmountType
                ' object, so replacing it can change both at once with a single notification.
                Me.lineExtensionAmountField = value
                Me.RaisePropertyChanged("LineExtensionAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Item() As ItemType
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                ' The setter stores the reference only. Nothing links this Item to the GoodsItem's
                ' Item array that holds this invoice line.
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Price() As PriceType
            Get
                Return Me.priceField
            End Get
            Set
                ' Replacing the price does not recompute lineExtensionAmountField. The two stay as
                ' last assigned.
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property
        
        ''' <summary>
        ''' Holds subscribers for this invoice line only. Listeners on the GoodsItem do not hear
        ''' about edits made here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The name argument equals the property just set, for example
                ' "LineExtensionAmount", so a listener can filter on it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the only member: the item identifier assigned by the seller, as an IDType with an
        ''' optional schemeID.
        ''' </summary>
        Private idField As IDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' Returns Nothing when the seller's identification element exists without an ID
                ' child, because the wrapper and its ID are separate objects.
                Return Me.idField
            End Get
            Set
                ' The ID object is shared by reference with whatever the caller keeps, so later
                ' changes to that caller's IDType appear here.
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        ''' <summary>
        ''' Announces only that the ID reference was replaced. Text edits inside the IDType are
        ''' reported by the IDType itself.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised after the store, so a handler that reads ID gets the value just assigned.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the item's name as NameType1, written as a CommonBasicComponents Name element
        ''' whose XML type name is NameType.
        ''' </summary>
        Private nameField As NameType1
        
        ''' <summary>
        ''' Holds the seller's identification of the item. It has no Namespace setting, so the
        ''' element takes the CommonAggregateComponents namespace like this class.
        ''' </summary>
        Private sellersItemIdentificationField As ItemIdentificationType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Name() As NameType1
            Get
                ' Returns the name wrapper. A product with no name gives Nothing here and writes
                ' no Name element.
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property SellersItemIdentification() As ItemIdentificationType
            Get
                Return Me.sellersItemIdentificationField
            End Get
            Set
                ' Replacing the identification object does not change nameField. Nothing checks
                ' that the identifier and the name describe the same product.
                Me.sellersItemIdentificationField = value
                Me.RaisePropertyChanged("SellersItemIdentification")
            End Set
        End Property
        
        ''' <summary>
        ''' One event per ItemType instance. If the same item object is shared by a DespatchLine and
        ''' an InvoiceLine, both see the same notifications from it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs every subscribed handler in the order they were added, as a multicast
                ' delegate does.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class OrderLineReferenceType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the only member: the line identifier within an order, as a LineIDType. That is an
        ''' IdentifierType, so it too can carry a schemeID.
        ''' </summary>
        Private lineIDField As LineIDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property LineID() As LineIDType
            Get
                ' Returns Nothing when no order line is referenced. DespatchLineType then writes
                ' an empty OrderLineReference element only if the reference object itself exists.
                Return Me.lineIDField
            End Get
            Set
                ' Stores the reference without checking that the line number refers to any
                ' existing order line.
                Me.lineIDField = value
                Me.RaisePropertyChanged("LineID")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for the LineID property, since that is this class's only member.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender passed is this reference object, not the DespatchLine that holds it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the only member: one party identifier with an optional schemeID. PartyType keeps
        ''' an array of these, so a party can carry several identifiers, each distinguished by its
        ''' schemeID.
        ''' </summary>
        Private idField As IDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' Returns the IDType. Its schemeID attribute is how two identifiers of the same
                ' party are told apart in the written XML.
                Return Me.idField
            End Get
            Set
                ' Stores the reference. Two PartyIdentification entries may hold the same IDType
                ' object, and the serializer then writes it twice.
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies only when the ID object is swapped, not when schemeID or Value change inside
        ''' it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The event name string must stay "ID" to match the property, including its
                ' capitalization.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the only member: the party's name as NameType1. It is one name per PartyName, and
        ''' PartyType holds a single PartyName.
        ''' </summary>
        Private nameField As NameType1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property Name() As NameType1
            Get
                ' Returns the NameType1 wrapper. Its text is the party's name; whitespace is
                ' written as given.
                Return Me.nameField
            End Get
            Set
                ' The same NameType1 instance can also be assigned to an item or a country name.
                ' All such uses would then share one text value.
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised when the name object is replaced, which is what a binding to PartyName.Name
        ''' observes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs on the calling thread, before the setter returns.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the party identifiers as an array, written as repeated PartyIdentification
        ''' elements with no wrapper, in array order.
        ''' </summary>
        Private partyIdentificationField() As PartyIdentificationType
        
        ''' <summary>
        ''' Holds a single party name wrapper, written after all PartyIdentification elements
        ''' because of Order 1.
        ''' </summary>
        Private partyNameField As PartyNameType
        
        ''' <summary>
        ''' Holds the registered or postal address as an AddressType, written last in the party.
        ''' </summary>
        Private postalAddressField As AddressType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("PartyIdentification", Order:=0)>  _
        Public Property PartyIdentification() As PartyIdentificationType()
            Get
                ' Returns the live array. For example, a party with two identifiers yields an
                ' array of length 2 whose items keep the order of the source XML.
                Return Me.partyIdentificationField
            End Get
            Set
                ' An empty array and Nothing both write no PartyIdentification elements. When read
                ' back, a party without them gives Nothing, not an empty array.
                Me.partyIdentificationField = value
                Me.RaisePropertyChanged("PartyIdentification")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PartyName() As PartyNameType
            Get
                ' Returns Nothing for a party given only by identifiers. Code formatting the name
                ' has to check both this wrapper and its Name.
                Return Me.partyNameField
            End Get
            Set
                Me.partyNameField = value
                Me.RaisePropertyChanged("PartyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PostalAddress() As AddressType
            Get
                Return Me.postalAddressField
            End Get
            Set
                ' The address is stored by reference. Sharing one AddressType between supplier and
                ' customer parties makes one edit show in both.
                Me.postalAddressField = value
                Me.RaisePropertyChanged("PostalAddress")
            End Set
        End Property
        
        ''' <summary>
        ''' Parties are used as supplier, customer and carrier. Each PartyType instance raises only
        ''' its own changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The local delegate is invoked even if a handler unsubscribes during the call.
                ' Every handler present at the copy still runs.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the person's given name as a NameType text element, written first of the three
        ''' person elements.
        ''' </summary>
        Private firstNameField As FirstNameType
        
        ''' <summary>
        ''' Holds the family name, kept apart from the given name. No full-name form is built
        ''' anywhere in this class.
        ''' </summary>
        Private familyNameField As FamilyNameType
        
        ''' <summary>
        ''' Holds the nationality as an IdentifierType, so it carries an optional schemeID and its
        ''' text is not checked against any code list.
        ''' </summary>
        Private nationalityIDField As NationalityIDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property FirstName() As FirstNameType
            Get
                ' Returns Nothing when only the family name was given. Each part of the name is
                ' optional on its own.
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=1)>  _
        Public Property FamilyName() As FamilyNameType
            Get
                Return Me.familyNameField
            End Get
            Set
                ' Replacing the family name does not alter firstNameField.
                Me.familyNameField = value
                Me.RaisePropertyChanged("FamilyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=2)>  _
        Public Property NationalityID() As NationalityIDType
            Get
                ' Returns the identifier wrapper. Its Value is free text, so letter case is kept
                ' exactly as given.
                Return Me.nationalityIDField
            End Get
            Set
                Me.nationalityIDField = value
                Me.RaisePropertyChanged("NationalityID")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for FirstName, FamilyName and NationalityID replacements only.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The three setters above each pass their own property name, so a listener can
                ' tell which part of the name changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the only member: the price as a PriceAmountType, which is a Decimal with a
        ''' currencyID attribute, for example Value 2.50 with currencyID "EUR".
        ''' </summary>
        Private priceAmountField As PriceAmountType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property PriceAmount() As PriceAmountType
            Get
                ' Returns Nothing when a price element has no amount. InvoiceLineType.Price can
                ' then exist while holding no number.
                Return Me.priceAmountField
            End Get
            Set
                ' Storing the amount changes nothing in the owning InvoiceLine, whose
                ' LineExtensionAmount stays as last assigned.
                Me.priceAmountField = value
                Me.RaisePropertyChanged("PriceAmount")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies when the whole amount object is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes "PriceAmount" so listeners bound to Price.PriceAmount refresh.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class ShipmentStageType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the drivers as an array of PersonType, written as repeated DriverPerson elements
        ''' with no wrapper. A stage may therefore list several drivers or none.
        ''' </summary>
        Private driverPersonField() As PersonType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DriverPerson", Order:=0)>  _
        Public Property DriverPerson() As PersonType()
            Get
                ' Returns the live array. Drivers appear in the written XML in array index order.
                Return Me.driverPersonField
            End Get
            Set
                ' An empty array writes no DriverPerson elements, just as Nothing does. Only a
                ' stage containing at least one person shows a driver.
                Me.driverPersonField = value
                Me.RaisePropertyChanged("DriverPerson")
            End Set
        End Property
        
        ''' <summary>
        ''' Announces only that the driver array was replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The argument string "DriverPerson" must match the property name for bindings to
                ' refresh it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class ShipmentType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the shipment identifier as an IDType, written first in the shipment in the
        ''' CommonBasicComponents namespace.
        ''' </summary>
        Private idField As IDType
        
        ''' <summary>
        ''' Holds the goods items, written as repeated GoodsItem elements. Each can hold its own
        ''' descriptions, items and invoice lines.
        ''' </summary>
        Private goodsItemField() As GoodsItemType
        
        ''' <summary>
        ''' Holds the transport stages. Each stage only lists drivers here, written as repeated
        ''' ShipmentStage elements after the goods items.
        ''' </summary>
        Private shipmentStageField() As ShipmentStageType
        
        ''' <summary>
        ''' Holds a single delivery, with its address, carrier and despatch times, written between
        ''' the stages and the handling units.
        ''' </summary>
        Private deliveryField As DeliveryType
        
        ''' <summary>
        ''' Holds the handling units, each listing transport equipment by ID. They are written last
        ''' as repeated TransportHandlingUnit elements.
        ''' </summary>
        Private transportHandlingUnitField() As TransportHandlingUnitType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' Returns the ID wrapper. The document-level Shipment and each line-level Shipment
                ' have separate identifiers.
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("GoodsItem", Order:=1)>  _
        Public Property GoodsItem() As GoodsItemType()
            Get
                Return Me.goodsItemField
            End Get
            Set
                ' Replacing goods items does not touch any DespatchLine, even though both may
                ' describe the same products.
                Me.goodsItemField = value
                Me.RaisePropertyChanged("GoodsItem")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ShipmentStage", Order:=2)>  _
        Public Property ShipmentStage() As ShipmentStageType()
            Get
                Return Me.shipmentStageField
            End Get
            Set
                ' A stage array of length 2 writes two ShipmentStage elements in index order.
                Me.shipmentStageField = value
                Me.RaisePropertyChanged("ShipmentStage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Delivery() As DeliveryType
            Get
                Return Me.deliveryField
            End Get
            Set
                ' The delivery object is stored by reference. The same DeliveryType assigned to
                ' several shipments is written once per shipment.
                Me.deliveryField = value
                Me.RaisePropertyChanged("Delivery")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("TransportHandlingUnit", Order:=4)>  _
        Public Property TransportHandlingUnit() As TransportHandlingUnitType()
            Get
                ' Returns Nothing unless set. A shipment without handling units writes no
                ' TransportHandlingUnit elements.
                Return Me.transportHandlingUnitField
            End Get
            Set
                Me.transportHandlingUnitField = value
                Me.RaisePropertyChanged("TransportHandlingUnit")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised for any of the five members being replaced. Edits inside goods items or stages
        ''' report only on those objects.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' A shipment shared between the document and a line raises one event per change,
                ' seen by all of its subscribers.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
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
        ''' Holds the only member: the supplier's PartyType. Its structure matches
        ''' CustomerPartyType's, but the two stay distinct types in both the XML and VB.
        ''' </summary>
        Private partyField As PartyType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Party() As PartyType
            Get
                ' Returns Nothing when the supplier element has no Party child. Both despatch and
                ' seller supplier slots then carry no details.
                Return Me.partyField
            End Get
            Set
                ' The same PartyType may also be the carrier or a customer party. Shared
                ' references are written once per place they appear.
                Me.partyField = value
                Me.RaisePropertyChanged("Party")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies only when Party is swapped for another instance.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes Me, the supplier wrapper, as the sender, not the wrapped party.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TransportEquipmentType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the only member: the equipment's identifier, an IDType whose optional schemeID can
        ''' tell different kinds of equipment identifier apart.
        ''' </summary>
        Private idField As IDType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2", Order:=0)>  _
        Public Property ID() As IDType
            Get
                ' Returns Nothing for an equipment entry with no ID. Such an entry still writes an
                ' empty TransportEquipment element.
                Return Me.idField
            End Get
            Set
                ' Stores the reference. Nothing checks that equipment IDs within a handling unit
                ' are distinct.
                Me.idField = value
                Me.RaisePropertyChanged("ID")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only when the ID object is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The event argument holds just "ID", the same name used by every other class here
                ' that has an ID property.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2")>  _
    Partial Public Class TransportHandlingUnitType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the only member: the equipment list, written as repeated TransportEquipment
        ''' elements with no wrapper.
        ''' </summary>
        Private transportEquipmentField() As TransportEquipmentType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("TransportEquipment", Order:=0)>  _
        Public Property TransportEquipment() As TransportEquipmentType()
            Get
                ' Returns the live array. Its length equals the number of TransportEquipment
                ' elements read.
                Return Me.transportEquipmentField
            End Get
            Set
                ' Replacing the array drops previous entries from this unit. Their objects and
                ' subscriptions live on only if referenced elsewhere.
                Me.transportEquipmentField = value
                Me.RaisePropertyChanged("TransportEquipment")
            End Set
        End Property
        
        ''' <summary>
        ''' Announces whole-list replacement only.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously, in the order they were added.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LineExtensionAmountType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PriceAmountType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class AmountType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list on this class lets the serializer accept LineExtensionAmountType and
        ''' PriceAmountType wherever an AmountType is declared. The field holds the currency written
        ''' as the currencyID attribute; the lowercase property name is the exact attribute name.
        ''' </summary>
        Private currencyIDField As String
        
        ''' <summary>
        ''' Holds the amount as a Decimal written as element text. Decimal keeps its scale, so 12.50
        ''' is written as 12.50 rather than 12.5.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property currencyID() As String
            Get
                ' Returns Nothing when no currency was given. Then no currencyID attribute is
                ' written, while the amount text still is.
                Return Me.currencyIDField
            End Get
            Set
                ' The currency text is not checked. Any string, including a lowercase code, is
                ' stored and written as given.
                Me.currencyIDField = value
                Me.RaisePropertyChanged("currencyID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns 0 on an object that was never set. Because Value is not nullable, a
                ' present amount element always shows a number.
                Return Me.valueField
            End Get
            Set
                ' Decimal values are written in invariant form, so the separator is always a dot,
                ' whatever the machine's culture settings.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Derived amount types inherit this event and the raise method, so an edit to
        ''' PriceAmountType.Value notifies through here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The name "currencyID" keeps its lowercase first letter, matching the property
                ' for bindings.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class BinaryObjectType
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchAdviceTypeCodeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(IdentificationCodeType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class CodeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets DespatchAdviceTypeCodeType and IdentificationCodeType stand in
        ''' for CodeType. The field holds the code string written as the element's text, with no
        ''' attributes alongside.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' Returns Nothing if the element was empty or never set. A present but empty
                ' element reads back as an empty string or Nothing, depending on the source XML.
                Return Me.valueField
            End Get
            Set
                ' Stores the string unchanged. No trimming or case change is applied.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Inherited by both code subclasses, which add no members of their own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value", the only property of a code.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueDateType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ActualDespatchDateType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class DateType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets IssueDateType and ActualDespatchDateType stand in for DateType.
        ''' The field holds a full Date, but the "date" data type means only year, month and day are
        ''' written, as yyyy-MM-dd.
        ''' </summary>
        Private valueField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="date")>  _
        Public Property Value() As Date
            Get
                ' Returns Date.MinValue for an object never set, since a Date cannot be Nothing.
                ' An element created without a value writes that minimum date.
                Return Me.valueField
            End Get
            Set
                ' Any time of day in the assigned value stays in memory but is not written.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Inherited by the two date subclasses, so their Value changes notify through here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value" for any date change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(IDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UUIDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ProfileIDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(NationalityIDType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LineIDType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class IdentifierType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets IDType, UUIDType, ProfileIDType, NationalityIDType and
        ''' LineIDType stand in for IdentifierType. The field holds the schemeID attribute text;
        ''' when it is Nothing, no attribute is written.
        ''' </summary>
        Private schemeIDField As String
        
        ''' <summary>
        ''' Holds the identifier itself as element text. For example, Value "A1" with schemeID "X"
        ''' is written as one element with schemeID="X" and text A1.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property schemeID() As String
            Get
                ' The lowercase name is the exact XML attribute name. Renaming the property
                ' without an XmlAttribute name would change what is written.
                Return Me.schemeIDField
            End Get
            Set
                ' The scheme text is not checked. Any string is written as given.
                Me.schemeIDField = value
                Me.RaisePropertyChanged("schemeID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' Returns the identifier text unchanged, with leading zeros and spaces as stored.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' All five identifier subclasses raise their changes through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Passes "schemeID" or "Value", matching whichever setter ran.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(CopyIndicatorType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class IndicatorType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets CopyIndicatorType stand in for IndicatorType. The field holds a
        ''' Boolean written as the text "true" or "false"; False is written too, since a Boolean
        ''' cannot be absent.
        ''' </summary>
        Private valueField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Boolean
            Get
                ' Returns False for an object never set.
                Return Me.valueField
            End Get
            Set
                ' Assigning the same value again still raises a notification.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' CopyIndicatorType uses this event for its Value changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value", the only member.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class MeasureType
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(NameType1)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FirstNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FamilyNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CityNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(StreetNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CitySubdivisionNameType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BuildingNameType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class NameType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets NameType1 and the given-name, family-name, city-name,
        ''' street-name, subdivision-name and building-name types stand in for NameType. The field
        ''' holds the name text written as element content, with no attributes.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' Returns the stored string unchanged.
                Return Me.valueField
            End Get
            Set
                ' No trimming or checking is applied. An empty string writes an element with no
                ' text.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by every name subclass. An edit to a street name or a person's name notifies
        ''' here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value" whatever kind of name changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(LineCountNumericType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class NumericType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets LineCountNumericType stand in for NumericType. The field holds
        ''' a Decimal written as element text, so a count of 3 is written as 3, and fractions are
        ''' possible.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns 0 for an object never set.
                Return Me.valueField
            End Get
            Set
                ' The value is not checked against any line count or range.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' LineCountNumericType raises through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value".
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoicedQuantityType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DeliveredQuantityType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OversupplyQuantityType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutstandingQuantityType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class QuantityType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets the invoiced, delivered, oversupply and outstanding quantity
        ''' types stand in for QuantityType. The field holds the unit written as the unitCode
        ''' attribute; Nothing omits that attribute.
        ''' </summary>
        Private unitCodeField As String
        
        ''' <summary>
        ''' Holds the amount as a Decimal, for example 2.5 with unitCode "KG". The quantity and its
        ''' unit always travel in one object.
        ''' </summary>
        Private valueField As Decimal
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")>  _
        Public Property unitCode() As String
            Get
                ' The lowercase property name is the exact attribute name written.
                Return Me.unitCodeField
            End Get
            Set
                ' The unit text is not checked against any list.
                Me.unitCodeField = value
                Me.RaisePropertyChanged("unitCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As Decimal
            Get
                ' Returns 0 for a quantity never set. A present element then writes 0.
                Return Me.valueField
            End Get
            Set
                ' The quantity is written in invariant form with a dot as the separator.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' All four quantity subclasses raise through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "unitCode" or "Value", whichever setter ran.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(NoteType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DescriptionType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutstandingReasonType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RoomType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PostalZoneType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class TextType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets NoteType, DescriptionType, OutstandingReasonType, RoomType and
        ''' PostalZoneType stand in for TextType. The field holds free text written as element
        ''' content, with no languageID or other attributes.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' Returns the text exactly as stored.
                Return Me.valueField
            End Get
            Set
                ' Multi-line text is stored unchanged. How line breaks appear in the written XML
                ' is left to the XML writer.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by all five text subclasses.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value".
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueTimeType)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ActualDespatchTimeType)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:UnqualifiedDataTypes-2")>  _
    Partial Public Class TimeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list lets IssueTimeType and ActualDespatchTimeType stand in for TimeType.
        ''' The field holds a full Date, but the "time" data type means only the time of day is
        ''' written.
        ''' </summary>
        Private valueField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="time")>  _
        Public Property Value() As Date
            Get
                ' Returns a Date whose date part is not part of the XML. Only hours, minutes,
                ' seconds and any fraction matter.
                Return Me.valueField
            End Get
            Set
                ' The date portion of the assigned value is kept in memory but dropped on output.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Both time subclasses raise through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Reports "Value" for any time change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ActualDespatchDateType
        Inherits DateType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class ActualDespatchTimeType
        Inherits TimeType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class BuildingNameType
        Inherits NameType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class CityNameType
        Inherits NameType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class CitySubdivisionNameType
        Inherits NameType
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
    Partial Public Class DeliveredQuantityType
        Inherits QuantityType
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
    Partial Public Class DespatchAdviceTypeCodeType
        Inherits CodeType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class FamilyNameType
        Inherits NameType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class FirstNameType
        Inherits NameType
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
    Partial Public Class IdentificationCodeType
        Inherits CodeType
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
    Partial Public Class LineIDType
        Inherits IdentifierType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="NameType", [Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class NameType1
        Inherits NameType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class NationalityIDType
        Inherits IdentifierType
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
    Partial Public Class OutstandingQuantityType
        Inherits QuantityType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class OutstandingReasonType
        Inherits TextType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class OversupplyQuantityType
        Inherits QuantityType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class PostalZoneType
        Inherits TextType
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
    Partial Public Class RoomType
        Inherits TextType
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2")>  _
    Partial Public Class StreetNameType
        Inherits NameType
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
End Namespace
