' Drives the financial-ratio grid and the balance-sheet edit page of the dashboard form.
' Double-clicking a ratio row opens a detail page chosen by a fixed row-to-page table, and the two
' CellFormatting handlers style rows by fixed row numbers, so rows must keep their positions. The
' data methods share the form's con connection and strSql field: each opens con, fills a DataSet
' through OleDb and closes con in Finally. On the edit page, changing company reloads edityearlist
' and clears editgrid, and clicking a year calls fetch_complete_edit_company_year.
' editinfobtn_Click then writes 85 grid rows back as one UPDATE keyed by Company_ID and the period
' in row 0.
Imports System.Data.OleDb
Imports Telerik.WinControls

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Maps a double-clicked row to a page index. Rows 1, 9, 20, 26, 35, 40 and 46 have no case,
    ''' and nothing happens for them; they are the rows nesbathagrid_CellFormatting draws bold as
    ''' headings. The offset from row to page therefore drops by one after each such row: rows 2–8
    ''' open pages 10–16, rows 10–19 open 17–26, and so on down to rows 47–52, which open 49–54. For
    ''' example, row 27 opens page 32. Rows above 52 do nothing.
    ''' </summary>
    Private Sub nesbathagrid_CellDoubleClick(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles nesbathagrid.CellDoubleClick
        Try
            ' Only the first column reacts, and row 0 is never matched. An index past the end of
            ' pages.Pages throws, and the Catch below logs it.
            If e.RowIndex > 0 And e.ColumnIndex = 0 Then
                Select Case e.RowIndex
                    Case 2
                        pages.SelectedPage = pages.Pages.Item(10)
                    Case 3
                        pages.SelectedPage = pages.Pages.Item(11)
                    Case 4
                        pages.SelectedPage = pages.Pages.Item(12)
                    Case 5
                        pages.SelectedPage = pages.Pages.Item(13)
                    Case 6
                        pages.SelectedPage = pages.Pages.Item(14)
                    Case 7
                        pages.SelectedPage = pages.Pages.Item(15)
                    Case 8
                        pages.SelectedPage = pages.Pages.Item(16)
                    Case 10
                        pages.SelectedPage = pages.Pages.Item(17)
                    Case 11
                        pages.SelectedPage = pages.Pages.Item(18)
                    Case 12
                        pages.SelectedPage = pages.Pages.Item(19)
                    Case 13
                        pages.SelectedPage = pages.Pages.Item(20)
                    Case 14
                        pages.SelectedPage = pages.Pages.Item(21)
                    Case 15
                        pages.SelectedPage = pages.Pages.Item(22)
                    Case 16
                        pages.SelectedPage = pages.Pages.Item(23)
                    Case 17
                        pages.SelectedPage = pages.Pages.Item(24)
                    Case 18
                        pages.SelectedPage = pages.Pages.Item(25)
                    Case 19
                        pages.SelectedPage = pages.Pages.Item(26)
                    Case 21
                        pages.SelectedPage = pages.Pages.Item(27)
                    Case 22
                        pages.SelectedPage = pages.Pages.Item(28)
                    Case 23
                        pages.SelectedPage = pages.Pages.Item(29)
                    Case 24
                        pages.SelectedPage = pages.Pages.Item(30)
                    Case 25
                        pages.SelectedPage = pages.Pages.Item(31)
                    Case 27
                        pages.SelectedPage = pages.Pages.Item(32)
                    Case 28
                        pages.SelectedPage = pages.Pages.Item(33)
                    Case 29
                        pages.SelectedPage = pages.Pages.Item(34)
                    Case 30
                        pages.SelectedPage = pages.Pages.Item(35)
                    Case 31
                        pages.SelectedPage = pages.Pages.Item(36)
                    Case 32
                        pages.SelectedPage = pages.Pages.Item(37)
                    Case 33
                        pages.SelectedPage = pages.Pages.Item(38)
                    Case 34
                        pages.SelectedPage = pages.Pages.Item(39)
                    Case 36
                        pages.SelectedPage = pages.Pages.Item(40)
                    Case 37
                        pages.SelectedPage = pages.Pages.Item(41)
                    Case 38
                        pages.SelectedPage = pages.Pages.Item(42)
                    Case 39
                        pages.SelectedPage = pages.Pages.Item(43)
                    Case 41
                        pages.SelectedPage = pages.Pages.Item(44)
                    Case 42
                        pages.SelectedPage = pages.Pages.Item(45)
                    Case 43
                        pages.SelectedPage = pages.Pages.Item(46)
                    Case 44
                        pages.SelectedPage = pages.Pages.Item(47)
                    Case 45
                        pages.SelectedPage = pages.Pages.Item(48)
                    Case 47
                        pages.SelectedPage = pages.Pages.Item(49)
                    Case 48
                        pages.SelectedPage = pages.Pages.Item(50)
                    Case 49
                        pages.SelectedPage = pages.Pages.Item(51)
                    Case 50
                        pages.SelectedPage = pages.Pages.Item(52)
                    Case 51
                        pages.SelectedPage = pages.Pages.Item(53)
                    Case 52
                        pages.SelectedPage = pages.Pages.Item(54)
                End Select
            End If
        Catch ex As Exception
            ' A failed jump is written to the log only, and the current page stays selected.
            Logwrite("err: Please See nesbathagrid_CellDoubleClick Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Restyles one ratio-grid cell at a time. It only runs while flag 7 of
    ''' UI_GridFormatting_active is True.
    ''' </summary>
    Private Sub nesbathagrid_CellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles nesbathagrid.CellFormatting
        Try
            If UI_GridFormatting_active(7) = True Then
                ' Static makes the bold font a single object reused across calls instead of a new
                ' Font per cell.
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim headingBack As Color = Color.YellowGreen

                ' Each cell's fill, colours and local font are reset first, because the grid
                ' reuses cell elements while scrolling. Without the reset, heading styles would
                ' appear on ordinary rows.
                e.CellElement.DrawFill = False
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(Telerik.WinControls.UI.LightVisualElement.FontProperty, ValueResetFlags.Local)

                ' Only header-row cells may show an image, and only when the matching row-0 cell's
                ' Tag is True.
                If e.RowIndex <> 0 Then
                    e.CellElement.Image = Nothing
                ElseIf nesbathagrid.Rows(0).Cells(e.ColumnIndex).Tag = True Then
                    e.CellElement.Image = My.Resources._select
                End If

                ' Row 0 is the yellow-green heading. Rows 1, 9, 20, 26, 35, 40 and 46 are bold
                ' section rows with a filled but transparent background.
                Select Case e.CellElement.RowIndex
                    Case 0
                        e.CellElement.DrawFill = True
                        e.CellElement.BackColor = headingBack
                        e.CellElement.Font = BoldFont
                    Case 1
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 9
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 20
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 26
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 35
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 36
                        If e.CellElement.ColumnIndex > 0 Then
                            ' Rows 36, 37, 48 and 51 show their value columns as whole numbers
                            ' with group separators. For example, "1234567.8" displays as
                            ' "1,234,568" under a culture that uses commas. The text must parse as
                            ' a number in the current culture; otherwise the Catch takes over.
                            e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, System.Globalization.NumberStyles.Any), "N0")
                        End If
                    Case 37
                        If e.CellElement.ColumnIndex > 0 Then
                            e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, System.Globalization.NumberStyles.Any), "N0")
                        End If
                    Case 40
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 46
                        e.CellElement.DrawFill = True
                        e.CellElement.Font = BoldFont
                    Case 48
                        If e.CellElement.ColumnIndex > 0 Then
                            e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, System.Globalization.NumberStyles.Any), "N0")
                        End If
                    Case 51
                        If e.CellElement.ColumnIndex > 0 Then
                            e.CellElement.Value = Format(Double.Parse(e.CellElement.Value.ToString, System.Globalization.NumberStyles.Any), "N0")
                        End If
                End Select
            End If
        Catch ex As Exception
            ' The failure is recorded in slot 7 of CellFormattingSubName_error rather than shown,
            ' so one bad cell doesn't raise a message during painting.
            CellFormattingSubName_error(7) = True
        End Try
    End Sub

    ''' <summary>
    ''' The ratios are reloaded only while the ratio page is the selected page. Its title is matched
    ''' as literal text, so renaming the page stops the reload.
    ''' </summary>
    Private Sub nesbathacomp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles nesbathacomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "نسبت های مالی" Then fetch_nesbatha()
    End Sub

    ''' <summary>
    ''' Styles the rows of InstGrid and sets which cells can be edited, gated by flag 8. Unlike the
    ''' ratio grid, DrawFill stays on for every cell.
    ''' </summary>
    Private Sub InstGrid_CellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles InstGrid.CellFormatting
        Try
            If UI_GridFormatting_active(8) = True Then
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim accentFore As Color = Color.MediumBlue
                Dim accentBack As Color = Color.AliceBlue
                Dim headingBack As Color = Color.YellowGreen
                Dim sectionBack As Color = Color.Lavender
                Dim sectionFore As Color = Color.DarkMagenta
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(Telerik.WinControls.UI.LightVisualElement.FontProperty, ValueResetFlags.Local)
                ' Column 0 is always locked. Column 1 is unlocked here and then relocked for every
                ' styled row except row 0. Because ReadOnly is set on the row's data cells, the
                ' setting outlasts the visual element.
                e.Row.Cells(0).ReadOnly = True
                e.Row.Cells(1).ReadOnly = False

                ' There are three styles. Rows 1, 54 and 65 are bold yellow-green headings. Rows
                ' 2, 13, 21, 33 and 38 use the blue accent. Rows 12, 20, 32, 37, 49, 56, 58 and 61
                ' use the lavender section style. Together with row 0, these are the same row
                ' numbers that editinfobtn_Click lists in textrows.
                Select Case e.CellElement.RowIndex
                    Case 0
                        ' Row 0 is only made bold, so its column 1 stays editable.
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
        Catch ex As Exception
            ' Formatting errors for this grid are flagged in slot 8 of
            ' CellFormattingSubName_error.
            CellFormattingSubName_error(8) = True
        End Try
    End Sub

    ''' <summary>
    ''' Sets the period label from the days value of the dovre row with the highest ID.
    ''' </summary>
    Private Sub fetch_dovrezamani()
        Try
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter
            con.Open()
            ' Ordering by ID descending with top 1 takes the most recently added period setting,
            ' not the largest days value.
            strSql = "SELECT top 1 days FROM dovre order by ID desc"
            da = New OleDbDataAdapter(strSql, con)
            da.Fill(ds, "dovre")
            ' An empty dovre table makes Rows(0) throw. The Catch then shows the error message,
            ' and the label keeps its old text.
            Dim dovrevalue As Int32 = ds.Tables(0).Rows(0).Item(0)
            ' 365, 186 and 93 select the one-year, six-month and three-month labels. Any other
            ' value falls back to the one-year label, the same as 365.
            If dovrevalue = 365 Then
                tabdovrezamani_com.Text = "دوره یکساله"
                Exit Sub
            ElseIf dovrevalue = 186 Then
                tabdovrezamani_com.Text = "دوره شش ماهه"
                Exit Sub
            ElseIf dovrevalue = 93 Then
                tabdovrezamani_com.Text = "دوره سه ماهه"
                Exit Sub
            Else
                tabdovrezamani_com.Text = "دوره یکساله"
            End If
            ' Exit Sub inside Try still runs Finally, so every path closes con.
            Exit Sub
        Catch ex As Exception
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا مجددا تلاش نمایید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_dovrezamani Sub")
            Exit Sub
        Finally
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the financial periods of the current Company_ID, newest first, in edityearlist. A
    ''' company with no balance_sheet rows leaves the list bound to an empty table.
    ''' </summary>
    Private Sub fetch_edit_company_years()
        Try
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter
            con.Open()
            strSql = "SELECT financial_period FROM balance_sheet WHERE company_id=" & Company_ID.ToString & " order by financial_period desc"
            da = New OleDbDataAdapter(strSql, con)
            da.Fill(ds, "balance_sheet")
            ' Binding the whole table and naming the column in DisplayMember makes each list item
            ' show its financial_period.
            edityearlist.DataSource = ds.Tables(0)
            edityearlist.DisplayMember = "financial_period"
        Catch ex As Exception
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا مجددا تلاش نمایید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_edit_company_years Sub")
            Exit Sub
        Finally
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The full year is loaded only when the edit page is the selected page, so clicks made while
    ''' another page is shown are ignored.
    ''' </summary>
    Private Sub edityearlist_ItemMouseClick(sender As Object, e As Telerik.WinControls.UI.ListViewItemEventArgs) Handles edityearlist.ItemMouseClick
        If pages.SelectedPage.Text = "ویرایش اطلاعات" Then fetch_complete_edit_company_year()
    End Sub

    ''' <summary>
    ''' Reads 85 rows from column 1 of editgrid, cleans them into numbers, and writes them to the
    ''' balance_sheet row of the current company and the period in row 0.
    ''' </summary>
    Private Sub editinfobtn_Click(sender As Object, e As EventArgs) Handles editinfobtn.Click
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        Try
            ' When SoftwareVersion is "3", only an information message is shown and nothing is
            ' written.
            If SoftwareVersion <> "3" Then
                Dim editmali(84) As String
                ' These rows hold labels or the period itself, so they skip the numeric check. No
                ' other rows are skipped, and none of them except row 0 goes into the UPDATE.
                ' Every other index from 3 to 84 supplies exactly one column.
                Dim textrows() As Integer = {0, 1, 2, 12, 13, 20, 21, 32, 33, 37, 38, 49, 54, 56, 58, 61, 65}
                Dim parsed As Double
                ' editgrid must have at least 85 rows. Fewer rows throw in Rows(i), and the Catch
                ' reports the error.
                For i As Byte = 0 To 84
                    ' Strips spaces, thousands commas and parentheses, and turns "/" into a
                    ' decimal point; parentheses mark a negative figure. For example, "(1,234/5)"
                    ' becomes "-1234.5". A cell whose Value is Nothing throws here and is reported
                    ' through the Catch.
                    editmali(i) = editgrid.Rows(i).Cells(1).Value.ToString.Replace(" ", "").Replace(",", "").Replace("(", "").Replace(")", "").Replace("/", ".")
                    ' The check for "(" reads the original cell text, because the cleaned copy has
                    ' already lost its parentheses.
                    If editgrid.Rows(i).Cells(1).Value.ToString.Contains("(") Then editmali(i) = "-" & editmali(i)
                    ' A blank cell is stored as 0.
                    If editmali(i).Length = 0 Then editmali(i) = "0"
                    ' Parsing uses the invariant culture, because the cleaning above has already
                    ' turned the decimal mark into ".". For example, "12a" in row 5 throws, and
                    ' the Catch reports it. The whole loop finishes before con is opened, so a bad
                    ' cell means nothing is written.
                    If Array.IndexOf(textrows, CInt(i)) < 0 AndAlso Not Double.TryParse(editmali(i), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, parsed) Then
                        Throw New FormatException()
                    End If
                Next i

                ' Each cleaned numeric string is placed into the SQL text as it stands, in
                ' invariant form. Only financial_period goes through the ? placeholder.
                con.Open()
                strSql = "UPDATE balance_sheet SET ca_cash_inventory=" & editmali(3) & ",ca_short_term_investments=" & editmali(4) & _
                ",ca_accounts_commercial_d=" & editmali(5) & ",ca_crave_fmcompanies=" & editmali(6) & _
                ",ca_crave_fvcompanies=" & editmali(7) & ",cao_accounts_receivables=" & editmali(8) & _
                ",ca_iom_goods=" & editmali(9) & ",ca_orders_prepayments=" & editmali(10) & _
                ",ca_assets_held_for_sale=" & editmali(11) & ",nca_long_term_receipts=" & editmali(14) & _
                ",nca_investment_in_realestate=" & editmali(15) & ",nca_intangible_assets=" & editmali(16) & _
                ",nca_evident_fixed=" & editmali(17) & ",nca_long_term_investments=" & editmali(18) & _
                ",nca_other_assets=" & editmali(19) & ",cl_business_accounts_payable=" & editmali(22) & _
                ",cl_debt_tmember_companies=" & editmali(23) & ",cl_debt_tother_companies=" & editmali(24) & _
                ",clo_accounts_documents_paid=" & editmali(25) & ",cl_prereceptions=" & editmali(26) & _
                ",cl_tax_saving=" & editmali(27) & ",cl_proposed_payable_dividends=" & editmali(28) & _
                ",cl_received_financial_facilities=" & editmali(29) & ",cl_resources=" & editmali(30) & _
                ",cl_debts_related_to_assets_held_for_sale=" & editmali(31) & ",ncl_long_term_payables_accounts=" & editmali(34) & _
                ",ncl_long_term_financial_facility=" & editmali(35) & ",ncl_save_employee_benefits=" & editmali(36) & _
                ",rsh_fund=" & editmali(39) & ",rsh_raising_capital_in_process=" & editmali(40) & _
                ",rsh_spend_stocks=" & editmali(41) & ",rsh_spend_treasury_stock=" & editmali(42) & _
                ",rsh_legal_reserve=" & editmali(43) & ",rsh_other_savings=" & editmali(44) & _
                ",rsh_revaluation_surplus=" & editmali(45) & ",rsh_difference_foreign_currency_translation=" & editmali(46) & _
                ",rsh_accumulated_profit=" & editmali(47) & ",rsh_treasury_stock=" & editmali(48) & _
                ",ap_first_financial_period=" & editmali(50) & ",ap_end_financial_period=" & editmali(51) & _
                ",ar_first_financial_period=" & editmali(52) & ",ar_end_financial_period=" & editmali(53) & _
                ",pli_income=" & editmali(55) & _
                ",pli_cost_of=" & editmali(57) & _
                ",pli_sales_administrative_general=" & editmali(59) & ",pli_net_ooperating_income_expenses=" & editmali(60) & _
                ",pli_financial_costs=" & editmali(62) & ",pli_net_nonoperating_income_expenses=" & editmali(63) & _
                ",pli_tax_profit_normal_activities=" & editmali(64) & ",mi_purchase_assets=" & editmali(66) & _
                ",mi_cash_operations=" & editmali(67) & ",mi_long_term_debt_repayment=" & editmali(68) & _
                ",mi_cash_payable=" & editmali(69) & ",mi_interest_paid_facilities=" & editmali(70) & _
                ",mi_inventory_goods=" & editmali(71) & ",mi_inventory_semi_manufactured_goods=" & editmali(72) & _
                ",mi_inventory_materials=" & editmali(73) & ",mi_inventory_first_time_made_goods=" & editmali(74) & _
                ",mi_inventory_end_time_made_goods=" & editmali(75) & ",mi_number_shares=" & editmali(76) & _
                ",mi_income_from_investment=" & editmali(77) & _
                ",mi_cost_selling_goods=" & editmali(78) & ",mi_inventory_goods_first_time=" & editmali(79) & _
                ",mi_inventory_goods_end_time=" & editmali(80) & ",mi_inventory_materials_first_time=" & editmali(81) & _
                ",mi_inventory_materials_end_time=" & editmali(82) & ",mi_inv_semi_manufactured_goods_first_time=" & editmali(83) & _
                ",mi_inv_semi_manufactured_goods_end_time=" & editmali(84) & " WHERE company_id=" & Company_ID.ToString & " AND financial_period=?"
                ' OleDb fills ? placeholders by position, so the name "@financial_period" doesn't
                ' bind anything. Only the order of Parameters matters.
                da.SelectCommand = New OleDbCommand(strSql, con)
                da.SelectCommand.Parameters.AddWithValue("@financial_period", editmali(0))
                ' Fill runs the UPDATE through the adapter. The statement returns no rows, so ds
                ' stays empty.
                da.Fill(ds)
                ' The message names the period taken from row 0 of the grid.
                RadMessageBox.Show(Me, "اطلاعات سال  " & editmali(0) & " با موفقیت ویرایش شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If

            ' Leaving here still runs Finally, which closes con after a successful update.
            Exit Sub
        Catch ex As Exception
            ' Reached by a bad number, a missing cell value, a short grid or a database error. The
            ' validation errors happen before con.Open, so they leave the table untouched.
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See  editinfobtn_Click Sub")
            Exit Sub
        Finally
            ' Here con is closed only when it is Open, while the other methods close it whenever
            ' it is not Closed.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' On the edit page, a new company reloads the year list. It also unbinds editgrid, so the rows
    ''' of the previous company's year are no longer shown or available to save.
    ''' </summary>
    Private Sub editcomp_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles editcomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "ویرایش اطلاعات" Then
            fetch_edit_company_years()
            editgrid.DataSource = Nothing
        End If
    End Sub

End Class
