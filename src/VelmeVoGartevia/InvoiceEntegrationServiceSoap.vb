' A WCF client contract for a SOAP service, plus two enums whose Turkish member names the
' XmlSerializer writes as they stand. ConfigurationName links the interface to the endpoint entry
' of that name in configuration. Each operation has a synchronous form and a Task-returning Async
' form that share one Action, so both send the same SOAP message. The synchronous forms also have
' XmlSerializerFormat with SupportFaults, which selects the XmlSerializer, and ServiceKnownType,
' which lets a LoadPrepaidParam instance stand where its declared type is expected. Most calls
' take a ServiceRequestOf… wrapper; ControlEntityVknAndEmail takes plain strings, and
' InsertEInvoiceEntityAll takes a Token.
Imports System.Xml.Serialization

Namespace VelmeVoGartevia
    
    ''' <summary>
    ''' The serialized text is the member name itself, Yurtiçi = 0 or Yurtdışı = 1, including its
    ''' non-ASCII letters. Changing the spelling of a member changes the XML it produces and the
    ''' values it will accept. EntityType works the same way, from Müşteri = 0 to Personel = 15. Its
    ''' underscores appear as written in the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum Domestic_Foreign
        
        '''<remarks/>
        Yurtiçi
        
        '''<remarks/>
        Yurtdışı
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/"),  _
     System.SerializableAttribute()>  _
    Public Enum EntityType
        
        '''<remarks/>
        Müşteri
        
        '''<remarks/>
        Tedarikçi
        
        '''<remarks/>
        Müşteri_Tedarikçi
        
        '''<remarks/>
        Tedarikçi_Fason
        
        '''<remarks/>
        Müşteri_Tedarikçi_Fason
        
        '''<remarks/>
        Bayi
        
        '''<remarks/>
        Servis
        
        '''<remarks/>
        Potansiyel_Müşteri
        
        '''<remarks/>
        Potansiyel_Tedarikçi
        
        '''<remarks/>
        Çoklu_Para_Birimi_İle_Çalış
        
        '''<remarks/>
        Carip_Grup_Kodu1
        
        '''<remarks/>
        Satış_Temsilcisi
        
        '''<remarks/>
        Satın_Alma_Temsilcisi
        
        '''<remarks/>
        Mail_Gönder_Not
        
        '''<remarks/>
        Şube
        
        '''<remarks/>
        Personel
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="VelmeVoGartevia.InvoiceEntegrationServiceSoap")>  _
    Public Interface InvoiceEntegrationServiceSoap
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SaveInvoice", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function SaveInvoice(ByVal param As ServiceRequestOfListOfInvoiceParam) As ServiceResultOfBoolean
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/SaveInvoice", ReplyAction:="*")>  _
        Function SaveInvoiceAsync(ByVal param As ServiceRequestOfListOfInvoiceParam) As System.Threading.Tasks.Task(Of ServiceResultOfBoolean)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CreateEntity", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function CreateEntity(ByVal param As ServiceRequestOfEntityParam) As EntityResult
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/CreateEntity", ReplyAction:="*")>  _
        Function CreateEntityAsync(ByVal param As ServiceRequestOfEntityParam) As System.Threading.Tasks.Task(Of EntityResult)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCountryList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetCountryList() As BaseReturnCls()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCountryList", ReplyAction:="*")>  _
        Function GetCountryListAsync() As System.Threading.Tasks.Task(Of BaseReturnCls())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCityList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetCityList(ByVal CountryId As Integer) As BaseReturnCls()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetCityList", ReplyAction:="*")>  _
        Function GetCityListAsync(ByVal CountryId As Integer) As System.Threading.Tasks.Task(Of BaseReturnCls())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTownList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetTownList(ByVal CityId As Integer) As BaseReturnCls()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTownList", ReplyAction:="*")>  _
        Function GetTownListAsync(ByVal CityId As Integer) As System.Threading.Tasks.Task(Of BaseReturnCls())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTaxOfficeList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetTaxOfficeList() As BaseReturnCls()
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetTaxOfficeList", ReplyAction:="*")>  _
        Function GetTaxOfficeListAsync() As System.Threading.Tasks.Task(Of BaseReturnCls())
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InsertEInvoiceEntityAll", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function InsertEInvoiceEntityAll(ByVal token As Token) As String
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/InsertEInvoiceEntityAll", ReplyAction:="*")>  _
        Function InsertEInvoiceEntityAllAsync(ByVal token As Token) As System.Threading.Tasks.Task(Of String)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntity", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function ControlEntity(ByVal param As ServiceRequestOfString) As ServiceResultOfDecimal
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntity", ReplyAction:="*")>  _
        Function ControlEntityAsync(ByVal param As ServiceRequestOfString) As System.Threading.Tasks.Task(Of ServiceResultOfDecimal)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityExtre", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetEntityExtre(ByVal param As ServiceRequestOfExtreParam) As ServiceResultOfDataTable
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityExtre", ReplyAction:="*")>  _
        Function GetEntityExtreAsync(ByVal param As ServiceRequestOfExtreParam) As System.Threading.Tasks.Task(Of ServiceResultOfDataTable)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntitys", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function ControlEntitys(ByVal param As ServiceRequestOfArrayOfString) As ServiceResultOfDataTable
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntitys", ReplyAction:="*")>  _
        Function ControlEntitysAsync(ByVal param As ServiceRequestOfArrayOfString) As System.Threading.Tasks.Task(Of ServiceResultOfDataTable)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidInf", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetPrepaidInf(ByVal param As ServiceRequestOfArrayOfString) As ServiceResultOfDataTable
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidInf", ReplyAction:="*")>  _
        Function GetPrepaidInfAsync(ByVal param As ServiceRequestOfArrayOfString) As System.Threading.Tasks.Task(Of ServiceResultOfDataTable)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntityFromStoredProc", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function ControlEntityFromStoredProc(ByVal param As ServiceRequestOfString) As ServiceResultOfDecimal
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntityFromStoredProc", ReplyAction:="*")>  _
        Function ControlEntityFromStoredProcAsync(ByVal param As ServiceRequestOfString) As System.Threading.Tasks.Task(Of ServiceResultOfDecimal)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidPriceList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetPrepaidPriceList(ByVal param As ServiceRequestOfInt32) As ServiceResultOfListOfPrepaidPriceList
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidPriceList", ReplyAction:="*")>  _
        Function GetPrepaidPriceListAsync(ByVal param As ServiceRequestOfInt32) As System.Threading.Tasks.Task(Of ServiceResultOfListOfPrepaidPriceList)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetIdentifyTaxNoList", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetIdentifyTaxNoList(ByVal param As ServiceRequestOfInt32) As ServiceResultOfListOfString
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetIdentifyTaxNoList", ReplyAction:="*")>  _
        Function GetIdentifyTaxNoListAsync(ByVal param As ServiceRequestOfInt32) As System.Threading.Tasks.Task(Of ServiceResultOfListOfString)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/LoadPrepaid", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function LoadPrepaid(ByVal param As ServiceRequestOfLoadPrepaidParamForCrs) As ServiceResultOfBoolean
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/LoadPrepaid", ReplyAction:="*")>  _
        Function LoadPrepaidAsync(ByVal param As ServiceRequestOfLoadPrepaidParamForCrs) As System.Threading.Tasks.Task(Of ServiceResultOfBoolean)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityBalance", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetEntityBalance(ByVal param As ServiceRequestOfString) As String
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityBalance", ReplyAction:="*")>  _
        Function GetEntityBalanceAsync(ByVal param As ServiceRequestOfString) As System.Threading.Tasks.Task(Of String)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntityVknAndEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function ControlEntityVknAndEmail(ByVal Username As String, ByVal Password As String, ByVal VKN As String, ByVal Email As String) As Boolean
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ControlEntityVknAndEmail", ReplyAction:="*")>  _
        Function ControlEntityVknAndEmailAsync(ByVal Username As String, ByVal Password As String, ByVal VKN As String, ByVal Email As String) As System.Threading.Tasks.Task(Of Boolean)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityBalanceForEnYazilim", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetEntityBalanceForEnYazilim(ByVal param As ServiceRequestOfString) As ServiceResultOfDataTable
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetEntityBalanceForEnYazilim", ReplyAction:="*")>  _
        Function GetEntityBalanceForEnYazilimAsync(ByVal param As ServiceRequestOfString) As System.Threading.Tasks.Task(Of ServiceResultOfDataTable)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotal", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetPrepaidDetailTotal(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As ServiceResultOfListOfResultForPrepaidDetailTotal
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotal", ReplyAction:="*")>  _
        Function GetPrepaidDetailTotalAsync(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of ServiceResultOfListOfResultForPrepaidDetailTotal)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotalDaily", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetPrepaidDetailTotalDaily(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As ServiceResultOfListOfResultForPrepaidDetailTotal
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotalDaily", ReplyAction:="*")>  _
        Function GetPrepaidDetailTotalDailyAsync(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of ServiceResultOfListOfResultForPrepaidDetailTotal)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetSconSummary", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetSconSummary(ByVal param As ServiceRequestOfRequestForSummaryInfo) As ServiceResultOfResultForSummary
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetSconSummary", ReplyAction:="*")>  _
        Function GetSconSummaryAsync(ByVal param As ServiceRequestOfRequestForSummaryInfo) As System.Threading.Tasks.Task(Of ServiceResultOfResultForSummary)
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotalForPool", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.ServiceKnownTypeAttribute(GetType(LoadPrepaidParam))>  _
        Function GetPrepaidDetailTotalForPool(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As ServiceResultOfListOfResultForPrepaidDetailTotal
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/GetPrepaidDetailTotalForPool", ReplyAction:="*")>  _
        Function GetPrepaidDetailTotalForPoolAsync(ByVal param As ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of ServiceResultOfListOfResultForPrepaidDetailTotal)
    End Interface
    
End Namespace
