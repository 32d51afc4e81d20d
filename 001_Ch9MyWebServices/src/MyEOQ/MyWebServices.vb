' Client proxy for a remote SOAP service with two operations: one returns a greeting string, the
' other returns a Decimal computed from three Integers. Each operation has a blocking form plus a
' Begin/End pair for asynchronous use. All of them go through the base class's Invoke calls to the
' address set in the constructor. Each End method must receive the IAsyncResult returned by its
' own Begin method.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace MyEOQ

    <System.Web.Services.WebServiceBindingAttribute(Name:="MyWebServicesSoap", [Namespace]:="http://services.example/"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class MyWebServices
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            Me.Url = "http://localhost/MyWebServices/MyWebServices.asmx"
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/HelloWorld", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function HelloWorld() As String
            ' No arguments are sent, and the first element of the reply array is the return value
            ' cast to String, so a missing value comes back as Nothing.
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
            ' Arguments are packed by position to match the parameter order, so MyEOQ(1200, 3, 50)
            ' sends {1200, 3, 50}. A Nothing reply casts to a Decimal of 0.
            Dim results() As Object = Me.Invoke("MyEOQ", New Object() {intDemand, intHC, intOC})
            Return CType(results(0), Decimal)
        End Function

        Public Function BeginMyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MyEOQ", New Object() {intDemand, intHC, intOC}, callback, asyncState)
        End Function

        Public Function EndMyEOQ(ByVal asyncResult As System.IAsyncResult) As Decimal
            ' EndInvoke blocks until the call from BeginMyEOQ completes and rethrows any SOAP
            ' fault or transport error here rather than at Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Decimal)
        End Function
    End Class
End Namespace
