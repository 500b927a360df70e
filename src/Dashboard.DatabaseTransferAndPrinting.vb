' Copies company and balance-sheet data from a user-chosen Access .mdb file into the application's
' own database. It also prints report grids through a Telerik print preview that shares one header
' and footer layout. The import first reads both source tables into DataTables over its own
' connection. It then empties the target tables over the form's shared connection con and
' reinserts every row using positional parameters. printReport is the one print path: each Print
' button's Click handler passes it one grid and two control texts for the headers. When
' SoftwareVersion equals "3", both the import and printing are skipped and an info message is
' shown instead.
Imports System.Text
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports System.Data.OleDb
Imports Telerik.WinControls.Export
Imports Telerik.WinControls.Primitives
Imports System.Data.DataTableExtensions
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Replaces the contents of company and balance_sheet with those of the chosen file rather than
    ''' merging them. A failure at any point closes both connections, shows an error box and writes
    ''' a log line naming this Sub.
    ''' </summary>
    Private Sub importbtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importbtn3.Click
        ' Declared outside the Try so the Catch can close it. It stays Nothing if an exception
        ' occurs before a file is opened, which is why the Catch checks IsNot Nothing.
        Dim importCon As OleDb.OleDbConnection = Nothing
        Try
            If SoftwareVersion <> "3" Then
                ' Nothing is read or changed until the user answers Yes here and then picks a
                ' file; a No or a cancelled file dialog ends the handler without a message.
                Dim dialogAnswer As System.Windows.Forms.DialogResult = RadMessageBox.Show(Me, "آیا از انجام این کار اطمینان دارید؟", "پیام", Windows.Forms.MessageBoxButtons.YesNo, Telerik.WinControls.RadMessageIcon.Question)
                If dialogAnswer = Windows.Forms.DialogResult.Yes Then
                    Dim openDialog As New OpenFileDialog
                    openDialog.Filter = "Access Database|*.mdb"
                    If openDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' ImportPath is a form-level field, so the chosen path outlives this call
                        ' and is visible to other code of the form.
                        ImportPath = openDialog.FileName
                        Dim dt_com As New DataTable
                        Dim dt_bs As New DataTable
                        Dim imp_bs As New DataTable
                        ' The Jet 4.0 provider opens the .mdb with a database password. A source
                        ' file that does not accept this password makes Open throw, and the Catch
                        ' reports it.
                        importCon = New OleDb.OleDbConnection("Provider = Microsoft.jet.OLEDB.4.0;Data Source = " + ImportPath + ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
                        ' This column list must stay identical, name for name and in the same
                        ' order, to the INSERT column list below, because values are copied by
                        ' position and not by name.
                        Dim da_bs As New OleDbDataAdapter("select company_id,financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d,ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,nca_evident_fixed,nca_long_term_investments,nca_other_assets,cl_business_accounts_payable,cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities,ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,rsh_fund,rsh_legal_reserve,rsh_other_savings,rsh_accumulated_profit,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period,pli_income,pli_cost_of,pli_sales_administrative_general,pli_net_ooperating_income_expenses,pli_financial_costs,pli_net_nonoperating_income_expenses,pli_tax_profit_normal_activities,mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods,mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time,mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time from balance_sheet", importCon)
                        ' Both source tables are read fully into memory, each inside its own
                        ' Open/Close, before anything in the target is changed. So an unreadable
                        ' source fails before any rows are deleted.
                        importCon.Open()
                        da_bs.Fill(imp_bs)
                        importCon.Close()
                        Dim da_com As New OleDbDataAdapter("select ID,name,comments FROM company", importCon)
                        importCon.Open()
                        da_com.Fill(dt_com)
                        importCon.Close()
                        ' From here the shared connection con stays open for every delete and
                        ' insert and is closed once at the end. No transaction is used, so each
                        ' statement takes effect as soon as it runs.
                        con.Open()
                        ' Deleting from company comes first, which leaves that table empty before
                        ' its AutoNumber seed is reset below.
                        Dim cmd_del As String = "DELETE FROM company"
                        Using cmd As New OleDbCommand(cmd_del, con)
                            cmd.ExecuteNonQuery()
                        End Using
                        ' Resets the AutoNumber seed of company.ID to start at 1 with step 1 on
                        ' the now empty table. The inserts below still write each ID explicitly,
                        ' so every company keeps its source ID and balance_sheet.company_id keeps
                        ' pointing at the same company.
                        cmd_del = "ALTER TABLE company ALTER COLUMN ID COUNTER(1,1)"
                        Using cmd As New OleDbCommand(cmd_del, con)
                            cmd.ExecuteNonQuery()
                        End Using
                        ' Balance-sheet rows are removed as a whole too, so after the import only
                        ' rows from the source file remain in either table.
                        cmd_del = "DELETE FROM balance_sheet"
                        Using cmd As New OleDbCommand(cmd_del, con)
                            cmd.ExecuteNonQuery()
                        End Using
                        Dim insertSql As StringBuilder
                        ' Company rows are inserted before balance_sheet rows. An empty source
                        ' company table simply skips this block and leaves company empty.
                        If dt_com.Rows.Count <> 0 Then
                            For i = 0 To dt_com.Rows.Count - 1
                                insertSql = New StringBuilder
                                insertSql.Append("INSERT INTO company (ID,name,comments) values(")
                                ' Adds one ? per fetched column and omits the comma after the last
                                ' one. With the three columns ID, name and comments the text
                                ' becomes INSERT INTO company (ID,name,comments) values(?,?,?);
                                ' and matches the three-name column list.
                                For j = 0 To dt_com.Columns.Count - 1
                                    If j = dt_com.Columns.Count - 1 Then
                                        insertSql.Append("?")
                                    Else
                                        insertSql.Append("?,")
                                    End If
                                Next
                                insertSql.Append("); ")
                                Using cmd As New OleDbCommand(insertSql.ToString, con)
                                    For j = 0 To dt_com.Columns.Count - 1
                                        ' OleDb binds ? placeholders by position, so the @p names
                                        ' are labels only. Parameter j must carry column j of the
                                        ' row, which is why values are added in the same column
                                        ' order as the placeholders.
                                        cmd.Parameters.AddWithValue("@p" & j, dt_com.Rows(i)(j))
                                    Next
                                    cmd.ExecuteNonQuery()
                                End Using
                            Next
                        End If
                        ' Same scheme for balance_sheet. The placeholder count comes from the
                        ' fetched columns, so it equals the number of names in the INSERT list
                        ' only while both lists stay identical.
                        If imp_bs.Rows.Count <> 0 Then
                            For i = 0 To imp_bs.Rows.Count - 1
                                insertSql = New StringBuilder
                                insertSql.Append("INSERT INTO balance_sheet (company_id,financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d,ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,nca_evident_fixed,nca_long_term_investments,nca_other_assets,cl_business_accounts_payable,cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities,ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,rsh_fund,rsh_legal_reserve,rsh_other_savings,rsh_accumulated_profit,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period,pli_income,pli_cost_of,pli_sales_administrative_general,pli_net_ooperating_income_expenses,pli_financial_costs,pli_net_nonoperating_income_expenses,pli_tax_profit_normal_activities,mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods,mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time,mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time) values(")
                                For j = 0 To imp_bs.Columns.Count - 1
                                    If j = imp_bs.Columns.Count - 1 Then
                                        insertSql.Append("?")
                                    Else
                                        insertSql.Append("?,")
                                    End If
                                Next
                                insertSql.Append("); ")
                                ' Each row gets its own command and parameter set, and the command
                                ' is disposed before the next row is built.
                                Using cmd As New OleDbCommand(insertSql.ToString, con)
                                    For j = 0 To imp_bs.Columns.Count - 1
                                        cmd.Parameters.AddWithValue("@p" & j, imp_bs.Rows(i)(j))
                                    Next
                                    cmd.ExecuteNonQuery()
                                End Using
                            Next
                        End If
                        ' The target connection is closed before the refresh and the success box,
                        ' so those run with con already released.
                        con.Close()
                        refresh_Companies()
                        RadMessageBox.Show(Me, "اطلاعات با موفقیت منتقل شد", "پیام", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
                    End If
                End If
            Else
                ' Shown instead of running any import when SoftwareVersion is "3".
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
            End If
        Catch
            ' Closing an OleDbConnection that is already closed does not throw. So both Close
            ' calls here are harmless whichever step failed.
            If importCon IsNot Nothing Then importCon.Close()
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا فایل اطلاعات را بررسی کرده و پس از اطمینان مجددا تلاش نمایید", "پیام", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            Logwrite("err: Please See " & "importbtn3_Click" & " Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Shows a print preview of a grid with the given middle and right header texts.
    ''' AssociatedObject is typed Object, so Columns, Rows, Cells and Name are resolved by late
    ''' binding at run time, and the caller must pass a grid that exposes them.
    ''' </summary>
    Private Sub printReport(ByVal AssociatedObject As Object, ByVal MiddleHeader As String, ByVal RightHeader As String)
        Try
            If SoftwareVersion <> "3" Then
                ' Margins of 25 on every side, in the hundredths of an inch that
                ' System.Drawing.Printing uses, i.e. a quarter inch.
                Dim docMargins As System.Drawing.Printing.Margins = New System.Drawing.Printing.Margins(25, 25, 25, 25)
                Dim doc As New RadPrintDocument
                doc.Margins = docMargins
                doc.HeaderHeight = 48
                doc.HeaderFont = New Font("tahoma", 10)
                ' Loads logo.png from the application folder. A missing or unreadable file makes
                ' FromFile throw, and the Catch shows the print error.
                doc.Logo = Image.FromFile(IO.Path.Combine(Application.StartupPath, "logo.png"))
                ' The [Logo] token puts the image set in Logo into the left header slot, while the
                ' middle and right slots carry the caller's texts.
                doc.LeftHeader = "[Logo]"
                doc.MiddleHeader = MiddleHeader
                doc.RightHeader = RightHeader
                doc.FooterFont = New Font("tahoma", 7)
                doc.LeftFooter = "http://www.vendor.example/product"
                doc.RightFooter = "نرم افزار آنالیز مالی شیفان"
                ' Binding the grid to the document is what makes the preview render that grid's
                ' rows and visible columns.
                doc.AssociatedObject = AssociatedObject

                Dim dialog As RadPrintPreviewDialog = New RadPrintPreviewDialog(doc)
                Dim col As Integer
                ' Column 0 is never hidden. Every other column stays visible only if its cell in
                ' the first row has a Tag equal to True. Example: with four columns and only row
                ' 0, column 2 tagged, columns 1 and 3 are hidden and the preview shows columns 0
                ' and 2.
                Dim istagexist As Boolean = False
                For col = 1 To AssociatedObject.Columns.Count - 1
                    ' Reading Rows(0) needs at least one row. An empty grid throws here, and the
                    ' Catch shows the print error.
                    If AssociatedObject.Rows(0).Cells(col).Tag = True Then
                        istagexist = True
                    Else
                        AssociatedObject.Columns(col).IsVisible = False
                    End If
                Next
                ' When no column is tagged, the hiding above is undone so the whole grid prints
                ' rather than column 0 alone.
                If istagexist = False Then
                    For col = 1 To AssociatedObject.Columns.Count - 1
                        AssociatedObject.Columns(col).IsVisible = True
                    Next
                End If
                ' ShowDialog blocks until the preview closes, so the column visibility chosen
                ' above holds for the whole preview and any printing from it.
                dialog.ShowDialog()
                ' Makes every column from 1 onward visible again, so the on-screen grid returns to
                ' its full layout after the preview.
                For col = 1 To AssociatedObject.Columns.Count - 1
                    AssociatedObject.Columns(col).IsVisible = True
                Next
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Info)
            End If
        Catch
            RadMessageBox.Show(Me, "خطایی در چاپ گزارش رخ داده است.", "پیام", Windows.Forms.MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
            ' Logs the grid's Name so the failing report can be identified from the log line.
            Logwrite("err: Please See " & AssociatedObject.Name.ToString & "Print Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Each Print handler below passes its report grid, then the Text of a _comp-suffixed control
    ''' as the middle header and the Text of a report-named control as the right header. Adding a
    ''' report means adding one more handler of this shape.
    ''' </summary>
    Private Sub nesbathaprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbathaprint.Click
        printReport(nesbathagrid, nesbathacomp.Text, nesbatha.Text)
    End Sub
    ''' <summary>
    ''' The grid and comp control here are named nesbatforje while the button and right-header
    ''' control are named forgetadafoei. Any renaming must keep the pairings exactly as written.
    ''' </summary>
    Private Sub forgetadafoeiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles forgetadafoeiPrint.Click
        printReport(nesbatforje_grid, nesbatforje_comp.Text, forgetadafoei.Text)
    End Sub
    Private Sub taraznamePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taraznamePrint.Click
        printReport(taraznamegrid, taraznamecomp.Text, tarazname.Text)
    End Sub
    Private Sub soodozianPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodozianPrint.Click
        printReport(soodoziangrid, soodoziancomp.Text, soodozian.Text)
    End Sub
    Private Sub motefareghePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motefareghePrint.Click
        printReport(motefareghegrid, motefareghecomp.Text, motefareghe.Text)
    End Sub
    Private Sub taraznamehammeghyasPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taraznamehammeghyasPrint.Click
        printReport(taraznamehammeghyasgrid, taraznamehammeghyascomp.Text, taraznamehammeghyas.Text)
    End Sub
    Private Sub soodozianhammeghyasPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodozianhammeghyasPrint.Click
        printReport(soodozianhammeghyasgrid, soodozianhammeghyascomp.Text, soodozianhammeghyas.Text)
    End Sub
    Private Sub nesbatjariPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatjariPrint.Click
        printReport(nesbatjari_grid, nesbatjari_comp.Text, nesbatjari.Text)
    End Sub
    Private Sub nesbataniPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbataniPrint.Click
        printReport(nesbatani_grid, nesbatani_comp.Text, nesbatani.Text)
    End Sub
    Private Sub nesbatnaghdinegiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatnaghdinegiPrint.Click
        printReport(nesbatnaghdinegi_grid, nesbatnaghdinegi_comp.Text, nesbatnaghdinegi.Text)
    End Sub
    ''' <summary>
    ''' The button and right-header control are named daraeijari, but the grid and comp control
    ''' carry the nesbatdaraeijari name.
    ''' </summary>
    Private Sub daraeijariPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daraeijariPrint.Click
        printReport(nesbatdaraeijari_grid, nesbatdaraeijari_comp.Text, daraeijari.Text)
    End Sub
    ''' <summary>
    ''' The button is named kefayatnaghd, but it prints the grid and comp control named
    ''' nesbatkefayatnaghd.
    ''' </summary>
    Private Sub kefayatnaghdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kefayatnaghdPrint.Click
        printReport(nesbatkefayatnaghd_grid, nesbatkefayatnaghd_comp.Text, kefayatnaghd.Text)
    End Sub
    Private Sub gardeshnaghdiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshnaghdiPrint.Click
        printReport(gardeshnaghdi_grid, gardeshnaghdi_comp.Text, gardeshnaghdi.Text)
    End Sub
    Private Sub doregardeshkalaPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshkalaPrint.Click
        printReport(doregardeshkala_grid, doregardeshkala_comp.Text, doregardeshkala.Text)
    End Sub
    Private Sub doregardeshmavadvkalanimsakhtePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles doregardeshmavadvkalanimsakhtePrint.Click
        printReport(doregardeshmavadvkalanimsakhte_grid, doregardeshmavadvkalanimsakhte_comp.Text, doregardeshmavadvkalanimsakhte.Text)
    End Sub
    Private Sub dovrevosoolmotalebatPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevosoolmotalebatPrint.Click
        printReport(dovrevosoolmotalebat_grid, dovrevosoolmotalebat_comp.Text, dovrevosoolmotalebat.Text)
    End Sub
    Private Sub dovregardeshamaliatPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovregardeshamaliatPrint.Click
        printReport(dovregardeshamaliat_grid, dovregardeshamaliat_comp.Text, dovregardeshamaliat.Text)
    End Sub
    Private Sub dovrevarizbestankaranPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevarizbestankaranPrint.Click
        printReport(dovrevarizbestankaran_grid, dovrevarizbestankaran_comp.Text, dovrevarizbestankaran.Text)
    End Sub
    Private Sub nesbatkalabesarmayedargardeshPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkalabesarmayedargardeshPrint.Click
        printReport(nesbatkalabesarmayedargardesh_grid, nesbatkalabesarmayedargardesh_comp.Text, nesbatkalabesarmayedargardesh.Text)
    End Sub
    Private Sub gardeshsarmayejariPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayejariPrint.Click
        printReport(gardeshsarmayejari_grid, gardeshsarmayejari_comp.Text, gardeshsarmayejari.Text)
    End Sub
    Private Sub gardeshsarmayesabetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshsarmayesabetPrint.Click
        printReport(gardeshsarmayesabet_grid, gardeshsarmayesabet_comp.Text, gardeshsarmayesabet.Text)
    End Sub
    Private Sub gardeshdaraiePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gardeshdaraiePrint.Click
        printReport(gardeshdaraie_grid, gardeshdaraie_comp.Text, gardeshdaraie.Text)
    End Sub
    Private Sub darsadtaghirforooshPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirforooshPrint.Click
        printReport(darsadtaghirforoosh_grid, darsadtaghirforoosh_comp.Text, darsadtaghirforoosh.Text)
    End Sub
    Private Sub daraiesabetbearzeshvijePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles daraiesabetbearzeshvijePrint.Click
        printReport(daraiesabetbearzeshvije_grid, daraiesabetbearzeshvije_comp.Text, daraiesabetbearzeshvije.Text)
    End Sub
    Private Sub nesbatmalekanePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatmalekanePrint.Click
        printReport(nesbatmalekane_grid, nesbatmalekane_comp.Text, nesbatmalekane.Text)
    End Sub
    Private Sub nesbatkolbedehiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatkolbedehiPrint.Click
        printReport(nesbatkolbedehi_grid, nesbatkolbedehi_comp.Text, nesbatkolbedehi.Text)
    End Sub
    Private Sub nesbatposheshbedehiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatposheshbedehiPrint.Click
        printReport(nesbatposheshbedehi_grid, nesbatposheshbedehi_comp.Text, nesbatposheshbedehi.Text)
    End Sub
    Private Sub vojoohnaghdbebedehiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vojoohnaghdbebedehiPrint.Click
        printReport(vojoohnaghdbebedehi_grid, vojoohnaghdbebedehi_comp.Text, vojoohnaghdbebedehi.Text)
    End Sub
    Private Sub nesbatsoodekhalesPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatsoodekhalesPrint.Click
        printReport(nesbatsoodekhales_grid, nesbatsoodekhales_comp.Text, nesbatsoodekhales.Text)
    End Sub
    Private Sub bazdehforooshPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehforooshPrint.Click
        printReport(bazdehforoosh_grid, bazdehforoosh_comp.Text, bazdehforoosh.Text)
    End Sub
    Private Sub bazdehdaraiePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehdaraiePrint.Click
        printReport(bazdehdaraie_grid, bazdehdaraie_comp.Text, bazdehdaraie.Text)
    End Sub
    Private Sub bazdehsarmayePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayePrint.Click
        printReport(bazdehsarmaye_grid, bazdehsarmaye_comp.Text, bazdehsarmaye.Text)
    End Sub
    Private Sub darsadtaghirsoodPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles darsadtaghirsoodPrint.Click
        printReport(darsadtaghirsood_grid, darsadtaghirsood_comp.Text, darsadtaghirsood.Text)
    End Sub
    Private Sub bazdehsarmayedargardeshPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayedargardeshPrint.Click
        printReport(bazdehsarmayedargardesh_grid, bazdehsarmayedargardesh_comp.Text, bazdehsarmayedargardesh.Text)
    End Sub
    Private Sub bazdehdaraiesabetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehdaraiesabetPrint.Click
        printReport(bazdehdaraiesabet_grid, bazdehdaraiesabet_comp.Text, bazdehdaraiesabet.Text)
    End Sub
    Private Sub bazdehsarmayegozaribolandmodatPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozaribolandmodatPrint.Click
        printReport(bazdehsarmayegozaribolandmodat_grid, bazdehsarmayegozaribolandmodat_comp.Text, bazdehsarmayegozaribolandmodat.Text)
    End Sub
    Private Sub soodeharsahmPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeharsahmPrint.Click
        printReport(soodeharsahm_grid, soodeharsahm_comp.Text, soodeharsahm.Text)
    End Sub
    Private Sub jaryannaghdiharsahmPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jaryannaghdiharsahmPrint.Click
        printReport(jaryannaghdiharsahm_grid, jaryannaghdiharsahm_comp.Text, jaryannaghdiharsahm.Text)
    End Sub
    Private Sub bazdehnaghdidaraiePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehnaghdidaraiePrint.Click
        printReport(bazdehnaghdidaraie_grid, bazdehnaghdidaraie_comp.Text, bazdehnaghdidaraie.Text)
    End Sub
    Private Sub tavanpardakhtsoodenaghdiPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tavanpardakhtsoodenaghdiPrint.Click
        printReport(tavanpardakhtsoodenaghdi_grid, tavanpardakhtsoodenaghdi_comp.Text, tavanpardakhtsoodenaghdi.Text)
    End Sub
    Private Sub bazdehdaraiealtmenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehdaraiealtmenPrint.Click
        printReport(bazdehdaraiealtmen_grid, bazdehdaraiealtmen_comp.Text, bazdehdaraiealtmen.Text)
    End Sub
    Private Sub nesbatsarmayebebedehialtmenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nesbatsarmayebebedehialtmenPrint.Click
        printReport(nesbatsarmayebebedehialtmen_grid, nesbatsarmayebebedehialtmen_comp.Text, nesbatsarmayebebedehialtmen.Text)
    End Sub
    Private Sub sarmayedargardeshbedaraiealtmenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sarmayedargardeshbedaraiealtmenPrint.Click
        printReport(sarmayedargardeshbedaraiealtmen_grid, sarmayedargardeshbedaraiealtmen_comp.Text, sarmayedargardeshbedaraiealtmen.Text)
    End Sub
    Private Sub soodeanbashtebedaraiealtmenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soodeanbashtebedaraiealtmenPrint.Click
        printReport(soodeanbashtebedaraiealtmen_grid, soodeanbashtebedaraiealtmen_comp.Text, soodeanbashtebedaraiealtmen.Text)
    End Sub
    Private Sub sumaltmenPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumaltmenPrint.Click
        printReport(sumaltmen_grid, sumaltmen_comp.Text, sumaltmen.Text)
    End Sub
    ''' <summary>
    ''' From here on, each handler pairs its button with its own grid, comp control and header
    ''' control of the same base name.
    ''' </summary>
    Private Sub gheymattamamshodebeforoshPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gheymattamamshodebeforoshPrint.Click
        printReport(gheymattamamshodebeforosh_grid, gheymattamamshodebeforosh_comp.Text, gheymattamamshodebeforosh.Text)
    End Sub
    Private Sub sarmayedargardeshmoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sarmayedargardeshmoPrint.Click
        printReport(sarmayedargardeshmo_grid, sarmayedargardeshmo_comp.Text, sarmayedargardeshmo.Text)
    End Sub
    Private Sub bazdehsarmayegozarimoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bazdehsarmayegozarimoPrint.Click
        printReport(bazdehsarmayegozarimo_grid, bazdehsarmayegozarimo_comp.Text, bazdehsarmayegozarimo.Text)
    End Sub
    Private Sub dafaatvarizbestankaranPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dafaatvarizbestankaranPrint.Click
        printReport(dafaatvarizbestankaran_grid, dafaatvarizbestankaran_comp.Text, dafaatvarizbestankaran.Text)
    End Sub
    Private Sub motevasethesabbestankaranPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles motevasethesabbestankaranPrint.Click
        printReport(motevasethesabbestankaran_grid, motevasethesabbestankaran_comp.Text, motevasethesabbestankaran.Text)
    End Sub
    ''' <summary>
    ''' The mo-suffixed handler uses dovrevarizbestankaranmo_grid and its own header controls, which
    ''' are separate from those of dovrevarizbestankaranPrint_Click above.
    ''' </summary>
    Private Sub dovrevarizbestankaranmoPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dovrevarizbestankaranmoPrint.Click
        printReport(dovrevarizbestankaranmo_grid, dovrevarizbestankaranmo_comp.Text, dovrevarizbestankaranmo.Text)
    End Sub
End Class
