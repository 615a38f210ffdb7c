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
        Me.components = New System.ComponentModel.Container()
        Me.TmrPlayVideo = New System.Windows.Forms.Timer(Me.components)
        Me.PicLaserGun = New System.Windows.Forms.PictureBox()
        Me.GunTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicLaserGun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicLaserGun
        '
        Me.PicLaserGun.Location = New System.Drawing.Point(38, 140)
        Me.PicLaserGun.Name = "PicLaserGun"
        Me.PicLaserGun.Size = New System.Drawing.Size(131, 146)
        Me.PicLaserGun.TabIndex = 0
        Me.PicLaserGun.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.PicLaserGun)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.PicLaserGun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TmrPlayVideo As System.Windows.Forms.Timer
    Friend WithEvents PicLaserGun As System.Windows.Forms.PictureBox
    Friend WithEvents GunTimer As System.Windows.Forms.Timer

End Class
