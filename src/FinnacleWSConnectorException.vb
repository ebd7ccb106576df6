' Exception type that wraps every failure from SendAndReceive; the two-argument constructor keeps
' the original error as InnerException.
Imports System.Runtime.Serialization

<Serializable>
Public Class FinnacleWSConnectorException
    Inherits Exception

    Public Sub New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
