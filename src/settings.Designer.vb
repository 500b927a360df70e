<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Me.lb_grids = New Telerik.WinControls.UI.RadLabel()
        Me.grid_list = New System.Windows.Forms.CheckedListBox()
        Me.btn_save = New Telerik.WinControls.UI.RadButton()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_grids
        '
        Me.lb_grids.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lb_grids.Location = New System.Drawing.Point(12, 12)
        Me.lb_grids.Name = "lb_grids"
        Me.lb_grids.Size = New System.Drawing.Size(360, 20)
        Me.lb_grids.Text = "رنگ آمیزی جدول ها"
        Me.lb_grids.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'grid_list
        '
        Me.grid_list.CheckOnClick = True
        Me.grid_list.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grid_list.Items.AddRange(New Object() {"فرم ثبت اطلاعات جدید", "ترازنامه", "خروجی اکسل", "سود و زیان", "اطلاعات متفرقه", "ترازنامه هم مقیاس", "سود و زیان هم مقیاس", "نسبت های مالی", "ورود از اکسل", "ویرایش اطلاعات", "سود عایدی هر سهم", "جریان نقدی هر سهم", "متوسط حساب بستانکاران", "سرمایه در گردش", "سایر"})
        Me.grid_list.Location = New System.Drawing.Point(12, 38)
        Me.grid_list.Name = "grid_list"
        Me.grid_list.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.grid_list.Size = New System.Drawing.Size(360, 290)
        '
        'btn_save
        '
        Me.btn_save.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btn_save.Location = New System.Drawing.Point(264, 338)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(108, 33)
        Me.btn_save.Text = "ذخیره"
        Me.btn_save.ThemeName = "VisualStudio2012Light"
        '
        'settings
        '
        Me.ClientSize = New System.Drawing.Size(384, 383)
        Me.Controls.Add(Me.lb_grids)
        Me.Controls.Add(Me.grid_list)
        Me.Controls.Add(Me.btn_save)
        Me.Name = "settings"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تنظیمات"
        Me.ThemeName = "VisualStudio2012Light"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lb_grids As Telerik.WinControls.UI.RadLabel
    Friend WithEvents grid_list As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_save As Telerik.WinControls.UI.RadButton
End Class
