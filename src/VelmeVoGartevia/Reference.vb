' Defines the XML-serializable request, result and payload classes that carry data to and from a
' service. Request wrappers pair a Token and a typed Value with PageIndex, PageSize and
' Attachment, and result wrappers pair Message, a Boolean Result and a typed Value with PageIndex
' and TotalPage. ExtreParam, BaseReturnCls and EntityResult are plain records, and ExtreParam
' nests inside ServiceRequestOfExtreParam as its Value. Every property setter writes its private
' field and then calls its class's own RaisePropertyChanged, so any assignment is visible to
' subscribers. The classes share no state, and no call order is required beyond attaching handlers
' before the assignments they should see.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace VelmeVoGartevia
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfArrayOfString
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' No validation happens anywhere in this class, so whatever the caller assigns is exactly
        ''' what gets serialized.
        ''' </summary>
        Private tokenField As Token
        
        ''' <summary>
        ''' Only the array reference is stored, so a caller who later edits elements of the same
        ''' array changes this request without raising PropertyChanged.
        ''' </summary>
        Private valueField() As String
        
        ''' <summary>
        ''' Neither PageIndex nor PageSize is range-checked, so zero or negative values are kept.
        ''' Because they are value types, they are always written to the XML, as 0 if never set.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        Private attachmentField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Token() As Token
            Get
                ' The Order values 0 to 4 fix the XML element sequence as Token, Value, PageIndex,
                ' PageSize, Attachment. XmlSerializer rejects a type where only some members carry
                ' Order, so a new property must also get one.
                Return Me.tokenField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads Token
                ' back already sees the new value.
                Me.tokenField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because no comparison is made.
                Me.RaisePropertyChanged("Token")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
        Public Property Value() As String()
            Get
                ' Value is marked XmlArray instead of XmlElement, so it serializes as one Value
                ' wrapper element with one child element per string. A Nothing array produces no
                ' Value element, while an empty array produces an empty wrapper.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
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
        ''' The event declaration creates a hidden PropertyChangedEvent field that holds the
        ''' combined handler delegate. It stays Nothing until a handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Property names reach listeners only as the literal strings passed here. Renaming a
        ''' property without changing its string leaves listeners watching the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means that a handler removed on another
            ' thread between the check and the call cannot turn the call into an invocation of
            ' Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and raising is skipped, so setters
            ' called during deserialization only store their values.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. If a handler throws, the
                ' exception leaves the property setter after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfDataTable
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Message, Result and Value are stored independently, and nothing here ties a False Result
        ''' to a non-empty Message or a Nothing Value.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' A Boolean defaults to False, so in the XML a result whose flag was never set looks the
        ''' same as one explicitly set to False.
        ''' </summary>
        Private resultField As Boolean
        
        ''' <summary>
        ''' Only the table reference is held. Rows added to that same table later change this result
        ''' without any PropertyChanged notification.
        ''' </summary>
        Private valueField As System.Data.DataTable
        
        Private pageIndexField As Integer
        
        ''' <summary>
        ''' TotalPage is not checked against PageIndex. For example, PageIndex 5 with TotalPage 3 is
        ''' stored and serialized unchanged.
        ''' </summary>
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
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Value() As System.Data.DataTable
            Get
                ' XmlSerializer writes a DataTable through the table's own IXmlSerializable
                ' support, which embeds a schema with the data. A table without a TableName cannot
                ' be serialized.
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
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
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This uses the same copy-then-check pattern as the request class, so an unsubscribe
            ' on another thread cannot make the call fail on Nothing.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ExtreParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Dates default to DateTime.MinValue, so an unset StartDate or EndDate is still written to
        ''' the XML as that minimum date.
        ''' </summary>
        Private startDateField As Date
        
        ''' <summary>
        ''' No check ensures EndDate is on or after StartDate. A reversed range is stored and sent
        ''' exactly as assigned.
        ''' </summary>
        Private endDateField As Date
        
        Private vKNField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                ' XmlSerializer writes a Date according to its Kind. A Utc value ends in Z, a
                ' Local value carries its offset and an Unspecified value carries neither, so the
                ' Kind chosen here changes the text sent.
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property VKN() As String
            Get
                ' VKN is an unvalidated string. Its length, format and Nothing are all accepted as
                ' given.
                Return Me.vKNField
            End Get
            Set
                Me.vKNField = value
                Me.RaisePropertyChanged("VKN")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' An ExtreParam built only for serialization usually has no subscribers, so this check
            ' makes each setter a plain field write.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfExtreParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private tokenField As Token
        
        ''' <summary>
        ''' The nested ExtreParam serializes as a child Value element containing StartDate, EndDate
        ''' and VKN in that order.
        ''' </summary>
        Private valueField As ExtreParam
        
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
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
        Public Property Value() As ExtreParam
            Get
                Return Me.valueField
            End Get
            Set
                ' Only replacing the whole ExtreParam raises Value here. Changing StartDate on the
                ' already assigned object raises the inner object's event, not this one.
                Me.valueField = value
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
                ' As in the other request classes, PageSize is kept without a lower bound, so 0
                ' passes through unchanged.
                Me.pageSizeField = value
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfDecimal
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private messageField As String
        
        Private resultField As Boolean
        
        ''' <summary>
        ''' A Decimal defaults to 0, so a result whose Value was never set still carries 0 in the
        ''' XML. A 0 alone therefore does not show whether a value was supplied.
        ''' </summary>
        Private valueField As Decimal
        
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
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Value() As Decimal
            Get
                Return Me.valueField
            End Get
            Set
                ' The setter raises PropertyChanged even when the same amount is assigned again.
                ' Listeners that recompute on change may run more often than the value actually
                ' changes.
                Me.valueField = value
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
                Me.RaisePropertyChanged("TotalPage")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfString
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private tokenField As Token
        
        ''' <summary>
        ''' Unlike ServiceRequestOfArrayOfString, Value here is one string serialized as a single
        ''' Value element, and a Nothing string leaves it out.
        ''' </summary>
        Private valueField As String
        
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' Attachment is an ordinary string property, so any content goes into the XML as element
        ''' text and is escaped by the serializer.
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
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class BaseReturnCls
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Id is a value type and always appears in the XML, as 0 when unset. Code and Name are
        ''' omitted when they are Nothing.
        ''' </summary>
        Private idField As Integer
        
        Private codeField As String
        
        Private nameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                ' Code and Name are independent strings, and nothing here requires Code to be
                ' unique or non-empty.
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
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
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class declares its own protected RaisePropertyChanged instead of sharing a base, so
        ''' a change to the raising logic must be made in every class.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class EntityResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' EntityId and EntityCode are separate members with no link kept between them, so setting
        ''' one does not clear or update the other.
        ''' </summary>
        Private entityIdField As Integer
        
        Private entityCodeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property EntityId() As Integer
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Assigning EntityId raises PropertyChanged with the name "EntityId". A listener
                ' that filters on property names has to use that exact string.
                Me.entityIdField = value
                Me.RaisePropertyChanged("EntityId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property EntityCode() As String
            Get
                Return Me.entityCodeField
            End Get
            Set
                Me.entityCodeField = value
                Me.RaisePropertyChanged("EntityCode")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' This is the same local-copy guard as in the other classes, repeated here because
            ' EntityResult raises its own event.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
