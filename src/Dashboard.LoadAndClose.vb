' Runs the dashboard form's lifecycle. On load it checks registration offline and then online,
' fetches company data, and enforces the usage limits from Check_unic_Use before building the
' title bar and the rest of the UI. On close it logs which cell-formatting handlers flagged
' errors. The Initialized handler reparents the help labels and cell buttons, so the Left/Top
' values set in Load are relative to their containers. Load can be rerun through reload, and its
' order matters: the registration checks set SoftwareVersion before the version test reads it, and
' Companies_ds is filled before its first table is read.
Imports Telerik.WinControls
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.Primitives
Imports System.Management
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm


    ''' <summary>
    ''' Returns True only for ConnectionState.Closed; Open, Connecting, Broken and every other state
    ''' give False.
    ''' </summary>
    Function check_con_Closed() As Boolean
        If con.State = ConnectionState.Closed Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Reruns the whole Load handler only when str equals SecureKey; any other string does nothing.
    ''' </summary>
    Public Sub reload(ByVal str As String)
        If SecureKey = str Then
            Dashboard_Load(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Logs one line for each flag set in CellFormattingSubName_error, and the flag's position
    ''' names the handler. For example, flags that are true at positions 0 and 3 log the InstGrid2
    ''' and soodoziangrid lines. Positions past 13 are counted but log nothing.
    ''' </summary>
    Private Sub Dashboard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try

      
        Dim slot = 0
        For Each i As Boolean In CellFormattingSubName_error
            If i = True Then
                Select Case slot
                    Case 0
                        Logwrite(" err: Please See InstGrid2_CellFormatting Sub")
                    Case 1
                        Logwrite(" err: Please See taraznamegrid_CellFormatting Sub")
                    Case 2
                        Logwrite(" err: Please See exporter_ExcelCellFormatting Sub")
                    Case 3
                        Logwrite(" err: Please See soodoziangrid_CellFormatting Sub")
                    Case 4
                        Logwrite(" err: Please See motefareghegrid_CellFormatting Sub")
                    Case 5
                        Logwrite(" err: Please See taraznamehammeghyasgrid_CellFormatting Sub")
                    Case 6
                        Logwrite(" err: Please See soodozianhammeghyasgrid_CellFormatting Sub")
                    Case 7
                        Logwrite(" err: Please See nesbathagrid_CellFormatting Sub")
                    Case 8
                        Logwrite(" err: Please See InstGrid_CellFormatting Sub")
                    Case 9
                        Logwrite(" err: Please See editgrid_CellFormatting Sub")
                    Case 10
                        Logwrite(" err: Please See soodeharsahm_grid_CellFormatting Sub")
                    Case 11
                        Logwrite(" err: Please See jaryannaghdiharsahm_grid_CellFormatting Sub")
                    Case 12
                        Logwrite(" err: Please See motevasethesabbestankaran_grid_CellFormatting Sub")
                    Case 13
                        Logwrite(" err: Please See sarmayedargardeshmo_grid_CellFormatting Sub")
                End Select
            End If
            ' slot tracks the index of i, because For Each gives no index, so it must advance for
            ' false flags too.
            slot += 1
        Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Setting Parent places the help labels on pic_help and the celbtn buttons on cellbtnbg, so
    ''' their positions become relative to those containers.
    ''' </summary>
    Private Sub Dashboard_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        Try
            'help panel
            lb_pic_help1.Parent = pic_help
            lb_pic_help2.Parent = pic_help
            lb_pic_help3.Parent = pic_help

            celbtn0.Parent = cellbtnbg
            celbtn1.Parent = cellbtnbg
            celbtn2.Parent = cellbtnbg
            celbtn3.Parent = cellbtnbg
            celbtn4.Parent = cellbtnbg
            celbtn5.Parent = cellbtnbg
            celbtn6.Parent = cellbtnbg
            celbtn7.Parent = cellbtnbg
        Catch
            Logwrite("err: Please See Dashboard_Initialized Sub")
        End Try
    End Sub

    Private Sub Dashboard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Writes a fixed opening line to the log on each load, including reruns through reload.
        Logwrite("بسم الله الرحمن الرحیم")
        UI_cellformating_check()
        Try
            Dim reg As New Register
            reg.SetCodeInRegistery()
            ' If the offline check fails, the Signup form opens and Exit Sub skips the online
            ' check, the company fetch and all of the UI setup.
            If reg.check_Offline_registered = True Then
                SoftwareVersion = reg.GetVersion
            Else
                Dim sign As New Signup
                sign.Show()
                Exit Sub

            End If
            ' The online result can override the offline SoftwareVersion. "requested" and
            ' "notsubmited" both mark the DLL as not registered and open Signup, while any other
            ' string keeps the offline version.
            If reg.check_site_online Then
                Dim result As String = reg.check_OnlineRegister()
                If result = "registered" Then
                    SoftwareVersion = reg.Get_Online_version
                ElseIf result = "requested" Then
                    reg.Set_DLL_NotReg()
                    Dim sign As New Signup
                    sign.Show()
                    Exit Sub
                ElseIf result = "notsubmited" Then
                    reg.Set_DLL_NotReg()
                    Dim sign As New Signup
                    sign.Show()
                    Exit Sub
                End If
            End If

            ' Fetches only when the dataset has no tables, so a rerun through reload keeps data
            ' that is already loaded.
            If Companies_ds.Tables.Count = 0 Then
                FetchCompanies()
            End If
            Dim chguse As New Check_unic_Use
            ' Version "1" skips both usage checks. When chk_unic returns 2 or 3, a critical
            ' message is shown and Application.Exit is called; other codes continue.
            If SoftwareVersion <> "1" Then
                Select Case chguse.chk_unic
                    Case 2
                        MsgBox("نرم افزار در مسیر دیگری فعال می باشد", vbCritical, "خطا")
                        Application.Exit()
                    Case 3
                        MsgBox("کلید رجیستر خالی است در صورت نیاز جهت رفع مشکل با پشتیبان تماس بگیرید", vbCritical, "خطا")
                        Application.Exit()
                End Select

                ' Tables(0) is read here, so FetchCompanies must have added a table, otherwise the
                ' exception goes to the Catch below. Column 1 of the first company row is passed
                ' to chk_unic_company, and a result of 2 shows the single-company lock message and
                ' exits.
                If Companies_ds.Tables(0).Rows.Count > 0 Then
                    Dim chgC As Integer = chguse.chk_unic_company(Companies_ds.Tables(0).Rows(0)(1).ToString)
                    If chgC = 2 Then
                        MsgBox("نسخه نرم افزار شما تک شرکته است! نرم افزار به دلیل ثبت اطلاعات چندین شرکت قفل شده لطفا با پشتیبان تماس بگیرید", vbCritical, "خطا")
                        Application.Exit()
                    End If
                End If
            End If

            
            UI_Cues()
            'set form title information
            Title_Bar_UI()
            Me.Text = My.Resources.myname
            PageTab_click = False
            'insert fixed cell number to cell button grid
            smart_cell_btn()
            ovghat_emrooz()


            ' Sets the theme for RadMessageBox dialogs shown after this point.
            RadMessageBox.SetThemeName("VisualStudio2012Light")

            ' These coordinates are inside pic_help because Initialized reparented the labels.
            lb_pic_help1.Left = 100
            lb_pic_help1.Top = 60
            lb_pic_help2.Left = 50
            lb_pic_help2.Top = 160
            lb_pic_help3.Left = 80
            lb_pic_help3.Top = 250

        Catch
            Logwrite("err: Please See Dashboard_Load Sub")
        End Try

    End Sub

    Private Sub helpTitleButton_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    ''' <summary>
    ''' Styles helpTitleButton as a title-bar button, copying the minimize button's size, and
    ''' inserts it at index 0 of the system buttons so it sits before them. Any exception here is
    ''' ignored.
    ''' </summary>
    Private Sub Title_Bar_UI()
        Try

            With helpTitleButton
                .ThemeRole = "titlebarminimizebutton"
                .Image = My.Resources.help
                .ImageAlignment = ContentAlignment.MiddleCenter
                .DisplayStyle = Telerik.WinControls.DisplayStyle.Image
                .ShowBorder = False
                .AutoSize = False
                ' All four fill colours get the same value, which gives a flat fill.
                .ButtonFillElement.BackColor = Color.FromArgb(239, 239, 242)
                .ButtonFillElement.BackColor2 = Color.FromArgb(239, 239, 242)
                .ButtonFillElement.BackColor3 = Color.FromArgb(239, 239, 242)
                .ButtonFillElement.BackColor4 = Color.FromArgb(239, 239, 242)
                .Alignment = ContentAlignment.MiddleRight
                .Size = FormElement.TitleBar.MinimizeButton.Size
                .BackColor = Color.FromArgb(0, 122, 204)
            End With

            AddHandler helpTitleButton.Click, New EventHandler(AddressOf helpTitleButton_Click)
            AddHandler helpTitleButton.MouseEnter, New EventHandler(AddressOf helpTitleButton_Hover)
            AddHandler helpTitleButton.MouseLeave, New EventHandler(AddressOf helpTitleButton_Leave)
            FormElement.TitleBar.SystemButtons.Children.Insert(0, helpTitleButton)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The hover and leave handlers pass the button itself to Title_Hover_BTN and Title_Leave_BTN.
    ''' </summary>
    Private Sub helpTitleButton_Hover(ByVal sender As Object, ByVal e As EventArgs)
        Title_Hover_BTN(sender)
    End Sub
    Private Sub helpTitleButton_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Title_Leave_BTN(sender)
    End Sub

End Class
