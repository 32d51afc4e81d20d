Imports System.Data.SqlClient

''' <summary>
''' A box that fails the Integer conversion, or a service that fails, shows its message in place of the result.
''' </summary>
Public Class frmMyEOQ

    ' What happens next makes a call to the Web Service on Windows startup
    Private Sub frmMyEOQ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Retrieve the greeting

            Label1.Text = wsGreeting.HelloWorld

            ' Display the names of entrants in the hunting contest 
            dgHunts.DataSource = wsHunts.GoGetHunts
        Catch ex As Exception
            Label1.Text = ex.Message
        End Try
    End Sub

    ' What happens next makes a call to the EOQ Web Service on a button click
    Private Sub btnEOQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEOQ.Click
        Try
            ' Compute the EOQ
            lblEOQ.Text = wsEOQ.MyEOQ(txtDemand.Text, txtHC.Text, txtOC.Text)
        Catch ex As Exception
            lblEOQ.Text = ex.Message
        End Try
    End Sub

    ' Program variables which are Web Service class instances
    Private wsGreeting As New MyWorld.MyWebServices
    ''' <summary>
    ''' These are created during construction, so they exist before Load calls them.
    ''' </summary>
    Private wsEOQ As New MyEOQ.MyWebServices
    Private wsHunts As New HuntConnection.Service1

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmMyEOQ())
    End Sub

End Class
