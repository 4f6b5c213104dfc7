Imports System.Xml.Serialization

Namespace VelmeVoGartevia
    
    ''' <summary>
    ''' One day of the prepaid credit ledger: the date, the credits loaded that day and the credits
    ''' used that day. The credit left is the sum of LoadedQty less UsedQty over the days returned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResultForPrepaidDetailTotal
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlSerializer reads and writes through the properties, not these fields. The Order
        ''' values 0, 1 and 2 on the properties fix the element order as PrepaidDate, LoadedQty,
        ''' UsedQty. An element missing from the reply leaves its field at the default:
        ''' Date.MinValue here and 0 for the two counts.
        ''' </summary>
        Private prepaidDateField As Date
        
        ''' <summary>
        ''' The range is that of Integer. Under Visual Basic's default overflow checking, a running
        ''' total kept in an Integer throws OverflowException once it passes Integer.MaxValue.
        ''' </summary>
        Private loadedQtyField As Integer
        
        Private usedQtyField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PrepaidDate() As Date
            Get
                Return Me.prepaidDateField
            End Get
            Set
                Me.prepaidDateField = value
                ' The event is raised after the store, so a handler that reads PrepaidDate sees
                ' the new value. It fires on every set, even when the value is unchanged, and also
                ' while XmlSerializer fills a new object, when no handler is attached yet.
                Me.RaisePropertyChanged("PrepaidDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LoadedQty() As Integer
            Get
                Return Me.loadedQtyField
            End Get
            Set
                Me.loadedQtyField = value
                Me.RaisePropertyChanged("LoadedQty")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property UsedQty() As Integer
            Get
                Return Me.usedQtyField
            End Get
            Set
                Me.usedQtyField = value
                Me.RaisePropertyChanged("UsedQty")
            End Set
        End Property
        
        ''' <summary>
        ''' The event has no handlers until a caller attaches one, and RaiseEvent then does nothing,
        ''' so the setters need no null check before raising it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built for each call. The name passed must match
            ' the property name exactly, because data bindings compare it to decide which property
            ' to refresh; a misspelt name updates nothing.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result of the prepaid detail total queries: the same layout as the other ServiceResultOf types,
    ''' with one ResultForPrepaidDetailTotal element per day inside the Value wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfListOfResultForPrepaidDetailTotal
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private messageField As String
        
        ''' <summary>
        ''' This is False when the Result element is absent, so a reply without it reads the same as
        ''' a failed one. Message carries the text and may be Nothing.
        ''' </summary>
        Private resultField As Boolean
        
        ''' <summary>
        ''' XmlArray makes Value one wrapper element whose children are the day records. A missing
        ''' Value element leaves this Nothing, while an empty one gives a zero-length array, so
        ''' callers check for Nothing before looping.
        ''' </summary>
        Private valueField() As ResultForPrepaidDetailTotal
        
        ''' <summary>
        ''' Both page numbers stay 0 when their elements are absent, and nothing here checks that
        ''' PageIndex lies within TotalPage.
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
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("Result")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2)>  _
        Public Property Value() As ResultForPrepaidDetailTotal()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                ' This fires only when a new array is assigned. Changing an element inside the
                ' array, or a property of one day record, raises nothing here; the day record
                ' raises its own event instead.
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
        
        ''' <summary>
        ''' This event is separate from the one on ResultForPrepaidDetailTotal: a handler here hears
        ''' only changes to the wrapper's own five properties.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfRequestForSummaryInfo
        Inherits Object
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceResultOfResultForSummary
        Inherits Object
        
    End Class
    
End Namespace
