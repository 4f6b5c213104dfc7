' Enumerations that fix the XML text the serializer reads and writes for message fields in these
' despatch types. The XmlSerializer writes an enum member's name, or its XmlEnum override, rather
' than its number, so renaming a member changes the wire format. Members without explicit values
' are numbered from zero in declaration order; for example, ReceiptAdviceStatus runs from Draft =
' 0 to Error = 5. ProductType is the one flags enum, and its powers of two let values combine:
' eInvoice Or eDespatch gives 5, which the serializer writes as the two names separated by a
' space.
Imports System.Xml.Serialization

Namespace SIrsaliyeGartevia
    
    ''' <summary>
    ''' Values that record which XML digital signature element an item in an Items array was read
    ''' from or should be written as, in declaration order from Item = 0 to X509SubjectName = 5.
    ''' Item maps to "##any:", which stands for an element of any name, so content outside the
    ''' listed names can still be kept. IncludeInSchema false keeps this type out of any exported
    ''' schema. ItemsChoiceType1 and ItemsChoiceType2 follow the same pattern for their own element
    ''' sets.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.w3.org/2000/09/xmldsig#", IncludeInSchema:=false)>  _
    Public Enum ItemsChoiceType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("##any:")>  _
        Item
        
        '''<remarks/>
        X509CRL
        
        '''<remarks/>
        X509Certificate
        
        '''<remarks/>
        X509IssuerSerial
        
        '''<remarks/>
        X509SKI
        
        '''<remarks/>
        X509SubjectName
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.w3.org/2000/09/xmldsig#", IncludeInSchema:=false)>  _
    Public Enum ItemsChoiceType1
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("##any:")>  _
        Item
        
        '''<remarks/>
        PGPKeyID
        
        '''<remarks/>
        PGPKeyPacket
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.w3.org/2000/09/xmldsig#", IncludeInSchema:=false)>  _
    Public Enum ItemsChoiceType2
        
        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("##any:")>  _
        Item
        
        '''<remarks/>
        KeyName
        
        '''<remarks/>
        KeyValue
        
        '''<remarks/>
        MgmtData
        
        '''<remarks/>
        PGPData
        
        '''<remarks/>
        RetrievalMethod
        
        '''<remarks/>
        SPKIData
        
        '''<remarks/>
        X509Data
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute()>  _
    Public Enum ProductType
        
        '''<remarks/>
        eInvoice = 1
        
        '''<remarks/>
        eArchive = 2
        
        '''<remarks/>
        eDespatch = 4
        
        '''<remarks/>
        eMM = 8
        
        '''<remarks/>
        eSMM = 16
        
        '''<remarks/>
        gibArchiveInvoice = 32
        
        '''<remarks/>
        eLedger = 64
        
        '''<remarks/>
        eForeignExchange = 128
        
        '''<remarks/>
        eGuestCheck = 256
        
        '''<remarks/>
        eInsuranceCommission = 512
        
        '''<remarks/>
        PreAccounting = 1024
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum QuerySortMode
        
        '''<remarks/>
        [Default]
        
        '''<remarks/>
        Ascending
        
        '''<remarks/>
        Descending
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum ReceiptAdviceStatus
        
        '''<remarks/>
        Draft
        
        '''<remarks/>
        Queued
        
        '''<remarks/>
        Processing
        
        '''<remarks/>
        SentToGib
        
        '''<remarks/>
        Success
        
        '''<remarks/>
        [Error]
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum SystemDocumentType
        
        '''<remarks/>
        OutboxInvoice
        
        '''<remarks/>
        Voucher
        
        '''<remarks/>
        ProducerReceipt
        
        '''<remarks/>
        InboxInvoice
        
        '''<remarks/>
        OutboxDespatch
        
        '''<remarks/>
        InboxDespatch
        
        '''<remarks/>
        GuestCheck
        
        '''<remarks/>
        ForeignExchange
        
        '''<remarks/>
        GibArchive
        
        '''<remarks/>
        Ticket
        
        '''<remarks/>
        PassengerList
    End Enum
End Namespace
