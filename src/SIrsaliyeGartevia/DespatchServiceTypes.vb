Option Strict On
Option Explicit On


Namespace SIrsaliyeGartevia
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(FlagResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchIdentitiesResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUsersResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserAliassesResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchListResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchListResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchesDataResponse)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Success flag inherited by every response type below. A Boolean defaults to False, so a
        ''' response object built without assigning it reads as not succeeded. Response names its
        ''' derived response types with XmlInclude. A serializer created for Response can therefore
        ''' also write and read those subtypes, marking each with xsi:type.
        ''' </summary>
        Private isSuccededField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IsSucceded() As Boolean
            Get
                Return Me.isSuccededField
            End Get
            Set
                ' The value is stored before notifying, so a PropertyChanged handler that reads
                ' IsSucceded already sees the new value.
                Me.isSuccededField = value
                ' No comparison with the old value is made, so every assignment raises the event,
                ' even one that leaves the value unchanged. The string must match the property
                ' name exactly, or bindings listening for IsSucceded never hear the change.
                Me.RaisePropertyChanged("IsSucceded")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring this event makes Visual Basic create a hidden delegate field named
        ''' PropertyChangedEvent. RaisePropertyChanged reads that field directly instead of using
        ''' RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so the Value setters in DespatchResponse and the other derived responses
        ''' notify through this one event rather than declaring their own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate to a local first. A handler removed on another thread between
            ' the null test and the call then cannot make the invocation throw
            ' NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the method returns at once, so a setter
            ' costs little more than the assignment.
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is always Me, even when the calling setter is declared in a subclass.
                ' A new event-args object is built on every call.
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
    Partial Public Class FlagResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchIdentitiesResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchResponse
        Inherits Response
        
        ''' <summary>
        ''' The single despatch returned. It stays Nothing unless set, including when an incoming
        ''' message has no Value element. XmlSerializer writes the inherited IsSucceded before this
        ''' element, because base-class members come first.
        ''' </summary>
        Private valueField As DespatchInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As DespatchInfo
            Get
                Return Me.valueField
            End Get
            Set
                ' Plain reference assignment: DespatchInfo is a class, so later changes made
                ' through the caller's reference appear here without Value being raised again.
                Me.valueField = value
                ' Calls the helper inherited from Response, so subscribers to a DespatchResponse
                ' hear both IsSucceded and Value on one event.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class SystemUsersResponse
        Inherits Response
        
        ''' <summary>
        ''' Wraps a PagedResponseOfSystemUser, whose Items array carries the users. This class adds
        ''' only the element and its notification; success still comes from the base flag.
        ''' </summary>
        Private valueField As PagedResponseOfSystemUser
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfSystemUser
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Every sibling response reports under the same name, Value. One handler that
                ' filters on that name can therefore serve any of them.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class UserAliassesResponse
        Inherits Response
        
        ''' <summary>
        ''' Payload holding one user's definition plus receiver-box and sender-box alias arrays. It
        ''' is Nothing until assigned, so callers test it before walking the arrays.
        ''' </summary>
        Private valueField As UserAliasses
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As UserAliasses
            Get
                Return Me.valueField
            End Get
            Set
                ' Replacing the UserAliasses object raises Value only. Changes made inside that
                ' object raise its own PropertyChanged, not this one.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxDespatchListResponse
        Inherits Response
        
        ''' <summary>
        ''' Inbox counterpart of OutboxDespatchListResponse. The two differ only in the page type
        ''' they hold, so code serving both must branch on the response type, since no field tells
        ''' them apart.
        ''' </summary>
        Private valueField As PagedResponseOfInboxDespatchListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfInboxDespatchListItem
            Get
                Return Me.valueField
            End Get
            Set
                ' Setting Nothing here is allowed and still notifies. Readers must test Value
                ' before Value.Items.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxDespatchListResponse
        Inherits Response
        
        ''' <summary>
        ''' Page of outbox list rows, reached through Value.Items. Neither Value nor its Items is
        ''' initialised by this code, so both can be Nothing.
        ''' </summary>
        Private valueField As PagedResponseOfOutboxDespatchListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfOutboxDespatchListItem
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' Notification happens after the store, so a handler reading Value.Items sees the
                ' new page.
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchesDataResponse
        Inherits Response
        
        ''' <summary>
        ''' Page of raw despatch documents. Each DespatchData in Value.Items carries bytes that
        ''' travel as base64 text.
        ''' </summary>
        Private valueField As PagedResponseOfDespatchData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Value() As PagedResponseOfDespatchData
            Get
                Return Me.valueField
            End Get
            Set
                ' The page object is kept by reference. Appending to or replacing its Items later
                ' raises Items on that page, not Value here.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(DespatchQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FilterablePagedQueryContext)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserFilterContext)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PagedQueryContext
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Page number, written as an XML attribute on the query element rather than as a child
        ''' element. An Integer attribute is always written, so a page left unset goes out as 0
        ''' instead of being omitted. No range check is made, so negative values pass through.
        ''' PagedQueryContext lists the despatch query models and filter contexts with XmlInclude,
        ''' so a serializer typed to this base accepts any of them.
        ''' </summary>
        Private pageIndexField As Integer
        
        ''' <summary>
        ''' Rows per page, also an attribute that defaults to 0. Nothing here bounds it or relates
        ''' it to PageIndex, so a caller that never sets it sends PageSize="0".
        ''' </summary>
        Private pageSizeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                ' Stored without validation. Changing PageIndex alone does not re-raise PageSize.
                Me.pageIndexField = value
                ' This helper belongs to the query hierarchy. Queries and responses share no base
                ' type, so each hierarchy has its own event declaration.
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
        
        ''' <summary>
        ''' Every query model descends from this class. A handler subscribed here therefore also
        ''' hears subclass filter changes such as Statuses, distinguished only by PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same local-copy pattern as in Response. Subclass setters reach it because it is
        ''' Protected.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local keeps the invocation list stable for this one call, even if subscribers
            ' change while it runs.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' PropertyChangedEventArgs carries only the name, not the old or new value.
                ' Handlers read the property again to get the value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchListQueryModel)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchListQueryModel
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' Lower bound of the execution-date filter. With IsNullable set, Nothing is written as an
        ''' element marked xsi:nil="true" rather than left out. Order values 0 to 7 fix the element
        ''' sequence of this type, after the inherited attributes. XmlSerializer rejects a type that
        ''' mixes ordered and unordered elements, so any property added here needs its own Order.
        ''' </summary>
        Private executionStartDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Upper bound of the same filter. Nothing checks that it is not earlier than
        ''' ExecutionStartDate, so an end before the start is sent exactly as given.
        ''' </summary>
        Private executionEndDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Despatch ID filter. XmlElement with an explicit name flattens the array into repeated
        ''' DespatchIds elements with no wrapper, so three IDs become three sibling elements.
        ''' Nothing and an empty array both produce no elements.
        ''' </summary>
        Private despatchIdsField() As String
        
        ''' <summary>
        ''' Same flattened encoding for despatch numbers. No de-duplication is done, so a number
        ''' listed twice is sent twice.
        ''' </summary>
        Private despatchNumbersField() As String
        
        ''' <summary>
        ''' Status filter held as plain integers rather than DespatchStatus. The serializer writes
        ''' numbers, not enum names, and any Integer is accepted, even one that matches no enum
        ''' member.
        ''' </summary>
        Private statusesField() As Integer
        
        ''' <summary>
        ''' DespatchListSortingColumn has a single member, CreateDate. The choices are therefore
        ''' that column, written as its name, or Nothing, written as a nil element.
        ''' </summary>
        Private sortColumnField As System.Nullable(Of DespatchListSortingColumn)
        
        ''' <summary>
        ''' Nullable sort direction. Because IsNullable is set, an unset mode still appears as an
        ''' explicit nil element, so a reader can tell "not chosen" apart from a chosen value.
        ''' </summary>
        Private sortModeField As System.Nullable(Of QuerySortMode)
        
        ''' <summary>
        ''' Three-state archive filter: True, False, or Nothing for no preference, the last sent as
        ''' nil.
        ''' </summary>
        Private isArchivedField As System.Nullable(Of Boolean)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ExecutionStartDate() As System.Nullable(Of Date)
            Get
                Return Me.executionStartDateField
            End Get
            Set
                ' Assigning a Nullable without a value clears the bound and still raises
                ' ExecutionStartDate.
                Me.executionStartDateField = value
                Me.RaisePropertyChanged("ExecutionStartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property ExecutionEndDate() As System.Nullable(Of Date)
            Get
                Return Me.executionEndDateField
            End Get
            Set
                Me.executionEndDateField = value
                Me.RaisePropertyChanged("ExecutionEndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DespatchIds", Order:=2)>  _
        Public Property DespatchIds() As String()
            Get
                Return Me.despatchIdsField
            End Get
            Set
                ' The array reference is kept as is. Changing one element of that array later does
                ' not raise PropertyChanged; only assigning a new array does.
                Me.despatchIdsField = value
                Me.RaisePropertyChanged("DespatchIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DespatchNumbers", Order:=3)>  _
        Public Property DespatchNumbers() As String()
            Get
                Return Me.despatchNumbersField
            End Get
            Set
                ' Assigning the same array instance again still notifies, since no comparison is
                ' made.
                Me.despatchNumbersField = value
                Me.RaisePropertyChanged("DespatchNumbers")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Statuses", Order:=4)>  _
        Public Property Statuses() As Integer()
            Get
                Return Me.statusesField
            End Get
            Set
                ' Assigning Nothing removes the status filter from the serialized query and still
                ' raises Statuses.
                Me.statusesField = value
                Me.RaisePropertyChanged("Statuses")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=5)>  _
        Public Property SortColumn() As System.Nullable(Of DespatchListSortingColumn)
            Get
                Return Me.sortColumnField
            End Get
            Set
                ' Nullable enum: the serializer writes the member name when a value is present and
                ' nil otherwise.
                Me.sortColumnField = value
                Me.RaisePropertyChanged("SortColumn")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=6)>  _
        Public Property SortMode() As System.Nullable(Of QuerySortMode)
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
                Me.RaisePropertyChanged("SortMode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=7)>  _
        Public Property IsArchived() As System.Nullable(Of Boolean)
            Get
                Return Me.isArchivedField
            End Get
            Set
                ' Each filter setter raises its own name, so a binding on IsArchived is not
                ' disturbed by sort changes.
                Me.isArchivedField = value
                Me.RaisePropertyChanged("IsArchived")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxDespatchListQueryModel
        Inherits DespatchListQueryModel
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxDespatchListQueryModel
        Inherits DespatchListQueryModel
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxDespatchQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxDespatchQueryModel)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchQueryModel
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' The only filter this model adds to paging. It reuses the element name DespatchIds from
        ''' DespatchListQueryModel, but the two classes share no member, so a change to one does not
        ''' carry over to the other. Its Order is 0 because ordering counts only within the
        ''' declaring type.
        ''' </summary>
        Private despatchIdsField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("DespatchIds", Order:=0)>  _
        Public Property DespatchIds() As String()
            Get
                Return Me.despatchIdsField
            End Get
            Set
                ' Stores the caller's array itself, not a copy, so later edits through the
                ' caller's reference change what is serialized without raising DespatchIds.
                Me.despatchIdsField = value
                Me.RaisePropertyChanged("DespatchIds")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxDespatchQueryModel
        Inherits DespatchQueryModel
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxDespatchQueryModel
        Inherits DespatchQueryModel
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' UBL despatch advice document. Its element overrides the class's XML namespace with the
        ''' UBL DespatchAdvice-2 namespace. An incoming element in any other namespace does not
        ''' match, and the property stays Nothing.
        ''' </summary>
        Private despatchAdviceField As DespatchAdviceType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="urn:oasis:names:specification:ubl:schema:xsd:DespatchAdvice-2", Order:=0)>  _
        Public Property DespatchAdvice() As DespatchAdviceType
            Get
                Return Me.despatchAdviceField
            End Get
            Set
                ' The whole document object is swapped by reference. Edits deep inside it raise
                ' nothing here.
                Me.despatchAdviceField = value
                Me.RaisePropertyChanged("DespatchAdvice")
            End Set
        End Property
        
        ''' <summary>
        ''' DespatchInfo keeps its own event, because it inherits from Object rather than from any
        ''' class in this namespace.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading the hidden backing field into a local keeps the null test and the invocation
            ' on the same delegate.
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
    Partial Public Class ReceiptAdviceInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Links this receipt advice to an inbox despatch by ID text. Its format and presence are
        ''' not checked here.
        ''' </summary>
        Private inboxDespatchIdField As String
        
        ''' <summary>
        ''' Non-nullable Date, so an unset value is DateTime.MinValue. It is still serialized,
        ''' because XmlSerializer writes value-type elements unless a matching Specified member
        ''' exists, and this class has none.
        ''' </summary>
        Private issueDateField As Date
        
        ''' <summary>
        ''' Written under the same always-present rule. No ordering against IssueDate is enforced,
        ''' so a delivery date before the issue date is accepted.
        ''' </summary>
        Private actualDeliveryDateField As Date
        
        ''' <summary>
        ''' Plain string element. It is omitted when Nothing, since string elements here are not
        ''' marked IsNullable.
        ''' </summary>
        Private deliveryContactNameField As String
        
        ''' <summary>
        ''' Independent of DeliveryContactName. Either may be set without the other.
        ''' </summary>
        Private despatchContactNameField As String
        
        ''' <summary>
        ''' Free text with no length limit in this class.
        ''' </summary>
        Private noteField As String
        
        ''' <summary>
        ''' Lines of the advice, flattened into repeated ReceiptAdviceLineInfos elements. Order 6
        ''' places them after all header fields.
        ''' </summary>
        Private receiptAdviceLineInfosField() As ReceiptAdviceLineInfo
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property InboxDespatchId() As String
            Get
                Return Me.inboxDespatchIdField
            End Get
            Set
                Me.inboxDespatchIdField = value
                Me.RaisePropertyChanged("InboxDespatchId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IssueDate() As Date
            Get
                Return Me.issueDateField
            End Get
            Set
                ' The setter accepts any Date, including MinValue, and announces it immediately.
                Me.issueDateField = value
                Me.RaisePropertyChanged("IssueDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ActualDeliveryDate() As Date
            Get
                Return Me.actualDeliveryDateField
            End Get
            Set
                Me.actualDeliveryDateField = value
                Me.RaisePropertyChanged("ActualDeliveryDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DeliveryContactName() As String
            Get
                Return Me.deliveryContactNameField
            End Get
            Set
                Me.deliveryContactNameField = value
                Me.RaisePropertyChanged("DeliveryContactName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property DespatchContactName() As String
            Get
                Return Me.despatchContactNameField
            End Get
            Set
                Me.despatchContactNameField = value
                Me.RaisePropertyChanged("DespatchContactName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
                Me.RaisePropertyChanged("Note")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ReceiptAdviceLineInfos", Order:=6)>  _
        Public Property ReceiptAdviceLineInfos() As ReceiptAdviceLineInfo()
            Get
                Return Me.receiptAdviceLineInfosField
            End Get
            Set
                ' The line array is kept by reference. Adding lines means assigning a new array,
                ' or the change goes unannounced.
                Me.receiptAdviceLineInfosField = value
                Me.RaisePropertyChanged("ReceiptAdviceLineInfos")
            End Set
        End Property
        
        ''' <summary>
        ''' One event per instance. Handlers on the advice do not hear changes made inside its line
        ''' objects.
        ''' </summary>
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
    Partial Public Class ReceiptAdviceLineInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Names the despatch line this receipt line answers. No matching against despatch lines
        ''' happens in this class.
        ''' </summary>
        Private lineIdField As String
        
        ''' <summary>
        ''' Quantities are Decimal, so fractional amounts keep exact decimal digits. For example,
        ''' 2.5 received serializes as the text 2.5, with no binary rounding.
        ''' </summary>
        Private receivedQuantityField As Decimal
        
        ''' <summary>
        ''' No sum check ties the rejected amount to the received, short or oversupply amounts. Each
        ''' setter stores whatever it is given, negatives included.
        ''' </summary>
        Private rejectedQuantityField As Decimal
        
        ''' <summary>
        ''' Reason text and reason code travel as separate elements. Either may be Nothing and is
        ''' then left out.
        ''' </summary>
        Private rejectReasonField As String
        
        ''' <summary>
        ''' Held as text, so no code list is checked here.
        ''' </summary>
        Private rejectReasonCodeField As String
        
        ''' <summary>
        ''' Defaults to 0 and is always written. An untouched line therefore reports zero short
        ''' rather than omitting the element.
        ''' </summary>
        Private shortQuantityField As Decimal
        
        ''' <summary>
        ''' Same always-written zero default as ShortQuantity. Nothing prevents both from being
        ''' non-zero on one line.
        ''' </summary>
        Private oversupplyQuantityField As Decimal
        
        ''' <summary>
        ''' Optional free-text element placed last, at Order 7.
        ''' </summary>
        Private timingComplaintField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LineId() As String
            Get
                Return Me.lineIdField
            End Get
            Set
                Me.lineIdField = value
                Me.RaisePropertyChanged("LineId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ReceivedQuantity() As Decimal
            Get
                Return Me.receivedQuantityField
            End Get
            Set
                ' Any Decimal value is stored and announced, so range checks belong to the caller.
                Me.receivedQuantityField = value
                Me.RaisePropertyChanged("ReceivedQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property RejectedQuantity() As Decimal
            Get
                Return Me.rejectedQuantityField
            End Get
            Set
                Me.rejectedQuantityField = value
                Me.RaisePropertyChanged("RejectedQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property RejectReason() As String
            Get
                Return Me.rejectReasonField
            End Get
            Set
                Me.rejectReasonField = value
                Me.RaisePropertyChanged("RejectReason")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property RejectReasonCode() As String
            Get
                Return Me.rejectReasonCodeField
            End Get
            Set
                Me.rejectReasonCodeField = value
                Me.RaisePropertyChanged("RejectReasonCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ShortQuantity() As Decimal
            Get
                Return Me.shortQuantityField
            End Get
            Set
                Me.shortQuantityField = value
                Me.RaisePropertyChanged("ShortQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property OversupplyQuantity() As Decimal
            Get
                Return Me.oversupplyQuantityField
            End Get
            Set
                Me.oversupplyQuantityField = value
                Me.RaisePropertyChanged("OversupplyQuantity")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property TimingComplaint() As String
            Get
                Return Me.timingComplaintField
            End Get
            Set
                Me.timingComplaintField = value
                Me.RaisePropertyChanged("TimingComplaint")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The same sender and args shape as the other helpers, so a shared handler can
                ' serve all of these classes.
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
    Partial Public Class PagedResponseOfOutboxDespatchListItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Outbox rows of one page. A Nothing array and an empty array both produce no Items
        ''' elements, so the serialized form does not distinguish them.
        ''' </summary>
        Private itemsField() As OutboxDespatchListItem
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As OutboxDespatchListItem()
            Get
                Return Me.itemsField
            End Get
            Set
                ' The array replaces the previous page wholesale, and the event reports only the
                ' name Items.
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from the enclosing response's event. Subscribe here to follow Items changes.
        ''' </summary>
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
    Partial Public Class InboxDespatchListItemLine
        Inherits DespatchListItemLineBase
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxDespatchListItemLine
        Inherits DespatchListItemLineBase
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PagedResponseOfDespatchData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Documents of one page, each written as an Items element holding base64 data.
        ''' </summary>
        Private itemsField() As DespatchData
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As DespatchData()
            Get
                Return Me.itemsField
            End Get
            Set
                ' Replacing Items does not raise Value on the DespatchesDataResponse that holds
                ' this page.
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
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
    Partial Public Class DespatchData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Raw document bytes. DataType base64Binary makes the serializer encode the array as
        ''' base64 text and decode it on read; for example, the three bytes 1, 2, 3 travel as the
        ''' text AQID.
        ''' </summary>
        Private dataField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>  _
        Public Property Data() As Byte()
            Get
                ' Returns the stored array itself, so writing into it changes the data without a
                ' notification.
                Return Me.dataField
            End Get
            Set
                ' Nothing is accepted and then omits the element; an empty array is written as an
                ' empty element.
                Me.dataField = value
                Me.RaisePropertyChanged("Data")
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
    Partial Public Class PagedResponseOfSystemUser
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Users of one page, repeated as Items elements.
        ''' </summary>
        Private itemsField() As SystemUser
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>  _
        Public Property Items() As SystemUser()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                ' As with the other page types, the event carries only the name.
                Me.RaisePropertyChanged("Items")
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
    Partial Public Class SystemUser
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every SystemUser member is an XML attribute, so a user serializes as a single element
        ''' that carries its values as attributes. String attributes that are Nothing are omitted.
        ''' </summary>
        Private identifierField As String
        
        ''' <summary>
        ''' Alias text for the post box. Its format is not checked here.
        ''' </summary>
        Private postboxAliasField As String
        
        ''' <summary>
        ''' Sender-box alias, independent of PostboxAlias. Either may be absent.
        ''' </summary>
        Private senderboxAliasField As String
        
        ''' <summary>
        ''' Display title. It is omitted when Nothing.
        ''' </summary>
        Private titleField As String
        
        ''' <summary>
        ''' Kept as free text, so no enum mapping applies.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' Kept as String, so the serializer passes the text through without date parsing or
        ''' time-zone handling. Callers who need a Date must parse it themselves.
        ''' </summary>
        Private systemCreateDateField As String
        
        ''' <summary>
        ''' Same string treatment as SystemCreateDate. The two are not compared or ordered here.
        ''' </summary>
        Private firstCreateDateField As String
        
        ''' <summary>
        ''' Boolean attribute, always written as true or false. An unset user therefore reads as
        ''' disabled.
        ''' </summary>
        Private enabledField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                Me.RaisePropertyChanged("Identifier")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PostboxAlias() As String
            Get
                Return Me.postboxAliasField
            End Get
            Set
                Me.postboxAliasField = value
                Me.RaisePropertyChanged("PostboxAlias")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SenderboxAlias() As String
            Get
                Return Me.senderboxAliasField
            End Get
            Set
                Me.senderboxAliasField = value
                Me.RaisePropertyChanged("SenderboxAlias")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                ' Bracketed only because Type is a Visual Basic keyword. The attribute and the
                ' notified name are both plain Type.
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemCreateDate() As String
            Get
                Return Me.systemCreateDateField
            End Get
            Set
                Me.systemCreateDateField = value
                Me.RaisePropertyChanged("SystemCreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property FirstCreateDate() As String
            Get
                Return Me.firstCreateDateField
            End Get
            Set
                Me.firstCreateDateField = value
                Me.RaisePropertyChanged("FirstCreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Enabled() As Boolean
            Get
                Return Me.enabledField
            End Get
            Set
                ' Writing False raises Enabled just as writing True does.
                Me.enabledField = value
                Me.RaisePropertyChanged("Enabled")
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
    Partial Public Class UserAliasses
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One definition element carrying the user's attributes. It is Nothing if the element is
        ''' absent.
        ''' </summary>
        Private definitionField As SystemUserDefinition
        
        ''' <summary>
        ''' Receiver-box aliases, flattened into repeated ReceiverboxAliases elements, at Order 1.
        ''' </summary>
        Private receiverboxAliasesField() As SystemUserAlias
        
        ''' <summary>
        ''' Sender-box aliases, at Order 2, after the receiver list. Both lists may hold duplicates,
        ''' since none are removed.
        ''' </summary>
        Private senderboxAliasesField() As SystemUserAlias
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Definition() As SystemUserDefinition
            Get
                Return Me.definitionField
            End Get
            Set
                Me.definitionField = value
                Me.RaisePropertyChanged("Definition")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("ReceiverboxAliases", Order:=1)>  _
        Public Property ReceiverboxAliases() As SystemUserAlias()
            Get
                Return Me.receiverboxAliasesField
            End Get
            Set
                ' The array reference is stored as is, and element edits go unannounced.
                Me.receiverboxAliasesField = value
                Me.RaisePropertyChanged("ReceiverboxAliases")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("SenderboxAliases", Order:=2)>  _
        Public Property SenderboxAliases() As SystemUserAlias()
            Get
                Return Me.senderboxAliasesField
            End Get
            Set
                Me.senderboxAliasesField = value
                Me.RaisePropertyChanged("SenderboxAliases")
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
    Partial Public Class SystemUserDefinition
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the date strings in SystemUser, this creation time is a Date attribute. It is
        ''' parsed on read and, if never set, written as DateTime.MinValue.
        ''' </summary>
        Private createDateUtcField As Date
        
        ''' <summary>
        ''' Identifier attribute, with the same string rules as in SystemUser. Nothing omits it.
        ''' </summary>
        Private identifierField As String
        
        Private titleField As String
        
        ''' <summary>
        ''' Kept as text, with no enum mapping.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' Text copy of a creation time kept beside CreateDateUtc. The two are not reconciled here.
        ''' </summary>
        Private systemCreateDateField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property CreateDateUtc() As Date
            Get
                Return Me.createDateUtcField
            End Get
            Set
                ' Any Date is stored, and its Kind is left as the caller supplied it.
                Me.createDateUtcField = value
                Me.RaisePropertyChanged("CreateDateUtc")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Identifier() As String
            Get
                Return Me.identifierField
            End Get
            Set
                Me.identifierField = value
                Me.RaisePropertyChanged("Identifier")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SystemCreateDate() As String
            Get
                Return Me.systemCreateDateField
            End Get
            Set
                Me.systemCreateDateField = value
                Me.RaisePropertyChanged("SystemCreateDate")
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
    Partial Public Class SystemUserAlias
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The only value an alias entry holds, written as an attribute, so each entry serializes
        ''' as one element with a single attribute.
        ''' </summary>
        Private aliasField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [Alias]() As String
            Get
                Return Me.aliasField
            End Get
            Set
                ' Bracketed because Alias is a Visual Basic keyword. The attribute and the
                ' notified name stay plain Alias.
                Me.aliasField = value
                Me.RaisePropertyChanged("Alias")
            End Set
        End Property
        
        ''' <summary>
        ''' Even this one-field type notifies, so alias lists can be bound directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy of the handler list, as in every other helper of this kind, so a
            ' concurrent unsubscribe cannot null it mid-call.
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
    Partial Public Class DateResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class StringResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ClonedDespatchServiceResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchesResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchStatusWithLogResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchStatusResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DespatchViewResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ReceiptAdviceIdentitiesResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ReceiptAdviceStatusResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class PdfDataResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdviceListResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdvicesResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdviceDataResponse
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ProductInformationRequest
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class BinaryRequestData
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ReceiptAdviceTypeInfo
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class ReceiptAdviceViewContext
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdviceListQueryModel
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdviceQueryModel
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class UblTransformationRequest
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxReceiptAdviceListItem
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class LogRecordItem
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class EntityBase
        Inherits Object
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DespatchStatus
        
        '''<remarks/>
        Draft
        
        '''<remarks/>
        Canceled
        
        '''<remarks/>
        Queued
        
        '''<remarks/>
        Processing
        
        '''<remarks/>
        SentToGib
        
        '''<remarks/>
        Approved
        
        '''<remarks/>
        PartialApproved
        
        '''<remarks/>
        WaitingForApprovement
        
        '''<remarks/>
        [Error]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DespatchListSortingColumn
        
        '''<remarks/>
        CreateDate
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DespatchTypeEnum
        
        '''<remarks/>
        SEVK
        
        '''<remarks/>
        MATBUDAN
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DespatchProfileType
        
        '''<remarks/>
        TEMELIRSALIYE
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DocumentAccessFileType
        
        '''<remarks/>
        Xml = 1
        
        '''<remarks/>
        Html = 2
        
        '''<remarks/>
        Pdf = 4
    End Enum
End Namespace
