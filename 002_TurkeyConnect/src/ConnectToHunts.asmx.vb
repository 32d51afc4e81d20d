Imports System.Web.Services

''' <summary>
''' The hunts service. GoGetHunts reads the entrants of the hunting contest from Hunts.xml on
''' each call, so an edit of the file shows on the next one.
''' </summary>
<System.Web.Services.WebService(Namespace:="http://services.example/")> _
Public Class Service1
    Inherits System.Web.Services.WebService

    <WebMethod()> _
    Public Function GoGetHunts() As DataSet
        Dim dsHunts As New DataSet
        dsHunts.ReadXml(Server.MapPath("Hunts.xml"))
        Return dsHunts
    End Function

End Class
