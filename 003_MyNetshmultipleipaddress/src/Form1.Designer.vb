<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPartialIP = New System.Windows.Forms.TextBox()
        Me.TxtSubnet = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btnaddip = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtNumIP = New System.Windows.Forms.TextBox()
        Me.TxtGateway = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ip address without the last subnet(example: 10.97.16. or 10.97.)"
        '
        'TxtPartialIP
        '
        Me.TxtPartialIP.Location = New System.Drawing.Point(35, 50)
        Me.TxtPartialIP.Name = "TxtPartialIP"
        Me.TxtPartialIP.Size = New System.Drawing.Size(100, 20)
        Me.TxtPartialIP.TabIndex = 1
        '
        'TxtSubnet
        '
        Me.TxtSubnet.Location = New System.Drawing.Point(35, 103)
        Me.TxtSubnet.Name = "TxtSubnet"
        Me.TxtSubnet.Size = New System.Drawing.Size(100, 20)
        Me.TxtSubnet.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Subnet"
        '
        'Btnaddip
        '
        Me.Btnaddip.Location = New System.Drawing.Point(35, 227)
        Me.Btnaddip.Name = "Btnaddip"
        Me.Btnaddip.Size = New System.Drawing.Size(210, 23)
        Me.Btnaddip.TabIndex = 4
        Me.Btnaddip.Text = "Add multiple ip addresses"
        Me.Btnaddip.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Number of Ip addresses"
        '
        'TxtNumIP
        '
        Me.TxtNumIP.Location = New System.Drawing.Point(35, 157)
        Me.TxtNumIP.Name = "TxtNumIP"
        Me.TxtNumIP.Size = New System.Drawing.Size(100, 20)
        Me.TxtNumIP.TabIndex = 6
        '
        'TxtGateway
        '
        Me.TxtGateway.Location = New System.Drawing.Point(35, 201)
        Me.TxtGateway.Name = "TxtGateway"
        Me.TxtGateway.Size = New System.Drawing.Size(100, 20)
        Me.TxtGateway.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(38, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Gateway address"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 262)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TxtGateway)
        Me.Controls.Add(Me.TxtNumIP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btnaddip)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtSubnet)
        Me.Controls.Add(Me.TxtPartialIP)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Netsh IP address example in vb.net"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPartialIP As System.Windows.Forms.TextBox
    Friend WithEvents TxtSubnet As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btnaddip As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtNumIP As System.Windows.Forms.TextBox
    Friend WithEvents TxtGateway As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
