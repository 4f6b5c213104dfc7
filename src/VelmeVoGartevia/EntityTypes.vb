' Defines the XML-serializable data shapes exchanged with a service: a contact record, an entity
' record that carries an array of contacts, a request wrapper that pairs a Token with an
' EntityParam plus paging values, a Boolean result wrapper with a message and paging values, and
' an invoice detail line. Every class keeps each value in a private backing field and exposes it
' through a property. Each setter writes the field and then calls the class's own
' RaisePropertyChanged, which raises INotifyPropertyChanged.PropertyChanged with the property's
' name. XmlSerializer reads and writes these classes through the public properties, in the
' sequence fixed by each Order value, so deserializing runs the setter of each element it reads
' and raises the event for it. The classes share no state; EntityParam holds EntityContact objects
' and ServiceRequestOfEntityParam holds one EntityParam, so serializing a request writes the whole
' object tree in one pass.
Option Strict On
Option Explicit On


Namespace VelmeVoGartevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class EntityContact
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for ContactFirstName. Like every String field in these classes it starts
        ''' as Nothing, and because its element is not marked IsNullable, a Nothing value is left
        ''' out of the XML entirely rather than written as an empty element.
        ''' </summary>
        Private contactFirstNameField As String
        
        Private contactLastNameField As String
        
        ''' <summary>
        ''' Nullable so that a missing id can be told apart from 0. Together with IsNullable:=true
        ''' on ContactId, a Nothing value is written as an element carrying xsi:nil="true" instead
        ''' of being dropped, and both a nil element and an absent one read back as Nothing.
        ''' </summary>
        Private contactIdField As System.Nullable(Of Integer)
        
        Private contactTelField As String
        
        Private contactFaxField As String
        
        Private contactMailField As String
        
        Private contactCodeField As String
        
        Private salutationField As String
        
        ''' <summary>
        ''' Three-state flag: True, False or Nothing. Unlike the plain Boolean fields in the other
        ''' classes, it is not forced to False when its element is missing from incoming XML.
        ''' </summary>
        Private isAuthorizedField As System.Nullable(Of Boolean)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ContactFirstName() As String
            Get
                ' Returns the field as stored, with no defaulting, so Nothing comes back when the
                ' value was never set or its element was absent. The class is marked
                ' DebuggerStepThrough, so stepping in the debugger passes over this accessor.
                Return Me.contactFirstNameField
            End Get
            Set
                ' The field is written before the event is raised, so handlers that read
                ' ContactFirstName inside their callback already see the new value.
                Me.contactFirstNameField = value
                ' Raised on every assignment, including one that stores the same value again, and
                ' including each assignment XmlSerializer makes while reading. The literal must
                ' match the property name exactly, or a listener filtering on ContactFirstName
                ' will miss the change.
                Me.RaisePropertyChanged("ContactFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ContactLastName() As String
            Get
                Return Me.contactLastNameField
            End Get
            Set
                Me.contactLastNameField = value
                ' The name is a plain string literal, so renaming the property without updating it
                ' compiles cleanly yet sends the old name to listeners.
                Me.RaisePropertyChanged("ContactLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property ContactId() As System.Nullable(Of Integer)
            Get
                ' Callers must test HasValue before reading .Value, because reading .Value when
                ' the id is Nothing throws InvalidOperationException.
                Return Me.contactIdField
            End Get
            Set
                Me.contactIdField = value
                ' Assigning Nothing also raises the event, so listeners can see an id being
                ' cleared as well as set.
                Me.RaisePropertyChanged("ContactId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ContactTel() As String
            Get
                Return Me.contactTelField
            End Get
            Set
                Me.contactTelField = value
                ' Same set-then-notify order as the other setters; an empty string is stored and
                ' serialized as an empty element, unlike Nothing, which omits it.
                Me.RaisePropertyChanged("ContactTel")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ContactFax() As String
            Get
                Return Me.contactFaxField
            End Get
            Set
                Me.contactFaxField = value
                Me.RaisePropertyChanged("ContactFax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ContactMail() As String
            Get
                Return Me.contactMailField
            End Get
            Set
                Me.contactMailField = value
                ' Stored exactly as given; no format check is made on the address before it is
                ' kept or serialized.
                Me.RaisePropertyChanged("ContactMail")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ContactCode() As String
            Get
                Return Me.contactCodeField
            End Get
            Set
                Me.contactCodeField = value
                ' ContactCode is element 6; changing any Order value in this class changes the
                ' element sequence that the receiving side expects.
                Me.RaisePropertyChanged("ContactCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
                Me.RaisePropertyChanged("Salutation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=8)>  _
        Public Property IsAuthorized() As System.Nullable(Of Boolean)
            Get
                ' Callers must check HasValue before .Value; a Nothing flag means neither True nor
                ' False was supplied.
                Return Me.isAuthorizedField
            End Get
            Set
                Me.isAuthorizedField = value
                ' Fires for transitions among all three states, including from Nothing to False
                ' and from False back to Nothing.
                Me.RaisePropertyChanged("IsAuthorized")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all nine properties; a single handler receives every change and tells
        ''' them apart by PropertyChangedEventArgs.PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so code in other parts of this Partial class or in a subclass can announce
        ''' changes too. VB's RaiseEvent does nothing when no handler is attached, so calling it on
        ''' a fresh or just-deserialized object with no listeners is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new event-args object is built per call, and the sender is Me, so one handler
            ' attached to several contacts can tell which instance changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class EntityParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' First of 34 serialized values whose Order runs from 0 to 33. Once any member carries an
        ''' Order, XmlSerializer requires one on every serialized member, so a new property needs
        ''' the next free number.
        ''' </summary>
        Private entityCodeField As String
        
        Private entityNameField As String
        
        Private entityName2Field As String
        
        ''' <summary>
        ''' Plain Integer, unlike EntityContact.ContactId: it is always written, and 0 is sent when
        ''' it was never set, so a receiver cannot tell an unset value from a real 0.
        ''' </summary>
        Private taxOfficeIdField As Integer
        
        Private taxOfficeCodeField As String
        
        ''' <summary>
        ''' TaxNo and IdentifyNo are held as strings, so leading zeros and any non-digit characters
        ''' are kept exactly as supplied.
        ''' </summary>
        Private taxNoField As String
        
        Private identifyNoField As String
        
        Private telField As String
        
        Private faxField As String
        
        Private emailField As String
        
        Private webSiteField As String
        
        Private address1Field As String
        
        Private address2Field As String
        
        Private address3Field As String
        
        ''' <summary>
        ''' Same always-written Integer behaviour as TaxOfficeId; an absent element reads back as 0.
        ''' </summary>
        Private countryIdField As Integer
        
        Private countryNameField As String
        
        ''' <summary>
        ''' Carried independently of CityName; nothing in this class keeps the id and the name
        ''' consistent with each other.
        ''' </summary>
        Private cityIdField As Integer
        
        Private cityNameField As String
        
        ''' <summary>
        ''' Always serialized, like the other Integer ids; 0 when unset.
        ''' </summary>
        Private townIdField As Integer
        
        Private townNameField As String
        
        ''' <summary>
        ''' Plain Integer, written even when 0, whereas CoCode beside it is omitted when Nothing.
        ''' </summary>
        Private coIdField As Integer
        
        Private coCodeField As String
        
        Private entityNoteField As String
        
        Private entityTypeField As EntityType
        
        Private domesticForeignField As Domestic_Foreign
        
        ''' <summary>
        ''' Plain Boolean: serialized on every write, and False when its element is absent on read.
        ''' </summary>
        Private otomaticCreateEntityCodeField As Boolean
        
        Private cardIntgGroupCodeField As String
        
        Private firstNameField As String
        
        Private familyNameField As String
        
        ''' <summary>
        ''' Nothing by default. Through XmlArrayAttribute on EntityContactList it is written as one
        ''' wrapper element holding one EntityContact child per item. Nothing omits the wrapper
        ''' entirely, while a zero-length array writes an empty wrapper.
        ''' </summary>
        Private entityContactListField() As EntityContact
        
        ''' <summary>
        ''' Tel2 through Tel4 and EmailCC carry Order 30 to 33, so in the XML they follow the
        ''' contact list rather than sitting next to Tel (7) and Email (9).
        ''' </summary>
        Private tel2Field As String
        
        Private tel3Field As String
        
        Private tel4Field As String
        
        Private emailCCField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property EntityCode() As String
            Get
                ' Returns Nothing until assigned, since no constructor or initializer gives the
                ' field a value.
                Return Me.entityCodeField
            End Get
            Set
                Me.entityCodeField = value
                ' Raised after the field changes, with the name matching the property so binding
                ' by name keeps working.
                Me.RaisePropertyChanged("EntityCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
                Me.RaisePropertyChanged("EntityName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property EntityName2() As String
            Get
                Return Me.entityName2Field
            End Get
            Set
                Me.entityName2Field = value
                Me.RaisePropertyChanged("EntityName2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TaxOfficeId() As Integer
            Get
                ' Returns 0 both for an id that was never set and for one explicitly set to 0.
                Return Me.taxOfficeIdField
            End Get
            Set
                Me.taxOfficeIdField = value
                ' Raised even when the same id is assigned again, because the setter makes no
                ' comparison.
                Me.RaisePropertyChanged("TaxOfficeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TaxOfficeCode() As String
            Get
                Return Me.taxOfficeCodeField
            End Get
            Set
                Me.taxOfficeCodeField = value
                Me.RaisePropertyChanged("TaxOfficeCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TaxNo() As String
            Get
                Return Me.taxNoField
            End Get
            Set
                Me.taxNoField = value
                Me.RaisePropertyChanged("TaxNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property IdentifyNo() As String
            Get
                Return Me.identifyNoField
            End Get
            Set
                Me.identifyNoField = value
                Me.RaisePropertyChanged("IdentifyNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Tel() As String
            Get
                Return Me.telField
            End Get
            Set
                Me.telField = value
                Me.RaisePropertyChanged("Tel")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
                Me.RaisePropertyChanged("Fax")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property WebSite() As String
            Get
                Return Me.webSiteField
            End Get
            Set
                Me.webSiteField = value
                Me.RaisePropertyChanged("WebSite")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
                Me.RaisePropertyChanged("Address1")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
                Me.RaisePropertyChanged("Address2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property Address3() As String
            Get
                Return Me.address3Field
            End Get
            Set
                Me.address3Field = value
                Me.RaisePropertyChanged("Address3")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property CountryId() As Integer
            Get
                Return Me.countryIdField
            End Get
            Set
                Me.countryIdField = value
                ' An id and the matching CountryName setter raise two separate events, so a
                ' listener sees the pair change one after the other, never as one step.
                Me.RaisePropertyChanged("CountryId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property CountryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set
                Me.countryNameField = value
                Me.RaisePropertyChanged("CountryName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property CityId() As Integer
            Get
                Return Me.cityIdField
            End Get
            Set
                Me.cityIdField = value
                Me.RaisePropertyChanged("CityId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property CityName() As String
            Get
                Return Me.cityNameField
            End Get
            Set
                Me.cityNameField = value
                Me.RaisePropertyChanged("CityName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property TownId() As Integer
            Get
                Return Me.townIdField
            End Get
            Set
                Me.townIdField = value
                Me.RaisePropertyChanged("TownId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property TownName() As String
            Get
                Return Me.townNameField
            End Get
            Set
                Me.townNameField = value
                Me.RaisePropertyChanged("TownName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property CoId() As Integer
            Get
                Return Me.coIdField
            End Get
            Set
                Me.coIdField = value
                Me.RaisePropertyChanged("CoId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property CoCode() As String
            Get
                Return Me.coCodeField
            End Get
            Set
                Me.coCodeField = value
                Me.RaisePropertyChanged("CoCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property EntityNote() As String
            Get
                Return Me.entityNoteField
            End Get
            Set
                Me.entityNoteField = value
                Me.RaisePropertyChanged("EntityNote")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property EntityType() As EntityType
            Get
                ' The property shares its name with its type, EntityType; the field is returned
                ' unchanged.
                Return Me.entityTypeField
            End Get
            Set
                Me.entityTypeField = value
                Me.RaisePropertyChanged("EntityType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property DomesticForeign() As Domestic_Foreign
            Get
                Return Me.domesticForeignField
            End Get
            Set
                Me.domesticForeignField = value
                Me.RaisePropertyChanged("DomesticForeign")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property OtomaticCreateEntityCode() As Boolean
            Get
                ' False until set, and also False after reading XML that lacks this element.
                Return Me.otomaticCreateEntityCodeField
            End Get
            Set
                Me.otomaticCreateEntityCodeField = value
                Me.RaisePropertyChanged("OtomaticCreateEntityCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property CardIntgGroupCode() As String
            Get
                Return Me.cardIntgGroupCodeField
            End Get
            Set
                Me.cardIntgGroupCodeField = value
                Me.RaisePropertyChanged("CardIntgGroupCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
                Me.RaisePropertyChanged("FirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property FamilyName() As String
            Get
                Return Me.familyNameField
            End Get
            Set
                Me.familyNameField = value
                Me.RaisePropertyChanged("FamilyName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=29)>  _
        Public Property EntityContactList() As EntityContact()
            Get
                ' Returns the stored array itself, so changing an element through the returned
                ' array alters this object without raising PropertyChanged; only assigning a whole
                ' new array notifies.
                Return Me.entityContactListField
            End Get
            Set
                Me.entityContactListField = value
                ' Fires only when the array is reassigned; edits to an individual EntityContact
                ' raise PropertyChanged on that contact instead, so a listener here does not see
                ' them.
                Me.RaisePropertyChanged("EntityContactList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property Tel2() As String
            Get
                Return Me.tel2Field
            End Get
            Set
                Me.tel2Field = value
                ' Tel2, Tel3 and Tel4 are independent fields; filling Tel3 does not require Tel2
                ' to be set.
                Me.RaisePropertyChanged("Tel2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
        Public Property Tel3() As String
            Get
                Return Me.tel3Field
            End Get
            Set
                Me.tel3Field = value
                Me.RaisePropertyChanged("Tel3")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>  _
        Public Property Tel4() As String
            Get
                Return Me.tel4Field
            End Get
            Set
                Me.tel4Field = value
                Me.RaisePropertyChanged("Tel4")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>  _
        Public Property EmailCC() As String
            Get
                Return Me.emailCCField
            End Get
            Set
                Me.emailCCField = value
                ' Last element in the sequence (Order 33); adding a property after it means using
                ' Order 34.
                Me.RaisePropertyChanged("EmailCC")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all 34 properties; handlers tell them apart by PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is Me, so a handler on several entities can tell which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ServiceRequestOfEntityParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing by default, and since the element has no IsNullable setting, the Token element
        ''' is left out of the XML when no Token is assigned.
        ''' </summary>
        Private tokenField As Token
        
        ''' <summary>
        ''' The EntityParam payload; serializing the request walks into it and its contact array, so
        ''' nested objects need no separate call.
        ''' </summary>
        Private valueField As EntityParam
        
        ''' <summary>
        ''' PageIndex and PageSize are plain Integers, always written and 0 when never set.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' String that is omitted from the XML when Nothing and written as an empty element when
        ''' set to an empty string.
        ''' </summary>
        Private attachmentField As String
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Value() As EntityParam
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Reports the name "Value", the same name ServiceResultOfBoolean uses, so a
                ' handler shared by both classes must inspect the sender to tell them apart.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                ' Stored as given, with no check against zero or negative values.
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        '''<remarks/>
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
        
        ''' <summary>
        ''' One event serves all five properties of the request.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A fresh event-args object is created on each call, with Me as the sender.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ServiceResultOfBoolean
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Omitted from the XML when Nothing, so a reply without this element leaves Message as
        ''' Nothing after reading.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' Result and Value are two independent Booleans; each is serialized separately and each
        ''' reads back False when its element is missing.
        ''' </summary>
        Private resultField As Boolean
        
        Private valueField As Boolean
        
        ''' <summary>
        ''' PageIndex and TotalPage are plain Integers that read as 0 when absent.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private totalPageField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Result() As Boolean
            Get
                ' Returns False both when the element said false and when it was missing.
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Value() As Boolean
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Raised under the name "Value", matching the property name.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TotalPage() As Integer
            Get
                Return Me.totalPageField
            End Get
            Set
                Me.totalPageField = value
                ' Stored as given; nothing here relates TotalPage to PageIndex or checks one
                ' against the other.
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all five result properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is Me, so a handler on several results can tell which instance changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InvoiceDetailParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Integer defaulting to 0; nothing in this class assigns line numbers or checks them for
        ''' duplicates across a set of details.
        ''' </summary>
        Private lineNoField As Integer
        
        Private expenseCodeField As String
        
        ''' <summary>
        ''' Decimal keeps exact base-10 amounts. XmlSerializer writes it in culture-invariant form,
        ''' so 12.5 is written as 12.5 with a dot whatever the machine's culture.
        ''' </summary>
        Private unitPriceTraField As Decimal
        
        Private note1Field As String
        
        Private note2Field As String
        
        Private note3Field As String
        
        ''' <summary>
        ''' String, omitted when Nothing, like the three note fields before it.
        ''' </summary>
        Private reasonCodeField As String
        
        ''' <summary>
        ''' SourceDId and SourceMId are plain Integers, so 0 and an absent element are the same
        ''' after a round trip.
        ''' </summary>
        Private sourceDIdField As Integer
        
        Private sourceMIdField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LineNo() As Integer
            Get
                Return Me.lineNoField
            End Get
            Set
                Me.lineNoField = value
                ' Raised on every set; assigning the same line number twice notifies twice.
                Me.RaisePropertyChanged("LineNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ExpenseCode() As String
            Get
                Return Me.expenseCodeField
            End Get
            Set
                Me.expenseCodeField = value
                Me.RaisePropertyChanged("ExpenseCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property UnitPriceTra() As Decimal
            Get
                Return Me.unitPriceTraField
            End Get
            Set
                Me.unitPriceTraField = value
                ' The setter makes no comparison, so setting 12.5 and then 12.50, which Decimal
                ' treats as equal, still raises the event a second time.
                Me.RaisePropertyChanged("UnitPriceTra")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Note1() As String
            Get
                Return Me.note1Field
            End Get
            Set
                Me.note1Field = value
                Me.RaisePropertyChanged("Note1")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Note2() As String
            Get
                Return Me.note2Field
            End Get
            Set
                Me.note2Field = value
                Me.RaisePropertyChanged("Note2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Note3() As String
            Get
                Return Me.note3Field
            End Get
            Set
                Me.note3Field = value
                Me.RaisePropertyChanged("Note3")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ReasonCode() As String
            Get
                Return Me.reasonCodeField
            End Get
            Set
                Me.reasonCodeField = value
                Me.RaisePropertyChanged("ReasonCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property SourceDId() As Integer
            Get
                Return Me.sourceDIdField
            End Get
            Set
                Me.sourceDIdField = value
                Me.RaisePropertyChanged("SourceDId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property SourceMId() As Integer
            Get
                Return Me.sourceMIdField
            End Get
            Set
                Me.sourceMIdField = value
                ' Same set-then-notify order as the other setters, so handlers read the updated
                ' SourceMId.
                Me.RaisePropertyChanged("SourceMId")
            End Set
        End Property
        
        ''' <summary>
        ''' One event serves all nine detail properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so other parts of this Partial class or a subclass can raise the event for
        ''' additional values.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is Me, so a handler attached to many detail lines can identify the changed
            ' one.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
