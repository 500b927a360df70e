<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RadForm1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadForm1))
        Dim TableViewDefinition5 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim TableViewDefinition6 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim Corners7 As Telerik.Charting.Styles.Corners = New Telerik.Charting.Styles.Corners()
        Dim GradientElement31 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement32 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement33 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim ChartMargins4 As Telerik.Charting.Styles.ChartMargins = New Telerik.Charting.Styles.ChartMargins()
        Dim ChartMargins5 As Telerik.Charting.Styles.ChartMargins = New Telerik.Charting.Styles.ChartMargins()
        Dim ChartMargins6 As Telerik.Charting.Styles.ChartMargins = New Telerik.Charting.Styles.ChartMargins()
        Dim ChartPaddings2 As Telerik.Charting.Styles.ChartPaddings = New Telerik.Charting.Styles.ChartPaddings()
        Dim ChartSeries3 As Telerik.Charting.ChartSeries = New Telerik.Charting.ChartSeries()
        Dim GradientElement34 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement35 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement36 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim ChartSeries4 As Telerik.Charting.ChartSeries = New Telerik.Charting.ChartSeries()
        Dim GradientElement37 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement38 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Dim GradientElement39 As Telerik.Charting.GradientElement = New Telerik.Charting.GradientElement()
        Me.radComboBox1 = New Telerik.WinControls.UI.RadMultiColumnComboBox()
        Me.VisualStudio2012LightTheme1 = New Telerik.WinControls.Themes.VisualStudio2012LightTheme()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.dgrid = New Telerik.WinControls.UI.RadGridView()
        Me.rchart = New Telerik.WinControls.UI.RadChart()
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton3 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton4 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton5 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton6 = New Telerik.WinControls.UI.RadButton()
        Me.RadProgressBar1 = New Telerik.WinControls.UI.RadProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tt = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.radComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radComboBox1.EditorControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radComboBox1.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrid.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rchart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'radComboBox1
        '
        resources.ApplyResources(Me.radComboBox1, "radComboBox1")
        '
        '
        '
        Me.radComboBox1.EditorControl.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.radComboBox1.EditorControl, "radComboBox1.NestedRadGridView")
        '
        '
        '
        Me.radComboBox1.EditorControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radComboBox1.EditorControl.MasterTemplate.AllowAddNewRow = False
        Me.radComboBox1.EditorControl.MasterTemplate.AllowCellContextMenu = False
        Me.radComboBox1.EditorControl.MasterTemplate.AllowColumnChooser = False
        Me.radComboBox1.EditorControl.MasterTemplate.EnableGrouping = False
        Me.radComboBox1.EditorControl.MasterTemplate.ShowFilteringRow = False
        Me.radComboBox1.EditorControl.MasterTemplate.ViewDefinition = TableViewDefinition5
        Me.radComboBox1.EditorControl.Name = "NestedRadGridView"
        Me.radComboBox1.EditorControl.ReadOnly = True
        Me.radComboBox1.EditorControl.ShowGroupPanel = False
        Me.radComboBox1.Name = "radComboBox1"
        Me.radComboBox1.TabStop = False
        '
        'RadButton1
        '
        resources.ApplyResources(Me.RadButton1, "RadButton1")
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.ThemeName = "VisualStudio2012Light"
        '
        'dgrid
        '
        resources.ApplyResources(Me.dgrid, "dgrid")
        '
        '
        '
        Me.dgrid.MasterTemplate.AllowAddNewRow = False
        Me.dgrid.MasterTemplate.AllowColumnReorder = False
        Me.dgrid.MasterTemplate.AllowDeleteRow = False
        Me.dgrid.MasterTemplate.AllowDragToGroup = False
        Me.dgrid.MasterTemplate.AllowEditRow = False
        Me.dgrid.MasterTemplate.EnableGrouping = False
        Me.dgrid.MasterTemplate.ViewDefinition = TableViewDefinition6
        Me.dgrid.Name = "dgrid"
        Me.dgrid.ReadOnly = True
        Me.dgrid.ShowGroupPanel = False
        Me.dgrid.ThemeName = "VisualStudio2012Light"
        '
        'rchart
        '
        resources.ApplyResources(Me.rchart, "rchart")
        Me.rchart.Appearance.Border.Color = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(222, Byte), Integer))
        Corners7.BottomLeft = Telerik.Charting.Styles.CornerType.Bevel
        Corners7.BottomRight = Telerik.Charting.Styles.CornerType.Bevel
        Corners7.RoundSize = 7
        Corners7.TopLeft = Telerik.Charting.Styles.CornerType.Bevel
        Corners7.TopRight = Telerik.Charting.Styles.CornerType.Bevel
        Me.rchart.Appearance.Corners = Corners7
        GradientElement31.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        GradientElement32.Color = System.Drawing.Color.White
        GradientElement32.Position = 0.5!
        GradientElement33.Color = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        GradientElement33.Position = 1.0!
        Me.rchart.Appearance.FillStyle.FillSettings.ComplexGradient.AddRange(New Telerik.Charting.GradientElement() {GradientElement31, GradientElement32, GradientElement33})
        Me.rchart.Appearance.FillStyle.FillType = Telerik.Charting.Styles.FillType.ComplexGradient
        Me.rchart.AutoLayout = True
        ChartMargins4.Left = CType(resources.GetObject("ChartMargins4.Left"), Telerik.Charting.Styles.Unit)
        ChartMargins4.Top = CType(resources.GetObject("ChartMargins4.Top"), Telerik.Charting.Styles.Unit)
        Me.rchart.ChartTitle.Appearance.Dimensions.Margins = ChartMargins4
        Me.rchart.ChartTitle.Appearance.FillStyle.MainColor = System.Drawing.Color.Empty
        Me.rchart.ChartTitle.TextBlock.Appearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.rchart.ChartTitle.TextBlock.Appearance.TextProperties.Font = New System.Drawing.Font("Verdana", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.rchart.Legend.Appearance.Border.Color = System.Drawing.Color.Empty
        ChartMargins5.Bottom = CType(resources.GetObject("ChartMargins5.Bottom"), Telerik.Charting.Styles.Unit)
        ChartMargins5.Right = CType(resources.GetObject("ChartMargins5.Right"), Telerik.Charting.Styles.Unit)
        Me.rchart.Legend.Appearance.Dimensions.Margins = ChartMargins5
        Me.rchart.Legend.Appearance.FillStyle.MainColor = System.Drawing.Color.Empty
        Me.rchart.Legend.Appearance.ItemMarkerAppearance.Figure = "Rectangle"
        Me.rchart.Legend.Appearance.ItemTextAppearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.rchart.Legend.Appearance.Visible = False
        Me.rchart.Legend.TextBlock.Appearance.Position.AlignedPosition = Telerik.Charting.Styles.AlignedPositions.Bottom
        Me.rchart.Legend.TextBlock.Appearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.rchart.Legend.Visible = False
        Me.rchart.Name = "rchart"
        Me.rchart.PlotArea.Appearance.Border.Color = System.Drawing.Color.WhiteSmoke
        ChartMargins6.Bottom = CType(resources.GetObject("ChartMargins6.Bottom"), Telerik.Charting.Styles.Unit)
        ChartMargins6.Left = CType(resources.GetObject("ChartMargins6.Left"), Telerik.Charting.Styles.Unit)
        ChartMargins6.Right = CType(resources.GetObject("ChartMargins6.Right"), Telerik.Charting.Styles.Unit)
        ChartMargins6.Top = CType(resources.GetObject("ChartMargins6.Top"), Telerik.Charting.Styles.Unit)
        Me.rchart.PlotArea.Appearance.Dimensions.Margins = ChartMargins6
        Me.rchart.PlotArea.Appearance.FillStyle.MainColor = System.Drawing.Color.Transparent
        Me.rchart.PlotArea.Appearance.FillStyle.SecondColor = System.Drawing.Color.Transparent
        Me.rchart.PlotArea.XAxis.Appearance.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.rchart.PlotArea.XAxis.Appearance.MajorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.rchart.PlotArea.XAxis.Appearance.MajorGridLines.Width = 0.0!
        Me.rchart.PlotArea.XAxis.Appearance.MajorTick.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.rchart.PlotArea.XAxis.Appearance.TextAppearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        ChartPaddings2.Bottom = CType(resources.GetObject("ChartPaddings2.Bottom"), Telerik.Charting.Styles.Unit)
        Me.rchart.PlotArea.XAxis.AxisLabel.Appearance.Dimensions.Paddings = ChartPaddings2
        Me.rchart.PlotArea.XAxis.AxisLabel.TextBlock.Appearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.rchart.PlotArea.XAxis.MinValue = 1.0R
        Me.rchart.PlotArea.YAxis.Appearance.Color = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.rchart.PlotArea.YAxis.Appearance.MajorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.rchart.PlotArea.YAxis.Appearance.MajorTick.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.rchart.PlotArea.YAxis.Appearance.MinorGridLines.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.rchart.PlotArea.YAxis.Appearance.MinorGridLines.Width = 0.0!
        Me.rchart.PlotArea.YAxis.Appearance.MinorTick.Color = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.rchart.PlotArea.YAxis.Appearance.TextAppearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.rchart.PlotArea.YAxis.AxisLabel.TextBlock.Appearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(119, Byte), Integer))
        Me.rchart.PlotArea.YAxis.MaxValue = 100.0R
        Me.rchart.PlotArea.YAxis.Step = 10.0R
        ChartSeries3.Appearance.Border.Color = System.Drawing.Color.Empty
        GradientElement34.Color = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        GradientElement35.Color = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        GradientElement35.Position = 0.5!
        GradientElement36.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(238, Byte), Integer))
        GradientElement36.Position = 1.0!
        ChartSeries3.Appearance.FillStyle.FillSettings.ComplexGradient.AddRange(New Telerik.Charting.GradientElement() {GradientElement34, GradientElement35, GradientElement36})
        ChartSeries3.Appearance.FillStyle.FillSettings.GradientMode = Telerik.Charting.Styles.GradientFillStyle.ScaledGradient
        ChartSeries3.Appearance.FillStyle.MainColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(141, Byte), Integer))
        ChartSeries3.Appearance.FillStyle.SecondColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(83, Byte), Integer))
        ChartSeries3.Appearance.TextAppearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        ChartSeries3.Name = "Series 1"
        ChartSeries4.Appearance.Border.Color = System.Drawing.Color.Empty
        GradientElement37.Color = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(122, Byte), Integer))
        GradientElement38.Color = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(80, Byte), Integer))
        GradientElement38.Position = 0.5!
        GradientElement39.Color = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(46, Byte), Integer))
        GradientElement39.Position = 1.0!
        ChartSeries4.Appearance.FillStyle.FillSettings.ComplexGradient.AddRange(New Telerik.Charting.GradientElement() {GradientElement37, GradientElement38, GradientElement39})
        ChartSeries4.Appearance.FillStyle.FillSettings.GradientMode = Telerik.Charting.Styles.GradientFillStyle.ScaledGradient
        ChartSeries4.Appearance.FillStyle.MainColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(104, Byte), Integer))
        ChartSeries4.Appearance.FillStyle.SecondColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(90, Byte), Integer))
        ChartSeries4.Appearance.TextAppearance.TextProperties.Color = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        ChartSeries4.Name = "Series 2"
        Me.rchart.Series.AddRange(New Telerik.Charting.ChartSeries() {ChartSeries3, ChartSeries4})
        Me.rchart.Skin = "Vista"
        '
        'RadButton2
        '
        resources.ApplyResources(Me.RadButton2, "RadButton2")
        Me.RadButton2.Name = "RadButton2"
        '
        'RadButton3
        '
        resources.ApplyResources(Me.RadButton3, "RadButton3")
        Me.RadButton3.Name = "RadButton3"
        '
        'RadButton4
        '
        resources.ApplyResources(Me.RadButton4, "RadButton4")
        Me.RadButton4.Name = "RadButton4"
        '
        'RadButton5
        '
        resources.ApplyResources(Me.RadButton5, "RadButton5")
        Me.RadButton5.Name = "RadButton5"
        '
        'RadButton6
        '
        resources.ApplyResources(Me.RadButton6, "RadButton6")
        Me.RadButton6.Name = "RadButton6"
        '
        'RadProgressBar1
        '
        resources.ApplyResources(Me.RadProgressBar1, "RadProgressBar1")
        Me.RadProgressBar1.Name = "RadProgressBar1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.IndianRed
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGreen
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Fuchsia
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'tt
        '
        resources.ApplyResources(Me.tt, "tt")
        Me.tt.Name = "tt"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'RadForm1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadProgressBar1)
        Me.Controls.Add(Me.radComboBox1)
        Me.Controls.Add(Me.RadButton6)
        Me.Controls.Add(Me.RadButton5)
        Me.Controls.Add(Me.RadButton4)
        Me.Controls.Add(Me.RadButton3)
        Me.Controls.Add(Me.RadButton2)
        Me.Controls.Add(Me.rchart)
        Me.Controls.Add(Me.dgrid)
        Me.Controls.Add(Me.RadButton1)
        Me.Name = "RadForm1"
        '
        '
        '
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ThemeName = "VisualStudio2012Light"
        CType(Me.radComboBox1.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radComboBox1.EditorControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rchart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VisualStudio2012LightTheme1 As Telerik.WinControls.Themes.VisualStudio2012LightTheme
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents dgrid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents rchart As Telerik.WinControls.UI.RadChart
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton5 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents radComboBox1 As Telerik.WinControls.UI.RadMultiColumnComboBox
    Friend WithEvents RadProgressBar1 As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tt As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
