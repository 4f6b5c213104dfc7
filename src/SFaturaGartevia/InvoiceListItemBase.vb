' Describes one invoice row in a listing: identifiers, the target party, invoice and envelope
' status, dates, amounts, per-rate VAT totals and taxable bases, an archive flag and a tip type.
' XmlSerializer writes every property as a child element in the sequence set by Order 0 to 33. The
' two XmlInclude attributes let a reference typed as this base carry an InboxInvoiceListItem or
' OutboxInvoiceListItem, which is then marked with xsi:type. Each setter stores its field and then
' calls the protected RaisePropertyChanged, which subclasses also use, and no property validates,
' converts or derives its value from another.
Imports System.Xml.Serialization

Namespace SFaturaGartevia
    ''' <summary>
    ''' Base invoice list information
    ''' </summary>
    <Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute()>  _
    <System.ComponentModel.DesignerCategoryAttribute("code")>  _
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(OutboxInvoiceListItem))>  _
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(InboxInvoiceListItem))>  _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class InvoiceListItemBase
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' XmlSerializer requires an Order on every element member once any member has one. A new
        ''' property here therefore needs its own Order, normally the next free number after 33, and
        ''' that number sets its position among the child elements.
        ''' </summary>
        Private invoiceIdField As String

        Private documentIdField As String

        ''' <summary>
        ''' Type and TypeCode are held in separate fields, as are the status, envelope status and
        ''' tip type pairs below. Setting one never updates the other, so a caller filling both must
        ''' keep them consistent.
        ''' </summary>
        Private typeField As InvoiceTypes

        Private typeCodeField As Integer

        ''' <summary>
        ''' A string keeps the identifier exactly as received: 00123 stays 00123, where an Integer
        ''' would turn it into 123.
        ''' </summary>
        Private targetTcknVknField As String

        Private targetTitleField As String

        Private envelopeIdentifierField As String

        Private statusField As InvoiceStatus

        Private statusCodeField As Integer

        Private envelopeStatusField As EnvelopeStatus

        Private envelopeStatusCodeField As Integer

        Private messageField As String

        ''' <summary>
        ''' Nothing here sets or checks the Kind of this Date, so the UTC in the name is not
        ''' enforced.
        ''' </summary>
        Private createDateUtcField As Date

        ''' <summary>
        ''' Nullable, so that an unset send or receive time stays distinct from the Date default
        ''' value.
        ''' </summary>
        Private executionDateField As System.Nullable(Of Date)

        ''' <summary>
        ''' Decimal keeps money exact: 0.1 plus 0.2 gives 0.3, where Double would give a value just
        ''' above it.
        ''' </summary>
        Private payableAmountField As Decimal

        Private taxTotalField As Decimal

        Private taxExclusiveAmountField As Decimal

        Private documentCurrencyCodeField As String

        Private exchangeRateField As Decimal

        ''' <summary>
        ''' The per-rate tax totals and their matching taxable bases are independent values. Nothing
        ''' here sums them or compares them with TaxTotal or TaxExclusiveAmount.
        ''' </summary>
        Private vat1Field As Decimal

        Private vat8Field As Decimal

        Private vat10Field As Decimal

        Private vat18Field As Decimal

        Private vat20Field As Decimal

        ''' <summary>
        ''' The zero bucket has only a taxable base; there is no Vat0 total field.
        ''' </summary>
        Private vat0TaxableAmountField As Decimal

        Private vat1TaxableAmountField As Decimal

        Private vat8TaxableAmountField As Decimal

        Private vat10TaxableAmountField As Decimal

        Private vat18TaxableAmountField As Decimal

        Private vat20TaxableAmountField As Decimal

        Private orderDocumentIdField As String

        ''' <summary>
        ''' A row whose XML has no IsArchived element reads back with the Boolean default, False.
        ''' </summary>
        Private isArchivedField As Boolean

        Private invoiceTipTypeField As InvoiceTipType

        Private invoiceTipTypeCodeField As Integer
        
        ''' <summary>
        ''' Raised after the field changes, once per assignment, including assignments that repeat
        ''' the current value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Invoice identifier
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property InvoiceId() As String
            Get
                ' First element, at Order 0. The text is stored unchanged, with no trimming or
                ' validation.
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
                Me.RaisePropertyChanged("InvoiceId")
            End Set
        End Property

        ''' <summary>
        ''' Invoice document identifier
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DocumentId() As String
            Get
                ' Held apart from InvoiceId; no code here relates the two identifiers.
                Return Me.documentIdField
            End Get
            Set
                Me.documentIdField = value
                Me.RaisePropertyChanged("DocumentId")
            End Set
        End Property

        ''' <summary>
        ''' Invoice type
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property [Type]() As InvoiceTypes
            Get
                ' Type is bracketed because it is a Visual Basic keyword. The element name and the
                ' notified name are both the plain word Type.
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' Invoice type code
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TypeCode() As Integer
            Get
                ' Written as plain integer text, so unlike Type, any number serializes.
                Return Me.typeCodeField
            End Get
            Set
                Me.typeCodeField = value
                Me.RaisePropertyChanged("TypeCode")
            End Set
        End Property

        ''' <summary>
        ''' Invoice target Tckn or Vkn
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TargetTcknVkn() As String
            Get
                ' No format or length check is made on the identifier; any string, including
                ' Nothing, is stored.
                Return Me.targetTcknVknField
            End Get
            Set
                Me.targetTcknVknField = value
                Me.RaisePropertyChanged("TargetTcknVkn")
            End Set
        End Property

        ''' <summary>
        ''' Invoice target title
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property TargetTitle() As String
            Get
                ' A Nothing value is omitted from the output and reads back as Nothing, as with
                ' the other string properties.
                Return Me.targetTitleField
            End Get
            Set
                Me.targetTitleField = value
                Me.RaisePropertyChanged("TargetTitle")
            End Set
        End Property

        ''' <summary>
        ''' Envelope identifier
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property EnvelopeIdentifier() As String
            Get
                Return Me.envelopeIdentifierField
            End Get
            Set
                Me.envelopeIdentifierField = value
                Me.RaisePropertyChanged("EnvelopeIdentifier")
            End Set
        End Property

        ''' <summary>
        ''' Invoice status
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Status() As InvoiceStatus
            Get
                ' As an element, the enum is written by its member name. An integer cast to
                ' InvoiceStatus that matches no named member makes serialization fail, while
                ' StatusCode can carry any number.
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
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property StatusCode() As Integer
            Get
                ' Written as its number, so 40 becomes the element text 40. It is never compared
                ' with Status.
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
                Me.RaisePropertyChanged("StatusCode")
            End Set
        End Property

        ''' <summary>
        ''' Envelope status
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property EnvelopeStatus() As EnvelopeStatus
            Get
                ' Envelope state is tracked apart from invoice state, so a row can report one
                ' invoice status while its envelope reports another.
                Return Me.envelopeStatusField
            End Get
            Set
                Me.envelopeStatusField = value
                Me.RaisePropertyChanged("EnvelopeStatus")
            End Set
        End Property

        ''' <summary>
        ''' Envelope status code
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property EnvelopeStatusCode() As Integer
            Get
                ' An unset value is 0 and is still written, because Integer properties are always
                ' emitted.
                Return Me.envelopeStatusCodeField
            End Get
            Set
                Me.envelopeStatusCodeField = value
                Me.RaisePropertyChanged("EnvelopeStatusCode")
            End Set
        End Property

        ''' <summary>
        ''' Invoice message
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property Message() As String
            Get
                ' A Nothing message is left out of the output instead of being written as an empty
                ' element, and it reads back as Nothing.
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        ''' <summary>
        ''' Date UTC
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property CreateDateUtc() As Date
            Get
                ' As a non-nullable Date, it is always written; an unset value goes out as the
                ' Date minimum value.
                Return Me.createDateUtcField
            End Get
            Set
                Me.createDateUtcField = value
                Me.RaisePropertyChanged("CreateDateUtc")
            End Set
        End Property

        ''' <summary>
        ''' Send/receive time (Only collector inbox invoice/outbox invoice)
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=13)>  _
        Public Property ExecutionDate() As System.Nullable(Of Date)
            Get
                ' IsNullable makes Nothing go out as an element marked xsi:nil instead of being
                ' omitted, and such an element reads back as Nothing.
                Return Me.executionDateField
            End Get
            Set
                Me.executionDateField = value
                Me.RaisePropertyChanged("ExecutionDate")
            End Set
        End Property

        ''' <summary>
        ''' Total        
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
        Public Property PayableAmount() As Decimal
            Get
                ' Stored as set, never computed. A row with TaxExclusiveAmount 100 and TaxTotal 18
                ' shows PayableAmount 118 only if the sender put 118 there.
                Return Me.payableAmountField
            End Get
            Set
                Me.payableAmountField = value
                Me.RaisePropertyChanged("PayableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Total tax amount
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
        Public Property TaxTotal() As Decimal
            Get
                ' Defaults to 0 when absent from the XML, which reads the same as a real zero tax
                ' total.
                Return Me.taxTotalField
            End Get
            Set
                Me.taxTotalField = value
                Me.RaisePropertyChanged("TaxTotal")
            End Set
        End Property

        ''' <summary>
        ''' Total tax exclusive amount
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
        Public Property TaxExclusiveAmount() As Decimal
            Get
                Return Me.taxExclusiveAmountField
            End Get
            Set
                Me.taxExclusiveAmountField = value
                Me.RaisePropertyChanged("TaxExclusiveAmount")
            End Set
        End Property

        ''' <summary>
        ''' Currency code
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
        Public Property DocumentCurrencyCode() As String
            Get
                ' Free text; it is not checked against any list of currency codes.
                Return Me.documentCurrencyCodeField
            End Get
            Set
                Me.documentCurrencyCodeField = value
                Me.RaisePropertyChanged("DocumentCurrencyCode")
            End Set
        End Property

        ''' <summary>
        ''' Exchange rate
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
        Public Property ExchangeRate() As Decimal
            Get
                ' A row without this element reads back with rate 0, so multiplying an amount such
                ' as 50 by it yields 0 rather than 50.
                Return Me.exchangeRateField
            End Get
            Set
                Me.exchangeRateField = value
                Me.RaisePropertyChanged("ExchangeRate")
            End Set
        End Property

        ''' <summary>
        ''' Total Vat1
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
        Public Property Vat1() As Decimal
            Get
                Return Me.vat1Field
            End Get
            Set
                Me.vat1Field = value
                ' Each setter names its property in a literal string. Renaming a property without
                ' editing that string makes listeners refresh the old name.
                Me.RaisePropertyChanged("Vat1")
            End Set
        End Property

        ''' <summary>
        ''' Total Vat8
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
        Public Property Vat8() As Decimal
            Get
                Return Me.vat8Field
            End Get
            Set
                Me.vat8Field = value
                Me.RaisePropertyChanged("Vat8")
            End Set
        End Property

        ''' <summary>
        ''' Total Vat10
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
        Public Property Vat10() As Decimal
            Get
                Return Me.vat10Field
            End Get
            Set
                Me.vat10Field = value
                Me.RaisePropertyChanged("Vat10")
            End Set
        End Property

        ''' <summary>
        ''' Total Vat18
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
        Public Property Vat18() As Decimal
            Get
                Return Me.vat18Field
            End Get
            Set
                Me.vat18Field = value
                Me.RaisePropertyChanged("Vat18")
            End Set
        End Property

        ''' <summary>
        ''' Total Vat20
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=23)>  _
        Public Property Vat20() As Decimal
            Get
                Return Me.vat20Field
            End Get
            Set
                Me.vat20Field = value
                Me.RaisePropertyChanged("Vat20")
            End Set
        End Property

        ''' <summary>
        ''' Vat0 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=24)>  _
        Public Property Vat0TaxableAmount() As Decimal
            Get
                Return Me.vat0TaxableAmountField
            End Get
            Set
                Me.vat0TaxableAmountField = value
                Me.RaisePropertyChanged("Vat0TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Vat1 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=25)>  _
        Public Property Vat1TaxableAmount() As Decimal
            Get
                Return Me.vat1TaxableAmountField
            End Get
            Set
                Me.vat1TaxableAmountField = value
                Me.RaisePropertyChanged("Vat1TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Vat8 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=26)>  _
        Public Property Vat8TaxableAmount() As Decimal
            Get
                Return Me.vat8TaxableAmountField
            End Get
            Set
                Me.vat8TaxableAmountField = value
                Me.RaisePropertyChanged("Vat8TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Vat10 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=27)>  _
        Public Property Vat10TaxableAmount() As Decimal
            Get
                Return Me.vat10TaxableAmountField
            End Get
            Set
                Me.vat10TaxableAmountField = value
                Me.RaisePropertyChanged("Vat10TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Vat18 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=28)>  _
        Public Property Vat18TaxableAmount() As Decimal
            Get
                Return Me.vat18TaxableAmountField
            End Get
            Set
                Me.vat18TaxableAmountField = value
                Me.RaisePropertyChanged("Vat18TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Vat20 Taxable Total
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=29)>  _
        Public Property Vat20TaxableAmount() As Decimal
            Get
                Return Me.vat20TaxableAmountField
            End Get
            Set
                Me.vat20TaxableAmountField = value
                Me.RaisePropertyChanged("Vat20TaxableAmount")
            End Set
        End Property

        ''' <summary>
        ''' Order document identifier
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=30)>  _
        Public Property OrderDocumentId() As String
            Get
                ' Optional link to an order document; a Nothing value is omitted from the output.
                Return Me.orderDocumentIdField
            End Get
            Set
                Me.orderDocumentIdField = value
                Me.RaisePropertyChanged("OrderDocumentId")
            End Set
        End Property

        ''' <summary>
        ''' If the invoice has been archived or not
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=31)>  _
        Public Property IsArchived() As Boolean
            Get
                Return Me.isArchivedField
            End Get
            Set
                Me.isArchivedField = value
                Me.RaisePropertyChanged("IsArchived")
            End Set
        End Property

        ''' <summary>
        ''' Invoice tipe (Only collector inbox invoice/outbox invoice)
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=32)>  _
        Public Property InvoiceTipType() As InvoiceTipType
            Get
                ' Written by its enum member name like Status, so the same rule on undefined
                ' values applies.
                Return Me.invoiceTipTypeField
            End Get
            Set
                Me.invoiceTipTypeField = value
                Me.RaisePropertyChanged("InvoiceTipType")
            End Set
        End Property

        ''' <summary>
        ''' Invoice tipe code
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=33)>  _
        Public Property InvoiceTipTypeCode() As Integer
            Get
                ' Order 33 is the last in the sequence, so this is the final element written for a
                ' base row, and InboxInvoiceListItem adds its own element after it.
                Return Me.invoiceTipTypeCodeField
            End Get
            Set
                Me.invoiceTipTypeCodeField = value
                Me.RaisePropertyChanged("InvoiceTipTypeCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Protected so that InboxInvoiceListItem and other subclasses can notify for their own
        ''' properties, because the event can only be raised in the class that declares it. With no
        ''' subscribers, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Builds a new event-args object for each notification, carrying only the property
            ' name and not the old or new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
