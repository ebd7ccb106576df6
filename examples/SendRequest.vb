' Example: sends the request XML file named on the command line through SendAndReceive and prints
' the reply, or the cause of the failure. The endpoint comes from App.config.
Imports FinnacleWSConnector

Module SendRequest

    Function Main(ByVal args As String()) As Integer
        Try
            Console.WriteLine(New clsFinnacleWSServiceConnector().SendAndReceive(IO.File.ReadAllText(args(0))))
            Return 0
        Catch ex As FinnacleWSConnectorException
            Console.WriteLine(ex.InnerException.Message)
            Return 1
        End Try
    End Function

End Module
