' Client proxy for a remote SOAP operation that returns a DataSet, callable either blocking
' through GoGetHunts or asynchronously through BeginGoGetHunts and EndGoGetHunts. All three route
' through the base class's Invoke machinery to the address set in the constructor.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace HuntConnection

    <System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://services.example/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            Me.Url = "http://localhost/TurkeyConnect/ConnectToHunts.asmx"
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://services.example/GoGetHunts", RequestNamespace:="http://services.example/", ResponseNamespace:="http://services.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GoGetHunts() As System.Data.DataSet
            ' Invoke finds this method by name to read its SOAP attribute. It sends an empty
            ' argument array because the operation takes no parameters, and puts the return value
            ' first in the reply.
            Dim results() As Object = Me.Invoke("GoGetHunts", New Object(-1) {})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Function BeginGoGetHunts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GoGetHunts", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGoGetHunts(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke waits for the call started by BeginGoGetHunts and raises any fault it
            ' carried. A Nothing reply casts to Nothing.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function
    End Class
End Namespace
