<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class importf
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
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(importf))
        Me.VisualStudio2012LightTheme1 = New Telerik.WinControls.Themes.VisualStudio2012LightTheme()
        Me.importbtn = New Telerik.WinControls.UI.RadButton()
        Me.openbtn = New Telerik.WinControls.UI.RadButton()
        Me.dgrid = New Telerik.WinControls.UI.RadGridView()
        Me.lhelp = New System.Windows.Forms.Label()
        CType(Me.importbtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.openbtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'importbtn
        '
        Me.importbtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.importbtn.Location = New System.Drawing.Point(391, 45)
        Me.importbtn.Name = "importbtn"
        Me.importbtn.Size = New System.Drawing.Size(121, 30)
        Me.importbtn.TabIndex = 0
        Me.importbtn.Text = "وارد کردن اطلاعات"
        Me.importbtn.ThemeName = "VisualStudio2012Light"
        '
        'openbtn
        '
        Me.openbtn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.openbtn.Location = New System.Drawing.Point(518, 45)
        Me.openbtn.Name = "openbtn"
        Me.openbtn.Size = New System.Drawing.Size(121, 30)
        Me.openbtn.TabIndex = 1
        Me.openbtn.Text = "انتخاب فایل"
        Me.openbtn.ThemeName = "VisualStudio2012Light"
        '
        'dgrid
        '
        Me.dgrid.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dgrid.Location = New System.Drawing.Point(13, 90)
        Me.dgrid.MasterTemplate.AllowAddNewRow = False
        Me.dgrid.MasterTemplate.AllowDeleteRow = False
        Me.dgrid.MasterTemplate.AllowEditRow = False
        Me.dgrid.MasterTemplate.EnableSorting = False
        Me.dgrid.MasterTemplate.ShowColumnHeaders = False
        Me.dgrid.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.dgrid.Name = "dgrid"
        Me.dgrid.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dgrid.ShowGroupPanel = False
        Me.dgrid.Size = New System.Drawing.Size(627, 261)
        Me.dgrid.TabIndex = 2
        Me.dgrid.Text = "اطلاعات ترازنامه، سود و زیان و اطلاعات متفرقه"
        Me.dgrid.ThemeName = "VisualStudio2012Light"
        '
        'lhelp
        '
        Me.lhelp.AutoSize = True
        Me.lhelp.Font = New System.Drawing.Font("B Nazanin", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lhelp.Location = New System.Drawing.Point(58, 9)
        Me.lhelp.Name = "lhelp"
        Me.lhelp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lhelp.Size = New System.Drawing.Size(582, 24)
        Me.lhelp.TabIndex = 3
        Me.lhelp.Text = "لطفا فایل اطلاعات را انتخاب نمایید و پس از اطمینان از صحیح بودن اطلاعات روی وارد " & _
    "کردن اطلاعات کلیک نمایید."
        '
        'importf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 370)
        Me.Controls.Add(Me.lhelp)
        Me.Controls.Add(Me.dgrid)
        Me.Controls.Add(Me.openbtn)
        Me.Controls.Add(Me.importbtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(660, 400)
        Me.Name = "importf"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "وارد کردن اطلاعات"
        Me.ThemeName = "VisualStudio2012Light"
        CType(Me.importbtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.openbtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VisualStudio2012LightTheme1 As Telerik.WinControls.Themes.VisualStudio2012LightTheme
    Friend WithEvents importbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents openbtn As Telerik.WinControls.UI.RadButton
    Friend WithEvents dgrid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lhelp As System.Windows.Forms.Label
End Class
