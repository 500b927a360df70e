''' <summary>Shows the QR code of the contact details.</summary>
Public Class Qrcodeform
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Fill docking with Zoom scales the resource image to the form's client area while keeping its
    ''' proportions.
    ''' </summary>
    Friend WithEvents pic_qrcode As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Image = My.Resources.qrcode}

    Public Sub New()
        Me.ClientSize = New System.Drawing.Size(300, 300)
        ' Once added, the docked picture box takes the whole 300 by 300 client area set above.
        Me.Controls.Add(pic_qrcode)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "اطلاعات تماس"
        Me.ThemeName = "VisualStudio2012Light"
    End Sub
End Class
