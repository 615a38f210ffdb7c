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
        Me.btnconvertbinary = New System.Windows.Forms.Button()
        Me.TxtBinary = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtDecimal = New System.Windows.Forms.TextBox()
        Me.btnbinarydecimal = New System.Windows.Forms.Button()
        Me.TxtHexidecimal = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnBinaryToHex = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnconvertbinary
        '
        Me.btnconvertbinary.Location = New System.Drawing.Point(58, 176)
        Me.btnconvertbinary.Name = "btnconvertbinary"
        Me.btnconvertbinary.Size = New System.Drawing.Size(169, 23)
        Me.btnconvertbinary.TabIndex = 0
        Me.btnconvertbinary.Text = "Convert to from decimal to binary"
        Me.btnconvertbinary.UseVisualStyleBackColor = True
        '
        'TxtBinary
        '
        Me.TxtBinary.Location = New System.Drawing.Point(281, 132)
        Me.TxtBinary.Name = "TxtBinary"
        Me.TxtBinary.Size = New System.Drawing.Size(109, 20)
        Me.TxtBinary.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Binary"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(112, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Decimal"
        '
        'TxtDecimal
        '
        Me.TxtDecimal.Location = New System.Drawing.Point(87, 132)
        Me.TxtDecimal.Name = "TxtDecimal"
        Me.TxtDecimal.Size = New System.Drawing.Size(100, 20)
        Me.TxtDecimal.TabIndex = 4
        '
        'btnbinarydecimal
        '
        Me.btnbinarydecimal.Location = New System.Drawing.Point(254, 176)
        Me.btnbinarydecimal.Name = "btnbinarydecimal"
        Me.btnbinarydecimal.Size = New System.Drawing.Size(161, 23)
        Me.btnbinarydecimal.TabIndex = 5
        Me.btnbinarydecimal.Text = "Convert from binary to decimal"
        Me.btnbinarydecimal.UseVisualStyleBackColor = True
        '
        'TxtHexidecimal
        '
        Me.TxtHexidecimal.Location = New System.Drawing.Point(470, 132)
        Me.TxtHexidecimal.Name = "TxtHexidecimal"
        Me.TxtHexidecimal.Size = New System.Drawing.Size(152, 20)
        Me.TxtHexidecimal.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(511, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Hexidecimal"
        '
        'BtnBinaryToHex
        '
        Me.BtnBinaryToHex.Location = New System.Drawing.Point(454, 176)
        Me.BtnBinaryToHex.Name = "BtnBinaryToHex"
        Me.BtnBinaryToHex.Size = New System.Drawing.Size(186, 23)
        Me.BtnBinaryToHex.TabIndex = 8
        Me.BtnBinaryToHex.Text = "Convert from Binary to Hexidecimal"
        Me.BtnBinaryToHex.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 262)
        Me.Controls.Add(Me.BtnBinaryToHex)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtHexidecimal)
        Me.Controls.Add(Me.btnbinarydecimal)
        Me.Controls.Add(Me.TxtDecimal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtBinary)
        Me.Controls.Add(Me.btnconvertbinary)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnconvertbinary As System.Windows.Forms.Button
    Friend WithEvents TxtBinary As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDecimal As System.Windows.Forms.TextBox
    Friend WithEvents btnbinarydecimal As System.Windows.Forms.Button
    Friend WithEvents TxtHexidecimal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnBinaryToHex As System.Windows.Forms.Button

End Class
