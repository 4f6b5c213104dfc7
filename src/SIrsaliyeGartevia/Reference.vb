' Serializable data contracts for the tempuri.org namespace: a paged query context that carries a
' filter string, a subclass that adds nullable date-range bounds, a record tying a document type
' and id to file-type settings, and a record pairing an inbox receipt advice list item with its
' raw bytes. Every property setter first stores the value and then raises PropertyChanged with the
' property's name, so a handler that reads the property sees the new value. The two query classes
' use RaisePropertyChanged from the PagedQueryContext base, while the two standalone classes
' declare their own event and raiser. XmlElement Order values fix the sequence in which the
' serializer writes and expects the elements.
Option Strict On
Option Explicit On


Namespace SIrsaliyeGartevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserFilterContext))>  _
    Partial Public Class FilterablePagedQueryContext
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' Filter text sent with the paged query; when it is Nothing the serializer leaves the
        ''' Filter element out, because the element is not marked nullable.
        ''' </summary>
        Private filterField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Filter() As String
            Get
                Return Me.filterField
            End Get
            Set
                Me.filterField = value
                ' RaisePropertyChanged is not declared in this class, so the call goes to the
                ' PagedQueryContext base; it fires on every assignment, even when the new value
                ' equals the old one.
                Me.RaisePropertyChanged("Filter")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUserFilterContext
        Inherits FilterablePagedQueryContext
        
        ''' <summary>
        ''' Three Begin/End pairs bound the system creation, first creation and update dates; each
        ''' bound is nullable so either end of a range can be left open, and nothing here checks
        ''' that a Begin falls before its End.
        ''' </summary>
        Private systemCreateDateBeginField As System.Nullable(Of Date)
        
        Private systemCreateDateEndField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Order numbers restart at 0 in this subclass; the serializer writes inherited members
        ''' such as Filter before these six date elements.
        ''' </summary>
        Private firstCreateDateBeginField As System.Nullable(Of Date)
        
        Private firstCreateDateEndField As System.Nullable(Of Date)
        
        Private updateDateBeginField As System.Nullable(Of Date)
        
        Private updateDateEndField As System.Nullable(Of Date)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property SystemCreateDateBegin() As System.Nullable(Of Date)
            Get
                Return Me.systemCreateDateBeginField
            End Get
            Set
                ' Because IsNullable is true, an unset bound is still written, as an empty element
                ' marked xsi:nil="true" rather than omitted; for example, SystemCreateDateBegin =
                ' Nothing gives <SystemCreateDateBegin xsi:nil="true" />.
                Me.systemCreateDateBeginField = value
                Me.RaisePropertyChanged("SystemCreateDateBegin")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property SystemCreateDateEnd() As System.Nullable(Of Date)
            Get
                Return Me.systemCreateDateEndField
            End Get
            Set
                Me.systemCreateDateEndField = value
                Me.RaisePropertyChanged("SystemCreateDateEnd")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property FirstCreateDateBegin() As System.Nullable(Of Date)
            Get
                Return Me.firstCreateDateBeginField
            End Get
            Set
                Me.firstCreateDateBeginField = value
                Me.RaisePropertyChanged("FirstCreateDateBegin")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property FirstCreateDateEnd() As System.Nullable(Of Date)
            Get
                Return Me.firstCreateDateEndField
            End Get
            Set
                Me.firstCreateDateEndField = value
                Me.RaisePropertyChanged("FirstCreateDateEnd")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property UpdateDateBegin() As System.Nullable(Of Date)
            Get
                Return Me.updateDateBeginField
            End Get
            Set
                ' Same store-then-notify order as every other setter, so listeners never observe
                ' the old update bound after the event.
                Me.updateDateBeginField = value
                Me.RaisePropertyChanged("UpdateDateBegin")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property UpdateDateEnd() As System.Nullable(Of Date)
            Get
                Return Me.updateDateEndField
            End Get
            Set
                Me.updateDateEndField = value
                Me.RaisePropertyChanged("UpdateDateEnd")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DocumentAccessInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Identifies which document the access applies to, by type plus the id string in
        ''' documentIdField.
        ''' </summary>
        Private documentTypeField As SystemDocumentType
        
        Private documentIdField As String
        
        ''' <summary>
        ''' Allowed file types and the chosen file type share the DocumentAccessFileType type and
        ''' are stored independently; nothing here checks FileType against AllowedFileTypes.
        ''' </summary>
        Private allowedFileTypesField As DocumentAccessFileType
        
        Private fileTypeField As DocumentAccessFileType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DocumentType() As SystemDocumentType
            Get
                Return Me.documentTypeField
            End Get
            Set
                Me.documentTypeField = value
                Me.RaisePropertyChanged("DocumentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DocumentId() As String
            Get
                Return Me.documentIdField
            End Get
            Set
                ' A Nothing DocumentId is dropped from the XML rather than sent as nil, since this
                ' element has no IsNullable setting.
                Me.documentIdField = value
                Me.RaisePropertyChanged("DocumentId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        ''' Visual Basic backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the check and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the change goes unannounced.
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
    Partial Public Class InboxReceiptAdviceDataInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The list item that describes the receipt advice whose content sits in dataField.
        ''' </summary>
        Private itemField As InboxReceiptAdviceListItem
        
        ''' <summary>
        ''' Raw document content, written to XML as base64 text; when Nothing the Data element is
        ''' omitted.
        ''' </summary>
        Private dataField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Item() As InboxReceiptAdviceListItem
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
                Me.RaisePropertyChanged("Item")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
        Public Property Data() As Byte()
            Get
                Return Me.dataField
            End Get
            Set
                ' Only the array reference is stored, so later edits to the caller's array show
                ' through Data without any PropertyChanged event; only assigning a new array
                ' raises one.
                Me.dataField = value
                Me.RaisePropertyChanged("Data")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy pattern as in DocumentAccessInfo, so removing the last handler
            ' concurrently cannot cause a call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
