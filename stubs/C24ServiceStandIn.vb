' Stand-in for the bank's C24 processing service, which can't be had here. It hosts the generated
' contract over SOAP 1.1 (basicHttpBinding) at http://localhost:<port>/ and computes each MTI 210
' reply from the MTI 200 it receives. Start: mono C24ServiceStandIn.exe [port], default 8024.
Imports FinnacleWSConnector.FinnacleWebService

Public Class C24ServiceStandIn
    Implements HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap

    Public Function C24Transactions(ByVal request As C24TransactionsRequest) As C24TransactionsResponse Implements HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap.C24Transactions
        Dim m200 = request.ISO8583_FINACLE_MTI200_Interchange
        Dim m210 As New ISO8583_FINACLE_MTI210_Interchange()
        m210.ProcessingCode = New ISO8583_FINACLE_MTI210_InterchangeProcessingCode()
        m210.ProcessingCode.TransactionType = m200.ProcessingCode.TransactionType
        m210.ProcessingCode.AccountType1 = m200.ProcessingCode.AccountType1
        m210.ProcessingCode.AccountType2 = m200.ProcessingCode.AccountType2
        m210.STAN = m200.STAN
        m210.DateTimeLocalTransaction = m200.DateTimeLocalTransaction
        m210.DateSettlement = m200.DateSettlement
        m210.DateCapture = m200.DateCapture
        m210.AcquirerID = m200.AcquirerID
        m210.ExtendedPAN = m200.ExtendedPAN
        m210.RRN = m200.RRN
        m210.DCCID = m200.DCCID
        m210.PrivateUse125 = m200.PrivateUse125
        ' 000 approves; 110 (invalid amount) when an amount is given that is not a number.
        m210.ActionCode = If(m200.AmountTransaction Is Nothing OrElse IsNumeric(m200.AmountTransaction), "000", "110")
        ' Reports the fields the reply does not carry back, as the service received them.
        m210.AdditionalPrivateData = String.Join("|", m200.FunctionCode, m200.AcID1, m200.AcID2, m200.AmountTransaction, m200.TransactionCurrencyCode)
        Return New C24TransactionsResponse(m210)
    End Function

    Public Shared Function Start(ByVal port As Integer) As ServiceHost
        Dim host As New ServiceHost(GetType(C24ServiceStandIn), New Uri("http://localhost:" & port & "/"))
        host.AddServiceEndpoint(GetType(HP_Solutions_FSI_ISO8583_C24ProcessingService_ChannelTransactionsPortSoap), New BasicHttpBinding(), "")
        host.Open()
        Return host
    End Function

    Public Shared Sub Main(ByVal args As String())
        Dim host = Start(If(args.Length > 0, CInt(args(0)), 8024))
        Console.WriteLine("C24 stand-in listening on " & host.BaseAddresses(0).ToString() & "; Ctrl+C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Class
