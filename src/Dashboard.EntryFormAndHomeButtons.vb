' Runs the data-entry tab and the home-screen buttons of the dashboard form. When its tab is
' selected, the entry grid InstGrid2 is filled from a spreadsheet template. It is styled row by
' row as it draws, and importbtn2_Click reads it back into one balance_sheet row per company and
' financial period. The heading rows made read-only in InstGrid2_CellFormatting are exactly the
' rows the import skips, so those two lists must change together. The home buttons open other
' forms, the help file or the support page, delete all stored data, or show a hover caption. The
' database actions share the form's connection con, and failures are logged through Logwrite.
Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Reads the 85 cells of column 1 into text values, then inserts a new balance_sheet row only
    ''' if this company has no row for the entered period yet. Row 0 holds the period, and 68 other
    ''' rows hold the amounts.
    ''' </summary>
    Private Sub importbtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles importbtn2.Click
        Dim DS As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            ' A SoftwareVersion of "3" gets only the demo-version notice in the Else branch, and
            ' nothing is read or saved.
            If SoftwareVersion <> "3" Then
                Dim x As Integer
                Dim data(84) As String
                For x = 0 To 84
                    ' Blank cells become "0". An unreadable or missing cell, or a grid with fewer
                    ' than 85 rows, throws and ends in the Catch below. For example, "12,500"
                    ' becomes "12500", "1,250/5" becomes "1250.5" and "(300)" becomes "-300".
                    data(x) = InstGrid2.Rows(x).Cells(1).Value.ToString().Replace(" ", "").Replace(",", "").Replace("(", "").Replace(")", "").Replace("/", ".")
                    ' The raw cell text is tested here because data(x) has already lost its
                    ' parentheses on the line above.
                    If InstGrid2.Rows(x).Cells(1).Value.ToString().Contains("(") Then data(x) = "-" & data(x)
                    If data(x).Length = 0 Then
                        data(x) = "0"
                    End If
                Next
                ' The period key always ends in one non-breaking space (U+00A0), added after the
                ' earlier space removal. For example, an entry of 1398 is both looked up and
                ' stored as 1398 followed by U+00A0, so any match on financial_period needs the
                ' same suffix.
                data(0) = data(0) & ChrW(160)
                ' con must be closed on entry, because Open on an open connection throws and ends
                ' in the Catch. The Finally closes it on every path, including the Exit Sub calls.
                con.Open()
                ' Company_ID is concatenated into the SQL, while the period goes in as the one
                ' positional parameter.
                strSql = "SELECT * FROM balance_sheet WHERE company_id=" & Company_ID.ToString & " AND financial_period=?"
                da = New OleDbDataAdapter(strSql, con)
                da.SelectCommand.Parameters.AddWithValue("financial_period", data(0))
                da.Fill(DS, "balance_sheet")
                ' An empty result means no row exists for this company and period, so the insert
                ' goes ahead. Otherwise the user is told the period already exists and nothing is
                ' written.
                If DS.Tables(0).Rows.Count = 0 Then
                    ' The column list holds company_id, financial_period and then 68 amount
                    ' columns. OleDb binds ? placeholders by position, so the amount columns must
                    ' stay in the same order as valueIndexes.
                    strSql = "INSERT INTO balance_sheet(company_id,financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d," & _
                    "ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,ca_assets_held_for_sale,nca_long_term_receipts," & _
                    "nca_investment_in_realestate,nca_intangible_assets,nca_evident_fixed,nca_long_term_investments,nca_other_assets,cl_business_accounts_payable," & _
                    "cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities," & _
                    "cl_resources,cl_debts_related_to_assets_held_for_sale,ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,rsh_fund," & _
                    "rsh_raising_capital_in_process,rsh_spend_stocks,rsh_spend_treasury_stock,rsh_legal_reserve,rsh_other_savings,rsh_revaluation_surplus,rsh_difference_foreign_currency_translation," & _
                    "rsh_accumulated_profit,rsh_treasury_stock,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period,pli_income,pli_cost_of," & _
                    "pli_sales_administrative_general,pli_net_ooperating_income_expenses,pli_financial_costs,pli_net_nonoperating_income_expenses,pli_tax_profit_normal_activities," & _
                    "mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods," & _
                    "mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods," & _
                    "mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time," & _
                    "mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time) values(" & Company_ID.ToString & ",?"
                    ' These are the grid rows that feed the 68 amount columns, in column order.
                    ' Row 0 (the period) and the 16 heading rows 1, 2, 12, 13, 20, 21, 32, 33, 37,
                    ' 38, 49, 54, 56, 58, 61 and 65 are left out, which gives 85 − 1 − 16 = 68.
                    Dim valueIndexes() As Integer = {3, 4, 5, 6, 7, 8, 9, 10, 11, _
                    14, 15, 16, 17, 18, 19, 22, 23, 24, _
                    25, 26, 27, 28, 29, 30, 31, 34, 35, _
                    36, 39, 40, 41, 42, 43, 44, 45, 46, _
                    47, 48, 50, 51, 52, 53, 55, 57, 59, _
                    60, 62, 63, 64, 66, 67, 68, 69, 70, _
                    71, 72, 73, 74, 75, 76, 77, 78, 79, _
                    80, 81, 82, 83, 84}
                    ' Adds one ? per index, so after the period the placeholder count always
                    ' equals the length of valueIndexes.
                    For Each idx As Integer In valueIndexes
                        strSql &= ",?"
                    Next
                    strSql &= ")"
                    da = New OleDbDataAdapter(strSql, con)
                    ' Parameters are added in placeholder order: the period first, then each
                    ' amount. The parameter names are not used for binding.
                    da.SelectCommand.Parameters.AddWithValue("financial_period", data(0))
                    For Each idx As Integer In valueIndexes
                        da.SelectCommand.Parameters.AddWithValue("p" & idx.ToString, data(idx))
                    Next
                    DS.Clear()
                    ' Fill runs the INSERT through the adapter's select command. No rows come
                    ' back, and DS was cleared first so the earlier lookup result does not remain.
                    da.Fill(DS, "balance_sheet")
                    RadMessageBox.Show(Me, "اطلاعات با موفقیت ثبت شد", "پیام", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
                    Exit Sub
                Else
                    ' The message shows data(0), which includes the trailing non-breaking space.
                    RadMessageBox.Show(Me, "اطلاعات سال " & data(0) & " قبلا برای این شرکت ثبت شده. در صورت نیاز سال را ویرایش کرده یا آن را حذف نموده و سپس مجددا اطلاعات جدید را ثبت نمایید", "پیام", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
                    Exit Sub
                End If
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
                Exit Sub
            End If
        Catch
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See importbtn2_Click Sub")
            Exit Sub
        Finally
            ' The State test avoids calling Close on a connection that a failed Open never opened.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    Private Sub pages_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pages.SelectedPageChanged
        UI_Cues()
    End Sub

    ''' <summary>
    ''' Each time the tab with this caption is selected, the grid is rebound to a fresh copy of the
    ''' template, so any values typed earlier on that tab are replaced.
    ''' </summary>
    Private Sub InsertPages_SelectedPageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertPages.SelectedPageChanged
        Try
            If InsertPages.SelectedPage.Text = "فرم ثبت اطلاعات جدید" Then
                Dim templateTable As New DataTable
                Dim templateAdapter As OleDbDataAdapter
                Dim templateCon As OleDbConnection
                ' Reads sample.data from the startup folder as an Excel 8.0 workbook through the
                ' Jet 4.0 provider, which is available only to 32-bit processes.
                templateCon = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & Application.StartupPath & "\sample.data;Extended Properties=Excel 8.0;")
                ' The workbook must contain a sheet named "sheet". Its rows become the grid rows
                ' whose positions the import and the formatting rely on.
                templateAdapter = New OleDbDataAdapter("select * from [sheet$]", templateCon)
                templateCon.Open()
                templateAdapter.Fill(templateTable)
                templateCon.Close()
                InstGrid2.DataSource = templateTable
                Dim i As Integer = 0
                ' The first column, which holds the row captions, gets a minimum width of 280, and
                ' every other column gets 250.
                For i = 0 To InstGrid2.Columns.Count - 1
                    If i = 0 Then
                        InstGrid2.Columns(i).MinWidth = 280
                    Else
                        InstGrid2.Columns(i).MinWidth = 250
                    End If
                Next
                ' Pins row 0, the period row, so it stays in view while the rest of the grid
                ' scrolls.
                InstGrid2.Rows(0).IsPinned = True
                InstGrid2.Update()
            End If
        Catch
            Logwrite("err: Please See InsertPages_SelectedPageChanged Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Styles each cell as it is drawn, and only while UI_GridFormatting_active(0) is set. Column 0
    ''' is always read-only. The value cell of each heading row is also made read-only, which keeps
    ''' input to the rows the import reads.
    ''' </summary>
    Private Sub InstGrid2_CellFormatting(ByVal sender As Object, ByVal e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles InstGrid2.CellFormatting
        Try
            If UI_GridFormatting_active(0) Then
                ' Static keeps one font object for every call of this handler, instead of creating
                ' one for each cell.
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim accentFore As Color = System.Drawing.Color.MediumBlue
                Dim accentBack As Color = System.Drawing.Color.AliceBlue
                Dim headingBack As Color = System.Drawing.Color.YellowGreen
                Dim sectionBack As Color = System.Drawing.Color.Lavender
                Dim sectionFore As Color = System.Drawing.Color.DarkMagenta
                ' Telerik grids reuse cell elements while scrolling, so each cell is first reset
                ' to transparent, black and the default font. Without this reset, a reused element
                ' would keep a heading row's colours.
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = System.Drawing.Color.Transparent
                e.CellElement.ForeColor = System.Drawing.Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)
                e.Row.Cells(0).ReadOnly = True

                Select Case e.CellElement.RowIndex
                    ' Row 0 is only made bold. Its value cell stays editable because it holds the
                    ' financial period.
                    Case 0
                        e.CellElement.Font = BoldFont
                    Case 1
                        e.CellElement.Font = BoldFont
                        e.CellElement.BackColor = headingBack
                        e.Row.Cells(1).ReadOnly = True
                    Case 2
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 12
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 13
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 20
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 21
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 32
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 33
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 37
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 38
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 49
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 54
                        e.CellElement.Font = BoldFont
                        e.CellElement.BackColor = headingBack
                        e.Row.Cells(1).ReadOnly = True
                    Case 56
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 58
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 61
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                        e.Row.Cells(1).ReadOnly = True
                    Case 65
                        e.CellElement.Font = BoldFont
                        e.CellElement.BackColor = headingBack
                        e.Row.Cells(1).ReadOnly = True
                End Select
            End If
        Catch
            ' Errors are not logged here. A flag is set instead, and the handler keeps running for
            ' later cells.
            CellFormattingSubName_error(0) = True
        End Try
    End Sub

    ''' <summary>
    ''' Swaps each ASCII digit for the matching Persian digit (U+06F0 to U+06F9) and leaves every
    ''' other character as it is. For example, "1402" becomes "۱۴۰۲".
    ''' </summary>
    Function en2fa_numbers(ByVal input As String) As String
        input = input.Replace("0", "۰")
        input = input.Replace("1", "۱")
        input = input.Replace("2", "۲")
        input = input.Replace("3", "۳")
        input = input.Replace("4", "۴")
        input = input.Replace("5", "۵")
        input = input.Replace("6", "۶")
        input = input.Replace("7", "۷")
        input = input.Replace("8", "۸")
        input = input.Replace("9", "۹")
        Return input
    End Function

    ''' <summary>
    ''' Builds the Persian date caption for lbtoday from shamsi and centres it under the clock. On
    ''' any error the label keeps its old text and the failure is logged.
    ''' </summary>
    Private Sub ovghat_emrooz()
        Try

            Dim dayName As String
            Dim monthName As String
            Dim yearText As String

            ' Takes the first four characters of the trimmed shamsi date string as the year. A
            ' shorter string makes Substring throw.
            yearText = Trim(shamsi.DateShamsi()).Substring(0, 4)
            dayName = "چهارشنبه"
            ' The cases cover all seven DayOfWeek values, so the default set above is always
            ' overwritten.
            Select Case Today.DayOfWeek
                Case DayOfWeek.Friday
                    dayName = "جمعه"
                Case DayOfWeek.Monday
                    dayName = "دوشنبه"
                Case DayOfWeek.Saturday
                    dayName = "شنبه"
                Case DayOfWeek.Sunday
                    dayName = "یک شنبه"
                Case DayOfWeek.Thursday
                    dayName = "پنج شنبه"
                Case DayOfWeek.Tuesday
                    dayName = "سه شنبه"
                Case DayOfWeek.Wednesday
                    dayName = "چهارشنبه"
            End Select
            ' This default stays only when shamsi.Mon is outside 1 to 12.
            monthName = "فروردین"
            Select Case shamsi.Mon
                Case 1
                    monthName = "فروردین"
                Case 2
                    monthName = "اردیبهشت"
                Case 3
                    monthName = "خرداد"
                Case 4
                    monthName = "تیر"
                Case 5
                    monthName = "مرداد"
                Case 6
                    monthName = "شهریور"
                Case 7
                    monthName = "مهر"
                Case 8
                    monthName = "آبان"
                Case 9
                    monthName = "آذر"
                Case 10
                    monthName = "دی"
                Case 11
                    monthName = "بهمن"
                Case 12
                    monthName = "اسفند"
            End Select

            lbtoday.Text = "امروز " & dayName & " " & en2fa_numbers(shamsi.Day.ToString) & " " & monthName & " " & en2fa_numbers(yearText.ToString) & " خورشیدی"

            ' Centres the label under the clock. For example, a clock at Left 100 with Width 200
            ' and a label 120 wide gives 100 + 100 − 60 = 140. The result is a Double that is
            ' rounded on assignment to Left.
            lbtoday.Left = clock.Left + (clock.Width / 2) - (lbtoday.PreferredSize.Width / 2)

        Catch
            Logwrite("err: Please See ovghat_emroo Sub")
        End Try
    End Sub

    Private Sub celbtn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn7.Click
        Try
            Dim fm As New Signup()
            ' transfer is set before Show, so the Signup form sees it from its first load. The
            ' form opens modeless.
            fm.transfer = True
            fm.Show()
        Catch
            Logwrite("err: Please See celbtn7_Click Sub")
        End Try
    End Sub

    Private Sub celbtn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn6.Click
        Try
            Application.Exit()
        Catch
            Logwrite("err: Please See celbtn6_Click Sub")
        End Try
    End Sub

    Private Sub celbtn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn0.Click
        ' Switches to the tab at index 9. This handler has no Try, so a tab control with fewer
        ' than ten pages throws here.
        pages.SelectedPage = pages.Pages(9)
    End Sub

    Private Sub celbtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn3.Click
        Try
            ' Opens the support address with the system's default handler. A missing handler is
            ' caught and logged.
            Process.Start("http://support.example/")
        Catch
            Logwrite("err: Please See celbtn3_Click Sub")
        End Try
    End Sub

    Private Sub celbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn2.Click
        Try
            ' The help PDF is expected in the startup folder and opens in its associated program.
            ' A missing file or program is caught and logged.
            Process.Start(Application.StartupPath & "\help.pdf")
        Catch
            Logwrite("err: Please See celbtn2_Click Sub")
        End Try
    End Sub

    Private Sub celbtn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn5.Click
        Try
            Dim fm As New Qrcodeform()
            fm.Show()

        Catch
            Logwrite("err: Please See celbtn5_Click Sub")
        End Try
    End Sub

    Private Sub celbtn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn4.Click

        ' RadMessageBox returns a DialogResult, and it is compared with MsgBoxResult.Yes. This
        ' works because both Yes values equal 6.
        Dim popup As MsgBoxResult = RadMessageBox.Show(Me, "آیا از حذف تمام اطلاعات اطمینان دارید؟ پس از حذف کامل، اطلاعات موجود به هیچ عنوان قابل بازیابی نخواهد بود", "اخطار", MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question)
        If popup = MsgBoxResult.Yes Then
            Try
                con.Open()
                ' Deletes every company row, then every balance_sheet row, as two separate
                ' commands. If the second command fails, the first deletion stays in effect.
                Dim Command = "DELETE FROM company"
                Using cmd As New OleDbCommand(Command, con)
                    cmd.ExecuteNonQuery()
                End Using
                Command = "DELETE FROM balance_sheet"
                Using cmd As New OleDbCommand(Command, con)
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
                RadMessageBox.Show(Me, "اطلاعات با موفقیت حذف شد", "پیام", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
                Exit Sub
            Catch ex As Exception
                RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
                Logwrite("err: Please See celbtn4_Click Sub")
                Exit Sub
            Finally
                ' Runs on every path after confirmation. A second Close on a closed connection
                ' does nothing, and the company list is refreshed whether or not the deletes
                ' succeeded.
                con.Close()
                refresh_Companies()
            End Try
        End If
    End Sub

    Private Sub celbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn1.Click

        Try
            Dim fm As New Backupfrm()
            fm.Show()

        Catch
            Logwrite("err: Please See celbtn1_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Shared hover handler for all eight home buttons. It finds the hovered button by comparing
    ''' hash codes, hides the other seven, shows that button's caption in lb_celbtn_help, and then
    ''' applies the highlight image.
    ''' </summary>
    Private Sub celbtn0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles celbtn0.MouseEnter, celbtn1.MouseEnter, celbtn2.MouseEnter, celbtn3.MouseEnter, celbtn7.MouseEnter, celbtn6.MouseEnter, celbtn5.MouseEnter, celbtn4.MouseEnter

        Try
            Dim sender_code As Integer = sender.GetHashCode
            If sender_code = celbtn0.GetHashCode Then
                celbtn1.Visible = False
                celbtn2.Visible = False
                celbtn3.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "نسبت های مالی"
            ElseIf sender_code = celbtn1.GetHashCode Then
                celbtn0.Visible = False
                celbtn2.Visible = False
                celbtn3.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "ذخیره بک آپ و بازیابی"
            ElseIf sender_code = celbtn2.GetHashCode Then
                celbtn1.Visible = False
                celbtn0.Visible = False
                celbtn3.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "راهنمای نرم افزار"
            ElseIf sender_code = celbtn3.GetHashCode Then
                celbtn1.Visible = False
                celbtn0.Visible = False
                celbtn2.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "پشتیبانی برخط"
            ElseIf sender_code = celbtn4.GetHashCode Then
                celbtn1.Visible = False
                celbtn2.Visible = False
                celbtn3.Visible = False
                celbtn0.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "پاک کردن تمام اطلاعات"
            ElseIf sender_code = celbtn5.GetHashCode Then
                celbtn0.Visible = False
                celbtn2.Visible = False
                celbtn3.Visible = False
                celbtn4.Visible = False
                celbtn1.Visible = False
                celbtn6.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "QRcode اطلاعات تماس"
            ElseIf sender_code = celbtn6.GetHashCode Then
                celbtn1.Visible = False
                celbtn0.Visible = False
                celbtn3.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn2.Visible = False
                celbtn7.Visible = False
                lb_celbtn_help.Text = "خروج از نرم افزار"
            ElseIf sender_code = celbtn7.GetHashCode Then
                celbtn1.Visible = False
                celbtn0.Visible = False
                celbtn2.Visible = False
                celbtn4.Visible = False
                celbtn5.Visible = False
                celbtn6.Visible = False
                celbtn3.Visible = False
                lb_celbtn_help.Text = "رجیستر نرم افزار"
            End If
            ' This late-bound call throws if sender has no Image property. The Try above catches
            ' that error and logs it.
            celbtnUI_MouseEnter(sender)
        Catch
            Logwrite("err: Please See celbtn0_MouseEnter Sub")
        End Try

    End Sub

    ''' <summary>
    ''' Undoes the hover state: it calls celbtnUI_MouseLeave, shows all eight buttons again and
    ''' clears the caption label.
    ''' </summary>
    Private Sub celbtn0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles celbtn0.MouseLeave, celbtn1.MouseLeave, celbtn2.MouseLeave, celbtn3.MouseLeave, celbtn7.MouseLeave, celbtn6.MouseLeave, celbtn5.MouseLeave, celbtn4.MouseLeave
        celbtnUI_MouseLeave(sender)
        celbtn0.Visible = True
        celbtn1.Visible = True
        celbtn2.Visible = True
        celbtn3.Visible = True
        celbtn4.Visible = True
        celbtn5.Visible = True
        celbtn6.Visible = True
        celbtn7.Visible = True
        lb_celbtn_help.Text = ""
    End Sub

    Private Sub celbtnUI_MouseEnter(ByVal sender As Object)
        ' Image is set through late binding, so this line compiles only with Option Strict Off,
        ' and any sender without an Image property fails at run time.
        sender.Image = My.Resources.cellbtnhylight
    End Sub

End Class
