' Stand-in for the MyWebServices server that the proxies MyWorld.MyWebServices,
' MyEOQ.MyWebServices and Ch_9_My_Web_Services.localhost1.MyWebServices call and that no part of
' this project holds. It answers the greeting and computes the EOQ from its arguments.
Imports System.Web.Services

<WebService(Namespace:="http://services.example/")> _
Public Class MyWebServices
    Inherits System.Web.Services.WebService

    <WebMethod()> _
    Public Function HelloWorld() As String
        Return "Hello World"
    End Function

    ''' <summary>
    ''' Economic order quantity: the square root of 2 × demand × order cost / holding cost.
    ''' </summary>
    <WebMethod()> _
    Public Function MyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer) As Decimal
        Return CDec(Math.Sqrt(2.0 * intDemand * intOC / intHC))
    End Function

End Class
