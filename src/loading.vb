''' <summary>
''' Shows a borderless splash image with per-pixel transparency. loading supplies the bitmap, size
''' and centered position, and PerPixelAlphaForm makes the window layered and pushes the bitmap to
''' it. SetBitmap reads Handle, Left and Top, so loading calls it from Load only after positioning
''' the form. Every hit-test is answered as a caption, which lets the image be dragged from any
''' pixel.
''' </summary>
Public Class loading
    Inherits PerPixelAlphaForm
    ''' <summary>
    ''' Becomes SourceConstantAlpha: 255 keeps the image's own alpha unchanged, and lower values
    ''' fade the whole window.
    ''' </summary>
    Public TransAmount As Byte = 255
    Public FaceBitmap As Bitmap

    Public Sub New()
        FaceBitmap = My.Resources.first
    End Sub

    Private Sub loading_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MainTimer.Interval = 100
        MainTimer.Enabled = True
        Me.Size = New Size(700, 624)
        ' Centers the form on the primary screen, so on a 1920-pixel-wide screen Left is (1920 −
        ' 700) / 2 = 610.
        Me.Left = CInt((Screen.PrimaryScreen.Bounds.Width - Me.Width) / 2)
        Me.Top = CInt((Screen.PrimaryScreen.Bounds.Height - Me.Height) / 2)
        Me.ShowInTaskbar = False
        ' Copying into a new Bitmap yields a 32bpp ARGB image, the only format SetBitmap accepts.
        Dim tempBitmap = New Bitmap(FaceBitmap)
        SetBitmap(tempBitmap, TransAmount)
    End Sub

    Friend WithEvents MainTimer As New System.Windows.Forms.Timer

    Protected Overrides Sub WndProc(ByRef m As Message)
        Const HTCAPTION As Integer = 2
        Const WM_NCHITTEST As Integer = &H84

        If m.Msg = WM_NCHITTEST Then
            m.Result = New IntPtr(HTCAPTION)
            Return
        End If

        MyBase.WndProc(m)
    End Sub
End Class
Public Class PerPixelAlphaForm
    Inherits Form
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
    End Sub

    Public Sub SetBitmap(ByVal bitmap As Bitmap)
        SetBitmap(bitmap, 255)
    End Sub

    Public Sub SetBitmap(ByVal bitmap As Bitmap, ByVal opacity As Byte)
        If bitmap.PixelFormat <> Imaging.PixelFormat.Format32bppArgb Then
            Throw New ApplicationException("The bitmap must be 32ppp with alpha-channel.")
        End If

        Dim screenDc As IntPtr = Win32.GetDC(IntPtr.Zero)
        Dim memDc As IntPtr = Win32.CreateCompatibleDC(screenDc)
        Dim hBitmap As IntPtr = IntPtr.Zero
        Dim oldBitmap As IntPtr = IntPtr.Zero

        Try
            hBitmap = bitmap.GetHbitmap(Color.FromArgb(0))
            oldBitmap = Win32.SelectObject(memDc, hBitmap)

            Dim size As New Win32.Size(bitmap.Width, bitmap.Height)
            Dim pointSource As New Win32.Point(0, 0)
            Dim topPos As New Win32.Point(Left, Top)
            Dim blend As New Win32.BLENDFUNCTION()
            blend.BlendOp = Win32.AC_SRC_OVER
            blend.BlendFlags = 0
            blend.SourceConstantAlpha = opacity
            blend.AlphaFormat = Win32.AC_SRC_ALPHA

            Win32.UpdateLayeredWindow(Handle, screenDc, topPos, size, memDc, pointSource, 0, blend, Win32.ULW_ALPHA)
        Finally
            Win32.ReleaseDC(IntPtr.Zero, screenDc)
            If hBitmap <> IntPtr.Zero Then
                ' The original bitmap is selected back before DeleteObject, because GDI cannot
                ' delete a bitmap that is still selected into a DC.
                Win32.SelectObject(memDc, oldBitmap)
                Win32.DeleteObject(hBitmap)
            End If
            Win32.DeleteDC(memDc)
        End Try
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' 0x80000 is WS_EX_LAYERED, which UpdateLayeredWindow needs in order to draw this
            ' window.
            cp.ExStyle = cp.ExStyle Or &H80000
            Return cp
        End Get
    End Property
End Class
