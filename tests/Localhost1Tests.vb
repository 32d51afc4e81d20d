' Calls the MyWebServices service through the localhost1 proxy, against the running back end.
Public Class Localhost1Tests

    <Fact>
    Public Sub HelloWorldAnswersTheGreeting()
        Assert.Equal("Hello World", New Ch_9_My_Web_Services.localhost1.MyWebServices().HelloWorld())
    End Sub

    <Fact>
    Public Sub MyEOQAnswersThroughBeginAndEnd()
        Dim ws As New Ch_9_My_Web_Services.localhost1.MyWebServices
        Dim result As IAsyncResult = ws.BeginMyEOQ(1000, 5, 10, Nothing, Nothing)
        Assert.Equal(63.2455532033676D, ws.EndMyEOQ(result))
    End Sub

End Class
