' Holds the fields of an interchange request as XML-serializable objects: one top-level class for
' the message fields, and nested classes for the processing code, the card-acceptor name and
' location, and each fee entry. XmlSerializer writes a populated top-level object as child
' elements in the fixed Order sequence of its properties. It recurses into the nested objects and
' the fee array, and rebuilds the same object graph from XML by calling each setter. Every setter
' stores the value and then calls its own class's RaisePropertyChanged, so bound listeners hear
' about each assignment. None of the classes validates, parses or formats anything: every value
' travels as the string or object the caller assigned.
Namespace FinnacleWebService

    ''' <summary>
    ''' Top-level message object. AnonymousType:=true keeps it from being described as a named
    ''' schema type, so its shape is defined only through the element that refers to it.
    ''' DebuggerStepThrough makes the debugger step over these simple accessors instead of stopping
    ''' inside them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI200_Interchange
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields hold values exactly as assigned. A field left as Nothing makes the
        ''' serializer omit that element entirely, while an empty string is written as an empty
        ''' element, so the two are not interchangeable for the receiver.
        ''' </summary>
        Private pANField As String

        ''' <summary>
        ''' Held by reference. Edits to the nested object's own properties raise that object's
        ''' PropertyChanged, never this class's.
        ''' </summary>
        Private processingCodeField As ISO8583_FINACLE_MTI200_InterchangeProcessingCode

        ''' <summary>
        ''' Amounts, rates, dates and codes are all kept as strings, so any padding, scaling or date
        ''' format must already be applied by the caller before assignment.
        ''' </summary>
        Private amountTransactionField As String

        Private amountReconciliationField As String

        Private conversionRateReconciliationField As String

        Private sTANField As String

        Private dateTimeLocalTransactionField As String

        Private dateSettlementField As String

        Private dateConversionField As String

        Private dateCaptureField As String

        Private functionCodeField As String

        Private acquirerIDField As String

        Private forwarderIDField As String

        Private extendedPANField As String

        Private rRNField As String

        Private cardAcceptorTerminalIDField As String

        Private cardAcceptorIDField As String

        ''' <summary>
        ''' Another nested object held by reference; only replacing it as a whole is reported by
        ''' this class.
        ''' </summary>
        Private cardAcceptorNameOrLocationField As ISO8583_FINACLE_MTI200_InterchangeCardAcceptorNameOrLocation

        ''' <summary>
        ''' A plain array, not a list. Adding or removing a fee means building a new array and
        ''' assigning it through AmountsFees, because growing or changing slots in place raises no
        ''' event.
        ''' </summary>
        Private amountsFeesField() As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFee

        Private transactionCurrencyCodeField As String

        Private reconciliationCurrencyCodeField As String

        ''' <summary>
        ''' Nested object whose changes are reported only by itself; this class notices just a full
        ''' replacement through OriginalDataElements.
        ''' </summary>
        Private originalDataElementsField As ISO8583_FINACLE_MTI200_InterchangeOriginalDataElements

        Private transportDataField As String

        Private privateUse62Field As String

        Private privateUse63Field As String

        Private originatorIDField As String

        Private settlerIDField As String

        Private acID1Field As String

        Private acID2Field As String

        Private dCCIDField As String

        Private termTypeField As String

        Private privateUse125Field As String

        ''' <summary>
        ''' Order:=0 makes this the first child element. Once any serialized member of a class
        ''' carries an Order, XmlSerializer requires every serialized member to carry one and throws
        ''' InvalidOperationException when building the mapping otherwise, so a newly added property
        ''' needs its own Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property PAN() As String
            Get
                Return Me.pANField
            End Get
            Set
                ' No length, digit or masking check happens here; whatever string is set is the
                ' exact text the serializer writes.
                Me.pANField = value
                ' Raised on every assignment, even when the new value equals the old one, so
                ' listeners can receive repeated notifications for an unchanged value.
                Me.RaisePropertyChanged("PAN")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ProcessingCode() As ISO8583_FINACLE_MTI200_InterchangeProcessingCode
            Get
                Return Me.processingCodeField
            End Get
            Set
                ' Replacing the whole object is the only ProcessingCode change this class reports;
                ' setting ProcessingCode.TransactionType, for instance, notifies only listeners of
                ' the nested object.
                Me.processingCodeField = value
                Me.RaisePropertyChanged("ProcessingCode")
            End Set
        End Property

        ''' <summary>
        ''' Because the amount is a string, nothing is rounded or reformatted: a caller assigning
        ''' "000000010000" gets exactly those twelve characters as the element text, and assigning
        ''' "100.00" would be written just as literally.
        ''' </summary>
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

        ''' <summary>
        ''' The rate is passed through unparsed; any implied decimal position must already be
        ''' encoded in the string the caller supplies.
        ''' </summary>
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

        ''' <summary>
        ''' Date and time values are opaque strings here, so the serializer writes them verbatim
        ''' with no parsing, time-zone handling or format check.
        ''' </summary>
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

        ''' <summary>
        ''' Order:=10 places this element after DateCapture (9) and before AcquirerID (11), matching
        ''' the declaration sequence of the properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property FunctionCode() As String
            Get
                Return Me.functionCodeField
            End Get
            Set
                Me.functionCodeField = value
                Me.RaisePropertyChanged("FunctionCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property AcquirerID() As String
            Get
                Return Me.acquirerIDField
            End Get
            Set
                Me.acquirerIDField = value
                Me.RaisePropertyChanged("AcquirerID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property ForwarderID() As String
            Get
                Return Me.forwarderIDField
            End Get
            Set
                Me.forwarderIDField = value
                Me.RaisePropertyChanged("ForwarderID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property ExtendedPAN() As String
            Get
                Return Me.extendedPANField
            End Get
            Set
                Me.extendedPANField = value
                Me.RaisePropertyChanged("ExtendedPAN")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property RRN() As String
            Get
                Return Me.rRNField
            End Get
            Set
                Me.rRNField = value
                Me.RaisePropertyChanged("RRN")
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
        ''' Order:=17 writes this nested group directly before the fee list at 18; a Nothing value
        ''' drops the whole group from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property CardAcceptorNameOrLocation() As ISO8583_FINACLE_MTI200_InterchangeCardAcceptorNameOrLocation
            Get
                Return Me.cardAcceptorNameOrLocationField
            End Get
            Set
                Me.cardAcceptorNameOrLocationField = value
                Me.RaisePropertyChanged("CardAcceptorNameOrLocation")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a wrapper element named AmountsFees holding one AmountsFee element per
        ''' array entry. For example, an array of two fees yields one wrapper with two AmountsFee
        ''' children, placed between CardAcceptorNameOrLocation and TransactionCurrencyCode. When
        ''' the array is Nothing the wrapper is omitted; an empty array writes an empty wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18),  _
         System.Xml.Serialization.XmlArrayItemAttribute("AmountsFee", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=false)>  _
        Public Property AmountsFees() As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFee()
            Get
                Return Me.amountsFeesField
            End Get
            Set
                ' Stores the caller's array reference itself. Later writes through that same
                ' reference change this message's fees without any notification.
                Me.amountsFeesField = value
                Me.RaisePropertyChanged("AmountsFees")
            End Set
        End Property

        ''' <summary>
        ''' Currency codes are plain strings with no lookup or validation, so a mistyped code passes
        ''' through unchanged.
        ''' </summary>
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

        ''' <summary>
        ''' Order:=21 keeps this group after the two currency codes; leaving it Nothing omits the
        ''' element entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=21)>  _
        Public Property OriginalDataElements() As ISO8583_FINACLE_MTI200_InterchangeOriginalDataElements
            Get
                Return Me.originalDataElementsField
            End Get
            Set
                Me.originalDataElementsField = value
                Me.RaisePropertyChanged("OriginalDataElements")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=22)>  _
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
        ''' Free-form text, serialized as given, with no structure imposed by this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property PrivateUse62() As String
            Get
                Return Me.privateUse62Field
            End Get
            Set
                Me.privateUse62Field = value
                Me.RaisePropertyChanged("PrivateUse62")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property PrivateUse63() As String
            Get
                Return Me.privateUse63Field
            End Get
            Set
                Me.privateUse63Field = value
                Me.RaisePropertyChanged("PrivateUse63")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property OriginatorID() As String
            Get
                Return Me.originatorIDField
            End Get
            Set
                Me.originatorIDField = value
                Me.RaisePropertyChanged("OriginatorID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=26)>  _
        Public Property SettlerID() As String
            Get
                Return Me.settlerIDField
            End Get
            Set
                Me.settlerIDField = value
                Me.RaisePropertyChanged("SettlerID")
            End Set
        End Property

        ''' <summary>
        ''' AcID1 and AcID2 are independent strings at Order 27 and 28; nothing links or compares
        ''' them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)>  _
        Public Property AcID1() As String
            Get
                Return Me.acID1Field
            End Get
            Set
                Me.acID1Field = value
                Me.RaisePropertyChanged("AcID1")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)>  _
        Public Property AcID2() As String
            Get
                Return Me.acID2Field
            End Get
            Set
                Me.acID2Field = value
                Me.RaisePropertyChanged("AcID2")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=29)>  _
        Public Property DCCID() As String
            Get
                Return Me.dCCIDField
            End Get
            Set
                Me.dCCIDField = value
                Me.RaisePropertyChanged("DCCID")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=30)>  _
        Public Property TermType() As String
            Get
                Return Me.termTypeField
            End Get
            Set
                Me.termTypeField = value
                Me.RaisePropertyChanged("TermType")
            End Set
        End Property

        ''' <summary>
        ''' Order:=31 is the highest value, so this is always the last child element written for the
        ''' message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=31)>  _
        Public Property PrivateUse125() As String
            Get
                Return Me.privateUse125Field
            End Get
            Set
                Me.privateUse125Field = value
                Me.RaisePropertyChanged("PrivateUse125")
            End Set
        End Property

        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter calls this after writing its field, so a handler that reads the property
        ''' back sees the new value. Protected access lets a derived class raise notifications for
        ''' members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot leave a Nothing reference to invoke.
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers, which is the state of a fresh object while XmlSerializer is
            ' filling it, the call does nothing.
            If (Not (propertyChangedHandler) Is Nothing) Then
                ' The name sent is a literal string supplied by the setter. Renaming a property
                ' without changing its literal would notify listeners under a name that no longer
                ' matches any property.
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Three-part code serialized under the parent's ProcessingCode element as TransactionType,
    ''' AccountType1 and AccountType2 in that order. It has its own event and RaisePropertyChanged,
    ''' which are entirely separate from the parent's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI200_InterchangeProcessingCode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each part is an unvalidated string; combining or padding the parts is left to the
        ''' caller.
        ''' </summary>
        Private transactionTypeField As String

        Private accountType1Field As String

        Private accountType2Field As String

        ''' <summary>
        ''' Order:=0 through 2 fix the sequence of the three parts inside the element, whatever
        ''' order the caller assigns them in.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property TransactionType() As String
            Get
                Return Me.transactionTypeField
            End Get
            Set
                Me.transactionTypeField = value
                ' Only subscribers of this nested object hear this; the parent message raises
                ' nothing for it.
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
        ''' Same snapshot-then-invoke pattern as the parent class, so it tolerates a handler being
        ''' removed concurrently.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Location group serialized under CardAcceptorNameOrLocation with four string children in
    ''' fixed order. A missing part is simply omitted rather than written as an empty element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ISO8583_FINACLE_MTI200_InterchangeCardAcceptorNameOrLocation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Name, street and city share one string, so any separators or fixed column widths must
        ''' already be in the assigned value.
        ''' </summary>
        Private nameStreetCityField As String

        Private postalCodeField As String

        Private regionCodeField As String

        Private countryCodeField As String

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property NameStreetCity() As String
            Get
                Return Me.nameStreetCityField
            End Get
            Set
                Me.nameStreetCityField = value
                Me.RaisePropertyChanged("NameStreetCity")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property RegionCode() As String
            Get
                Return Me.regionCodeField
            End Get
            Set
                Me.regionCodeField = value
                Me.RaisePropertyChanged("RegionCode")
            End Set
        End Property

        ''' <summary>
        ''' Order:=3 makes the country code the last child of the location group.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property CountryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
                Me.RaisePropertyChanged("CountryCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises notifications for this location object only; the parent learns of nothing unless
        ''' the whole object is replaced.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One fee entry of the parent's AmountsFees array. The parent's XmlArrayItem names each
    ''' serialized instance AmountsFee regardless of this class's name, and IsNullable:=false there
    ''' means entries are not written with an explicit nil marker.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18060"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://schemas.hp.com/FinancialServices/ISO8583/FINACLE")>  _
    Public Class ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFee
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private feeTypeCodeField As String

        Private feeCurrencyCodeField As String

        ''' <summary>
        ''' The fee amount is a nested object, not a string, so its inner values are reported by
        ''' that object and not by this entry.
        ''' </summary>
        Private amountFeeField As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountFee

        Private conversionRateField As String

        ''' <summary>
        ''' Same arrangement for the reconciliation fee: a nested object whose own changes never
        ''' reach this entry's listeners.
        ''' </summary>
        Private amountReconciliationFeeField As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee

        Private reconciliationFeeCurrencyCodeField As String

        ''' <summary>
        ''' Order:=0 to 5 put the fee type, currency, amount, rate, reconciliation amount and
        ''' reconciliation currency in that order within each AmountsFee element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property FeeTypeCode() As String
            Get
                Return Me.feeTypeCodeField
            End Get
            Set
                Me.feeTypeCodeField = value
                Me.RaisePropertyChanged("FeeTypeCode")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property FeeCurrencyCode() As String
            Get
                Return Me.feeCurrencyCodeField
            End Get
            Set
                Me.feeCurrencyCodeField = value
                Me.RaisePropertyChanged("FeeCurrencyCode")
            End Set
        End Property

        ''' <summary>
        ''' Replacing the nested amount raises AmountFee here, while editing its contents does not.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property AmountFee() As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountFee
            Get
                Return Me.amountFeeField
            End Get
            Set
                Me.amountFeeField = value
                Me.RaisePropertyChanged("AmountFee")
            End Set
        End Property

        ''' <summary>
        ''' Kept as an unparsed string, like the message-level rates, so any decimal position must
        ''' already be encoded in the value.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ConversionRate() As String
            Get
                Return Me.conversionRateField
            End Get
            Set
                Me.conversionRateField = value
                Me.RaisePropertyChanged("ConversionRate")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property AmountReconciliationFee() As ArrayOfISO8583_FINACLE_MTI200_InterchangeAmountsFeeAmountsFeeAmountReconciliationFee
            Get
                Return Me.amountReconciliationFeeField
            End Get
            Set
                Me.amountReconciliationFeeField = value
                Me.RaisePropertyChanged("AmountReconciliationFee")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property ReconciliationFeeCurrencyCode() As String
            Get
                Return Me.reconciliationFeeCurrencyCodeField
            End Get
            Set
                Me.reconciliationFeeCurrencyCodeField = value
                Me.RaisePropertyChanged("ReconciliationFeeCurrencyCode")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Notifies listeners of this single fee entry only. Neither the parent message nor the
        ''' array is told that an entry changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChangedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChangedHandler) Is Nothing) Then
                propertyChangedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
