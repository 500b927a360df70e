Partial Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents nesbatsoodekhales_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatsoodekhales_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatsoodekhales_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatsoodekhales_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatsoodekhales_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents nesbatsoodekhales_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatsoodekhales_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatsoodekhales_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents nesbatsoodekhales_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatsoodekhales_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents nesbatsoodekhales_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents nesbatsoodekhales_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents bazdehforoosh_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehforoosh_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehforoosh_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehforoosh_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehforoosh_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehforoosh_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehforoosh_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents bazdehforoosh_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehforoosh_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehforoosh_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehforoosh_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehforoosh_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehforoosh_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents bazdehforoosh_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents bazdehdaraie_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehdaraie_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehdaraie_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehdaraie_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehdaraie_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehdaraie_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehdaraie_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents bazdehdaraie_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehdaraie_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehdaraie_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehdaraie_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehdaraie_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehdaraie_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents bazdehdaraie_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents bazdehsarmaye_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehsarmaye_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehsarmaye_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehsarmaye_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehsarmaye_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehsarmaye_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents bazdehsarmaye_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents bazdehsarmaye_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehsarmaye_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents bazdehsarmaye_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents bazdehsarmaye_btn_excel_exp As Telerik.WinControls.UI.RadButton

End Class
