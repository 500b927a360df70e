Partial Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents dafaatvarizbestankaran_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dafaatvarizbestankaran_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dafaatvarizbestankaran_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents dafaatvarizbestankaran_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents motevasethesabbestankaran_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents motevasethesabbestankaran_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents motevasethesabbestankaran_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents motevasethesabbestankaran_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents motevasethesabbestankaran_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents motevasethesabbestankaran_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents motevasethesabbestankaran_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents motevasethesabbestankaran_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents motevasethesabbestankaran_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents motevasethesabbestankaran_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents motevasethesabbestankaran_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents motevasethesabbestankaran_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents motevasethesabbestankaran_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents motevasethesabbestankaran_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents dovrevarizbestankaranmo_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents dovrevarizbestankaranmo_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaranmo_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents dovrevarizbestankaranmo_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents dovrevarizbestankaranmo_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents dovrevarizbestankaranmo_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents dovrevarizbestankaranmo_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents dovrevarizbestankaranmo_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaranmo_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaranmo_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovrevarizbestankaranmo_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovrevarizbestankaranmo_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovrevarizbestankaranmo_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents dovrevarizbestankaranmo_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents nesbatkalabesarmayedargardesh_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovregardeshamaliat As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents dovregardeshamaliat_btn_align As System.Windows.Forms.PictureBox
    Friend WithEvents dovregardeshamaliat_btn_pie As System.Windows.Forms.PictureBox
    Friend WithEvents dovregardeshamaliat_btn_line As System.Windows.Forms.PictureBox
    Friend WithEvents dovregardeshamaliat_btn_bar As System.Windows.Forms.PictureBox
    Friend WithEvents dovregardeshamaliat_btn_color As System.Windows.Forms.PictureBox
    Friend WithEvents dovregardeshamaliat_chart As Telerik.WinControls.UI.RadChart
    Friend WithEvents dovregardeshamaliat_lb_formula As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovregardeshamaliat_lb_kind As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovregardeshamaliat_lb_explain As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovregardeshamaliat_btn_chart_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovregardeshamaliat_lb_name As Telerik.WinControls.UI.RadLabel
    Friend WithEvents dovregardeshamaliat_btn_excel_exp As Telerik.WinControls.UI.RadButton
    Friend WithEvents dovregardeshamaliat_comp As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents dovregardeshamaliat_grid As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lb_celbtn_help As Telerik.WinControls.UI.RadLabel

End Class
