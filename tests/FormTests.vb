' Runs frmMyEOQ as the program does, against the running back end.
Public Class FormTests

    ''' <summary>
    ''' Calling Show, not only the constructor, raises the form's Load event, so each test sees the
    ''' form after its load work has run.
    ''' </summary>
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
        ' Climbing four directories from the test output reaches the Hunts.xml that the service
        ' reads, so the expected rows match the live file.
        expected.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "002_TurkeyConnect", "src", "Hunts.xml"))
        Using frm As Form = ShownForm()
            Dim hunts As DataSet = CType(CType(frm.Controls("dgHunts"), DataGrid).DataSource, DataSet)
            Assert.Equal(NamesOf(expected), NamesOf(hunts))
        End Using
    End Sub

    Private Shared Function NamesOf(ByVal ds As DataSet) As String()
        ' Compares only the Name column of the first table, in row order.
        Return ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("Name"))).ToArray()
    End Function

    <Fact>
    Public Sub ComputeEOQShowsTheEOQOfTheBoxes()
        Using frm As Form = ShownForm()
            ComputeEOQ(frm, "1000", "5", "10")
            ' The expected value is the square root of 2 × 1000 × 10 / 5, which is the square root
            ' of 4000.
            Assert.Equal("63.2455532033676", frm.Controls("lblEOQ").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ComputeEOQWithAnEmptyBoxShowsTheConversionError()
        Using frm As Form = ShownForm()
            ComputeEOQ(frm, "", "5", "10")
            ' The label is expected to show the text of Visual Basic's conversion error for the
            ' empty demand box, rather than the test receiving the exception.
            Assert.Equal("Conversion from string """" to type 'Integer' is not valid.", frm.Controls("lblEOQ").Text)
        End Using
    End Sub

    Private Shared Sub ComputeEOQ(ByVal frm As Form, ByVal demand As String, ByVal hc As String, ByVal oc As String)
        frm.Controls("txtDemand").Text = demand
        frm.Controls("txtHC").Text = hc
        frm.Controls("txtOC").Text = oc
        CType(frm.Controls("btnEOQ"), Button).PerformClick()
    End Sub

End Class
