' Adds an inbox-only IsNew flag to the shared invoice row in InvoiceListItemBase. When serialized,
' its element follows all the inherited elements.
Namespace SFaturaGartevia
    ''' <summary>
    ''' Collector invoice list information 
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class InboxInvoiceListItem
        Inherits InvoiceListItemBase

        Private isNewField As Boolean

        ''' <summary>
        ''' Is new invoice
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property IsNew() As Boolean
            Get
                Return Me.isNewField
            End Get
            Set
                Me.isNewField = value
                ' Notifies through the base class's protected method, because a derived class
                ' cannot raise the PropertyChanged event that the base class declares.
                Me.RaisePropertyChanged("IsNew")
            End Set
        End Property

    End Class


End Namespace
