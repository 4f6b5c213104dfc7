' Carries one invoice payload as raw bytes plus three string identifiers, and
' PagedResponseOfInvoiceData returns pages of these objects. On serialization, Data becomes a
' base64 text child element, while LocalDocumentId, ExtraInformation and InvoiceId become
' attributes of the same element. Each setter stores its value and then raises PropertyChanged
' with the property name.
Imports System.Xml.Serialization

Namespace SFaturaGartevia

    ''' <summary>
    ''' Invoice data
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class InvoiceData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stores the caller's array reference without copying it, and the getter hands back the
        ''' same array. Changing its bytes therefore alters this object without raising
        ''' PropertyChanged.
        ''' </summary>
        Private dataField() As Byte

        Private localDocumentIdField As String

        Private extraInformationField As String

        Private invoiceIdField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Zip file
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", Order:=0)>
        Public Property Data() As Byte()
            Get
                Return Me.dataField
            End Get
            Set
                ' Base64 makes the text about a third larger than the bytes: the three bytes 1, 2
                ' and 3 serialize as AQID.
                Me.dataField = value
                Me.RaisePropertyChanged("Data")
            End Set
        End Property

        ''' <summary>
        ''' Special identity which pointed to invoice objects
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property LocalDocumentId() As String
            Get
                Return Me.localDocumentIdField
            End Get
            Set
                Me.localDocumentIdField = value
                Me.RaisePropertyChanged("LocalDocumentId")
            End Set
        End Property

        ''' <summary>
        ''' Zip file type (xml/pdf ...)
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property ExtraInformation() As String
            Get
                Return Me.extraInformationField
            End Get
            Set
                ' Accepts any string with no check against a list of file types. A Nothing value
                ' is left out of the XML as an attribute and reads back as Nothing.
                Me.extraInformationField = value
                Me.RaisePropertyChanged("ExtraInformation")
            End Set
        End Property

        ''' <summary>
        ''' Invoice Id
        ''' </summary>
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

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
