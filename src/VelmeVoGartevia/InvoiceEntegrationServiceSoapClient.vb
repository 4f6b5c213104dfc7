' Defines the XML shape of an invoice header and a typed SOAP client whose methods pass their
' arguments to the service channel and return its reply unchanged. InvoiceParam keeps each header
' value in a private field behind a property. Every setter stores the value and then raises
' PropertyChanged, so bound listeners see each assignment. The client inherits ClientBase, which
' builds the channel from the constructor's configuration name or binding. Every remote operation
' appears twice here: once as a blocking method and once as a Task-returning method, and both
' reach the same operation through Channel.
Option Strict On
Option Explicit On


Namespace VelmeVoGartevia
    
    ''' <summary>
    ''' The XmlType attribute puts this type's elements in the namespace it names, and each
    ''' property's Order value fixes the element sequence from 0 to 13. Renaming a property,
    ''' changing an Order, or inserting a member between two others changes the XML the service
    ''' reads.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InvoiceParam
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The backing fields are private, so the XML serializer writes only the public properties
        ''' that wrap them and never these fields directly.
        ''' </summary>
        Private coCodeField As String
        
        Private branchCodeField As String
        
        Private docTraCodeField As String
        
        ''' <summary>
        ''' A Date can never be Nothing, so an invoice whose date is never assigned still carries
        ''' Date.MinValue, and that value is written into the XML instead of the element being left
        ''' out.
        ''' </summary>
        Private docDateField As Date
        
        Private docNoField As String
        
        Private entityCodeField As String
        
        Private note1Field As String
        
        Private note2Field As String
        
        Private note3Field As String
        
        Private note4Field As String
        
        Private salesPersonCodeField As String
        
        ''' <summary>
        ''' DueDay and SourceMId are Integers, so when they are not set they stay 0 and are still
        ''' written. The XML gives no sign that the value was never assigned.
        ''' </summary>
        Private dueDayField As Integer
        
        ''' <summary>
        ''' Holds the line items as a single array reference, which the details property hands out
        ''' and takes in as it is.
        ''' </summary>
        Private detailsField() As InvoiceDetailParam
        
        Private sourceMIdField As Integer
        
        ''' <summary>
        ''' Each property follows the same pattern: store the value, then raise PropertyChanged with
        ''' the property's name as a string literal. That literal must match the property name
        ''' exactly, or listeners bound to the property will not refresh.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CoCode() As String
            Get
                Return Me.coCodeField
            End Get
            Set
                Me.coCodeField = value
                ' The event fires only after the field is written, so a handler that reads CoCode
                ' already gets the new value. There is no equality check, so assigning the same
                ' value again still raises the event.
                Me.RaisePropertyChanged("CoCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property BranchCode() As String
            Get
                Return Me.branchCodeField
            End Get
            Set
                Me.branchCodeField = value
                Me.RaisePropertyChanged("BranchCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DocTraCode() As String
            Get
                Return Me.docTraCodeField
            End Get
            Set
                Me.docTraCodeField = value
                Me.RaisePropertyChanged("DocTraCode")
            End Set
        End Property
        
        ''' <summary>
        ''' DocDate sits at Order 3, between DocTraCode and DocNo, so its element is written in that
        ''' position whatever order the caller sets the properties in.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property DocDate() As Date
            Get
                Return Me.docDateField
            End Get
            Set
                Me.docDateField = value
                Me.RaisePropertyChanged("DocDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property DocNo() As String
            Get
                Return Me.docNoField
            End Get
            Set
                Me.docNoField = value
                Me.RaisePropertyChanged("DocNo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property EntityCode() As String
            Get
                Return Me.entityCodeField
            End Get
            Set
                Me.entityCodeField = value
                Me.RaisePropertyChanged("EntityCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Note1 to Note4 are four separate elements at Orders 6 to 9, not a repeated element, so
        ''' their XML names and positions are fixed by these four properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property Note1() As String
            Get
                Return Me.note1Field
            End Get
            Set
                Me.note1Field = value
                Me.RaisePropertyChanged("Note1")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Note2() As String
            Get
                Return Me.note2Field
            End Get
            Set
                Me.note2Field = value
                Me.RaisePropertyChanged("Note2")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property Note3() As String
            Get
                Return Me.note3Field
            End Get
            Set
                Me.note3Field = value
                Me.RaisePropertyChanged("Note3")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property Note4() As String
            Get
                Return Me.note4Field
            End Get
            Set
                Me.note4Field = value
                Me.RaisePropertyChanged("Note4")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property SalesPersonCode() As String
            Get
                Return Me.salesPersonCodeField
            End Get
            Set
                Me.salesPersonCodeField = value
                Me.RaisePropertyChanged("SalesPersonCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property DueDay() As Integer
            Get
                Return Me.dueDayField
            End Get
            Set
                Me.dueDayField = value
                Me.RaisePropertyChanged("DueDay")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray at Order 12 writes a wrapper element named after the property, here the
        ''' lowercase details, with one child per InvoiceDetailParam. The lowercase name is
        ''' therefore part of the XML, and renaming the property without setting ElementName changes
        ''' the wire format.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=12)>  _
        Public Property details() As InvoiceDetailParam()
            Get
                Return Me.detailsField
            End Get
            Set
                ' Only replacing the whole array raises PropertyChanged. Changing an element
                ' inside the array that the getter returned alters this object without raising any
                ' event.
                Me.detailsField = value
                Me.RaisePropertyChanged("details")
            End Set
        End Property
        
        ''' <summary>
        ''' SourceMId follows the array at Order 13, so it is written after the details wrapper
        ''' closes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property SourceMId() As Integer
            Get
                Return Me.sourceMIdField
            End Get
            Set
                Me.sourceMIdField = value
                Me.RaisePropertyChanged("SourceMId")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach through INotifyPropertyChanged. When none are attached, RaiseEvent does
        ''' nothing, so the setters behave the same with or without listeners.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that a derived class can raise the event for its own members. It passes Me
        ''' as the sender and does not check that the name belongs to a real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed proxy for the service contract. ClientBase creates the channel, and each method here
    ''' is a one-line forward to Channel, so any argument check, error or timeout comes from the
    ''' channel and the remote side, not from this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class InvoiceEntegrationServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap)
        Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap
        
        ''' <summary>
        ''' Uses the single endpoint for this contract in the application configuration. ClientBase
        ''' throws if it finds none or if more than one matches.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint by its name in configuration, which lets several endpoints exist for
        ''' the same contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration entry but replaces its
        ''' address with remoteAddress, which is given here as a string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration at all, because both the binding and the address are supplied in
        ''' code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocks until the reply arrives. The invoices travel inside the request wrapper, and the
        ''' Boolean outcome comes back inside a result object rather than as a bare value.
        ''' </summary>
        Public Function SaveInvoice(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfListOfInvoiceParam) As BelreZo.VelmeVoGartevia.ServiceResultOfBoolean Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.SaveInvoice
            Return MyBase.Channel.SaveInvoice(param)
        End Function
        
        ''' <summary>
        ''' The returned Task stands for the same SaveInvoice operation. A failed call surfaces as
        ''' an exception when the Task is awaited, and after a communication failure ClientBase
        ''' enters the Faulted state, where further calls on this client fail.
        ''' </summary>
        Public Function SaveInvoiceAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfListOfInvoiceParam) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfBoolean) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.SaveInvoiceAsync
            Return MyBase.Channel.SaveInvoiceAsync(param)
        End Function
        
        ''' <summary>
        ''' CreateEntity returns EntityResult, its own result type, rather than one of the generic
        ''' ServiceResult wrappers that most other operations use.
        ''' </summary>
        Public Function CreateEntity(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfEntityParam) As BelreZo.VelmeVoGartevia.EntityResult Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.CreateEntity
            Return MyBase.Channel.CreateEntity(param)
        End Function
        
        Public Function CreateEntityAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfEntityParam) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.EntityResult) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.CreateEntityAsync
            Return MyBase.Channel.CreateEntityAsync(param)
        End Function
        
        ''' <summary>
        ''' GetCountryList and GetTaxOfficeList take no argument. GetCityList and GetTownList each
        ''' take one Integer, and all four return an array of BaseReturnCls.
        ''' </summary>
        Public Function GetCountryList() As BelreZo.VelmeVoGartevia.BaseReturnCls() Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetCountryList
            Return MyBase.Channel.GetCountryList
        End Function
        
        Public Function GetCountryListAsync() As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.BaseReturnCls()) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetCountryListAsync
            Return MyBase.Channel.GetCountryListAsync
        End Function
        
        ''' <summary>
        ''' The Integer goes out unchanged. No range check is made here, so any value, including 0
        ''' or a negative number, reaches the service.
        ''' </summary>
        Public Function GetCityList(ByVal CountryId As Integer) As BelreZo.VelmeVoGartevia.BaseReturnCls() Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetCityList
            Return MyBase.Channel.GetCityList(CountryId)
        End Function
        
        Public Function GetCityListAsync(ByVal CountryId As Integer) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.BaseReturnCls()) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetCityListAsync
            Return MyBase.Channel.GetCityListAsync(CountryId)
        End Function
        
        Public Function GetTownList(ByVal CityId As Integer) As BelreZo.VelmeVoGartevia.BaseReturnCls() Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetTownList
            Return MyBase.Channel.GetTownList(CityId)
        End Function
        
        Public Function GetTownListAsync(ByVal CityId As Integer) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.BaseReturnCls()) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetTownListAsync
            Return MyBase.Channel.GetTownListAsync(CityId)
        End Function
        
        Public Function GetTaxOfficeList() As BelreZo.VelmeVoGartevia.BaseReturnCls() Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetTaxOfficeList
            Return MyBase.Channel.GetTaxOfficeList
        End Function
        
        Public Function GetTaxOfficeListAsync() As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.BaseReturnCls()) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetTaxOfficeListAsync
            Return MyBase.Channel.GetTaxOfficeListAsync
        End Function
        
        ''' <summary>
        ''' Unlike most operations here, this one takes a Token object and returns a bare String
        ''' instead of a result wrapper, so callers get no typed success flag.
        ''' </summary>
        Public Function InsertEInvoiceEntityAll(ByVal token As BelreZo.VelmeVoGartevia.Token) As String Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.InsertEInvoiceEntityAll
            Return MyBase.Channel.InsertEInvoiceEntityAll(token)
        End Function
        
        Public Function InsertEInvoiceEntityAllAsync(ByVal token As BelreZo.VelmeVoGartevia.Token) As System.Threading.Tasks.Task(Of String) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.InsertEInvoiceEntityAllAsync
            Return MyBase.Channel.InsertEInvoiceEntityAllAsync(token)
        End Function
        
        ''' <summary>
        ''' ControlEntity and ControlEntityFromStoredProc use the same request and result types.
        ''' Swapping one for the other therefore compiles, yet it reaches a different remote
        ''' operation.
        ''' </summary>
        Public Function ControlEntity(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As BelreZo.VelmeVoGartevia.ServiceResultOfDecimal Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntity
            Return MyBase.Channel.ControlEntity(param)
        End Function
        
        Public Function ControlEntityAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDecimal) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntityAsync
            Return MyBase.Channel.ControlEntityAsync(param)
        End Function
        
        ''' <summary>
        ''' Returns the rows inside a DataTable result. Its request type,
        ''' ServiceRequestOfExtreParam, is used by no other operation in this class.
        ''' </summary>
        Public Function GetEntityExtre(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfExtreParam) As BelreZo.VelmeVoGartevia.ServiceResultOfDataTable Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityExtre
            Return MyBase.Channel.GetEntityExtre(param)
        End Function
        
        Public Function GetEntityExtreAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfExtreParam) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDataTable) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityExtreAsync
            Return MyBase.Channel.GetEntityExtreAsync(param)
        End Function
        
        ''' <summary>
        ''' ControlEntitys and GetPrepaidInf both take an array-of-strings request and return a
        ''' DataTable result, so only the method name decides which remote operation runs.
        ''' </summary>
        Public Function ControlEntitys(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfArrayOfString) As BelreZo.VelmeVoGartevia.ServiceResultOfDataTable Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntitys
            Return MyBase.Channel.ControlEntitys(param)
        End Function
        
        Public Function ControlEntitysAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfArrayOfString) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDataTable) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntitysAsync
            Return MyBase.Channel.ControlEntitysAsync(param)
        End Function
        
        Public Function GetPrepaidInf(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfArrayOfString) As BelreZo.VelmeVoGartevia.ServiceResultOfDataTable Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidInf
            Return MyBase.Channel.GetPrepaidInf(param)
        End Function
        
        Public Function GetPrepaidInfAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfArrayOfString) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDataTable) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidInfAsync
            Return MyBase.Channel.GetPrepaidInfAsync(param)
        End Function
        
        Public Function ControlEntityFromStoredProc(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As BelreZo.VelmeVoGartevia.ServiceResultOfDecimal Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntityFromStoredProc
            Return MyBase.Channel.ControlEntityFromStoredProc(param)
        End Function
        
        Public Function ControlEntityFromStoredProcAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDecimal) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntityFromStoredProcAsync
            Return MyBase.Channel.ControlEntityFromStoredProcAsync(param)
        End Function
        
        ''' <summary>
        ''' GetPrepaidPriceList and GetIdentifyTaxNoList both take an Int32 request wrapper but
        ''' return different result types, so the compiler catches a mix-up between them at the
        ''' assignment.
        ''' </summary>
        Public Function GetPrepaidPriceList(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfInt32) As BelreZo.VelmeVoGartevia.ServiceResultOfListOfPrepaidPriceList Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidPriceList
            Return MyBase.Channel.GetPrepaidPriceList(param)
        End Function
        
        Public Function GetPrepaidPriceListAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfInt32) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfListOfPrepaidPriceList) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidPriceListAsync
            Return MyBase.Channel.GetPrepaidPriceListAsync(param)
        End Function
        
        Public Function GetIdentifyTaxNoList(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfInt32) As BelreZo.VelmeVoGartevia.ServiceResultOfListOfString Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetIdentifyTaxNoList
            Return MyBase.Channel.GetIdentifyTaxNoList(param)
        End Function
        
        Public Function GetIdentifyTaxNoListAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfInt32) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfListOfString) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetIdentifyTaxNoListAsync
            Return MyBase.Channel.GetIdentifyTaxNoListAsync(param)
        End Function
        
        ''' <summary>
        ''' Like SaveInvoice, this operation reports its outcome as a Boolean inside a result
        ''' wrapper.
        ''' </summary>
        Public Function LoadPrepaid(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfLoadPrepaidParamForCrs) As BelreZo.VelmeVoGartevia.ServiceResultOfBoolean Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.LoadPrepaid
            Return MyBase.Channel.LoadPrepaid(param)
        End Function
        
        Public Function LoadPrepaidAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfLoadPrepaidParamForCrs) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfBoolean) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.LoadPrepaidAsync
            Return MyBase.Channel.LoadPrepaidAsync(param)
        End Function
        
        ''' <summary>
        ''' Also returns a plain String, while GetEntityBalanceForRensaLin returns a DataTable
        ''' result. The two balance calls are not interchangeable.
        ''' </summary>
        Public Function GetEntityBalance(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As String Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityBalance
            Return MyBase.Channel.GetEntityBalance(param)
        End Function
        
        ''' <summary>
        ''' The Task resolves to the same plain String that the blocking call returns.
        ''' </summary>
        Public Function GetEntityBalanceAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As System.Threading.Tasks.Task(Of String) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityBalanceAsync
            Return MyBase.Channel.GetEntityBalanceAsync(param)
        End Function
        
        ''' <summary>
        ''' The username, password and the two other values go as four separate String parameters
        ''' rather than in a request wrapper. Because all four are Strings, passing them in the
        ''' wrong order still compiles and is sent exactly as given.
        ''' </summary>
        Public Function ControlEntityVknAndEmail(ByVal Username As String, ByVal Password As String, ByVal VKN As String, ByVal Email As String) As Boolean Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntityVknAndEmail
            Return MyBase.Channel.ControlEntityVknAndEmail(Username, Password, VKN, Email)
        End Function
        
        ''' <summary>
        ''' The Task resolves to the Boolean reply. A transport failure or a service fault reaches
        ''' the caller as an exception when the Task is awaited, not as False.
        ''' </summary>
        Public Function ControlEntityVknAndEmailAsync(ByVal Username As String, ByVal Password As String, ByVal VKN As String, ByVal Email As String) As System.Threading.Tasks.Task(Of Boolean) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.ControlEntityVknAndEmailAsync
            Return MyBase.Channel.ControlEntityVknAndEmailAsync(Username, Password, VKN, Email)
        End Function
        
        ''' <summary>
        ''' This method's own name differs from the contract member it implements and calls. Code
        ''' that uses the contract interface sees only the contract's member name, while code that
        ''' uses this class sees this one.
        ''' </summary>
        Public Function GetEntityBalanceForRensaLin(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As BelreZo.VelmeVoGartevia.ServiceResultOfDataTable Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityBalanceForEnYazilim
            Return MyBase.Channel.GetEntityBalanceForEnYazilim(param)
        End Function
        
        ''' <summary>
        ''' The asynchronous form has the same naming split: it implements and forwards to the
        ''' contract's asynchronous member under its own name.
        ''' </summary>
        Public Function GetEntityBalanceForRensaLinAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfString) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfDataTable) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetEntityBalanceForEnYazilimAsync
            Return MyBase.Channel.GetEntityBalanceForEnYazilimAsync(param)
        End Function
        
        ''' <summary>
        ''' GetPrepaidDetailTotal, GetPrepaidDetailTotalDaily and GetPrepaidDetailTotalForPool all
        ''' take the same request type and return the same list result, so the method called is the
        ''' only thing that selects between them.
        ''' </summary>
        Public Function GetPrepaidDetailTotal(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotal
            Return MyBase.Channel.GetPrepaidDetailTotal(param)
        End Function
        
        Public Function GetPrepaidDetailTotalAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotalAsync
            Return MyBase.Channel.GetPrepaidDetailTotalAsync(param)
        End Function
        
        Public Function GetPrepaidDetailTotalDaily(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotalDaily
            Return MyBase.Channel.GetPrepaidDetailTotalDaily(param)
        End Function
        
        Public Function GetPrepaidDetailTotalDailyAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotalDailyAsync
            Return MyBase.Channel.GetPrepaidDetailTotalDailyAsync(param)
        End Function
        
        ''' <summary>
        ''' GetSconSummary has request and result types that no other operation here uses, and its
        ''' result holds a single summary object rather than a list.
        ''' </summary>
        Public Function GetSconSummary(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForSummaryInfo) As BelreZo.VelmeVoGartevia.ServiceResultOfResultForSummary Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetSconSummary
            Return MyBase.Channel.GetSconSummary(param)
        End Function
        
        Public Function GetSconSummaryAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForSummaryInfo) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfResultForSummary) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetSconSummaryAsync
            Return MyBase.Channel.GetSconSummaryAsync(param)
        End Function
        
        ''' <summary>
        ''' The class implements the contract interface, so every operation added to that interface
        ''' needs a matching forwarding method here, or the class will not compile.
        ''' </summary>
        Public Function GetPrepaidDetailTotalForPool(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotalForPool
            Return MyBase.Channel.GetPrepaidDetailTotalForPool(param)
        End Function
        
        Public Function GetPrepaidDetailTotalForPoolAsync(ByVal param As BelreZo.VelmeVoGartevia.ServiceRequestOfRequestForPrepaidDetailTotal) As System.Threading.Tasks.Task(Of BelreZo.VelmeVoGartevia.ServiceResultOfListOfResultForPrepaidDetailTotal) Implements BelreZo.VelmeVoGartevia.InvoiceEntegrationServiceSoap.GetPrepaidDetailTotalForPoolAsync
            Return MyBase.Channel.GetPrepaidDetailTotalForPoolAsync(param)
        End Function
    End Class
    
End Namespace
