<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyEOQ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDemand = New System.Windows.Forms.TextBox
        Me.txtHC = New System.Windows.Forms.TextBox
        Me.txtOC = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEOQ = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnEOQ = New System.Windows.Forms.Button
        Me.dgHunts = New System.Windows.Forms.DataGrid
        CType(Me.dgHunts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'txtDemand
        '
        Me.txtDemand.Location = New System.Drawing.Point(120, 56)
        Me.txtDemand.Name = "txtDemand"
        Me.txtDemand.TabIndex = 1
        Me.txtDemand.Text = ""
        '
        'txtHC
        '
        Me.txtHC.Location = New System.Drawing.Point(120, 88)
        Me.txtHC.Name = "txtHC"
        Me.txtHC.TabIndex = 2
        Me.txtHC.Text = ""
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(120, 120)
        Me.txtOC.Name = "txtOC"
        Me.txtOC.TabIndex = 3
        Me.txtOC.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Demand:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Order cost:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Holding cost:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEOQ
        '
        Me.lblEOQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEOQ.Location = New System.Drawing.Point(296, 56)
        Me.lblEOQ.Name = "lblEOQ"
        Me.lblEOQ.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(232, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "EOQ:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEOQ
        '
        Me.btnEOQ.Location = New System.Drawing.Point(232, 96)
        Me.btnEOQ.Name = "btnEOQ"
        Me.btnEOQ.Size = New System.Drawing.Size(88, 23)
        Me.btnEOQ.TabIndex = 9
        Me.btnEOQ.Text = "Compute EOQ"
        '
        'dgHunts
        '
        Me.dgHunts.DataMember = ""
        Me.dgHunts.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgHunts.Location = New System.Drawing.Point(16, 160)
        Me.dgHunts.Name = "dgHunts"
        Me.dgHunts.Size = New System.Drawing.Size(384, 168)
        Me.dgHunts.TabIndex = 10
        '
        'frmMyEOQ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 338)
        Me.Controls.Add(Me.dgHunts)
        Me.Controls.Add(Me.btnEOQ)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblEOQ)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOC)
        Me.Controls.Add(Me.txtHC)
        Me.Controls.Add(Me.txtDemand)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmMyEOQ"
        Me.Text = "My EOQ"
        CType(Me.dgHunts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDemand As System.Windows.Forms.TextBox
    Friend WithEvents txtHC As System.Windows.Forms.TextBox
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblEOQ As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnEOQ As System.Windows.Forms.Button
    Friend WithEvents dgHunts As System.Windows.Forms.DataGrid

End Class
