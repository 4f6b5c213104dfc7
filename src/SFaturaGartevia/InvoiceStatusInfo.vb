' Holds the status of one invoice: an InvoiceStatus value, its integer code, the invoice
' identifier and a message, all serialized as attributes of one XML element. Each setter stores
' its value before raising PropertyChanged, so listeners read the new value. The shape matches
' DocumentResponseStatusInfo, except that Status uses InvoiceStatus.
Namespace SFaturaGartevia
  
    ''' <summary>
    ''' Invoice status information
    ''' </summary>
    <Serializable()>  _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class InvoiceStatusInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Status and its code are separate fields; assigning one leaves the other as it was, so a
        ''' caller that sets both must keep them matching.
        ''' </summary>
        Private statusField As InvoiceStatus

        Private statusCodeField As Integer

        Private invoiceIdField As String

        Private messageField As String

        ''' <summary>
        ''' Listeners get one notification per assignment; with no subscribers, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Invoice status
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Status() As InvoiceStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' Invoice status code
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
            End Set
        End Property

        ''' <summary>
        ''' As an attribute, a Nothing InvoiceId is left out of the XML and reads back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property InvoiceId() As String
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
                Me.RaisePropertyChanged("InvoiceId")
            End Set
        End Property

        ''' <summary>
        ''' The message is stored as given, with no length or content check, and a Nothing value is
        ''' omitted like InvoiceId.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        ''' <summary>
        ''' The name argument is passed through unchecked, so each setter's string must track its
        ''' property's name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
