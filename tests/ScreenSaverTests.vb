Public Class ScreenSaverTests
    Implements IDisposable

    ' Form1 reads its picture from the folder of the program that runs it, which under the test
    ' runner is the test host's folder: the picture that the build shipped is put there meanwhile.
    Private ReadOnly picture As String = Path.Combine(Application.StartupPath, "hansologun.png")
    Private ReadOnly placed As Boolean = Not File.Exists(picture)

    Public Sub New()
        If placed Then File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hansologun.png"), picture)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If placed Then File.Delete(picture)
    End Sub

    <Fact>
    Public Sub ShowsThePicture()
        Using form As New VideoTrailerScreenSaver.Form1
            form.Show()
            Assert.NotNull(CType(form.Controls("PicLaserGun"), PictureBox).Image)
        End Using
    End Sub

    <Fact>
    Public Sub EachTickShiftsThePictureDownLeftAndBack()
        Using form As New VideoTrailerScreenSaver.Form1
            form.Show()
            Dim box As Control = form.Controls("PicLaserGun")
            Dim start As Point = box.Location
            Dim moves As New List(Of Point)
            AddHandler box.LocationChanged, Sub() moves.Add(box.Location)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            While clock.ElapsedMilliseconds < 3500
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.Equal({New Point(start.X - 5, start.Y + 5), start}, moves)
        End Using
    End Sub
End Class
