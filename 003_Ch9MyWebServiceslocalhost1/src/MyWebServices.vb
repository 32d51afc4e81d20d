' A SOAP client proxy that sends document/literal requests over HTTP for two operations and turns
' their replies into typed values. One operation takes no arguments and returns a String. The
' other sends three integers and returns a Decimal. Each operation has a blocking call and a
' Begin/End pair. The pair needs the IAsyncResult from Begin to be handed to End on the same
' proxy.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.Web.Services.WebServiceBindingAttribute(Name:="MyWebServicesSoap", [Namespace]:="http://services.example/"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class MyWebServices
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Public Sub New()
        MyBase.New
        ' This default endpoint can be changed by setting Url before any call.
        Me.Url = "http://localhost/MyWebServices/MyWebServices.asmx"
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/HelloWorld", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function HelloWorld() As String
        ' The empty array matches the operation's lack of parameters. Invoke returns the reply's
        ' values in order, so the return value is element zero.
        Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
        Return CType(results(0),String)
    End Function
    
    Public Function BeginHelloWorld(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("HelloWorld", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndHelloWorld(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/MyEOQ", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function MyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer) As Decimal
        ' Invoke maps these values to the method's parameters by position, so the array order must
        ' match the signature.
        Dim results() As Object = Me.Invoke("MyEOQ", New Object() {intDemand, intHC, intOC})
        Return CType(results(0),Decimal)
    End Function
    
    Public Function BeginMyEOQ(ByVal intDemand As Integer, ByVal intHC As Integer, ByVal intOC As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("MyEOQ", New Object() {intDemand, intHC, intOC}, callback, asyncState)
    End Function
    
    Public Function EndMyEOQ(ByVal asyncResult As System.IAsyncResult) As Decimal
        ' EndInvoke waits for the reply if it is still pending, and raises any SOAP fault here
        ' rather than in BeginMyEOQ.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Decimal)
    End Function
End Class
