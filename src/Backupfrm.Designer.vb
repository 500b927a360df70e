<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Backupfrm
    Inherits Telerik.WinControls.UI.RadForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Backupfrm))
        Me.VisualStudio2012LightTheme1 = New Telerik.WinControls.Themes.VisualStudio2012LightTheme()
        Me.bkpages = New Telerik.WinControls.UI.RadPageView()
        Me.mkbk = New Telerik.WinControls.UI.RadPageViewPage()
        Me.btn_close = New Telerik.WinControls.UI.RadButton()
        Me.btn_saveasBK = New Telerik.WinControls.UI.RadButton()
        Me.lb_exp = New System.Windows.Forms.Label()
        Me.btn_dir = New Telerik.WinControls.UI.RadButton()
        Me.lb_address = New Telerik.WinControls.UI.RadLabel()
        Me.txt_address = New Telerik.WinControls.UI.RadTextBox()
        Me.restorebk = New Telerik.WinControls.UI.RadPageViewPage()
        Me.btn_close_restore = New Telerik.WinControls.UI.RadButton()
        Me.btn_restore = New Telerik.WinControls.UI.RadButton()
        Me.lb_restore_xp = New System.Windows.Forms.Label()
        Me.btn_address_restore = New Telerik.WinControls.UI.RadButton()
        Me.lb_address_restore = New Telerik.WinControls.UI.RadLabel()
        Me.txt_address_restore = New Telerik.WinControls.UI.RadTextBox()
        Me.alert = New Telerik.WinControls.UI.RadDesktopAlert(Me.components)
        CType(Me.bkpages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bkpages.SuspendLayout()
        Me.mkbk.SuspendLayout()
        CType(Me.btn_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_saveasBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_dir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lb_address, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_address, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.restorebk.SuspendLayout()
        CType(Me.btn_close_restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_address_restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lb_address_restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_address_restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bkpages
        '
        Me.bkpages.Controls.Add(Me.mkbk)
        Me.bkpages.Controls.Add(Me.restorebk)
        Me.bkpages.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bkpages.Location = New System.Drawing.Point(12, 6)
        Me.bkpages.Name = "bkpages"
        Me.bkpages.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.bkpages.SelectedPage = Me.mkbk
        Me.bkpages.Size = New System.Drawing.Size(558, 156)
        Me.bkpages.TabIndex = 0
        Me.bkpages.Text = "پشتیبان"
        Me.bkpages.ThemeName = "VisualStudio2012Light"
        '
        'mkbk
        '
        Me.mkbk.Controls.Add(Me.btn_close)
        Me.mkbk.Controls.Add(Me.btn_saveasBK)
        Me.mkbk.Controls.Add(Me.lb_exp)
        Me.mkbk.Controls.Add(Me.btn_dir)
        Me.mkbk.Controls.Add(Me.lb_address)
        Me.mkbk.Controls.Add(Me.txt_address)
        Me.mkbk.ItemSize = New System.Drawing.SizeF(132.0!, 28.0!)
        Me.mkbk.Location = New System.Drawing.Point(5, 34)
        Me.mkbk.Name = "mkbk"
        Me.mkbk.Size = New System.Drawing.Size(548, 117)
        Me.mkbk.Text = "ایجاد فایل پشتیبان"
        '
        'btn_close
        '
        Me.btn_close.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_close.Location = New System.Drawing.Point(320, 78)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(108, 33)
        Me.btn_close.TabIndex = 22
        Me.btn_close.Text = "برگشت"
        Me.btn_close.ThemeName = "VisualStudio2012Light"
        '
        'btn_saveasBK
        '
        Me.btn_saveasBK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_saveasBK.Location = New System.Drawing.Point(434, 78)
        Me.btn_saveasBK.Name = "btn_saveasBK"
        Me.btn_saveasBK.Size = New System.Drawing.Size(108, 33)
        Me.btn_saveasBK.TabIndex = 21
        Me.btn_saveasBK.Text = "ذخیره پشتیبان"
        Me.btn_saveasBK.ThemeName = "VisualStudio2012Light"
        '
        'lb_exp
        '
        Me.lb_exp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lb_exp.AutoSize = True
        Me.lb_exp.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lb_exp.Location = New System.Drawing.Point(275, 9)
        Me.lb_exp.Name = "lb_exp"
        Me.lb_exp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_exp.Size = New System.Drawing.Size(270, 17)
        Me.lb_exp.TabIndex = 20
        Me.lb_exp.Text = "لطفا آدرس ذخیره فایل بک آپ را انتخاب نمایید "
        Me.lb_exp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_dir
        '
        Me.btn_dir.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_dir.Location = New System.Drawing.Point(134, 36)
        Me.btn_dir.Name = "btn_dir"
        Me.btn_dir.Size = New System.Drawing.Size(33, 27)
        Me.btn_dir.TabIndex = 10
        Me.btn_dir.Text = "..."
        Me.btn_dir.ThemeName = "VisualStudio2012Light"
        '
        'lb_address
        '
        Me.lb_address.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_address.Location = New System.Drawing.Point(456, 40)
        Me.lb_address.Name = "lb_address"
        Me.lb_address.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_address.Size = New System.Drawing.Size(89, 19)
        Me.lb_address.TabIndex = 9
        Me.lb_address.Text = "ذخیره در آدرس"
        Me.lb_address.TextAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lb_address.ThemeName = "VisualStudio2012Light"
        '
        'txt_address
        '
        Me.txt_address.AutoSize = False
        Me.txt_address.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_address.Location = New System.Drawing.Point(173, 36)
        Me.txt_address.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txt_address.Name = "txt_address"
        Me.txt_address.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_address.RootElement.MinSize = New System.Drawing.Size(0, 24)
        Me.txt_address.Size = New System.Drawing.Size(277, 27)
        Me.txt_address.TabIndex = 8
        Me.txt_address.ThemeName = "VisualStudio2012Light"
        '
        'restorebk
        '
        Me.restorebk.Controls.Add(Me.btn_close_restore)
        Me.restorebk.Controls.Add(Me.btn_restore)
        Me.restorebk.Controls.Add(Me.lb_restore_xp)
        Me.restorebk.Controls.Add(Me.btn_address_restore)
        Me.restorebk.Controls.Add(Me.lb_address_restore)
        Me.restorebk.Controls.Add(Me.txt_address_restore)
        Me.restorebk.ItemSize = New System.Drawing.SizeF(113.0!, 28.0!)
        Me.restorebk.Location = New System.Drawing.Point(5, 34)
        Me.restorebk.Name = "restorebk"
        Me.restorebk.Size = New System.Drawing.Size(548, 117)
        Me.restorebk.Text = "بازیابی اطلاعات"
        '
        'btn_close_restore
        '
        Me.btn_close_restore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_close_restore.Location = New System.Drawing.Point(320, 78)
        Me.btn_close_restore.Name = "btn_close_restore"
        Me.btn_close_restore.Size = New System.Drawing.Size(108, 33)
        Me.btn_close_restore.TabIndex = 28
        Me.btn_close_restore.Text = "برگشت"
        Me.btn_close_restore.ThemeName = "VisualStudio2012Light"
        '
        'btn_restore
        '
        Me.btn_restore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_restore.Location = New System.Drawing.Point(434, 78)
        Me.btn_restore.Name = "btn_restore"
        Me.btn_restore.Size = New System.Drawing.Size(108, 33)
        Me.btn_restore.TabIndex = 27
        Me.btn_restore.Text = "بازیابی پشتیبان"
        Me.btn_restore.ThemeName = "VisualStudio2012Light"
        '
        'lb_restore_xp
        '
        Me.lb_restore_xp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lb_restore_xp.AutoSize = True
        Me.lb_restore_xp.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lb_restore_xp.Location = New System.Drawing.Point(302, 9)
        Me.lb_restore_xp.Name = "lb_restore_xp"
        Me.lb_restore_xp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_restore_xp.Size = New System.Drawing.Size(243, 17)
        Me.lb_restore_xp.TabIndex = 26
        Me.lb_restore_xp.Text = "لطفا آدرس فایل پشتیبان را انتخاب نمایید "
        Me.lb_restore_xp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_address_restore
        '
        Me.btn_address_restore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btn_address_restore.Location = New System.Drawing.Point(134, 36)
        Me.btn_address_restore.Name = "btn_address_restore"
        Me.btn_address_restore.Size = New System.Drawing.Size(33, 27)
        Me.btn_address_restore.TabIndex = 25
        Me.btn_address_restore.Text = "..."
        Me.btn_address_restore.ThemeName = "VisualStudio2012Light"
        '
        'lb_address_restore
        '
        Me.lb_address_restore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_address_restore.Location = New System.Drawing.Point(456, 40)
        Me.lb_address_restore.Name = "lb_address_restore"
        Me.lb_address_restore.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_address_restore.Size = New System.Drawing.Size(86, 19)
        Me.lb_address_restore.TabIndex = 24
        Me.lb_address_restore.Text = "آدرس پشتیبان"
        Me.lb_address_restore.TextAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lb_address_restore.ThemeName = "VisualStudio2012Light"
        '
        'txt_address_restore
        '
        Me.txt_address_restore.AutoSize = False
        Me.txt_address_restore.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_address_restore.Location = New System.Drawing.Point(173, 36)
        Me.txt_address_restore.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txt_address_restore.Name = "txt_address_restore"
        Me.txt_address_restore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_address_restore.RootElement.MinSize = New System.Drawing.Size(0, 24)
        Me.txt_address_restore.Size = New System.Drawing.Size(277, 27)
        Me.txt_address_restore.TabIndex = 23
        Me.txt_address_restore.ThemeName = "VisualStudio2012Light"
        '
        'alert
        '
        Me.alert.AutoCloseDelay = 30
        Me.alert.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.alert.ThemeName = "VisualStudio2012Light"
        '
        'Backupfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 172)
        Me.Controls.Add(Me.bkpages)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(590, 205)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(590, 205)
        Me.Name = "Backupfrm"
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(590, 205)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ذخیره و بازیابی نسخه پشتیبان"
        Me.ThemeName = "VisualStudio2012Light"
        Me.TopMost = True
        CType(Me.bkpages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bkpages.ResumeLayout(False)
        Me.mkbk.ResumeLayout(False)
        Me.mkbk.PerformLayout()
        CType(Me.btn_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_saveasBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_dir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lb_address, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_address, System.ComponentModel.ISupportInitialize).EndInit()
        Me.restorebk.ResumeLayout(False)
        Me.restorebk.PerformLayout()
        CType(Me.btn_close_restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_address_restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lb_address_restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_address_restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VisualStudio2012LightTheme1 As Telerik.WinControls.Themes.VisualStudio2012LightTheme
    Friend WithEvents bkpages As Telerik.WinControls.UI.RadPageView
    Friend WithEvents mkbk As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents restorebk As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents lb_address As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txt_address As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btn_dir As Telerik.WinControls.UI.RadButton
    Friend WithEvents btn_close As Telerik.WinControls.UI.RadButton
    Friend WithEvents btn_saveasBK As Telerik.WinControls.UI.RadButton
    Friend WithEvents lb_exp As System.Windows.Forms.Label
    Friend WithEvents alert As Telerik.WinControls.UI.RadDesktopAlert
    Friend WithEvents btn_close_restore As Telerik.WinControls.UI.RadButton
    Friend WithEvents btn_restore As Telerik.WinControls.UI.RadButton
    Friend WithEvents lb_restore_xp As System.Windows.Forms.Label
    Friend WithEvents btn_address_restore As Telerik.WinControls.UI.RadButton
    Friend WithEvents lb_address_restore As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txt_address_restore As Telerik.WinControls.UI.RadTextBox
End Class
