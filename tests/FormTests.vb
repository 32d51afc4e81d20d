' Runs frmMyEOQ as the program does, against the running back end.
Public Class FormTests

    Private Shared Function ShownForm() As Form
        Dim frm As New Ch_9_My_Web_Services.frmMyEOQ
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub LoadShowsTheGreeting()
        Using frm As Form = ShownForm()
            Assert.Equal("Hello World", frm.Controls("Label1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadBindsTheEntrantsOfHuntsXml()
        Dim expected As New DataSet
        expected.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "002_TurkeyConnect", "src", "Hunts.xml"))
        Using frm As Form = ShownForm()
            Dim hunts As DataSet = CType(CType(frm.Controls("dgHunts"), DataGrid).DataSource, DataSet)
            Assert.Equal(NamesOf(expected), NamesOf(hunts))
        End Using
    End Sub

    Private Shared Function NamesOf(ByVal ds As DataSet) As String()
        Return ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("Name"))).ToArray()
    End Function

    <Fact>
    Public Sub ComputeEOQShowsTheEOQOfTheBoxes()
        Using frm As Form = ShownForm()
            frm.Controls("txtDemand").Text = "1000"
            frm.Controls("txtHC").Text = "5"
            frm.Controls("txtOC").Text = "10"
            CType(frm.Controls("btnEOQ"), Button).PerformClick()
            Assert.Equal("63.2455532033676", frm.Controls("lblEOQ").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComputeEOQWithAnEmptyBoxThrows()
        Using frm As Form = ShownForm()
            frm.Controls("txtHC").Text = "5"
            frm.Controls("txtOC").Text = "10"
            Assert.Throws(Of InvalidCastException)(Sub() CType(frm.Controls("btnEOQ"), Button).PerformClick())
        End Using
    End Sub

End Class
