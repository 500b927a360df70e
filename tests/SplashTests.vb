''' <summary>The splash (loading) as the program starts it, its picture put up through Win32.</summary>
Public Class SplashTests
    <Fact>
    Public Sub SplashCarriesItsPicture()
        Dim splash As New loading
        splash.Show()
        Try
            Dim picture = CType(splash.BackgroundImage, Bitmap)
            Assert.Equal(New Size(700, 624), picture.Size)
            Assert.Equal(New Size(700, 624), splash.Size)
            Assert.Equal(splash.FaceBitmap.GetPixel(350, 312).ToArgb(), picture.GetPixel(350, 312).ToArgb())
        Finally
            ' Hidden, not disposed: Mono still sends the window messages after Dispose, and the
            ' exception that loading's WndProc then raises would end the next test's modal box.
            splash.Hide()
        End Try
    End Sub
End Class
