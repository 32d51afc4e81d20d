' Example of the localhost1 library: prints the service's greeting and the EOQ of the demand,
' holding cost and order cost given on the command line.
Module Example

    Sub Main(ByVal args() As String)
        Dim ws As New Ch_9_My_Web_Services.localhost1.MyWebServices
        Console.WriteLine(ws.HelloWorld())
        Console.WriteLine(ws.MyEOQ(args(0), args(1), args(2)))
    End Sub

End Module
