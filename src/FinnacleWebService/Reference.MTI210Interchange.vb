' Message classes whose public properties XmlSerializer turns into child elements, in the sequence
' set by each property's Order value. The MTI210 message class builds on the others: its
' ProcessingCode holds one ISO8583_FINACLE_MTI210_InterchangeProcessingCode, and its AmountsFees
' holds an array of fee items. Every setter stores its value first and then raises PropertyChanged
' with the property's name, so a handler that reads the property sees the new value. No type here
' parses, validates or formats anything: amounts, dates and codes are strings, written exactly as
' the caller set them. No setter compares the old and new value before it notifies.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace FinnacleWebService
    
    ''' <summary>
    ''' A fee entry with two string elements, CreditDebit and then Value. AnonymousType means the
    ''' schema declares this shape inline inside its parent element rather than as a named type.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for CreditDebit, Nothing until set. A Nothing string is left out of the
        ''' XML entirely rather than written as an empty element.
        ''' </summary>
        Private creditDebitField As String
        
        ''' <summary>
        ''' Backing store for Value, kept as text, so whatever sign, decimal format or leading zeros
        ''' the caller supplies pass through unchanged.
        ''' </summary>
        Private valueField As String
        
        ''' <summary>
        ''' The Unqualified form writes &lt;CreditDebit&gt; with no namespace prefix, and Order 0
        ''' puts it before Value. Once any member carries Order, XmlSerializer requires every
        ''' serialized member of the class to carry one, or serialization of the type fails.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property CreditDebit() As String
            Get
                Return Me.creditDebitField
            End Get
            Set
                ' Store first, then notify: a handler that reads CreditDebit during the event sees
                ' the value just assigned.
                Me.creditDebitField = value
                ' Raised on every assignment, even when the new value equals the old one or is
                ' Nothing, so listeners must tolerate repeated notifications. The name is a string
                ' literal, so renaming the property without changing it would report a name that
                ' no longer exists.
                Me.RaisePropertyChanged("CreditDebit")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attach here. The event holds a reference to each handler's target, so a
        ''' subscriber stays reachable for as long as this object is and the handler is not removed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can announce its own properties through the same event,
        ''' while code outside the class hierarchy cannot raise it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. Properties set before anyone
            ' subscribes raise no error, and those earlier changes are never replayed to later
            ' subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same two-element shape as the fee entry above, but a distinct type. An instance of one
    ''' cannot be assigned where the other is expected, and a change to one class does not carry
    ''' over to the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private creditDebitField As String
        
        Private valueField As String
        
        ''' <summary>
        ''' As in the fee entry, the Order values put CreditDebit before Value in the output.
        ''' Swapping them would change the element sequence the service receives.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property CreditDebit() As String
            Get
                Return Me.creditDebitField
            End Get
            Set
                Me.creditDebitField = value
                Me.RaisePropertyChanged("CreditDebit")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A group of four string elements written in the order MessageTypeID, STAN,
    ''' DateTimeLocalTransaction, AcquirerID. The class holds only the values it is given and keeps
    ''' no reference to any other message object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI200_InterchangeOriginalDataElements
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stored as text, so a value such as "0200" keeps its leading zero. Changing the property
        ''' to an integer type would drop it.
        ''' </summary>
        Private messageTypeIDField As String
        
        Private sTANField As String
        
        Private dateTimeLocalTransactionField As String
        
        Private acquirerIDField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property MessageTypeID() As String
            Get
                Return Me.messageTypeIDField
            End Get
            Set
                Me.messageTypeIDField = value
                Me.RaisePropertyChanged("MessageTypeID")
            End Set
        End Property
        
        ''' <summary>
        ''' STAN follows MessageTypeID at Order 1. No ElementName is given, so the element is named
        ''' exactly as the property.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property STAN() As String
            Get
                Return Me.sTANField
            End Get
            Set
                Me.sTANField = value
                Me.RaisePropertyChanged("STAN")
            End Set
        End Property
        
        ''' <summary>
        ''' A string with no date parsing, so the format the caller supplies is the format written.
        ''' A DateTime property here would instead be emitted in XmlSerializer's own date-time
        ''' format.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property DateTimeLocalTransaction() As String
            Get
                Return Me.dateTimeLocalTransactionField
            End Get
            Set
                Me.dateTimeLocalTransactionField = value
                Me.RaisePropertyChanged("DateTimeLocalTransaction")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property AcquirerID() As String
            Get
                Return Me.acquirerIDField
            End Get
            Set
                Me.acquirerIDField = value
                Me.RaisePropertyChanged("AcquirerID")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each of the four properties reports through this one method with its own name, so a
        ''' single handler can tell the fields apart by PropertyName.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Message body with 29 elements at Order 0 through 28: 27 plain strings, one nested
    ''' ProcessingCode object and one AmountsFees array. A handler on this object is told when
    ''' ProcessingCode or AmountsFees is replaced, but not when something inside them is edited.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI210_Interchange
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds PAN as text exactly as given. This class applies no length or digit check, so the
        ''' serialized element carries this string unchanged.
        ''' </summary>
        Private pANField As String
        
        ''' <summary>
        ''' Reference to a separate ProcessingCode object. Nothing omits the whole ProcessingCode
        ''' element, while an object whose three fields are all unset writes an empty
        ''' &lt;ProcessingCode/&gt;.
        ''' </summary>
        Private processingCodeField As ISO8583_FINACLE_MTI210_InterchangeProcessingCode
        
        ''' <summary>
        ''' Amounts are strings, so "000000001000" is written as is, leading zeros included. This
        ''' class applies no arithmetic or currency scaling.
        ''' </summary>
        Private amountTransactionField As String
        
        Private amountReconciliationField As String
        
        Private conversionRateReconciliationField As String
        
        Private sTANField As String
        
        Private dateTimeLocalTransactionField As String
        
        Private dateSettlementField As String
        
        Private dateConversionField As String
        
        Private dateCaptureField As String
        
        Private acquirerIDField As String
        
        Private forwarderIDField As String
        
        Private extendedPANField As String
        
        Private rRNField As String
        
        Private actionCodeField As String
        
        Private cardAcceptorTerminalIDField As String
        
        Private cardAcceptorIDField As String
        
        ''' <summary>
        ''' Backing array for AmountsFees. Its element type is the MTI210 fee item, not either
        ''' MTI200 fee class above, so instances of those cannot be stored here.
        ''' </summary>
        Private amountsFeesField() As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFee
        
        Private additionalPrivateDataField As String
        
        Private transactionCurrencyCodeField As String
        
        Private reconciliationCurrencyCodeField As String
        
        Private transportDataField As String
        
        Private privateUse62Field As String
        
        Private originatorIDField As String
        
        Private dCCIDField As String
        
        Private termTypeField As String
        
        Private privateUse125Field As String
        
        Private privateUse126Field As String
        
        Private privateUse127Field As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property PAN() As String
            Get
                Return Me.pANField
            End Get
            Set
                Me.pANField = value
                Me.RaisePropertyChanged("PAN")
            End Set
        End Property
        
        ''' <summary>
        ''' ProcessingCode sits at Order 1 as a nested element, and the order of its children comes
        ''' from that class's own Order values.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ProcessingCode() As ISO8583_FINACLE_MTI210_InterchangeProcessingCode
            Get
                Return Me.processingCodeField
            End Get
            Set
                Me.processingCodeField = value
                Me.RaisePropertyChanged("ProcessingCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property AmountTransaction() As String
            Get
                Return Me.amountTransactionField
            End Get
            Set
                Me.amountTransactionField = value
                Me.RaisePropertyChanged("AmountTransaction")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property AmountReconciliation() As String
            Get
                Return Me.amountReconciliationField
            End Get
            Set
                Me.amountReconciliationField = value
                Me.RaisePropertyChanged("AmountReconciliation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ConversionRateReconciliation() As String
            Get
                Return Me.conversionRateReconciliationField
            End Get
            Set
                Me.conversionRateReconciliationField = value
                Me.RaisePropertyChanged("ConversionRateReconciliation")
            End Set
        End Property
        
        ''' <summary>
        ''' STAN and AcquirerID also appear in the original-data-elements group, but the two classes
        ''' share no storage. A value set on one is not seen by the other unless it is copied
        ''' across.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property STAN() As String
            Get
                Return Me.sTANField
            End Get
            Set
                Me.sTANField = value
                Me.RaisePropertyChanged("STAN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property DateTimeLocalTransaction() As String
            Get
                Return Me.dateTimeLocalTransactionField
            End Get
            Set
                Me.dateTimeLocalTransactionField = value
                Me.RaisePropertyChanged("DateTimeLocalTransaction")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property DateSettlement() As String
            Get
                Return Me.dateSettlementField
            End Get
            Set
                Me.dateSettlementField = value
                Me.RaisePropertyChanged("DateSettlement")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property DateConversion() As String
            Get
                Return Me.dateConversionField
            End Get
            Set
                Me.dateConversionField = value
                Me.RaisePropertyChanged("DateConversion")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property DateCapture() As String
            Get
                Return Me.dateCaptureField
            End Get
            Set
                Me.dateCaptureField = value
                Me.RaisePropertyChanged("DateCapture")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property AcquirerID() As String
            Get
                Return Me.acquirerIDField
            End Get
            Set
                Me.acquirerIDField = value
                Me.RaisePropertyChanged("AcquirerID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property ForwarderID() As String
            Get
                Return Me.forwarderIDField
            End Get
            Set
                Me.forwarderIDField = value
                Me.RaisePropertyChanged("ForwarderID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property ExtendedPAN() As String
            Get
                Return Me.extendedPANField
            End Get
            Set
                Me.extendedPANField = value
                Me.RaisePropertyChanged("ExtendedPAN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property RRN() As String
            Get
                Return Me.rRNField
            End Get
            Set
                Me.rRNField = value
                Me.RaisePropertyChanged("RRN")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property ActionCode() As String
            Get
                Return Me.actionCodeField
            End Get
            Set
                Me.actionCodeField = value
                Me.RaisePropertyChanged("ActionCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property CardAcceptorTerminalID() As String
            Get
                Return Me.cardAcceptorTerminalIDField
            End Get
            Set
                Me.cardAcceptorTerminalIDField = value
                Me.RaisePropertyChanged("CardAcceptorTerminalID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property CardAcceptorID() As String
            Get
                Return Me.cardAcceptorIDField
            End Get
            Set
                Me.cardAcceptorIDField = value
                Me.RaisePropertyChanged("CardAcceptorID")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArray writes a wrapper &lt;AmountsFees&gt;, and XmlArrayItem names each entry
        ''' &lt;AmountsFee&gt;; IsNullable false means no xsi:nil marker is written for entries. An
        ''' array of two fees gives one wrapper holding two AmountsFee elements, an empty array
        ''' gives an empty wrapper, and Nothing omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17),  _
         System.Xml.Serialization.XmlArrayItemAttribute("AmountsFee", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
        Public Property AmountsFees() As ArrayOfISO8583_FINACLE_MTI210_InterchangeAmountsFeeAmountsFee()
            Get
                ' Returns the stored array itself, not a copy. A caller that replaces an element
                ' of this array, or changes an entry in it, alters this message without raising
                ' PropertyChanged.
                Return Me.amountsFeesField
            End Get
            Set
                ' Only assigning an array notifies. For listeners to see a change in the fee list,
                ' build the new array and assign it here.
                Me.amountsFeesField = value
                Me.RaisePropertyChanged("AmountsFees")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property AdditionalPrivateData() As String
            Get
                Return Me.additionalPrivateDataField
            End Get
            Set
                Me.additionalPrivateDataField = value
                Me.RaisePropertyChanged("AdditionalPrivateData")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=19)>  _
        Public Property TransactionCurrencyCode() As String
            Get
                Return Me.transactionCurrencyCodeField
            End Get
            Set
                Me.transactionCurrencyCodeField = value
                Me.RaisePropertyChanged("TransactionCurrencyCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=20)>  _
        Public Property ReconciliationCurrencyCode() As String
            Get
                Return Me.reconciliationCurrencyCodeField
            End Get
            Set
                Me.reconciliationCurrencyCodeField = value
                Me.RaisePropertyChanged("ReconciliationCurrencyCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property TransportData() As String
            Get
                Return Me.transportDataField
            End Get
            Set
                Me.transportDataField = value
                Me.RaisePropertyChanged("TransportData")
            End Set
        End Property
        
        ''' <summary>
        ''' PrivateUse62 is a single opaque string to this class. Any inner structure has to be
        ''' built and parsed by the caller, because the value is written as one element's text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
        Public Property PrivateUse62() As String
            Get
                Return Me.privateUse62Field
            End Get
            Set
                Me.privateUse62Field = value
                Me.RaisePropertyChanged("PrivateUse62")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property OriginatorID() As String
            Get
                Return Me.originatorIDField
            End Get
            Set
                Me.originatorIDField = value
                Me.RaisePropertyChanged("OriginatorID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property DCCID() As String
            Get
                Return Me.dCCIDField
            End Get
            Set
                Me.dCCIDField = value
                Me.RaisePropertyChanged("DCCID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property TermType() As String
            Get
                Return Me.termTypeField
            End Get
            Set
                Me.termTypeField = value
                Me.RaisePropertyChanged("TermType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)>  _
        Public Property PrivateUse125() As String
            Get
                Return Me.privateUse125Field
            End Get
            Set
                Me.privateUse125Field = value
                Me.RaisePropertyChanged("PrivateUse125")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)>  _
        Public Property PrivateUse126() As String
            Get
                Return Me.privateUse126Field
            End Get
            Set
                Me.privateUse126Field = value
                Me.RaisePropertyChanged("PrivateUse126")
            End Set
        End Property
        
        ''' <summary>
        ''' PrivateUse127 is the last element, at Order 28. A new element meant to come after it in
        ''' the XML needs a higher Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)>  _
        Public Property PrivateUse127() As String
            Get
                Return Me.privateUse127Field
            End Get
            Set
                Me.privateUse127Field = value
                Me.RaisePropertyChanged("PrivateUse127")
            End Set
        End Property
        
        ''' <summary>
        ''' Only property assignments raise this event. Nothing raises it for the object as a whole,
        ''' so there is no single notification for a batch of updates.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Three elements, TransactionType, AccountType1 and AccountType2, held as separate strings and
    ''' written in that order. The element that wraps them takes its name from the parent's
    ''' property, so inside the MTI210 message it is &lt;ProcessingCode&gt;. The class never joins
    ''' the three into one code string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI210_InterchangeProcessingCode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionTypeField As String
        
        Private accountType1Field As String
        
        Private accountType2Field As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property TransactionType() As String
            Get
                Return Me.transactionTypeField
            End Get
            Set
                Me.transactionTypeField = value
                Me.RaisePropertyChanged("TransactionType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property AccountType1() As String
            Get
                Return Me.accountType1Field
            End Get
            Set
                Me.accountType1Field = value
                Me.RaisePropertyChanged("AccountType1")
            End Set
        End Property
        
        ''' <summary>
        ''' AccountType2 at Order 2 closes the group. Leaving it Nothing drops only this child
        ''' element, while TransactionType and AccountType1 are still written if they are set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property AccountType2() As String
            Get
                Return Me.accountType2Field
            End Get
            Set
                Me.accountType2Field = value
                Me.RaisePropertyChanged("AccountType2")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class has its own copy of this helper and its own event. Notifications from this
        ''' nested object therefore reach only the handlers attached to it, not those on the message
        ''' that contains it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
