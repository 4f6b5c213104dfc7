' Returns one page of InvoiceData payloads with the same paging figures and XML layout as the
' inbox list page: repeated Items elements, plus PageIndex, PageSize, TotalCount and TotalPages as
' attributes. Setters store the value and then notify, and nothing here derives one figure from
' another.
Namespace SFaturaGartevia
    ''' <summary>
    ''' Invoice data with paging
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class PagedResponseOfInvoiceData
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each element holds its own byte array, so a page's serialized size grows with the base64
        ''' text of every payload it carries.
        ''' </summary>
        Private itemsField() As InvoiceData

        Private pageIndexField As Integer

        Private pageSizeField As Integer

        Private totalCountField As Integer

        Private totalPagesField As Integer

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' An empty array or a Nothing array writes no Items elements at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Items", Order:=0)>
        Public Property Items() As InvoiceData()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
                Me.RaisePropertyChanged("Items")
            End Set
        End Property

        ''' <summary>
        ''' Written as an attribute holding its number, independent of how many items the array
        ''' actually holds.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property PageIndex() As Integer
            Get
                Return Me.pageIndexField
            End Get
            Set
                Me.pageIndexField = value
                Me.RaisePropertyChanged("PageIndex")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                ' No check rejects a size of 0 or a negative size; the value is stored as
                ' received.
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property TotalCount() As Integer
            Get
                Return Me.totalCountField
            End Get
            Set
                Me.totalCountField = value
                Me.RaisePropertyChanged("TotalCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>
        Public Property TotalPages() As Integer
            Get
                Return Me.totalPagesField
            End Get
            Set
                Me.totalPagesField = value
                Me.RaisePropertyChanged("TotalPages")
            End Set
        End Property

        ''' <summary>
        ''' Shared by all five setters; the string identifies which property changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
