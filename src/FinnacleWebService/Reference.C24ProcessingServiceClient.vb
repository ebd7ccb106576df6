' Defines the types a SOAP client uses to send an ISO 8583 type 200 request and get back the type
' 210 reply, including the fee detail classes read from that reply. A caller passes a filled
' request object to the client's C24Transactions function. That function wraps it in
' C24TransactionsRequest and calls the contract method through the client's explicit interface
' implementation. WCF then sends the message over the ClientBase channel using XmlSerializer,
' because the contract carries XmlSerializerFormat. The reply is read into
' C24TransactionsResponse, and only its inner type 210 object is handed back. Each fee class
' raises PropertyChanged from every property setter.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace FinnacleWebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Partial Public Class ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every fee field is held as raw XML text. Codes, rates and amounts are not parsed or
        ''' checked, so callers must convert them before doing any arithmetic or comparison.
        ''' </summary>
        Private feeTypeCodeField As String
        
        Private feeCurrencyCodeField As String
        
        ''' <summary>
        ''' Holds the nested fee amount object. It stays Nothing when the reply has no AmountFee
        ''' element, so callers must test it before reading CreditDebit or Value.
        ''' </summary>
        Private amountFeeField As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountFee
        
        ''' <summary>
        ''' The conversion rate is kept as a string, so its format depends entirely on what the
        ''' service sends. Any numeric parsing is left to the caller.
        ''' </summary>
        Private conversionRateField As String
        
        ''' <summary>
        ''' This uses a separate type from AmountFee even though both have the same two members.
        ''' That lets each map to its own anonymous schema type.
        ''' </summary>
        Private amountReconciliationFeeField As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee
        
        Private reconciliationFeeCurrencyCodeField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property FeeTypeCode() As String
            Get
                ' The Order values 0 to 5 on these properties fix the element sequence that
                ' XmlSerializer writes and expects. Renumbering them changes the XML wire format.
                Return Me.feeTypeCodeField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads the
                ' property sees the new value. The event fires on every assignment, even when the
                ' value is unchanged.
                Me.feeTypeCodeField = value
                ' XmlSerializer fills a freshly created instance through these setters. Nothing
                ' can have subscribed yet, so events raised while deserializing reach no handler.
                Me.RaisePropertyChanged("FeeTypeCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property FeeCurrencyCode() As String
            Get
                ' Returns the currency code for the fee exactly as the XML text supplied it.
                Return Me.feeCurrencyCodeField
            End Get
            Set
                Me.feeCurrencyCodeField = value
                ' Each setter passes its own property name as a literal string. Renaming a
                ' property without updating this string sends listeners the wrong name.
                Me.RaisePropertyChanged("FeeCurrencyCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property AmountFee() As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountFee
            Get
                ' Returns the same nested object that was assigned, not a copy. Changing its
                ' members directly raises that object's own PropertyChanged event, not this one.
                Return Me.amountFeeField
            End Get
            Set
                Me.amountFeeField = value
                Me.RaisePropertyChanged("AmountFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ConversionRate() As String
            Get
                ' Returns the stored text unchanged. An absent element leaves it Nothing, not
                ' zero.
                Return Me.conversionRateField
            End Get
            Set
                Me.conversionRateField = value
                Me.RaisePropertyChanged("ConversionRate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property AmountReconciliationFee() As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee
            Get
                ' Returns Nothing when the reply has no AmountReconciliationFee element.
                Return Me.amountReconciliationFeeField
            End Get
            Set
                Me.amountReconciliationFeeField = value
                Me.RaisePropertyChanged("AmountReconciliationFee")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ReconciliationFeeCurrencyCode() As String
            Get
                ' Returns the reconciliation fee currency code as the XML text supplied it, kept
                ' apart from FeeCurrencyCode.
                Return Me.reconciliationFeeCurrencyCodeField
            End Get
            Set
                Me.reconciliationFeeCurrencyCodeField = value
                Me.RaisePropertyChanged("ReconciliationFeeCurrencyCode")
            End Set
        End Property
        
        ''' <summary>
        ''' Implementing INotifyPropertyChanged lets data-bound user interfaces follow changes made
        ''' to a fee after it has been received.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is Protected, so only this class or a subclass can raise the event. RaiseEvent does
        ''' nothing when there is no subscriber, so calling it with no handlers is harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one fee amount as two text parts, a credit or debit indicator and a value. Neither
        ''' part is parsed or checked here.
        ''' </summary>
        Private creditDebitField As String
        
        ''' <summary>
        ''' Backs the Value property. Here the keyword value in the setter means the incoming
        ''' argument, while Me.valueField is this field.
        ''' </summary>
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property CreditDebit() As String
            Get
                ' Order 0 makes CreditDebit the first child element, written before Value.
                Return Me.creditDebitField
            End Get
            Set
                Me.creditDebitField = value
                Me.RaisePropertyChanged("CreditDebit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' Inside this setter, value means the assigned argument, not the property of the
                ' same name, because Visual Basic names are case-insensitive.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser, because they share no base class other
        ''' than Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Has the same shape and element order as the fee amount class, but is kept as a distinct
        ''' type. Changing one does not change the other's wire format.
        ''' </summary>
        Private creditDebitField As String
        
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property CreditDebit() As String
            Get
                ' Returns the credit or debit indicator for the reconciliation fee exactly as
                ' received.
                Return Me.creditDebitField
            End Get
            Set
                Me.creditDebitField = value
                Me.RaisePropertyChanged("CreditDebit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                ' The incoming argument is stored before notification, as in the other setters.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners must subscribe on each instance separately. No notification passes from a
        ''' parent fee object down to this one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event arguments carry only the property name, so a listener has to read the
            ' property again to get its new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="C24Transactions", WrapperNamespace:="http://solutions.hp.com/Solutions/FSI/ISO8583", IsWrapped:=true)>  _
    Partial Public Class C24TransactionsRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
        Public ISO8583_FINACLE_MTI200_Interchange As ISO8583_FINACLE_MTI200_Interchange
        
        '''<remarks/>
        Public Sub New()
            ' This constructor leaves the request body field Nothing. C24Transactions uses it and
            ' then fills the field before sending.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal ISO8583_FINACLE_MTI200_Interchange As ISO8583_FINACLE_MTI200_Interchange)
            MyBase.New
            ' Stores the reference it is given, so later changes to that object show up in the
            ' request if they happen before sending.
            Me.ISO8583_FINACLE_MTI200_Interchange = ISO8583_FINACLE_MTI200_Interchange
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="C24TransactionsResponse", WrapperNamespace:="http://solutions.hp.com/Solutions/FSI/ISO8583", IsWrapped:=true)>  _
    Partial Public Class C24TransactionsResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
        Public ISO8583_FINACLE_MTI210_Interchange As ISO8583_FINACLE_MTI210_Interchange
        
        '''<remarks/>
        Public Sub New()
            ' WCF uses this constructor when it builds the response from the reply message.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal ISO8583_FINACLE_MTI210_Interchange As ISO8583_FINACLE_MTI210_Interchange)
            MyBase.New
            ' Stores the given type 210 object as the message body. The wrapper element named in
            ' the contract surrounds it on the wire.
            Me.ISO8583_FINACLE_MTI210_Interchange = ISO8583_FINACLE_MTI210_Interchange
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoapClient
        Inherits System.ServiceModel.ClientBase(Of FinnacleWSConnector.FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap)
        Implements FinnacleWSConnector.FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap
        
        '''<remarks/>
        Public Sub New()
            ' Reads the endpoint from the application configuration, matched by the contract's
            ' ConfigurationName. ClientBase fails here when the configuration has no matching
            ' endpoint, or more than one.
            MyBase.New
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String)
            ' Picks one named endpoint from configuration, which is needed when several are
            ' defined for this contract.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            ' Keeps the binding from the named configuration entry but replaces its address with
            ' the one given.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        '''<remarks/>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Builds the client without any configuration file, so the caller must supply a
            ' binding that matches the service.
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This is the explicit contract method, hidden from normal editor listings. It is the only
        ''' member here that actually calls the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function FinnacleWebService_HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap_C24Transactions(ByVal request As FinnacleWSConnector.FinnacleWebService.C24TransactionsRequest) As FinnacleWSConnector.FinnacleWebService.C24TransactionsResponse Implements FinnacleWSConnector.FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap.C24Transactions
            ' Channel is the proxy kept by ClientBase. Transport failures and timeouts surface as
            ' WCF exceptions, and the contract's SupportFaults setting lets SOAP faults be read
            ' through XmlSerializer.
            Return MyBase.Channel.C24Transactions(request)
        End Function
        
        '''<remarks/>
        Public Function C24Transactions(ByVal ISO8583_FINACLE_MTI200_Interchange As ISO8583_FINACLE_MTI200_Interchange) As ISO8583_FINACLE_MTI210_Interchange
            ' Wraps the caller's object in the message contract, because the channel method only
            ' accepts the wrapper type.
            Dim inValue As FinnacleWSConnector.FinnacleWebService.C24TransactionsRequest = New FinnacleWSConnector.FinnacleWebService.C24TransactionsRequest()
            inValue.ISO8583_FINACLE_MTI200_Interchange = ISO8583_FINACLE_MTI200_Interchange
            ' Casting Me to the contract interface is needed to reach the method above, since its
            ' class-level name differs from C24Transactions.
            Dim retVal As FinnacleWSConnector.FinnacleWebService.C24TransactionsResponse = CType(Me,FinnacleWSConnector.FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap).C24Transactions(inValue)
            ' Unwraps the reply. When the reply carries no type 210 element, the field stays
            ' Nothing and Nothing is returned without an error.
            Return retVal.ISO8583_FINACLE_MTI210_Interchange
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://solutions.hp.com/Solutions/FSI/ISO8583", ConfigurationName:="FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap")>  _
    Public Interface HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap
        
        '''<remarks/>
        <System.ServiceModel.OperationContractAttribute(Action:="http://solutions.hp.com/Solutions/FSI/ISO8583/HP_Solutions_FSI_ISO8583_C24ProcessingSer"& _
            "vice_ChannelTransactionsPort/C24Transactions", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function C24Transactions(ByVal request As FinnacleWSConnector.FinnacleWebService.C24TransactionsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="ISO8583_FINACLE_MTI210_Interchange")> FinnacleWSConnector.FinnacleWebService.C24TransactionsResponse
    End Interface
End Namespace
