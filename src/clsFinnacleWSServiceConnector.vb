' Parses the caller's request XML, copies named fields into the MTI200 interchange object, sends
' it through a generated SOAP client and turns the MTI210 reply into a flat XML string.
' SendAndReceive is the only public entry point: it loads the text into an XmlDocument and hands
' it to CallISO. CallISO opens the client, maps the fields, calls the service, builds the reply
' through AddXMLNode and closes the client. Each call creates and closes its own client, so no
' connection is kept between calls.
Imports FinnacleWSConnector.FinnacleWebService

Public Class clsFinnacleWSServiceConnector

    Dim obj As New FinnacleWebService.C24TransactionsRequest
    ''' <summary>
    ''' The result looks like
    ''' "&lt;XML&gt;&lt;TransactionType&gt;..&lt;/TransactionType&gt;...&lt;/XML&gt;". Malformed
    ''' input, a missing required tag and a service error all reach the caller as the same wrapped
    ''' exception type.
    ''' </summary>
    Public Function SendAndReceive(ByVal RequestXml As String) As String
        Try

            Dim xmlRequestDoc As New Xml.XmlDocument
            ' LoadXml throws on text that is not well formed, and the Catch below wraps that error
            ' before any service call is made.
            xmlRequestDoc.LoadXml(RequestXml)
            Return CallISO(xmlRequestDoc)

        Catch ex As Exception
            ' The message is empty, so the real cause is only reachable through InnerException.
            Throw New FinnacleWSConnectorException("", ex)
        End Try
    End Function

    ''' <summary>
    ''' Required tags are read with (0).InnerText. When such a tag is absent, the list indexer
    ''' yields Nothing and InnerText throws, which ends the call before the service is reached.
    ''' AcID2, AmountTransaction and TransactionCurrencyCode are optional and are left unset when
    ''' missing.
    ''' </summary>
    Private Function CallISO(ByVal xmlRequestDoc As Xml.XmlDocument) As String

        Dim objISO8583C24TransactionsRequest As FinnacleWebService.C24TransactionsRequest = New FinnacleWebService.C24TransactionsRequest()
        objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange = New FinnacleWebService.ISO8583_FINACLE_MTI200_Interchange()
        objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.ProcessingCode = New FinnacleWebService.ISO8583_FINACLE_MTI200_InterchangeProcessingCode()
        Dim objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort As FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoapClient = New FinnacleWebService.HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoapClient()
        Dim objISO8583C24TransactionsResponse As FinnacleWebService.C24TransactionsResponse = New FinnacleWebService.C24TransactionsResponse()

        Try

            ' The client is opened before any field is mapped, so a bad request still opens a
            ' channel; the Finally block closes it on every path, or aborts it once it has faulted.
            objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort.Open()

            ' GetElementsByTagName searches the whole document in document order, so the first
            ' element with this name is used wherever it is nested. Values are copied as text,
            ' with no check on format or length.
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.ProcessingCode.TransactionType = xmlRequestDoc.GetElementsByTagName("TransactionType")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.ProcessingCode.AccountType1 = xmlRequestDoc.GetElementsByTagName("AccountType1")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.ProcessingCode.AccountType2 = xmlRequestDoc.GetElementsByTagName("AccountType2")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.STAN = xmlRequestDoc.GetElementsByTagName("STAN")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.DateTimeLocalTransaction = xmlRequestDoc.GetElementsByTagName("DateTimeLocalTransaction")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.DateSettlement = xmlRequestDoc.GetElementsByTagName("DateSettlement")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.DateCapture = xmlRequestDoc.GetElementsByTagName("DateCapture")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.FunctionCode = xmlRequestDoc.GetElementsByTagName("FunctionCode")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.AcquirerID = xmlRequestDoc.GetElementsByTagName("AcquirerID")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.ExtendedPAN = xmlRequestDoc.GetElementsByTagName("ExtendedPAN")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.RRN = xmlRequestDoc.GetElementsByTagName("RRN")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.AcID1 = xmlRequestDoc.GetElementsByTagName("AcID1")(0).InnerText
            ' Count is checked first, so a missing optional tag leaves the property at its default
            ' instead of throwing.
            If xmlRequestDoc.GetElementsByTagName("AcID2").Count > 0 Then
                objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.AcID2 = xmlRequestDoc.GetElementsByTagName("AcID2")(0).InnerText
            End If
            If xmlRequestDoc.GetElementsByTagName("AmountTransaction").Count > 0 Then
                objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.AmountTransaction = xmlRequestDoc.GetElementsByTagName("AmountTransaction")(0).InnerText
            End If
            If xmlRequestDoc.GetElementsByTagName("AmountsFees").Count > 0 Then
            End If

            If xmlRequestDoc.GetElementsByTagName("TransactionCurrencyCode").Count > 0 Then
                objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.TransactionCurrencyCode = xmlRequestDoc.GetElementsByTagName("TransactionCurrencyCode")(0).InnerText
            End If

            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.DCCID = xmlRequestDoc.GetElementsByTagName("DCCID")(0).InnerText
            objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange.PrivateUse125 = xmlRequestDoc.GetElementsByTagName("PrivateUse125")(0).InnerText


            ' Only the interchange part of the request object is sent, and the returned MTI210
            ' interchange is stored on the response object created above.
            objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange = objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort.C24Transactions(objISO8583C24TransactionsRequest.ISO8583_FINACLE_MTI200_Interchange)

            Dim xmlFinalResponse As New Xml.XmlDocument

            ' The reply root is named XML, and each field becomes a child element, added in this
            ' fixed order.
            Dim xmlRootElement As Xml.XmlElement = xmlFinalResponse.CreateElement("XML")
            xmlFinalResponse.AppendChild(xmlRootElement)

            ' The reply echoes most request fields but not FunctionCode, AcID1, AcID2, the amount
            ' or the currency code. It adds ActionCode and AdditionalPrivateData from the service.
            AddXMLNode(xmlFinalResponse, xmlRootElement, "TransactionType", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.ProcessingCode.TransactionType)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "AccountType1", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.ProcessingCode.AccountType1)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "AccountType2", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.ProcessingCode.AccountType2)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "STAN", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.STAN)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "DateTimeLocalTransaction", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.DateTimeLocalTransaction)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "DateSettlement", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.DateSettlement)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "DateCapture", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.DateCapture)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "AcquirerID", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.AcquirerID)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "ExtendedPAN", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.ExtendedPAN)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "RRN", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.RRN)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "ActionCode", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.ActionCode)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "AdditionalPrivateData", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.AdditionalPrivateData)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "DCCID", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.DCCID)
            AddXMLNode(xmlFinalResponse, xmlRootElement, "PrivateUse125", objISO8583C24TransactionsResponse.ISO8583_FINACLE_MTI210_Interchange.PrivateUse125)

            ' InnerXml gives the serialized root without an XML declaration, since none was added.
            Return xmlFinalResponse.InnerXml

        Catch ex As Exception
            Throw ex

        Finally
            If objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort.State = ServiceModel.CommunicationState.Faulted Then
                objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort.Abort()
            Else
                objHP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPort.Close()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Creates an element named strNode holding strNodeText as text and appends it under
    ''' parentNode. Markup characters in the text are escaped when the document is serialized.
    ''' Callers ignore the returned element.
    ''' </summary>
    Private Function AddXMLNode(ByVal xmlDoc As Xml.XmlDocument, ByVal parentNode As Xml.XmlElement, ByVal strNode As String, ByVal strNodeText As String) As Xml.XmlElement

        Dim xmlNode As Xml.XmlElement = xmlDoc.CreateElement(strNode)
        Dim xmlNodeText As Xml.XmlText = xmlDoc.CreateTextNode(strNodeText)
        parentNode.AppendChild(xmlNode)
        xmlNode.AppendChild(xmlNodeText)
        Return xmlNode

    End Function

End Class
