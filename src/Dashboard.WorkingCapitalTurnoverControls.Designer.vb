Partial Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents dovrevarizbestankaran_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaran_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaran_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovrevarizbestankaran_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaran_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovrevarizbestankaran_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents dovrevarizbestankaran_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatkalabesarmayedargardesh_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents nesbatkalabesarmayedargardesh_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents nesbatkalabesarmayedargardesh_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents nesbatkalabesarmayedargardesh_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents nesbatkalabesarmayedargardesh_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents nesbatkalabesarmayedargardesh_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents nesbatkalabesarmayedargardesh_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents gardeshsarmayejari_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayejari_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayejari_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayejari_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayejari_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayejari_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayejari_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents gardeshsarmayejari_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayejari_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayejari_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents gardeshsarmayejari_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayejari_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents gardeshsarmayejari_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents gardeshsarmayejari_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents gardeshsarmayesabet_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayesabet_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayesabet_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayesabet_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayesabet_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayesabet_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents gardeshsarmayesabet_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents gardeshsarmayesabet_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayesabet_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayesabet_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents gardeshsarmayesabet_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gardeshsarmayesabet_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents gardeshsarmayesabet_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents gardeshsarmayesabet_grid As Telerik.WinControls.UI.RadGridView

End Class
