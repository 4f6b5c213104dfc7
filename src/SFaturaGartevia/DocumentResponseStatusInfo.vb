' Holds the outcome reported for one document: an enum status, a numeric status code, an invoice
' identifier and a message. XmlSerializer writes all four properties as attributes of a single
' element, so the type has no child elements. Each setter stores its value before calling
' RaisePropertyChanged, so a listener that reads the property inside its handler already sees the
' new value. The enum and the integer code sit in separate fields, and nothing here keeps them in
' agreement.
Namespace SFaturaGartevia

    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class DocumentResponseStatusInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private statusField As DocumentResponseEntityStatus

        Private statusCodeField As Integer

        Private invoiceIdField As String

        Private messageField As String

        ''' <summary>
        ''' Raised from each setter on every assignment, including one that repeats the current
        ''' value, because no setter compares the old and new values.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' As an attribute, the enum is written by its member name. An integer cast to this enum
        ''' that matches no named member makes serialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property Status() As DocumentResponseEntityStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property StatusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property InvoiceId() As String
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
                Me.RaisePropertyChanged("InvoiceId")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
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
        ''' The name passed in must match a property name exactly. A mismatch is not detected, and
        ''' listeners would refresh the wrong property or none.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
