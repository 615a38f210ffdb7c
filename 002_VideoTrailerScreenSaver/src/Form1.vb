Imports System.Windows.Forms
Public Class Form1

    Private Sub GunTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GunTimer.Tick
        Dim Up, down As Point
        down.X = PicLaserGun.Location.X - 5
        down.Y = PicLaserGun.Location.Y + 5
        PicLaserGun.Location = down
        Me.Refresh()
        System.Threading.Thread.Sleep(200)

        ' Reverses the shift above, after it has shown for 200 ms, so each tick ends where it
        ' started: (38,140) to (33,145) and back.
        Up.X = PicLaserGun.Location.X + 5
        Up.Y = PicLaserGun.Location.Y - 5
        PicLaserGun.Location = Up


    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Throws if the picture is missing from the program folder.
        Dim GunImage As Image = Image.FromFile(IO.Path.Combine(Application.StartupPath(), "hansologun.png"))
        PicLaserGun.Image = GunImage
        GunTimer.Interval = 3000
        GunTimer.Start()
    End Sub


End Class
