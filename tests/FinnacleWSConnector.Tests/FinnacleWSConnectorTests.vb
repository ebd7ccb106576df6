' The service host and the configured port are shared, so the classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StandInFixture
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds the fixture once per class that asks for it, so the host listens before that
    ''' class's first test.
    ''' </summary>
    Public ReadOnly Host As ServiceHost = C24ServiceStandIn.C24ServiceStandIn.Start(ConfiguredPort())

    ' The port of the endpoint in this assembly's configuration, the one the connector calls.
    Public Shared Function ConfiguredPort() As Integer
        Dim client As ClientSection = ConfigurationManager.GetSection("system.serviceModel/client")
        ' Only the first client endpoint is read; its address Uri supplies the port.
        Return client.Endpoints(0).Address.Port
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing frees the port, so a class run after this one finds nothing listening there.
        Host.Close()
    End Sub

End Class

Public Class SendAndReceiveTests
    Implements IClassFixture(Of StandInFixture)

    Friend Const Request As String =
        "<Request><TransactionType>01</TransactionType><AccountType1>10</AccountType1><AccountType2>00</AccountType2>" &
        "<STAN>123456</STAN><DateTimeLocalTransaction>20261224114500</DateTimeLocalTransaction>" &
        "<DateSettlement>20261224</DateSettlement><DateCapture>20261225</DateCapture><FunctionCode>200</FunctionCode>" &
        "<AcquirerID>504642</AcquirerID><ExtendedPAN>4000001234567899</ExtendedPAN><RRN>636012345678</RRN>" &
        "<AcID1>0012010100001</AcID1><AcID2>0012010100002</AcID2><AmountTransaction>150000</AmountTransaction>" &
        "<TransactionCurrencyCode>INR</TransactionCurrencyCode><DCCID>ATM</DCCID><PrivateUse125>CARD</PrivateUse125></Request>"

    Friend Shared Function Send(ByVal requestXml As String) As XmlElement
        Dim reply As New XmlDocument
        reply.LoadXml(New FinnacleWSConnector.clsFinnacleWSServiceConnector().SendAndReceive(requestXml))
        Return reply.DocumentElement
    End Function

    <Fact>
    Public Sub CompleteRequestComesBackThroughTheService()
        Dim reply = Send(Request)

        Assert.Equal("XML", reply.Name)
        ' The AdditionalPrivateData element holds "200|0012010100001|0012010100002|150000|INR"
        ' itself, so it spans five segments between ActionCode "000" and DCCID "ATM".
        Assert.Equal("01|10|00|123456|20261224114500|20261224|20261225|504642|4000001234567899|636012345678|000|200|0012010100001|0012010100002|150000|INR|ATM|CARD",
                     String.Join("|", reply.ChildNodes.Cast(Of XmlNode)().Select(Function(n) n.InnerText)))
    End Sub

    <Fact>
    Public Sub BadRequestsThrowWithTheCauseInside()
        Dim notXml = Assert.Throws(Of FinnacleWSConnector.FinnacleWSConnectorException)(Sub() Send("STAN=123456"))
        Assert.IsType(Of XmlException)(notXml.InnerException)

        ' The cause survives serialization, as when the exception crosses an application domain.
        Dim stream As New IO.MemoryStream
        Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        formatter.Serialize(stream, notXml)
        ' Rewinds the stream so Deserialize reads from the start of what Serialize wrote.
        stream.Position = 0
        Dim copy As FinnacleWSConnector.FinnacleWSConnectorException = formatter.Deserialize(stream)
        Assert.IsType(Of XmlException)(copy.InnerException)

        Dim noStan = Assert.Throws(Of FinnacleWSConnector.FinnacleWSConnectorException)(Sub() Send(Request.Replace("<STAN>123456</STAN>", "")))
        Assert.IsType(Of NullReferenceException)(noStan.InnerException)
    End Sub

    <Fact>
    Public Sub AbsentOptionalTagsStillReachTheService()
        Dim reply = Send(Request.Replace("<AcID2>0012010100002</AcID2><AmountTransaction>150000</AmountTransaction>", "").Replace("<TransactionCurrencyCode>INR</TransactionCurrencyCode>", ""))

        Assert.Equal("000", reply("ActionCode").InnerText)
        Assert.Equal("200|0012010100001|||", reply("AdditionalPrivateData").InnerText)
    End Sub

    <Fact>
    Public Sub FirstElementOfANameIsUsedWhereverItIsNested()
        ' The nested STAN 654321 comes before the top-level 123456 in document order, so it is the
        ' one used.
        Dim reply = Send(Request.Replace("<Request>", "<Request><Card><Track><STAN>654321</STAN></Track></Card>"))

        Assert.Equal("654321", reply("STAN").InnerText)
    End Sub

End Class

Public Class NoServiceTests

    <Fact>
    Public Sub NoServiceListeningThrows()
        Dim ex = Assert.Throws(Of FinnacleWSConnector.FinnacleWSConnectorException)(Function() SendAndReceiveTests.Send(SendAndReceiveTests.Request))
        Assert.IsAssignableFrom(Of CommunicationException)(ex.InnerException)
    End Sub

End Class
