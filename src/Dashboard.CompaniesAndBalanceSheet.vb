' Manages company records in a database through a shared OleDb connection, and builds a
' multi-period balance-sheet grid for the selected company. FetchCompanies fills Companies_ds once
' and binds its company table to many drop-down lists. Selecting a company in compselect1 sets
' Company_ID and fills the edit boxes. The add, edit and delete handlers write through con and
' then call refresh_Companies, which refills the same table, so every bound list updates.
' Fetch_tarazname reads the rows for Company_ID and turns them into a labelled grid.
' SoftwareVersion decides which write actions are allowed.
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data
Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region " Smart Cells "
    ''' <summary>
    ''' Clears the image on the button that raised the event. The call is late-bound through Object,
    ''' so it works for any sender that has an Image property.
    ''' </summary>
    Private Sub celbtnUI_MouseLeave(ByVal sender As System.Object)
        sender.Image = Nothing
    End Sub

    ''' <summary>
    ''' Places the eight smart-cell buttons in four rows at y = 13, 93, 172 and 251. The rows
    ''' alternate between x = 38/125 and x = 81/169, so each odd row is shifted about 43 pixels
    ''' right, which staggers the layout.
    ''' </summary>
    Private Sub smart_cell_btn()
        celbtn0.Location = New Point(38, 13)
        celbtn1.Location = New Point(125, 13)
        celbtn2.Location = New Point(81, 93)
        celbtn3.Location = New Point(169, 93)
        celbtn4.Location = New Point(38, 172)
        celbtn5.Location = New Point(125, 172)
        celbtn6.Location = New Point(81, 251)
        celbtn7.Location = New Point(169, 251)
    End Sub
#End Region
#Region " Companies "
    ''' <summary>
    ''' Inserts a company from the name and comment boxes. The SoftwareVersion value sets the rules:
    ''' "1" always allows the insert, "2" allows it only while the company table is empty, and "3"
    ''' only shows a notice. Any other value does nothing.
    ''' </summary>
    Private Sub compAddbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compAddbtn.Click
        Select Case SoftwareVersion
            Case "1"
                Try
                    If compNametxt.Text.Length > 0 Then
                        ' con is shared by every method in this file. Each method opens it for one
                        ' command and closes it again. The Finally block closes it a second time
                        ' on the success path, which OleDbConnection.Close allows.
                        con.Open()

                        Dim strSql As String = "INSERT INTO company(name,comments) VALUES(@name,@comments)"
                        Using cmd As OleDbCommand = New OleDbCommand(strSql, con)
                            cmd.Parameters.AddWithValue("@name", compNametxt.Text)
                            cmd.Parameters.AddWithValue("@comments", compCommenttxt.Text)
                            cmd.ExecuteNonQuery()
                        End Using

                        con.Close()

                        RadMessageBox.Show(Me, "اطلاعات شرکت با موفقیت ثبت شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                    Else
                        RadMessageBox.Show(Me, "فیلد نام نباید خالی باشد", "هشدار", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                    End If
                Catch ex As Exception
                    RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

                    Logwrite("err: Please See compAddbtn_Click v1 Sub")
                Finally
                    ' Runs on success, on an empty name and on failure alike, so the bound
                    ' drop-downs always match the database after a click.
                    con.Close()
                    refresh_Companies()
                End Try

            Case "2"
                Try
                    ' Companies_ds.Tables(0).Rows.Count comes from the in-memory table, not from a
                    ' query. It is only accurate if FetchCompanies or refresh_Companies has loaded
                    ' the table since the last change.
                    If Companies_ds.Tables(0).Rows.Count < 1 Then
                        If compNametxt.Text.Length > 0 Then
                            con.Open()

                            Dim strSql As String = "INSERT INTO company(name,comments) VALUES(@name,@comments)"
                            Using cmd As OleDbCommand = New OleDbCommand(strSql, con)
                                cmd.Parameters.AddWithValue("@name", compNametxt.Text)
                                cmd.Parameters.AddWithValue("@comments", compCommenttxt.Text)
                                cmd.ExecuteNonQuery()
                            End Using

                            con.Close()

                            RadMessageBox.Show(Me, "اطلاعات شرکت با موفقیت ثبت شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                        Else
                            RadMessageBox.Show(Me, "فیلد نام نباید خالی باشد", "هشدار", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                        End If
                    Else
                        RadMessageBox.Show(Me, "نسخه فعلی نرم افزار شما تک شرکته است. جهت افزودن شرکت های بیشتر می بایست نسخه نرم افزار خود را ارتقاء دهید", "هشدار", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                    End If
                Catch
                    RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

                    Logwrite("err: Please See compAddbtn_Click v2 Sub")
                Finally
                    con.Close()
                    refresh_Companies()
                End Try

            Case "3"
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
        End Select
    End Sub

    ''' <summary>
    ''' Loads ID, name and comments into the "company" table of Companies_ds and keeps the adapter
    ''' in Companies_da, which refresh_Companies needs later. It must run before any refresh, edit
    ''' or selection handler can work. Every drop-down below is bound to the same DataTable with
    ''' "name" shown. Clearing and refilling that table therefore updates all of them at once.
    ''' </summary>
    Private Sub FetchCompanies()
        Try
            con.Open()
            strSql = "SELECT ID,name,comments FROM company"

            Companies_da = New OleDbDataAdapter(strSql, con)
            ' The column order ID, name, comments fixes the item indexes 0, 1 and 2 that
            ' compselect1_SelectedIndexChanged reads.
            Companies_da.Fill(Companies_ds, "company")

            con.Close()

            compselect1.DataSource = Companies_ds.Tables(0)
            compselect1.DisplayMember = "name"
            'add_baland_company as combo
            InstCompany.DataSource = Companies_ds.Tables(0)
            InstCompany.DisplayMember = "name"
            'add_zaeef_company as combo
            InstCompany2.DataSource = Companies_ds.Tables(0)
            InstCompany2.DisplayMember = "name"
            'edit_balance_company as combo
            editcomp.DataSource = Companies_ds.Tables(0)
            editcomp.DisplayMember = "name"
            'viwe_balance_company as combo
            taraznamecomp.DataSource = Companies_ds.Tables(0)
            taraznamecomp.DisplayMember = "name"
            'viwe_profit_company as combo
            soodoziancomp.DataSource = Companies_ds.Tables(0)
            soodoziancomp.DisplayMember = "name"
            'motefavetghalal_company as combo
            motefareghecomp.DataSource = Companies_ds.Tables(0)
            motefareghecomp.DisplayMember = "name"
            'taraznamehammeghyas_company as combo
            taraznamehammeghyascomp.DataSource = Companies_ds.Tables(0)
            taraznamehammeghyascomp.DisplayMember = "name"
            'soodozianhammeghyas_company as combo
            soodozianhammeghyascomp.DataSource = Companies_ds.Tables(0)
            soodozianhammeghyascomp.DisplayMember = "name"
            'nesbathamali_company as combo
            nesbathacomp.DataSource = Companies_ds.Tables(0)
            nesbathacomp.DisplayMember = "name"
            'nesbathamali_jari_company as combo
            nesbatjari_comp.DataSource = Companies_ds.Tables(0)
            nesbatjari_comp.DisplayMember = "name"
            'nesbathamali_ani_company as combo
            nesbatani_comp.DataSource = Companies_ds.Tables(0)
            nesbatani_comp.DisplayMember = "name"
            'nesbathamali_naghdinegi_company as combo
            nesbatnaghdinegi_comp.DataSource = Companies_ds.Tables(0)
            nesbatnaghdinegi_comp.DisplayMember = "name"
            'nesbathamali_forje_company as combo
            nesbatforje_comp.DataSource = Companies_ds.Tables(0)
            nesbatforje_comp.DisplayMember = "name"
            'nesbathamali_daraeijari_company as combo
            nesbatdaraeijari_comp.DataSource = Companies_ds.Tables(0)
            nesbatdaraeijari_comp.DisplayMember = "name"
            'nesbathamali_kefayatnaghd_company as combo
            nesbatkefayatnaghd_comp.DataSource = Companies_ds.Tables(0)
            nesbatkefayatnaghd_comp.DisplayMember = "name"
            'nesbathamali_gardeshnaghdi_company as combo
            gardeshnaghdi_comp.DataSource = Companies_ds.Tables(0)
            gardeshnaghdi_comp.DisplayMember = "name"
            'nesbathamali_doregardeshkala_company as combo
            doregardeshkala_comp.DataSource = Companies_ds.Tables(0)
            doregardeshkala_comp.DisplayMember = "name"
            'nesbathamali_doregardeshmavadvkalanimsakhte_company as combo
            doregardeshmavadvkalanimsakhte_comp.DataSource = Companies_ds.Tables(0)
            doregardeshmavadvkalanimsakhte_comp.DisplayMember = "name"
            'nesbathamali_dovrevosoolmotalebat_company as combo
            dovrevosoolmotalebat_comp.DataSource = Companies_ds.Tables(0)
            dovrevosoolmotalebat_comp.DisplayMember = "name"
            'nesbathamali_dovrevarizbestankaran_company as combo
            dovrevarizbestankaran_comp.DataSource = Companies_ds.Tables(0)
            dovrevarizbestankaran_comp.DisplayMember = "name"
            'nesbathamali_kalabesarmayedargardesh_company as combo
            nesbatkalabesarmayedargardesh_comp.DataSource = Companies_ds.Tables(0)
            nesbatkalabesarmayedargardesh_comp.DisplayMember = "name"
            'nesbathamali_gardeshsarmayejari_company as combo
            gardeshsarmayejari_comp.DataSource = Companies_ds.Tables(0)
            gardeshsarmayejari_comp.DisplayMember = "name"
            'nesbathamali_gardeshsarmayesabet_company as combo
            gardeshsarmayesabet_comp.DataSource = Companies_ds.Tables(0)
            gardeshsarmayesabet_comp.DisplayMember = "name"
            'nesbathamali_gardeshdaraie_company as combo
            gardeshdaraie_comp.DataSource = Companies_ds.Tables(0)
            gardeshdaraie_comp.DisplayMember = "name"
            'nesbathamali_darsadtaghirforoosh_company as combo
            darsadtaghirforoosh_comp.DataSource = Companies_ds.Tables(0)
            darsadtaghirforoosh_comp.DisplayMember = "name"
            'nesbathamali_daraiesabetbearzeshvije_company as combo
            daraiesabetbearzeshvije_comp.DataSource = Companies_ds.Tables(0)
            daraiesabetbearzeshvije_comp.DisplayMember = "name"
            'nesbathamali_nesbatmalekane_company as combo
            nesbatmalekane_comp.DataSource = Companies_ds.Tables(0)
            nesbatmalekane_comp.DisplayMember = "name"
            'nesbathamali_nesbatkoluyedehi_company as combo
            nesbatkolbedehi_comp.DataSource = Companies_ds.Tables(0)
            nesbatkolbedehi_comp.DisplayMember = "name"
            'nesbathamali_nesbatposheshyedehi_company as combo
            nesbatposheshbedehi_comp.DataSource = Companies_ds.Tables(0)
            nesbatposheshbedehi_comp.DisplayMember = "name"
            'nesbathamali_vojoohnaghdbebedehi_company as combo
            vojoohnaghdbebedehi_comp.DataSource = Companies_ds.Tables(0)
            vojoohnaghdbebedehi_comp.DisplayMember = "name"
            'nesbathamali_nesbatsoodekhales_company as combo
            nesbatsoodekhales_comp.DataSource = Companies_ds.Tables(0)
            nesbatsoodekhales_comp.DisplayMember = "name"
            'nesbathamali_bazdehforoosh_company as combo
            bazdehforoosh_comp.DataSource = Companies_ds.Tables(0)
            bazdehforoosh_comp.DisplayMember = "name"
            'nesbathamali_bazdehdaraie_company as combo
            bazdehdaraie_comp.DataSource = Companies_ds.Tables(0)
            bazdehdaraie_comp.DisplayMember = "name"
            'nesbathamali_bazdehsarmaye_company as combo
            bazdehsarmaye_comp.DataSource = Companies_ds.Tables(0)
            bazdehsarmaye_comp.DisplayMember = "name"
            'nesbathamali_darsadtaghirsood_company as combo
            darsadtaghirsood_comp.DataSource = Companies_ds.Tables(0)
            darsadtaghirsood_comp.DisplayMember = "name"
            'nesbathamali_bazdehsarmayedargardesh_company as combo
            bazdehsarmayedargardesh_comp.DataSource = Companies_ds.Tables(0)
            bazdehsarmayedargardesh_comp.DisplayMember = "name"
            'nesbathamali_bazdehdaraiesabet_company as combo
            bazdehdaraiesabet_comp.DataSource = Companies_ds.Tables(0)
            bazdehdaraiesabet_comp.DisplayMember = "name"
            'nesbathamali_bazdehsarmayegozaribolandmodat_company as combo
            bazdehsarmayegozaribolandmodat_comp.DataSource = Companies_ds.Tables(0)
            bazdehsarmayegozaribolandmodat_comp.DisplayMember = "name"
            'nesbathamali_soodeharsahm_company as combo
            soodeharsahm_comp.DataSource = Companies_ds.Tables(0)
            soodeharsahm_comp.DisplayMember = "name"
            'nesbathamali_jaryannaghdiharsahm_company as combo
            jaryannaghdiharsahm_comp.DataSource = Companies_ds.Tables(0)
            jaryannaghdiharsahm_comp.DisplayMember = "name"
            'nesbathamali_bazdehnaghdidaraie_company as combo
            bazdehnaghdidaraie_comp.DataSource = Companies_ds.Tables(0)
            bazdehnaghdidaraie_comp.DisplayMember = "name"
            'nesbathamali_tavanpardakhtsoodenaghdi_company as combo
            tavanpardakhtsoodenaghdi_comp.DataSource = Companies_ds.Tables(0)
            tavanpardakhtsoodenaghdi_comp.DisplayMember = "name"
            'nesbathamali_bazdehdaraiealtmen_company as combo
            bazdehdaraiealtmen_comp.DataSource = Companies_ds.Tables(0)
            bazdehdaraiealtmen_comp.DisplayMember = "name"
            'nesbathamali_nesbatsarmayebebedehialtmen_company as combo
            nesbatsarmayebebedehialtmen_comp.DataSource = Companies_ds.Tables(0)
            nesbatsarmayebebedehialtmen_comp.DisplayMember = "name"
            'nesbathamali_sarmayedargardeshbedaraiealtmen_company as combo
            sarmayedargardeshbedaraiealtmen_comp.DataSource = Companies_ds.Tables(0)
            sarmayedargardeshbedaraiealtmen_comp.DisplayMember = "name"
            'nesbathamali_soodeanbashtebedaraiealtmen_company as combo
            soodeanbashtebedaraiealtmen_comp.DataSource = Companies_ds.Tables(0)
            soodeanbashtebedaraiealtmen_comp.DisplayMember = "name"
            'nesbathamali_sumaltmen_company as combo
            sumaltmen_comp.DataSource = Companies_ds.Tables(0)
            sumaltmen_comp.DisplayMember = "name"
            'nesbathamali_gheymattamamshodebeforosh_company as combo
            gheymattamamshodebeforosh_comp.DataSource = Companies_ds.Tables(0)
            gheymattamamshodebeforosh_comp.DisplayMember = "name"
            'nesbathamali_sarmayedargardeshmo_company as combo
            sarmayedargardeshmo_comp.DataSource = Companies_ds.Tables(0)
            sarmayedargardeshmo_comp.DisplayMember = "name"
            'nesbathamali_bazdehsarmayegozarimo_company as combo
            bazdehsarmayegozarimo_comp.DataSource = Companies_ds.Tables(0)
            bazdehsarmayegozarimo_comp.DisplayMember = "name"
            'nesbathamali_dafaatvarizbestankaran_company as combo
            dafaatvarizbestankaran_comp.DataSource = Companies_ds.Tables(0)
            dafaatvarizbestankaran_comp.DisplayMember = "name"
            'nesbathamali_motevasethesabbestankaran_company as combo
            motevasethesabbestankaran_comp.DataSource = Companies_ds.Tables(0)
            motevasethesabbestankaran_comp.DisplayMember = "name"
            'nesbathamali_dovrevarizbestankaranmo_company as combo
            dovrevarizbestankaranmo_comp.DataSource = Companies_ds.Tables(0)
            dovrevarizbestankaranmo_comp.DisplayMember = "name"
            'nesbathamali_dovregardeshamaliat_company as combo
            dovregardeshamaliat_comp.DataSource = Companies_ds.Tables(0)
            dovregardeshamaliat_comp.DisplayMember = "name"

        Catch
            con.Close()
            Logwrite("err: Please See FetchCompanies Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Empties Companies_ds and refills it through the adapter that FetchCompanies created. The
    ''' same DataTable object is kept, so bound controls stay attached. If FetchCompanies has not
    ''' run, Companies_da is Nothing; the call fails and is only logged.
    ''' </summary>
    Friend Sub refresh_Companies()
        Try
            ' Clear removes the rows but keeps the table object, so the bindings set in
            ' FetchCompanies stay in place.
            Companies_ds.Clear()
            Companies_da.Fill(Companies_ds, "company")
        Catch
            Logwrite("err: Please See refresh_Companies Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected row into Company_ID and the edit boxes. The dropdown index is used
    ''' directly as a row index, which assumes the list order matches the table row order. When the
    ''' table is cleared during a refresh, SelectedIndex can be -1. Rows(-1) then throws, and the
    ''' catch only logs it.
    ''' </summary>
    Private Sub compselect1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles compselect1.SelectedIndexChanged
        Try

            ' Company_ID is the shared key that compEditbtn_Click, compDelbtn_Click and
            ' Fetch_tarazname use for the selected company.
            Company_ID = Companies_ds.Tables(0).Rows(compselect1.SelectedIndex).Item(0)
            compnametxt1.Text = Companies_ds.Tables(0).Rows(compselect1.SelectedIndex).Item(1)
            compcommenttxt1.Text = Companies_ds.Tables(0).Rows(compselect1.SelectedIndex).Item(2)

        Catch
            Logwrite("err: Please See compselect1_SelectedIndexChanged Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Updates the name and comments of the row with the current Company_ID. The demo value "3"
    ''' blocks the write and shows a notice instead. An empty name is rejected before the connection
    ''' opens.
    ''' </summary>
    Private Sub compEditbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compEditbtn.Click
        Try
            If SoftwareVersion <> "3" Then
                If compnametxt1.Text.Length > 0 Then
                    con.Open()

                    Dim strSql As String = "UPDATE company SET name=@name,comments=@comments where ID=@ID"
                    Using cmd As OleDbCommand = New OleDbCommand(strSql, con)
                        cmd.Parameters.AddWithValue("@name", compnametxt1.Text)
                        cmd.Parameters.AddWithValue("@comments", compcommenttxt1.Text)
                        ' OleDb ignores parameter names and binds them by position. The order
                        ' name, comments, ID must therefore match the order of the placeholders in
                        ' the UPDATE text.
                        cmd.Parameters.AddWithValue("@ID", Company_ID)
                        cmd.ExecuteNonQuery()
                    End Using

                    con.Close()

                    RadMessageBox.Show(Me, "اطلاعات شرکت با موفقیت ویرایش شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                Else
                    RadMessageBox.Show(Me, "فیلد نام نباید خالی باشد", "هشدار", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                End If
            Else
                RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
            End If
        Catch
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

            Logwrite("err: Please See compEditbtn_Click Sub")
        Finally
            con.Close()
            refresh_Companies()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for an .xls path, prepares the progress bar and the grid, and then hands the export to
    ''' RunExportToExcelML on a new thread. This button returns at once. Cancelling the dialog does
    ''' nothing.
    ''' </summary>
    Private Sub editexportbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editexportbtn.Click
        Try
            Dim saveDialog As New SaveFileDialog

            saveDialog.Filter = "Excel (*.xls)|*.xls"
            If saveDialog.ShowDialog(Me) = DialogResult.OK Then

                'Begin UI
                export_progress.Text = "Exporting to Excel..."
                ' The bar is reset and shown before the thread starts, so RunExportToExcelML begins
                ' from an empty bar.
                export_progress.Value1 = 0
                export_progress.Visible = True

                ' The font and right alignment are set on the grid on the UI thread, before the
                ' grid is passed to the export thread.
                editgrid.Font = New Font("B Nazanin", 12, FontStyle.Regular)
                For i As Integer = 0 To editgrid.Columns.Count - 1
                    editgrid.MasterTemplate.Columns(i).TextAlignment = ContentAlignment.MiddleRight
                Next
                Dim exportThread As New Thread(AddressOf RunExportToExcelML)

                ' ExportParamObj is a shared field object, not a local. Its path, title, grid and
                ' progress bar are all set before Start passes it as the thread argument.
                ExportParamObj.path = saveDialog.FileName
                ' The title joins a fixed prefix with the company name currently shown in
                ' editcomp.
                ExportParamObj.title = "اطلاعات یکساله ترازنامه " + editcomp.Text
                ExportParamObj.grid = editgrid
                ExportParamObj.progress = export_progress

                exportThread.Start(ExportParamObj)

            End If
        Catch
            Logwrite("err: Please See editexportbtn_Click Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. Only a Yes answer reaches the delete, which removes the company
    ''' row with the current Company_ID. The demo value "3" shows a notice instead. The list is
    ''' refreshed afterwards whether or not the delete succeeded.
    ''' </summary>
    Private Sub compDelbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compDelbtn.Click
        Dim msgboxres As MsgBoxResult = RadMessageBox.Show(Me, "آیا از حذف اطلاعات اطمینان دارید؟", "پیام", MessageBoxButtons.YesNo, RadMessageIcon.Question)

        If msgboxres = MsgBoxResult.Yes Then
            Try
                If SoftwareVersion <> "3" Then
                    con.Open()

                    Dim strSql As String = "DELETE FROM company WHERE ID=@ID"
                    Using cmd As OleDbCommand = New OleDbCommand(strSql, con)
                        cmd.Parameters.AddWithValue("@ID", Company_ID)
                        cmd.ExecuteNonQuery()
                    End Using

                    con.Close()

                    RadMessageBox.Show(Me, "اطلاعات با موفقیت حذف شد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                Else
                    RadMessageBox.Show(Me, "شما در حال استفاده از نسخه ی دمو هستید. این ویژگی در نسخه ی کنونی پشتیبانی نمی گردد", "پیام", MessageBoxButtons.OK, RadMessageIcon.Info)
                End If
            Catch
                RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

                Logwrite("err: Please See compDelbtn_Click Sub")
            Finally
                con.Close()
                refresh_Companies()
            End Try
        End If
    End Sub

#End Region

#Region " Balance Sheet "
    ''' <summary>
    ''' Reads every financial period of the selected company and transposes it with
    ''' TransposeTBLCurrency, so each column is a period and each row is a field. It binds the
    ''' result to taraznamegrid and then inserts section banner rows and blank spacer rows into the
    ''' bound table.
    ''' </summary>
    Private Sub Fetch_tarazname()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter

        Try
            con.Open()
            ' The order of the selected columns matters. The banner insert positions below are
            ' worked out from where each field lands after transposing.
            strSql = "select financial_period,ca_cash_inventory,ca_short_term_investments,ca_accounts_commercial_d,ca_crave_fmcompanies,ca_crave_fvcompanies,cao_accounts_receivables,ca_iom_goods,ca_orders_prepayments,ca_assets_held_for_sale,sum_current_assets"

            'start non_current_assets
            strSql &= ",nca_long_term_receipts,nca_investment_in_realestate,nca_intangible_assets,nca_evident_fixed,nca_long_term_investments,nca_other_assets,sum_non_current_assets"
            'end

            'start current_liabilities
            strSql &= ",cl_business_accounts_payable,cl_debt_tmember_companies,cl_debt_tother_companies,clo_accounts_documents_paid,cl_prereceptions,cl_tax_saving,cl_proposed_payable_dividends,cl_received_financial_facilities,cl_resources,cl_debts_related_to_assets_held_for_sale,sum_current_liabilities"
            'end

            'start non_current_liabilities
            strSql &= ",ncl_long_term_payables_accounts,ncl_long_term_financial_facility,ncl_save_employee_benefits,sum_non_current_liabilities,net_assets_liabilities,rsh_fund,rsh_raising_capital_in_process,rsh_spend_stocks,rsh_spend_treasury_stock,rsh_legal_reserve,rsh_other_savings,rsh_revaluation_surplus,rsh_difference_foreign_currency_translation,rsh_accumulated_profit,rsh_treasury_stock,total_equity_shareholders,total_assets,total_debt,ap_first_financial_period,ap_end_financial_period,ar_first_financial_period,ar_end_financial_period"
            ' The query is filtered by the current Company_ID and sorted by financial_period, so
            ' the grid columns run in ascending period order from left to right.
            strSql &= " from balance_sheet_complete WHERE company_id=" & Company_ID.ToString() & " order by financial_period"

            da = New OleDbDataAdapter(strSql, con)
            da.Fill(ds, "balance_sheet_complete")
            con.Close()

            'Must Transpose Datatable
            Dim dt As DataTable = TransposeTBLCurrency(ds.Tables(0))

            taraznamegrid.DataSource = dt

            ' Every column is at least 150 pixels wide. Column 0 holds the row labels and is
            ' widened to 280.
            For i As Integer = 0 To taraznamegrid.Columns.Count - 1
                taraznamegrid.Columns(i).MinWidth = 150

                If i = 0 Then taraznamegrid.Columns(i).MinWidth = 280

                ' Headers are taken from the cells of the first grid row. They are read here,
                ' before any banner is inserted, so the insert at index 1 does not affect them.
                taraznamegrid.Columns(i).HeaderText = Me.taraznamegrid.Rows(0).Cells(i).Value.ToString()
            Next

            Dim r As DataRow

            'insert dārāi hāye jāri-current_assets
            r = dt.NewRow
            ' Each insert index counts the rows already inserted above it. This assumes one
            ' transposed row per selected column, with financial_period at row 0.
            ' nca_long_term_receipts is then at 11, and the first banner at 1 pushes it to 12.
            ' cl_business_accounts_payable moves from 18 to 20, and
            ' ncl_long_term_payables_accounts from 29 to 32. rsh_fund moves from 34 to 38.
            r(0) = "دارایی های جاری"
            dt.Rows.InsertAt(r, 1)

            'insert dārāi hāye qeyre jāri-non_current_assets
            r = dt.NewRow
            r(0) = "دارایی های غیر جاری"
            dt.Rows.InsertAt(r, 12)

            'insert bedehi hāye jāri-current_liabilities
            r = dt.NewRow
            r(0) = "بدهی های جاری"
            dt.Rows.InsertAt(r, 20)

            'insert bedehi hāye qeyre jāri-non_current_liabilities
            r = dt.NewRow
            r(0) = "بدهی های غیر جاری"
            dt.Rows.InsertAt(r, 32)

            'insert banner for haqqeSāhebanSaham -- total_equity_shareholders
            r = dt.NewRow
            r(0) = "حقوق صاحبان سهام"
            dt.Rows.InsertAt(r, 38)

            'add one blank row
            r = dt.NewRow
            r(0) = " "
            ' With the five banners in place, index 50 is total_assets, so this blank row sits
            ' just before the totals.
            dt.Rows.InsertAt(r, 50)

            'add one blank row
            r = dt.NewRow
            r(0) = " "
            ' After the first blank row, ap_first_financial_period is at 53, so the second spacer
            ' separates the totals from the start and end period fields.
            dt.Rows.InsertAt(r, 53)

            ' Set after the loop, so column 0 shows a fixed label instead of the value read from
            ' row 0.
            taraznamegrid.Columns(0).HeaderText = "شرح"

            taraznamegrid.CurrentRow = taraznamegrid.Rows(0)

        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)

            Logwrite("err: Please See Fetch_tarazname Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new table with one row per source column and one column per source row, plus a
    ''' leading column. The leading column holds the label that GetColumnFa returns for each field
    ''' name. Every value is stored as a string. If the table is Nothing, an empty table is
    ''' returned. On an exception the partly filled table is returned and the error is logged.
    ''' </summary>
    Private Function TransposeTBL(ByVal table As DataTable) As DataTable
        Dim newTable As New DataTable
        Try
            If table IsNot Nothing Then
                ' The loop runs from 0 to Rows.Count inclusive, which gives Count + 1 columns.
                ' Column "0" holds the labels and columns 1 to Count hold the data. For example, 3
                ' periods give 4 columns.
                For i As Integer = 0 To table.Rows.Count()
                    newTable.Columns.Add(i.ToString())
                Next

                For Each column As DataColumn In table.Columns
                    ' Adding a row with one value fills only its first column, so each row starts
                    ' with just its label. The data loop fills the other columns.
                    newTable.Rows.Add(GetColumnFa(column.ColumnName))
                Next


                'Adding data
                For rowIndex As Integer = 0 To table.Rows.Count - 1
                    For colIndex As Integer = 0 To table.Columns.Count - 1
                        ' Source cell (rowIndex, colIndex) goes to row colIndex and column
                        ' rowIndex + 1. The +1 skips the label column. For example, the second
                        ' period's third field goes to row 2, column 2.
                        newTable.Rows(colIndex)(rowIndex + 1) = table.Rows(rowIndex)(colIndex).ToString()
                    Next
                Next

            End If
        Catch
            Logwrite("err: Please See TransposeTBL Sub")
        End Try
        Return newTable
    End Function
#End Region


End Class
