<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Signup
    Inherits Telerik.WinControls.UI.RadForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.lb_phone = New Telerik.WinControls.UI.RadLabel()
        Me.lb_email = New Telerik.WinControls.UI.RadLabel()
        Me.lb_tracking = New Telerik.WinControls.UI.RadLabel()
        Me.lb_version = New Telerik.WinControls.UI.RadLabel()
        Me.txt_name = New Telerik.WinControls.UI.RadTextBox()
        Me.txt_phone = New Telerik.WinControls.UI.RadTextBox()
        Me.txt_email = New Telerik.WinControls.UI.RadTextBox()
        Me.txt_tracking = New Telerik.WinControls.UI.RadTextBox()
        Me.cmb_version = New Telerik.WinControls.UI.RadDropDownList()
        Me.btn_request = New Telerik.WinControls.UI.RadButton()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_name
        '
        Me.lb_name.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_name.Location = New System.Drawing.Point(270, 18)
        Me.lb_name.Name = "lb_name"
        Me.lb_name.Size = New System.Drawing.Size(140, 20)
        Me.lb_name.Text = "نام و نام خانوادگی"
        Me.lb_name.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txt_name
        '
        Me.txt_name.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txt_name.Location = New System.Drawing.Point(15, 15)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(245, 27)
        Me.txt_name.ThemeName = "VisualStudio2012Light"
        '
        'lb_phone
        '
        Me.lb_phone.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_phone.Location = New System.Drawing.Point(270, 53)
        Me.lb_phone.Name = "lb_phone"
        Me.lb_phone.Size = New System.Drawing.Size(140, 20)
        Me.lb_phone.Text = "شماره تماس"
        Me.lb_phone.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txt_phone
        '
        Me.txt_phone.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txt_phone.Location = New System.Drawing.Point(15, 50)
        Me.txt_phone.Name = "txt_phone"
        Me.txt_phone.Size = New System.Drawing.Size(245, 27)
        Me.txt_phone.ThemeName = "VisualStudio2012Light"
        '
        'lb_email
        '
        Me.lb_email.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_email.Location = New System.Drawing.Point(270, 88)
        Me.lb_email.Name = "lb_email"
        Me.lb_email.Size = New System.Drawing.Size(140, 20)
        Me.lb_email.Text = "پست الکترونیک"
        Me.lb_email.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txt_email
        '
        Me.txt_email.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txt_email.Location = New System.Drawing.Point(15, 85)
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(245, 27)
        Me.txt_email.ThemeName = "VisualStudio2012Light"
        '
        'lb_tracking
        '
        Me.lb_tracking.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_tracking.Location = New System.Drawing.Point(270, 123)
        Me.lb_tracking.Name = "lb_tracking"
        Me.lb_tracking.Size = New System.Drawing.Size(140, 20)
        Me.lb_tracking.Text = "کد پیگیری"
        Me.lb_tracking.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txt_tracking
        '
        Me.txt_tracking.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txt_tracking.Location = New System.Drawing.Point(15, 120)
        Me.txt_tracking.Name = "txt_tracking"
        Me.txt_tracking.Size = New System.Drawing.Size(245, 27)
        Me.txt_tracking.ThemeName = "VisualStudio2012Light"
        '
        'lb_version
        '
        Me.lb_version.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_version.Location = New System.Drawing.Point(270, 158)
        Me.lb_version.Name = "lb_version"
        Me.lb_version.Size = New System.Drawing.Size(140, 20)
        Me.lb_version.Text = "نسخه درخواستی"
        Me.lb_version.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'cmb_version
        '
        Me.cmb_version.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cmb_version.Items.Add("چند شرکته")
        Me.cmb_version.Items.Add("تک شرکته")
        Me.cmb_version.Items.Add("نسخه نمایشی")
        Me.cmb_version.SelectedIndex = 0
        Me.cmb_version.Location = New System.Drawing.Point(15, 155)
        Me.cmb_version.Name = "cmb_version"
        Me.cmb_version.Size = New System.Drawing.Size(245, 27)
        '
        'btn_request
        '
        Me.btn_request.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btn_request.Location = New System.Drawing.Point(15, 195)
        Me.btn_request.Name = "btn_request"
        Me.btn_request.Size = New System.Drawing.Size(140, 33)
        Me.btn_request.Text = "ارسال درخواست"
        Me.btn_request.ThemeName = "VisualStudio2012Light"
        '
        'Signup
        '
        Me.ClientSize = New System.Drawing.Size(425, 245)
        Me.Controls.Add(Me.lb_name)
        Me.Controls.Add(Me.lb_phone)
        Me.Controls.Add(Me.lb_email)
        Me.Controls.Add(Me.lb_tracking)
        Me.Controls.Add(Me.lb_version)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.txt_phone)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.txt_tracking)
        Me.Controls.Add(Me.cmb_version)
        Me.Controls.Add(Me.btn_request)
        Me.Name = "Signup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "درخواست ثبت نرم افزار"
        Me.ThemeName = "VisualStudio2012Light"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lb_phone As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lb_email As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lb_tracking As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lb_version As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txt_name As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txt_phone As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txt_email As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txt_tracking As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmb_version As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btn_request As Telerik.WinControls.UI.RadButton
End Class
