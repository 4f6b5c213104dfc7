' Defines XML data types for invoice operations: a cancellation context, a binary payload with a
' hash, per-document and per-line response records, and a family of paged query contexts. Each
' class keeps its values in private backing fields. Its properties carry XmlSerializer attributes
' that decide whether a value becomes an XML attribute or an ordered child element, and every
' setter raises PropertyChanged. PagedQueryContext is the root of the query hierarchy, and its
' XmlInclude list lets a member typed as the base carry any listed subtype. Subclasses call the
' inherited protected RaisePropertyChanged, so each query instance reports changes from every
' level through one event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace SFaturaGartevia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class EArchiveCancelInvoiceContext
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing field for InvoiceId; while it is Nothing, XmlSerializer leaves the attribute out
        ''' rather than writing an empty one.
        ''' </summary>
        Private invoiceIdField As String
        
        ''' <summary>
        ''' A Date is a value type, so this is never Nothing; if never assigned it holds
        ''' Date.MinValue, and that value is still written as the CancelDate attribute because there
        ''' is no nullable wrapper.
        ''' </summary>
        Private cancelDateField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property InvoiceId() As String
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
                ' Raised on every assignment, even when the new value equals the old one, and also
                ' while XmlSerializer fills the object from XML, so handlers must tolerate
                ' repeated and load-time notifications.
                Me.RaisePropertyChanged("InvoiceId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property CancelDate() As Date
            Get
                Return Me.cancelDateField
            End Get
            Set
                Me.cancelDateField = value
                ' The event carries the property name as a literal string, so renaming the
                ' property without changing this text would leave listeners watching a name that
                ' never fires.
                Me.RaisePropertyChanged("CancelDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Each of these standalone types implements INotifyPropertyChanged on its own; with no
        ''' subscriber attached, RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me and the args name one property; no comparison of old and new values
            ' happens before raising.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class BinaryRequestData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Carried as plain text beside Data; nothing in this class computes it or compares it
        ''' against the bytes, so keeping the two consistent is left to the caller.
        ''' </summary>
        Private hashField As String
        
        ''' <summary>
        ''' Held by reference: the getter hands out this same array, so changing its bytes in place
        ''' alters the object without raising PropertyChanged; only assigning a new array raises it.
        ''' </summary>
        Private dataField() As Byte
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Hash() As String
            Get
                Return Me.hashField
            End Get
            Set
                ' Hash is element 0 and Data element 1 in the output; once any element member of a
                ' type uses Order, XmlSerializer requires every element member of that type to
                ' have one.
                Me.hashField = value
                Me.RaisePropertyChanged("Hash")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=1)>  _
        Public Property Data() As Byte()
            Get
                ' Written as base64 text because of the base64Binary data type, so every 3 bytes
                ' become 4 characters; a 300-byte array becomes a 400-character element.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("Data")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class LineResponseInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private lineNumberField As Integer
        
        Private descriptionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LineNumber() As Integer
            Get
                Return Me.lineNumberField
            End Get
            Set
                Me.lineNumberField = value
                Me.RaisePropertyChanged("LineNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                ' A Nothing description leaves the element out entirely, since this member is not
                ' marked IsNullable.
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DocumentResponseInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike the flat repeated arrays in the query models, this one uses XmlArray, so its
        ''' items nest inside one LineResponses wrapper, each as a LineResponseInfo child; Nothing
        ''' omits the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        Private lineResponsesField() As LineResponseInfo
        
        Private invoiceIdField As String
        
        Private responseStatusField As DocumentResponseStatus
        
        Private reasonField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0)>  _
        Public Property LineResponses() As LineResponseInfo()
            Get
                ' Returns the stored array itself, so callers that edit its items change this
                ' object without a PropertyChanged notification.
                Return Me.lineResponsesField
            End Get
            Set
                Me.lineResponsesField = value
                Me.RaisePropertyChanged("LineResponses")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property InvoiceId() As String
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
                Me.RaisePropertyChanged("InvoiceId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ResponseStatus() As DocumentResponseStatus
            Get
                Return Me.responseStatusField
            End Get
            Set
                Me.responseStatusField = value
                Me.RaisePropertyChanged("ResponseStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Reason() As String
            Get
                Return Me.reasonField
            End Get
            Set
                ' A Nothing reason leaves the element out rather than writing an empty one.
                Me.reasonField = value
                Me.RaisePropertyChanged("Reason")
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxInvoiceListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InvoiceQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FilterablePagedQueryContext)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserFilterContext))>  _
    Partial Public Class PagedQueryContext
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude list on this class names its subtypes, so a member typed as
        ''' PagedQueryContext can hold, for example, a SystemUserFilterContext and be written with
        ''' an xsi:type tag naming it; a new subtype must be added to that list or XmlSerializer
        ''' rejects it at run time.
        ''' </summary>
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PageIndex() As Integer
            Get
                ' Written as an XML attribute, so it sits outside the ordered element sequence of
                ' this class and its subtypes; it is 0 when never set.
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
                ' No range check: zero or negative page sizes are stored and sent as given.
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        ''' <summary>
        ''' Subclasses cannot RaiseEvent a base-class event in VB, so every derived query class
        ''' reaches this single event through the protected method below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so each subclass can report its own property names through the one event
        ''' declared above.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxInvoiceListQueryModel)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceListQueryModel))>  _
    Partial Public Class InvoiceListQueryModel
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' With IsNullable true, Nothing is written as an element marked xsi:nil rather than left
        ''' out, so the element appears even when it has no date.
        ''' </summary>
        Private executionStartDateField As System.Nullable(Of Date)
        
        Private executionEndDateField As System.Nullable(Of Date)
        
        Private createStartDateField As System.Nullable(Of Date)
        
        Private createEndDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A single optional status sits beside StatusInList and StatusNotInList; the class puts no
        ''' rule on using them together, so any mix is serialized as set.
        ''' </summary>
        Private statusField As System.Nullable(Of InvoiceStatus)
        
        ''' <summary>
        ''' XmlElement on an array makes each item its own InvoiceIds element directly inside the
        ''' query, with no wrapper: ids "A" and "B" give two sibling InvoiceIds elements, while
        ''' Nothing or an empty array writes none.
        ''' </summary>
        Private invoiceIdsField() As String
        
        Private invoiceNumbersField() As String
        
        ''' <summary>
        ''' Uses the same flat layout as InvoiceIds: one StatusInList element per array item, at
        ''' position 7 of the element sequence.
        ''' </summary>
        Private statusInListField() As InvoiceStatus
        
        Private statusNotInListField() As InvoiceStatus
        
        ''' <summary>
        ''' SortColumn and SortMode are independent nullable values; this class does not require
        ''' both to be set together.
        ''' </summary>
        Private sortColumnField As System.Nullable(Of InvoiceListSortingColumn)
        
        Private sortModeField As System.Nullable(Of QuerySortMode)
        
        ''' <summary>
        ''' Three states: Nothing, True and False; Nothing goes out as a nil element, not as False.
        ''' </summary>
        Private isArchivedField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A plain string without IsNullable, so Nothing leaves the element out entirely, unlike
        ''' the nullable members above that write nil.
        ''' </summary>
        Private targetTitleField As String
        
        Private targetTcknVknField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ExecutionStartDate() As System.Nullable(Of Date)
            Get
                Return Me.executionStartDateField
            End Get
            Set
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=2)>  _
        Public Property CreateStartDate() As System.Nullable(Of Date)
            Get
                Return Me.createStartDateField
            End Get
            Set
                Me.createStartDateField = value
                Me.RaisePropertyChanged("CreateStartDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=3)>  _
        Public Property CreateEndDate() As System.Nullable(Of Date)
            Get
                Return Me.createEndDateField
            End Get
            Set
                Me.createEndDateField = value
                Me.RaisePropertyChanged("CreateEndDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=4)>  _
        Public Property Status() As System.Nullable(Of InvoiceStatus)
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InvoiceIds", Order:=5)>  _
        Public Property InvoiceIds() As String()
            Get
                Return Me.invoiceIdsField
            End Get
            Set
                Me.invoiceIdsField = value
                ' Raised only when a whole array is assigned; editing items of the returned array
                ' raises nothing.
                Me.RaisePropertyChanged("InvoiceIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InvoiceNumbers", Order:=6)>  _
        Public Property InvoiceNumbers() As String()
            Get
                Return Me.invoiceNumbersField
            End Get
            Set
                Me.invoiceNumbersField = value
                Me.RaisePropertyChanged("InvoiceNumbers")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("StatusInList", Order:=7)>  _
        Public Property StatusInList() As InvoiceStatus()
            Get
                Return Me.statusInListField
            End Get
            Set
                Me.statusInListField = value
                Me.RaisePropertyChanged("StatusInList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("StatusNotInList", Order:=8)>  _
        Public Property StatusNotInList() As InvoiceStatus()
            Get
                Return Me.statusNotInListField
            End Get
            Set
                Me.statusNotInListField = value
                Me.RaisePropertyChanged("StatusNotInList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=9)>  _
        Public Property SortColumn() As System.Nullable(Of InvoiceListSortingColumn)
            Get
                Return Me.sortColumnField
            End Get
            Set
                Me.sortColumnField = value
                Me.RaisePropertyChanged("SortColumn")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=10)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=11)>  _
        Public Property IsArchived() As System.Nullable(Of Boolean)
            Get
                Return Me.isArchivedField
            End Get
            Set
                Me.isArchivedField = value
                Me.RaisePropertyChanged("IsArchived")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property TargetTitle() As String
            Get
                Return Me.targetTitleField
            End Get
            Set
                Me.targetTitleField = value
                Me.RaisePropertyChanged("TargetTitle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property TargetTcknVkn() As String
            Get
                Return Me.targetTcknVknField
            End Get
            Set
                Me.targetTcknVknField = value
                Me.RaisePropertyChanged("TargetTcknVkn")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class OutboxInvoiceListQueryModel
        Inherits InvoiceListQueryModel
        
        ''' <summary>
        ''' Order restarts at 0 in each class level, and XmlSerializer writes inherited elements
        ''' first, so Scenario comes after TargetTcknVkn, while PageIndex and PageSize remain
        ''' attributes on the same element.
        ''' </summary>
        Private scenarioField As System.Nullable(Of InvoiceScenarioType)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property Scenario() As System.Nullable(Of InvoiceScenarioType)
            Get
                Return Me.scenarioField
            End Get
            Set
                Me.scenarioField = value
                ' Calls the inherited protected method, so the notification goes out on the
                ' PropertyChanged event declared in PagedQueryContext.
                Me.RaisePropertyChanged("Scenario")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxInvoiceListQueryModel
        Inherits InvoiceListQueryModel
        
        ''' <summary>
        ''' A plain Boolean attribute, so False is always written when unset; the same-named member
        ''' on InboxInvoiceQueryModel is a separate field because the two classes sit on different
        ''' branches of the hierarchy.
        ''' </summary>
        Private onlyNewestInvoicesField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property OnlyNewestInvoices() As Boolean
            Get
                Return Me.onlyNewestInvoicesField
            End Get
            Set
                Me.onlyNewestInvoicesField = value
                Me.RaisePropertyChanged("OnlyNewestInvoices")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceQueryModel))>  _
    Partial Public Class InvoiceQueryModel
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' Declared again here rather than shared with InvoiceListQueryModel, since both classes
        ''' derive directly from PagedQueryContext; changing one leaves the other as it is.
        ''' </summary>
        Private executionStartDateField As System.Nullable(Of Date)
        
        Private executionEndDateField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Same flat repeated-element layout as in InvoiceListQueryModel, but at Order 2 here
        ''' because only two elements precede it in this class.
        ''' </summary>
        Private invoiceIdsField() As String
        
        Private invoiceNumbersField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property ExecutionStartDate() As System.Nullable(Of Date)
            Get
                Return Me.executionStartDateField
            End Get
            Set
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
        <System.Xml.Serialization.XmlElementAttribute("InvoiceIds", Order:=2)>  _
        Public Property InvoiceIds() As String()
            Get
                Return Me.invoiceIdsField
            End Get
            Set
                Me.invoiceIdsField = value
                Me.RaisePropertyChanged("InvoiceIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InvoiceNumbers", Order:=3)>  _
        Public Property InvoiceNumbers() As String()
            Get
                Return Me.invoiceNumbersField
            End Get
            Set
                Me.invoiceNumbersField = value
                Me.RaisePropertyChanged("InvoiceNumbers")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class InboxInvoiceQueryModel
        Inherits InvoiceQueryModel
        
        ''' <summary>
        ''' A Boolean attribute defaulting to False; the class only carries the flag and attaches no
        ''' behavior to it.
        ''' </summary>
        Private setTakenField As Boolean
        
        Private onlyNewestInvoicesField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SetTaken() As Boolean
            Get
                Return Me.setTakenField
            End Get
            Set
                Me.setTakenField = value
                Me.RaisePropertyChanged("SetTaken")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property OnlyNewestInvoices() As Boolean
            Get
                Return Me.onlyNewestInvoicesField
            End Get
            Set
                Me.onlyNewestInvoicesField = value
                Me.RaisePropertyChanged("OnlyNewestInvoices")
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(SystemUserFilterContext))>  _
    Partial Public Class FilterablePagedQueryContext
        Inherits PagedQueryContext
        
        ''' <summary>
        ''' Free text passed through unchanged; no parsing or validation happens here, and Nothing
        ''' omits the element.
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
        ''' Each Begin and End pair is two independent nullable dates; nothing here checks that
        ''' Begin precedes End, so an inverted range is serialized as given.
        ''' </summary>
        Private systemCreateDateBeginField As System.Nullable(Of Date)
        
        Private systemCreateDateEndField As System.Nullable(Of Date)
        
        Private firstCreateDateBeginField As System.Nullable(Of Date)
        
        Private firstCreateDateEndField As System.Nullable(Of Date)
        
        Private updateDateBeginField As System.Nullable(Of Date)
        
        Private updateDateEndField As System.Nullable(Of Date)
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property SystemCreateDateBegin() As System.Nullable(Of Date)
            Get
                ' As with the other nullable dates, Nothing is written as a nil element rather
                ' than omitted.
                Return Me.systemCreateDateBeginField
            End Get
            Set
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
                ' Like the other setters in this class, this one uses the protected method that
                ' FilterablePagedQueryContext inherits from PagedQueryContext, so the notification
                ' goes out on that one shared event.
                Me.RaisePropertyChanged("UpdateDateEnd")
            End Set
        End Property
    End Class
    
End Namespace
