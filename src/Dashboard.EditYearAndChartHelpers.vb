' Loads one company's balance-sheet year into an editable grid, styles and locks that grid's rows,
' deletes a year, and provides chart helpers for axis side, PNG export and contrast colors.
' fetch_complete_edit_company_year reads the period chosen in edityearlist, transposes the result
' and inserts heading and spacer rows at fixed positions. editgrid_CellFormatting keys its styling
' and read-only rules to those same positions, so the two must change together. The delete handler
' reads the period back from the grid's first row, then reloads the year list and the grid. Both
' database methods share the form-level con and strSql, and each closes con before it returns.
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports Telerik.WinControls.UI
Imports NesbathayeMali.Language
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Export
Imports Telerik.WinControls.Themes
Imports Telerik.Charting
Imports Telerik.Charting.Styles

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    Private Sub fetch_complete_edit_company_year()
        'Try to select all import of company year from database and show it on Gridview
        Try
            Dim ds As New DataSet
            Dim adapter As New OleDbDataAdapter
            ' With no year selected the method ends here without querying; Exit Sub inside Try
            ' still runs the Finally block.
            If edityearlist.SelectedIndex = -1 Then Exit Sub

            If con.State <> ConnectionState.Open Then con.Open()
            ' The company id is concatenated into the SQL, while the period goes through the ?
            ' placeholder. OleDb binds placeholders by position, so the parameter name added below
            ' is never matched against the text.
            strSql = "SELECT financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d,ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,ca_assets_held_for_sale,nca_long_term_receipts,nca_investment_in_realestate,nca_intangible_assets,nca_evident_fixed,nca_long_term_investments,nca_other_assets,cl_business_accounts_payable,cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities,cl_resources,cl_debts_related_to_assets_held_for_sale,ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,rsh_fund,rsh_raising_capital_in_process,rsh_spend_stocks,rsh_spend_treasury_stock,rsh_legal_reserve,rsh_other_savings,rsh_revaluation_surplus,rsh_difference_foreign_currency_translation,rsh_accumulated_profit,rsh_treasury_stock,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period,pli_income,pli_cost_of,pli_sales_administrative_general,pli_net_ooperating_income_expenses,pli_financial_costs,pli_net_nonoperating_income_expenses,pli_tax_profit_normal_activities,mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods,mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time,mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time FROM balance_sheet WHERE company_id=" + Company_ID.ToString + " AND financial_period=?"
            ds.Clear()
            adapter = New OleDbDataAdapter(strSql, con)
            adapter.SelectCommand.Parameters.AddWithValue("@financial_period", edityearlist.Items(edityearlist.SelectedIndex).Value.ToString)
            adapter.Fill(ds, "balance_sheet")
            Dim dttr As DataTable = TransposeTBL(ds.Tables(0))
            editgrid.DataSource = dttr

            ' Headers are copied from row 0 before any row is inserted, and every insert goes at
            ' index 1 or later, so row 0 and these headers stay as read. The first column gets 280
            ' instead of 180.
            For i = 0 To editgrid.Columns.Count - 1
                editgrid.Columns(i).MinWidth = 180
                If i = 0 Then
                    editgrid.Columns(i).MinWidth = 280
                End If
                editgrid.Columns(i).HeaderText = editgrid.Rows(0).Cells(i).Value.ToString
            Next

            ' Each InsertAt shifts every later row down by one, and the inserts run in ascending
            ' order, so each index is the row's final position counting the earlier inserts.
            ' Example: after headings at 1 and 2, positions 3 through 11 hold nine rows before the
            ' spacer at 12.
            Dim newrow As DataRow = dttr.NewRow()
            newrow(0) = "اطلاعات چندساله ترازنامه"
            dttr.Rows.InsertAt(newrow, 1)

            newrow = dttr.NewRow()
            newrow(0) = "دارایی های جاری"
            dttr.Rows.InsertAt(newrow, 2)

            newrow = dttr.NewRow()
            ' A single-space label marks a spacer row between groups.
            newrow(0) = " "
            dttr.Rows.InsertAt(newrow, 12)

            newrow = dttr.NewRow()
            newrow(0) = "دارایی های غیر جاری"
            dttr.Rows.InsertAt(newrow, 13)

            newrow = dttr.NewRow()
            newrow(0) = " "
            dttr.Rows.InsertAt(newrow, 20)

            newrow = dttr.NewRow()
            newrow(0) = "بدهی های جاری"
            dttr.Rows.InsertAt(newrow, 21)

            newrow = dttr.NewRow()
            newrow(0) = " "
            dttr.Rows.InsertAt(newrow, 32)

            newrow = dttr.NewRow()
            newrow(0) = "بدهی های غیر جاری"
            dttr.Rows.InsertAt(newrow, 33)

            newrow = dttr.NewRow()
            newrow(0) = " "
            dttr.Rows.InsertAt(newrow, 37)

            newrow = dttr.NewRow()
            newrow(0) = "حقوق صاحبان سهام"
            dttr.Rows.InsertAt(newrow, 38)

            newrow = dttr.NewRow()
            newrow(0) = " "
            dttr.Rows.InsertAt(newrow, 49)


            ' The final positions used here (0, 1, 2, 12, 13, 20, 21, 32, 33, 37, 38, 49, 54, 56,
            ' 58, 61, 65) are the cases in editgrid_CellFormatting. Moving one here without
            ' changing it there styles and unlocks the wrong row.
            newrow = dttr.NewRow()
            newrow(0) = "اطلاعات چندساله سود و زیان"
            dttr.Rows.InsertAt(newrow, 54)

            newrow = dttr.NewRow()
            newrow(0) = "کسر می شود"
            dttr.Rows.InsertAt(newrow, 56)

            newrow = dttr.NewRow()
            newrow(0) = "کسر می شود"
            dttr.Rows.InsertAt(newrow, 58)

            newrow = dttr.NewRow()
            newrow(0) = "اضافه (کسر) می شود"
            dttr.Rows.InsertAt(newrow, 61)

            newrow = dttr.NewRow()
            newrow(0) = "اطلاعات متفرقه"
            dttr.Rows.InsertAt(newrow, 65)

            ' Replaces the header taken from row 0 for the label column with a fixed caption.
            editgrid.Columns(0).HeaderText = "شرح"
            editgrid.CurrentRow = editgrid.Rows(0)
        Catch
            ' A failure is only logged; the grid keeps whatever was bound before the error.
            Logwrite("err: Please See fetch_complete_edit_company_year Sub")
        Finally
            ' Closes con whether this call opened it or it was already open.
            If con.State <> ConnectionState.Closed Then con.Close()
        End Try
    End Sub

    Private Sub editgrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles editgrid.CellFormatting
        Try
            ' Styling runs only while the flag at index 9 is set; a failure sets the error flag at
            ' the same index and leaves the cell with whatever was already applied.
            If UI_GridFormatting_active(9) = True Then
                ' Static creates the font once and shares it across every call instead of building
                ' one per cell.
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)

                Dim accentFore As Color = Color.MediumBlue
                Dim accentBack As Color = Color.AliceBlue
                Dim headingBack As Color = Color.YellowGreen
                Dim sectionBack As Color = Color.Lavender
                Dim sectionFore As Color = Color.DarkMagenta


                ' Cell elements are reused as the grid scrolls, so colors and font are reset on
                ' every call before the row-specific values apply; without this a heading's colors
                ' would carry over onto data rows.
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)

                ' The label column is always read-only. Column 1 is unlocked here and relocked by
                ' each case below, whichever cell of the row is being formatted.
                e.Row.Cells(0).ReadOnly = True

                e.Row.Cells(1).ReadOnly = False


                ' Rows 1, 54 and 65 are bold main headings on headingBack. Rows 2, 13, 21, 33 and
                ' 38 are group headings in accent colors. Spacers and rows 56, 58 and 61 get
                ' section colors. Row 0 is only bold. Every listed row has column 1 locked.
                Select Case e.CellElement.RowIndex
                    Case 0
                        e.CellElement.Font = BoldFont
                        e.Row.Cells(1).ReadOnly = True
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
            CellFormattingSubName_error(9) = True
        End Try
    End Sub

    Private Sub editdelinfobtn_Click(sender As System.Object, e As System.EventArgs) Handles editdelinfobtn.Click
        ' The Yes/No result is compared as a MsgBoxResult.
        Dim recdel As MsgBoxResult = RadMessageBox.Show(Me, "آیا از حذف اطلاعات اطمینان دارید؟", "پیام", MessageBoxButtons.YesNo, RadMessageIcon.Question)

        If recdel = MsgBoxResult.Yes Then
            Dim ds As New DataSet
            Dim adapter As New OleDbDataAdapter
            ' When SoftwareVersion is "3", the delete is skipped and only a message is shown.
            If SoftwareVersion <> "3" Then

                Try
                    con.Open()
                    strSql = "DELETE FROM balance_sheet WHERE company_id=" + Company_ID.ToString + " AND financial_period=?"
                    adapter = New OleDbDataAdapter(strSql, con)
                    ' The period comes from column 1 of grid row 0, the row
                    ' fetch_complete_edit_company_year leaves at the top. Every balance_sheet row
                    ' for this company and period matches the WHERE clause.
                    adapter.SelectCommand.Parameters.AddWithValue("@financial_period", editgrid.Rows(0).Cells(1).Value.ToString)
                    ' Fill runs the DELETE through the adapter's select command; no rows come back
                    ' into ds.
                    adapter.Fill(ds, "balance_sheet")
                    RadMessageBox.Show(Me, "اطلاعات با موفقیت حذف شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                Catch
                    RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
                    Logwrite("err: Please See editdelinfobtn_Click Sub")
                Finally
                    If con.State = ConnectionState.Open Then con.Close()
                    ' Runs after success or failure: reloads the year list, re-queries the grid
                    ' for whichever year is then selected, and then unbinds the grid.
                    fetch_edit_company_years()
                    fetch_complete_edit_company_year()
                    editgrid.DataSource = Nothing
                End Try
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swaps which Y axis is shown, primary or secondary; calling it twice returns the chart to its
    ''' starting state.
    ''' </summary>
    Private Sub RTL_LTR_Axis(ByVal chart As Object)
        Try
            ' chart is late-bound, so these members resolve at run time. A chart without
            ' PlotArea.YAxis and YAxis2 falls into the Catch and is only logged.
            If chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[True] Then
                ' With AutoScale off, copying the minimum, maximum and step makes the secondary
                ' axis repeat the primary scale: a primary of 0 to 100 in steps of 20 gives the
                ' same six ticks on the other side.
                chart.PlotArea.YAxis2.YAxisType = ChartYAxisType.Secondary
                chart.PlotArea.YAxis2.AutoScale = False
                chart.PlotArea.YAxis2.MinValue = chart.PlotArea.YAxis.MinValue
                chart.PlotArea.YAxis2.MaxValue = chart.PlotArea.YAxis.MaxValue
                chart.PlotArea.YAxis2.Step = chart.PlotArea.YAxis.Step
                chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.[True]
                chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[False]
                chart.PlotArea.YAxis2.Appearance.TextAppearance.TextProperties.Color = Color.Black
                chart.PlotArea.YAxis2.Appearance.MajorGridLines.Color = Color.LightGray
                ' Redraws so the axis swap takes effect right away.
                chart.UpdateGraphics()
            Else
                chart.PlotArea.YAxis.Visible = ChartAxisVisibility.[True]
                chart.PlotArea.YAxis2.Visible = ChartAxisVisibility.[False]
                chart.UpdateGraphics()
            End If
        Catch
            Logwrite("err: Please See RTL_LTR_Axis Sub")
        End Try
    End Sub

    Private Sub export_chart(ByVal chart As RadChart)
        Try
            Dim saveDialog As New SaveFileDialog
            saveDialog.DefaultExt = ".png"
            saveDialog.Filter = "Picture Files|*.png"
            ' Cancelling the dialog writes nothing; a failure while saving goes to the Catch,
            ' which shows an error and logs it.
            If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                chart.Save(saveDialog.FileName)
            End If
        Catch
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See export_chart Sub")
        End Try
    End Sub


    Private Function GetSecondColor(ByVal c As Color) As Color
        Try
            ' The plain average of R, G and B decides the direction. Color.YellowGreen (154, 205,
            ' 50) averages about 136.3, above 130, so it is darkened. Color.MediumBlue (0, 0, 205)
            ' averages about 68.3, so it is lightened.
            Dim lux As Double = (Convert.ToInt32(c.R) + Convert.ToInt32(c.B) + Convert.ToInt32(c.G)) / 3
            If lux > 130 Then
                Return Make_Darker(c)
            Else
                Return Make_lighter(c)
            End If
        Catch
            ' After an exception the function falls through and returns the default Color value.
            Logwrite("err: Please See GetSecondColor Sub")
        End Try
    End Function

    ''' <summary>
    ''' Uses the standard WinForms ControlPaint shading; after an exception it returns the default
    ''' Color value.
    ''' </summary>
    Private Function Make_Darker(ByVal c As Color) As Color
        Try
            Return ControlPaint.Dark(c)
        Catch
            Logwrite("err: Please See Make_Darker Sub")
        End Try
    End Function

    ''' <summary>
    ''' Mirror of Make_Darker, using ControlPaint.Light, with the same default Color return after an
    ''' exception.
    ''' </summary>
    Private Function Make_lighter(ByVal c As Color) As Color
        Try
            Return ControlPaint.Light(c)
        Catch
            Logwrite("err: Please See Make_lighter Sub")
        End Try

    End Function

End Class
