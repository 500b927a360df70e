' Stand-in for the user32.dll and gdi32.dll functions that the splash (PerPixelAlphaForm in
' loading.vb) calls. Those Windows DLLs cannot be had here, so the same members do the work in
' managed code: a memory DC remembers the bitmap selected into it, and UpdateLayeredWindow shows
' that bitmap on the form.

''' <summary>
''' The members of user32/gdi32 that the per-pixel-alpha splash uses.
''' A class, not a module, so that its Size and Point do not shadow System.Drawing's.
''' </summary>
Public NotInheritable Class Win32
    Public Const ULW_ALPHA As Integer = &H2
    Public Const AC_SRC_OVER As Byte = &H0
    Public Const AC_SRC_ALPHA As Byte = &H1

    Public Structure Size
        Public cx As Integer
        Public cy As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            cx = x
            cy = y
        End Sub
    End Structure

    Public Structure Point
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Structure

    Public Structure BLENDFUNCTION
        Public BlendOp As Byte
        Public BlendFlags As Byte
        Public SourceConstantAlpha As Byte
        Public AlphaFormat As Byte
    End Structure

    ' Every DC handed out, screen or memory, with the bitmap that is selected into it.
    Private Shared ReadOnly dcs As New Dictionary(Of IntPtr, IntPtr)
    Private Shared lastDc As Integer

    Public Shared Function GetDC(ByVal hWnd As IntPtr) As IntPtr
        Return CreateCompatibleDC(IntPtr.Zero)
    End Function

    Public Shared Function ReleaseDC(ByVal hWnd As IntPtr, ByVal hDC As IntPtr) As Integer
        Return If(dcs.Remove(hDC), 1, 0)
    End Function

    Public Shared Function CreateCompatibleDC(ByVal hDC As IntPtr) As IntPtr
        lastDc += 1
        Dim dc As New IntPtr(lastDc)
        dcs(dc) = IntPtr.Zero
        Return dc
    End Function

    Public Shared Function DeleteDC(ByVal hdc As IntPtr) As Boolean
        Return dcs.Remove(hdc)
    End Function

    ''' <summary>Selects a bitmap into a DC and returns the one it replaces.</summary>
    Public Shared Function SelectObject(ByVal hDC As IntPtr, ByVal hObject As IntPtr) As IntPtr
        Dim old As IntPtr
        If Not dcs.TryGetValue(hDC, old) Then Return IntPtr.Zero
        dcs(hDC) = hObject
        Return old
    End Function

    ''' <summary>
    ''' Under Mono an HBITMAP from GetHbitmap is a GDI+ image that managed code cannot free, so
    ''' there is nothing to delete; the caller only needs the call to succeed.
    ''' </summary>
    Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
        Return hObject <> IntPtr.Zero
    End Function

    ''' <summary>
    ''' Shows the bitmap selected into hdcSrc on the form of hwnd and moves the form to pptDst with
    ''' psize, with the blend's constant alpha as the form's opacity.
    ''' </summary>
    Public Shared Function UpdateLayeredWindow(ByVal hwnd As IntPtr, ByVal hdcDst As IntPtr, ByRef pptDst As Point, ByRef psize As Size, ByVal hdcSrc As IntPtr, ByRef pprSrc As Point, ByVal crKey As Integer, ByRef pblend As BLENDFUNCTION, ByVal dwFlags As Integer) As Boolean
        Dim form = TryCast(Control.FromHandle(hwnd), Form)
        Dim hBitmap As IntPtr
        If form Is Nothing OrElse Not dcs.TryGetValue(hdcSrc, hBitmap) OrElse hBitmap = IntPtr.Zero Then Return False
        form.BackgroundImageLayout = ImageLayout.None
        form.BackgroundImage = Image.FromHbitmap(hBitmap)
        ' Manual, so that Mono does not place the window again at its default location after Load.
        form.StartPosition = FormStartPosition.Manual
        form.Bounds = New Rectangle(pptDst.x, pptDst.y, psize.cx, psize.cy)
        form.Opacity = pblend.SourceConstantAlpha / 255
        Return True
    End Function
End Class
