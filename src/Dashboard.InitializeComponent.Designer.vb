Partial Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.VisualStudio2012LightTheme1 = New Telerik.WinControls.Themes.VisualStudio2012LightTheme()
        Me.pages = New Telerik.WinControls.UI.RadPageView()
        Me.dashboardtab = New Telerik.WinControls.UI.RadPageViewPage()
        Me.lb_celbtn_help = New Telerik.WinControls.UI.RadLabel()
        Me.lb_pic_help1 = New System.Windows.Forms.Label()
        Me.lb_pic_help2 = New System.Windows.Forms.Label()
        Me.lb_pic_help3 = New System.Windows.Forms.Label()
        Me.pic_contact = New System.Windows.Forms.PictureBox()
        Me.btnsettings = New System.Windows.Forms.PictureBox()
        Me.celbtn7 = New System.Windows.Forms.PictureBox()
        Me.celbtn6 = New System.Windows.Forms.PictureBox()
        Me.celbtn5 = New System.Windows.Forms.PictureBox()
        Me.celbtn4 = New System.Windows.Forms.PictureBox()
        Me.dashboardshow = New Telerik.WinControls.UI.RadButton()
        Me.hsplit1 = New System.Windows.Forms.PictureBox()
        Me.searchbox = New Telerik.WinControls.UI.RadTextBox()
        Me.taraznameshow = New Telerik.WinControls.UI.RadButton()
        Me.vsplit1 = New System.Windows.Forms.PictureBox()
        Me.search_btn_pages = New System.Windows.Forms.PictureBox()
        Me.timegroup = New Telerik.WinControls.UI.RadGroupBox()
        Me.clock = New Telerik.WinControls.UI.RadClock()
        Me.lbtoday = New Telerik.WinControls.UI.RadLabel()
        Me.pic_help = New System.Windows.Forms.PictureBox()
        Me.cellbtnbg = New System.Windows.Forms.PictureBox()
        Me.celbtn0 = New System.Windows.Forms.PictureBox()
        Me.celbtn1 = New System.Windows.Forms.PictureBox()
        Me.celbtn2 = New System.Windows.Forms.PictureBox()
        Me.celbtn3 = New System.Windows.Forms.PictureBox()
        Me.newinfo = New Telerik.WinControls.UI.RadPageViewPage()
        Me.InsertPages = New Telerik.WinControls.UI.RadPageView()
        Me.tabInsertExcel = New Telerik.WinControls.UI.RadPageViewPage()
        Me.InstGrid = New Telerik.WinControls.UI.RadGridView()
        Me.openbtn = New Telerik.WinControls.UI.RadButton()
        Me.importbtn = New Telerik.WinControls.UI.RadButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbimporthlp = New Telerik.WinControls.UI.RadLabel()
        Me.InstCompany = New Telerik.WinControls.UI.RadDropDownList()
        Me.tabInsertForm = New Telerik.WinControls.UI.RadPageViewPage()
        Me.InstGrid2 = New Telerik.WinControls.UI.RadGridView()
        Me.InstbtnAddCol = New Telerik.WinControls.UI.RadButton()
        Me.lbimporthlp2 = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.importbtn2 = New Telerik.WinControls.UI.RadButton()
        Me.InstCompany2 = New Telerik.WinControls.UI.RadDropDownList()
        Me.tabInsertDb = New Telerik.WinControls.UI.RadPageViewPage()
        Me.lbInsertDb = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.importbtn3 = New Telerik.WinControls.UI.RadButton()
        Me.tabdovreselect = New Telerik.WinControls.UI.RadPageViewPage()
        Me.tabdovrezamani_com = New Telerik.WinControls.UI.RadDropDownList()
        Me.tabdovrezamani_lbl = New Telerik.WinControls.UI.RadLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.tabdovrezamani_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbhelpinsert = New Telerik.WinControls.UI.RadLabel()
        Me.vsplit2 = New System.Windows.Forms.PictureBox()
        Me.company = New Telerik.WinControls.UI.RadPageViewPage()
        Me.compGroup1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.lbcompselect1 = New Telerik.WinControls.UI.RadLabel()
        Me.compselect1 = New Telerik.WinControls.UI.RadDropDownList()
        Me.lbcompcomment1 = New Telerik.WinControls.UI.RadLabel()
        Me.compcommenttxt1 = New Telerik.WinControls.UI.RadTextBox()
        Me.lbcompname1 = New Telerik.WinControls.UI.RadLabel()
        Me.compnametxt1 = New Telerik.WinControls.UI.RadTextBox()
        Me.compDelbtn = New Telerik.WinControls.UI.RadButton()
        Me.compEditbtn = New Telerik.WinControls.UI.RadButton()
        Me.compGroup = New Telerik.WinControls.UI.RadGroupBox()
        Me.compAddbtn = New Telerik.WinControls.UI.RadButton()
        Me.lbcompcomment = New Telerik.WinControls.UI.RadLabel()
        Me.compCommenttxt = New Telerik.WinControls.UI.RadTextBox()
        Me.lbcompname = New Telerik.WinControls.UI.RadLabel()
        Me.compNametxt = New Telerik.WinControls.UI.RadTextBox()
        Me.editinfo = New Telerik.WinControls.UI.RadPageViewPage()
        Me.editexportbtn = New Telerik.WinControls.UI.RadButton()
        Me.editdelinfobtn = New Telerik.WinControls.UI.RadButton()
        Me.lbedityear = New Telerik.WinControls.UI.RadLabel()
        Me.lbeditcomp = New Telerik.WinControls.UI.RadLabel()
        Me.editcomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.lbedithlp = New Telerik.WinControls.UI.RadLabel()
        Me.editinfobtn = New Telerik.WinControls.UI.RadButton()
        Me.editgrid = New Telerik.WinControls.UI.RadGridView()
        Me.edityearlist = New Telerik.WinControls.UI.RadListView()
        Me.tarazname = New Telerik.WinControls.UI.RadPageViewPage()
        Me.taraznamePrint = New Telerik.WinControls.UI.RadButton()
        Me.lbtarazname = New Telerik.WinControls.UI.RadLabel()
        Me.taraznamecomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.taraznamegrid = New Telerik.WinControls.UI.RadGridView()
        Me.export_tarazname_btn = New Telerik.WinControls.UI.RadButton()
        Me.soodozian = New Telerik.WinControls.UI.RadPageViewPage()
        Me.soodozianPrint = New Telerik.WinControls.UI.RadButton()
        Me.export_soodozian_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbsoodozian = New Telerik.WinControls.UI.RadLabel()
        Me.soodoziancomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.soodoziangrid = New Telerik.WinControls.UI.RadGridView()
        Me.motefareghe = New Telerik.WinControls.UI.RadPageViewPage()
        Me.motefareghePrint = New Telerik.WinControls.UI.RadButton()
        Me.export_motefareghe_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbmotefareghe = New Telerik.WinControls.UI.RadLabel()
        Me.motefareghecomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.motefareghegrid = New Telerik.WinControls.UI.RadGridView()
        Me.taraznamehammeghyas = New Telerik.WinControls.UI.RadPageViewPage()
        Me.taraznamehammeghyasPrint = New Telerik.WinControls.UI.RadButton()
        Me.export_taraznamehammeghyas_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbtaraznamehammeghyas = New Telerik.WinControls.UI.RadLabel()
        Me.taraznamehammeghyascomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.taraznamehammeghyasgrid = New Telerik.WinControls.UI.RadGridView()
        Me.soodozianhammeghyas = New Telerik.WinControls.UI.RadPageViewPage()
        Me.soodozianhammeghyasPrint = New Telerik.WinControls.UI.RadButton()
        Me.export_soodozianhammeghyas_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbsoodozianhammeghyas = New Telerik.WinControls.UI.RadLabel()
        Me.soodozianhammeghyascomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.soodozianhammeghyasgrid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatha = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbathaprint = New Telerik.WinControls.UI.RadButton()
        Me.export_nesbatha_btn = New Telerik.WinControls.UI.RadButton()
        Me.lbnesbatha = New Telerik.WinControls.UI.RadLabel()
        Me.nesbathacomp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbathagrid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatjari = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatjari_lb_explain = New System.Windows.Forms.TextBox()
        Me.nesbatjariPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatjari_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatjari_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatjari_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatjari_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatjari_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatjari_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatjari_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatjari_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatjari_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatjari_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatjari_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatjari_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatjari_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatani = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatani_lb_explain = New System.Windows.Forms.TextBox()
        Me.nesbataniPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatani_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatani_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatani_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatani_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatani_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatani_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatani_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatani_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatani_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatani_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatani_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatani_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatani_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatnaghdinegiPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatnaghdinegi_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatnaghdinegi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatnaghdinegi_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatnaghdinegi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatnaghdinegi_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatnaghdinegi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatnaghdinegi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatnaghdinegi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatnaghdinegi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatnaghdinegi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.forgetadafoei = New Telerik.WinControls.UI.RadPageViewPage()
        Me.forgetadafoeiPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatforje_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatforje_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatforje_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatforje_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatforje_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatforje_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatforje_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatforje_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatforje_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatforje_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatforje_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatforje_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatforje_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatforje_grid = New Telerik.WinControls.UI.RadGridView()
        Me.daraeijari = New Telerik.WinControls.UI.RadPageViewPage()
        Me.daraeijariPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatdaraeijari_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatdaraeijari_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatdaraeijari_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatdaraeijari_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatdaraeijari_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatdaraeijari_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatdaraeijari_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatdaraeijari_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatdaraeijari_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatdaraeijari_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatdaraeijari_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatdaraeijari_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatdaraeijari_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatdaraeijari_grid = New Telerik.WinControls.UI.RadGridView()
        Me.kefayatnaghd = New Telerik.WinControls.UI.RadPageViewPage()
        Me.kefayatnaghdPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkefayatnaghd_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatkefayatnaghd_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkefayatnaghd_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatkefayatnaghd_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatkefayatnaghd_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatkefayatnaghd_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatkefayatnaghd_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatkefayatnaghd_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkefayatnaghd_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkefayatnaghd_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkefayatnaghd_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkefayatnaghd_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkefayatnaghd_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatkefayatnaghd_grid = New Telerik.WinControls.UI.RadGridView()
        Me.gardeshnaghdi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.gardeshnaghdiPrint = New Telerik.WinControls.UI.RadButton()
        Me.gardeshnaghdi_btn_align = New System.Windows.Forms.PictureBox()
        Me.gardeshnaghdi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshnaghdi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.gardeshnaghdi_btn_line = New System.Windows.Forms.PictureBox()
        Me.gardeshnaghdi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.gardeshnaghdi_btn_color = New System.Windows.Forms.PictureBox()
        Me.gardeshnaghdi_chart = New Telerik.WinControls.UI.RadChart()
        Me.gardeshnaghdi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshnaghdi_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshnaghdi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshnaghdi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshnaghdi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshnaghdi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.gardeshnaghdi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.doregardeshkala = New Telerik.WinControls.UI.RadPageViewPage()
        Me.doregardeshkala_lb_explain = New System.Windows.Forms.TextBox()
        Me.doregardeshkalaPrint = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshkala_btn_align = New System.Windows.Forms.PictureBox()
        Me.doregardeshkala_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshkala_btn_pie = New System.Windows.Forms.PictureBox()
        Me.doregardeshkala_btn_line = New System.Windows.Forms.PictureBox()
        Me.doregardeshkala_btn_bar = New System.Windows.Forms.PictureBox()
        Me.doregardeshkala_btn_color = New System.Windows.Forms.PictureBox()
        Me.doregardeshkala_chart = New Telerik.WinControls.UI.RadChart()
        Me.doregardeshkala_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshkala_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshkala_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshkala_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshkala_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.doregardeshkala_grid = New Telerik.WinControls.UI.RadGridView()
        Me.doregardeshmavadvkalanimsakhte = New Telerik.WinControls.UI.RadPageViewPage()
        Me.doregardeshmavadvkalanimsakhte_lb_explain = New System.Windows.Forms.TextBox()
        Me.doregardeshmavadvkalanimsakhtePrint = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshmavadvkalanimsakhte_btn_align = New System.Windows.Forms.PictureBox()
        Me.doregardeshmavadvkalanimsakhte_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshmavadvkalanimsakhte_btn_pie = New System.Windows.Forms.PictureBox()
        Me.doregardeshmavadvkalanimsakhte_btn_line = New System.Windows.Forms.PictureBox()
        Me.doregardeshmavadvkalanimsakhte_btn_bar = New System.Windows.Forms.PictureBox()
        Me.doregardeshmavadvkalanimsakhte_btn_color = New System.Windows.Forms.PictureBox()
        Me.doregardeshmavadvkalanimsakhte_chart = New Telerik.WinControls.UI.RadChart()
        Me.doregardeshmavadvkalanimsakhte_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshmavadvkalanimsakhte_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshmavadvkalanimsakhte_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.doregardeshmavadvkalanimsakhte_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.doregardeshmavadvkalanimsakhte_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.doregardeshmavadvkalanimsakhte_grid = New Telerik.WinControls.UI.RadGridView()
        Me.dovrevosoolmotalebat = New Telerik.WinControls.UI.RadPageViewPage()
        Me.dovrevosoolmotalebat_lb_explain = New System.Windows.Forms.TextBox()
        Me.dovrevosoolmotalebatPrint = New Telerik.WinControls.UI.RadButton()
        Me.dovrevosoolmotalebat_btn_align = New System.Windows.Forms.PictureBox()
        Me.dovrevosoolmotalebat_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevosoolmotalebat_btn_pie = New System.Windows.Forms.PictureBox()
        Me.dovrevosoolmotalebat_btn_line = New System.Windows.Forms.PictureBox()
        Me.dovrevosoolmotalebat_btn_bar = New System.Windows.Forms.PictureBox()
        Me.dovrevosoolmotalebat_btn_color = New System.Windows.Forms.PictureBox()
        Me.dovrevosoolmotalebat_chart = New Telerik.WinControls.UI.RadChart()
        Me.dovrevosoolmotalebat_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevosoolmotalebat_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevosoolmotalebat_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevosoolmotalebat_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevosoolmotalebat_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.dovrevosoolmotalebat_grid = New Telerik.WinControls.UI.RadGridView()
        Me.dovregardeshamaliat = New Telerik.WinControls.UI.RadPageViewPage()
        Me.dovregardeshamaliat_btn_align = New System.Windows.Forms.PictureBox()
        Me.dovregardeshamaliat_btn_pie = New System.Windows.Forms.PictureBox()
        Me.dovregardeshamaliat_btn_line = New System.Windows.Forms.PictureBox()
        Me.dovregardeshamaliat_btn_bar = New System.Windows.Forms.PictureBox()
        Me.dovregardeshamaliat_btn_color = New System.Windows.Forms.PictureBox()
        Me.dovregardeshamaliat_chart = New Telerik.WinControls.UI.RadChart()
        Me.dovregardeshamaliat_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.dovregardeshamaliat_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.dovregardeshamaliat_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.dovregardeshamaliat_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovregardeshamaliat_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.dovregardeshamaliat_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovregardeshamaliat_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.dovregardeshamaliat_grid = New Telerik.WinControls.UI.RadGridView()
        Me.dovregardeshamaliatPrint = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaran = New Telerik.WinControls.UI.RadPageViewPage()
        Me.dovrevarizbestankaranPrint = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaran_btn_align = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaran_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaran_btn_pie = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaran_btn_line = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaran_btn_bar = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaran_btn_color = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaran_chart = New Telerik.WinControls.UI.RadChart()
        Me.dovrevarizbestankaran_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaran_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaran_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaran_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaran_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaran_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.dovrevarizbestankaran_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatkalabesarmayedargardesh = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatkalabesarmayedargardesh_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkalabesarmayedargardeshPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkalabesarmayedargardesh_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatkalabesarmayedargardesh_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkalabesarmayedargardesh_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatkalabesarmayedargardesh_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatkalabesarmayedargardesh_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatkalabesarmayedargardesh_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatkalabesarmayedargardesh_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatkalabesarmayedargardesh_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkalabesarmayedargardesh_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkalabesarmayedargardesh_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkalabesarmayedargardesh_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkalabesarmayedargardesh_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatkalabesarmayedargardesh_grid = New Telerik.WinControls.UI.RadGridView()
        Me.gardeshsarmayejari = New Telerik.WinControls.UI.RadPageViewPage()
        Me.gardeshsarmayejariPrint = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayejari_btn_align = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayejari_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayejari_btn_pie = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayejari_btn_line = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayejari_btn_bar = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayejari_btn_color = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayejari_chart = New Telerik.WinControls.UI.RadChart()
        Me.gardeshsarmayejari_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayejari_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayejari_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayejari_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayejari_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayejari_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.gardeshsarmayejari_grid = New Telerik.WinControls.UI.RadGridView()
        Me.gardeshsarmayesabet = New Telerik.WinControls.UI.RadPageViewPage()
        Me.gardeshsarmayesabetPrint = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayesabet_btn_align = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayesabet_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayesabet_btn_pie = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayesabet_btn_line = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayesabet_btn_bar = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayesabet_btn_color = New System.Windows.Forms.PictureBox()
        Me.gardeshsarmayesabet_chart = New Telerik.WinControls.UI.RadChart()
        Me.gardeshsarmayesabet_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayesabet_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayesabet_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayesabet_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshsarmayesabet_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshsarmayesabet_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.gardeshsarmayesabet_grid = New Telerik.WinControls.UI.RadGridView()
        Me.gardeshdaraie = New Telerik.WinControls.UI.RadPageViewPage()
        Me.gardeshdaraie_lb_explain = New System.Windows.Forms.TextBox()
        Me.gardeshdaraiePrint = New Telerik.WinControls.UI.RadButton()
        Me.gardeshdaraie_btn_align = New System.Windows.Forms.PictureBox()
        Me.gardeshdaraie_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshdaraie_btn_pie = New System.Windows.Forms.PictureBox()
        Me.gardeshdaraie_btn_line = New System.Windows.Forms.PictureBox()
        Me.gardeshdaraie_btn_bar = New System.Windows.Forms.PictureBox()
        Me.gardeshdaraie_btn_color = New System.Windows.Forms.PictureBox()
        Me.gardeshdaraie_chart = New Telerik.WinControls.UI.RadChart()
        Me.gardeshdaraie_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshdaraie_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshdaraie_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.gardeshdaraie_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.gardeshdaraie_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.gardeshdaraie_grid = New Telerik.WinControls.UI.RadGridView()
        Me.darsadtaghirforoosh = New Telerik.WinControls.UI.RadPageViewPage()
        Me.darsadtaghirforooshPrint = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirforoosh_btn_align = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirforoosh_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirforoosh_btn_pie = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirforoosh_btn_line = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirforoosh_btn_bar = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirforoosh_btn_color = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirforoosh_chart = New Telerik.WinControls.UI.RadChart()
        Me.darsadtaghirforoosh_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirforoosh_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirforoosh_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirforoosh_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirforoosh_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirforoosh_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.darsadtaghirforoosh_grid = New Telerik.WinControls.UI.RadGridView()
        Me.daraiesabetbearzeshvije = New Telerik.WinControls.UI.RadPageViewPage()
        Me.daraiesabetbearzeshvijePrint = New Telerik.WinControls.UI.RadButton()
        Me.daraiesabetbearzeshvije_btn_align = New System.Windows.Forms.PictureBox()
        Me.daraiesabetbearzeshvije_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.daraiesabetbearzeshvije_btn_pie = New System.Windows.Forms.PictureBox()
        Me.daraiesabetbearzeshvije_btn_line = New System.Windows.Forms.PictureBox()
        Me.daraiesabetbearzeshvije_btn_bar = New System.Windows.Forms.PictureBox()
        Me.daraiesabetbearzeshvije_btn_color = New System.Windows.Forms.PictureBox()
        Me.daraiesabetbearzeshvije_chart = New Telerik.WinControls.UI.RadChart()
        Me.daraiesabetbearzeshvije_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.daraiesabetbearzeshvije_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.daraiesabetbearzeshvije_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.daraiesabetbearzeshvije_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.daraiesabetbearzeshvije_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.daraiesabetbearzeshvije_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.daraiesabetbearzeshvije_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatmalekane = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatmalekanePrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatmalekane_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatmalekane_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatmalekane_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatmalekane_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatmalekane_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatmalekane_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatmalekane_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatmalekane_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatmalekane_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatmalekane_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatmalekane_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatmalekane_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatmalekane_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatmalekane_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatkolbedehi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatkolbedehi_lb_explain = New System.Windows.Forms.TextBox()
        Me.nesbatkolbedehiPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkolbedehi_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatkolbedehi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkolbedehi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatkolbedehi_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatkolbedehi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatkolbedehi_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatkolbedehi_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatkolbedehi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkolbedehi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkolbedehi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatkolbedehi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatkolbedehi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatkolbedehi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatposheshbedehi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatposheshbedehiPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatposheshbedehi_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatposheshbedehi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatposheshbedehi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatposheshbedehi_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatposheshbedehi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatposheshbedehi_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatposheshbedehi_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatposheshbedehi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatposheshbedehi_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatposheshbedehi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatposheshbedehi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatposheshbedehi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatposheshbedehi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatposheshbedehi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.vojoohnaghdbebedehi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.vojoohnaghdbebedehi_lb_explain = New System.Windows.Forms.TextBox()
        Me.vojoohnaghdbebedehiPrint = New Telerik.WinControls.UI.RadButton()
        Me.vojoohnaghdbebedehi_btn_align = New System.Windows.Forms.PictureBox()
        Me.vojoohnaghdbebedehi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.vojoohnaghdbebedehi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.vojoohnaghdbebedehi_btn_line = New System.Windows.Forms.PictureBox()
        Me.vojoohnaghdbebedehi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.vojoohnaghdbebedehi_btn_color = New System.Windows.Forms.PictureBox()
        Me.vojoohnaghdbebedehi_chart = New Telerik.WinControls.UI.RadChart()
        Me.vojoohnaghdbebedehi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.vojoohnaghdbebedehi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.vojoohnaghdbebedehi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.vojoohnaghdbebedehi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.vojoohnaghdbebedehi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.vojoohnaghdbebedehi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatsoodekhales = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatsoodekhalesPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsoodekhales_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatsoodekhales_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsoodekhales_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatsoodekhales_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatsoodekhales_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatsoodekhales_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatsoodekhales_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatsoodekhales_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsoodekhales_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsoodekhales_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsoodekhales_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsoodekhales_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsoodekhales_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatsoodekhales_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehforoosh = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehforoosh_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehforoosh_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehforoosh_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehforoosh_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehforoosh_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehforoosh_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehforoosh_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehforoosh_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehforoosh_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehforoosh_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehforoosh_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehforoosh_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehforoosh_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehforoosh_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehforooshPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraie = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehdaraie_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraie_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraie_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraie_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraie_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraie_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraie_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehdaraie_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraie_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraie_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraie_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraie_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraie_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehdaraie_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehdaraiePrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmaye = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehsarmaye_lb_explain = New System.Windows.Forms.TextBox()
        Me.bazdehsarmaye_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmaye_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmaye_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmaye_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmaye_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmaye_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmaye_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehsarmaye_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmaye_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmaye_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmaye_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmaye_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehsarmaye_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehsarmayePrint = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirsood = New Telerik.WinControls.UI.RadPageViewPage()
        Me.darsadtaghirsood_lb_explain = New System.Windows.Forms.TextBox()
        Me.darsadtaghirsood_btn_align = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirsood_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirsood_btn_pie = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirsood_btn_line = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirsood_btn_bar = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirsood_btn_color = New System.Windows.Forms.PictureBox()
        Me.darsadtaghirsood_chart = New Telerik.WinControls.UI.RadChart()
        Me.darsadtaghirsood_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirsood_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirsood_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.darsadtaghirsood_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.darsadtaghirsood_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.darsadtaghirsood_grid = New Telerik.WinControls.UI.RadGridView()
        Me.darsadtaghirsoodPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayedargardesh = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehsarmayedargardesh_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayedargardesh_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayedargardesh_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayedargardesh_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayedargardesh_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayedargardesh_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayedargardesh_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehsarmayedargardesh_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayedargardesh_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayedargardesh_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayedargardesh_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayedargardesh_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayedargardesh_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehsarmayedargardesh_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehsarmayedargardeshPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiesabet = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehdaraiesabet_lb_explain = New System.Windows.Forms.TextBox()
        Me.bazdehdaraiesabet_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiesabet_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiesabet_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiesabet_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiesabet_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiesabet_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiesabet_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehdaraiesabet_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiesabet_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiesabet_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiesabet_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiesabet_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehdaraiesabet_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehdaraiesabetPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozaribolandmodat = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehsarmayegozaribolandmodat_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozaribolandmodat_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozaribolandmodat_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehsarmayegozaribolandmodat_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozaribolandmodat_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozaribolandmodat_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozaribolandmodat_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozaribolandmodat_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozaribolandmodat_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehsarmayegozaribolandmodat_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehsarmayegozaribolandmodat_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozaribolandmodat_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozaribolandmodat_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozaribolandmodat_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozaribolandmodatPrint = New Telerik.WinControls.UI.RadButton()
        Me.soodeharsahm = New Telerik.WinControls.UI.RadPageViewPage()
        Me.soodeharsahm_btn_align = New System.Windows.Forms.PictureBox()
        Me.soodeharsahm_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.soodeharsahm_btn_pie = New System.Windows.Forms.PictureBox()
        Me.soodeharsahm_btn_line = New System.Windows.Forms.PictureBox()
        Me.soodeharsahm_btn_bar = New System.Windows.Forms.PictureBox()
        Me.soodeharsahm_btn_color = New System.Windows.Forms.PictureBox()
        Me.soodeharsahm_chart = New Telerik.WinControls.UI.RadChart()
        Me.soodeharsahm_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.soodeharsahm_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.soodeharsahm_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.soodeharsahm_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.soodeharsahm_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.soodeharsahm_grid = New Telerik.WinControls.UI.RadGridView()
        Me.soodeharsahm_lb_explain = New System.Windows.Forms.TextBox()
        Me.soodeharsahmPrint = New Telerik.WinControls.UI.RadButton()
        Me.jaryannaghdiharsahm = New Telerik.WinControls.UI.RadPageViewPage()
        Me.jaryannaghdiharsahm_btn_align = New System.Windows.Forms.PictureBox()
        Me.jaryannaghdiharsahm_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.jaryannaghdiharsahm_btn_pie = New System.Windows.Forms.PictureBox()
        Me.jaryannaghdiharsahm_btn_line = New System.Windows.Forms.PictureBox()
        Me.jaryannaghdiharsahm_btn_bar = New System.Windows.Forms.PictureBox()
        Me.jaryannaghdiharsahm_btn_color = New System.Windows.Forms.PictureBox()
        Me.jaryannaghdiharsahm_chart = New Telerik.WinControls.UI.RadChart()
        Me.jaryannaghdiharsahm_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.jaryannaghdiharsahm_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.jaryannaghdiharsahm_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.jaryannaghdiharsahm_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.jaryannaghdiharsahm_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.jaryannaghdiharsahm_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.jaryannaghdiharsahm_grid = New Telerik.WinControls.UI.RadGridView()
        Me.jaryannaghdiharsahmPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehnaghdidaraie = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehnaghdidaraie_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehnaghdidaraie_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehnaghdidaraie_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehnaghdidaraie_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehnaghdidaraie_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehnaghdidaraie_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehnaghdidaraie_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehnaghdidaraie_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehnaghdidaraie_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehnaghdidaraie_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehnaghdidaraie_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehnaghdidaraie_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehnaghdidaraie_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehnaghdidaraie_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehnaghdidaraiePrint = New Telerik.WinControls.UI.RadButton()
        Me.tavanpardakhtsoodenaghdi = New Telerik.WinControls.UI.RadPageViewPage()
        Me.tavanpardakhtsoodenaghdi_btn_align = New System.Windows.Forms.PictureBox()
        Me.tavanpardakhtsoodenaghdi_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.tavanpardakhtsoodenaghdi_btn_pie = New System.Windows.Forms.PictureBox()
        Me.tavanpardakhtsoodenaghdi_btn_line = New System.Windows.Forms.PictureBox()
        Me.tavanpardakhtsoodenaghdi_btn_bar = New System.Windows.Forms.PictureBox()
        Me.tavanpardakhtsoodenaghdi_btn_color = New System.Windows.Forms.PictureBox()
        Me.tavanpardakhtsoodenaghdi_chart = New Telerik.WinControls.UI.RadChart()
        Me.tavanpardakhtsoodenaghdi_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.tavanpardakhtsoodenaghdi_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.tavanpardakhtsoodenaghdi_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.tavanpardakhtsoodenaghdi_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.tavanpardakhtsoodenaghdi_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.tavanpardakhtsoodenaghdi_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.tavanpardakhtsoodenaghdi_grid = New Telerik.WinControls.UI.RadGridView()
        Me.tavanpardakhtsoodenaghdiPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiealtmen = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehdaraiealtmen_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiealtmen_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiealtmen_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiealtmen_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiealtmen_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiealtmen_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehdaraiealtmen_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehdaraiealtmen_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiealtmen_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiealtmen_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiealtmen_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehdaraiealtmen_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehdaraiealtmen_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehdaraiealtmen_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehdaraiealtmenPrint = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsarmayebebedehialtmen = New Telerik.WinControls.UI.RadPageViewPage()
        Me.nesbatsarmayebebedehialtmen_btn_align = New System.Windows.Forms.PictureBox()
        Me.nesbatsarmayebebedehialtmen_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsarmayebebedehialtmen_btn_pie = New System.Windows.Forms.PictureBox()
        Me.nesbatsarmayebebedehialtmen_btn_line = New System.Windows.Forms.PictureBox()
        Me.nesbatsarmayebebedehialtmen_btn_bar = New System.Windows.Forms.PictureBox()
        Me.nesbatsarmayebebedehialtmen_btn_color = New System.Windows.Forms.PictureBox()
        Me.nesbatsarmayebebedehialtmen_chart = New Telerik.WinControls.UI.RadChart()
        Me.nesbatsarmayebebedehialtmen_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsarmayebebedehialtmen_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsarmayebebedehialtmen_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsarmayebebedehialtmen_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.nesbatsarmayebebedehialtmen_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.nesbatsarmayebebedehialtmen_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.nesbatsarmayebebedehialtmen_grid = New Telerik.WinControls.UI.RadGridView()
        Me.nesbatsarmayebebedehialtmenPrint = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshbedaraiealtmen = New Telerik.WinControls.UI.RadPageViewPage()
        Me.sarmayedargardeshbedaraiealtmen_btn_align = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshbedaraiealtmen_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshbedaraiealtmen_btn_pie = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshbedaraiealtmen_btn_line = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshbedaraiealtmen_btn_bar = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshbedaraiealtmen_btn_color = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshbedaraiealtmen_chart = New Telerik.WinControls.UI.RadChart()
        Me.sarmayedargardeshbedaraiealtmen_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshbedaraiealtmen_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshbedaraiealtmen_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshbedaraiealtmen_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.sarmayedargardeshbedaraiealtmen_grid = New Telerik.WinControls.UI.RadGridView()
        Me.sarmayedargardeshbedaraiealtmenPrint = New Telerik.WinControls.UI.RadButton()
        Me.soodeanbashtebedaraiealtmen = New Telerik.WinControls.UI.RadPageViewPage()
        Me.soodeanbashtebedaraiealtmen_btn_align = New System.Windows.Forms.PictureBox()
        Me.soodeanbashtebedaraiealtmen_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.soodeanbashtebedaraiealtmen_btn_pie = New System.Windows.Forms.PictureBox()
        Me.soodeanbashtebedaraiealtmen_btn_line = New System.Windows.Forms.PictureBox()
        Me.soodeanbashtebedaraiealtmen_btn_bar = New System.Windows.Forms.PictureBox()
        Me.soodeanbashtebedaraiealtmen_btn_color = New System.Windows.Forms.PictureBox()
        Me.soodeanbashtebedaraiealtmen_chart = New Telerik.WinControls.UI.RadChart()
        Me.soodeanbashtebedaraiealtmen_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.soodeanbashtebedaraiealtmen_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.soodeanbashtebedaraiealtmen_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.soodeanbashtebedaraiealtmen_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.soodeanbashtebedaraiealtmen_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.soodeanbashtebedaraiealtmen_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.soodeanbashtebedaraiealtmen_grid = New Telerik.WinControls.UI.RadGridView()
        Me.soodeanbashtebedaraiealtmenPrint = New Telerik.WinControls.UI.RadButton()
        Me.sumaltmen = New Telerik.WinControls.UI.RadPageViewPage()
        Me.sumaltmen_btn_align = New System.Windows.Forms.PictureBox()
        Me.sumaltmen_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.sumaltmen_btn_pie = New System.Windows.Forms.PictureBox()
        Me.sumaltmen_btn_line = New System.Windows.Forms.PictureBox()
        Me.sumaltmen_btn_bar = New System.Windows.Forms.PictureBox()
        Me.sumaltmen_btn_color = New System.Windows.Forms.PictureBox()
        Me.sumaltmen_chart = New Telerik.WinControls.UI.RadChart()
        Me.sumaltmen_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.sumaltmen_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.sumaltmen_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.sumaltmen_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.sumaltmen_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.sumaltmen_grid = New Telerik.WinControls.UI.RadGridView()
        Me.sumaltmen_lb_explain = New System.Windows.Forms.TextBox()
        Me.sumaltmenPrint = New Telerik.WinControls.UI.RadButton()
        Me.gheymattamamshodebeforosh = New Telerik.WinControls.UI.RadPageViewPage()
        Me.gheymattamamshodebeforosh_btn_align = New System.Windows.Forms.PictureBox()
        Me.gheymattamamshodebeforosh_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.gheymattamamshodebeforosh_btn_pie = New System.Windows.Forms.PictureBox()
        Me.gheymattamamshodebeforosh_btn_line = New System.Windows.Forms.PictureBox()
        Me.gheymattamamshodebeforosh_btn_bar = New System.Windows.Forms.PictureBox()
        Me.gheymattamamshodebeforosh_btn_color = New System.Windows.Forms.PictureBox()
        Me.gheymattamamshodebeforosh_chart = New Telerik.WinControls.UI.RadChart()
        Me.gheymattamamshodebeforosh_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.gheymattamamshodebeforosh_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.gheymattamamshodebeforosh_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.gheymattamamshodebeforosh_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.gheymattamamshodebeforosh_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.gheymattamamshodebeforosh_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.gheymattamamshodebeforosh_grid = New Telerik.WinControls.UI.RadGridView()
        Me.gheymattamamshodebeforoshPrint = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshmo = New Telerik.WinControls.UI.RadPageViewPage()
        Me.sarmayedargardeshmo_btn_align = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshmo_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshmo_btn_pie = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshmo_btn_line = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshmo_btn_bar = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshmo_btn_color = New System.Windows.Forms.PictureBox()
        Me.sarmayedargardeshmo_chart = New Telerik.WinControls.UI.RadChart()
        Me.sarmayedargardeshmo_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshmo_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshmo_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshmo_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.sarmayedargardeshmo_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.sarmayedargardeshmo_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.sarmayedargardeshmo_grid = New Telerik.WinControls.UI.RadGridView()
        Me.sarmayedargardeshmoPrint = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozarimo = New Telerik.WinControls.UI.RadPageViewPage()
        Me.bazdehsarmayegozarimo_btn_align = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozarimo_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozarimo_btn_pie = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozarimo_btn_line = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozarimo_btn_bar = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozarimo_btn_color = New System.Windows.Forms.PictureBox()
        Me.bazdehsarmayegozarimo_chart = New Telerik.WinControls.UI.RadChart()
        Me.bazdehsarmayegozarimo_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozarimo_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozarimo_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.bazdehsarmayegozarimo_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.bazdehsarmayegozarimo_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.bazdehsarmayegozarimo_grid = New Telerik.WinControls.UI.RadGridView()
        Me.bazdehsarmayegozarimo_lb_explain = New System.Windows.Forms.TextBox()
        Me.bazdehsarmayegozarimoPrint = New Telerik.WinControls.UI.RadButton()
        Me.dafaatvarizbestankaran = New Telerik.WinControls.UI.RadPageViewPage()
        Me.dafaatvarizbestankaran_btn_align = New System.Windows.Forms.PictureBox()
        Me.dafaatvarizbestankaran_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.dafaatvarizbestankaran_btn_pie = New System.Windows.Forms.PictureBox()
        Me.dafaatvarizbestankaran_btn_line = New System.Windows.Forms.PictureBox()
        Me.dafaatvarizbestankaran_btn_bar = New System.Windows.Forms.PictureBox()
        Me.dafaatvarizbestankaran_btn_color = New System.Windows.Forms.PictureBox()
        Me.dafaatvarizbestankaran_chart = New Telerik.WinControls.UI.RadChart()
        Me.dafaatvarizbestankaran_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.dafaatvarizbestankaran_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.dafaatvarizbestankaran_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.dafaatvarizbestankaran_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.dafaatvarizbestankaran_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.dafaatvarizbestankaran_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.dafaatvarizbestankaran_grid = New Telerik.WinControls.UI.RadGridView()
        Me.dafaatvarizbestankaranPrint = New Telerik.WinControls.UI.RadButton()
        Me.motevasethesabbestankaran = New Telerik.WinControls.UI.RadPageViewPage()
        Me.motevasethesabbestankaran_btn_align = New System.Windows.Forms.PictureBox()
        Me.motevasethesabbestankaran_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.motevasethesabbestankaran_btn_pie = New System.Windows.Forms.PictureBox()
        Me.motevasethesabbestankaran_btn_line = New System.Windows.Forms.PictureBox()
        Me.motevasethesabbestankaran_btn_bar = New System.Windows.Forms.PictureBox()
        Me.motevasethesabbestankaran_btn_color = New System.Windows.Forms.PictureBox()
        Me.motevasethesabbestankaran_chart = New Telerik.WinControls.UI.RadChart()
        Me.motevasethesabbestankaran_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.motevasethesabbestankaran_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.motevasethesabbestankaran_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.motevasethesabbestankaran_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.motevasethesabbestankaran_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.motevasethesabbestankaran_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.motevasethesabbestankaran_grid = New Telerik.WinControls.UI.RadGridView()
        Me.motevasethesabbestankaranPrint = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaranmo = New Telerik.WinControls.UI.RadPageViewPage()
        Me.dovrevarizbestankaranmo_btn_align = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaranmo_lb_formula = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaranmo_btn_pie = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaranmo_btn_line = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaranmo_btn_bar = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaranmo_btn_color = New System.Windows.Forms.PictureBox()
        Me.dovrevarizbestankaranmo_chart = New Telerik.WinControls.UI.RadChart()
        Me.dovrevarizbestankaranmo_lb_kind = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaranmo_lb_explain = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaranmo_btn_chart_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaranmo_lb_name = New Telerik.WinControls.UI.RadLabel()
        Me.dovrevarizbestankaranmo_btn_excel_exp = New Telerik.WinControls.UI.RadButton()
        Me.dovrevarizbestankaranmo_comp = New Telerik.WinControls.UI.RadDropDownList()
        Me.dovrevarizbestankaranmo_grid = New Telerik.WinControls.UI.RadGridView()
        Me.dovrevarizbestankaranmoPrint = New Telerik.WinControls.UI.RadButton()
        Me.export_progress = New Telerik.WinControls.UI.RadProgressBar()
        Me.color_picker = New Telerik.WinControls.RadColorDialog()
        Me.RadPrintDocument1 = New Telerik.WinControls.UI.RadPrintDocument()
        Me.CustomShape1 = New Telerik.WinControls.OldShapeEditor.CustomShape()
        Me.pagesmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolTabStrip4 = New Telerik.WinControls.UI.Docking.ToolTabStrip()
        Me.pages.SuspendLayout()
        Me.dashboardtab.SuspendLayout()
        Me.timegroup.SuspendLayout()
        Me.newinfo.SuspendLayout()
        Me.InsertPages.SuspendLayout()
        Me.tabInsertExcel.SuspendLayout()
        CType(Me.InstGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInsertForm.SuspendLayout()
        CType(Me.InstGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInsertDb.SuspendLayout()
        Me.tabdovreselect.SuspendLayout()
        Me.company.SuspendLayout()
        Me.compGroup1.SuspendLayout()
        Me.compGroup.SuspendLayout()
        Me.editinfo.SuspendLayout()
        CType(Me.editgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tarazname.SuspendLayout()
        CType(Me.taraznamegrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.soodozian.SuspendLayout()
        CType(Me.soodoziangrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.motefareghe.SuspendLayout()
        CType(Me.motefareghegrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.taraznamehammeghyas.SuspendLayout()
        CType(Me.taraznamehammeghyasgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.soodozianhammeghyas.SuspendLayout()
        CType(Me.soodozianhammeghyasgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatha.SuspendLayout()
        CType(Me.nesbathagrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatjari.SuspendLayout()
        CType(Me.nesbatjari_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatjari_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatani.SuspendLayout()
        CType(Me.nesbatani_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatani_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatnaghdinegi.SuspendLayout()
        CType(Me.nesbatnaghdinegi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatnaghdinegi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.forgetadafoei.SuspendLayout()
        CType(Me.nesbatforje_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatforje_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.daraeijari.SuspendLayout()
        CType(Me.nesbatdaraeijari_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatdaraeijari_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.kefayatnaghd.SuspendLayout()
        CType(Me.nesbatkefayatnaghd_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatkefayatnaghd_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gardeshnaghdi.SuspendLayout()
        CType(Me.gardeshnaghdi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gardeshnaghdi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.doregardeshkala.SuspendLayout()
        CType(Me.doregardeshkala_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doregardeshkala_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.doregardeshmavadvkalanimsakhte.SuspendLayout()
        CType(Me.doregardeshmavadvkalanimsakhte_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.doregardeshmavadvkalanimsakhte_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dovrevosoolmotalebat.SuspendLayout()
        CType(Me.dovrevosoolmotalebat_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dovrevosoolmotalebat_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dovregardeshamaliat.SuspendLayout()
        CType(Me.dovregardeshamaliat_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dovregardeshamaliat_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dovrevarizbestankaran.SuspendLayout()
        CType(Me.dovrevarizbestankaran_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dovrevarizbestankaran_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatkalabesarmayedargardesh.SuspendLayout()
        CType(Me.nesbatkalabesarmayedargardesh_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatkalabesarmayedargardesh_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gardeshsarmayejari.SuspendLayout()
        CType(Me.gardeshsarmayejari_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gardeshsarmayejari_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gardeshsarmayesabet.SuspendLayout()
        CType(Me.gardeshsarmayesabet_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gardeshsarmayesabet_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gardeshdaraie.SuspendLayout()
        CType(Me.gardeshdaraie_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gardeshdaraie_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.darsadtaghirforoosh.SuspendLayout()
        CType(Me.darsadtaghirforoosh_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.darsadtaghirforoosh_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.daraiesabetbearzeshvije.SuspendLayout()
        CType(Me.daraiesabetbearzeshvije_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.daraiesabetbearzeshvije_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatmalekane.SuspendLayout()
        CType(Me.nesbatmalekane_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatmalekane_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatkolbedehi.SuspendLayout()
        CType(Me.nesbatkolbedehi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatkolbedehi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatposheshbedehi.SuspendLayout()
        CType(Me.nesbatposheshbedehi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatposheshbedehi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vojoohnaghdbebedehi.SuspendLayout()
        CType(Me.vojoohnaghdbebedehi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vojoohnaghdbebedehi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatsoodekhales.SuspendLayout()
        CType(Me.nesbatsoodekhales_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatsoodekhales_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehforoosh.SuspendLayout()
        CType(Me.bazdehforoosh_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehforoosh_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehdaraie.SuspendLayout()
        CType(Me.bazdehdaraie_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehdaraie_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehsarmaye.SuspendLayout()
        CType(Me.bazdehsarmaye_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehsarmaye_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.darsadtaghirsood.SuspendLayout()
        CType(Me.darsadtaghirsood_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.darsadtaghirsood_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehsarmayedargardesh.SuspendLayout()
        CType(Me.bazdehsarmayedargardesh_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehsarmayedargardesh_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehdaraiesabet.SuspendLayout()
        CType(Me.bazdehdaraiesabet_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehdaraiesabet_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehsarmayegozaribolandmodat.SuspendLayout()
        CType(Me.bazdehsarmayegozaribolandmodat_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehsarmayegozaribolandmodat_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.soodeharsahm.SuspendLayout()
        CType(Me.soodeharsahm_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soodeharsahm_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.jaryannaghdiharsahm.SuspendLayout()
        CType(Me.jaryannaghdiharsahm_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.jaryannaghdiharsahm_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehnaghdidaraie.SuspendLayout()
        CType(Me.bazdehnaghdidaraie_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehnaghdidaraie_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tavanpardakhtsoodenaghdi.SuspendLayout()
        CType(Me.tavanpardakhtsoodenaghdi_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tavanpardakhtsoodenaghdi_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehdaraiealtmen.SuspendLayout()
        CType(Me.bazdehdaraiealtmen_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehdaraiealtmen_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nesbatsarmayebebedehialtmen.SuspendLayout()
        CType(Me.nesbatsarmayebebedehialtmen_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nesbatsarmayebebedehialtmen_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sarmayedargardeshbedaraiealtmen.SuspendLayout()
        CType(Me.sarmayedargardeshbedaraiealtmen_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sarmayedargardeshbedaraiealtmen_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.soodeanbashtebedaraiealtmen.SuspendLayout()
        CType(Me.soodeanbashtebedaraiealtmen_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.soodeanbashtebedaraiealtmen_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sumaltmen.SuspendLayout()
        CType(Me.sumaltmen_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sumaltmen_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gheymattamamshodebeforosh.SuspendLayout()
        CType(Me.gheymattamamshodebeforosh_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gheymattamamshodebeforosh_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sarmayedargardeshmo.SuspendLayout()
        CType(Me.sarmayedargardeshmo_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sarmayedargardeshmo_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bazdehsarmayegozarimo.SuspendLayout()
        CType(Me.bazdehsarmayegozarimo_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bazdehsarmayegozarimo_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dafaatvarizbestankaran.SuspendLayout()
        CType(Me.dafaatvarizbestankaran_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dafaatvarizbestankaran_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.motevasethesabbestankaran.SuspendLayout()
        CType(Me.motevasethesabbestankaran_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.motevasethesabbestankaran_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dovrevarizbestankaranmo.SuspendLayout()
        CType(Me.dovrevarizbestankaranmo_chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dovrevarizbestankaranmo_grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pagesmenu.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pages
        '
        Me.pages.Pages.Add(Me.dashboardtab)
        Me.pages.Pages.Add(Me.newinfo)
        Me.pages.Pages.Add(Me.company)
        Me.pages.Pages.Add(Me.editinfo)
        Me.pages.Pages.Add(Me.tarazname)
        Me.pages.Pages.Add(Me.soodozian)
        Me.pages.Pages.Add(Me.motefareghe)
        Me.pages.Pages.Add(Me.taraznamehammeghyas)
        Me.pages.Pages.Add(Me.soodozianhammeghyas)
        Me.pages.Pages.Add(Me.nesbatha)
        Me.pages.Pages.Add(Me.nesbatjari)
        Me.pages.Pages.Add(Me.nesbatani)
        Me.pages.Pages.Add(Me.nesbatnaghdinegi)
        Me.pages.Pages.Add(Me.forgetadafoei)
        Me.pages.Pages.Add(Me.daraeijari)
        Me.pages.Pages.Add(Me.kefayatnaghd)
        Me.pages.Pages.Add(Me.gardeshnaghdi)
        Me.pages.Pages.Add(Me.doregardeshkala)
        Me.pages.Pages.Add(Me.doregardeshmavadvkalanimsakhte)
        Me.pages.Pages.Add(Me.dovrevosoolmotalebat)
        Me.pages.Pages.Add(Me.dovregardeshamaliat)
        Me.pages.Pages.Add(Me.dovrevarizbestankaran)
        Me.pages.Pages.Add(Me.nesbatkalabesarmayedargardesh)
        Me.pages.Pages.Add(Me.gardeshsarmayejari)
        Me.pages.Pages.Add(Me.gardeshsarmayesabet)
        Me.pages.Pages.Add(Me.gardeshdaraie)
        Me.pages.Pages.Add(Me.darsadtaghirforoosh)
        Me.pages.Pages.Add(Me.daraiesabetbearzeshvije)
        Me.pages.Pages.Add(Me.nesbatmalekane)
        Me.pages.Pages.Add(Me.nesbatkolbedehi)
        Me.pages.Pages.Add(Me.nesbatposheshbedehi)
        Me.pages.Pages.Add(Me.vojoohnaghdbebedehi)
        Me.pages.Pages.Add(Me.nesbatsoodekhales)
        Me.pages.Pages.Add(Me.bazdehforoosh)
        Me.pages.Pages.Add(Me.bazdehdaraie)
        Me.pages.Pages.Add(Me.bazdehsarmaye)
        Me.pages.Pages.Add(Me.darsadtaghirsood)
        Me.pages.Pages.Add(Me.bazdehsarmayedargardesh)
        Me.pages.Pages.Add(Me.bazdehdaraiesabet)
        Me.pages.Pages.Add(Me.bazdehsarmayegozaribolandmodat)
        Me.pages.Pages.Add(Me.soodeharsahm)
        Me.pages.Pages.Add(Me.jaryannaghdiharsahm)
        Me.pages.Pages.Add(Me.bazdehnaghdidaraie)
        Me.pages.Pages.Add(Me.tavanpardakhtsoodenaghdi)
        Me.pages.Pages.Add(Me.bazdehdaraiealtmen)
        Me.pages.Pages.Add(Me.nesbatsarmayebebedehialtmen)
        Me.pages.Pages.Add(Me.sarmayedargardeshbedaraiealtmen)
        Me.pages.Pages.Add(Me.soodeanbashtebedaraiealtmen)
        Me.pages.Pages.Add(Me.sumaltmen)
        Me.pages.Pages.Add(Me.gheymattamamshodebeforosh)
        Me.pages.Pages.Add(Me.sarmayedargardeshmo)
        Me.pages.Pages.Add(Me.bazdehsarmayegozarimo)
        Me.pages.Pages.Add(Me.dafaatvarizbestankaran)
        Me.pages.Pages.Add(Me.motevasethesabbestankaran)
        Me.pages.Pages.Add(Me.dovrevarizbestankaranmo)
        Me.pages.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pages.Location = New System.Drawing.Point(5, 5)
        Me.pages.Name = "pages"
        Me.pages.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pages.SelectedPage = Me.dashboardtab
        Me.pages.Size = New System.Drawing.Size(1255, 755)
        Me.pages.ThemeName = "VisualStudio2012Light"
        '
        'dashboardtab
        '
        Me.dashboardtab.Controls.Add(Me.lb_celbtn_help)
        Me.dashboardtab.Controls.Add(Me.lb_pic_help1)
        Me.dashboardtab.Controls.Add(Me.lb_pic_help2)
        Me.dashboardtab.Controls.Add(Me.lb_pic_help3)
        Me.dashboardtab.Controls.Add(Me.pic_contact)
        Me.dashboardtab.Controls.Add(Me.btnsettings)
        Me.dashboardtab.Controls.Add(Me.celbtn7)
        Me.dashboardtab.Controls.Add(Me.celbtn6)
        Me.dashboardtab.Controls.Add(Me.celbtn5)
        Me.dashboardtab.Controls.Add(Me.celbtn4)
        Me.dashboardtab.Controls.Add(Me.dashboardshow)
        Me.dashboardtab.Controls.Add(Me.hsplit1)
        Me.dashboardtab.Controls.Add(Me.searchbox)
        Me.dashboardtab.Controls.Add(Me.taraznameshow)
        Me.dashboardtab.Controls.Add(Me.vsplit1)
        Me.dashboardtab.Controls.Add(Me.search_btn_pages)
        Me.dashboardtab.Controls.Add(Me.timegroup)
        Me.dashboardtab.Controls.Add(Me.pic_help)
        Me.dashboardtab.Controls.Add(Me.cellbtnbg)
        Me.dashboardtab.Controls.Add(Me.celbtn0)
        Me.dashboardtab.Controls.Add(Me.celbtn1)
        Me.dashboardtab.Controls.Add(Me.celbtn2)
        Me.dashboardtab.Controls.Add(Me.celbtn3)
        Me.dashboardtab.Location = New System.Drawing.Point(5, 34)
        Me.dashboardtab.Name = "dashboardtab"
        Me.dashboardtab.Size = New System.Drawing.Size(1245, 716)
        Me.dashboardtab.Text = "داشبورد"
        Me.lb_celbtn_help.Location = New System.Drawing.Point(928, 670)
        Me.lb_celbtn_help.Name = "lb_celbtn_help"
        Me.lb_celbtn_help.Size = New System.Drawing.Size(300, 30)
        Me.lb_celbtn_help.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lb_pic_help1.BackColor = System.Drawing.Color.Transparent
        Me.lb_pic_help1.Location = New System.Drawing.Point(100, 60)
        Me.lb_pic_help1.Name = "lb_pic_help1"
        Me.lb_pic_help1.Size = New System.Drawing.Size(220, 24)
        Me.lb_pic_help1.Text = "اطلاعات جدید"
        Me.lb_pic_help2.BackColor = System.Drawing.Color.Transparent
        Me.lb_pic_help2.Location = New System.Drawing.Point(50, 160)
        Me.lb_pic_help2.Name = "lb_pic_help2"
        Me.lb_pic_help2.Size = New System.Drawing.Size(220, 24)
        Me.lb_pic_help2.Text = "شرکت ها"
        Me.lb_pic_help3.BackColor = System.Drawing.Color.Transparent
        Me.lb_pic_help3.Location = New System.Drawing.Point(80, 250)
        Me.lb_pic_help3.Name = "lb_pic_help3"
        Me.lb_pic_help3.Size = New System.Drawing.Size(220, 24)
        Me.lb_pic_help3.Text = "نسبت های مالی"
        Me.pic_contact.Image = Global.NesbathayeMali.My.Resources.Resources.contact_dashboard
        Me.pic_contact.Location = New System.Drawing.Point(20, 560)
        Me.pic_contact.Name = "pic_contact"
        Me.pic_contact.Size = New System.Drawing.Size(420, 150)
        Me.pic_contact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnsettings.Image = Global.NesbathayeMali.My.Resources.Resources.btnsettings
        Me.btnsettings.Location = New System.Drawing.Point(272, 11)
        Me.btnsettings.Name = "btnsettings"
        Me.btnsettings.Size = New System.Drawing.Size(32, 32)
        Me.btnsettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.celbtn7.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn7.Location = New System.Drawing.Point(169, 251)
        Me.celbtn7.Name = "celbtn7"
        Me.celbtn7.Size = New System.Drawing.Size(82, 76)
        Me.celbtn6.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn6.Location = New System.Drawing.Point(81, 251)
        Me.celbtn6.Name = "celbtn6"
        Me.celbtn6.Size = New System.Drawing.Size(82, 76)
        Me.celbtn5.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn5.Location = New System.Drawing.Point(125, 172)
        Me.celbtn5.Name = "celbtn5"
        Me.celbtn5.Size = New System.Drawing.Size(82, 76)
        Me.celbtn4.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn4.Location = New System.Drawing.Point(38, 172)
        Me.celbtn4.Name = "celbtn4"
        Me.celbtn4.Size = New System.Drawing.Size(82, 76)
        Me.dashboardshow.Location = New System.Drawing.Point(20, 12)
        Me.dashboardshow.Name = "dashboardshow"
        Me.dashboardshow.Size = New System.Drawing.Size(120, 30)
        Me.dashboardshow.Text = "داشبورد"
        Me.hsplit1.Image = Global.NesbathayeMali.My.Resources.Resources.spliter_horizontal
        Me.hsplit1.Location = New System.Drawing.Point(10, 52)
        Me.hsplit1.Name = "hsplit1"
        Me.hsplit1.Size = New System.Drawing.Size(1225, 6)
        Me.hsplit1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.searchbox.Location = New System.Drawing.Point(960, 14)
        Me.searchbox.Name = "searchbox"
        Me.searchbox.Size = New System.Drawing.Size(270, 26)
        Me.taraznameshow.Location = New System.Drawing.Point(146, 12)
        Me.taraznameshow.Name = "taraznameshow"
        Me.taraznameshow.Size = New System.Drawing.Size(120, 30)
        Me.taraznameshow.Text = "نسبت های مالی"
        Me.vsplit1.Image = Global.NesbathayeMali.My.Resources.Resources.spliter_vertical
        Me.vsplit1.Location = New System.Drawing.Point(905, 70)
        Me.vsplit1.Name = "vsplit1"
        Me.vsplit1.Size = New System.Drawing.Size(6, 620)
        Me.vsplit1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.search_btn_pages.Image = Global.NesbathayeMali.My.Resources.Resources.search_title
        Me.search_btn_pages.Location = New System.Drawing.Point(924, 12)
        Me.search_btn_pages.Name = "search_btn_pages"
        Me.search_btn_pages.Size = New System.Drawing.Size(30, 30)
        Me.search_btn_pages.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.timegroup.Controls.Add(Me.clock)
        Me.timegroup.Controls.Add(Me.lbtoday)
        Me.timegroup.Location = New System.Drawing.Point(925, 70)
        Me.timegroup.Name = "timegroup"
        Me.timegroup.Size = New System.Drawing.Size(305, 215)
        Me.clock.Location = New System.Drawing.Point(77, 20)
        Me.clock.Name = "clock"
        Me.clock.Size = New System.Drawing.Size(150, 150)
        Me.lbtoday.Location = New System.Drawing.Point(52, 178)
        Me.lbtoday.Name = "lbtoday"
        Me.lbtoday.Size = New System.Drawing.Size(200, 24)
        Me.lbtoday.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.pic_help.Image = Global.NesbathayeMali.My.Resources.Resources.hlp01
        Me.pic_help.Location = New System.Drawing.Point(480, 70)
        Me.pic_help.Name = "pic_help"
        Me.pic_help.Size = New System.Drawing.Size(400, 330)
        Me.pic_help.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cellbtnbg.Image = Global.NesbathayeMali.My.Resources.Resources.cellbtns
        Me.cellbtnbg.Location = New System.Drawing.Point(928, 305)
        Me.cellbtnbg.Name = "cellbtnbg"
        Me.cellbtnbg.Size = New System.Drawing.Size(300, 345)
        Me.cellbtnbg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.celbtn0.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn0.Location = New System.Drawing.Point(38, 13)
        Me.celbtn0.Name = "celbtn0"
        Me.celbtn0.Size = New System.Drawing.Size(82, 76)
        Me.celbtn1.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn1.Location = New System.Drawing.Point(125, 13)
        Me.celbtn1.Name = "celbtn1"
        Me.celbtn1.Size = New System.Drawing.Size(82, 76)
        Me.celbtn2.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn2.Location = New System.Drawing.Point(81, 93)
        Me.celbtn2.Name = "celbtn2"
        Me.celbtn2.Size = New System.Drawing.Size(82, 76)
        Me.celbtn3.BackColor = System.Drawing.Color.SteelBlue
        Me.celbtn3.Location = New System.Drawing.Point(169, 93)
        Me.celbtn3.Name = "celbtn3"
        Me.celbtn3.Size = New System.Drawing.Size(82, 76)
        '
        'newinfo
        '
        Me.newinfo.Controls.Add(Me.InsertPages)
        Me.newinfo.Controls.Add(Me.lbhelpinsert)
        Me.newinfo.Controls.Add(Me.vsplit2)
        Me.newinfo.Location = New System.Drawing.Point(5, 34)
        Me.newinfo.Name = "newinfo"
        Me.newinfo.Size = New System.Drawing.Size(1245, 716)
        Me.newinfo.Text = "اطلاعات جدید"
        Me.InsertPages.Pages.Add(Me.tabInsertExcel)
        Me.InsertPages.Pages.Add(Me.tabInsertForm)
        Me.InsertPages.Pages.Add(Me.tabInsertDb)
        Me.InsertPages.Pages.Add(Me.tabdovreselect)
        Me.InsertPages.Location = New System.Drawing.Point(5, 40)
        Me.InsertPages.Name = "InsertPages"
        Me.InsertPages.SelectedPage = Me.tabInsertExcel
        Me.InsertPages.Size = New System.Drawing.Size(1240, 755)
        Me.InsertPages.ThemeName = "VisualStudio2012Light"
        '
        'tabInsertExcel
        '
        Me.tabInsertExcel.Controls.Add(Me.InstGrid)
        Me.tabInsertExcel.Controls.Add(Me.openbtn)
        Me.tabInsertExcel.Controls.Add(Me.importbtn)
        Me.tabInsertExcel.Controls.Add(Me.PictureBox1)
        Me.tabInsertExcel.Controls.Add(Me.lbimporthlp)
        Me.tabInsertExcel.Controls.Add(Me.InstCompany)
        Me.tabInsertExcel.Location = New System.Drawing.Point(5, 34)
        Me.tabInsertExcel.Name = "tabInsertExcel"
        Me.tabInsertExcel.Size = New System.Drawing.Size(1230, 716)
        Me.tabInsertExcel.Text = "ورود اطلاعات از فایل اکسل"
        Me.InstGrid.Location = New System.Drawing.Point(0, 80)
        Me.InstGrid.MasterTemplate.AllowAddNewRow = False
        Me.InstGrid.Name = "InstGrid"
        Me.InstGrid.ShowGroupPanel = False
        Me.InstGrid.Size = New System.Drawing.Size(1230, 555)
        Me.openbtn.Location = New System.Drawing.Point(1094, 40)
        Me.openbtn.Name = "openbtn"
        Me.openbtn.Size = New System.Drawing.Size(130, 30)
        Me.openbtn.Text = "باز کردن فایل"
        Me.importbtn.Location = New System.Drawing.Point(959, 40)
        Me.importbtn.Name = "importbtn"
        Me.importbtn.Size = New System.Drawing.Size(130, 30)
        Me.importbtn.Text = "ثبت اطلاعات جدید"
        Me.PictureBox1.Image = Global.NesbathayeMali.My.Resources.Resources.excel_icon
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lbimporthlp.Location = New System.Drawing.Point(525, 10)
        Me.lbimporthlp.Name = "lbimporthlp"
        Me.lbimporthlp.Size = New System.Drawing.Size(700, 24)
        Me.lbimporthlp.Text = "فایل اکسل اطلاعات مالی را باز کنید، شرکت را انتخاب کنید و دکمه «ثبت اطلاعات جدید» را بزنید"
        Me.InstCompany.Location = New System.Drawing.Point(704, 43)
        Me.InstCompany.Name = "InstCompany"
        Me.InstCompany.Size = New System.Drawing.Size(250, 24)
        '
        'tabInsertForm
        '
        Me.tabInsertForm.Controls.Add(Me.InstGrid2)
        Me.tabInsertForm.Controls.Add(Me.InstbtnAddCol)
        Me.tabInsertForm.Controls.Add(Me.lbimporthlp2)
        Me.tabInsertForm.Controls.Add(Me.PictureBox4)
        Me.tabInsertForm.Controls.Add(Me.PictureBox2)
        Me.tabInsertForm.Controls.Add(Me.importbtn2)
        Me.tabInsertForm.Controls.Add(Me.InstCompany2)
        Me.tabInsertForm.Location = New System.Drawing.Point(5, 34)
        Me.tabInsertForm.Name = "tabInsertForm"
        Me.tabInsertForm.Size = New System.Drawing.Size(1230, 716)
        Me.tabInsertForm.Text = "فرم ثبت اطلاعات جدید"
        Me.InstGrid2.Location = New System.Drawing.Point(0, 80)
        Me.InstGrid2.MasterTemplate.AllowAddNewRow = False
        Me.InstGrid2.Name = "InstGrid2"
        Me.InstGrid2.ShowGroupPanel = False
        Me.InstGrid2.Size = New System.Drawing.Size(1230, 555)
        Me.InstbtnAddCol.Location = New System.Drawing.Point(959, 40)
        Me.InstbtnAddCol.Name = "InstbtnAddCol"
        Me.InstbtnAddCol.Size = New System.Drawing.Size(130, 30)
        Me.InstbtnAddCol.Text = "افزودن ستون"
        Me.InstbtnAddCol.Visible = False
        Me.lbimporthlp2.Location = New System.Drawing.Point(529, 10)
        Me.lbimporthlp2.Name = "lbimporthlp2"
        Me.lbimporthlp2.Size = New System.Drawing.Size(700, 24)
        Me.lbimporthlp2.Text = "اطلاعات سال مالی را در جدول زیر وارد کنید، شرکت را انتخاب کنید و دکمه «ثبت اطلاعات جدید» را بزنید"
        Me.PictureBox4.Location = New System.Drawing.Point(64, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 48)
        Me.importbtn2.Location = New System.Drawing.Point(1094, 40)
        Me.importbtn2.Name = "importbtn2"
        Me.importbtn2.Size = New System.Drawing.Size(130, 30)
        Me.importbtn2.Text = "ثبت اطلاعات جدید"
        Me.InstCompany2.Location = New System.Drawing.Point(839, 43)
        Me.InstCompany2.Name = "InstCompany2"
        Me.InstCompany2.Size = New System.Drawing.Size(250, 24)
        '
        'tabInsertDb
        '
        Me.tabInsertDb.Controls.Add(Me.lbInsertDb)
        Me.tabInsertDb.Controls.Add(Me.PictureBox3)
        Me.tabInsertDb.Controls.Add(Me.importbtn3)
        Me.tabInsertDb.Location = New System.Drawing.Point(5, 34)
        Me.tabInsertDb.Name = "tabInsertDb"
        Me.tabInsertDb.Size = New System.Drawing.Size(1230, 716)
        Me.tabInsertDb.Text = "انتقال اطلاعات از پایگاه داده"
        Me.lbInsertDb.Location = New System.Drawing.Point(629, 10)
        Me.lbInsertDb.Name = "lbInsertDb"
        Me.lbInsertDb.Size = New System.Drawing.Size(600, 24)
        Me.lbInsertDb.Text = "انتقال همه اطلاعات از فایل پایگاه داده دیگر (اطلاعات فعلی حذف می شود)"
        Me.PictureBox3.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.importbtn3.Location = New System.Drawing.Point(1098, 50)
        Me.importbtn3.Name = "importbtn3"
        Me.importbtn3.Size = New System.Drawing.Size(130, 30)
        Me.importbtn3.Text = "انتقال اطلاعات"
        '
        'tabdovreselect
        '
        Me.tabdovreselect.Controls.Add(Me.tabdovrezamani_com)
        Me.tabdovreselect.Controls.Add(Me.tabdovrezamani_lbl)
        Me.tabdovreselect.Controls.Add(Me.PictureBox7)
        Me.tabdovreselect.Controls.Add(Me.PictureBox5)
        Me.tabdovreselect.Controls.Add(Me.PictureBox6)
        Me.tabdovreselect.Controls.Add(Me.tabdovrezamani_btn)
        Me.tabdovreselect.Location = New System.Drawing.Point(5, 34)
        Me.tabdovreselect.Name = "tabdovreselect"
        Me.tabdovreselect.Size = New System.Drawing.Size(1230, 716)
        Me.tabdovreselect.Text = "دوره زمانی"
        Me.tabdovrezamani_com.Location = New System.Drawing.Point(1024, 40)
        Me.tabdovrezamani_com.Name = "tabdovrezamani_com"
        Me.tabdovrezamani_com.Size = New System.Drawing.Size(200, 24)
        Me.tabdovrezamani_com.Items.Add("دوره یکساله")
        Me.tabdovrezamani_com.Items.Add("دوره شش ماهه")
        Me.tabdovrezamani_com.Items.Add("دوره سه ماهه")
        Me.tabdovrezamani_lbl.Location = New System.Drawing.Point(825, 10)
        Me.tabdovrezamani_lbl.Name = "tabdovrezamani_lbl"
        Me.tabdovrezamani_lbl.Size = New System.Drawing.Size(400, 24)
        Me.tabdovrezamani_lbl.Text = "طول دوره مالی را انتخاب کنید و ذخیره نمایید"
        Me.PictureBox7.Location = New System.Drawing.Point(118, 10)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.Location = New System.Drawing.Point(64, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.tabdovrezamani_btn.Location = New System.Drawing.Point(924, 38)
        Me.tabdovrezamani_btn.Name = "tabdovrezamani_btn"
        Me.tabdovrezamani_btn.Size = New System.Drawing.Size(80, 28)
        Me.tabdovrezamani_btn.Text = "ذخیره"
        Me.lbhelpinsert.Location = New System.Drawing.Point(545, 8)
        Me.lbhelpinsert.Name = "lbhelpinsert"
        Me.lbhelpinsert.Size = New System.Drawing.Size(700, 26)
        Me.lbhelpinsert.Text = "ورود اطلاعات یک سال مالی: از فایل اکسل، با فرم ثبت اطلاعات یا با انتقال از پایگاه داده دیگر"
        Me.vsplit2.Image = Global.NesbathayeMali.My.Resources.Resources.spliter_vertical
        Me.vsplit2.Location = New System.Drawing.Point(533, 8)
        Me.vsplit2.Name = "vsplit2"
        Me.vsplit2.Size = New System.Drawing.Size(6, 28)
        Me.vsplit2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'company
        '
        Me.company.Controls.Add(Me.compGroup1)
        Me.company.Controls.Add(Me.compGroup)
        Me.company.Location = New System.Drawing.Point(5, 34)
        Me.company.Name = "company"
        Me.company.Size = New System.Drawing.Size(1245, 716)
        Me.company.Text = "شرکت ها"
        Me.compGroup1.Controls.Add(Me.lbcompselect1)
        Me.compGroup1.Controls.Add(Me.compselect1)
        Me.compGroup1.Controls.Add(Me.lbcompcomment1)
        Me.compGroup1.Controls.Add(Me.compcommenttxt1)
        Me.compGroup1.Controls.Add(Me.lbcompname1)
        Me.compGroup1.Controls.Add(Me.compnametxt1)
        Me.compGroup1.Controls.Add(Me.compDelbtn)
        Me.compGroup1.Controls.Add(Me.compEditbtn)
        Me.compGroup1.Location = New System.Drawing.Point(5, 175)
        Me.compGroup1.Name = "compGroup1"
        Me.compGroup1.Size = New System.Drawing.Size(1240, 195)
        Me.compGroup1.Text = "ویرایش و حذف شرکت"
        Me.lbcompselect1.Location = New System.Drawing.Point(1120, 35)
        Me.lbcompselect1.Name = "lbcompselect1"
        Me.lbcompselect1.Size = New System.Drawing.Size(100, 24)
        Me.lbcompselect1.Text = "انتخاب شرکت"
        Me.compselect1.Location = New System.Drawing.Point(733, 33)
        Me.compselect1.Name = "compselect1"
        Me.compselect1.Size = New System.Drawing.Size(350, 24)
        Me.lbcompcomment1.Location = New System.Drawing.Point(1120, 105)
        Me.lbcompcomment1.Name = "lbcompcomment1"
        Me.lbcompcomment1.Size = New System.Drawing.Size(100, 24)
        Me.lbcompcomment1.Text = "توضیحات"
        Me.compcommenttxt1.Location = New System.Drawing.Point(733, 103)
        Me.compcommenttxt1.Name = "compcommenttxt1"
        Me.compcommenttxt1.Size = New System.Drawing.Size(350, 26)
        Me.lbcompname1.Location = New System.Drawing.Point(1120, 70)
        Me.lbcompname1.Name = "lbcompname1"
        Me.lbcompname1.Size = New System.Drawing.Size(100, 24)
        Me.lbcompname1.Text = "نام شرکت"
        Me.compnametxt1.Location = New System.Drawing.Point(733, 68)
        Me.compnametxt1.Name = "compnametxt1"
        Me.compnametxt1.Size = New System.Drawing.Size(350, 26)
        Me.compDelbtn.Location = New System.Drawing.Point(878, 145)
        Me.compDelbtn.Name = "compDelbtn"
        Me.compDelbtn.Size = New System.Drawing.Size(100, 30)
        Me.compDelbtn.Text = "حذف"
        Me.compEditbtn.Location = New System.Drawing.Point(983, 145)
        Me.compEditbtn.Name = "compEditbtn"
        Me.compEditbtn.Size = New System.Drawing.Size(100, 30)
        Me.compEditbtn.Text = "ویرایش"
        Me.compGroup.Controls.Add(Me.compAddbtn)
        Me.compGroup.Controls.Add(Me.lbcompcomment)
        Me.compGroup.Controls.Add(Me.compCommenttxt)
        Me.compGroup.Controls.Add(Me.lbcompname)
        Me.compGroup.Controls.Add(Me.compNametxt)
        Me.compGroup.Location = New System.Drawing.Point(5, 10)
        Me.compGroup.Name = "compGroup"
        Me.compGroup.Size = New System.Drawing.Size(1240, 150)
        Me.compGroup.Text = "ثبت شرکت جدید"
        Me.compAddbtn.Location = New System.Drawing.Point(983, 105)
        Me.compAddbtn.Name = "compAddbtn"
        Me.compAddbtn.Size = New System.Drawing.Size(100, 30)
        Me.compAddbtn.Text = "افزودن"
        Me.lbcompcomment.Location = New System.Drawing.Point(1120, 70)
        Me.lbcompcomment.Name = "lbcompcomment"
        Me.lbcompcomment.Size = New System.Drawing.Size(100, 24)
        Me.lbcompcomment.Text = "توضیحات"
        Me.compCommenttxt.Location = New System.Drawing.Point(733, 68)
        Me.compCommenttxt.Name = "compCommenttxt"
        Me.compCommenttxt.Size = New System.Drawing.Size(350, 26)
        Me.lbcompname.Location = New System.Drawing.Point(1120, 35)
        Me.lbcompname.Name = "lbcompname"
        Me.lbcompname.Size = New System.Drawing.Size(100, 24)
        Me.lbcompname.Text = "نام شرکت"
        Me.compNametxt.Location = New System.Drawing.Point(733, 33)
        Me.compNametxt.Name = "compNametxt"
        Me.compNametxt.Size = New System.Drawing.Size(350, 26)
        '
        'editinfo
        '
        Me.editinfo.Controls.Add(Me.editexportbtn)
        Me.editinfo.Controls.Add(Me.editdelinfobtn)
        Me.editinfo.Controls.Add(Me.lbedityear)
        Me.editinfo.Controls.Add(Me.lbeditcomp)
        Me.editinfo.Controls.Add(Me.editcomp)
        Me.editinfo.Controls.Add(Me.lbedithlp)
        Me.editinfo.Controls.Add(Me.editinfobtn)
        Me.editinfo.Controls.Add(Me.editgrid)
        Me.editinfo.Controls.Add(Me.edityearlist)
        Me.editinfo.Location = New System.Drawing.Point(5, 34)
        Me.editinfo.Name = "editinfo"
        Me.editinfo.Size = New System.Drawing.Size(1245, 716)
        Me.editinfo.Text = "ویرایش اطلاعات"
        Me.editexportbtn.Location = New System.Drawing.Point(850, 192)
        Me.editexportbtn.Name = "editexportbtn"
        Me.editexportbtn.Size = New System.Drawing.Size(120, 28)
        Me.editexportbtn.Text = "خروجی اکسل"
        Me.editdelinfobtn.Location = New System.Drawing.Point(850, 158)
        Me.editdelinfobtn.Name = "editdelinfobtn"
        Me.editdelinfobtn.Size = New System.Drawing.Size(120, 28)
        Me.editdelinfobtn.Text = "حذف"
        Me.lbedityear.Location = New System.Drawing.Point(1130, 52)
        Me.lbedityear.Name = "lbedityear"
        Me.lbedityear.Size = New System.Drawing.Size(100, 24)
        Me.lbedityear.Text = "سال مالی"
        Me.lbeditcomp.Location = New System.Drawing.Point(1130, 14)
        Me.lbeditcomp.Name = "lbeditcomp"
        Me.lbeditcomp.Size = New System.Drawing.Size(100, 24)
        Me.lbeditcomp.Text = "شرکت"
        Me.editcomp.Location = New System.Drawing.Point(850, 14)
        Me.editcomp.Name = "editcomp"
        Me.editcomp.Size = New System.Drawing.Size(250, 24)
        Me.lbedithlp.Location = New System.Drawing.Point(430, 228)
        Me.lbedithlp.Name = "lbedithlp"
        Me.lbedithlp.Size = New System.Drawing.Size(800, 26)
        Me.lbedithlp.Text = "برای ویرایش، سال مالی را از فهرست انتخاب کنید، مقادیر جدول را تغییر دهید و دکمه «ویرایش» را بزنید"
        Me.editinfobtn.Location = New System.Drawing.Point(975, 158)
        Me.editinfobtn.Name = "editinfobtn"
        Me.editinfobtn.Size = New System.Drawing.Size(120, 28)
        Me.editinfobtn.Text = "ویرایش"
        Me.editgrid.Location = New System.Drawing.Point(10, 262)
        Me.editgrid.MasterTemplate.AllowAddNewRow = False
        Me.editgrid.Name = "editgrid"
        Me.editgrid.ShowGroupPanel = False
        Me.editgrid.Size = New System.Drawing.Size(1225, 442)
        Me.edityearlist.Location = New System.Drawing.Point(850, 50)
        Me.edityearlist.Name = "edityearlist"
        Me.edityearlist.Size = New System.Drawing.Size(250, 100)
        '
        'tarazname
        '
        Me.tarazname.Controls.Add(Me.taraznamePrint)
        Me.tarazname.Controls.Add(Me.lbtarazname)
        Me.tarazname.Controls.Add(Me.taraznamecomp)
        Me.tarazname.Controls.Add(Me.taraznamegrid)
        Me.tarazname.Controls.Add(Me.export_tarazname_btn)
        Me.tarazname.Location = New System.Drawing.Point(5, 34)
        Me.tarazname.Name = "tarazname"
        Me.tarazname.Size = New System.Drawing.Size(1245, 716)
        Me.tarazname.Text = "ترازنامه"
        Me.taraznamePrint.Location = New System.Drawing.Point(765, 43)
        Me.taraznamePrint.Name = "taraznamePrint"
        Me.taraznamePrint.Size = New System.Drawing.Size(80, 28)
        Me.taraznamePrint.Text = "چاپ"
        Me.lbtarazname.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbtarazname.Location = New System.Drawing.Point(1134, 10)
        Me.lbtarazname.Name = "lbtarazname"
        Me.lbtarazname.Size = New System.Drawing.Size(96, 28)
        Me.lbtarazname.Text = "ترازنامه"
        Me.taraznamecomp.Location = New System.Drawing.Point(975, 45)
        Me.taraznamecomp.Name = "taraznamecomp"
        Me.taraznamecomp.Size = New System.Drawing.Size(250, 24)
        Me.taraznamegrid.Location = New System.Drawing.Point(10, 76)
        Me.taraznamegrid.MasterTemplate.AllowAddNewRow = False
        Me.taraznamegrid.Name = "taraznamegrid"
        Me.taraznamegrid.ReadOnly = True
        Me.taraznamegrid.ShowGroupPanel = False
        Me.taraznamegrid.Size = New System.Drawing.Size(1225, 632)
        Me.export_tarazname_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_tarazname_btn.Name = "export_tarazname_btn"
        Me.export_tarazname_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_tarazname_btn.Text = "خروجی اکسل"
        '
        'soodozian
        '
        Me.soodozian.Controls.Add(Me.soodozianPrint)
        Me.soodozian.Controls.Add(Me.export_soodozian_btn)
        Me.soodozian.Controls.Add(Me.lbsoodozian)
        Me.soodozian.Controls.Add(Me.soodoziancomp)
        Me.soodozian.Controls.Add(Me.soodoziangrid)
        Me.soodozian.Location = New System.Drawing.Point(5, 34)
        Me.soodozian.Name = "soodozian"
        Me.soodozian.Size = New System.Drawing.Size(1245, 716)
        Me.soodozian.Text = "سود و زیان"
        Me.soodozianPrint.Location = New System.Drawing.Point(765, 43)
        Me.soodozianPrint.Name = "soodozianPrint"
        Me.soodozianPrint.Size = New System.Drawing.Size(80, 28)
        Me.soodozianPrint.Text = "چاپ"
        Me.export_soodozian_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_soodozian_btn.Name = "export_soodozian_btn"
        Me.export_soodozian_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_soodozian_btn.Text = "خروجی اکسل"
        Me.lbsoodozian.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbsoodozian.Location = New System.Drawing.Point(1116, 10)
        Me.lbsoodozian.Name = "lbsoodozian"
        Me.lbsoodozian.Size = New System.Drawing.Size(114, 28)
        Me.lbsoodozian.Text = "سود و زیان"
        Me.soodoziancomp.Location = New System.Drawing.Point(975, 45)
        Me.soodoziancomp.Name = "soodoziancomp"
        Me.soodoziancomp.Size = New System.Drawing.Size(250, 24)
        Me.soodoziangrid.Location = New System.Drawing.Point(10, 76)
        Me.soodoziangrid.MasterTemplate.AllowAddNewRow = False
        Me.soodoziangrid.Name = "soodoziangrid"
        Me.soodoziangrid.ReadOnly = True
        Me.soodoziangrid.ShowGroupPanel = False
        Me.soodoziangrid.Size = New System.Drawing.Size(1225, 632)
        '
        'motefareghe
        '
        Me.motefareghe.Controls.Add(Me.motefareghePrint)
        Me.motefareghe.Controls.Add(Me.export_motefareghe_btn)
        Me.motefareghe.Controls.Add(Me.lbmotefareghe)
        Me.motefareghe.Controls.Add(Me.motefareghecomp)
        Me.motefareghe.Controls.Add(Me.motefareghegrid)
        Me.motefareghe.Location = New System.Drawing.Point(5, 34)
        Me.motefareghe.Name = "motefareghe"
        Me.motefareghe.Size = New System.Drawing.Size(1245, 716)
        Me.motefareghe.Text = "اطلاعات متفرقه"
        Me.motefareghePrint.Location = New System.Drawing.Point(765, 43)
        Me.motefareghePrint.Name = "motefareghePrint"
        Me.motefareghePrint.Size = New System.Drawing.Size(80, 28)
        Me.motefareghePrint.Text = "چاپ"
        Me.export_motefareghe_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_motefareghe_btn.Name = "export_motefareghe_btn"
        Me.export_motefareghe_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_motefareghe_btn.Text = "خروجی اکسل"
        Me.lbmotefareghe.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbmotefareghe.Location = New System.Drawing.Point(1080, 10)
        Me.lbmotefareghe.Name = "lbmotefareghe"
        Me.lbmotefareghe.Size = New System.Drawing.Size(150, 28)
        Me.lbmotefareghe.Text = "اطلاعات متفرقه"
        Me.motefareghecomp.Location = New System.Drawing.Point(975, 45)
        Me.motefareghecomp.Name = "motefareghecomp"
        Me.motefareghecomp.Size = New System.Drawing.Size(250, 24)
        Me.motefareghegrid.Location = New System.Drawing.Point(10, 76)
        Me.motefareghegrid.MasterTemplate.AllowAddNewRow = False
        Me.motefareghegrid.Name = "motefareghegrid"
        Me.motefareghegrid.ReadOnly = True
        Me.motefareghegrid.ShowGroupPanel = False
        Me.motefareghegrid.Size = New System.Drawing.Size(1225, 632)
        '
        'taraznamehammeghyas
        '
        Me.taraznamehammeghyas.Controls.Add(Me.taraznamehammeghyasPrint)
        Me.taraznamehammeghyas.Controls.Add(Me.export_taraznamehammeghyas_btn)
        Me.taraznamehammeghyas.Controls.Add(Me.lbtaraznamehammeghyas)
        Me.taraznamehammeghyas.Controls.Add(Me.taraznamehammeghyascomp)
        Me.taraznamehammeghyas.Controls.Add(Me.taraznamehammeghyasgrid)
        Me.taraznamehammeghyas.Location = New System.Drawing.Point(5, 34)
        Me.taraznamehammeghyas.Name = "taraznamehammeghyas"
        Me.taraznamehammeghyas.Size = New System.Drawing.Size(1245, 716)
        Me.taraznamehammeghyas.Text = "درصد صورت مالی (ترازنامه هم مقیاس)"
        Me.taraznamehammeghyasPrint.Location = New System.Drawing.Point(765, 43)
        Me.taraznamehammeghyasPrint.Name = "taraznamehammeghyasPrint"
        Me.taraznamehammeghyasPrint.Size = New System.Drawing.Size(80, 28)
        Me.taraznamehammeghyasPrint.Text = "چاپ"
        Me.export_taraznamehammeghyas_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_taraznamehammeghyas_btn.Name = "export_taraznamehammeghyas_btn"
        Me.export_taraznamehammeghyas_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_taraznamehammeghyas_btn.Text = "خروجی اکسل"
        Me.lbtaraznamehammeghyas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbtaraznamehammeghyas.Location = New System.Drawing.Point(900, 10)
        Me.lbtaraznamehammeghyas.Name = "lbtaraznamehammeghyas"
        Me.lbtaraznamehammeghyas.Size = New System.Drawing.Size(330, 28)
        Me.lbtaraznamehammeghyas.Text = "درصد صورت مالی (ترازنامه هم مقیاس)"
        Me.taraznamehammeghyascomp.Location = New System.Drawing.Point(975, 45)
        Me.taraznamehammeghyascomp.Name = "taraznamehammeghyascomp"
        Me.taraznamehammeghyascomp.Size = New System.Drawing.Size(250, 24)
        Me.taraznamehammeghyasgrid.Location = New System.Drawing.Point(10, 76)
        Me.taraznamehammeghyasgrid.MasterTemplate.AllowAddNewRow = False
        Me.taraznamehammeghyasgrid.Name = "taraznamehammeghyasgrid"
        Me.taraznamehammeghyasgrid.ReadOnly = True
        Me.taraznamehammeghyasgrid.ShowGroupPanel = False
        Me.taraznamehammeghyasgrid.Size = New System.Drawing.Size(1225, 632)
        '
        'soodozianhammeghyas
        '
        Me.soodozianhammeghyas.Controls.Add(Me.soodozianhammeghyasPrint)
        Me.soodozianhammeghyas.Controls.Add(Me.export_soodozianhammeghyas_btn)
        Me.soodozianhammeghyas.Controls.Add(Me.lbsoodozianhammeghyas)
        Me.soodozianhammeghyas.Controls.Add(Me.soodozianhammeghyascomp)
        Me.soodozianhammeghyas.Controls.Add(Me.soodozianhammeghyasgrid)
        Me.soodozianhammeghyas.Location = New System.Drawing.Point(5, 34)
        Me.soodozianhammeghyas.Name = "soodozianhammeghyas"
        Me.soodozianhammeghyas.Size = New System.Drawing.Size(1245, 716)
        Me.soodozianhammeghyas.Text = "درصد صورت مالی (اطلاعات سود و زیان هم مقیاس)"
        Me.soodozianhammeghyasPrint.Location = New System.Drawing.Point(765, 43)
        Me.soodozianhammeghyasPrint.Name = "soodozianhammeghyasPrint"
        Me.soodozianhammeghyasPrint.Size = New System.Drawing.Size(80, 28)
        Me.soodozianhammeghyasPrint.Text = "چاپ"
        Me.export_soodozianhammeghyas_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_soodozianhammeghyas_btn.Name = "export_soodozianhammeghyas_btn"
        Me.export_soodozianhammeghyas_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_soodozianhammeghyas_btn.Text = "خروجی اکسل"
        Me.lbsoodozianhammeghyas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbsoodozianhammeghyas.Location = New System.Drawing.Point(810, 10)
        Me.lbsoodozianhammeghyas.Name = "lbsoodozianhammeghyas"
        Me.lbsoodozianhammeghyas.Size = New System.Drawing.Size(420, 28)
        Me.lbsoodozianhammeghyas.Text = "درصد صورت مالی (اطلاعات سود و زیان هم مقیاس)"
        Me.soodozianhammeghyascomp.Location = New System.Drawing.Point(975, 45)
        Me.soodozianhammeghyascomp.Name = "soodozianhammeghyascomp"
        Me.soodozianhammeghyascomp.Size = New System.Drawing.Size(250, 24)
        Me.soodozianhammeghyasgrid.Location = New System.Drawing.Point(10, 76)
        Me.soodozianhammeghyasgrid.MasterTemplate.AllowAddNewRow = False
        Me.soodozianhammeghyasgrid.Name = "soodozianhammeghyasgrid"
        Me.soodozianhammeghyasgrid.ReadOnly = True
        Me.soodozianhammeghyasgrid.ShowGroupPanel = False
        Me.soodozianhammeghyasgrid.Size = New System.Drawing.Size(1225, 632)
        '
        'nesbatha
        '
        Me.nesbatha.Controls.Add(Me.nesbathaprint)
        Me.nesbatha.Controls.Add(Me.export_nesbatha_btn)
        Me.nesbatha.Controls.Add(Me.lbnesbatha)
        Me.nesbatha.Controls.Add(Me.nesbathacomp)
        Me.nesbatha.Controls.Add(Me.nesbathagrid)
        Me.nesbatha.Location = New System.Drawing.Point(5, 34)
        Me.nesbatha.Name = "nesbatha"
        Me.nesbatha.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatha.Text = "نسبت های مالی"
        Me.nesbathaprint.Location = New System.Drawing.Point(765, 43)
        Me.nesbathaprint.Name = "nesbathaprint"
        Me.nesbathaprint.Size = New System.Drawing.Size(80, 28)
        Me.nesbathaprint.Text = "چاپ"
        Me.export_nesbatha_btn.Location = New System.Drawing.Point(860, 43)
        Me.export_nesbatha_btn.Name = "export_nesbatha_btn"
        Me.export_nesbatha_btn.Size = New System.Drawing.Size(110, 28)
        Me.export_nesbatha_btn.Text = "خروجی اکسل"
        Me.lbnesbatha.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbnesbatha.Location = New System.Drawing.Point(457, 10)
        Me.lbnesbatha.Name = "lbnesbatha"
        Me.lbnesbatha.Size = New System.Drawing.Size(773, 28)
        Me.lbnesbatha.Text = "نسبت های مالی - برای انتخاب دوره ها روی سال ها کلیک کنید؛ با دو بار کلیک روی نام هر نسبت صفحه آن باز می شود"
        Me.nesbathacomp.Location = New System.Drawing.Point(975, 45)
        Me.nesbathacomp.Name = "nesbathacomp"
        Me.nesbathacomp.Size = New System.Drawing.Size(250, 24)
        Me.nesbathagrid.Location = New System.Drawing.Point(10, 76)
        Me.nesbathagrid.MasterTemplate.AllowAddNewRow = False
        Me.nesbathagrid.Name = "nesbathagrid"
        Me.nesbathagrid.ReadOnly = True
        Me.nesbathagrid.ShowGroupPanel = False
        Me.nesbathagrid.Size = New System.Drawing.Size(1225, 632)
        '
        'nesbatjari
        '
        Me.nesbatjari.Controls.Add(Me.nesbatjari_lb_explain)
        Me.nesbatjari.Controls.Add(Me.nesbatjariPrint)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_lb_kind)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_lb_name)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_excel_exp)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_comp)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_grid)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_chart_exp)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_chart)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_color)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_pie)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_line)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_bar)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_lb_formula)
        Me.nesbatjari.Controls.Add(Me.nesbatjari_btn_align)
        Me.nesbatjari.Location = New System.Drawing.Point(5, 34)
        Me.nesbatjari.Name = "nesbatjari"
        Me.nesbatjari.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatjari.Text = "نسبت جاری"
        Me.nesbatjari_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.nesbatjari_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.nesbatjari_lb_explain.Multiline = True
        Me.nesbatjari_lb_explain.Name = "nesbatjari_lb_explain"
        Me.nesbatjari_lb_explain.ReadOnly = True
        Me.nesbatjari_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.nesbatjari_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatjariPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatjariPrint.Name = "nesbatjariPrint"
        Me.nesbatjariPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatjariPrint.Text = "چاپ"
        Me.nesbatjari_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatjari_lb_kind.Location = New System.Drawing.Point(994, 12)
        Me.nesbatjari_lb_kind.Name = "nesbatjari_lb_kind"
        Me.nesbatjari_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatjari_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatjari_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatjari_lb_name.Location = New System.Drawing.Point(1135, 8)
        Me.nesbatjari_lb_name.Name = "nesbatjari_lb_name"
        Me.nesbatjari_lb_name.Size = New System.Drawing.Size(105, 30)
        Me.nesbatjari_lb_name.Text = "نسبت جاری"
        Me.nesbatjari_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatjari_btn_excel_exp.Name = "nesbatjari_btn_excel_exp"
        Me.nesbatjari_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatjari_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatjari_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatjari_comp.Name = "nesbatjari_comp"
        Me.nesbatjari_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatjari_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatjari_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatjari_grid.Name = "nesbatjari_grid"
        Me.nesbatjari_grid.ReadOnly = True
        Me.nesbatjari_grid.ShowGroupPanel = False
        Me.nesbatjari_grid.Size = New System.Drawing.Size(1225, 284)
        Me.nesbatjari_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatjari_btn_chart_exp.Name = "nesbatjari_btn_chart_exp"
        Me.nesbatjari_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatjari_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatjari_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatjari_chart.Name = "nesbatjari_chart"
        Me.nesbatjari_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatjari_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatjari_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatjari_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatjari_btn_color.Name = "nesbatjari_btn_color"
        Me.nesbatjari_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatjari_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatjari_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatjari_btn_pie.Name = "nesbatjari_btn_pie"
        Me.nesbatjari_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatjari_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatjari_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatjari_btn_line.Name = "nesbatjari_btn_line"
        Me.nesbatjari_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatjari_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatjari_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatjari_btn_bar.Name = "nesbatjari_btn_bar"
        Me.nesbatjari_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatjari_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatjari_lb_formula.Location = New System.Drawing.Point(889, 12)
        Me.nesbatjari_lb_formula.Name = "nesbatjari_lb_formula"
        Me.nesbatjari_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatjari_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatjari_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatjari_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatjari_btn_align.Name = "nesbatjari_btn_align"
        Me.nesbatjari_btn_align.Size = New System.Drawing.Size(28, 28)
        '
        'nesbatani
        '
        Me.nesbatani.Controls.Add(Me.nesbatani_lb_explain)
        Me.nesbatani.Controls.Add(Me.nesbataniPrint)
        Me.nesbatani.Controls.Add(Me.nesbatani_lb_formula)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_pie)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_line)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_bar)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_color)
        Me.nesbatani.Controls.Add(Me.nesbatani_chart)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_chart_exp)
        Me.nesbatani.Controls.Add(Me.nesbatani_lb_kind)
        Me.nesbatani.Controls.Add(Me.nesbatani_lb_name)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_excel_exp)
        Me.nesbatani.Controls.Add(Me.nesbatani_comp)
        Me.nesbatani.Controls.Add(Me.nesbatani_grid)
        Me.nesbatani.Controls.Add(Me.nesbatani_btn_align)
        Me.nesbatani.Location = New System.Drawing.Point(5, 34)
        Me.nesbatani.Name = "nesbatani"
        Me.nesbatani.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatani.Text = "نسبت آنی"
        Me.nesbatani_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.nesbatani_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.nesbatani_lb_explain.Multiline = True
        Me.nesbatani_lb_explain.Name = "nesbatani_lb_explain"
        Me.nesbatani_lb_explain.ReadOnly = True
        Me.nesbatani_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.nesbatani_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbataniPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbataniPrint.Name = "nesbataniPrint"
        Me.nesbataniPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbataniPrint.Text = "چاپ"
        Me.nesbatani_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatani_lb_formula.Location = New System.Drawing.Point(898, 12)
        Me.nesbatani_lb_formula.Name = "nesbatani_lb_formula"
        Me.nesbatani_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatani_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatani_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatani_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatani_btn_pie.Name = "nesbatani_btn_pie"
        Me.nesbatani_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatani_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatani_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatani_btn_line.Name = "nesbatani_btn_line"
        Me.nesbatani_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatani_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatani_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatani_btn_bar.Name = "nesbatani_btn_bar"
        Me.nesbatani_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatani_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatani_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatani_btn_color.Name = "nesbatani_btn_color"
        Me.nesbatani_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatani_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatani_chart.Name = "nesbatani_chart"
        Me.nesbatani_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatani_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatani_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatani_btn_chart_exp.Name = "nesbatani_btn_chart_exp"
        Me.nesbatani_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatani_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatani_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatani_lb_kind.Location = New System.Drawing.Point(1003, 12)
        Me.nesbatani_lb_kind.Name = "nesbatani_lb_kind"
        Me.nesbatani_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatani_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatani_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatani_lb_name.Location = New System.Drawing.Point(1144, 8)
        Me.nesbatani_lb_name.Name = "nesbatani_lb_name"
        Me.nesbatani_lb_name.Size = New System.Drawing.Size(96, 30)
        Me.nesbatani_lb_name.Text = "نسبت آنی"
        Me.nesbatani_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatani_btn_excel_exp.Name = "nesbatani_btn_excel_exp"
        Me.nesbatani_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatani_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatani_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatani_comp.Name = "nesbatani_comp"
        Me.nesbatani_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatani_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatani_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatani_grid.Name = "nesbatani_grid"
        Me.nesbatani_grid.ReadOnly = True
        Me.nesbatani_grid.ShowGroupPanel = False
        Me.nesbatani_grid.Size = New System.Drawing.Size(1225, 284)
        Me.nesbatani_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatani_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatani_btn_align.Name = "nesbatani_btn_align"
        Me.nesbatani_btn_align.Size = New System.Drawing.Size(28, 28)
        '
        'nesbatnaghdinegi
        '
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegiPrint)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_align)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_lb_formula)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_pie)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_line)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_bar)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_color)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_chart)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_lb_kind)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_lb_explain)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_chart_exp)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_lb_name)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_btn_excel_exp)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_comp)
        Me.nesbatnaghdinegi.Controls.Add(Me.nesbatnaghdinegi_grid)
        Me.nesbatnaghdinegi.Location = New System.Drawing.Point(5, 34)
        Me.nesbatnaghdinegi.Name = "nesbatnaghdinegi"
        Me.nesbatnaghdinegi.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatnaghdinegi.Text = "نسبت نقدینگی"
        Me.nesbatnaghdinegiPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatnaghdinegiPrint.Name = "nesbatnaghdinegiPrint"
        Me.nesbatnaghdinegiPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatnaghdinegiPrint.Text = "چاپ"
        Me.nesbatnaghdinegi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatnaghdinegi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatnaghdinegi_btn_align.Name = "nesbatnaghdinegi_btn_align"
        Me.nesbatnaghdinegi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatnaghdinegi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatnaghdinegi_lb_formula.Location = New System.Drawing.Point(862, 12)
        Me.nesbatnaghdinegi_lb_formula.Name = "nesbatnaghdinegi_lb_formula"
        Me.nesbatnaghdinegi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatnaghdinegi_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatnaghdinegi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatnaghdinegi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatnaghdinegi_btn_pie.Name = "nesbatnaghdinegi_btn_pie"
        Me.nesbatnaghdinegi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatnaghdinegi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatnaghdinegi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatnaghdinegi_btn_line.Name = "nesbatnaghdinegi_btn_line"
        Me.nesbatnaghdinegi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatnaghdinegi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatnaghdinegi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatnaghdinegi_btn_bar.Name = "nesbatnaghdinegi_btn_bar"
        Me.nesbatnaghdinegi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatnaghdinegi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatnaghdinegi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatnaghdinegi_btn_color.Name = "nesbatnaghdinegi_btn_color"
        Me.nesbatnaghdinegi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatnaghdinegi_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatnaghdinegi_chart.Name = "nesbatnaghdinegi_chart"
        Me.nesbatnaghdinegi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatnaghdinegi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatnaghdinegi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatnaghdinegi_lb_kind.Location = New System.Drawing.Point(967, 12)
        Me.nesbatnaghdinegi_lb_kind.Name = "nesbatnaghdinegi_lb_kind"
        Me.nesbatnaghdinegi_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatnaghdinegi_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatnaghdinegi_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatnaghdinegi_lb_explain.Name = "nesbatnaghdinegi_lb_explain"
        Me.nesbatnaghdinegi_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatnaghdinegi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatnaghdinegi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatnaghdinegi_btn_chart_exp.Name = "nesbatnaghdinegi_btn_chart_exp"
        Me.nesbatnaghdinegi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatnaghdinegi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatnaghdinegi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatnaghdinegi_lb_name.Location = New System.Drawing.Point(1108, 8)
        Me.nesbatnaghdinegi_lb_name.Name = "nesbatnaghdinegi_lb_name"
        Me.nesbatnaghdinegi_lb_name.Size = New System.Drawing.Size(132, 30)
        Me.nesbatnaghdinegi_lb_name.Text = "نسبت نقدینگی"
        Me.nesbatnaghdinegi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatnaghdinegi_btn_excel_exp.Name = "nesbatnaghdinegi_btn_excel_exp"
        Me.nesbatnaghdinegi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatnaghdinegi_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatnaghdinegi_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatnaghdinegi_comp.Name = "nesbatnaghdinegi_comp"
        Me.nesbatnaghdinegi_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatnaghdinegi_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatnaghdinegi_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatnaghdinegi_grid.Name = "nesbatnaghdinegi_grid"
        Me.nesbatnaghdinegi_grid.ReadOnly = True
        Me.nesbatnaghdinegi_grid.ShowGroupPanel = False
        Me.nesbatnaghdinegi_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'forgetadafoei
        '
        Me.forgetadafoei.Controls.Add(Me.forgetadafoeiPrint)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_align)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_lb_formula)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_pie)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_line)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_bar)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_color)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_chart)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_lb_kind)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_lb_explain)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_chart_exp)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_lb_name)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_btn_excel_exp)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_comp)
        Me.forgetadafoei.Controls.Add(Me.nesbatforje_grid)
        Me.forgetadafoei.Location = New System.Drawing.Point(5, 34)
        Me.forgetadafoei.Name = "forgetadafoei"
        Me.forgetadafoei.Size = New System.Drawing.Size(1245, 716)
        Me.forgetadafoei.Text = "فرجه تدافعی"
        Me.forgetadafoeiPrint.Location = New System.Drawing.Point(660, 96)
        Me.forgetadafoeiPrint.Name = "forgetadafoeiPrint"
        Me.forgetadafoeiPrint.Size = New System.Drawing.Size(80, 28)
        Me.forgetadafoeiPrint.Text = "چاپ"
        Me.nesbatforje_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatforje_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatforje_btn_align.Name = "nesbatforje_btn_align"
        Me.nesbatforje_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatforje_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatforje_lb_formula.Location = New System.Drawing.Point(871, 12)
        Me.nesbatforje_lb_formula.Name = "nesbatforje_lb_formula"
        Me.nesbatforje_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatforje_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatforje_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatforje_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatforje_btn_pie.Name = "nesbatforje_btn_pie"
        Me.nesbatforje_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatforje_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatforje_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatforje_btn_line.Name = "nesbatforje_btn_line"
        Me.nesbatforje_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatforje_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatforje_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatforje_btn_bar.Name = "nesbatforje_btn_bar"
        Me.nesbatforje_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatforje_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatforje_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatforje_btn_color.Name = "nesbatforje_btn_color"
        Me.nesbatforje_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatforje_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatforje_chart.Name = "nesbatforje_chart"
        Me.nesbatforje_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatforje_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatforje_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatforje_lb_kind.Location = New System.Drawing.Point(976, 12)
        Me.nesbatforje_lb_kind.Name = "nesbatforje_lb_kind"
        Me.nesbatforje_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatforje_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatforje_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatforje_lb_explain.Name = "nesbatforje_lb_explain"
        Me.nesbatforje_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatforje_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatforje_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatforje_btn_chart_exp.Name = "nesbatforje_btn_chart_exp"
        Me.nesbatforje_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatforje_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatforje_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatforje_lb_name.Location = New System.Drawing.Point(1117, 8)
        Me.nesbatforje_lb_name.Name = "nesbatforje_lb_name"
        Me.nesbatforje_lb_name.Size = New System.Drawing.Size(123, 30)
        Me.nesbatforje_lb_name.Text = "فرجه تدافعی"
        Me.nesbatforje_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatforje_btn_excel_exp.Name = "nesbatforje_btn_excel_exp"
        Me.nesbatforje_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatforje_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatforje_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatforje_comp.Name = "nesbatforje_comp"
        Me.nesbatforje_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatforje_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatforje_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatforje_grid.Name = "nesbatforje_grid"
        Me.nesbatforje_grid.ReadOnly = True
        Me.nesbatforje_grid.ShowGroupPanel = False
        Me.nesbatforje_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'daraeijari
        '
        Me.daraeijari.Controls.Add(Me.daraeijariPrint)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_align)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_lb_formula)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_pie)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_line)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_bar)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_color)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_chart)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_lb_kind)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_lb_explain)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_chart_exp)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_lb_name)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_btn_excel_exp)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_comp)
        Me.daraeijari.Controls.Add(Me.nesbatdaraeijari_grid)
        Me.daraeijari.Location = New System.Drawing.Point(5, 34)
        Me.daraeijari.Name = "daraeijari"
        Me.daraeijari.Size = New System.Drawing.Size(1245, 716)
        Me.daraeijari.Text = "نسبت دارایی جاری"
        Me.daraeijariPrint.Location = New System.Drawing.Point(660, 96)
        Me.daraeijariPrint.Name = "daraeijariPrint"
        Me.daraeijariPrint.Size = New System.Drawing.Size(80, 28)
        Me.daraeijariPrint.Text = "چاپ"
        Me.nesbatdaraeijari_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatdaraeijari_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatdaraeijari_btn_align.Name = "nesbatdaraeijari_btn_align"
        Me.nesbatdaraeijari_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatdaraeijari_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatdaraeijari_lb_formula.Location = New System.Drawing.Point(826, 12)
        Me.nesbatdaraeijari_lb_formula.Name = "nesbatdaraeijari_lb_formula"
        Me.nesbatdaraeijari_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatdaraeijari_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatdaraeijari_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatdaraeijari_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatdaraeijari_btn_pie.Name = "nesbatdaraeijari_btn_pie"
        Me.nesbatdaraeijari_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatdaraeijari_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatdaraeijari_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatdaraeijari_btn_line.Name = "nesbatdaraeijari_btn_line"
        Me.nesbatdaraeijari_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatdaraeijari_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatdaraeijari_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatdaraeijari_btn_bar.Name = "nesbatdaraeijari_btn_bar"
        Me.nesbatdaraeijari_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatdaraeijari_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatdaraeijari_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatdaraeijari_btn_color.Name = "nesbatdaraeijari_btn_color"
        Me.nesbatdaraeijari_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatdaraeijari_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatdaraeijari_chart.Name = "nesbatdaraeijari_chart"
        Me.nesbatdaraeijari_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatdaraeijari_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatdaraeijari_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatdaraeijari_lb_kind.Location = New System.Drawing.Point(931, 12)
        Me.nesbatdaraeijari_lb_kind.Name = "nesbatdaraeijari_lb_kind"
        Me.nesbatdaraeijari_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatdaraeijari_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatdaraeijari_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatdaraeijari_lb_explain.Name = "nesbatdaraeijari_lb_explain"
        Me.nesbatdaraeijari_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatdaraeijari_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatdaraeijari_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatdaraeijari_btn_chart_exp.Name = "nesbatdaraeijari_btn_chart_exp"
        Me.nesbatdaraeijari_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatdaraeijari_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatdaraeijari_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatdaraeijari_lb_name.Location = New System.Drawing.Point(1072, 8)
        Me.nesbatdaraeijari_lb_name.Name = "nesbatdaraeijari_lb_name"
        Me.nesbatdaraeijari_lb_name.Size = New System.Drawing.Size(168, 30)
        Me.nesbatdaraeijari_lb_name.Text = "نسبت دارایی جاری"
        Me.nesbatdaraeijari_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatdaraeijari_btn_excel_exp.Name = "nesbatdaraeijari_btn_excel_exp"
        Me.nesbatdaraeijari_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatdaraeijari_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatdaraeijari_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatdaraeijari_comp.Name = "nesbatdaraeijari_comp"
        Me.nesbatdaraeijari_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatdaraeijari_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatdaraeijari_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatdaraeijari_grid.Name = "nesbatdaraeijari_grid"
        Me.nesbatdaraeijari_grid.ReadOnly = True
        Me.nesbatdaraeijari_grid.ShowGroupPanel = False
        Me.nesbatdaraeijari_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'kefayatnaghd
        '
        Me.kefayatnaghd.Controls.Add(Me.kefayatnaghdPrint)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_align)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_lb_formula)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_pie)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_line)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_bar)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_color)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_chart)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_lb_kind)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_lb_explain)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_chart_exp)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_lb_name)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_btn_excel_exp)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_comp)
        Me.kefayatnaghd.Controls.Add(Me.nesbatkefayatnaghd_grid)
        Me.kefayatnaghd.Location = New System.Drawing.Point(5, 34)
        Me.kefayatnaghd.Name = "kefayatnaghd"
        Me.kefayatnaghd.Size = New System.Drawing.Size(1245, 716)
        Me.kefayatnaghd.Text = "نسبت کفایت نقد"
        Me.kefayatnaghdPrint.Location = New System.Drawing.Point(660, 96)
        Me.kefayatnaghdPrint.Name = "kefayatnaghdPrint"
        Me.kefayatnaghdPrint.Size = New System.Drawing.Size(80, 28)
        Me.kefayatnaghdPrint.Text = "چاپ"
        Me.nesbatkefayatnaghd_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatkefayatnaghd_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatkefayatnaghd_btn_align.Name = "nesbatkefayatnaghd_btn_align"
        Me.nesbatkefayatnaghd_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkefayatnaghd_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatkefayatnaghd_lb_formula.Location = New System.Drawing.Point(844, 12)
        Me.nesbatkefayatnaghd_lb_formula.Name = "nesbatkefayatnaghd_lb_formula"
        Me.nesbatkefayatnaghd_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatkefayatnaghd_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatkefayatnaghd_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatkefayatnaghd_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatkefayatnaghd_btn_pie.Name = "nesbatkefayatnaghd_btn_pie"
        Me.nesbatkefayatnaghd_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkefayatnaghd_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatkefayatnaghd_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatkefayatnaghd_btn_line.Name = "nesbatkefayatnaghd_btn_line"
        Me.nesbatkefayatnaghd_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkefayatnaghd_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatkefayatnaghd_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatkefayatnaghd_btn_bar.Name = "nesbatkefayatnaghd_btn_bar"
        Me.nesbatkefayatnaghd_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkefayatnaghd_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatkefayatnaghd_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatkefayatnaghd_btn_color.Name = "nesbatkefayatnaghd_btn_color"
        Me.nesbatkefayatnaghd_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkefayatnaghd_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatkefayatnaghd_chart.Name = "nesbatkefayatnaghd_chart"
        Me.nesbatkefayatnaghd_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatkefayatnaghd_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatkefayatnaghd_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatkefayatnaghd_lb_kind.Location = New System.Drawing.Point(949, 12)
        Me.nesbatkefayatnaghd_lb_kind.Name = "nesbatkefayatnaghd_lb_kind"
        Me.nesbatkefayatnaghd_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatkefayatnaghd_lb_kind.Text = "نسبت های نقدینگی"
        Me.nesbatkefayatnaghd_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatkefayatnaghd_lb_explain.Name = "nesbatkefayatnaghd_lb_explain"
        Me.nesbatkefayatnaghd_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatkefayatnaghd_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatkefayatnaghd_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatkefayatnaghd_btn_chart_exp.Name = "nesbatkefayatnaghd_btn_chart_exp"
        Me.nesbatkefayatnaghd_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkefayatnaghd_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatkefayatnaghd_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatkefayatnaghd_lb_name.Location = New System.Drawing.Point(1090, 8)
        Me.nesbatkefayatnaghd_lb_name.Name = "nesbatkefayatnaghd_lb_name"
        Me.nesbatkefayatnaghd_lb_name.Size = New System.Drawing.Size(150, 30)
        Me.nesbatkefayatnaghd_lb_name.Text = "نسبت کفایت نقد"
        Me.nesbatkefayatnaghd_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatkefayatnaghd_btn_excel_exp.Name = "nesbatkefayatnaghd_btn_excel_exp"
        Me.nesbatkefayatnaghd_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkefayatnaghd_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatkefayatnaghd_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatkefayatnaghd_comp.Name = "nesbatkefayatnaghd_comp"
        Me.nesbatkefayatnaghd_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatkefayatnaghd_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatkefayatnaghd_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatkefayatnaghd_grid.Name = "nesbatkefayatnaghd_grid"
        Me.nesbatkefayatnaghd_grid.ReadOnly = True
        Me.nesbatkefayatnaghd_grid.ShowGroupPanel = False
        Me.nesbatkefayatnaghd_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'gardeshnaghdi
        '
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdiPrint)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_align)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_lb_formula)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_pie)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_line)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_bar)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_color)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_chart)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_lb_kind)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_lb_explain)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_chart_exp)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_lb_name)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_btn_excel_exp)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_comp)
        Me.gardeshnaghdi.Controls.Add(Me.gardeshnaghdi_grid)
        Me.gardeshnaghdi.Location = New System.Drawing.Point(5, 34)
        Me.gardeshnaghdi.Name = "gardeshnaghdi"
        Me.gardeshnaghdi.Size = New System.Drawing.Size(1245, 716)
        Me.gardeshnaghdi.Text = "نسبت گردش نقدی"
        Me.gardeshnaghdiPrint.Location = New System.Drawing.Point(660, 96)
        Me.gardeshnaghdiPrint.Name = "gardeshnaghdiPrint"
        Me.gardeshnaghdiPrint.Size = New System.Drawing.Size(80, 28)
        Me.gardeshnaghdiPrint.Text = "چاپ"
        Me.gardeshnaghdi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.gardeshnaghdi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.gardeshnaghdi_btn_align.Name = "gardeshnaghdi_btn_align"
        Me.gardeshnaghdi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.gardeshnaghdi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gardeshnaghdi_lb_formula.Location = New System.Drawing.Point(844, 12)
        Me.gardeshnaghdi_lb_formula.Name = "gardeshnaghdi_lb_formula"
        Me.gardeshnaghdi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.gardeshnaghdi_lb_formula.Text = "نحوه محاسبه"
        Me.gardeshnaghdi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.gardeshnaghdi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.gardeshnaghdi_btn_pie.Name = "gardeshnaghdi_btn_pie"
        Me.gardeshnaghdi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.gardeshnaghdi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.gardeshnaghdi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.gardeshnaghdi_btn_line.Name = "gardeshnaghdi_btn_line"
        Me.gardeshnaghdi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.gardeshnaghdi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.gardeshnaghdi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.gardeshnaghdi_btn_bar.Name = "gardeshnaghdi_btn_bar"
        Me.gardeshnaghdi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.gardeshnaghdi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.gardeshnaghdi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.gardeshnaghdi_btn_color.Name = "gardeshnaghdi_btn_color"
        Me.gardeshnaghdi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.gardeshnaghdi_chart.Location = New System.Drawing.Point(10, 458)
        Me.gardeshnaghdi_chart.Name = "gardeshnaghdi_chart"
        Me.gardeshnaghdi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.gardeshnaghdi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.gardeshnaghdi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.gardeshnaghdi_lb_kind.Location = New System.Drawing.Point(949, 12)
        Me.gardeshnaghdi_lb_kind.Name = "gardeshnaghdi_lb_kind"
        Me.gardeshnaghdi_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.gardeshnaghdi_lb_kind.Text = "نسبت های نقدینگی"
        Me.gardeshnaghdi_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.gardeshnaghdi_lb_explain.Name = "gardeshnaghdi_lb_explain"
        Me.gardeshnaghdi_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.gardeshnaghdi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.gardeshnaghdi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.gardeshnaghdi_btn_chart_exp.Name = "gardeshnaghdi_btn_chart_exp"
        Me.gardeshnaghdi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshnaghdi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.gardeshnaghdi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.gardeshnaghdi_lb_name.Location = New System.Drawing.Point(1090, 8)
        Me.gardeshnaghdi_lb_name.Name = "gardeshnaghdi_lb_name"
        Me.gardeshnaghdi_lb_name.Size = New System.Drawing.Size(150, 30)
        Me.gardeshnaghdi_lb_name.Text = "نسبت گردش نقدی"
        Me.gardeshnaghdi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.gardeshnaghdi_btn_excel_exp.Name = "gardeshnaghdi_btn_excel_exp"
        Me.gardeshnaghdi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshnaghdi_btn_excel_exp.Text = "خروجی اکسل"
        Me.gardeshnaghdi_comp.Location = New System.Drawing.Point(985, 98)
        Me.gardeshnaghdi_comp.Name = "gardeshnaghdi_comp"
        Me.gardeshnaghdi_comp.Size = New System.Drawing.Size(250, 24)
        Me.gardeshnaghdi_grid.Location = New System.Drawing.Point(10, 132)
        Me.gardeshnaghdi_grid.MasterTemplate.AllowAddNewRow = False
        Me.gardeshnaghdi_grid.Name = "gardeshnaghdi_grid"
        Me.gardeshnaghdi_grid.ReadOnly = True
        Me.gardeshnaghdi_grid.ShowGroupPanel = False
        Me.gardeshnaghdi_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'doregardeshkala
        '
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_lb_explain)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkalaPrint)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_align)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_lb_formula)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_pie)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_line)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_bar)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_color)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_chart)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_lb_kind)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_chart_exp)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_lb_name)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_btn_excel_exp)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_comp)
        Me.doregardeshkala.Controls.Add(Me.doregardeshkala_grid)
        Me.doregardeshkala.Location = New System.Drawing.Point(5, 34)
        Me.doregardeshkala.Name = "doregardeshkala"
        Me.doregardeshkala.Size = New System.Drawing.Size(1245, 716)
        Me.doregardeshkala.Text = "دوره گردش کالا"
        Me.doregardeshkala_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.doregardeshkala_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.doregardeshkala_lb_explain.Multiline = True
        Me.doregardeshkala_lb_explain.Name = "doregardeshkala_lb_explain"
        Me.doregardeshkala_lb_explain.ReadOnly = True
        Me.doregardeshkala_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.doregardeshkala_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.doregardeshkalaPrint.Location = New System.Drawing.Point(660, 96)
        Me.doregardeshkalaPrint.Name = "doregardeshkalaPrint"
        Me.doregardeshkalaPrint.Size = New System.Drawing.Size(80, 28)
        Me.doregardeshkalaPrint.Text = "چاپ"
        Me.doregardeshkala_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.doregardeshkala_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.doregardeshkala_btn_align.Name = "doregardeshkala_btn_align"
        Me.doregardeshkala_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshkala_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.doregardeshkala_lb_formula.Location = New System.Drawing.Point(851, 12)
        Me.doregardeshkala_lb_formula.Name = "doregardeshkala_lb_formula"
        Me.doregardeshkala_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.doregardeshkala_lb_formula.Text = "نحوه محاسبه"
        Me.doregardeshkala_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.doregardeshkala_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.doregardeshkala_btn_pie.Name = "doregardeshkala_btn_pie"
        Me.doregardeshkala_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshkala_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.doregardeshkala_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.doregardeshkala_btn_line.Name = "doregardeshkala_btn_line"
        Me.doregardeshkala_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshkala_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.doregardeshkala_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.doregardeshkala_btn_bar.Name = "doregardeshkala_btn_bar"
        Me.doregardeshkala_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshkala_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.doregardeshkala_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.doregardeshkala_btn_color.Name = "doregardeshkala_btn_color"
        Me.doregardeshkala_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshkala_chart.Location = New System.Drawing.Point(10, 458)
        Me.doregardeshkala_chart.Name = "doregardeshkala_chart"
        Me.doregardeshkala_chart.Size = New System.Drawing.Size(1225, 250)
        Me.doregardeshkala_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.doregardeshkala_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.doregardeshkala_lb_kind.Location = New System.Drawing.Point(956, 12)
        Me.doregardeshkala_lb_kind.Name = "doregardeshkala_lb_kind"
        Me.doregardeshkala_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.doregardeshkala_lb_kind.Text = "نسبت های فعالیت"
        Me.doregardeshkala_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.doregardeshkala_btn_chart_exp.Name = "doregardeshkala_btn_chart_exp"
        Me.doregardeshkala_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.doregardeshkala_btn_chart_exp.Text = "ذخیره نمودار"
        Me.doregardeshkala_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.doregardeshkala_lb_name.Location = New System.Drawing.Point(1090, 8)
        Me.doregardeshkala_lb_name.Name = "doregardeshkala_lb_name"
        Me.doregardeshkala_lb_name.Size = New System.Drawing.Size(150, 30)
        Me.doregardeshkala_lb_name.Text = "دوره گردش کالا"
        Me.doregardeshkala_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.doregardeshkala_btn_excel_exp.Name = "doregardeshkala_btn_excel_exp"
        Me.doregardeshkala_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.doregardeshkala_btn_excel_exp.Text = "خروجی اکسل"
        Me.doregardeshkala_comp.Location = New System.Drawing.Point(985, 98)
        Me.doregardeshkala_comp.Name = "doregardeshkala_comp"
        Me.doregardeshkala_comp.Size = New System.Drawing.Size(250, 24)
        Me.doregardeshkala_grid.Location = New System.Drawing.Point(10, 132)
        Me.doregardeshkala_grid.MasterTemplate.AllowAddNewRow = False
        Me.doregardeshkala_grid.Name = "doregardeshkala_grid"
        Me.doregardeshkala_grid.ReadOnly = True
        Me.doregardeshkala_grid.ShowGroupPanel = False
        Me.doregardeshkala_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'doregardeshmavadvkalanimsakhte
        '
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_lb_explain)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhtePrint)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_align)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_lb_formula)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_pie)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_line)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_bar)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_color)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_chart)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_lb_kind)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_chart_exp)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_lb_name)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_btn_excel_exp)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_comp)
        Me.doregardeshmavadvkalanimsakhte.Controls.Add(Me.doregardeshmavadvkalanimsakhte_grid)
        Me.doregardeshmavadvkalanimsakhte.Location = New System.Drawing.Point(5, 34)
        Me.doregardeshmavadvkalanimsakhte.Name = "doregardeshmavadvkalanimsakhte"
        Me.doregardeshmavadvkalanimsakhte.Size = New System.Drawing.Size(1245, 716)
        Me.doregardeshmavadvkalanimsakhte.Text = "دوره گردش مواد و کالای نیم ساخته"
        Me.doregardeshmavadvkalanimsakhte_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.doregardeshmavadvkalanimsakhte_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.doregardeshmavadvkalanimsakhte_lb_explain.Multiline = True
        Me.doregardeshmavadvkalanimsakhte_lb_explain.Name = "doregardeshmavadvkalanimsakhte_lb_explain"
        Me.doregardeshmavadvkalanimsakhte_lb_explain.ReadOnly = True
        Me.doregardeshmavadvkalanimsakhte_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.doregardeshmavadvkalanimsakhte_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.doregardeshmavadvkalanimsakhtePrint.Location = New System.Drawing.Point(660, 96)
        Me.doregardeshmavadvkalanimsakhtePrint.Name = "doregardeshmavadvkalanimsakhtePrint"
        Me.doregardeshmavadvkalanimsakhtePrint.Size = New System.Drawing.Size(80, 28)
        Me.doregardeshmavadvkalanimsakhtePrint.Text = "چاپ"
        Me.doregardeshmavadvkalanimsakhte_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.doregardeshmavadvkalanimsakhte_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.doregardeshmavadvkalanimsakhte_btn_align.Name = "doregardeshmavadvkalanimsakhte_btn_align"
        Me.doregardeshmavadvkalanimsakhte_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshmavadvkalanimsakhte_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.doregardeshmavadvkalanimsakhte_lb_formula.Location = New System.Drawing.Point(689, 12)
        Me.doregardeshmavadvkalanimsakhte_lb_formula.Name = "doregardeshmavadvkalanimsakhte_lb_formula"
        Me.doregardeshmavadvkalanimsakhte_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.doregardeshmavadvkalanimsakhte_lb_formula.Text = "نحوه محاسبه"
        Me.doregardeshmavadvkalanimsakhte_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.doregardeshmavadvkalanimsakhte_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.doregardeshmavadvkalanimsakhte_btn_pie.Name = "doregardeshmavadvkalanimsakhte_btn_pie"
        Me.doregardeshmavadvkalanimsakhte_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshmavadvkalanimsakhte_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.doregardeshmavadvkalanimsakhte_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.doregardeshmavadvkalanimsakhte_btn_line.Name = "doregardeshmavadvkalanimsakhte_btn_line"
        Me.doregardeshmavadvkalanimsakhte_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshmavadvkalanimsakhte_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.doregardeshmavadvkalanimsakhte_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.doregardeshmavadvkalanimsakhte_btn_bar.Name = "doregardeshmavadvkalanimsakhte_btn_bar"
        Me.doregardeshmavadvkalanimsakhte_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshmavadvkalanimsakhte_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.doregardeshmavadvkalanimsakhte_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.doregardeshmavadvkalanimsakhte_btn_color.Name = "doregardeshmavadvkalanimsakhte_btn_color"
        Me.doregardeshmavadvkalanimsakhte_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.doregardeshmavadvkalanimsakhte_chart.Location = New System.Drawing.Point(10, 458)
        Me.doregardeshmavadvkalanimsakhte_chart.Name = "doregardeshmavadvkalanimsakhte_chart"
        Me.doregardeshmavadvkalanimsakhte_chart.Size = New System.Drawing.Size(1225, 250)
        Me.doregardeshmavadvkalanimsakhte_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.doregardeshmavadvkalanimsakhte_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.doregardeshmavadvkalanimsakhte_lb_kind.Location = New System.Drawing.Point(794, 12)
        Me.doregardeshmavadvkalanimsakhte_lb_kind.Name = "doregardeshmavadvkalanimsakhte_lb_kind"
        Me.doregardeshmavadvkalanimsakhte_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.doregardeshmavadvkalanimsakhte_lb_kind.Text = "نسبت های فعالیت"
        Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Name = "doregardeshmavadvkalanimsakhte_btn_chart_exp"
        Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Text = "ذخیره نمودار"
        Me.doregardeshmavadvkalanimsakhte_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.doregardeshmavadvkalanimsakhte_lb_name.Location = New System.Drawing.Point(928, 8)
        Me.doregardeshmavadvkalanimsakhte_lb_name.Name = "doregardeshmavadvkalanimsakhte_lb_name"
        Me.doregardeshmavadvkalanimsakhte_lb_name.Size = New System.Drawing.Size(312, 30)
        Me.doregardeshmavadvkalanimsakhte_lb_name.Text = "دوره گردش مواد و کالای نیم ساخته"
        Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Name = "doregardeshmavadvkalanimsakhte_btn_excel_exp"
        Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Text = "خروجی اکسل"
        Me.doregardeshmavadvkalanimsakhte_comp.Location = New System.Drawing.Point(985, 98)
        Me.doregardeshmavadvkalanimsakhte_comp.Name = "doregardeshmavadvkalanimsakhte_comp"
        Me.doregardeshmavadvkalanimsakhte_comp.Size = New System.Drawing.Size(250, 24)
        Me.doregardeshmavadvkalanimsakhte_grid.Location = New System.Drawing.Point(10, 132)
        Me.doregardeshmavadvkalanimsakhte_grid.MasterTemplate.AllowAddNewRow = False
        Me.doregardeshmavadvkalanimsakhte_grid.Name = "doregardeshmavadvkalanimsakhte_grid"
        Me.doregardeshmavadvkalanimsakhte_grid.ReadOnly = True
        Me.doregardeshmavadvkalanimsakhte_grid.ShowGroupPanel = False
        Me.doregardeshmavadvkalanimsakhte_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'dovrevosoolmotalebat
        '
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_lb_explain)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebatPrint)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_align)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_lb_formula)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_pie)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_line)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_bar)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_color)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_chart)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_lb_kind)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_chart_exp)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_lb_name)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_btn_excel_exp)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_comp)
        Me.dovrevosoolmotalebat.Controls.Add(Me.dovrevosoolmotalebat_grid)
        Me.dovrevosoolmotalebat.Location = New System.Drawing.Point(5, 34)
        Me.dovrevosoolmotalebat.Name = "dovrevosoolmotalebat"
        Me.dovrevosoolmotalebat.Size = New System.Drawing.Size(1245, 716)
        Me.dovrevosoolmotalebat.Text = "دوره وصول مطالبات تجاری"
        Me.dovrevosoolmotalebat_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.dovrevosoolmotalebat_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.dovrevosoolmotalebat_lb_explain.Multiline = True
        Me.dovrevosoolmotalebat_lb_explain.Name = "dovrevosoolmotalebat_lb_explain"
        Me.dovrevosoolmotalebat_lb_explain.ReadOnly = True
        Me.dovrevosoolmotalebat_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.dovrevosoolmotalebat_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.dovrevosoolmotalebatPrint.Location = New System.Drawing.Point(660, 96)
        Me.dovrevosoolmotalebatPrint.Name = "dovrevosoolmotalebatPrint"
        Me.dovrevosoolmotalebatPrint.Size = New System.Drawing.Size(80, 28)
        Me.dovrevosoolmotalebatPrint.Text = "چاپ"
        Me.dovrevosoolmotalebat_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.dovrevosoolmotalebat_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.dovrevosoolmotalebat_btn_align.Name = "dovrevosoolmotalebat_btn_align"
        Me.dovrevosoolmotalebat_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.dovrevosoolmotalebat_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.dovrevosoolmotalebat_lb_formula.Location = New System.Drawing.Point(770, 12)
        Me.dovrevosoolmotalebat_lb_formula.Name = "dovrevosoolmotalebat_lb_formula"
        Me.dovrevosoolmotalebat_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.dovrevosoolmotalebat_lb_formula.Text = "نحوه محاسبه"
        Me.dovrevosoolmotalebat_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.dovrevosoolmotalebat_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.dovrevosoolmotalebat_btn_pie.Name = "dovrevosoolmotalebat_btn_pie"
        Me.dovrevosoolmotalebat_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.dovrevosoolmotalebat_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.dovrevosoolmotalebat_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.dovrevosoolmotalebat_btn_line.Name = "dovrevosoolmotalebat_btn_line"
        Me.dovrevosoolmotalebat_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.dovrevosoolmotalebat_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.dovrevosoolmotalebat_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.dovrevosoolmotalebat_btn_bar.Name = "dovrevosoolmotalebat_btn_bar"
        Me.dovrevosoolmotalebat_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.dovrevosoolmotalebat_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.dovrevosoolmotalebat_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.dovrevosoolmotalebat_btn_color.Name = "dovrevosoolmotalebat_btn_color"
        Me.dovrevosoolmotalebat_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.dovrevosoolmotalebat_chart.Location = New System.Drawing.Point(10, 458)
        Me.dovrevosoolmotalebat_chart.Name = "dovrevosoolmotalebat_chart"
        Me.dovrevosoolmotalebat_chart.Size = New System.Drawing.Size(1225, 250)
        Me.dovrevosoolmotalebat_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.dovrevosoolmotalebat_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.dovrevosoolmotalebat_lb_kind.Location = New System.Drawing.Point(875, 12)
        Me.dovrevosoolmotalebat_lb_kind.Name = "dovrevosoolmotalebat_lb_kind"
        Me.dovrevosoolmotalebat_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.dovrevosoolmotalebat_lb_kind.Text = "نسبت های فعالیت"
        Me.dovrevosoolmotalebat_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.dovrevosoolmotalebat_btn_chart_exp.Name = "dovrevosoolmotalebat_btn_chart_exp"
        Me.dovrevosoolmotalebat_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevosoolmotalebat_btn_chart_exp.Text = "ذخیره نمودار"
        Me.dovrevosoolmotalebat_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dovrevosoolmotalebat_lb_name.Location = New System.Drawing.Point(1009, 8)
        Me.dovrevosoolmotalebat_lb_name.Name = "dovrevosoolmotalebat_lb_name"
        Me.dovrevosoolmotalebat_lb_name.Size = New System.Drawing.Size(231, 30)
        Me.dovrevosoolmotalebat_lb_name.Text = "دوره وصول مطالبات تجاری"
        Me.dovrevosoolmotalebat_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.dovrevosoolmotalebat_btn_excel_exp.Name = "dovrevosoolmotalebat_btn_excel_exp"
        Me.dovrevosoolmotalebat_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevosoolmotalebat_btn_excel_exp.Text = "خروجی اکسل"
        Me.dovrevosoolmotalebat_comp.Location = New System.Drawing.Point(985, 98)
        Me.dovrevosoolmotalebat_comp.Name = "dovrevosoolmotalebat_comp"
        Me.dovrevosoolmotalebat_comp.Size = New System.Drawing.Size(250, 24)
        Me.dovrevosoolmotalebat_grid.Location = New System.Drawing.Point(10, 132)
        Me.dovrevosoolmotalebat_grid.MasterTemplate.AllowAddNewRow = False
        Me.dovrevosoolmotalebat_grid.Name = "dovrevosoolmotalebat_grid"
        Me.dovrevosoolmotalebat_grid.ReadOnly = True
        Me.dovrevosoolmotalebat_grid.ShowGroupPanel = False
        Me.dovrevosoolmotalebat_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'dovregardeshamaliat
        '
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_align)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_pie)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_line)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_bar)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_color)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_chart)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_lb_formula)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_lb_kind)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_lb_explain)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_chart_exp)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_lb_name)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_btn_excel_exp)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_comp)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliat_grid)
        Me.dovregardeshamaliat.Controls.Add(Me.dovregardeshamaliatPrint)
        Me.dovregardeshamaliat.Location = New System.Drawing.Point(5, 34)
        Me.dovregardeshamaliat.Name = "dovregardeshamaliat"
        Me.dovregardeshamaliat.Size = New System.Drawing.Size(1245, 716)
        Me.dovregardeshamaliat.Text = "دوره گردش عملیات"
        Me.dovregardeshamaliat_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.dovregardeshamaliat_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.dovregardeshamaliat_btn_align.Name = "dovregardeshamaliat_btn_align"
        Me.dovregardeshamaliat_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.dovregardeshamaliat_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.dovregardeshamaliat_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.dovregardeshamaliat_btn_pie.Name = "dovregardeshamaliat_btn_pie"
        Me.dovregardeshamaliat_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.dovregardeshamaliat_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.dovregardeshamaliat_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.dovregardeshamaliat_btn_line.Name = "dovregardeshamaliat_btn_line"
        Me.dovregardeshamaliat_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.dovregardeshamaliat_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.dovregardeshamaliat_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.dovregardeshamaliat_btn_bar.Name = "dovregardeshamaliat_btn_bar"
        Me.dovregardeshamaliat_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.dovregardeshamaliat_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.dovregardeshamaliat_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.dovregardeshamaliat_btn_color.Name = "dovregardeshamaliat_btn_color"
        Me.dovregardeshamaliat_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.dovregardeshamaliat_chart.Location = New System.Drawing.Point(10, 458)
        Me.dovregardeshamaliat_chart.Name = "dovregardeshamaliat_chart"
        Me.dovregardeshamaliat_chart.Size = New System.Drawing.Size(1225, 250)
        Me.dovregardeshamaliat_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.dovregardeshamaliat_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.dovregardeshamaliat_lb_formula.Location = New System.Drawing.Point(833, 12)
        Me.dovregardeshamaliat_lb_formula.Name = "dovregardeshamaliat_lb_formula"
        Me.dovregardeshamaliat_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.dovregardeshamaliat_lb_formula.Text = "نحوه محاسبه"
        Me.dovregardeshamaliat_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.dovregardeshamaliat_lb_kind.Location = New System.Drawing.Point(938, 12)
        Me.dovregardeshamaliat_lb_kind.Name = "dovregardeshamaliat_lb_kind"
        Me.dovregardeshamaliat_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.dovregardeshamaliat_lb_kind.Text = "نسبت های فعالیت"
        Me.dovregardeshamaliat_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.dovregardeshamaliat_lb_explain.Name = "dovregardeshamaliat_lb_explain"
        Me.dovregardeshamaliat_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.dovregardeshamaliat_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.dovregardeshamaliat_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.dovregardeshamaliat_btn_chart_exp.Name = "dovregardeshamaliat_btn_chart_exp"
        Me.dovregardeshamaliat_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovregardeshamaliat_btn_chart_exp.Text = "ذخیره نمودار"
        Me.dovregardeshamaliat_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dovregardeshamaliat_lb_name.Location = New System.Drawing.Point(1072, 8)
        Me.dovregardeshamaliat_lb_name.Name = "dovregardeshamaliat_lb_name"
        Me.dovregardeshamaliat_lb_name.Size = New System.Drawing.Size(168, 30)
        Me.dovregardeshamaliat_lb_name.Text = "دوره گردش عملیات"
        Me.dovregardeshamaliat_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.dovregardeshamaliat_btn_excel_exp.Name = "dovregardeshamaliat_btn_excel_exp"
        Me.dovregardeshamaliat_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovregardeshamaliat_btn_excel_exp.Text = "خروجی اکسل"
        Me.dovregardeshamaliat_comp.Location = New System.Drawing.Point(985, 98)
        Me.dovregardeshamaliat_comp.Name = "dovregardeshamaliat_comp"
        Me.dovregardeshamaliat_comp.Size = New System.Drawing.Size(250, 24)
        Me.dovregardeshamaliat_grid.Location = New System.Drawing.Point(10, 132)
        Me.dovregardeshamaliat_grid.MasterTemplate.AllowAddNewRow = False
        Me.dovregardeshamaliat_grid.Name = "dovregardeshamaliat_grid"
        Me.dovregardeshamaliat_grid.ReadOnly = True
        Me.dovregardeshamaliat_grid.ShowGroupPanel = False
        Me.dovregardeshamaliat_grid.Size = New System.Drawing.Size(1225, 284)
        Me.dovregardeshamaliatPrint.Location = New System.Drawing.Point(660, 96)
        Me.dovregardeshamaliatPrint.Name = "dovregardeshamaliatPrint"
        Me.dovregardeshamaliatPrint.Size = New System.Drawing.Size(80, 28)
        Me.dovregardeshamaliatPrint.Text = "چاپ"
        '
        'dovrevarizbestankaran
        '
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaranPrint)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_align)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_lb_formula)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_pie)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_line)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_bar)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_color)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_chart)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_lb_kind)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_lb_explain)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_chart_exp)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_lb_name)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_btn_excel_exp)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_comp)
        Me.dovrevarizbestankaran.Controls.Add(Me.dovrevarizbestankaran_grid)
        Me.dovrevarizbestankaran.Location = New System.Drawing.Point(5, 34)
        Me.dovrevarizbestankaran.Name = "dovrevarizbestankaran"
        Me.dovrevarizbestankaran.Size = New System.Drawing.Size(1245, 716)
        Me.dovrevarizbestankaran.Text = "دوره واریز بستانکاران"
        Me.dovrevarizbestankaranPrint.Location = New System.Drawing.Point(660, 96)
        Me.dovrevarizbestankaranPrint.Name = "dovrevarizbestankaranPrint"
        Me.dovrevarizbestankaranPrint.Size = New System.Drawing.Size(80, 28)
        Me.dovrevarizbestankaranPrint.Text = "چاپ"
        Me.dovrevarizbestankaran_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.dovrevarizbestankaran_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.dovrevarizbestankaran_btn_align.Name = "dovrevarizbestankaran_btn_align"
        Me.dovrevarizbestankaran_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaran_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.dovrevarizbestankaran_lb_formula.Location = New System.Drawing.Point(788, 12)
        Me.dovrevarizbestankaran_lb_formula.Name = "dovrevarizbestankaran_lb_formula"
        Me.dovrevarizbestankaran_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.dovrevarizbestankaran_lb_formula.Text = "نحوه محاسبه"
        Me.dovrevarizbestankaran_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.dovrevarizbestankaran_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.dovrevarizbestankaran_btn_pie.Name = "dovrevarizbestankaran_btn_pie"
        Me.dovrevarizbestankaran_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaran_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.dovrevarizbestankaran_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.dovrevarizbestankaran_btn_line.Name = "dovrevarizbestankaran_btn_line"
        Me.dovrevarizbestankaran_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaran_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.dovrevarizbestankaran_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.dovrevarizbestankaran_btn_bar.Name = "dovrevarizbestankaran_btn_bar"
        Me.dovrevarizbestankaran_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaran_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.dovrevarizbestankaran_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.dovrevarizbestankaran_btn_color.Name = "dovrevarizbestankaran_btn_color"
        Me.dovrevarizbestankaran_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaran_chart.Location = New System.Drawing.Point(10, 458)
        Me.dovrevarizbestankaran_chart.Name = "dovrevarizbestankaran_chart"
        Me.dovrevarizbestankaran_chart.Size = New System.Drawing.Size(1225, 250)
        Me.dovrevarizbestankaran_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.dovrevarizbestankaran_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.dovrevarizbestankaran_lb_kind.Location = New System.Drawing.Point(893, 12)
        Me.dovrevarizbestankaran_lb_kind.Name = "dovrevarizbestankaran_lb_kind"
        Me.dovrevarizbestankaran_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.dovrevarizbestankaran_lb_kind.Text = "نسبت های فعالیت"
        Me.dovrevarizbestankaran_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.dovrevarizbestankaran_lb_explain.Name = "dovrevarizbestankaran_lb_explain"
        Me.dovrevarizbestankaran_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.dovrevarizbestankaran_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.dovrevarizbestankaran_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.dovrevarizbestankaran_btn_chart_exp.Name = "dovrevarizbestankaran_btn_chart_exp"
        Me.dovrevarizbestankaran_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevarizbestankaran_btn_chart_exp.Text = "ذخیره نمودار"
        Me.dovrevarizbestankaran_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dovrevarizbestankaran_lb_name.Location = New System.Drawing.Point(1027, 8)
        Me.dovrevarizbestankaran_lb_name.Name = "dovrevarizbestankaran_lb_name"
        Me.dovrevarizbestankaran_lb_name.Size = New System.Drawing.Size(213, 30)
        Me.dovrevarizbestankaran_lb_name.Text = "دوره واریز بستانکاران"
        Me.dovrevarizbestankaran_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.dovrevarizbestankaran_btn_excel_exp.Name = "dovrevarizbestankaran_btn_excel_exp"
        Me.dovrevarizbestankaran_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevarizbestankaran_btn_excel_exp.Text = "خروجی اکسل"
        Me.dovrevarizbestankaran_comp.Location = New System.Drawing.Point(985, 98)
        Me.dovrevarizbestankaran_comp.Name = "dovrevarizbestankaran_comp"
        Me.dovrevarizbestankaran_comp.Size = New System.Drawing.Size(250, 24)
        Me.dovrevarizbestankaran_grid.Location = New System.Drawing.Point(10, 132)
        Me.dovrevarizbestankaran_grid.MasterTemplate.AllowAddNewRow = False
        Me.dovrevarizbestankaran_grid.Name = "dovrevarizbestankaran_grid"
        Me.dovrevarizbestankaran_grid.ReadOnly = True
        Me.dovrevarizbestankaran_grid.ShowGroupPanel = False
        Me.dovrevarizbestankaran_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'nesbatkalabesarmayedargardesh
        '
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_lb_kind)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardeshPrint)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_align)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_lb_formula)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_pie)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_line)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_bar)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_color)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_chart)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_lb_explain)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_chart_exp)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_lb_name)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_btn_excel_exp)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_comp)
        Me.nesbatkalabesarmayedargardesh.Controls.Add(Me.nesbatkalabesarmayedargardesh_grid)
        Me.nesbatkalabesarmayedargardesh.Location = New System.Drawing.Point(5, 34)
        Me.nesbatkalabesarmayedargardesh.Name = "nesbatkalabesarmayedargardesh"
        Me.nesbatkalabesarmayedargardesh.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatkalabesarmayedargardesh.Text = "نسبت کالا به سرمایه در گردش"
        Me.nesbatkalabesarmayedargardesh_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatkalabesarmayedargardesh_lb_kind.Location = New System.Drawing.Point(839, 12)
        Me.nesbatkalabesarmayedargardesh_lb_kind.Name = "nesbatkalabesarmayedargardesh_lb_kind"
        Me.nesbatkalabesarmayedargardesh_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.nesbatkalabesarmayedargardesh_lb_kind.Text = "نسبت های فعالیت"
        Me.nesbatkalabesarmayedargardeshPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatkalabesarmayedargardeshPrint.Name = "nesbatkalabesarmayedargardeshPrint"
        Me.nesbatkalabesarmayedargardeshPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatkalabesarmayedargardeshPrint.Text = "چاپ"
        Me.nesbatkalabesarmayedargardesh_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatkalabesarmayedargardesh_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatkalabesarmayedargardesh_btn_align.Name = "nesbatkalabesarmayedargardesh_btn_align"
        Me.nesbatkalabesarmayedargardesh_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkalabesarmayedargardesh_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatkalabesarmayedargardesh_lb_formula.Location = New System.Drawing.Point(734, 12)
        Me.nesbatkalabesarmayedargardesh_lb_formula.Name = "nesbatkalabesarmayedargardesh_lb_formula"
        Me.nesbatkalabesarmayedargardesh_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatkalabesarmayedargardesh_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatkalabesarmayedargardesh_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatkalabesarmayedargardesh_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatkalabesarmayedargardesh_btn_pie.Name = "nesbatkalabesarmayedargardesh_btn_pie"
        Me.nesbatkalabesarmayedargardesh_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkalabesarmayedargardesh_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatkalabesarmayedargardesh_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatkalabesarmayedargardesh_btn_line.Name = "nesbatkalabesarmayedargardesh_btn_line"
        Me.nesbatkalabesarmayedargardesh_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkalabesarmayedargardesh_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatkalabesarmayedargardesh_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatkalabesarmayedargardesh_btn_bar.Name = "nesbatkalabesarmayedargardesh_btn_bar"
        Me.nesbatkalabesarmayedargardesh_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkalabesarmayedargardesh_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatkalabesarmayedargardesh_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatkalabesarmayedargardesh_btn_color.Name = "nesbatkalabesarmayedargardesh_btn_color"
        Me.nesbatkalabesarmayedargardesh_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkalabesarmayedargardesh_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatkalabesarmayedargardesh_chart.Name = "nesbatkalabesarmayedargardesh_chart"
        Me.nesbatkalabesarmayedargardesh_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatkalabesarmayedargardesh_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatkalabesarmayedargardesh_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatkalabesarmayedargardesh_lb_explain.Name = "nesbatkalabesarmayedargardesh_lb_explain"
        Me.nesbatkalabesarmayedargardesh_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatkalabesarmayedargardesh_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Name = "nesbatkalabesarmayedargardesh_btn_chart_exp"
        Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatkalabesarmayedargardesh_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatkalabesarmayedargardesh_lb_name.Location = New System.Drawing.Point(973, 8)
        Me.nesbatkalabesarmayedargardesh_lb_name.Name = "nesbatkalabesarmayedargardesh_lb_name"
        Me.nesbatkalabesarmayedargardesh_lb_name.Size = New System.Drawing.Size(267, 30)
        Me.nesbatkalabesarmayedargardesh_lb_name.Text = "نسبت کالا به سرمایه در گردش"
        Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Name = "nesbatkalabesarmayedargardesh_btn_excel_exp"
        Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatkalabesarmayedargardesh_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatkalabesarmayedargardesh_comp.Name = "nesbatkalabesarmayedargardesh_comp"
        Me.nesbatkalabesarmayedargardesh_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatkalabesarmayedargardesh_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatkalabesarmayedargardesh_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatkalabesarmayedargardesh_grid.Name = "nesbatkalabesarmayedargardesh_grid"
        Me.nesbatkalabesarmayedargardesh_grid.ReadOnly = True
        Me.nesbatkalabesarmayedargardesh_grid.ShowGroupPanel = False
        Me.nesbatkalabesarmayedargardesh_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'gardeshsarmayejari
        '
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejariPrint)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_align)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_lb_formula)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_pie)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_line)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_bar)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_color)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_chart)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_lb_kind)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_lb_explain)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_chart_exp)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_lb_name)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_btn_excel_exp)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_comp)
        Me.gardeshsarmayejari.Controls.Add(Me.gardeshsarmayejari_grid)
        Me.gardeshsarmayejari.Location = New System.Drawing.Point(5, 34)
        Me.gardeshsarmayejari.Name = "gardeshsarmayejari"
        Me.gardeshsarmayejari.Size = New System.Drawing.Size(1245, 716)
        Me.gardeshsarmayejari.Text = "گردش سرمایه جاری"
        Me.gardeshsarmayejariPrint.Location = New System.Drawing.Point(660, 96)
        Me.gardeshsarmayejariPrint.Name = "gardeshsarmayejariPrint"
        Me.gardeshsarmayejariPrint.Size = New System.Drawing.Size(80, 28)
        Me.gardeshsarmayejariPrint.Text = "چاپ"
        Me.gardeshsarmayejari_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.gardeshsarmayejari_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.gardeshsarmayejari_btn_align.Name = "gardeshsarmayejari_btn_align"
        Me.gardeshsarmayejari_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayejari_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gardeshsarmayejari_lb_formula.Location = New System.Drawing.Point(833, 12)
        Me.gardeshsarmayejari_lb_formula.Name = "gardeshsarmayejari_lb_formula"
        Me.gardeshsarmayejari_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.gardeshsarmayejari_lb_formula.Text = "نحوه محاسبه"
        Me.gardeshsarmayejari_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.gardeshsarmayejari_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.gardeshsarmayejari_btn_pie.Name = "gardeshsarmayejari_btn_pie"
        Me.gardeshsarmayejari_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayejari_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.gardeshsarmayejari_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.gardeshsarmayejari_btn_line.Name = "gardeshsarmayejari_btn_line"
        Me.gardeshsarmayejari_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayejari_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.gardeshsarmayejari_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.gardeshsarmayejari_btn_bar.Name = "gardeshsarmayejari_btn_bar"
        Me.gardeshsarmayejari_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayejari_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.gardeshsarmayejari_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.gardeshsarmayejari_btn_color.Name = "gardeshsarmayejari_btn_color"
        Me.gardeshsarmayejari_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayejari_chart.Location = New System.Drawing.Point(10, 458)
        Me.gardeshsarmayejari_chart.Name = "gardeshsarmayejari_chart"
        Me.gardeshsarmayejari_chart.Size = New System.Drawing.Size(1225, 250)
        Me.gardeshsarmayejari_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.gardeshsarmayejari_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.gardeshsarmayejari_lb_kind.Location = New System.Drawing.Point(938, 12)
        Me.gardeshsarmayejari_lb_kind.Name = "gardeshsarmayejari_lb_kind"
        Me.gardeshsarmayejari_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.gardeshsarmayejari_lb_kind.Text = "نسبت های فعالیت"
        Me.gardeshsarmayejari_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.gardeshsarmayejari_lb_explain.Name = "gardeshsarmayejari_lb_explain"
        Me.gardeshsarmayejari_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.gardeshsarmayejari_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.gardeshsarmayejari_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.gardeshsarmayejari_btn_chart_exp.Name = "gardeshsarmayejari_btn_chart_exp"
        Me.gardeshsarmayejari_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshsarmayejari_btn_chart_exp.Text = "ذخیره نمودار"
        Me.gardeshsarmayejari_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.gardeshsarmayejari_lb_name.Location = New System.Drawing.Point(1072, 8)
        Me.gardeshsarmayejari_lb_name.Name = "gardeshsarmayejari_lb_name"
        Me.gardeshsarmayejari_lb_name.Size = New System.Drawing.Size(168, 30)
        Me.gardeshsarmayejari_lb_name.Text = "گردش سرمایه جاری"
        Me.gardeshsarmayejari_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.gardeshsarmayejari_btn_excel_exp.Name = "gardeshsarmayejari_btn_excel_exp"
        Me.gardeshsarmayejari_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshsarmayejari_btn_excel_exp.Text = "خروجی اکسل"
        Me.gardeshsarmayejari_comp.Location = New System.Drawing.Point(985, 98)
        Me.gardeshsarmayejari_comp.Name = "gardeshsarmayejari_comp"
        Me.gardeshsarmayejari_comp.Size = New System.Drawing.Size(250, 24)
        Me.gardeshsarmayejari_grid.Location = New System.Drawing.Point(10, 132)
        Me.gardeshsarmayejari_grid.MasterTemplate.AllowAddNewRow = False
        Me.gardeshsarmayejari_grid.Name = "gardeshsarmayejari_grid"
        Me.gardeshsarmayejari_grid.ReadOnly = True
        Me.gardeshsarmayejari_grid.ShowGroupPanel = False
        Me.gardeshsarmayejari_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'gardeshsarmayesabet
        '
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabetPrint)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_align)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_lb_formula)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_pie)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_line)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_bar)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_color)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_chart)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_lb_kind)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_lb_explain)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_chart_exp)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_lb_name)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_btn_excel_exp)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_comp)
        Me.gardeshsarmayesabet.Controls.Add(Me.gardeshsarmayesabet_grid)
        Me.gardeshsarmayesabet.Location = New System.Drawing.Point(5, 34)
        Me.gardeshsarmayesabet.Name = "gardeshsarmayesabet"
        Me.gardeshsarmayesabet.Size = New System.Drawing.Size(1245, 716)
        Me.gardeshsarmayesabet.Text = "گردش سرمایه ثابت"
        Me.gardeshsarmayesabetPrint.Location = New System.Drawing.Point(660, 96)
        Me.gardeshsarmayesabetPrint.Name = "gardeshsarmayesabetPrint"
        Me.gardeshsarmayesabetPrint.Size = New System.Drawing.Size(80, 28)
        Me.gardeshsarmayesabetPrint.Text = "چاپ"
        Me.gardeshsarmayesabet_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.gardeshsarmayesabet_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.gardeshsarmayesabet_btn_align.Name = "gardeshsarmayesabet_btn_align"
        Me.gardeshsarmayesabet_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayesabet_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gardeshsarmayesabet_lb_formula.Location = New System.Drawing.Point(833, 12)
        Me.gardeshsarmayesabet_lb_formula.Name = "gardeshsarmayesabet_lb_formula"
        Me.gardeshsarmayesabet_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.gardeshsarmayesabet_lb_formula.Text = "نحوه محاسبه"
        Me.gardeshsarmayesabet_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.gardeshsarmayesabet_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.gardeshsarmayesabet_btn_pie.Name = "gardeshsarmayesabet_btn_pie"
        Me.gardeshsarmayesabet_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayesabet_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.gardeshsarmayesabet_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.gardeshsarmayesabet_btn_line.Name = "gardeshsarmayesabet_btn_line"
        Me.gardeshsarmayesabet_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayesabet_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.gardeshsarmayesabet_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.gardeshsarmayesabet_btn_bar.Name = "gardeshsarmayesabet_btn_bar"
        Me.gardeshsarmayesabet_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayesabet_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.gardeshsarmayesabet_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.gardeshsarmayesabet_btn_color.Name = "gardeshsarmayesabet_btn_color"
        Me.gardeshsarmayesabet_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.gardeshsarmayesabet_chart.Location = New System.Drawing.Point(10, 458)
        Me.gardeshsarmayesabet_chart.Name = "gardeshsarmayesabet_chart"
        Me.gardeshsarmayesabet_chart.Size = New System.Drawing.Size(1225, 250)
        Me.gardeshsarmayesabet_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.gardeshsarmayesabet_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.gardeshsarmayesabet_lb_kind.Location = New System.Drawing.Point(938, 12)
        Me.gardeshsarmayesabet_lb_kind.Name = "gardeshsarmayesabet_lb_kind"
        Me.gardeshsarmayesabet_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.gardeshsarmayesabet_lb_kind.Text = "نسبت های فعالیت"
        Me.gardeshsarmayesabet_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.gardeshsarmayesabet_lb_explain.Name = "gardeshsarmayesabet_lb_explain"
        Me.gardeshsarmayesabet_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.gardeshsarmayesabet_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.gardeshsarmayesabet_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.gardeshsarmayesabet_btn_chart_exp.Name = "gardeshsarmayesabet_btn_chart_exp"
        Me.gardeshsarmayesabet_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshsarmayesabet_btn_chart_exp.Text = "ذخیره نمودار"
        Me.gardeshsarmayesabet_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.gardeshsarmayesabet_lb_name.Location = New System.Drawing.Point(1072, 8)
        Me.gardeshsarmayesabet_lb_name.Name = "gardeshsarmayesabet_lb_name"
        Me.gardeshsarmayesabet_lb_name.Size = New System.Drawing.Size(168, 30)
        Me.gardeshsarmayesabet_lb_name.Text = "گردش سرمایه ثابت"
        Me.gardeshsarmayesabet_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.gardeshsarmayesabet_btn_excel_exp.Name = "gardeshsarmayesabet_btn_excel_exp"
        Me.gardeshsarmayesabet_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshsarmayesabet_btn_excel_exp.Text = "خروجی اکسل"
        Me.gardeshsarmayesabet_comp.Location = New System.Drawing.Point(985, 98)
        Me.gardeshsarmayesabet_comp.Name = "gardeshsarmayesabet_comp"
        Me.gardeshsarmayesabet_comp.Size = New System.Drawing.Size(250, 24)
        Me.gardeshsarmayesabet_grid.Location = New System.Drawing.Point(10, 132)
        Me.gardeshsarmayesabet_grid.MasterTemplate.AllowAddNewRow = False
        Me.gardeshsarmayesabet_grid.Name = "gardeshsarmayesabet_grid"
        Me.gardeshsarmayesabet_grid.ReadOnly = True
        Me.gardeshsarmayesabet_grid.ShowGroupPanel = False
        Me.gardeshsarmayesabet_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'gardeshdaraie
        '
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_lb_explain)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraiePrint)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_align)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_lb_formula)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_pie)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_line)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_bar)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_color)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_chart)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_lb_kind)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_chart_exp)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_lb_name)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_btn_excel_exp)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_comp)
        Me.gardeshdaraie.Controls.Add(Me.gardeshdaraie_grid)
        Me.gardeshdaraie.Location = New System.Drawing.Point(5, 34)
        Me.gardeshdaraie.Name = "gardeshdaraie"
        Me.gardeshdaraie.Size = New System.Drawing.Size(1245, 716)
        Me.gardeshdaraie.Text = "گردش دارایی"
        Me.gardeshdaraie_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.gardeshdaraie_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.gardeshdaraie_lb_explain.Multiline = True
        Me.gardeshdaraie_lb_explain.Name = "gardeshdaraie_lb_explain"
        Me.gardeshdaraie_lb_explain.ReadOnly = True
        Me.gardeshdaraie_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.gardeshdaraie_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.gardeshdaraiePrint.Location = New System.Drawing.Point(660, 96)
        Me.gardeshdaraiePrint.Name = "gardeshdaraiePrint"
        Me.gardeshdaraiePrint.Size = New System.Drawing.Size(80, 28)
        Me.gardeshdaraiePrint.Text = "چاپ"
        Me.gardeshdaraie_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.gardeshdaraie_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.gardeshdaraie_btn_align.Name = "gardeshdaraie_btn_align"
        Me.gardeshdaraie_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.gardeshdaraie_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gardeshdaraie_lb_formula.Location = New System.Drawing.Point(878, 12)
        Me.gardeshdaraie_lb_formula.Name = "gardeshdaraie_lb_formula"
        Me.gardeshdaraie_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.gardeshdaraie_lb_formula.Text = "نحوه محاسبه"
        Me.gardeshdaraie_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.gardeshdaraie_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.gardeshdaraie_btn_pie.Name = "gardeshdaraie_btn_pie"
        Me.gardeshdaraie_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.gardeshdaraie_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.gardeshdaraie_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.gardeshdaraie_btn_line.Name = "gardeshdaraie_btn_line"
        Me.gardeshdaraie_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.gardeshdaraie_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.gardeshdaraie_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.gardeshdaraie_btn_bar.Name = "gardeshdaraie_btn_bar"
        Me.gardeshdaraie_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.gardeshdaraie_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.gardeshdaraie_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.gardeshdaraie_btn_color.Name = "gardeshdaraie_btn_color"
        Me.gardeshdaraie_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.gardeshdaraie_chart.Location = New System.Drawing.Point(10, 458)
        Me.gardeshdaraie_chart.Name = "gardeshdaraie_chart"
        Me.gardeshdaraie_chart.Size = New System.Drawing.Size(1225, 250)
        Me.gardeshdaraie_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.gardeshdaraie_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.gardeshdaraie_lb_kind.Location = New System.Drawing.Point(983, 12)
        Me.gardeshdaraie_lb_kind.Name = "gardeshdaraie_lb_kind"
        Me.gardeshdaraie_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.gardeshdaraie_lb_kind.Text = "نسبت های فعالیت"
        Me.gardeshdaraie_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.gardeshdaraie_btn_chart_exp.Name = "gardeshdaraie_btn_chart_exp"
        Me.gardeshdaraie_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshdaraie_btn_chart_exp.Text = "ذخیره نمودار"
        Me.gardeshdaraie_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.gardeshdaraie_lb_name.Location = New System.Drawing.Point(1117, 8)
        Me.gardeshdaraie_lb_name.Name = "gardeshdaraie_lb_name"
        Me.gardeshdaraie_lb_name.Size = New System.Drawing.Size(123, 30)
        Me.gardeshdaraie_lb_name.Text = "گردش دارایی"
        Me.gardeshdaraie_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.gardeshdaraie_btn_excel_exp.Name = "gardeshdaraie_btn_excel_exp"
        Me.gardeshdaraie_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.gardeshdaraie_btn_excel_exp.Text = "خروجی اکسل"
        Me.gardeshdaraie_comp.Location = New System.Drawing.Point(985, 98)
        Me.gardeshdaraie_comp.Name = "gardeshdaraie_comp"
        Me.gardeshdaraie_comp.Size = New System.Drawing.Size(250, 24)
        Me.gardeshdaraie_grid.Location = New System.Drawing.Point(10, 132)
        Me.gardeshdaraie_grid.MasterTemplate.AllowAddNewRow = False
        Me.gardeshdaraie_grid.Name = "gardeshdaraie_grid"
        Me.gardeshdaraie_grid.ReadOnly = True
        Me.gardeshdaraie_grid.ShowGroupPanel = False
        Me.gardeshdaraie_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'darsadtaghirforoosh
        '
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforooshPrint)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_align)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_lb_formula)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_pie)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_line)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_bar)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_color)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_chart)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_lb_kind)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_lb_explain)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_chart_exp)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_lb_name)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_btn_excel_exp)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_comp)
        Me.darsadtaghirforoosh.Controls.Add(Me.darsadtaghirforoosh_grid)
        Me.darsadtaghirforoosh.Location = New System.Drawing.Point(5, 34)
        Me.darsadtaghirforoosh.Name = "darsadtaghirforoosh"
        Me.darsadtaghirforoosh.Size = New System.Drawing.Size(1245, 716)
        Me.darsadtaghirforoosh.Text = "درصد تغییر فروش"
        Me.darsadtaghirforooshPrint.Location = New System.Drawing.Point(660, 96)
        Me.darsadtaghirforooshPrint.Name = "darsadtaghirforooshPrint"
        Me.darsadtaghirforooshPrint.Size = New System.Drawing.Size(80, 28)
        Me.darsadtaghirforooshPrint.Text = "چاپ"
        Me.darsadtaghirforoosh_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.darsadtaghirforoosh_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.darsadtaghirforoosh_btn_align.Name = "darsadtaghirforoosh_btn_align"
        Me.darsadtaghirforoosh_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirforoosh_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.darsadtaghirforoosh_lb_formula.Location = New System.Drawing.Point(842, 12)
        Me.darsadtaghirforoosh_lb_formula.Name = "darsadtaghirforoosh_lb_formula"
        Me.darsadtaghirforoosh_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.darsadtaghirforoosh_lb_formula.Text = "نحوه محاسبه"
        Me.darsadtaghirforoosh_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.darsadtaghirforoosh_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.darsadtaghirforoosh_btn_pie.Name = "darsadtaghirforoosh_btn_pie"
        Me.darsadtaghirforoosh_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirforoosh_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.darsadtaghirforoosh_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.darsadtaghirforoosh_btn_line.Name = "darsadtaghirforoosh_btn_line"
        Me.darsadtaghirforoosh_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirforoosh_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.darsadtaghirforoosh_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.darsadtaghirforoosh_btn_bar.Name = "darsadtaghirforoosh_btn_bar"
        Me.darsadtaghirforoosh_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirforoosh_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.darsadtaghirforoosh_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.darsadtaghirforoosh_btn_color.Name = "darsadtaghirforoosh_btn_color"
        Me.darsadtaghirforoosh_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirforoosh_chart.Location = New System.Drawing.Point(10, 458)
        Me.darsadtaghirforoosh_chart.Name = "darsadtaghirforoosh_chart"
        Me.darsadtaghirforoosh_chart.Size = New System.Drawing.Size(1225, 250)
        Me.darsadtaghirforoosh_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.darsadtaghirforoosh_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.darsadtaghirforoosh_lb_kind.Location = New System.Drawing.Point(947, 12)
        Me.darsadtaghirforoosh_lb_kind.Name = "darsadtaghirforoosh_lb_kind"
        Me.darsadtaghirforoosh_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.darsadtaghirforoosh_lb_kind.Text = "نسبت های فعالیت"
        Me.darsadtaghirforoosh_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.darsadtaghirforoosh_lb_explain.Name = "darsadtaghirforoosh_lb_explain"
        Me.darsadtaghirforoosh_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.darsadtaghirforoosh_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.darsadtaghirforoosh_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.darsadtaghirforoosh_btn_chart_exp.Name = "darsadtaghirforoosh_btn_chart_exp"
        Me.darsadtaghirforoosh_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.darsadtaghirforoosh_btn_chart_exp.Text = "ذخیره نمودار"
        Me.darsadtaghirforoosh_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.darsadtaghirforoosh_lb_name.Location = New System.Drawing.Point(1081, 8)
        Me.darsadtaghirforoosh_lb_name.Name = "darsadtaghirforoosh_lb_name"
        Me.darsadtaghirforoosh_lb_name.Size = New System.Drawing.Size(159, 30)
        Me.darsadtaghirforoosh_lb_name.Text = "درصد تغییر فروش"
        Me.darsadtaghirforoosh_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.darsadtaghirforoosh_btn_excel_exp.Name = "darsadtaghirforoosh_btn_excel_exp"
        Me.darsadtaghirforoosh_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.darsadtaghirforoosh_btn_excel_exp.Text = "خروجی اکسل"
        Me.darsadtaghirforoosh_comp.Location = New System.Drawing.Point(985, 98)
        Me.darsadtaghirforoosh_comp.Name = "darsadtaghirforoosh_comp"
        Me.darsadtaghirforoosh_comp.Size = New System.Drawing.Size(250, 24)
        Me.darsadtaghirforoosh_grid.Location = New System.Drawing.Point(10, 132)
        Me.darsadtaghirforoosh_grid.MasterTemplate.AllowAddNewRow = False
        Me.darsadtaghirforoosh_grid.Name = "darsadtaghirforoosh_grid"
        Me.darsadtaghirforoosh_grid.ReadOnly = True
        Me.darsadtaghirforoosh_grid.ShowGroupPanel = False
        Me.darsadtaghirforoosh_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'daraiesabetbearzeshvije
        '
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvijePrint)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_align)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_lb_formula)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_pie)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_line)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_bar)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_color)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_chart)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_lb_kind)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_lb_explain)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_chart_exp)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_lb_name)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_btn_excel_exp)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_comp)
        Me.daraiesabetbearzeshvije.Controls.Add(Me.daraiesabetbearzeshvije_grid)
        Me.daraiesabetbearzeshvije.Location = New System.Drawing.Point(5, 34)
        Me.daraiesabetbearzeshvije.Name = "daraiesabetbearzeshvije"
        Me.daraiesabetbearzeshvije.Size = New System.Drawing.Size(1245, 716)
        Me.daraiesabetbearzeshvije.Text = "نسبت دارایی ثابت به ارزش ویژه"
        Me.daraiesabetbearzeshvijePrint.Location = New System.Drawing.Point(660, 96)
        Me.daraiesabetbearzeshvijePrint.Name = "daraiesabetbearzeshvijePrint"
        Me.daraiesabetbearzeshvijePrint.Size = New System.Drawing.Size(80, 28)
        Me.daraiesabetbearzeshvijePrint.Text = "چاپ"
        Me.daraiesabetbearzeshvije_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.daraiesabetbearzeshvije_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.daraiesabetbearzeshvije_btn_align.Name = "daraiesabetbearzeshvije_btn_align"
        Me.daraiesabetbearzeshvije_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.daraiesabetbearzeshvije_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.daraiesabetbearzeshvije_lb_formula.Location = New System.Drawing.Point(723, 12)
        Me.daraiesabetbearzeshvije_lb_formula.Name = "daraiesabetbearzeshvije_lb_formula"
        Me.daraiesabetbearzeshvije_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.daraiesabetbearzeshvije_lb_formula.Text = "نحوه محاسبه"
        Me.daraiesabetbearzeshvije_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.daraiesabetbearzeshvije_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.daraiesabetbearzeshvije_btn_pie.Name = "daraiesabetbearzeshvije_btn_pie"
        Me.daraiesabetbearzeshvije_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.daraiesabetbearzeshvije_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.daraiesabetbearzeshvije_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.daraiesabetbearzeshvije_btn_line.Name = "daraiesabetbearzeshvije_btn_line"
        Me.daraiesabetbearzeshvije_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.daraiesabetbearzeshvije_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.daraiesabetbearzeshvije_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.daraiesabetbearzeshvije_btn_bar.Name = "daraiesabetbearzeshvije_btn_bar"
        Me.daraiesabetbearzeshvije_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.daraiesabetbearzeshvije_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.daraiesabetbearzeshvije_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.daraiesabetbearzeshvije_btn_color.Name = "daraiesabetbearzeshvije_btn_color"
        Me.daraiesabetbearzeshvije_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.daraiesabetbearzeshvije_chart.Location = New System.Drawing.Point(10, 458)
        Me.daraiesabetbearzeshvije_chart.Name = "daraiesabetbearzeshvije_chart"
        Me.daraiesabetbearzeshvije_chart.Size = New System.Drawing.Size(1225, 250)
        Me.daraiesabetbearzeshvije_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.daraiesabetbearzeshvije_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.daraiesabetbearzeshvije_lb_kind.Location = New System.Drawing.Point(828, 12)
        Me.daraiesabetbearzeshvije_lb_kind.Name = "daraiesabetbearzeshvije_lb_kind"
        Me.daraiesabetbearzeshvije_lb_kind.Size = New System.Drawing.Size(122, 24)
        Me.daraiesabetbearzeshvije_lb_kind.Text = "نسبت های اهرمی"
        Me.daraiesabetbearzeshvije_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.daraiesabetbearzeshvije_lb_explain.Name = "daraiesabetbearzeshvije_lb_explain"
        Me.daraiesabetbearzeshvije_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.daraiesabetbearzeshvije_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.daraiesabetbearzeshvije_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.daraiesabetbearzeshvije_btn_chart_exp.Name = "daraiesabetbearzeshvije_btn_chart_exp"
        Me.daraiesabetbearzeshvije_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.daraiesabetbearzeshvije_btn_chart_exp.Text = "ذخیره نمودار"
        Me.daraiesabetbearzeshvije_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.daraiesabetbearzeshvije_lb_name.Location = New System.Drawing.Point(955, 8)
        Me.daraiesabetbearzeshvije_lb_name.Name = "daraiesabetbearzeshvije_lb_name"
        Me.daraiesabetbearzeshvije_lb_name.Size = New System.Drawing.Size(285, 30)
        Me.daraiesabetbearzeshvije_lb_name.Text = "نسبت دارایی ثابت به ارزش ویژه"
        Me.daraiesabetbearzeshvije_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.daraiesabetbearzeshvije_btn_excel_exp.Name = "daraiesabetbearzeshvije_btn_excel_exp"
        Me.daraiesabetbearzeshvije_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.daraiesabetbearzeshvije_btn_excel_exp.Text = "خروجی اکسل"
        Me.daraiesabetbearzeshvije_comp.Location = New System.Drawing.Point(985, 98)
        Me.daraiesabetbearzeshvije_comp.Name = "daraiesabetbearzeshvije_comp"
        Me.daraiesabetbearzeshvije_comp.Size = New System.Drawing.Size(250, 24)
        Me.daraiesabetbearzeshvije_grid.Location = New System.Drawing.Point(10, 132)
        Me.daraiesabetbearzeshvije_grid.MasterTemplate.AllowAddNewRow = False
        Me.daraiesabetbearzeshvije_grid.Name = "daraiesabetbearzeshvije_grid"
        Me.daraiesabetbearzeshvije_grid.ReadOnly = True
        Me.daraiesabetbearzeshvije_grid.ShowGroupPanel = False
        Me.daraiesabetbearzeshvije_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'nesbatmalekane
        '
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekanePrint)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_align)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_lb_formula)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_pie)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_line)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_bar)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_color)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_chart)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_lb_kind)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_lb_explain)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_chart_exp)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_lb_name)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_btn_excel_exp)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_comp)
        Me.nesbatmalekane.Controls.Add(Me.nesbatmalekane_grid)
        Me.nesbatmalekane.Location = New System.Drawing.Point(5, 34)
        Me.nesbatmalekane.Name = "nesbatmalekane"
        Me.nesbatmalekane.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatmalekane.Text = "نسبت مالکانه"
        Me.nesbatmalekanePrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatmalekanePrint.Name = "nesbatmalekanePrint"
        Me.nesbatmalekanePrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatmalekanePrint.Text = "چاپ"
        Me.nesbatmalekane_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatmalekane_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatmalekane_btn_align.Name = "nesbatmalekane_btn_align"
        Me.nesbatmalekane_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatmalekane_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatmalekane_lb_formula.Location = New System.Drawing.Point(876, 12)
        Me.nesbatmalekane_lb_formula.Name = "nesbatmalekane_lb_formula"
        Me.nesbatmalekane_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatmalekane_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatmalekane_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatmalekane_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatmalekane_btn_pie.Name = "nesbatmalekane_btn_pie"
        Me.nesbatmalekane_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatmalekane_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatmalekane_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatmalekane_btn_line.Name = "nesbatmalekane_btn_line"
        Me.nesbatmalekane_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatmalekane_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatmalekane_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatmalekane_btn_bar.Name = "nesbatmalekane_btn_bar"
        Me.nesbatmalekane_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatmalekane_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatmalekane_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatmalekane_btn_color.Name = "nesbatmalekane_btn_color"
        Me.nesbatmalekane_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatmalekane_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatmalekane_chart.Name = "nesbatmalekane_chart"
        Me.nesbatmalekane_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatmalekane_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatmalekane_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatmalekane_lb_kind.Location = New System.Drawing.Point(981, 12)
        Me.nesbatmalekane_lb_kind.Name = "nesbatmalekane_lb_kind"
        Me.nesbatmalekane_lb_kind.Size = New System.Drawing.Size(122, 24)
        Me.nesbatmalekane_lb_kind.Text = "نسبت های اهرمی"
        Me.nesbatmalekane_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatmalekane_lb_explain.Name = "nesbatmalekane_lb_explain"
        Me.nesbatmalekane_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatmalekane_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatmalekane_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatmalekane_btn_chart_exp.Name = "nesbatmalekane_btn_chart_exp"
        Me.nesbatmalekane_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatmalekane_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatmalekane_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatmalekane_lb_name.Location = New System.Drawing.Point(1108, 8)
        Me.nesbatmalekane_lb_name.Name = "nesbatmalekane_lb_name"
        Me.nesbatmalekane_lb_name.Size = New System.Drawing.Size(132, 30)
        Me.nesbatmalekane_lb_name.Text = "نسبت مالکانه"
        Me.nesbatmalekane_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatmalekane_btn_excel_exp.Name = "nesbatmalekane_btn_excel_exp"
        Me.nesbatmalekane_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatmalekane_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatmalekane_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatmalekane_comp.Name = "nesbatmalekane_comp"
        Me.nesbatmalekane_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatmalekane_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatmalekane_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatmalekane_grid.Name = "nesbatmalekane_grid"
        Me.nesbatmalekane_grid.ReadOnly = True
        Me.nesbatmalekane_grid.ShowGroupPanel = False
        Me.nesbatmalekane_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'nesbatkolbedehi
        '
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_lb_explain)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehiPrint)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_align)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_lb_formula)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_pie)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_line)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_bar)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_color)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_chart)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_lb_kind)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_chart_exp)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_lb_name)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_btn_excel_exp)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_comp)
        Me.nesbatkolbedehi.Controls.Add(Me.nesbatkolbedehi_grid)
        Me.nesbatkolbedehi.Location = New System.Drawing.Point(5, 34)
        Me.nesbatkolbedehi.Name = "nesbatkolbedehi"
        Me.nesbatkolbedehi.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatkolbedehi.Text = "نسبت کل بدهی"
        Me.nesbatkolbedehi_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.nesbatkolbedehi_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.nesbatkolbedehi_lb_explain.Multiline = True
        Me.nesbatkolbedehi_lb_explain.Name = "nesbatkolbedehi_lb_explain"
        Me.nesbatkolbedehi_lb_explain.ReadOnly = True
        Me.nesbatkolbedehi_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.nesbatkolbedehi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatkolbedehiPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatkolbedehiPrint.Name = "nesbatkolbedehiPrint"
        Me.nesbatkolbedehiPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatkolbedehiPrint.Text = "چاپ"
        Me.nesbatkolbedehi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatkolbedehi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatkolbedehi_btn_align.Name = "nesbatkolbedehi_btn_align"
        Me.nesbatkolbedehi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkolbedehi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatkolbedehi_lb_formula.Location = New System.Drawing.Point(876, 12)
        Me.nesbatkolbedehi_lb_formula.Name = "nesbatkolbedehi_lb_formula"
        Me.nesbatkolbedehi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatkolbedehi_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatkolbedehi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatkolbedehi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatkolbedehi_btn_pie.Name = "nesbatkolbedehi_btn_pie"
        Me.nesbatkolbedehi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkolbedehi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatkolbedehi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatkolbedehi_btn_line.Name = "nesbatkolbedehi_btn_line"
        Me.nesbatkolbedehi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkolbedehi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatkolbedehi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatkolbedehi_btn_bar.Name = "nesbatkolbedehi_btn_bar"
        Me.nesbatkolbedehi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkolbedehi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatkolbedehi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatkolbedehi_btn_color.Name = "nesbatkolbedehi_btn_color"
        Me.nesbatkolbedehi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatkolbedehi_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatkolbedehi_chart.Name = "nesbatkolbedehi_chart"
        Me.nesbatkolbedehi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatkolbedehi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatkolbedehi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatkolbedehi_lb_kind.Location = New System.Drawing.Point(981, 12)
        Me.nesbatkolbedehi_lb_kind.Name = "nesbatkolbedehi_lb_kind"
        Me.nesbatkolbedehi_lb_kind.Size = New System.Drawing.Size(122, 24)
        Me.nesbatkolbedehi_lb_kind.Text = "نسبت های اهرمی"
        Me.nesbatkolbedehi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatkolbedehi_btn_chart_exp.Name = "nesbatkolbedehi_btn_chart_exp"
        Me.nesbatkolbedehi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkolbedehi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatkolbedehi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatkolbedehi_lb_name.Location = New System.Drawing.Point(1108, 8)
        Me.nesbatkolbedehi_lb_name.Name = "nesbatkolbedehi_lb_name"
        Me.nesbatkolbedehi_lb_name.Size = New System.Drawing.Size(132, 30)
        Me.nesbatkolbedehi_lb_name.Text = "نسبت کل بدهی"
        Me.nesbatkolbedehi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatkolbedehi_btn_excel_exp.Name = "nesbatkolbedehi_btn_excel_exp"
        Me.nesbatkolbedehi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatkolbedehi_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatkolbedehi_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatkolbedehi_comp.Name = "nesbatkolbedehi_comp"
        Me.nesbatkolbedehi_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatkolbedehi_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatkolbedehi_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatkolbedehi_grid.Name = "nesbatkolbedehi_grid"
        Me.nesbatkolbedehi_grid.ReadOnly = True
        Me.nesbatkolbedehi_grid.ShowGroupPanel = False
        Me.nesbatkolbedehi_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'nesbatposheshbedehi
        '
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehiPrint)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_align)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_lb_formula)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_pie)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_line)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_bar)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_color)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_chart)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_lb_kind)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_lb_explain)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_chart_exp)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_lb_name)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_btn_excel_exp)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_comp)
        Me.nesbatposheshbedehi.Controls.Add(Me.nesbatposheshbedehi_grid)
        Me.nesbatposheshbedehi.Location = New System.Drawing.Point(5, 34)
        Me.nesbatposheshbedehi.Name = "nesbatposheshbedehi"
        Me.nesbatposheshbedehi.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatposheshbedehi.Text = "نسبت پوشش بدهی"
        Me.nesbatposheshbedehiPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatposheshbedehiPrint.Name = "nesbatposheshbedehiPrint"
        Me.nesbatposheshbedehiPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatposheshbedehiPrint.Text = "چاپ"
        Me.nesbatposheshbedehi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatposheshbedehi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatposheshbedehi_btn_align.Name = "nesbatposheshbedehi_btn_align"
        Me.nesbatposheshbedehi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatposheshbedehi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatposheshbedehi_lb_formula.Location = New System.Drawing.Point(858, 12)
        Me.nesbatposheshbedehi_lb_formula.Name = "nesbatposheshbedehi_lb_formula"
        Me.nesbatposheshbedehi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatposheshbedehi_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatposheshbedehi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatposheshbedehi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatposheshbedehi_btn_pie.Name = "nesbatposheshbedehi_btn_pie"
        Me.nesbatposheshbedehi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatposheshbedehi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatposheshbedehi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatposheshbedehi_btn_line.Name = "nesbatposheshbedehi_btn_line"
        Me.nesbatposheshbedehi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatposheshbedehi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatposheshbedehi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatposheshbedehi_btn_bar.Name = "nesbatposheshbedehi_btn_bar"
        Me.nesbatposheshbedehi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatposheshbedehi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatposheshbedehi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatposheshbedehi_btn_color.Name = "nesbatposheshbedehi_btn_color"
        Me.nesbatposheshbedehi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatposheshbedehi_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatposheshbedehi_chart.Name = "nesbatposheshbedehi_chart"
        Me.nesbatposheshbedehi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatposheshbedehi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatposheshbedehi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatposheshbedehi_lb_kind.Location = New System.Drawing.Point(963, 12)
        Me.nesbatposheshbedehi_lb_kind.Name = "nesbatposheshbedehi_lb_kind"
        Me.nesbatposheshbedehi_lb_kind.Size = New System.Drawing.Size(122, 24)
        Me.nesbatposheshbedehi_lb_kind.Text = "نسبت های اهرمی"
        Me.nesbatposheshbedehi_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatposheshbedehi_lb_explain.Name = "nesbatposheshbedehi_lb_explain"
        Me.nesbatposheshbedehi_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatposheshbedehi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatposheshbedehi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatposheshbedehi_btn_chart_exp.Name = "nesbatposheshbedehi_btn_chart_exp"
        Me.nesbatposheshbedehi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatposheshbedehi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatposheshbedehi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatposheshbedehi_lb_name.Location = New System.Drawing.Point(1090, 8)
        Me.nesbatposheshbedehi_lb_name.Name = "nesbatposheshbedehi_lb_name"
        Me.nesbatposheshbedehi_lb_name.Size = New System.Drawing.Size(150, 30)
        Me.nesbatposheshbedehi_lb_name.Text = "نسبت پوشش بدهی"
        Me.nesbatposheshbedehi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatposheshbedehi_btn_excel_exp.Name = "nesbatposheshbedehi_btn_excel_exp"
        Me.nesbatposheshbedehi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatposheshbedehi_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatposheshbedehi_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatposheshbedehi_comp.Name = "nesbatposheshbedehi_comp"
        Me.nesbatposheshbedehi_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatposheshbedehi_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatposheshbedehi_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatposheshbedehi_grid.Name = "nesbatposheshbedehi_grid"
        Me.nesbatposheshbedehi_grid.ReadOnly = True
        Me.nesbatposheshbedehi_grid.ShowGroupPanel = False
        Me.nesbatposheshbedehi_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'vojoohnaghdbebedehi
        '
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_lb_explain)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehiPrint)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_align)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_lb_formula)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_pie)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_line)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_bar)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_color)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_chart)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_lb_kind)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_chart_exp)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_lb_name)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_btn_excel_exp)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_comp)
        Me.vojoohnaghdbebedehi.Controls.Add(Me.vojoohnaghdbebedehi_grid)
        Me.vojoohnaghdbebedehi.Location = New System.Drawing.Point(5, 34)
        Me.vojoohnaghdbebedehi.Name = "vojoohnaghdbebedehi"
        Me.vojoohnaghdbebedehi.Size = New System.Drawing.Size(1245, 716)
        Me.vojoohnaghdbebedehi.Text = "وجوه نقد عملیاتی به بدهی"
        Me.vojoohnaghdbebedehi_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.vojoohnaghdbebedehi_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.vojoohnaghdbebedehi_lb_explain.Multiline = True
        Me.vojoohnaghdbebedehi_lb_explain.Name = "vojoohnaghdbebedehi_lb_explain"
        Me.vojoohnaghdbebedehi_lb_explain.ReadOnly = True
        Me.vojoohnaghdbebedehi_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.vojoohnaghdbebedehi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.vojoohnaghdbebedehiPrint.Location = New System.Drawing.Point(660, 96)
        Me.vojoohnaghdbebedehiPrint.Name = "vojoohnaghdbebedehiPrint"
        Me.vojoohnaghdbebedehiPrint.Size = New System.Drawing.Size(80, 28)
        Me.vojoohnaghdbebedehiPrint.Text = "چاپ"
        Me.vojoohnaghdbebedehi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.vojoohnaghdbebedehi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.vojoohnaghdbebedehi_btn_align.Name = "vojoohnaghdbebedehi_btn_align"
        Me.vojoohnaghdbebedehi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.vojoohnaghdbebedehi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.vojoohnaghdbebedehi_lb_formula.Location = New System.Drawing.Point(768, 12)
        Me.vojoohnaghdbebedehi_lb_formula.Name = "vojoohnaghdbebedehi_lb_formula"
        Me.vojoohnaghdbebedehi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.vojoohnaghdbebedehi_lb_formula.Text = "نحوه محاسبه"
        Me.vojoohnaghdbebedehi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.vojoohnaghdbebedehi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.vojoohnaghdbebedehi_btn_pie.Name = "vojoohnaghdbebedehi_btn_pie"
        Me.vojoohnaghdbebedehi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.vojoohnaghdbebedehi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.vojoohnaghdbebedehi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.vojoohnaghdbebedehi_btn_line.Name = "vojoohnaghdbebedehi_btn_line"
        Me.vojoohnaghdbebedehi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.vojoohnaghdbebedehi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.vojoohnaghdbebedehi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.vojoohnaghdbebedehi_btn_bar.Name = "vojoohnaghdbebedehi_btn_bar"
        Me.vojoohnaghdbebedehi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.vojoohnaghdbebedehi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.vojoohnaghdbebedehi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.vojoohnaghdbebedehi_btn_color.Name = "vojoohnaghdbebedehi_btn_color"
        Me.vojoohnaghdbebedehi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.vojoohnaghdbebedehi_chart.Location = New System.Drawing.Point(10, 458)
        Me.vojoohnaghdbebedehi_chart.Name = "vojoohnaghdbebedehi_chart"
        Me.vojoohnaghdbebedehi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.vojoohnaghdbebedehi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.vojoohnaghdbebedehi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.vojoohnaghdbebedehi_lb_kind.Location = New System.Drawing.Point(873, 12)
        Me.vojoohnaghdbebedehi_lb_kind.Name = "vojoohnaghdbebedehi_lb_kind"
        Me.vojoohnaghdbebedehi_lb_kind.Size = New System.Drawing.Size(122, 24)
        Me.vojoohnaghdbebedehi_lb_kind.Text = "نسبت های اهرمی"
        Me.vojoohnaghdbebedehi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.vojoohnaghdbebedehi_btn_chart_exp.Name = "vojoohnaghdbebedehi_btn_chart_exp"
        Me.vojoohnaghdbebedehi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.vojoohnaghdbebedehi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.vojoohnaghdbebedehi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.vojoohnaghdbebedehi_lb_name.Location = New System.Drawing.Point(1000, 8)
        Me.vojoohnaghdbebedehi_lb_name.Name = "vojoohnaghdbebedehi_lb_name"
        Me.vojoohnaghdbebedehi_lb_name.Size = New System.Drawing.Size(240, 30)
        Me.vojoohnaghdbebedehi_lb_name.Text = "وجوه نقد عملیاتی به بدهی"
        Me.vojoohnaghdbebedehi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.vojoohnaghdbebedehi_btn_excel_exp.Name = "vojoohnaghdbebedehi_btn_excel_exp"
        Me.vojoohnaghdbebedehi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.vojoohnaghdbebedehi_btn_excel_exp.Text = "خروجی اکسل"
        Me.vojoohnaghdbebedehi_comp.Location = New System.Drawing.Point(985, 98)
        Me.vojoohnaghdbebedehi_comp.Name = "vojoohnaghdbebedehi_comp"
        Me.vojoohnaghdbebedehi_comp.Size = New System.Drawing.Size(250, 24)
        Me.vojoohnaghdbebedehi_grid.Location = New System.Drawing.Point(10, 132)
        Me.vojoohnaghdbebedehi_grid.MasterTemplate.AllowAddNewRow = False
        Me.vojoohnaghdbebedehi_grid.Name = "vojoohnaghdbebedehi_grid"
        Me.vojoohnaghdbebedehi_grid.ReadOnly = True
        Me.vojoohnaghdbebedehi_grid.ShowGroupPanel = False
        Me.vojoohnaghdbebedehi_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'nesbatsoodekhales
        '
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhalesPrint)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_align)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_lb_formula)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_pie)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_line)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_bar)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_color)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_chart)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_lb_kind)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_lb_explain)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_chart_exp)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_lb_name)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_btn_excel_exp)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_comp)
        Me.nesbatsoodekhales.Controls.Add(Me.nesbatsoodekhales_grid)
        Me.nesbatsoodekhales.Location = New System.Drawing.Point(5, 34)
        Me.nesbatsoodekhales.Name = "nesbatsoodekhales"
        Me.nesbatsoodekhales.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatsoodekhales.Text = "نسبت سود خالص (حاشیه فروش)"
        Me.nesbatsoodekhalesPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatsoodekhalesPrint.Name = "nesbatsoodekhalesPrint"
        Me.nesbatsoodekhalesPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatsoodekhalesPrint.Text = "چاپ"
        Me.nesbatsoodekhales_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatsoodekhales_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatsoodekhales_btn_align.Name = "nesbatsoodekhales_btn_align"
        Me.nesbatsoodekhales_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsoodekhales_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatsoodekhales_lb_formula.Location = New System.Drawing.Point(736, 12)
        Me.nesbatsoodekhales_lb_formula.Name = "nesbatsoodekhales_lb_formula"
        Me.nesbatsoodekhales_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatsoodekhales_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatsoodekhales_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatsoodekhales_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatsoodekhales_btn_pie.Name = "nesbatsoodekhales_btn_pie"
        Me.nesbatsoodekhales_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsoodekhales_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatsoodekhales_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatsoodekhales_btn_line.Name = "nesbatsoodekhales_btn_line"
        Me.nesbatsoodekhales_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsoodekhales_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatsoodekhales_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatsoodekhales_btn_bar.Name = "nesbatsoodekhales_btn_bar"
        Me.nesbatsoodekhales_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsoodekhales_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatsoodekhales_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatsoodekhales_btn_color.Name = "nesbatsoodekhales_btn_color"
        Me.nesbatsoodekhales_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsoodekhales_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatsoodekhales_chart.Name = "nesbatsoodekhales_chart"
        Me.nesbatsoodekhales_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatsoodekhales_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatsoodekhales_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatsoodekhales_lb_kind.Location = New System.Drawing.Point(841, 12)
        Me.nesbatsoodekhales_lb_kind.Name = "nesbatsoodekhales_lb_kind"
        Me.nesbatsoodekhales_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.nesbatsoodekhales_lb_kind.Text = "نسبت های سودآوری"
        Me.nesbatsoodekhales_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatsoodekhales_lb_explain.Name = "nesbatsoodekhales_lb_explain"
        Me.nesbatsoodekhales_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatsoodekhales_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatsoodekhales_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatsoodekhales_btn_chart_exp.Name = "nesbatsoodekhales_btn_chart_exp"
        Me.nesbatsoodekhales_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatsoodekhales_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatsoodekhales_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatsoodekhales_lb_name.Location = New System.Drawing.Point(982, 8)
        Me.nesbatsoodekhales_lb_name.Name = "nesbatsoodekhales_lb_name"
        Me.nesbatsoodekhales_lb_name.Size = New System.Drawing.Size(258, 30)
        Me.nesbatsoodekhales_lb_name.Text = "نسبت سود خالص (حاشیه فروش)"
        Me.nesbatsoodekhales_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatsoodekhales_btn_excel_exp.Name = "nesbatsoodekhales_btn_excel_exp"
        Me.nesbatsoodekhales_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatsoodekhales_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatsoodekhales_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatsoodekhales_comp.Name = "nesbatsoodekhales_comp"
        Me.nesbatsoodekhales_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatsoodekhales_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatsoodekhales_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatsoodekhales_grid.Name = "nesbatsoodekhales_grid"
        Me.nesbatsoodekhales_grid.ReadOnly = True
        Me.nesbatsoodekhales_grid.ShowGroupPanel = False
        Me.nesbatsoodekhales_grid.Size = New System.Drawing.Size(1225, 284)
        '
        'bazdehforoosh
        '
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_align)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_lb_formula)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_pie)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_line)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_bar)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_color)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_chart)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_lb_kind)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_lb_explain)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_chart_exp)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_lb_name)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_btn_excel_exp)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_comp)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforoosh_grid)
        Me.bazdehforoosh.Controls.Add(Me.bazdehforooshPrint)
        Me.bazdehforoosh.Location = New System.Drawing.Point(5, 34)
        Me.bazdehforoosh.Name = "bazdehforoosh"
        Me.bazdehforoosh.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehforoosh.Text = "بازده فروش"
        Me.bazdehforoosh_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehforoosh_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehforoosh_btn_align.Name = "bazdehforoosh_btn_align"
        Me.bazdehforoosh_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehforoosh_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehforoosh_lb_formula.Location = New System.Drawing.Point(880, 12)
        Me.bazdehforoosh_lb_formula.Name = "bazdehforoosh_lb_formula"
        Me.bazdehforoosh_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehforoosh_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehforoosh_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehforoosh_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehforoosh_btn_pie.Name = "bazdehforoosh_btn_pie"
        Me.bazdehforoosh_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehforoosh_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehforoosh_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehforoosh_btn_line.Name = "bazdehforoosh_btn_line"
        Me.bazdehforoosh_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehforoosh_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehforoosh_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehforoosh_btn_bar.Name = "bazdehforoosh_btn_bar"
        Me.bazdehforoosh_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehforoosh_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehforoosh_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehforoosh_btn_color.Name = "bazdehforoosh_btn_color"
        Me.bazdehforoosh_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehforoosh_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehforoosh_chart.Name = "bazdehforoosh_chart"
        Me.bazdehforoosh_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehforoosh_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehforoosh_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehforoosh_lb_kind.Location = New System.Drawing.Point(985, 12)
        Me.bazdehforoosh_lb_kind.Name = "bazdehforoosh_lb_kind"
        Me.bazdehforoosh_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehforoosh_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehforoosh_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehforoosh_lb_explain.Name = "bazdehforoosh_lb_explain"
        Me.bazdehforoosh_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehforoosh_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehforoosh_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehforoosh_btn_chart_exp.Name = "bazdehforoosh_btn_chart_exp"
        Me.bazdehforoosh_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehforoosh_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehforoosh_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehforoosh_lb_name.Location = New System.Drawing.Point(1126, 8)
        Me.bazdehforoosh_lb_name.Name = "bazdehforoosh_lb_name"
        Me.bazdehforoosh_lb_name.Size = New System.Drawing.Size(114, 30)
        Me.bazdehforoosh_lb_name.Text = "بازده فروش"
        Me.bazdehforoosh_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehforoosh_btn_excel_exp.Name = "bazdehforoosh_btn_excel_exp"
        Me.bazdehforoosh_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehforoosh_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehforoosh_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehforoosh_comp.Name = "bazdehforoosh_comp"
        Me.bazdehforoosh_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehforoosh_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehforoosh_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehforoosh_grid.Name = "bazdehforoosh_grid"
        Me.bazdehforoosh_grid.ReadOnly = True
        Me.bazdehforoosh_grid.ShowGroupPanel = False
        Me.bazdehforoosh_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehforooshPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehforooshPrint.Name = "bazdehforooshPrint"
        Me.bazdehforooshPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehforooshPrint.Text = "چاپ"
        '
        'bazdehdaraie
        '
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_align)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_lb_formula)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_pie)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_line)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_bar)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_color)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_chart)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_lb_kind)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_lb_explain)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_chart_exp)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_lb_name)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_btn_excel_exp)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_comp)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraie_grid)
        Me.bazdehdaraie.Controls.Add(Me.bazdehdaraiePrint)
        Me.bazdehdaraie.Location = New System.Drawing.Point(5, 34)
        Me.bazdehdaraie.Name = "bazdehdaraie"
        Me.bazdehdaraie.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehdaraie.Text = "بازده دارایی (ROA)"
        Me.bazdehdaraie_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehdaraie_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehdaraie_btn_align.Name = "bazdehdaraie_btn_align"
        Me.bazdehdaraie_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraie_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehdaraie_lb_formula.Location = New System.Drawing.Point(808, 12)
        Me.bazdehdaraie_lb_formula.Name = "bazdehdaraie_lb_formula"
        Me.bazdehdaraie_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehdaraie_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehdaraie_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehdaraie_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehdaraie_btn_pie.Name = "bazdehdaraie_btn_pie"
        Me.bazdehdaraie_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraie_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehdaraie_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehdaraie_btn_line.Name = "bazdehdaraie_btn_line"
        Me.bazdehdaraie_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraie_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehdaraie_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehdaraie_btn_bar.Name = "bazdehdaraie_btn_bar"
        Me.bazdehdaraie_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraie_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehdaraie_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehdaraie_btn_color.Name = "bazdehdaraie_btn_color"
        Me.bazdehdaraie_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraie_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehdaraie_chart.Name = "bazdehdaraie_chart"
        Me.bazdehdaraie_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehdaraie_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehdaraie_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehdaraie_lb_kind.Location = New System.Drawing.Point(913, 12)
        Me.bazdehdaraie_lb_kind.Name = "bazdehdaraie_lb_kind"
        Me.bazdehdaraie_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehdaraie_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehdaraie_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehdaraie_lb_explain.Name = "bazdehdaraie_lb_explain"
        Me.bazdehdaraie_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehdaraie_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehdaraie_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehdaraie_btn_chart_exp.Name = "bazdehdaraie_btn_chart_exp"
        Me.bazdehdaraie_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraie_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehdaraie_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehdaraie_lb_name.Location = New System.Drawing.Point(1054, 8)
        Me.bazdehdaraie_lb_name.Name = "bazdehdaraie_lb_name"
        Me.bazdehdaraie_lb_name.Size = New System.Drawing.Size(186, 30)
        Me.bazdehdaraie_lb_name.Text = "بازده دارایی (ROA)"
        Me.bazdehdaraie_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehdaraie_btn_excel_exp.Name = "bazdehdaraie_btn_excel_exp"
        Me.bazdehdaraie_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraie_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehdaraie_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehdaraie_comp.Name = "bazdehdaraie_comp"
        Me.bazdehdaraie_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehdaraie_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehdaraie_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehdaraie_grid.Name = "bazdehdaraie_grid"
        Me.bazdehdaraie_grid.ReadOnly = True
        Me.bazdehdaraie_grid.ShowGroupPanel = False
        Me.bazdehdaraie_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehdaraiePrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehdaraiePrint.Name = "bazdehdaraiePrint"
        Me.bazdehdaraiePrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehdaraiePrint.Text = "چاپ"
        '
        'bazdehsarmaye
        '
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_lb_explain)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_align)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_lb_formula)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_pie)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_line)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_bar)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_color)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_chart)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_lb_kind)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_chart_exp)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_lb_name)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_btn_excel_exp)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_comp)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmaye_grid)
        Me.bazdehsarmaye.Controls.Add(Me.bazdehsarmayePrint)
        Me.bazdehsarmaye.Location = New System.Drawing.Point(5, 34)
        Me.bazdehsarmaye.Name = "bazdehsarmaye"
        Me.bazdehsarmaye.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehsarmaye.Text = "بازده سرمایه (ROE)"
        Me.bazdehsarmaye_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.bazdehsarmaye_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.bazdehsarmaye_lb_explain.Multiline = True
        Me.bazdehsarmaye_lb_explain.Name = "bazdehsarmaye_lb_explain"
        Me.bazdehsarmaye_lb_explain.ReadOnly = True
        Me.bazdehsarmaye_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.bazdehsarmaye_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehsarmaye_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehsarmaye_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehsarmaye_btn_align.Name = "bazdehsarmaye_btn_align"
        Me.bazdehsarmaye_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmaye_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehsarmaye_lb_formula.Location = New System.Drawing.Point(808, 12)
        Me.bazdehsarmaye_lb_formula.Name = "bazdehsarmaye_lb_formula"
        Me.bazdehsarmaye_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehsarmaye_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehsarmaye_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehsarmaye_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehsarmaye_btn_pie.Name = "bazdehsarmaye_btn_pie"
        Me.bazdehsarmaye_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmaye_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehsarmaye_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehsarmaye_btn_line.Name = "bazdehsarmaye_btn_line"
        Me.bazdehsarmaye_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmaye_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehsarmaye_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehsarmaye_btn_bar.Name = "bazdehsarmaye_btn_bar"
        Me.bazdehsarmaye_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmaye_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehsarmaye_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehsarmaye_btn_color.Name = "bazdehsarmaye_btn_color"
        Me.bazdehsarmaye_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmaye_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehsarmaye_chart.Name = "bazdehsarmaye_chart"
        Me.bazdehsarmaye_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehsarmaye_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehsarmaye_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehsarmaye_lb_kind.Location = New System.Drawing.Point(913, 12)
        Me.bazdehsarmaye_lb_kind.Name = "bazdehsarmaye_lb_kind"
        Me.bazdehsarmaye_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehsarmaye_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehsarmaye_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehsarmaye_btn_chart_exp.Name = "bazdehsarmaye_btn_chart_exp"
        Me.bazdehsarmaye_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmaye_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehsarmaye_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehsarmaye_lb_name.Location = New System.Drawing.Point(1054, 8)
        Me.bazdehsarmaye_lb_name.Name = "bazdehsarmaye_lb_name"
        Me.bazdehsarmaye_lb_name.Size = New System.Drawing.Size(186, 30)
        Me.bazdehsarmaye_lb_name.Text = "بازده سرمایه (ROE)"
        Me.bazdehsarmaye_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehsarmaye_btn_excel_exp.Name = "bazdehsarmaye_btn_excel_exp"
        Me.bazdehsarmaye_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmaye_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehsarmaye_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehsarmaye_comp.Name = "bazdehsarmaye_comp"
        Me.bazdehsarmaye_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehsarmaye_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehsarmaye_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehsarmaye_grid.Name = "bazdehsarmaye_grid"
        Me.bazdehsarmaye_grid.ReadOnly = True
        Me.bazdehsarmaye_grid.ShowGroupPanel = False
        Me.bazdehsarmaye_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehsarmayePrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehsarmayePrint.Name = "bazdehsarmayePrint"
        Me.bazdehsarmayePrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehsarmayePrint.Text = "چاپ"
        '
        'darsadtaghirsood
        '
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_lb_explain)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_align)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_lb_formula)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_pie)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_line)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_bar)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_color)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_chart)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_lb_kind)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_chart_exp)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_lb_name)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_btn_excel_exp)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_comp)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsood_grid)
        Me.darsadtaghirsood.Controls.Add(Me.darsadtaghirsoodPrint)
        Me.darsadtaghirsood.Location = New System.Drawing.Point(5, 34)
        Me.darsadtaghirsood.Name = "darsadtaghirsood"
        Me.darsadtaghirsood.Size = New System.Drawing.Size(1245, 716)
        Me.darsadtaghirsood.Text = "درصد تغییر سود"
        Me.darsadtaghirsood_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.darsadtaghirsood_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.darsadtaghirsood_lb_explain.Multiline = True
        Me.darsadtaghirsood_lb_explain.Name = "darsadtaghirsood_lb_explain"
        Me.darsadtaghirsood_lb_explain.ReadOnly = True
        Me.darsadtaghirsood_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.darsadtaghirsood_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.darsadtaghirsood_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.darsadtaghirsood_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.darsadtaghirsood_btn_align.Name = "darsadtaghirsood_btn_align"
        Me.darsadtaghirsood_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirsood_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.darsadtaghirsood_lb_formula.Location = New System.Drawing.Point(844, 12)
        Me.darsadtaghirsood_lb_formula.Name = "darsadtaghirsood_lb_formula"
        Me.darsadtaghirsood_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.darsadtaghirsood_lb_formula.Text = "نحوه محاسبه"
        Me.darsadtaghirsood_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.darsadtaghirsood_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.darsadtaghirsood_btn_pie.Name = "darsadtaghirsood_btn_pie"
        Me.darsadtaghirsood_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirsood_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.darsadtaghirsood_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.darsadtaghirsood_btn_line.Name = "darsadtaghirsood_btn_line"
        Me.darsadtaghirsood_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirsood_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.darsadtaghirsood_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.darsadtaghirsood_btn_bar.Name = "darsadtaghirsood_btn_bar"
        Me.darsadtaghirsood_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirsood_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.darsadtaghirsood_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.darsadtaghirsood_btn_color.Name = "darsadtaghirsood_btn_color"
        Me.darsadtaghirsood_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.darsadtaghirsood_chart.Location = New System.Drawing.Point(10, 458)
        Me.darsadtaghirsood_chart.Name = "darsadtaghirsood_chart"
        Me.darsadtaghirsood_chart.Size = New System.Drawing.Size(1225, 250)
        Me.darsadtaghirsood_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.darsadtaghirsood_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.darsadtaghirsood_lb_kind.Location = New System.Drawing.Point(949, 12)
        Me.darsadtaghirsood_lb_kind.Name = "darsadtaghirsood_lb_kind"
        Me.darsadtaghirsood_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.darsadtaghirsood_lb_kind.Text = "نسبت های سودآوری"
        Me.darsadtaghirsood_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.darsadtaghirsood_btn_chart_exp.Name = "darsadtaghirsood_btn_chart_exp"
        Me.darsadtaghirsood_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.darsadtaghirsood_btn_chart_exp.Text = "ذخیره نمودار"
        Me.darsadtaghirsood_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.darsadtaghirsood_lb_name.Location = New System.Drawing.Point(1090, 8)
        Me.darsadtaghirsood_lb_name.Name = "darsadtaghirsood_lb_name"
        Me.darsadtaghirsood_lb_name.Size = New System.Drawing.Size(150, 30)
        Me.darsadtaghirsood_lb_name.Text = "درصد تغییر سود"
        Me.darsadtaghirsood_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.darsadtaghirsood_btn_excel_exp.Name = "darsadtaghirsood_btn_excel_exp"
        Me.darsadtaghirsood_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.darsadtaghirsood_btn_excel_exp.Text = "خروجی اکسل"
        Me.darsadtaghirsood_comp.Location = New System.Drawing.Point(985, 98)
        Me.darsadtaghirsood_comp.Name = "darsadtaghirsood_comp"
        Me.darsadtaghirsood_comp.Size = New System.Drawing.Size(250, 24)
        Me.darsadtaghirsood_grid.Location = New System.Drawing.Point(10, 132)
        Me.darsadtaghirsood_grid.MasterTemplate.AllowAddNewRow = False
        Me.darsadtaghirsood_grid.Name = "darsadtaghirsood_grid"
        Me.darsadtaghirsood_grid.ReadOnly = True
        Me.darsadtaghirsood_grid.ShowGroupPanel = False
        Me.darsadtaghirsood_grid.Size = New System.Drawing.Size(1225, 284)
        Me.darsadtaghirsoodPrint.Location = New System.Drawing.Point(660, 96)
        Me.darsadtaghirsoodPrint.Name = "darsadtaghirsoodPrint"
        Me.darsadtaghirsoodPrint.Size = New System.Drawing.Size(80, 28)
        Me.darsadtaghirsoodPrint.Text = "چاپ"
        '
        'bazdehsarmayedargardesh
        '
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_align)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_lb_formula)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_pie)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_line)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_bar)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_color)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_chart)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_lb_kind)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_lb_explain)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_chart_exp)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_lb_name)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_btn_excel_exp)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_comp)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardesh_grid)
        Me.bazdehsarmayedargardesh.Controls.Add(Me.bazdehsarmayedargardeshPrint)
        Me.bazdehsarmayedargardesh.Location = New System.Drawing.Point(5, 34)
        Me.bazdehsarmayedargardesh.Name = "bazdehsarmayedargardesh"
        Me.bazdehsarmayedargardesh.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehsarmayedargardesh.Text = "بازده سرمایه در گردش"
        Me.bazdehsarmayedargardesh_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehsarmayedargardesh_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehsarmayedargardesh_btn_align.Name = "bazdehsarmayedargardesh_btn_align"
        Me.bazdehsarmayedargardesh_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayedargardesh_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehsarmayedargardesh_lb_formula.Location = New System.Drawing.Point(790, 12)
        Me.bazdehsarmayedargardesh_lb_formula.Name = "bazdehsarmayedargardesh_lb_formula"
        Me.bazdehsarmayedargardesh_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehsarmayedargardesh_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehsarmayedargardesh_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehsarmayedargardesh_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehsarmayedargardesh_btn_pie.Name = "bazdehsarmayedargardesh_btn_pie"
        Me.bazdehsarmayedargardesh_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayedargardesh_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehsarmayedargardesh_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehsarmayedargardesh_btn_line.Name = "bazdehsarmayedargardesh_btn_line"
        Me.bazdehsarmayedargardesh_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayedargardesh_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehsarmayedargardesh_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehsarmayedargardesh_btn_bar.Name = "bazdehsarmayedargardesh_btn_bar"
        Me.bazdehsarmayedargardesh_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayedargardesh_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehsarmayedargardesh_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehsarmayedargardesh_btn_color.Name = "bazdehsarmayedargardesh_btn_color"
        Me.bazdehsarmayedargardesh_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayedargardesh_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehsarmayedargardesh_chart.Name = "bazdehsarmayedargardesh_chart"
        Me.bazdehsarmayedargardesh_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehsarmayedargardesh_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehsarmayedargardesh_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehsarmayedargardesh_lb_kind.Location = New System.Drawing.Point(895, 12)
        Me.bazdehsarmayedargardesh_lb_kind.Name = "bazdehsarmayedargardesh_lb_kind"
        Me.bazdehsarmayedargardesh_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehsarmayedargardesh_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehsarmayedargardesh_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehsarmayedargardesh_lb_explain.Name = "bazdehsarmayedargardesh_lb_explain"
        Me.bazdehsarmayedargardesh_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehsarmayedargardesh_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehsarmayedargardesh_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehsarmayedargardesh_btn_chart_exp.Name = "bazdehsarmayedargardesh_btn_chart_exp"
        Me.bazdehsarmayedargardesh_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayedargardesh_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehsarmayedargardesh_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehsarmayedargardesh_lb_name.Location = New System.Drawing.Point(1036, 8)
        Me.bazdehsarmayedargardesh_lb_name.Name = "bazdehsarmayedargardesh_lb_name"
        Me.bazdehsarmayedargardesh_lb_name.Size = New System.Drawing.Size(204, 30)
        Me.bazdehsarmayedargardesh_lb_name.Text = "بازده سرمایه در گردش"
        Me.bazdehsarmayedargardesh_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehsarmayedargardesh_btn_excel_exp.Name = "bazdehsarmayedargardesh_btn_excel_exp"
        Me.bazdehsarmayedargardesh_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayedargardesh_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehsarmayedargardesh_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehsarmayedargardesh_comp.Name = "bazdehsarmayedargardesh_comp"
        Me.bazdehsarmayedargardesh_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehsarmayedargardesh_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehsarmayedargardesh_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehsarmayedargardesh_grid.Name = "bazdehsarmayedargardesh_grid"
        Me.bazdehsarmayedargardesh_grid.ReadOnly = True
        Me.bazdehsarmayedargardesh_grid.ShowGroupPanel = False
        Me.bazdehsarmayedargardesh_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehsarmayedargardeshPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehsarmayedargardeshPrint.Name = "bazdehsarmayedargardeshPrint"
        Me.bazdehsarmayedargardeshPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehsarmayedargardeshPrint.Text = "چاپ"
        '
        'bazdehdaraiesabet
        '
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_lb_explain)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_align)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_lb_formula)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_pie)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_line)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_bar)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_color)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_chart)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_lb_kind)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_chart_exp)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_lb_name)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_btn_excel_exp)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_comp)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabet_grid)
        Me.bazdehdaraiesabet.Controls.Add(Me.bazdehdaraiesabetPrint)
        Me.bazdehdaraiesabet.Location = New System.Drawing.Point(5, 34)
        Me.bazdehdaraiesabet.Name = "bazdehdaraiesabet"
        Me.bazdehdaraiesabet.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehdaraiesabet.Text = "بازده دارایی ثابت"
        Me.bazdehdaraiesabet_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.bazdehdaraiesabet_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.bazdehdaraiesabet_lb_explain.Multiline = True
        Me.bazdehdaraiesabet_lb_explain.Name = "bazdehdaraiesabet_lb_explain"
        Me.bazdehdaraiesabet_lb_explain.ReadOnly = True
        Me.bazdehdaraiesabet_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.bazdehdaraiesabet_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehdaraiesabet_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehdaraiesabet_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehdaraiesabet_btn_align.Name = "bazdehdaraiesabet_btn_align"
        Me.bazdehdaraiesabet_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiesabet_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehdaraiesabet_lb_formula.Location = New System.Drawing.Point(817, 12)
        Me.bazdehdaraiesabet_lb_formula.Name = "bazdehdaraiesabet_lb_formula"
        Me.bazdehdaraiesabet_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehdaraiesabet_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehdaraiesabet_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehdaraiesabet_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehdaraiesabet_btn_pie.Name = "bazdehdaraiesabet_btn_pie"
        Me.bazdehdaraiesabet_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiesabet_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehdaraiesabet_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehdaraiesabet_btn_line.Name = "bazdehdaraiesabet_btn_line"
        Me.bazdehdaraiesabet_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiesabet_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehdaraiesabet_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehdaraiesabet_btn_bar.Name = "bazdehdaraiesabet_btn_bar"
        Me.bazdehdaraiesabet_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiesabet_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehdaraiesabet_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehdaraiesabet_btn_color.Name = "bazdehdaraiesabet_btn_color"
        Me.bazdehdaraiesabet_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiesabet_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehdaraiesabet_chart.Name = "bazdehdaraiesabet_chart"
        Me.bazdehdaraiesabet_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehdaraiesabet_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehdaraiesabet_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehdaraiesabet_lb_kind.Location = New System.Drawing.Point(922, 12)
        Me.bazdehdaraiesabet_lb_kind.Name = "bazdehdaraiesabet_lb_kind"
        Me.bazdehdaraiesabet_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehdaraiesabet_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehdaraiesabet_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehdaraiesabet_btn_chart_exp.Name = "bazdehdaraiesabet_btn_chart_exp"
        Me.bazdehdaraiesabet_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraiesabet_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehdaraiesabet_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehdaraiesabet_lb_name.Location = New System.Drawing.Point(1063, 8)
        Me.bazdehdaraiesabet_lb_name.Name = "bazdehdaraiesabet_lb_name"
        Me.bazdehdaraiesabet_lb_name.Size = New System.Drawing.Size(177, 30)
        Me.bazdehdaraiesabet_lb_name.Text = "بازده دارایی ثابت"
        Me.bazdehdaraiesabet_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehdaraiesabet_btn_excel_exp.Name = "bazdehdaraiesabet_btn_excel_exp"
        Me.bazdehdaraiesabet_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraiesabet_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehdaraiesabet_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehdaraiesabet_comp.Name = "bazdehdaraiesabet_comp"
        Me.bazdehdaraiesabet_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehdaraiesabet_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehdaraiesabet_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehdaraiesabet_grid.Name = "bazdehdaraiesabet_grid"
        Me.bazdehdaraiesabet_grid.ReadOnly = True
        Me.bazdehdaraiesabet_grid.ShowGroupPanel = False
        Me.bazdehdaraiesabet_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehdaraiesabetPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehdaraiesabetPrint.Name = "bazdehdaraiesabetPrint"
        Me.bazdehdaraiesabetPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehdaraiesabetPrint.Text = "چاپ"
        '
        'bazdehsarmayegozaribolandmodat
        '
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_bar)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_color)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_chart)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_lb_kind)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_lb_explain)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_chart_exp)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_lb_name)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_excel_exp)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_comp)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_grid)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_align)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_lb_formula)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_pie)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodat_btn_line)
        Me.bazdehsarmayegozaribolandmodat.Controls.Add(Me.bazdehsarmayegozaribolandmodatPrint)
        Me.bazdehsarmayegozaribolandmodat.Location = New System.Drawing.Point(5, 34)
        Me.bazdehsarmayegozaribolandmodat.Name = "bazdehsarmayegozaribolandmodat"
        Me.bazdehsarmayegozaribolandmodat.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehsarmayegozaribolandmodat.Text = "بازده سرمایه گذاری بلند مدت"
        Me.bazdehsarmayegozaribolandmodat_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehsarmayegozaribolandmodat_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehsarmayegozaribolandmodat_btn_bar.Name = "bazdehsarmayegozaribolandmodat_btn_bar"
        Me.bazdehsarmayegozaribolandmodat_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozaribolandmodat_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehsarmayegozaribolandmodat_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehsarmayegozaribolandmodat_btn_color.Name = "bazdehsarmayegozaribolandmodat_btn_color"
        Me.bazdehsarmayegozaribolandmodat_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozaribolandmodat_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehsarmayegozaribolandmodat_chart.Name = "bazdehsarmayegozaribolandmodat_chart"
        Me.bazdehsarmayegozaribolandmodat_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehsarmayegozaribolandmodat_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehsarmayegozaribolandmodat_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehsarmayegozaribolandmodat_lb_kind.Location = New System.Drawing.Point(832, 12)
        Me.bazdehsarmayegozaribolandmodat_lb_kind.Name = "bazdehsarmayegozaribolandmodat_lb_kind"
        Me.bazdehsarmayegozaribolandmodat_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehsarmayegozaribolandmodat_lb_kind.Text = "نسبت های سودآوری"
        Me.bazdehsarmayegozaribolandmodat_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehsarmayegozaribolandmodat_lb_explain.Name = "bazdehsarmayegozaribolandmodat_lb_explain"
        Me.bazdehsarmayegozaribolandmodat_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehsarmayegozaribolandmodat_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Name = "bazdehsarmayegozaribolandmodat_btn_chart_exp"
        Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehsarmayegozaribolandmodat_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehsarmayegozaribolandmodat_lb_name.Location = New System.Drawing.Point(973, 8)
        Me.bazdehsarmayegozaribolandmodat_lb_name.Name = "bazdehsarmayegozaribolandmodat_lb_name"
        Me.bazdehsarmayegozaribolandmodat_lb_name.Size = New System.Drawing.Size(267, 30)
        Me.bazdehsarmayegozaribolandmodat_lb_name.Text = "بازده سرمایه گذاری بلند مدت"
        Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Name = "bazdehsarmayegozaribolandmodat_btn_excel_exp"
        Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehsarmayegozaribolandmodat_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehsarmayegozaribolandmodat_comp.Name = "bazdehsarmayegozaribolandmodat_comp"
        Me.bazdehsarmayegozaribolandmodat_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehsarmayegozaribolandmodat_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehsarmayegozaribolandmodat_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehsarmayegozaribolandmodat_grid.Name = "bazdehsarmayegozaribolandmodat_grid"
        Me.bazdehsarmayegozaribolandmodat_grid.ReadOnly = True
        Me.bazdehsarmayegozaribolandmodat_grid.ShowGroupPanel = False
        Me.bazdehsarmayegozaribolandmodat_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehsarmayegozaribolandmodat_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehsarmayegozaribolandmodat_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehsarmayegozaribolandmodat_btn_align.Name = "bazdehsarmayegozaribolandmodat_btn_align"
        Me.bazdehsarmayegozaribolandmodat_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozaribolandmodat_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehsarmayegozaribolandmodat_lb_formula.Location = New System.Drawing.Point(727, 12)
        Me.bazdehsarmayegozaribolandmodat_lb_formula.Name = "bazdehsarmayegozaribolandmodat_lb_formula"
        Me.bazdehsarmayegozaribolandmodat_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehsarmayegozaribolandmodat_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehsarmayegozaribolandmodat_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehsarmayegozaribolandmodat_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehsarmayegozaribolandmodat_btn_pie.Name = "bazdehsarmayegozaribolandmodat_btn_pie"
        Me.bazdehsarmayegozaribolandmodat_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozaribolandmodat_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehsarmayegozaribolandmodat_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehsarmayegozaribolandmodat_btn_line.Name = "bazdehsarmayegozaribolandmodat_btn_line"
        Me.bazdehsarmayegozaribolandmodat_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozaribolandmodatPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehsarmayegozaribolandmodatPrint.Name = "bazdehsarmayegozaribolandmodatPrint"
        Me.bazdehsarmayegozaribolandmodatPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehsarmayegozaribolandmodatPrint.Text = "چاپ"
        '
        'soodeharsahm
        '
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_align)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_lb_formula)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_pie)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_line)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_bar)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_color)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_chart)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_lb_kind)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_chart_exp)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_lb_name)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_btn_excel_exp)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_comp)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_grid)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahm_lb_explain)
        Me.soodeharsahm.Controls.Add(Me.soodeharsahmPrint)
        Me.soodeharsahm.Location = New System.Drawing.Point(5, 34)
        Me.soodeharsahm.Name = "soodeharsahm"
        Me.soodeharsahm.Size = New System.Drawing.Size(1245, 716)
        Me.soodeharsahm.Text = "سود عایدی هر سهم (EPS)"
        Me.soodeharsahm_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.soodeharsahm_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.soodeharsahm_btn_align.Name = "soodeharsahm_btn_align"
        Me.soodeharsahm_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.soodeharsahm_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.soodeharsahm_lb_formula.Location = New System.Drawing.Point(772, 12)
        Me.soodeharsahm_lb_formula.Name = "soodeharsahm_lb_formula"
        Me.soodeharsahm_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.soodeharsahm_lb_formula.Text = "نحوه محاسبه"
        Me.soodeharsahm_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.soodeharsahm_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.soodeharsahm_btn_pie.Name = "soodeharsahm_btn_pie"
        Me.soodeharsahm_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.soodeharsahm_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.soodeharsahm_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.soodeharsahm_btn_line.Name = "soodeharsahm_btn_line"
        Me.soodeharsahm_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.soodeharsahm_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.soodeharsahm_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.soodeharsahm_btn_bar.Name = "soodeharsahm_btn_bar"
        Me.soodeharsahm_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.soodeharsahm_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.soodeharsahm_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.soodeharsahm_btn_color.Name = "soodeharsahm_btn_color"
        Me.soodeharsahm_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.soodeharsahm_chart.Location = New System.Drawing.Point(10, 458)
        Me.soodeharsahm_chart.Name = "soodeharsahm_chart"
        Me.soodeharsahm_chart.Size = New System.Drawing.Size(1225, 250)
        Me.soodeharsahm_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.soodeharsahm_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.soodeharsahm_lb_kind.Location = New System.Drawing.Point(877, 12)
        Me.soodeharsahm_lb_kind.Name = "soodeharsahm_lb_kind"
        Me.soodeharsahm_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.soodeharsahm_lb_kind.Text = "نسبت های ارزیابی"
        Me.soodeharsahm_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.soodeharsahm_btn_chart_exp.Name = "soodeharsahm_btn_chart_exp"
        Me.soodeharsahm_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.soodeharsahm_btn_chart_exp.Text = "ذخیره نمودار"
        Me.soodeharsahm_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.soodeharsahm_lb_name.Location = New System.Drawing.Point(1018, 8)
        Me.soodeharsahm_lb_name.Name = "soodeharsahm_lb_name"
        Me.soodeharsahm_lb_name.Size = New System.Drawing.Size(222, 30)
        Me.soodeharsahm_lb_name.Text = "سود عایدی هر سهم (EPS)"
        Me.soodeharsahm_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.soodeharsahm_btn_excel_exp.Name = "soodeharsahm_btn_excel_exp"
        Me.soodeharsahm_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.soodeharsahm_btn_excel_exp.Text = "خروجی اکسل"
        Me.soodeharsahm_comp.Location = New System.Drawing.Point(985, 98)
        Me.soodeharsahm_comp.Name = "soodeharsahm_comp"
        Me.soodeharsahm_comp.Size = New System.Drawing.Size(250, 24)
        Me.soodeharsahm_grid.Location = New System.Drawing.Point(10, 132)
        Me.soodeharsahm_grid.MasterTemplate.AllowAddNewRow = False
        Me.soodeharsahm_grid.Name = "soodeharsahm_grid"
        Me.soodeharsahm_grid.ReadOnly = True
        Me.soodeharsahm_grid.ShowGroupPanel = False
        Me.soodeharsahm_grid.Size = New System.Drawing.Size(1225, 284)
        Me.soodeharsahm_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.soodeharsahm_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.soodeharsahm_lb_explain.Multiline = True
        Me.soodeharsahm_lb_explain.Name = "soodeharsahm_lb_explain"
        Me.soodeharsahm_lb_explain.ReadOnly = True
        Me.soodeharsahm_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.soodeharsahm_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.soodeharsahmPrint.Location = New System.Drawing.Point(660, 96)
        Me.soodeharsahmPrint.Name = "soodeharsahmPrint"
        Me.soodeharsahmPrint.Size = New System.Drawing.Size(80, 28)
        Me.soodeharsahmPrint.Text = "چاپ"
        '
        'jaryannaghdiharsahm
        '
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_align)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_lb_formula)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_pie)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_line)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_bar)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_color)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_chart)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_lb_kind)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_lb_explain)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_chart_exp)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_lb_name)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_btn_excel_exp)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_comp)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahm_grid)
        Me.jaryannaghdiharsahm.Controls.Add(Me.jaryannaghdiharsahmPrint)
        Me.jaryannaghdiharsahm.Location = New System.Drawing.Point(5, 34)
        Me.jaryannaghdiharsahm.Name = "jaryannaghdiharsahm"
        Me.jaryannaghdiharsahm.Size = New System.Drawing.Size(1245, 716)
        Me.jaryannaghdiharsahm.Text = "جریان نقدی هر سهم"
        Me.jaryannaghdiharsahm_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.jaryannaghdiharsahm_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.jaryannaghdiharsahm_btn_align.Name = "jaryannaghdiharsahm_btn_align"
        Me.jaryannaghdiharsahm_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.jaryannaghdiharsahm_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.jaryannaghdiharsahm_lb_formula.Location = New System.Drawing.Point(817, 12)
        Me.jaryannaghdiharsahm_lb_formula.Name = "jaryannaghdiharsahm_lb_formula"
        Me.jaryannaghdiharsahm_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.jaryannaghdiharsahm_lb_formula.Text = "نحوه محاسبه"
        Me.jaryannaghdiharsahm_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.jaryannaghdiharsahm_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.jaryannaghdiharsahm_btn_pie.Name = "jaryannaghdiharsahm_btn_pie"
        Me.jaryannaghdiharsahm_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.jaryannaghdiharsahm_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.jaryannaghdiharsahm_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.jaryannaghdiharsahm_btn_line.Name = "jaryannaghdiharsahm_btn_line"
        Me.jaryannaghdiharsahm_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.jaryannaghdiharsahm_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.jaryannaghdiharsahm_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.jaryannaghdiharsahm_btn_bar.Name = "jaryannaghdiharsahm_btn_bar"
        Me.jaryannaghdiharsahm_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.jaryannaghdiharsahm_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.jaryannaghdiharsahm_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.jaryannaghdiharsahm_btn_color.Name = "jaryannaghdiharsahm_btn_color"
        Me.jaryannaghdiharsahm_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.jaryannaghdiharsahm_chart.Location = New System.Drawing.Point(10, 458)
        Me.jaryannaghdiharsahm_chart.Name = "jaryannaghdiharsahm_chart"
        Me.jaryannaghdiharsahm_chart.Size = New System.Drawing.Size(1225, 250)
        Me.jaryannaghdiharsahm_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.jaryannaghdiharsahm_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.jaryannaghdiharsahm_lb_kind.Location = New System.Drawing.Point(922, 12)
        Me.jaryannaghdiharsahm_lb_kind.Name = "jaryannaghdiharsahm_lb_kind"
        Me.jaryannaghdiharsahm_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.jaryannaghdiharsahm_lb_kind.Text = "نسبت های ارزیابی"
        Me.jaryannaghdiharsahm_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.jaryannaghdiharsahm_lb_explain.Name = "jaryannaghdiharsahm_lb_explain"
        Me.jaryannaghdiharsahm_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.jaryannaghdiharsahm_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.jaryannaghdiharsahm_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.jaryannaghdiharsahm_btn_chart_exp.Name = "jaryannaghdiharsahm_btn_chart_exp"
        Me.jaryannaghdiharsahm_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.jaryannaghdiharsahm_btn_chart_exp.Text = "ذخیره نمودار"
        Me.jaryannaghdiharsahm_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.jaryannaghdiharsahm_lb_name.Location = New System.Drawing.Point(1063, 8)
        Me.jaryannaghdiharsahm_lb_name.Name = "jaryannaghdiharsahm_lb_name"
        Me.jaryannaghdiharsahm_lb_name.Size = New System.Drawing.Size(177, 30)
        Me.jaryannaghdiharsahm_lb_name.Text = "جریان نقدی هر سهم"
        Me.jaryannaghdiharsahm_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.jaryannaghdiharsahm_btn_excel_exp.Name = "jaryannaghdiharsahm_btn_excel_exp"
        Me.jaryannaghdiharsahm_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.jaryannaghdiharsahm_btn_excel_exp.Text = "خروجی اکسل"
        Me.jaryannaghdiharsahm_comp.Location = New System.Drawing.Point(985, 98)
        Me.jaryannaghdiharsahm_comp.Name = "jaryannaghdiharsahm_comp"
        Me.jaryannaghdiharsahm_comp.Size = New System.Drawing.Size(250, 24)
        Me.jaryannaghdiharsahm_grid.Location = New System.Drawing.Point(10, 132)
        Me.jaryannaghdiharsahm_grid.MasterTemplate.AllowAddNewRow = False
        Me.jaryannaghdiharsahm_grid.Name = "jaryannaghdiharsahm_grid"
        Me.jaryannaghdiharsahm_grid.ReadOnly = True
        Me.jaryannaghdiharsahm_grid.ShowGroupPanel = False
        Me.jaryannaghdiharsahm_grid.Size = New System.Drawing.Size(1225, 284)
        Me.jaryannaghdiharsahmPrint.Location = New System.Drawing.Point(660, 96)
        Me.jaryannaghdiharsahmPrint.Name = "jaryannaghdiharsahmPrint"
        Me.jaryannaghdiharsahmPrint.Size = New System.Drawing.Size(80, 28)
        Me.jaryannaghdiharsahmPrint.Text = "چاپ"
        '
        'bazdehnaghdidaraie
        '
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_align)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_lb_formula)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_pie)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_line)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_bar)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_color)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_chart)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_lb_kind)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_lb_explain)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_chart_exp)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_lb_name)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_btn_excel_exp)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_comp)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraie_grid)
        Me.bazdehnaghdidaraie.Controls.Add(Me.bazdehnaghdidaraiePrint)
        Me.bazdehnaghdidaraie.Location = New System.Drawing.Point(5, 34)
        Me.bazdehnaghdidaraie.Name = "bazdehnaghdidaraie"
        Me.bazdehnaghdidaraie.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehnaghdidaraie.Text = "بازده نقدی دارایی"
        Me.bazdehnaghdidaraie_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehnaghdidaraie_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehnaghdidaraie_btn_align.Name = "bazdehnaghdidaraie_btn_align"
        Me.bazdehnaghdidaraie_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehnaghdidaraie_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehnaghdidaraie_lb_formula.Location = New System.Drawing.Point(817, 12)
        Me.bazdehnaghdidaraie_lb_formula.Name = "bazdehnaghdidaraie_lb_formula"
        Me.bazdehnaghdidaraie_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehnaghdidaraie_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehnaghdidaraie_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehnaghdidaraie_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehnaghdidaraie_btn_pie.Name = "bazdehnaghdidaraie_btn_pie"
        Me.bazdehnaghdidaraie_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehnaghdidaraie_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehnaghdidaraie_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehnaghdidaraie_btn_line.Name = "bazdehnaghdidaraie_btn_line"
        Me.bazdehnaghdidaraie_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehnaghdidaraie_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehnaghdidaraie_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehnaghdidaraie_btn_bar.Name = "bazdehnaghdidaraie_btn_bar"
        Me.bazdehnaghdidaraie_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehnaghdidaraie_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehnaghdidaraie_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehnaghdidaraie_btn_color.Name = "bazdehnaghdidaraie_btn_color"
        Me.bazdehnaghdidaraie_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehnaghdidaraie_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehnaghdidaraie_chart.Name = "bazdehnaghdidaraie_chart"
        Me.bazdehnaghdidaraie_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehnaghdidaraie_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehnaghdidaraie_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehnaghdidaraie_lb_kind.Location = New System.Drawing.Point(922, 12)
        Me.bazdehnaghdidaraie_lb_kind.Name = "bazdehnaghdidaraie_lb_kind"
        Me.bazdehnaghdidaraie_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.bazdehnaghdidaraie_lb_kind.Text = "نسبت های ارزیابی"
        Me.bazdehnaghdidaraie_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehnaghdidaraie_lb_explain.Name = "bazdehnaghdidaraie_lb_explain"
        Me.bazdehnaghdidaraie_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehnaghdidaraie_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehnaghdidaraie_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehnaghdidaraie_btn_chart_exp.Name = "bazdehnaghdidaraie_btn_chart_exp"
        Me.bazdehnaghdidaraie_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehnaghdidaraie_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehnaghdidaraie_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehnaghdidaraie_lb_name.Location = New System.Drawing.Point(1063, 8)
        Me.bazdehnaghdidaraie_lb_name.Name = "bazdehnaghdidaraie_lb_name"
        Me.bazdehnaghdidaraie_lb_name.Size = New System.Drawing.Size(177, 30)
        Me.bazdehnaghdidaraie_lb_name.Text = "بازده نقدی دارایی"
        Me.bazdehnaghdidaraie_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehnaghdidaraie_btn_excel_exp.Name = "bazdehnaghdidaraie_btn_excel_exp"
        Me.bazdehnaghdidaraie_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehnaghdidaraie_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehnaghdidaraie_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehnaghdidaraie_comp.Name = "bazdehnaghdidaraie_comp"
        Me.bazdehnaghdidaraie_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehnaghdidaraie_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehnaghdidaraie_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehnaghdidaraie_grid.Name = "bazdehnaghdidaraie_grid"
        Me.bazdehnaghdidaraie_grid.ReadOnly = True
        Me.bazdehnaghdidaraie_grid.ShowGroupPanel = False
        Me.bazdehnaghdidaraie_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehnaghdidaraiePrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehnaghdidaraiePrint.Name = "bazdehnaghdidaraiePrint"
        Me.bazdehnaghdidaraiePrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehnaghdidaraiePrint.Text = "چاپ"
        '
        'tavanpardakhtsoodenaghdi
        '
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_align)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_lb_formula)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_pie)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_line)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_bar)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_color)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_chart)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_lb_kind)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_lb_explain)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_chart_exp)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_lb_name)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_btn_excel_exp)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_comp)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdi_grid)
        Me.tavanpardakhtsoodenaghdi.Controls.Add(Me.tavanpardakhtsoodenaghdiPrint)
        Me.tavanpardakhtsoodenaghdi.Location = New System.Drawing.Point(5, 34)
        Me.tavanpardakhtsoodenaghdi.Name = "tavanpardakhtsoodenaghdi"
        Me.tavanpardakhtsoodenaghdi.Size = New System.Drawing.Size(1245, 716)
        Me.tavanpardakhtsoodenaghdi.Text = "توان پرداخت سود نقدی (OI)"
        Me.tavanpardakhtsoodenaghdi_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.tavanpardakhtsoodenaghdi_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.tavanpardakhtsoodenaghdi_btn_align.Name = "tavanpardakhtsoodenaghdi_btn_align"
        Me.tavanpardakhtsoodenaghdi_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.tavanpardakhtsoodenaghdi_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.tavanpardakhtsoodenaghdi_lb_formula.Location = New System.Drawing.Point(745, 12)
        Me.tavanpardakhtsoodenaghdi_lb_formula.Name = "tavanpardakhtsoodenaghdi_lb_formula"
        Me.tavanpardakhtsoodenaghdi_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.tavanpardakhtsoodenaghdi_lb_formula.Text = "نحوه محاسبه"
        Me.tavanpardakhtsoodenaghdi_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.tavanpardakhtsoodenaghdi_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.tavanpardakhtsoodenaghdi_btn_pie.Name = "tavanpardakhtsoodenaghdi_btn_pie"
        Me.tavanpardakhtsoodenaghdi_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.tavanpardakhtsoodenaghdi_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.tavanpardakhtsoodenaghdi_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.tavanpardakhtsoodenaghdi_btn_line.Name = "tavanpardakhtsoodenaghdi_btn_line"
        Me.tavanpardakhtsoodenaghdi_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.tavanpardakhtsoodenaghdi_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.tavanpardakhtsoodenaghdi_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.tavanpardakhtsoodenaghdi_btn_bar.Name = "tavanpardakhtsoodenaghdi_btn_bar"
        Me.tavanpardakhtsoodenaghdi_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.tavanpardakhtsoodenaghdi_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.tavanpardakhtsoodenaghdi_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.tavanpardakhtsoodenaghdi_btn_color.Name = "tavanpardakhtsoodenaghdi_btn_color"
        Me.tavanpardakhtsoodenaghdi_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.tavanpardakhtsoodenaghdi_chart.Location = New System.Drawing.Point(10, 458)
        Me.tavanpardakhtsoodenaghdi_chart.Name = "tavanpardakhtsoodenaghdi_chart"
        Me.tavanpardakhtsoodenaghdi_chart.Size = New System.Drawing.Size(1225, 250)
        Me.tavanpardakhtsoodenaghdi_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.tavanpardakhtsoodenaghdi_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.tavanpardakhtsoodenaghdi_lb_kind.Location = New System.Drawing.Point(850, 12)
        Me.tavanpardakhtsoodenaghdi_lb_kind.Name = "tavanpardakhtsoodenaghdi_lb_kind"
        Me.tavanpardakhtsoodenaghdi_lb_kind.Size = New System.Drawing.Size(136, 24)
        Me.tavanpardakhtsoodenaghdi_lb_kind.Text = "نسبت های ارزیابی"
        Me.tavanpardakhtsoodenaghdi_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.tavanpardakhtsoodenaghdi_lb_explain.Name = "tavanpardakhtsoodenaghdi_lb_explain"
        Me.tavanpardakhtsoodenaghdi_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.tavanpardakhtsoodenaghdi_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Name = "tavanpardakhtsoodenaghdi_btn_chart_exp"
        Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Text = "ذخیره نمودار"
        Me.tavanpardakhtsoodenaghdi_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tavanpardakhtsoodenaghdi_lb_name.Location = New System.Drawing.Point(991, 8)
        Me.tavanpardakhtsoodenaghdi_lb_name.Name = "tavanpardakhtsoodenaghdi_lb_name"
        Me.tavanpardakhtsoodenaghdi_lb_name.Size = New System.Drawing.Size(249, 30)
        Me.tavanpardakhtsoodenaghdi_lb_name.Text = "توان پرداخت سود نقدی (OI)"
        Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Name = "tavanpardakhtsoodenaghdi_btn_excel_exp"
        Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Text = "خروجی اکسل"
        Me.tavanpardakhtsoodenaghdi_comp.Location = New System.Drawing.Point(985, 98)
        Me.tavanpardakhtsoodenaghdi_comp.Name = "tavanpardakhtsoodenaghdi_comp"
        Me.tavanpardakhtsoodenaghdi_comp.Size = New System.Drawing.Size(250, 24)
        Me.tavanpardakhtsoodenaghdi_grid.Location = New System.Drawing.Point(10, 132)
        Me.tavanpardakhtsoodenaghdi_grid.MasterTemplate.AllowAddNewRow = False
        Me.tavanpardakhtsoodenaghdi_grid.Name = "tavanpardakhtsoodenaghdi_grid"
        Me.tavanpardakhtsoodenaghdi_grid.ReadOnly = True
        Me.tavanpardakhtsoodenaghdi_grid.ShowGroupPanel = False
        Me.tavanpardakhtsoodenaghdi_grid.Size = New System.Drawing.Size(1225, 284)
        Me.tavanpardakhtsoodenaghdiPrint.Location = New System.Drawing.Point(660, 96)
        Me.tavanpardakhtsoodenaghdiPrint.Name = "tavanpardakhtsoodenaghdiPrint"
        Me.tavanpardakhtsoodenaghdiPrint.Size = New System.Drawing.Size(80, 28)
        Me.tavanpardakhtsoodenaghdiPrint.Text = "چاپ"
        '
        'bazdehdaraiealtmen
        '
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_align)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_lb_formula)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_pie)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_line)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_bar)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_color)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_chart)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_lb_kind)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_lb_explain)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_chart_exp)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_lb_name)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_btn_excel_exp)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_comp)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmen_grid)
        Me.bazdehdaraiealtmen.Controls.Add(Me.bazdehdaraiealtmenPrint)
        Me.bazdehdaraiealtmen.Location = New System.Drawing.Point(5, 34)
        Me.bazdehdaraiealtmen.Name = "bazdehdaraiealtmen"
        Me.bazdehdaraiealtmen.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehdaraiealtmen.Text = "بازده دارایی (شاخص ورشکستگی آلتمن)"
        Me.bazdehdaraiealtmen_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehdaraiealtmen_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehdaraiealtmen_btn_align.Name = "bazdehdaraiealtmen_btn_align"
        Me.bazdehdaraiealtmen_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiealtmen_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehdaraiealtmen_lb_formula.Location = New System.Drawing.Point(643, 12)
        Me.bazdehdaraiealtmen_lb_formula.Name = "bazdehdaraiealtmen_lb_formula"
        Me.bazdehdaraiealtmen_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehdaraiealtmen_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehdaraiealtmen_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehdaraiealtmen_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehdaraiealtmen_btn_pie.Name = "bazdehdaraiealtmen_btn_pie"
        Me.bazdehdaraiealtmen_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiealtmen_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehdaraiealtmen_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehdaraiealtmen_btn_line.Name = "bazdehdaraiealtmen_btn_line"
        Me.bazdehdaraiealtmen_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiealtmen_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehdaraiealtmen_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehdaraiealtmen_btn_bar.Name = "bazdehdaraiealtmen_btn_bar"
        Me.bazdehdaraiealtmen_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiealtmen_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehdaraiealtmen_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehdaraiealtmen_btn_color.Name = "bazdehdaraiealtmen_btn_color"
        Me.bazdehdaraiealtmen_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehdaraiealtmen_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehdaraiealtmen_chart.Name = "bazdehdaraiealtmen_chart"
        Me.bazdehdaraiealtmen_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehdaraiealtmen_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehdaraiealtmen_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehdaraiealtmen_lb_kind.Location = New System.Drawing.Point(748, 12)
        Me.bazdehdaraiealtmen_lb_kind.Name = "bazdehdaraiealtmen_lb_kind"
        Me.bazdehdaraiealtmen_lb_kind.Size = New System.Drawing.Size(157, 24)
        Me.bazdehdaraiealtmen_lb_kind.Text = "شاخص ورشکستگی آلتمن"
        Me.bazdehdaraiealtmen_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.bazdehdaraiealtmen_lb_explain.Name = "bazdehdaraiealtmen_lb_explain"
        Me.bazdehdaraiealtmen_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.bazdehdaraiealtmen_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehdaraiealtmen_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehdaraiealtmen_btn_chart_exp.Name = "bazdehdaraiealtmen_btn_chart_exp"
        Me.bazdehdaraiealtmen_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraiealtmen_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehdaraiealtmen_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehdaraiealtmen_lb_name.Location = New System.Drawing.Point(910, 8)
        Me.bazdehdaraiealtmen_lb_name.Name = "bazdehdaraiealtmen_lb_name"
        Me.bazdehdaraiealtmen_lb_name.Size = New System.Drawing.Size(330, 30)
        Me.bazdehdaraiealtmen_lb_name.Text = "بازده دارایی (شاخص ورشکستگی آلتمن)"
        Me.bazdehdaraiealtmen_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehdaraiealtmen_btn_excel_exp.Name = "bazdehdaraiealtmen_btn_excel_exp"
        Me.bazdehdaraiealtmen_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehdaraiealtmen_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehdaraiealtmen_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehdaraiealtmen_comp.Name = "bazdehdaraiealtmen_comp"
        Me.bazdehdaraiealtmen_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehdaraiealtmen_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehdaraiealtmen_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehdaraiealtmen_grid.Name = "bazdehdaraiealtmen_grid"
        Me.bazdehdaraiealtmen_grid.ReadOnly = True
        Me.bazdehdaraiealtmen_grid.ShowGroupPanel = False
        Me.bazdehdaraiealtmen_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehdaraiealtmenPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehdaraiealtmenPrint.Name = "bazdehdaraiealtmenPrint"
        Me.bazdehdaraiealtmenPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehdaraiealtmenPrint.Text = "چاپ"
        '
        'nesbatsarmayebebedehialtmen
        '
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_align)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_lb_formula)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_pie)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_line)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_bar)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_color)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_chart)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_lb_kind)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_lb_explain)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_chart_exp)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_lb_name)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_btn_excel_exp)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_comp)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmen_grid)
        Me.nesbatsarmayebebedehialtmen.Controls.Add(Me.nesbatsarmayebebedehialtmenPrint)
        Me.nesbatsarmayebebedehialtmen.Location = New System.Drawing.Point(5, 34)
        Me.nesbatsarmayebebedehialtmen.Name = "nesbatsarmayebebedehialtmen"
        Me.nesbatsarmayebebedehialtmen.Size = New System.Drawing.Size(1245, 716)
        Me.nesbatsarmayebebedehialtmen.Text = "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن)"
        Me.nesbatsarmayebebedehialtmen_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.nesbatsarmayebebedehialtmen_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.nesbatsarmayebebedehialtmen_btn_align.Name = "nesbatsarmayebebedehialtmen_btn_align"
        Me.nesbatsarmayebebedehialtmen_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsarmayebebedehialtmen_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.nesbatsarmayebebedehialtmen_lb_formula.Location = New System.Drawing.Point(580, 12)
        Me.nesbatsarmayebebedehialtmen_lb_formula.Name = "nesbatsarmayebebedehialtmen_lb_formula"
        Me.nesbatsarmayebebedehialtmen_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.nesbatsarmayebebedehialtmen_lb_formula.Text = "نحوه محاسبه"
        Me.nesbatsarmayebebedehialtmen_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.nesbatsarmayebebedehialtmen_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.nesbatsarmayebebedehialtmen_btn_pie.Name = "nesbatsarmayebebedehialtmen_btn_pie"
        Me.nesbatsarmayebebedehialtmen_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsarmayebebedehialtmen_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.nesbatsarmayebebedehialtmen_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.nesbatsarmayebebedehialtmen_btn_line.Name = "nesbatsarmayebebedehialtmen_btn_line"
        Me.nesbatsarmayebebedehialtmen_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsarmayebebedehialtmen_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.nesbatsarmayebebedehialtmen_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.nesbatsarmayebebedehialtmen_btn_bar.Name = "nesbatsarmayebebedehialtmen_btn_bar"
        Me.nesbatsarmayebebedehialtmen_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsarmayebebedehialtmen_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.nesbatsarmayebebedehialtmen_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.nesbatsarmayebebedehialtmen_btn_color.Name = "nesbatsarmayebebedehialtmen_btn_color"
        Me.nesbatsarmayebebedehialtmen_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.nesbatsarmayebebedehialtmen_chart.Location = New System.Drawing.Point(10, 458)
        Me.nesbatsarmayebebedehialtmen_chart.Name = "nesbatsarmayebebedehialtmen_chart"
        Me.nesbatsarmayebebedehialtmen_chart.Size = New System.Drawing.Size(1225, 250)
        Me.nesbatsarmayebebedehialtmen_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.nesbatsarmayebebedehialtmen_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.nesbatsarmayebebedehialtmen_lb_kind.Location = New System.Drawing.Point(685, 12)
        Me.nesbatsarmayebebedehialtmen_lb_kind.Name = "nesbatsarmayebebedehialtmen_lb_kind"
        Me.nesbatsarmayebebedehialtmen_lb_kind.Size = New System.Drawing.Size(157, 24)
        Me.nesbatsarmayebebedehialtmen_lb_kind.Text = "شاخص ورشکستگی آلتمن"
        Me.nesbatsarmayebebedehialtmen_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.nesbatsarmayebebedehialtmen_lb_explain.Name = "nesbatsarmayebebedehialtmen_lb_explain"
        Me.nesbatsarmayebebedehialtmen_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.nesbatsarmayebebedehialtmen_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Name = "nesbatsarmayebebedehialtmen_btn_chart_exp"
        Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Text = "ذخیره نمودار"
        Me.nesbatsarmayebebedehialtmen_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.nesbatsarmayebebedehialtmen_lb_name.Location = New System.Drawing.Point(847, 8)
        Me.nesbatsarmayebebedehialtmen_lb_name.Name = "nesbatsarmayebebedehialtmen_lb_name"
        Me.nesbatsarmayebebedehialtmen_lb_name.Size = New System.Drawing.Size(393, 30)
        Me.nesbatsarmayebebedehialtmen_lb_name.Text = "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن)"
        Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Name = "nesbatsarmayebebedehialtmen_btn_excel_exp"
        Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Text = "خروجی اکسل"
        Me.nesbatsarmayebebedehialtmen_comp.Location = New System.Drawing.Point(985, 98)
        Me.nesbatsarmayebebedehialtmen_comp.Name = "nesbatsarmayebebedehialtmen_comp"
        Me.nesbatsarmayebebedehialtmen_comp.Size = New System.Drawing.Size(250, 24)
        Me.nesbatsarmayebebedehialtmen_grid.Location = New System.Drawing.Point(10, 132)
        Me.nesbatsarmayebebedehialtmen_grid.MasterTemplate.AllowAddNewRow = False
        Me.nesbatsarmayebebedehialtmen_grid.Name = "nesbatsarmayebebedehialtmen_grid"
        Me.nesbatsarmayebebedehialtmen_grid.ReadOnly = True
        Me.nesbatsarmayebebedehialtmen_grid.ShowGroupPanel = False
        Me.nesbatsarmayebebedehialtmen_grid.Size = New System.Drawing.Size(1225, 284)
        Me.nesbatsarmayebebedehialtmenPrint.Location = New System.Drawing.Point(660, 96)
        Me.nesbatsarmayebebedehialtmenPrint.Name = "nesbatsarmayebebedehialtmenPrint"
        Me.nesbatsarmayebebedehialtmenPrint.Size = New System.Drawing.Size(80, 28)
        Me.nesbatsarmayebebedehialtmenPrint.Text = "چاپ"
        '
        'sarmayedargardeshbedaraiealtmen
        '
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_align)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_lb_formula)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_pie)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_line)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_bar)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_color)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_chart)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_lb_kind)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_lb_explain)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_lb_name)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_comp)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmen_grid)
        Me.sarmayedargardeshbedaraiealtmen.Controls.Add(Me.sarmayedargardeshbedaraiealtmenPrint)
        Me.sarmayedargardeshbedaraiealtmen.Location = New System.Drawing.Point(5, 34)
        Me.sarmayedargardeshbedaraiealtmen.Name = "sarmayedargardeshbedaraiealtmen"
        Me.sarmayedargardeshbedaraiealtmen.Size = New System.Drawing.Size(1245, 716)
        Me.sarmayedargardeshbedaraiealtmen.Text = "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن)"
        Me.sarmayedargardeshbedaraiealtmen_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.sarmayedargardeshbedaraiealtmen_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.sarmayedargardeshbedaraiealtmen_btn_align.Name = "sarmayedargardeshbedaraiealtmen_btn_align"
        Me.sarmayedargardeshbedaraiealtmen_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshbedaraiealtmen_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.sarmayedargardeshbedaraiealtmen_lb_formula.Location = New System.Drawing.Point(481, 12)
        Me.sarmayedargardeshbedaraiealtmen_lb_formula.Name = "sarmayedargardeshbedaraiealtmen_lb_formula"
        Me.sarmayedargardeshbedaraiealtmen_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.sarmayedargardeshbedaraiealtmen_lb_formula.Text = "نحوه محاسبه"
        Me.sarmayedargardeshbedaraiealtmen_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.sarmayedargardeshbedaraiealtmen_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.sarmayedargardeshbedaraiealtmen_btn_pie.Name = "sarmayedargardeshbedaraiealtmen_btn_pie"
        Me.sarmayedargardeshbedaraiealtmen_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshbedaraiealtmen_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.sarmayedargardeshbedaraiealtmen_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.sarmayedargardeshbedaraiealtmen_btn_line.Name = "sarmayedargardeshbedaraiealtmen_btn_line"
        Me.sarmayedargardeshbedaraiealtmen_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshbedaraiealtmen_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.sarmayedargardeshbedaraiealtmen_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.sarmayedargardeshbedaraiealtmen_btn_bar.Name = "sarmayedargardeshbedaraiealtmen_btn_bar"
        Me.sarmayedargardeshbedaraiealtmen_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshbedaraiealtmen_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.sarmayedargardeshbedaraiealtmen_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.sarmayedargardeshbedaraiealtmen_btn_color.Name = "sarmayedargardeshbedaraiealtmen_btn_color"
        Me.sarmayedargardeshbedaraiealtmen_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshbedaraiealtmen_chart.Location = New System.Drawing.Point(10, 458)
        Me.sarmayedargardeshbedaraiealtmen_chart.Name = "sarmayedargardeshbedaraiealtmen_chart"
        Me.sarmayedargardeshbedaraiealtmen_chart.Size = New System.Drawing.Size(1225, 250)
        Me.sarmayedargardeshbedaraiealtmen_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.sarmayedargardeshbedaraiealtmen_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.sarmayedargardeshbedaraiealtmen_lb_kind.Location = New System.Drawing.Point(586, 12)
        Me.sarmayedargardeshbedaraiealtmen_lb_kind.Name = "sarmayedargardeshbedaraiealtmen_lb_kind"
        Me.sarmayedargardeshbedaraiealtmen_lb_kind.Size = New System.Drawing.Size(157, 24)
        Me.sarmayedargardeshbedaraiealtmen_lb_kind.Text = "شاخص ورشکستگی آلتمن"
        Me.sarmayedargardeshbedaraiealtmen_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.sarmayedargardeshbedaraiealtmen_lb_explain.Name = "sarmayedargardeshbedaraiealtmen_lb_explain"
        Me.sarmayedargardeshbedaraiealtmen_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.sarmayedargardeshbedaraiealtmen_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Name = "sarmayedargardeshbedaraiealtmen_btn_chart_exp"
        Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Text = "ذخیره نمودار"
        Me.sarmayedargardeshbedaraiealtmen_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sarmayedargardeshbedaraiealtmen_lb_name.Location = New System.Drawing.Point(748, 8)
        Me.sarmayedargardeshbedaraiealtmen_lb_name.Name = "sarmayedargardeshbedaraiealtmen_lb_name"
        Me.sarmayedargardeshbedaraiealtmen_lb_name.Size = New System.Drawing.Size(492, 30)
        Me.sarmayedargardeshbedaraiealtmen_lb_name.Text = "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن)"
        Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Name = "sarmayedargardeshbedaraiealtmen_btn_excel_exp"
        Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Text = "خروجی اکسل"
        Me.sarmayedargardeshbedaraiealtmen_comp.Location = New System.Drawing.Point(985, 98)
        Me.sarmayedargardeshbedaraiealtmen_comp.Name = "sarmayedargardeshbedaraiealtmen_comp"
        Me.sarmayedargardeshbedaraiealtmen_comp.Size = New System.Drawing.Size(250, 24)
        Me.sarmayedargardeshbedaraiealtmen_grid.Location = New System.Drawing.Point(10, 132)
        Me.sarmayedargardeshbedaraiealtmen_grid.MasterTemplate.AllowAddNewRow = False
        Me.sarmayedargardeshbedaraiealtmen_grid.Name = "sarmayedargardeshbedaraiealtmen_grid"
        Me.sarmayedargardeshbedaraiealtmen_grid.ReadOnly = True
        Me.sarmayedargardeshbedaraiealtmen_grid.ShowGroupPanel = False
        Me.sarmayedargardeshbedaraiealtmen_grid.Size = New System.Drawing.Size(1225, 284)
        Me.sarmayedargardeshbedaraiealtmenPrint.Location = New System.Drawing.Point(660, 96)
        Me.sarmayedargardeshbedaraiealtmenPrint.Name = "sarmayedargardeshbedaraiealtmenPrint"
        Me.sarmayedargardeshbedaraiealtmenPrint.Size = New System.Drawing.Size(80, 28)
        Me.sarmayedargardeshbedaraiealtmenPrint.Text = "چاپ"
        '
        'soodeanbashtebedaraiealtmen
        '
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_align)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_lb_formula)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_pie)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_line)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_bar)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_color)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_chart)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_lb_kind)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_lb_explain)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_chart_exp)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_lb_name)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_btn_excel_exp)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_comp)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmen_grid)
        Me.soodeanbashtebedaraiealtmen.Controls.Add(Me.soodeanbashtebedaraiealtmenPrint)
        Me.soodeanbashtebedaraiealtmen.Location = New System.Drawing.Point(5, 34)
        Me.soodeanbashtebedaraiealtmen.Name = "soodeanbashtebedaraiealtmen"
        Me.soodeanbashtebedaraiealtmen.Size = New System.Drawing.Size(1245, 716)
        Me.soodeanbashtebedaraiealtmen.Text = "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن)"
        Me.soodeanbashtebedaraiealtmen_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.soodeanbashtebedaraiealtmen_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.soodeanbashtebedaraiealtmen_btn_align.Name = "soodeanbashtebedaraiealtmen_btn_align"
        Me.soodeanbashtebedaraiealtmen_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.soodeanbashtebedaraiealtmen_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.soodeanbashtebedaraiealtmen_lb_formula.Location = New System.Drawing.Point(517, 12)
        Me.soodeanbashtebedaraiealtmen_lb_formula.Name = "soodeanbashtebedaraiealtmen_lb_formula"
        Me.soodeanbashtebedaraiealtmen_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.soodeanbashtebedaraiealtmen_lb_formula.Text = "نحوه محاسبه"
        Me.soodeanbashtebedaraiealtmen_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.soodeanbashtebedaraiealtmen_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.soodeanbashtebedaraiealtmen_btn_pie.Name = "soodeanbashtebedaraiealtmen_btn_pie"
        Me.soodeanbashtebedaraiealtmen_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.soodeanbashtebedaraiealtmen_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.soodeanbashtebedaraiealtmen_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.soodeanbashtebedaraiealtmen_btn_line.Name = "soodeanbashtebedaraiealtmen_btn_line"
        Me.soodeanbashtebedaraiealtmen_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.soodeanbashtebedaraiealtmen_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.soodeanbashtebedaraiealtmen_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.soodeanbashtebedaraiealtmen_btn_bar.Name = "soodeanbashtebedaraiealtmen_btn_bar"
        Me.soodeanbashtebedaraiealtmen_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.soodeanbashtebedaraiealtmen_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.soodeanbashtebedaraiealtmen_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.soodeanbashtebedaraiealtmen_btn_color.Name = "soodeanbashtebedaraiealtmen_btn_color"
        Me.soodeanbashtebedaraiealtmen_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.soodeanbashtebedaraiealtmen_chart.Location = New System.Drawing.Point(10, 458)
        Me.soodeanbashtebedaraiealtmen_chart.Name = "soodeanbashtebedaraiealtmen_chart"
        Me.soodeanbashtebedaraiealtmen_chart.Size = New System.Drawing.Size(1225, 250)
        Me.soodeanbashtebedaraiealtmen_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.soodeanbashtebedaraiealtmen_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.soodeanbashtebedaraiealtmen_lb_kind.Location = New System.Drawing.Point(622, 12)
        Me.soodeanbashtebedaraiealtmen_lb_kind.Name = "soodeanbashtebedaraiealtmen_lb_kind"
        Me.soodeanbashtebedaraiealtmen_lb_kind.Size = New System.Drawing.Size(157, 24)
        Me.soodeanbashtebedaraiealtmen_lb_kind.Text = "شاخص ورشکستگی آلتمن"
        Me.soodeanbashtebedaraiealtmen_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.soodeanbashtebedaraiealtmen_lb_explain.Name = "soodeanbashtebedaraiealtmen_lb_explain"
        Me.soodeanbashtebedaraiealtmen_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.soodeanbashtebedaraiealtmen_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Name = "soodeanbashtebedaraiealtmen_btn_chart_exp"
        Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Text = "ذخیره نمودار"
        Me.soodeanbashtebedaraiealtmen_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.soodeanbashtebedaraiealtmen_lb_name.Location = New System.Drawing.Point(784, 8)
        Me.soodeanbashtebedaraiealtmen_lb_name.Name = "soodeanbashtebedaraiealtmen_lb_name"
        Me.soodeanbashtebedaraiealtmen_lb_name.Size = New System.Drawing.Size(456, 30)
        Me.soodeanbashtebedaraiealtmen_lb_name.Text = "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن)"
        Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Name = "soodeanbashtebedaraiealtmen_btn_excel_exp"
        Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Text = "خروجی اکسل"
        Me.soodeanbashtebedaraiealtmen_comp.Location = New System.Drawing.Point(985, 98)
        Me.soodeanbashtebedaraiealtmen_comp.Name = "soodeanbashtebedaraiealtmen_comp"
        Me.soodeanbashtebedaraiealtmen_comp.Size = New System.Drawing.Size(250, 24)
        Me.soodeanbashtebedaraiealtmen_grid.Location = New System.Drawing.Point(10, 132)
        Me.soodeanbashtebedaraiealtmen_grid.MasterTemplate.AllowAddNewRow = False
        Me.soodeanbashtebedaraiealtmen_grid.Name = "soodeanbashtebedaraiealtmen_grid"
        Me.soodeanbashtebedaraiealtmen_grid.ReadOnly = True
        Me.soodeanbashtebedaraiealtmen_grid.ShowGroupPanel = False
        Me.soodeanbashtebedaraiealtmen_grid.Size = New System.Drawing.Size(1225, 284)
        Me.soodeanbashtebedaraiealtmenPrint.Location = New System.Drawing.Point(660, 96)
        Me.soodeanbashtebedaraiealtmenPrint.Name = "soodeanbashtebedaraiealtmenPrint"
        Me.soodeanbashtebedaraiealtmenPrint.Size = New System.Drawing.Size(80, 28)
        Me.soodeanbashtebedaraiealtmenPrint.Text = "چاپ"
        '
        'sumaltmen
        '
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_align)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_lb_formula)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_pie)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_line)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_bar)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_color)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_chart)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_lb_kind)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_chart_exp)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_lb_name)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_btn_excel_exp)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_comp)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_grid)
        Me.sumaltmen.Controls.Add(Me.sumaltmen_lb_explain)
        Me.sumaltmen.Controls.Add(Me.sumaltmenPrint)
        Me.sumaltmen.Location = New System.Drawing.Point(5, 34)
        Me.sumaltmen.Name = "sumaltmen"
        Me.sumaltmen.Size = New System.Drawing.Size(1245, 716)
        Me.sumaltmen.Text = "جمع شاخص ورشکستگی آلتمن"
        Me.sumaltmen_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.sumaltmen_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.sumaltmen_btn_align.Name = "sumaltmen_btn_align"
        Me.sumaltmen_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.sumaltmen_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.sumaltmen_lb_formula.Location = New System.Drawing.Point(742, 12)
        Me.sumaltmen_lb_formula.Name = "sumaltmen_lb_formula"
        Me.sumaltmen_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.sumaltmen_lb_formula.Text = "نحوه محاسبه"
        Me.sumaltmen_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.sumaltmen_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.sumaltmen_btn_pie.Name = "sumaltmen_btn_pie"
        Me.sumaltmen_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.sumaltmen_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.sumaltmen_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.sumaltmen_btn_line.Name = "sumaltmen_btn_line"
        Me.sumaltmen_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.sumaltmen_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.sumaltmen_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.sumaltmen_btn_bar.Name = "sumaltmen_btn_bar"
        Me.sumaltmen_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.sumaltmen_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.sumaltmen_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.sumaltmen_btn_color.Name = "sumaltmen_btn_color"
        Me.sumaltmen_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.sumaltmen_chart.Location = New System.Drawing.Point(10, 458)
        Me.sumaltmen_chart.Name = "sumaltmen_chart"
        Me.sumaltmen_chart.Size = New System.Drawing.Size(1225, 250)
        Me.sumaltmen_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.sumaltmen_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.sumaltmen_lb_kind.Location = New System.Drawing.Point(847, 12)
        Me.sumaltmen_lb_kind.Name = "sumaltmen_lb_kind"
        Me.sumaltmen_lb_kind.Size = New System.Drawing.Size(157, 24)
        Me.sumaltmen_lb_kind.Text = "شاخص ورشکستگی آلتمن"
        Me.sumaltmen_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.sumaltmen_btn_chart_exp.Name = "sumaltmen_btn_chart_exp"
        Me.sumaltmen_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.sumaltmen_btn_chart_exp.Text = "ذخیره نمودار"
        Me.sumaltmen_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sumaltmen_lb_name.Location = New System.Drawing.Point(1009, 8)
        Me.sumaltmen_lb_name.Name = "sumaltmen_lb_name"
        Me.sumaltmen_lb_name.Size = New System.Drawing.Size(231, 30)
        Me.sumaltmen_lb_name.Text = "جمع شاخص ورشکستگی آلتمن"
        Me.sumaltmen_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.sumaltmen_btn_excel_exp.Name = "sumaltmen_btn_excel_exp"
        Me.sumaltmen_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.sumaltmen_btn_excel_exp.Text = "خروجی اکسل"
        Me.sumaltmen_comp.Location = New System.Drawing.Point(985, 98)
        Me.sumaltmen_comp.Name = "sumaltmen_comp"
        Me.sumaltmen_comp.Size = New System.Drawing.Size(250, 24)
        Me.sumaltmen_grid.Location = New System.Drawing.Point(10, 132)
        Me.sumaltmen_grid.MasterTemplate.AllowAddNewRow = False
        Me.sumaltmen_grid.Name = "sumaltmen_grid"
        Me.sumaltmen_grid.ReadOnly = True
        Me.sumaltmen_grid.ShowGroupPanel = False
        Me.sumaltmen_grid.Size = New System.Drawing.Size(1225, 284)
        Me.sumaltmen_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.sumaltmen_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.sumaltmen_lb_explain.Multiline = True
        Me.sumaltmen_lb_explain.Name = "sumaltmen_lb_explain"
        Me.sumaltmen_lb_explain.ReadOnly = True
        Me.sumaltmen_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.sumaltmen_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.sumaltmenPrint.Location = New System.Drawing.Point(660, 96)
        Me.sumaltmenPrint.Name = "sumaltmenPrint"
        Me.sumaltmenPrint.Size = New System.Drawing.Size(80, 28)
        Me.sumaltmenPrint.Text = "چاپ"
        '
        'gheymattamamshodebeforosh
        '
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_align)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_lb_formula)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_pie)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_line)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_bar)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_color)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_chart)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_lb_kind)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_lb_explain)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_chart_exp)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_lb_name)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_btn_excel_exp)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_comp)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforosh_grid)
        Me.gheymattamamshodebeforosh.Controls.Add(Me.gheymattamamshodebeforoshPrint)
        Me.gheymattamamshodebeforosh.Location = New System.Drawing.Point(5, 34)
        Me.gheymattamamshodebeforosh.Name = "gheymattamamshodebeforosh"
        Me.gheymattamamshodebeforosh.Size = New System.Drawing.Size(1245, 716)
        Me.gheymattamamshodebeforosh.Text = "قیمت تمام شده به فروش"
        Me.gheymattamamshodebeforosh_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.gheymattamamshodebeforosh_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.gheymattamamshodebeforosh_btn_align.Name = "gheymattamamshodebeforosh_btn_align"
        Me.gheymattamamshodebeforosh_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.gheymattamamshodebeforosh_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.gheymattamamshodebeforosh_lb_formula.Location = New System.Drawing.Point(788, 12)
        Me.gheymattamamshodebeforosh_lb_formula.Name = "gheymattamamshodebeforosh_lb_formula"
        Me.gheymattamamshodebeforosh_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.gheymattamamshodebeforosh_lb_formula.Text = "نحوه محاسبه"
        Me.gheymattamamshodebeforosh_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.gheymattamamshodebeforosh_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.gheymattamamshodebeforosh_btn_pie.Name = "gheymattamamshodebeforosh_btn_pie"
        Me.gheymattamamshodebeforosh_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.gheymattamamshodebeforosh_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.gheymattamamshodebeforosh_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.gheymattamamshodebeforosh_btn_line.Name = "gheymattamamshodebeforosh_btn_line"
        Me.gheymattamamshodebeforosh_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.gheymattamamshodebeforosh_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.gheymattamamshodebeforosh_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.gheymattamamshodebeforosh_btn_bar.Name = "gheymattamamshodebeforosh_btn_bar"
        Me.gheymattamamshodebeforosh_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.gheymattamamshodebeforosh_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.gheymattamamshodebeforosh_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.gheymattamamshodebeforosh_btn_color.Name = "gheymattamamshodebeforosh_btn_color"
        Me.gheymattamamshodebeforosh_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.gheymattamamshodebeforosh_chart.Location = New System.Drawing.Point(10, 458)
        Me.gheymattamamshodebeforosh_chart.Name = "gheymattamamshodebeforosh_chart"
        Me.gheymattamamshodebeforosh_chart.Size = New System.Drawing.Size(1225, 250)
        Me.gheymattamamshodebeforosh_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.gheymattamamshodebeforosh_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.gheymattamamshodebeforosh_lb_kind.Location = New System.Drawing.Point(893, 12)
        Me.gheymattamamshodebeforosh_lb_kind.Name = "gheymattamamshodebeforosh_lb_kind"
        Me.gheymattamamshodebeforosh_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.gheymattamamshodebeforosh_lb_kind.Text = "نسبت های متفرقه"
        Me.gheymattamamshodebeforosh_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.gheymattamamshodebeforosh_lb_explain.Name = "gheymattamamshodebeforosh_lb_explain"
        Me.gheymattamamshodebeforosh_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.gheymattamamshodebeforosh_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.gheymattamamshodebeforosh_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.gheymattamamshodebeforosh_btn_chart_exp.Name = "gheymattamamshodebeforosh_btn_chart_exp"
        Me.gheymattamamshodebeforosh_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.gheymattamamshodebeforosh_btn_chart_exp.Text = "ذخیره نمودار"
        Me.gheymattamamshodebeforosh_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.gheymattamamshodebeforosh_lb_name.Location = New System.Drawing.Point(1027, 8)
        Me.gheymattamamshodebeforosh_lb_name.Name = "gheymattamamshodebeforosh_lb_name"
        Me.gheymattamamshodebeforosh_lb_name.Size = New System.Drawing.Size(213, 30)
        Me.gheymattamamshodebeforosh_lb_name.Text = "قیمت تمام شده به فروش"
        Me.gheymattamamshodebeforosh_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.gheymattamamshodebeforosh_btn_excel_exp.Name = "gheymattamamshodebeforosh_btn_excel_exp"
        Me.gheymattamamshodebeforosh_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.gheymattamamshodebeforosh_btn_excel_exp.Text = "خروجی اکسل"
        Me.gheymattamamshodebeforosh_comp.Location = New System.Drawing.Point(985, 98)
        Me.gheymattamamshodebeforosh_comp.Name = "gheymattamamshodebeforosh_comp"
        Me.gheymattamamshodebeforosh_comp.Size = New System.Drawing.Size(250, 24)
        Me.gheymattamamshodebeforosh_grid.Location = New System.Drawing.Point(10, 132)
        Me.gheymattamamshodebeforosh_grid.MasterTemplate.AllowAddNewRow = False
        Me.gheymattamamshodebeforosh_grid.Name = "gheymattamamshodebeforosh_grid"
        Me.gheymattamamshodebeforosh_grid.ReadOnly = True
        Me.gheymattamamshodebeforosh_grid.ShowGroupPanel = False
        Me.gheymattamamshodebeforosh_grid.Size = New System.Drawing.Size(1225, 284)
        Me.gheymattamamshodebeforoshPrint.Location = New System.Drawing.Point(660, 96)
        Me.gheymattamamshodebeforoshPrint.Name = "gheymattamamshodebeforoshPrint"
        Me.gheymattamamshodebeforoshPrint.Size = New System.Drawing.Size(80, 28)
        Me.gheymattamamshodebeforoshPrint.Text = "چاپ"
        '
        'sarmayedargardeshmo
        '
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_align)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_lb_formula)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_pie)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_line)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_bar)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_color)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_chart)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_lb_kind)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_lb_explain)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_chart_exp)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_lb_name)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_btn_excel_exp)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_comp)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmo_grid)
        Me.sarmayedargardeshmo.Controls.Add(Me.sarmayedargardeshmoPrint)
        Me.sarmayedargardeshmo.Location = New System.Drawing.Point(5, 34)
        Me.sarmayedargardeshmo.Name = "sarmayedargardeshmo"
        Me.sarmayedargardeshmo.Size = New System.Drawing.Size(1245, 716)
        Me.sarmayedargardeshmo.Text = "سرمایه در گردش نسبت های متفرقه"
        Me.sarmayedargardeshmo_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.sarmayedargardeshmo_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.sarmayedargardeshmo_btn_align.Name = "sarmayedargardeshmo_btn_align"
        Me.sarmayedargardeshmo_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshmo_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.sarmayedargardeshmo_lb_formula.Location = New System.Drawing.Point(707, 12)
        Me.sarmayedargardeshmo_lb_formula.Name = "sarmayedargardeshmo_lb_formula"
        Me.sarmayedargardeshmo_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.sarmayedargardeshmo_lb_formula.Text = "نحوه محاسبه"
        Me.sarmayedargardeshmo_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.sarmayedargardeshmo_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.sarmayedargardeshmo_btn_pie.Name = "sarmayedargardeshmo_btn_pie"
        Me.sarmayedargardeshmo_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshmo_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.sarmayedargardeshmo_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.sarmayedargardeshmo_btn_line.Name = "sarmayedargardeshmo_btn_line"
        Me.sarmayedargardeshmo_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshmo_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.sarmayedargardeshmo_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.sarmayedargardeshmo_btn_bar.Name = "sarmayedargardeshmo_btn_bar"
        Me.sarmayedargardeshmo_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshmo_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.sarmayedargardeshmo_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.sarmayedargardeshmo_btn_color.Name = "sarmayedargardeshmo_btn_color"
        Me.sarmayedargardeshmo_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.sarmayedargardeshmo_chart.Location = New System.Drawing.Point(10, 458)
        Me.sarmayedargardeshmo_chart.Name = "sarmayedargardeshmo_chart"
        Me.sarmayedargardeshmo_chart.Size = New System.Drawing.Size(1225, 250)
        Me.sarmayedargardeshmo_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.sarmayedargardeshmo_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.sarmayedargardeshmo_lb_kind.Location = New System.Drawing.Point(812, 12)
        Me.sarmayedargardeshmo_lb_kind.Name = "sarmayedargardeshmo_lb_kind"
        Me.sarmayedargardeshmo_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.sarmayedargardeshmo_lb_kind.Text = "نسبت های متفرقه"
        Me.sarmayedargardeshmo_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.sarmayedargardeshmo_lb_explain.Name = "sarmayedargardeshmo_lb_explain"
        Me.sarmayedargardeshmo_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.sarmayedargardeshmo_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.sarmayedargardeshmo_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.sarmayedargardeshmo_btn_chart_exp.Name = "sarmayedargardeshmo_btn_chart_exp"
        Me.sarmayedargardeshmo_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.sarmayedargardeshmo_btn_chart_exp.Text = "ذخیره نمودار"
        Me.sarmayedargardeshmo_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.sarmayedargardeshmo_lb_name.Location = New System.Drawing.Point(946, 8)
        Me.sarmayedargardeshmo_lb_name.Name = "sarmayedargardeshmo_lb_name"
        Me.sarmayedargardeshmo_lb_name.Size = New System.Drawing.Size(294, 30)
        Me.sarmayedargardeshmo_lb_name.Text = "سرمایه در گردش نسبت های متفرقه"
        Me.sarmayedargardeshmo_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.sarmayedargardeshmo_btn_excel_exp.Name = "sarmayedargardeshmo_btn_excel_exp"
        Me.sarmayedargardeshmo_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.sarmayedargardeshmo_btn_excel_exp.Text = "خروجی اکسل"
        Me.sarmayedargardeshmo_comp.Location = New System.Drawing.Point(985, 98)
        Me.sarmayedargardeshmo_comp.Name = "sarmayedargardeshmo_comp"
        Me.sarmayedargardeshmo_comp.Size = New System.Drawing.Size(250, 24)
        Me.sarmayedargardeshmo_grid.Location = New System.Drawing.Point(10, 132)
        Me.sarmayedargardeshmo_grid.MasterTemplate.AllowAddNewRow = False
        Me.sarmayedargardeshmo_grid.Name = "sarmayedargardeshmo_grid"
        Me.sarmayedargardeshmo_grid.ReadOnly = True
        Me.sarmayedargardeshmo_grid.ShowGroupPanel = False
        Me.sarmayedargardeshmo_grid.Size = New System.Drawing.Size(1225, 284)
        Me.sarmayedargardeshmoPrint.Location = New System.Drawing.Point(660, 96)
        Me.sarmayedargardeshmoPrint.Name = "sarmayedargardeshmoPrint"
        Me.sarmayedargardeshmoPrint.Size = New System.Drawing.Size(80, 28)
        Me.sarmayedargardeshmoPrint.Text = "چاپ"
        '
        'bazdehsarmayegozarimo
        '
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_align)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_lb_formula)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_pie)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_line)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_bar)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_color)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_chart)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_lb_kind)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_chart_exp)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_lb_name)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_btn_excel_exp)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_comp)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_grid)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimo_lb_explain)
        Me.bazdehsarmayegozarimo.Controls.Add(Me.bazdehsarmayegozarimoPrint)
        Me.bazdehsarmayegozarimo.Location = New System.Drawing.Point(5, 34)
        Me.bazdehsarmayegozarimo.Name = "bazdehsarmayegozarimo"
        Me.bazdehsarmayegozarimo.Size = New System.Drawing.Size(1245, 716)
        Me.bazdehsarmayegozarimo.Text = "بازده سرمایه گذاری نسبت های متفرقه"
        Me.bazdehsarmayegozarimo_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.bazdehsarmayegozarimo_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.bazdehsarmayegozarimo_btn_align.Name = "bazdehsarmayegozarimo_btn_align"
        Me.bazdehsarmayegozarimo_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozarimo_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.bazdehsarmayegozarimo_lb_formula.Location = New System.Drawing.Point(671, 12)
        Me.bazdehsarmayegozarimo_lb_formula.Name = "bazdehsarmayegozarimo_lb_formula"
        Me.bazdehsarmayegozarimo_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.bazdehsarmayegozarimo_lb_formula.Text = "نحوه محاسبه"
        Me.bazdehsarmayegozarimo_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.bazdehsarmayegozarimo_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.bazdehsarmayegozarimo_btn_pie.Name = "bazdehsarmayegozarimo_btn_pie"
        Me.bazdehsarmayegozarimo_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozarimo_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.bazdehsarmayegozarimo_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.bazdehsarmayegozarimo_btn_line.Name = "bazdehsarmayegozarimo_btn_line"
        Me.bazdehsarmayegozarimo_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozarimo_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.bazdehsarmayegozarimo_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.bazdehsarmayegozarimo_btn_bar.Name = "bazdehsarmayegozarimo_btn_bar"
        Me.bazdehsarmayegozarimo_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozarimo_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.bazdehsarmayegozarimo_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.bazdehsarmayegozarimo_btn_color.Name = "bazdehsarmayegozarimo_btn_color"
        Me.bazdehsarmayegozarimo_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.bazdehsarmayegozarimo_chart.Location = New System.Drawing.Point(10, 458)
        Me.bazdehsarmayegozarimo_chart.Name = "bazdehsarmayegozarimo_chart"
        Me.bazdehsarmayegozarimo_chart.Size = New System.Drawing.Size(1225, 250)
        Me.bazdehsarmayegozarimo_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.bazdehsarmayegozarimo_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.bazdehsarmayegozarimo_lb_kind.Location = New System.Drawing.Point(776, 12)
        Me.bazdehsarmayegozarimo_lb_kind.Name = "bazdehsarmayegozarimo_lb_kind"
        Me.bazdehsarmayegozarimo_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.bazdehsarmayegozarimo_lb_kind.Text = "نسبت های متفرقه"
        Me.bazdehsarmayegozarimo_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.bazdehsarmayegozarimo_btn_chart_exp.Name = "bazdehsarmayegozarimo_btn_chart_exp"
        Me.bazdehsarmayegozarimo_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayegozarimo_btn_chart_exp.Text = "ذخیره نمودار"
        Me.bazdehsarmayegozarimo_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.bazdehsarmayegozarimo_lb_name.Location = New System.Drawing.Point(910, 8)
        Me.bazdehsarmayegozarimo_lb_name.Name = "bazdehsarmayegozarimo_lb_name"
        Me.bazdehsarmayegozarimo_lb_name.Size = New System.Drawing.Size(330, 30)
        Me.bazdehsarmayegozarimo_lb_name.Text = "بازده سرمایه گذاری نسبت های متفرقه"
        Me.bazdehsarmayegozarimo_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.bazdehsarmayegozarimo_btn_excel_exp.Name = "bazdehsarmayegozarimo_btn_excel_exp"
        Me.bazdehsarmayegozarimo_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.bazdehsarmayegozarimo_btn_excel_exp.Text = "خروجی اکسل"
        Me.bazdehsarmayegozarimo_comp.Location = New System.Drawing.Point(985, 98)
        Me.bazdehsarmayegozarimo_comp.Name = "bazdehsarmayegozarimo_comp"
        Me.bazdehsarmayegozarimo_comp.Size = New System.Drawing.Size(250, 24)
        Me.bazdehsarmayegozarimo_grid.Location = New System.Drawing.Point(10, 132)
        Me.bazdehsarmayegozarimo_grid.MasterTemplate.AllowAddNewRow = False
        Me.bazdehsarmayegozarimo_grid.Name = "bazdehsarmayegozarimo_grid"
        Me.bazdehsarmayegozarimo_grid.ReadOnly = True
        Me.bazdehsarmayegozarimo_grid.ShowGroupPanel = False
        Me.bazdehsarmayegozarimo_grid.Size = New System.Drawing.Size(1225, 284)
        Me.bazdehsarmayegozarimo_lb_explain.BackColor = System.Drawing.SystemColors.Window
        Me.bazdehsarmayegozarimo_lb_explain.Location = New System.Drawing.Point(10, 44)
        Me.bazdehsarmayegozarimo_lb_explain.Multiline = True
        Me.bazdehsarmayegozarimo_lb_explain.Name = "bazdehsarmayegozarimo_lb_explain"
        Me.bazdehsarmayegozarimo_lb_explain.ReadOnly = True
        Me.bazdehsarmayegozarimo_lb_explain.Size = New System.Drawing.Size(1225, 44)
        Me.bazdehsarmayegozarimo_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.bazdehsarmayegozarimoPrint.Location = New System.Drawing.Point(660, 96)
        Me.bazdehsarmayegozarimoPrint.Name = "bazdehsarmayegozarimoPrint"
        Me.bazdehsarmayegozarimoPrint.Size = New System.Drawing.Size(80, 28)
        Me.bazdehsarmayegozarimoPrint.Text = "چاپ"
        '
        'dafaatvarizbestankaran
        '
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_align)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_lb_formula)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_pie)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_line)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_bar)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_color)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_chart)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_lb_kind)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_lb_explain)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_chart_exp)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_lb_name)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_btn_excel_exp)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_comp)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaran_grid)
        Me.dafaatvarizbestankaran.Controls.Add(Me.dafaatvarizbestankaranPrint)
        Me.dafaatvarizbestankaran.Location = New System.Drawing.Point(5, 34)
        Me.dafaatvarizbestankaran.Name = "dafaatvarizbestankaran"
        Me.dafaatvarizbestankaran.Size = New System.Drawing.Size(1245, 716)
        Me.dafaatvarizbestankaran.Text = "دفعات واریز بستانکاران"
        Me.dafaatvarizbestankaran_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.dafaatvarizbestankaran_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.dafaatvarizbestankaran_btn_align.Name = "dafaatvarizbestankaran_btn_align"
        Me.dafaatvarizbestankaran_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.dafaatvarizbestankaran_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.dafaatvarizbestankaran_lb_formula.Location = New System.Drawing.Point(779, 12)
        Me.dafaatvarizbestankaran_lb_formula.Name = "dafaatvarizbestankaran_lb_formula"
        Me.dafaatvarizbestankaran_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.dafaatvarizbestankaran_lb_formula.Text = "نحوه محاسبه"
        Me.dafaatvarizbestankaran_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.dafaatvarizbestankaran_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.dafaatvarizbestankaran_btn_pie.Name = "dafaatvarizbestankaran_btn_pie"
        Me.dafaatvarizbestankaran_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.dafaatvarizbestankaran_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.dafaatvarizbestankaran_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.dafaatvarizbestankaran_btn_line.Name = "dafaatvarizbestankaran_btn_line"
        Me.dafaatvarizbestankaran_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.dafaatvarizbestankaran_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.dafaatvarizbestankaran_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.dafaatvarizbestankaran_btn_bar.Name = "dafaatvarizbestankaran_btn_bar"
        Me.dafaatvarizbestankaran_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.dafaatvarizbestankaran_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.dafaatvarizbestankaran_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.dafaatvarizbestankaran_btn_color.Name = "dafaatvarizbestankaran_btn_color"
        Me.dafaatvarizbestankaran_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.dafaatvarizbestankaran_chart.Location = New System.Drawing.Point(10, 458)
        Me.dafaatvarizbestankaran_chart.Name = "dafaatvarizbestankaran_chart"
        Me.dafaatvarizbestankaran_chart.Size = New System.Drawing.Size(1225, 250)
        Me.dafaatvarizbestankaran_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.dafaatvarizbestankaran_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.dafaatvarizbestankaran_lb_kind.Location = New System.Drawing.Point(884, 12)
        Me.dafaatvarizbestankaran_lb_kind.Name = "dafaatvarizbestankaran_lb_kind"
        Me.dafaatvarizbestankaran_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.dafaatvarizbestankaran_lb_kind.Text = "نسبت های متفرقه"
        Me.dafaatvarizbestankaran_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.dafaatvarizbestankaran_lb_explain.Name = "dafaatvarizbestankaran_lb_explain"
        Me.dafaatvarizbestankaran_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.dafaatvarizbestankaran_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.dafaatvarizbestankaran_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.dafaatvarizbestankaran_btn_chart_exp.Name = "dafaatvarizbestankaran_btn_chart_exp"
        Me.dafaatvarizbestankaran_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.dafaatvarizbestankaran_btn_chart_exp.Text = "ذخیره نمودار"
        Me.dafaatvarizbestankaran_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dafaatvarizbestankaran_lb_name.Location = New System.Drawing.Point(1018, 8)
        Me.dafaatvarizbestankaran_lb_name.Name = "dafaatvarizbestankaran_lb_name"
        Me.dafaatvarizbestankaran_lb_name.Size = New System.Drawing.Size(222, 30)
        Me.dafaatvarizbestankaran_lb_name.Text = "دفعات واریز بستانکاران"
        Me.dafaatvarizbestankaran_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.dafaatvarizbestankaran_btn_excel_exp.Name = "dafaatvarizbestankaran_btn_excel_exp"
        Me.dafaatvarizbestankaran_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.dafaatvarizbestankaran_btn_excel_exp.Text = "خروجی اکسل"
        Me.dafaatvarizbestankaran_comp.Location = New System.Drawing.Point(985, 98)
        Me.dafaatvarizbestankaran_comp.Name = "dafaatvarizbestankaran_comp"
        Me.dafaatvarizbestankaran_comp.Size = New System.Drawing.Size(250, 24)
        Me.dafaatvarizbestankaran_grid.Location = New System.Drawing.Point(10, 132)
        Me.dafaatvarizbestankaran_grid.MasterTemplate.AllowAddNewRow = False
        Me.dafaatvarizbestankaran_grid.Name = "dafaatvarizbestankaran_grid"
        Me.dafaatvarizbestankaran_grid.ReadOnly = True
        Me.dafaatvarizbestankaran_grid.ShowGroupPanel = False
        Me.dafaatvarizbestankaran_grid.Size = New System.Drawing.Size(1225, 284)
        Me.dafaatvarizbestankaranPrint.Location = New System.Drawing.Point(660, 96)
        Me.dafaatvarizbestankaranPrint.Name = "dafaatvarizbestankaranPrint"
        Me.dafaatvarizbestankaranPrint.Size = New System.Drawing.Size(80, 28)
        Me.dafaatvarizbestankaranPrint.Text = "چاپ"
        '
        'motevasethesabbestankaran
        '
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_align)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_lb_formula)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_pie)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_line)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_bar)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_color)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_chart)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_lb_kind)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_lb_explain)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_chart_exp)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_lb_name)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_btn_excel_exp)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_comp)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaran_grid)
        Me.motevasethesabbestankaran.Controls.Add(Me.motevasethesabbestankaranPrint)
        Me.motevasethesabbestankaran.Location = New System.Drawing.Point(5, 34)
        Me.motevasethesabbestankaran.Name = "motevasethesabbestankaran"
        Me.motevasethesabbestankaran.Size = New System.Drawing.Size(1245, 716)
        Me.motevasethesabbestankaran.Text = "متوسط حساب بستانکاران"
        Me.motevasethesabbestankaran_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.motevasethesabbestankaran_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.motevasethesabbestankaran_btn_align.Name = "motevasethesabbestankaran_btn_align"
        Me.motevasethesabbestankaran_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.motevasethesabbestankaran_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.motevasethesabbestankaran_lb_formula.Location = New System.Drawing.Point(788, 12)
        Me.motevasethesabbestankaran_lb_formula.Name = "motevasethesabbestankaran_lb_formula"
        Me.motevasethesabbestankaran_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.motevasethesabbestankaran_lb_formula.Text = "نحوه محاسبه"
        Me.motevasethesabbestankaran_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.motevasethesabbestankaran_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.motevasethesabbestankaran_btn_pie.Name = "motevasethesabbestankaran_btn_pie"
        Me.motevasethesabbestankaran_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.motevasethesabbestankaran_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.motevasethesabbestankaran_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.motevasethesabbestankaran_btn_line.Name = "motevasethesabbestankaran_btn_line"
        Me.motevasethesabbestankaran_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.motevasethesabbestankaran_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.motevasethesabbestankaran_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.motevasethesabbestankaran_btn_bar.Name = "motevasethesabbestankaran_btn_bar"
        Me.motevasethesabbestankaran_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.motevasethesabbestankaran_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.motevasethesabbestankaran_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.motevasethesabbestankaran_btn_color.Name = "motevasethesabbestankaran_btn_color"
        Me.motevasethesabbestankaran_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.motevasethesabbestankaran_chart.Location = New System.Drawing.Point(10, 458)
        Me.motevasethesabbestankaran_chart.Name = "motevasethesabbestankaran_chart"
        Me.motevasethesabbestankaran_chart.Size = New System.Drawing.Size(1225, 250)
        Me.motevasethesabbestankaran_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.motevasethesabbestankaran_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.motevasethesabbestankaran_lb_kind.Location = New System.Drawing.Point(893, 12)
        Me.motevasethesabbestankaran_lb_kind.Name = "motevasethesabbestankaran_lb_kind"
        Me.motevasethesabbestankaran_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.motevasethesabbestankaran_lb_kind.Text = "نسبت های متفرقه"
        Me.motevasethesabbestankaran_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.motevasethesabbestankaran_lb_explain.Name = "motevasethesabbestankaran_lb_explain"
        Me.motevasethesabbestankaran_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.motevasethesabbestankaran_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.motevasethesabbestankaran_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.motevasethesabbestankaran_btn_chart_exp.Name = "motevasethesabbestankaran_btn_chart_exp"
        Me.motevasethesabbestankaran_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.motevasethesabbestankaran_btn_chart_exp.Text = "ذخیره نمودار"
        Me.motevasethesabbestankaran_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.motevasethesabbestankaran_lb_name.Location = New System.Drawing.Point(1027, 8)
        Me.motevasethesabbestankaran_lb_name.Name = "motevasethesabbestankaran_lb_name"
        Me.motevasethesabbestankaran_lb_name.Size = New System.Drawing.Size(213, 30)
        Me.motevasethesabbestankaran_lb_name.Text = "متوسط حساب بستانکاران"
        Me.motevasethesabbestankaran_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.motevasethesabbestankaran_btn_excel_exp.Name = "motevasethesabbestankaran_btn_excel_exp"
        Me.motevasethesabbestankaran_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.motevasethesabbestankaran_btn_excel_exp.Text = "خروجی اکسل"
        Me.motevasethesabbestankaran_comp.Location = New System.Drawing.Point(985, 98)
        Me.motevasethesabbestankaran_comp.Name = "motevasethesabbestankaran_comp"
        Me.motevasethesabbestankaran_comp.Size = New System.Drawing.Size(250, 24)
        Me.motevasethesabbestankaran_grid.Location = New System.Drawing.Point(10, 132)
        Me.motevasethesabbestankaran_grid.MasterTemplate.AllowAddNewRow = False
        Me.motevasethesabbestankaran_grid.Name = "motevasethesabbestankaran_grid"
        Me.motevasethesabbestankaran_grid.ReadOnly = True
        Me.motevasethesabbestankaran_grid.ShowGroupPanel = False
        Me.motevasethesabbestankaran_grid.Size = New System.Drawing.Size(1225, 284)
        Me.motevasethesabbestankaranPrint.Location = New System.Drawing.Point(660, 96)
        Me.motevasethesabbestankaranPrint.Name = "motevasethesabbestankaranPrint"
        Me.motevasethesabbestankaranPrint.Size = New System.Drawing.Size(80, 28)
        Me.motevasethesabbestankaranPrint.Text = "چاپ"
        '
        'dovrevarizbestankaranmo
        '
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_align)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_lb_formula)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_pie)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_line)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_bar)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_color)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_chart)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_lb_kind)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_lb_explain)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_chart_exp)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_lb_name)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_btn_excel_exp)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_comp)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmo_grid)
        Me.dovrevarizbestankaranmo.Controls.Add(Me.dovrevarizbestankaranmoPrint)
        Me.dovrevarizbestankaranmo.Location = New System.Drawing.Point(5, 34)
        Me.dovrevarizbestankaranmo.Name = "dovrevarizbestankaranmo"
        Me.dovrevarizbestankaranmo.Size = New System.Drawing.Size(1245, 716)
        Me.dovrevarizbestankaranmo.Text = "دوره واریز بستانکاران نسبت های متفرقه"
        Me.dovrevarizbestankaranmo_btn_align.BackColor = System.Drawing.Color.SlateGray
        Me.dovrevarizbestankaranmo_btn_align.Location = New System.Drawing.Point(1063, 426)
        Me.dovrevarizbestankaranmo_btn_align.Name = "dovrevarizbestankaranmo_btn_align"
        Me.dovrevarizbestankaranmo_btn_align.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaranmo_lb_formula.ForeColor = System.Drawing.Color.RoyalBlue
        Me.dovrevarizbestankaranmo_lb_formula.Location = New System.Drawing.Point(644, 12)
        Me.dovrevarizbestankaranmo_lb_formula.Name = "dovrevarizbestankaranmo_lb_formula"
        Me.dovrevarizbestankaranmo_lb_formula.Size = New System.Drawing.Size(100, 24)
        Me.dovrevarizbestankaranmo_lb_formula.Text = "نحوه محاسبه"
        Me.dovrevarizbestankaranmo_btn_pie.BackColor = System.Drawing.Color.Goldenrod
        Me.dovrevarizbestankaranmo_btn_pie.Location = New System.Drawing.Point(1096, 426)
        Me.dovrevarizbestankaranmo_btn_pie.Name = "dovrevarizbestankaranmo_btn_pie"
        Me.dovrevarizbestankaranmo_btn_pie.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaranmo_btn_line.BackColor = System.Drawing.Color.SeaGreen
        Me.dovrevarizbestankaranmo_btn_line.Location = New System.Drawing.Point(1129, 426)
        Me.dovrevarizbestankaranmo_btn_line.Name = "dovrevarizbestankaranmo_btn_line"
        Me.dovrevarizbestankaranmo_btn_line.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaranmo_btn_bar.BackColor = System.Drawing.Color.SteelBlue
        Me.dovrevarizbestankaranmo_btn_bar.Location = New System.Drawing.Point(1162, 426)
        Me.dovrevarizbestankaranmo_btn_bar.Name = "dovrevarizbestankaranmo_btn_bar"
        Me.dovrevarizbestankaranmo_btn_bar.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaranmo_btn_color.BackColor = System.Drawing.Color.Orchid
        Me.dovrevarizbestankaranmo_btn_color.Location = New System.Drawing.Point(1195, 426)
        Me.dovrevarizbestankaranmo_btn_color.Name = "dovrevarizbestankaranmo_btn_color"
        Me.dovrevarizbestankaranmo_btn_color.Size = New System.Drawing.Size(28, 28)
        Me.dovrevarizbestankaranmo_chart.Location = New System.Drawing.Point(10, 458)
        Me.dovrevarizbestankaranmo_chart.Name = "dovrevarizbestankaranmo_chart"
        Me.dovrevarizbestankaranmo_chart.Size = New System.Drawing.Size(1225, 250)
        Me.dovrevarizbestankaranmo_chart.Series.AddRange(New Telerik.Charting.ChartSeries() {New Telerik.Charting.ChartSeries()})
        Me.dovrevarizbestankaranmo_lb_kind.ForeColor = System.Drawing.Color.DimGray
        Me.dovrevarizbestankaranmo_lb_kind.Location = New System.Drawing.Point(749, 12)
        Me.dovrevarizbestankaranmo_lb_kind.Name = "dovrevarizbestankaranmo_lb_kind"
        Me.dovrevarizbestankaranmo_lb_kind.Size = New System.Drawing.Size(129, 24)
        Me.dovrevarizbestankaranmo_lb_kind.Text = "نسبت های متفرقه"
        Me.dovrevarizbestankaranmo_lb_explain.Location = New System.Drawing.Point(135, 48)
        Me.dovrevarizbestankaranmo_lb_explain.Name = "dovrevarizbestankaranmo_lb_explain"
        Me.dovrevarizbestankaranmo_lb_explain.Size = New System.Drawing.Size(1100, 24)
        Me.dovrevarizbestankaranmo_lb_explain.Text = "جدول و نمودار زیر مقدار این نسبت را برای شرکت انتخاب شده نشان می دهند. دوره ها در صفحه «نسبت های مالی» با کلیک روی سال ها انتخاب می شوند."
        Me.dovrevarizbestankaranmo_btn_chart_exp.Location = New System.Drawing.Point(755, 96)
        Me.dovrevarizbestankaranmo_btn_chart_exp.Name = "dovrevarizbestankaranmo_btn_chart_exp"
        Me.dovrevarizbestankaranmo_btn_chart_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevarizbestankaranmo_btn_chart_exp.Text = "ذخیره نمودار"
        Me.dovrevarizbestankaranmo_lb_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dovrevarizbestankaranmo_lb_name.Location = New System.Drawing.Point(883, 8)
        Me.dovrevarizbestankaranmo_lb_name.Name = "dovrevarizbestankaranmo_lb_name"
        Me.dovrevarizbestankaranmo_lb_name.Size = New System.Drawing.Size(357, 30)
        Me.dovrevarizbestankaranmo_lb_name.Text = "دوره واریز بستانکاران نسبت های متفرقه"
        Me.dovrevarizbestankaranmo_btn_excel_exp.Location = New System.Drawing.Point(870, 96)
        Me.dovrevarizbestankaranmo_btn_excel_exp.Name = "dovrevarizbestankaranmo_btn_excel_exp"
        Me.dovrevarizbestankaranmo_btn_excel_exp.Size = New System.Drawing.Size(110, 28)
        Me.dovrevarizbestankaranmo_btn_excel_exp.Text = "خروجی اکسل"
        Me.dovrevarizbestankaranmo_comp.Location = New System.Drawing.Point(985, 98)
        Me.dovrevarizbestankaranmo_comp.Name = "dovrevarizbestankaranmo_comp"
        Me.dovrevarizbestankaranmo_comp.Size = New System.Drawing.Size(250, 24)
        Me.dovrevarizbestankaranmo_grid.Location = New System.Drawing.Point(10, 132)
        Me.dovrevarizbestankaranmo_grid.MasterTemplate.AllowAddNewRow = False
        Me.dovrevarizbestankaranmo_grid.Name = "dovrevarizbestankaranmo_grid"
        Me.dovrevarizbestankaranmo_grid.ReadOnly = True
        Me.dovrevarizbestankaranmo_grid.ShowGroupPanel = False
        Me.dovrevarizbestankaranmo_grid.Size = New System.Drawing.Size(1225, 284)
        Me.dovrevarizbestankaranmoPrint.Location = New System.Drawing.Point(660, 96)
        Me.dovrevarizbestankaranmoPrint.Name = "dovrevarizbestankaranmoPrint"
        Me.dovrevarizbestankaranmoPrint.Size = New System.Drawing.Size(80, 28)
        Me.dovrevarizbestankaranmoPrint.Text = "چاپ"
        Me.export_progress.Location = New System.Drawing.Point(20, 722)
        Me.export_progress.Name = "export_progress"
        Me.export_progress.Size = New System.Drawing.Size(400, 26)
        Me.export_progress.Visible = False
        Me.pagesmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.pagesmenu.Name = "pagesmenu"
        Me.pagesmenu.Size = New System.Drawing.Size(181, 26)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        Me.ToolTabStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolTabStrip4.Name = "ToolTabStrip4"
        Me.ToolTabStrip4.Size = New System.Drawing.Size(200, 200)
        '
        'Dashboard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1270, 770)
        Me.Controls.Add(Me.export_progress)
        Me.Controls.Add(Me.pages)
        Me.Name = "Dashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "نسبت های مالی"
        Me.ThemeName = "VisualStudio2012Light"
        Me.pages.ResumeLayout(False)
        Me.dashboardtab.ResumeLayout(False)
        Me.dashboardtab.PerformLayout()
        Me.timegroup.ResumeLayout(False)
        Me.timegroup.PerformLayout()
        Me.newinfo.ResumeLayout(False)
        Me.newinfo.PerformLayout()
        Me.InsertPages.ResumeLayout(False)
        Me.tabInsertExcel.ResumeLayout(False)
        Me.tabInsertExcel.PerformLayout()
        CType(Me.InstGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInsertForm.ResumeLayout(False)
        Me.tabInsertForm.PerformLayout()
        CType(Me.InstGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInsertDb.ResumeLayout(False)
        Me.tabInsertDb.PerformLayout()
        Me.tabdovreselect.ResumeLayout(False)
        Me.tabdovreselect.PerformLayout()
        Me.company.ResumeLayout(False)
        Me.company.PerformLayout()
        Me.compGroup1.ResumeLayout(False)
        Me.compGroup1.PerformLayout()
        Me.compGroup.ResumeLayout(False)
        Me.compGroup.PerformLayout()
        Me.editinfo.ResumeLayout(False)
        Me.editinfo.PerformLayout()
        CType(Me.editgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tarazname.ResumeLayout(False)
        Me.tarazname.PerformLayout()
        CType(Me.taraznamegrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.soodozian.ResumeLayout(False)
        Me.soodozian.PerformLayout()
        CType(Me.soodoziangrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.motefareghe.ResumeLayout(False)
        Me.motefareghe.PerformLayout()
        CType(Me.motefareghegrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.taraznamehammeghyas.ResumeLayout(False)
        Me.taraznamehammeghyas.PerformLayout()
        CType(Me.taraznamehammeghyasgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.soodozianhammeghyas.ResumeLayout(False)
        Me.soodozianhammeghyas.PerformLayout()
        CType(Me.soodozianhammeghyasgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatha.ResumeLayout(False)
        Me.nesbatha.PerformLayout()
        CType(Me.nesbathagrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatjari.ResumeLayout(False)
        Me.nesbatjari.PerformLayout()
        CType(Me.nesbatjari_grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatjari_chart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatani.ResumeLayout(False)
        Me.nesbatani.PerformLayout()
        CType(Me.nesbatani_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatani_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatnaghdinegi.ResumeLayout(False)
        Me.nesbatnaghdinegi.PerformLayout()
        CType(Me.nesbatnaghdinegi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatnaghdinegi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.forgetadafoei.ResumeLayout(False)
        Me.forgetadafoei.PerformLayout()
        CType(Me.nesbatforje_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatforje_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.daraeijari.ResumeLayout(False)
        Me.daraeijari.PerformLayout()
        CType(Me.nesbatdaraeijari_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatdaraeijari_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.kefayatnaghd.ResumeLayout(False)
        Me.kefayatnaghd.PerformLayout()
        CType(Me.nesbatkefayatnaghd_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatkefayatnaghd_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gardeshnaghdi.ResumeLayout(False)
        Me.gardeshnaghdi.PerformLayout()
        CType(Me.gardeshnaghdi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gardeshnaghdi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.doregardeshkala.ResumeLayout(False)
        Me.doregardeshkala.PerformLayout()
        CType(Me.doregardeshkala_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doregardeshkala_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.doregardeshmavadvkalanimsakhte.ResumeLayout(False)
        Me.doregardeshmavadvkalanimsakhte.PerformLayout()
        CType(Me.doregardeshmavadvkalanimsakhte_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.doregardeshmavadvkalanimsakhte_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dovrevosoolmotalebat.ResumeLayout(False)
        Me.dovrevosoolmotalebat.PerformLayout()
        CType(Me.dovrevosoolmotalebat_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dovrevosoolmotalebat_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dovregardeshamaliat.ResumeLayout(False)
        Me.dovregardeshamaliat.PerformLayout()
        CType(Me.dovregardeshamaliat_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dovregardeshamaliat_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dovrevarizbestankaran.ResumeLayout(False)
        Me.dovrevarizbestankaran.PerformLayout()
        CType(Me.dovrevarizbestankaran_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dovrevarizbestankaran_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatkalabesarmayedargardesh.ResumeLayout(False)
        Me.nesbatkalabesarmayedargardesh.PerformLayout()
        CType(Me.nesbatkalabesarmayedargardesh_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatkalabesarmayedargardesh_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gardeshsarmayejari.ResumeLayout(False)
        Me.gardeshsarmayejari.PerformLayout()
        CType(Me.gardeshsarmayejari_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gardeshsarmayejari_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gardeshsarmayesabet.ResumeLayout(False)
        Me.gardeshsarmayesabet.PerformLayout()
        CType(Me.gardeshsarmayesabet_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gardeshsarmayesabet_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gardeshdaraie.ResumeLayout(False)
        Me.gardeshdaraie.PerformLayout()
        CType(Me.gardeshdaraie_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gardeshdaraie_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.darsadtaghirforoosh.ResumeLayout(False)
        Me.darsadtaghirforoosh.PerformLayout()
        CType(Me.darsadtaghirforoosh_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.darsadtaghirforoosh_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.daraiesabetbearzeshvije.ResumeLayout(False)
        Me.daraiesabetbearzeshvije.PerformLayout()
        CType(Me.daraiesabetbearzeshvije_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.daraiesabetbearzeshvije_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatmalekane.ResumeLayout(False)
        Me.nesbatmalekane.PerformLayout()
        CType(Me.nesbatmalekane_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatmalekane_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatkolbedehi.ResumeLayout(False)
        Me.nesbatkolbedehi.PerformLayout()
        CType(Me.nesbatkolbedehi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatkolbedehi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatposheshbedehi.ResumeLayout(False)
        Me.nesbatposheshbedehi.PerformLayout()
        CType(Me.nesbatposheshbedehi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatposheshbedehi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vojoohnaghdbebedehi.ResumeLayout(False)
        Me.vojoohnaghdbebedehi.PerformLayout()
        CType(Me.vojoohnaghdbebedehi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vojoohnaghdbebedehi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatsoodekhales.ResumeLayout(False)
        Me.nesbatsoodekhales.PerformLayout()
        CType(Me.nesbatsoodekhales_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatsoodekhales_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehforoosh.ResumeLayout(False)
        Me.bazdehforoosh.PerformLayout()
        CType(Me.bazdehforoosh_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehforoosh_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehdaraie.ResumeLayout(False)
        Me.bazdehdaraie.PerformLayout()
        CType(Me.bazdehdaraie_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehdaraie_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehsarmaye.ResumeLayout(False)
        Me.bazdehsarmaye.PerformLayout()
        CType(Me.bazdehsarmaye_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehsarmaye_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.darsadtaghirsood.ResumeLayout(False)
        Me.darsadtaghirsood.PerformLayout()
        CType(Me.darsadtaghirsood_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.darsadtaghirsood_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehsarmayedargardesh.ResumeLayout(False)
        Me.bazdehsarmayedargardesh.PerformLayout()
        CType(Me.bazdehsarmayedargardesh_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehsarmayedargardesh_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehdaraiesabet.ResumeLayout(False)
        Me.bazdehdaraiesabet.PerformLayout()
        CType(Me.bazdehdaraiesabet_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehdaraiesabet_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehsarmayegozaribolandmodat.ResumeLayout(False)
        Me.bazdehsarmayegozaribolandmodat.PerformLayout()
        CType(Me.bazdehsarmayegozaribolandmodat_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehsarmayegozaribolandmodat_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.soodeharsahm.ResumeLayout(False)
        Me.soodeharsahm.PerformLayout()
        CType(Me.soodeharsahm_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soodeharsahm_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.jaryannaghdiharsahm.ResumeLayout(False)
        Me.jaryannaghdiharsahm.PerformLayout()
        CType(Me.jaryannaghdiharsahm_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.jaryannaghdiharsahm_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehnaghdidaraie.ResumeLayout(False)
        Me.bazdehnaghdidaraie.PerformLayout()
        CType(Me.bazdehnaghdidaraie_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehnaghdidaraie_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tavanpardakhtsoodenaghdi.ResumeLayout(False)
        Me.tavanpardakhtsoodenaghdi.PerformLayout()
        CType(Me.tavanpardakhtsoodenaghdi_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tavanpardakhtsoodenaghdi_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehdaraiealtmen.ResumeLayout(False)
        Me.bazdehdaraiealtmen.PerformLayout()
        CType(Me.bazdehdaraiealtmen_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehdaraiealtmen_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nesbatsarmayebebedehialtmen.ResumeLayout(False)
        Me.nesbatsarmayebebedehialtmen.PerformLayout()
        CType(Me.nesbatsarmayebebedehialtmen_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nesbatsarmayebebedehialtmen_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sarmayedargardeshbedaraiealtmen.ResumeLayout(False)
        Me.sarmayedargardeshbedaraiealtmen.PerformLayout()
        CType(Me.sarmayedargardeshbedaraiealtmen_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sarmayedargardeshbedaraiealtmen_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.soodeanbashtebedaraiealtmen.ResumeLayout(False)
        Me.soodeanbashtebedaraiealtmen.PerformLayout()
        CType(Me.soodeanbashtebedaraiealtmen_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.soodeanbashtebedaraiealtmen_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sumaltmen.ResumeLayout(False)
        Me.sumaltmen.PerformLayout()
        CType(Me.sumaltmen_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sumaltmen_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gheymattamamshodebeforosh.ResumeLayout(False)
        Me.gheymattamamshodebeforosh.PerformLayout()
        CType(Me.gheymattamamshodebeforosh_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gheymattamamshodebeforosh_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sarmayedargardeshmo.ResumeLayout(False)
        Me.sarmayedargardeshmo.PerformLayout()
        CType(Me.sarmayedargardeshmo_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sarmayedargardeshmo_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bazdehsarmayegozarimo.ResumeLayout(False)
        Me.bazdehsarmayegozarimo.PerformLayout()
        CType(Me.bazdehsarmayegozarimo_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bazdehsarmayegozarimo_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dafaatvarizbestankaran.ResumeLayout(False)
        Me.dafaatvarizbestankaran.PerformLayout()
        CType(Me.dafaatvarizbestankaran_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dafaatvarizbestankaran_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.motevasethesabbestankaran.ResumeLayout(False)
        Me.motevasethesabbestankaran.PerformLayout()
        CType(Me.motevasethesabbestankaran_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.motevasethesabbestankaran_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dovrevarizbestankaranmo.ResumeLayout(False)
        Me.dovrevarizbestankaranmo.PerformLayout()
        CType(Me.dovrevarizbestankaranmo_chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dovrevarizbestankaranmo_grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pagesmenu.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
