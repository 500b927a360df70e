' Routes tab selections on the dashboard's page view to the routine that loads each page's data,
' and imports one financial period's figures from an Excel worksheet into the balance_sheet table.
' The import takes two steps. The open button reads the worksheet into InstGrid for review. The
' import button then reads the second column of that grid, normalises each figure and inserts one
' row for the current Company_ID. The import relies on form-level state (the shared connection,
' strSql, SoftwareVersion, Company_ID), so the grid must be filled before the import button is
' used.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "CompanyPageHandle"
    ''' <summary>
    ''' Dispatch matches each page's caption text, so renaming a page in the designer stops its data
    ''' from loading. A caption with no matching case falls through and loads nothing.
    ''' </summary>
    Private Sub pages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pages.Click, pages.SelectedPageChanged
        ' Set before the fetch call, so the flag is already True while the selected page's routine
        ' runs.
        PageTab_click = True
        searchbox.Text = ""
        Select Case pages.SelectedPage.Text
            Case "اطلاعات جدید"
                fetch_dovrezamani()
            ' This page has no fetch here, so selecting it only sets the flag and clears the
            ' search box.
            Case "شرکت ها"
            Case "ویرایش اطلاعات"
                fetch_edit_company_years()
            Case "ترازنامه"
                Fetch_tarazname()
            Case "سود و زیان"
                Fetch_soodozian()
            Case "اطلاعات متفرقه"
                fetch_motefareghe()
            Case "درصد صورت مالی (ترازنامه هم مقیاس)"
                fetch_taraznamehammeghyas()
            Case "درصد صورت مالی (اطلاعات سود و زیان هم مقیاس)"
                Fetch_soodozianhammeghyas()
            Case "نسبت های مالی"
                fetch_nesbatha()
            Case "نسبت جاری"
                fetch_nesbat_jari()
            Case "نسبت آنی"
                fetch_nesbat_ani()
            Case "نسبت نقدینگی"
                fetch_nesbat_naghdinegi()
            Case "فرجه تدافعی"
                fetch_nesbat_forje()
            Case "نسبت دارایی جاری"
                fetch_nesbat_daraeijari()
            Case "نسبت کفایت نقد"
                fetch_nesbat_kefayatnaghd()
            Case "نسبت گردش نقدی"
                fetch_nesbat_gardeshnaghdi()
            Case "دوره گردش کالا"
                fetch_nesbat_doregardeshkala()
            Case "دوره گردش مواد و کالای نیم ساخته"
                fetch_nesbat_doregardeshmavadvkalanimsakhte()
            Case "دوره وصول مطالبات تجاری"
                fetch_nesbat_dovrevosoolmotalebat()
            Case "دوره گردش عملیات"
                fetch_nesbat_dovregardeshamaliat()
            Case "دوره واریز بستانکاران"
                fetch_nesbat_dovrevarizbestankaran()
            Case "نسبت کالا به سرمایه در گردش"
                fetch_nesbat_nesbatkalabesarmayedargardesh()
            Case "گردش سرمایه جاری"
                fetch_nesbat_gardeshsarmayejari()
            Case "گردش سرمایه ثابت"
                fetch_nesbat_gardeshsarmayesabet()
            Case "گردش دارایی"
                fetch_nesbat_gardeshdaraie()
            Case "درصد تغییر فروش"
                fetch_nesbat_darsadtaghirforoosh()
            Case "نسبت دارایی ثابت به ارزش ویژه"
                fetch_nesbat_daraiesabetbearzeshvije()
            Case "نسبت مالکانه"
                fetch_nesbat_nesbatmalekane()
            Case "نسبت کل بدهی"
                fetch_nesbat_nesbatkolbedehi()
            Case "نسبت پوشش بدهی"
                fetch_nesbat_nesbatposheshbedehi()
            Case "وجوه نقد عملیاتی به بدهی"
                fetch_nesbat_vojoohnaghdbebedehi()
            Case "نسبت سود خالص (حاشیه فروش)"
                fetch_nesbat_nesbatsoodekhales()
            Case "بازده فروش"
                fetch_nesbat_bazdehforoosh()
            Case "بازده دارایی (ROA)"
                fetch_nesbat_bazdehdaraie()
            Case "بازده سرمایه (ROE)"
                fetch_nesbat_bazdehsarmaye()
            Case "درصد تغییر سود"
                fetch_nesbat_darsadtaghirsood()
            Case "بازده سرمایه در گردش"
                fetch_nesbat_bazdehsarmayedargardesh()
            Case "بازده دارایی ثابت"
                fetch_nesbat_bazdehdaraiesabet()
            Case "بازده سرمایه گذاری بلند مدت"
                fetch_nesbat_bazdehsarmayegozaribolandmodat()
            Case "سود عایدی هر سهم (EPS)"
                fetch_nesbat_soodeharsahm()
            Case "جریان نقدی هر سهم"
                fetch_nesbat_jaryannaghdiharsahm()
            Case "بازده نقدی دارایی"
                fetch_nesbat_bazdehnaghdidaraie()
            Case "توان پرداخت سود نقدی (OI)"
                fetch_nesbat_tavanpardakhtsoodenaghdi()
            Case "بازده دارایی (شاخص ورشکستگی آلتمن)"
                fetch_nesbat_bazdehdaraiealtmen()
            Case "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن)"
                fetch_nesbat_nesbatsarmayebebedehialtmen()
            Case "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن)"
                fetch_nesbat_sarmayedargardeshbedaraiealtmen()
            Case "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن)"
                fetch_nesbat_soodeanbashtebedaraiealtmen()
            Case "جمع شاخص ورشکستگی آلتمن"
                fetch_nesbat_sumaltmen()
            Case "قیمت تمام شده به فروش"
                fetch_nesbat_gheymattamamshodebeforosh()
            Case "سرمایه در گردش نسبت های متفرقه"
                fetch_nesbat_sarmayedargardeshmo()
            Case "بازده سرمایه گذاری نسبت های متفرقه"
                fetch_nesbat_bazdehsarmayegozarimo()
            Case "دفعات واریز بستانکاران"
                fetch_nesbat_dafaatvarizbestankaran()
            Case "متوسط حساب بستانکاران"
                fetch_nesbat_motevasethesabbestankaran()
            Case "دوره واریز بستانکاران نسبت های متفرقه"
                fetch_nesbat_dovrevarizbestankaranmo()
        End Select
    End Sub
#End Region

#Region "Add|Imported"

    Private Sub taraznameshow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles taraznameshow.Click
        ' Selects by position, not caption. Index 9 is the tenth page in the collection, so
        ' inserting or reordering pages before it changes where this button lands. The selection
        ' change then runs pages_Click.
        pages.SelectedPage = pages.Pages(9)
    End Sub

    Private Sub openbtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles openbtn.Click
        ' Declared outside the Try so the Catch can close it if Open or Fill throws.
        Dim con As System.Data.OleDb.OleDbConnection = Nothing
        Try
            Dim openDialog As New OpenFileDialog()
            ' Only .xls files are offered, the older workbook format that the Jet 4.0 provider
            ' with "Excel 8.0" below reads.
            openDialog.Filter = "Excel Worksheets|*.xls"
            If (openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                ImportPath = openDialog.FileName
                ' The workbook must contain a worksheet named "sheet". Any other name makes Fill
                ' throw, and the Catch reports the error.
                Dim MySql As String = "select * from [sheet$]"
                Dim dt As New DataTable
                con = New System.Data.OleDb.OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;data source=" & ImportPath & ";Extended Properties=Excel 8.0;")
                Dim adapter As New OleDb.OleDbDataAdapter(MySql, con)
                con.Open()
                adapter.Fill(dt)
                con.Close()
                ' The grid is bound only after the whole sheet has been read, so a failed read
                ' leaves the grid's previous contents in place.
                InstGrid.DataSource = dt
                For i = 0 To InstGrid.Columns.Count - 1
                    If i = 0 Then
                        InstGrid.Columns(i).MinWidth = 280
                    Else
                        InstGrid.Columns(i).MinWidth = 180
                    End If
                Next
                InstGrid.Update()
                RadMessageBox.Show(Me, "اطلاعات وارد شد لطفا جهت ثبت اطلاعات در دیتابیس دکمه 'ثبت اطلاعات جدید' را کلیک نمایید", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If
        Catch
            If con IsNot Nothing Then con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا فایل اطلاعات را بررسی کرده و پس از اطمینان مجددا تلاش نمایید", "پیام", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See openbtn_Click Sub")
        End Try
    End Sub

    Private Sub importbtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles importbtn.Click
        Dim dst As New DataSet
        Dim myda As New OleDb.OleDbDataAdapter
        Try
            ' Any value other than "3" proceeds. "3" shows the notice below and returns, and the
            ' Finally still runs.
            If SoftwareVersion <> "3" Then
                ' Reads exactly rows 0 to 84 of the grid's second column, so the sheet must supply
                ' at least 85 rows. Fewer rows or an empty cell whose Value is Nothing throws, and
                ' the Catch shows the generic error before anything is inserted.
                Dim data(84) As String
                For i = 0 To 84
                    ' Normalises a figure for invariant parsing. Example: "(1,250,000)" becomes
                    ' "-1250000", and "12/5" becomes "12.5". Parentheses mark a negative figure.
                    data(i) = InstGrid.Rows(i).Cells(1).Value.ToString().Replace(" ", "").Replace(",", "").Replace("(", "").Replace(")", "").Replace("/", ".")
                    ' Checks the raw cell text, because the stripped value no longer contains the
                    ' parenthesis.
                    If InstGrid.Rows(i).Cells(1).Value.ToString().Contains("(") Then data(i) = "-" & data(i)
                    ' Blank cells become "0", so an empty figure is stored as zero instead of
                    ' failing Double.Parse.
                    If data(i).Length = 0 Then data(i) = "0"
                Next
                ' Row 0 holds the financial period, kept as text with a non-breaking space
                ' appended. Both the lookup and the insert use this suffixed form, so a stored
                ' period matches an import only if it carries the same suffix.
                data(0) = data(0) & ChrW(160)
                ' Because one character was appended, at least two characters of period text are
                ' required. A blank cell becomes "0" plus the space, length 2, and is rejected
                ' with the prompt below.
                If data(0).Length > 2 Then
                    ' con is the form's shared connection, opened only on this path. The Finally
                    ' closes it whether the insert succeeds, throws or is skipped.
                    con.Open()
                    strSql = "SELECT * FROM balance_sheet WHERE company_id=? AND financial_period=?"
                    myda = New OleDb.OleDbDataAdapter(strSql, con)
                    ' OLE DB parameters are positional, so the order of the AddWithValue calls
                    ' must match the ? marks. The names given here are ignored.
                    myda.SelectCommand.Parameters.AddWithValue("company_id", Company_ID)
                    myda.SelectCommand.Parameters.AddWithValue("financial_period", data(0))
                    myda.Fill(dst, "balance_sheet")
                    ' An existing row for this company and period blocks the import. The user must
                    ' edit or delete that year first.
                    If dst.Tables(0).Rows.Count = 0 Then
                        ' Lists 68 grid rows in the same order as the 68 value columns in the
                        ' INSERT. Index 3 feeds ca_cash_inventory, 55 feeds pli_income and 84
                        ' feeds mi_inv_semi_manufactured_goods_end_time. Rows left out, such as 1,
                        ' 2, 12 and 13, are never stored.
                        Dim valueIndexes() As Integer = {3, 4, 5, 6, 7, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 34, 35, 36, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, 50, 51, 52, 53, 55, 57, 59, 60, 62, 63, 64, 66, 67, 68, 69, 70, 71, 72, 73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84}
                        ' The placeholder count comes from valueIndexes.Length, so adding a column
                        ' means adding its row index and its column name at the same position in
                        ' both lists.
                        strSql = "INSERT INTO balance_sheet(company_id,financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d,ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,ca_assets_held_for_sale,nca_long_term_receipts,nca_investment_in_realestate,nca_intangible_assets,nca_evident_fixed,nca_long_term_investments,nca_other_assets,cl_business_accounts_payable,cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities,cl_resources,cl_debts_related_to_assets_held_for_sale,ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,rsh_fund,rsh_raising_capital_in_process,rsh_spend_stocks,rsh_spend_treasury_stock,rsh_legal_reserve,rsh_other_savings,rsh_revaluation_surplus,rsh_difference_foreign_currency_translation,rsh_accumulated_profit,rsh_treasury_stock,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period,pli_income,pli_cost_of,pli_sales_administrative_general,pli_net_ooperating_income_expenses,pli_financial_costs,pli_net_nonoperating_income_expenses,pli_tax_profit_normal_activities,mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods,mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time,mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time) values(?,?" & String.Concat(Enumerable.Repeat(",?", valueIndexes.Length)) & ")"
                        myda = New OleDb.OleDbDataAdapter(strSql, con)
                        myda.SelectCommand.Parameters.AddWithValue("company_id", Company_ID)
                        myda.SelectCommand.Parameters.AddWithValue("financial_period", data(0))
                        For Each index In valueIndexes
                            ' Parsed with the invariant culture after "/" became ".", so "12/5"
                            ' reads as 12.5. A cell with any other text throws FormatException
                            ' before the INSERT runs, so no partial row is written.
                            myda.SelectCommand.Parameters.AddWithValue("p" & index.ToString(), Double.Parse(data(index), Globalization.CultureInfo.InvariantCulture))
                        Next
                        dst.Clear()
                        ' The INSERT runs through the adapter's SelectCommand; Fill executes it
                        ' and gets no rows back. Clearing dst first drops the empty lookup result.
                        myda.Fill(dst, "balance_sheet")
                        RadMessageBox.Show(Me, "اطلاعات با موفقیت ثبت شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                    Else
                        RadMessageBox.Show(Me, "اطلاعات سال " & data(0) & " قبلا برای این شرکت ثبت شده. در صورت نیاز سال را ویرایش کرده یا آن را حذف نموده و سپس مجددا اطلاعات جدید را ثبت نمایید", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                    End If
                Else
                    RadMessageBox.Show(Me, "لطفا سال مورد نظر را وارد نمایید", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                End If
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                Return
            End If
        Catch ex As Exception
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See importbtn_Click Sub")
        Finally
            ' Runs on every path, including the early Return, and closes the connection only if
            ' Open was reached.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub
#End Region

End Class
