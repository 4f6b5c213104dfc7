' Defines the request envelope and credential block that an invoice-related service call
' serializes to XML. The request object nests a Token and an array of InvoiceParam values beside
' its paging numbers and attachment text. Each property setter stores into its private field and
' then raises PropertyChanged, so listeners see every assignment. The Order values on the members
' fix the sequence in which elements are written and expected when read.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


Namespace VelmeVoGartevia
    
    ''' <summary>
    ''' Every serialized member of this class carries an Order. Once one member uses Order,
    ''' XmlSerializer requires it on all of them and throws InvalidOperationException otherwise. A
    ''' new property here therefore needs an Order too, and the next free number is 5.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ServiceRequestOfListOfInvoiceParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private tokenField As Token
        
        Private valueField() As InvoiceParam
        
        Private pageIndexField As Integer
        
        Private pageSizeField As Integer
        
        Private attachmentField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Token() As Token
            Get
                Return Me.tokenField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler reading Token
                ' already sees the new value. The event fires even when the same reference is
                ' assigned again.
                Me.tokenField = value
                Me.RaisePropertyChanged("Token")
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a wrapper element with one child per InvoiceParam. A Nothing array produces
        ''' no wrapper element, while an empty array produces an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
        Public Property Value() As InvoiceParam()
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Because PageIndex and PageSize are Integers, they are always written, as 0 when never
        ''' set. Nothing here checks their range.
        ''' </summary>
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
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so no null check is needed. Being
        ''' Protected, it lets a derived class raise notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Serialized as the first child of the request. BranchId and CoId are Integers and are always
    ''' written, with 0 when unset, while String members left as Nothing are omitted from the XML.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Token
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private userNameField As String
        
        Private passwordField As String
        
        Private branchCodeField As String
        
        Private branchIdField As Integer
        
        Private coIdField As Integer
        
        Private branchDescField As String
        
        Private deviceIdField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
                Me.RaisePropertyChanged("UserName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
                Me.RaisePropertyChanged("Password")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property BranchCode() As String
            Get
                Return Me.branchCodeField
            End Get
            Set
                Me.branchCodeField = value
                Me.RaisePropertyChanged("BranchCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property BranchId() As Integer
            Get
                Return Me.branchIdField
            End Get
            Set
                Me.branchIdField = value
                Me.RaisePropertyChanged("BranchId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CoId() As Integer
            Get
                Return Me.coIdField
            End Get
            Set
                Me.coIdField = value
                Me.RaisePropertyChanged("CoId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BranchDesc() As String
            Get
                Return Me.branchDescField
            End Get
            Set
                Me.branchDescField = value
                Me.RaisePropertyChanged("BranchDesc")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property DeviceId() As String
            Get
                Return Me.deviceIdField
            End Get
            Set
                Me.deviceIdField = value
                Me.RaisePropertyChanged("DeviceId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
