' Client proxy bound to the same service address and operations as the MyEOQ proxy: a greeting
' string and a Decimal computed remotely from three Integers. The synchronous methods block on the
' base class's Invoke. Each Begin method starts the same request in the background, and its End
' counterpart collects the result, so every End call needs the IAsyncResult from the matching
' Begin.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace MyWorld

    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Web.Services.WebServiceBindingAttribute(Name:="MyWebServicesSoap", [Namespace]:="http://services.example/")> _
    Public Class MyWebServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            ' Url can be reassigned after construction to target another host, and every call made
            ' afterward uses the new value.
            Me.Url = "http://localhost/MyWebServices/MyWebServices.asmx"
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/HelloWorld", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function HelloWorld() As String
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Function BeginHelloWorld(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HelloWorld", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndHelloWorld(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/MyEOQ", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function MyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer) As Decimal
            ' Invoke reads the SOAP action and namespaces from this method's attribute by name,
            ' then serializes the three values in order. With 1200, 3 and 50, the request carries
            ' those numbers as intDemand, intHC and intOC.
            Dim results() As Object = Me.Invoke("MyEOQ", New Object() {intDemand, intHC, intOC})
            Return CType(results(0), Decimal)
        End Function

        Public Function BeginMyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MyEOQ", New Object() {intDemand, intHC, intOC}, callback, asyncState)
        End Function

        Public Function EndMyEOQ(ByVal asyncResult As System.IAsyncResult) As Decimal
            ' Returns results(0) from the finished call. A reply with no value converts to 0
            ' rather than failing.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Decimal)
        End Function
    End Class
End Namespace
