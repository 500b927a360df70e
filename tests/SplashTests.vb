''' <summary>The splash (loading) as the program starts it, its picture put up through Win32 at the centre.</summary>
Public Class SplashTests
    <Fact>
    Public Sub SplashCarriesItsPicture()
        Dim splash As New loading
        splash.Show()
        ' The messages the program's loop would handle next; Mono places the window among them.
        Application.DoEvents()
        Try
            Dim picture = CType(splash.BackgroundImage, Bitmap)
            Assert.Equal(New Size(700, 624), picture.Size)
            Assert.Equal(New Size(700, 624), splash.Size)
            Dim screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            Assert.Equal(New Point(CInt((screen.Width - 700) / 2), CInt((screen.Height - 624) / 2)), splash.Location)
            Assert.Equal(splash.FaceBitmap.GetPixel(350, 312).ToArgb(), picture.GetPixel(350, 312).ToArgb())
        Finally
            ' Hidden, not disposed: Mono still sends the window messages after Dispose, and the
            ' exception that loading's WndProc then raises would end the next test's modal box.
            splash.Hide()
        End Try
    End Sub
End Class
