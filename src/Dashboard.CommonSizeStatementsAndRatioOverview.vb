' Loads four per-company views (miscellaneous figures, percentage balance sheet, percentage income
' statement and financial ratios) from OleDb tables into Telerik grids on the dashboard, and
' styles them. Each fetch runs a query filtered by Company_ID and ordered by financial_period,
' passes the result through a transpose helper, binds that table to its grid, takes column headers
' from the grid's first row and, for three grids, inserts label rows at fixed positions. Each
' CellFormatting handler picks styles by row index, so those indices must stay in step with the
' inserted rows. Combo handlers rerun a fetch only while the matching page is shown, and the ratio
' grid keeps a per-column toggle in the Tag of its first-row cells.
Imports System.Data.OleDb

Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.UI.Data

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

#Region "motefareghe"
    ''' <summary>
    ''' Fills motefareghegrid with the balance_sheet_complete fields for the current Company_ID. On
    ''' any failure the shared connection is closed, the user sees an error box and a log line is
    ''' written, so the grid keeps whatever it showed before.
    ''' </summary>
    Private Sub fetch_motefareghe()
        Dim data_info As New DataSet
        Dim dAdp As New OleDbDataAdapter
        Try
            ' The connection is held open only around Fill; it is closed straight after and again
            ' in the Catch, so a later fetch can call Open without finding it already open.
            con.Open()
            strSql = "select financial_period,mi_purchase_assets,mi_cash_operations,mi_long_term_debt_repayment,mi_cash_payable,mi_interest_paid_facilities,mi_inventory_goods,mi_inventory_semi_manufactured_goods,mi_inventory_materials,mi_inventory_first_time_made_goods,mi_inventory_end_time_made_goods,mi_number_shares,mi_income_from_investment,mi_cost_selling_goods,mi_inventory_goods_first_time,mi_inventory_goods_end_time,mi_inventory_materials_first_time,mi_inventory_materials_end_time,mi_inv_semi_manufactured_goods_first_time,mi_inv_semi_manufactured_goods_end_time from balance_sheet_complete WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            dAdp = New OleDbDataAdapter(strSql, con)
            dAdp.Fill(data_info, "balancesheet_motefareghe_info")
            con.Close()

            Dim i As Integer
            ' This grid alone goes through TransposeTBLCurrency, while the three percentage and
            ' ratio grids use TransposeTBL.
            Dim data_info_T As DataTable = TransposeTBLCurrency(data_info.Tables(0))
            motefareghegrid.DataSource = data_info_T
            For i = 0 To motefareghegrid.Columns.Count - 1
                ' Every column gets at least 150 pixels; the first, descriptive column is widened
                ' to 200 just below.
                motefareghegrid.Columns(i).MinWidth = 150 'fix width
                If i = 0 Then
                    motefareghegrid.Columns(i).MinWidth = 200
                End If
                ' Header text comes from the value in the first grid row of the same column, which
                ' the formatting handler paints as a heading row. An empty result makes Rows(0)
                ' fail, and that lands in the Catch.
                motefareghegrid.Columns(i).HeaderText = motefareghegrid.Rows(0).Cells(i).Value.ToString
            Next
            ' Overwrites the header that the loop copied for the first column, giving the
            ' description column a fixed caption.
            motefareghegrid.Columns(0).HeaderText = "شرح"
            ' Moving the current row to the top keeps the grid from opening scrolled to a row left
            ' over from an earlier load.
            motefareghegrid.CurrentRow = motefareghegrid.Rows(0)
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_motefareghe Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every visible cell of motefareghegrid, but only while formatting flag 4 is set;
    ''' only row 0 gets a style here.
    ''' </summary>
    Private Sub motefareghegrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles motefareghegrid.CellFormatting
        Try
            If UI_GridFormatting_active(4) = True Then

                ' Static, so one bold font is built on the first call and shared by every later
                ' call instead of a new Font per cell.
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim headingBack As Color = Color.YellowGreen

                ' Telerik reuses cell elements while scrolling, so colours and the local font are
                ' reset on every call; without this a recycled cell would keep row 0's heading
                ' look.
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)

                Dim rowIndex As Integer = e.CellElement.RowIndex
                If rowIndex = 0 Then
                    e.CellElement.BackColor = headingBack
                    e.CellElement.Font = BoldFont
                End If

            End If
        Catch
            ' Any formatting exception is swallowed and recorded in slot 4, the same index as the
            ' flag that enables this handler.
            CellFormattingSubName_error(4) = True
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the income-statement grid only when its page is the selected one, so changing this
    ''' combo while another page is shown runs no query.
    ''' </summary>
    Private Sub soodoziancomp_SelectedIndexChanged(ByVal sender As Object, ByVal e As PositionChangedEventArgs) Handles soodoziancomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "سود و زیان" Then
            Fetch_soodozian()
        End If
    End Sub

    ''' <summary>
    ''' Same page check as above, for the miscellaneous-information page and fetch_motefareghe.
    ''' </summary>
    Private Sub motefareghecomp_SelectedIndexChanged(ByVal sender As Object, ByVal e As PositionChangedEventArgs) Handles motefareghecomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "اطلاعات متفرقه" Then
            fetch_motefareghe()
        End If
    End Sub

#End Region

#Region "taraznamehammeghyas"

    ''' <summary>
    ''' Loads percentage_financial_complete for Company_ID into taraznamehammeghyasgrid, then adds
    ''' five section-title rows whose positions the CellFormatting handler below relies on.
    ''' </summary>
    Private Sub fetch_taraznamehammeghyas()
        Dim data_info As New DataSet
        Dim dAdp As New OleDbDataAdapter
        Try
            con.Open()
            strSql = "SELECT financial_period,p_movjoodi_naghd,p_sarmaye_gozari_kootah_modat,p_hesabha_va_asnad_daryaftani_tejari,p_talab_az_sherkathaye_ozv,p_talab_az_sherkathaye_motefareghe,p_sayer_hesabha_va_asnad_daryaftani,p_movjoodi_mavad_va_kalaha,p_sefareshat_va_pishpardakhtha,p_negahdarishode_baraye_foroosh,p_jam_darayihaye_jari,p_daryaftihaye_bolant_modat,p_sarmaye_gozari_dar_amlak,p_darayihaye_namashhood,p_darayihayesabet_va_mashhood,p_sarmayegozari_bolandmodat,p_sayere_darayiha,p_jam_darayihaye_gheir_jari,p_hesabha_va_asnad_pardakhtani_tejari,p_bedehi_be_sherkathaye_ozv,p_bedehi_be_sayer_sherkatha,p_sayere_hesabha_va_asnad_pardakhtani,p_pishdaryaftha,p_zakhire_maliat,p_soode_saham_pishnahadi_va,p_tashilate_mali_daryafti,p_zakhayer,p_bedehi_negahdarishode_baraye_foroosh,p_jam_bedehihaye_jari,p_hesabha_va_asnad_pardakhtani_boland_modat,p_tashilat_mali_daryafti_boland_modat,p_zakhireh_mazayaye_payan_khedmat,p_jam_bedehihaye_gheir_jari,p_sarmaye,p_afzayesh_sarmaye_dar_jarian,p_sarfe_saham,p_sarfe_sahame_khazane,p_andookhteghanooni,p_sayere_andookhteha,p_mazad_tajdid_arzyabi_daraieha,p_tafavot_arze_tasir_khareji,p_soode_anbashte,p_sahame_khazaneh,p_jame_hoghooghe_saheban_saham FROM percentage_financial_complete WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            dAdp = New OleDbDataAdapter(strSql, con)
            dAdp.Fill(data_info, "percent_balance_sheet_complete")
            con.Close()

            Dim i As Integer
            ' The transposed table is bound before the label rows are inserted, so the headers
            ' read in the loop come from the first row before any labels exist; labels start at
            ' index 1, so that first row keeps its place.
            Dim data_info_T As DataTable = TransposeTBL(data_info.Tables(0))
            taraznamehammeghyasgrid.DataSource = data_info_T
            For i = 0 To taraznamehammeghyasgrid.Columns.Count - 1
                taraznamehammeghyasgrid.Columns(i).MinWidth = 150 'fix width
                If i = 0 Then
                    taraznamehammeghyasgrid.Columns(i).MinWidth = 200
                End If
                taraznamehammeghyasgrid.Columns(i).HeaderText = taraznamehammeghyasgrid.Rows(0).Cells(i).Value.ToString

            Next
            ' Labels go in ascending order, so each index is a position in the table as it stands
            ' after the earlier inserts. Example: after the insert at 1, every row from 1 moves
            ' down one, so the insert at 12 lands before the row that was at 11 after transposing.
            ' Moving or adding a label shifts every later row and needs matching changes to the
            ' Case numbers.
            Dim myrow As DataRow
            myrow = data_info_T.NewRow
            myrow(0) = "دارایی های جاری"
            data_info_T.Rows.InsertAt(myrow, 1)
            myrow = data_info_T.NewRow
            myrow(0) = "دارایی های غیر جاری"
            data_info_T.Rows.InsertAt(myrow, 12)
            myrow = data_info_T.NewRow
            myrow(0) = "بدهی های جاری"
            data_info_T.Rows.InsertAt(myrow, 20)
            myrow = data_info_T.NewRow
            myrow(0) = "بدهی های غیر جاری"
            data_info_T.Rows.InsertAt(myrow, 32)
            myrow = data_info_T.NewRow
            myrow(0) = "حقوق صاحبان سهام"
            data_info_T.Rows.InsertAt(myrow, 37)
            ' Set after the inserts so the description column keeps this caption instead of the
            ' value copied from the first row.
            taraznamehammeghyasgrid.Columns(0).HeaderText = "شرح"

            taraznamehammeghyasgrid.CurrentRow = taraznamehammeghyasgrid.Rows(0)
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_taraznamehammeghyas Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Styles taraznamehammeghyasgrid by row index while flag 5 is set. Rows 1, 12, 20, 32 and 37
    ''' are exactly the label rows inserted by fetch_taraznamehammeghyas, so those indices are tied
    ''' to that method.
    ''' </summary>
    Private Sub taraznamehammeghyasgrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles taraznamehammeghyasgrid.CellFormatting
        Try
            If UI_GridFormatting_active(5) = True Then

                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim accentFore As Color = Color.MediumBlue
                Dim accentBack As Color = Color.AliceBlue
                Dim headingBack As Color = Color.YellowGreen
                Dim totalBack As Color = Color.LavenderBlush
                Dim totalFore As Color = Color.DarkRed
                Dim sectionBack As Color = Color.LightCyan
                Dim sectionFore As Color = Color.DarkMagenta
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)

                ' Each Case is a final row position after the label inserts. A row not listed
                ' keeps the reset look: transparent background, black text, default font.
                Select Case e.CellElement.RowIndex
                    Case 0
                        e.CellElement.BackColor = headingBack
                        e.CellElement.Font = BoldFont
                    Case 1
                        e.CellElement.Font = BoldFont
                    ' Rows 11 and 19 sit just before the labels at 12 and 20 and share the accent
                    ' colours; rows 31 and 36 sit just before the labels at 32 and 37 and share
                    ' the total colours.
                    Case 11
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 12
                        e.CellElement.Font = BoldFont
                    Case 19
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 20
                        e.CellElement.Font = BoldFont
                    Case 31
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 32
                        e.CellElement.Font = BoldFont
                    Case 36
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 37
                        e.CellElement.Font = BoldFont
                    ' Row 48 is the one cell range given the section colours. If the table has
                    ' fewer rows, this case simply never matches.
                    Case 48
                        e.CellElement.BackColor = sectionBack
                        e.CellElement.ForeColor = sectionFore
                End Select
            End If
        Catch
            ' Errors are recorded in slot 6's neighbour, slot 5, matching the flag checked at the
            ' top of this handler.
            CellFormattingSubName_error(5) = True
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the percentage balance-sheet fetch only while the page with this exact title is
    ''' selected; renaming the page text would silently stop the reload.
    ''' </summary>
    Private Sub taraznamehammeghyascomp_SelectedIndexChanged(ByVal sender As Object, ByVal e As PositionChangedEventArgs) Handles taraznamehammeghyascomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "درصد صورت مالی (ترازنامه هم مقیاس)" Then
            fetch_taraznamehammeghyas()
        End If
    End Sub

#End Region

#Region "soodozianhammeghyas"

    ''' <summary>
    ''' Loads percentage_soodo_zian_info for Company_ID into soodozianhammeghyasgrid and adds four
    ''' label rows, one of them a single space used as a spacer.
    ''' </summary>
    Private Sub Fetch_soodozianhammeghyas()
        Dim data_info As New DataSet
        Dim dAdp As New OleDbDataAdapter
        Try
            con.Open()
            strSql = "SELECT financial_period,p_szi_daramad,p_szi_bahaye_tamam_shode,p_szi_soode_nakhales,p_szi_hazinehaye_forush_edari_ommomi,p_szi_khales_sayer_daramadha_vahazinehaye_amaliati,p_szi_soodeamaliati,p_szi_hazinehaye_mali,p_szi_khales_daramad_hazinehaye_gheir_amaliati,p_szi_soode_faaliathaye_addi_ghabl_mailat,p_szi_maliate_soode_faaliathaye_addi,p_azi_soode_khales_faaliathaye_addi FROM percentage_soodo_zian_info WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            dAdp = New OleDbDataAdapter(strSql, con)

            dAdp.Fill(data_info, "percent_soodozian_complete")
            con.Close()

            Dim i As Integer
            ' Same transpose helper as the balance-sheet view; the later label inserts assume its
            ' row order follows the SELECT column order.
            Dim data_info_T As DataTable = TransposeTBL(data_info.Tables(0))
            soodozianhammeghyasgrid.DataSource = data_info_T
            For i = 0 To soodozianhammeghyasgrid.Columns.Count - 1
                soodozianhammeghyasgrid.Columns(i).MinWidth = 150 'fix width
                If i = 0 Then
                    ' The description column is widened to 250 here, more than in the other grids.
                    soodozianhammeghyasgrid.Columns(i).MinWidth = 250
                End If
                soodozianhammeghyasgrid.Columns(i).HeaderText = soodozianhammeghyasgrid.Rows(0).Cells(i).Value.ToString
            Next


            ' Inserted in ascending order, so each index counts earlier inserts. Example: the
            ' insert at 5 lands before the row that was at 4 after transposing, 9 before the one
            ' at 7, and 16 before the one at 13. The handler's rows 14 and 15 therefore hold what
            ' was at 11 and 12, and row 17 holds what was at 13.
            Dim myrow As DataRow
            myrow = data_info_T.NewRow
            myrow(0) = "کسر می شود"
            data_info_T.Rows.InsertAt(myrow, 2)

            myrow = data_info_T.NewRow
            myrow(0) = "کسر می شود"
            data_info_T.Rows.InsertAt(myrow, 5)

            myrow = data_info_T.NewRow
            myrow(0) = "اضافه (کسر) می شود"
            data_info_T.Rows.InsertAt(myrow, 9)

            myrow = data_info_T.NewRow
            myrow(0) = " "
            data_info_T.Rows.InsertAt(myrow, 16)

            soodozianhammeghyasgrid.Columns(0).HeaderText = "شرح"

            soodozianhammeghyasgrid.CurrentRow = soodozianhammeghyasgrid.Rows(0)
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See Fetch_soodozianhammeghyas Sub")
        End Try
    End Sub

    ''' <summary>
    ''' Styles soodozianhammeghyasgrid by row index while flag 6 is set; errors are recorded in slot
    ''' 6. The label rows themselves get no special style.
    ''' </summary>
    Private Sub soodozianhammeghyasgrid_CellFormatting(ByVal sender As Object, ByVal e As CellFormattingEventArgs) Handles soodozianhammeghyasgrid.CellFormatting
        Try
            If UI_GridFormatting_active(6) = True Then
                Static BoldFont As New Font("B Nazanin", 12, FontStyle.Bold)
                Dim accentFore As Color = Color.MediumBlue
                Dim accentBack As Color = Color.AliceBlue
                Dim headingBack As Color = Color.YellowGreen
                Dim totalBack As Color = Color.LavenderBlush
                Dim totalFore As Color = Color.DarkRed
                ' A pale yellow built from RGB values, used only for row 14; the other colours are
                ' named system colours.
                Dim highlightBack As Color = Color.FromArgb(255, 255, 153)
                e.CellElement.DrawFill = True
                e.CellElement.BackColor = Color.Transparent
                e.CellElement.ForeColor = Color.Black
                e.CellElement.ResetValue(LightVisualElement.FontProperty, ValueResetFlags.Local)

                ' Row 0 is the heading, rows 4 and 8 get the accent colours, 14 the highlight, and
                ' 15 and 17 the total colours. All of these are final positions after the four
                ' inserts in Fetch_soodozianhammeghyas.
                Select Case e.CellElement.RowIndex
                    Case 0
                        e.CellElement.BackColor = headingBack
                        e.CellElement.Font = BoldFont
                    Case 4
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 8
                        e.CellElement.BackColor = accentBack
                        e.CellElement.ForeColor = accentFore
                    Case 14
                        e.CellElement.BackColor = highlightBack
                        e.CellElement.ForeColor = accentFore
                    Case 15
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                    Case 17
                        e.CellElement.BackColor = totalBack
                        e.CellElement.ForeColor = totalFore
                End Select
            End If
        Catch
            CellFormattingSubName_error(6) = True
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the percentage income-statement fetch only while its page, matched by exact title, is
    ''' selected.
    ''' </summary>
    Private Sub soodozianhammeghyascomp_SelectedIndexChanged(ByVal sender As Object, ByVal e As PositionChangedEventArgs) Handles soodozianhammeghyascomp.SelectedIndexChanged
        If pages.SelectedPage.Text = "درصد صورت مالی (اطلاعات سود و زیان هم مقیاس)" Then
            Fetch_soodozianhammeghyas()
        End If
    End Sub

#End Region

#Region "nesbatha"
    ''' <summary>
    ''' Loads nesbat_mali ratios for Company_ID into nesbathagrid, inserts eight label rows, and
    ''' resets the per-column toggle held in the Tag of the first-row cells. No formatting handler
    ''' for this grid appears here, so the labels are unstyled.
    ''' </summary>
    Private Sub fetch_nesbatha()
        Dim data_info As New DataSet
        Dim dAdp As New OleDbDataAdapter
        Try
            con.Open()
            strSql = "SELECT financial_period,naghdinegi_nesbat_jari,naghdinegi_nesbat_sarie_ani,naghdinegi_nesbat_naghdinegi,naghdinegi_forge_tadafoie,naghdinegi_daraie_jari,naghdinegi_nesbat_kefayat_naghd,naghdinegi_nesbat_gardesh_naghdi,faaliat_dovre_gardesh_kala,faaliat_dovre_gardesh_mavad_kalaye_nimesakhte,faaliat_dovre_vasoole_motalebat_tejari,faaliat_dovre_gardesh_amaliat,faaliat_dovre_variz_bestankaran,faaliat_nesbat_kala_sarmaye_dar_gardesh,faaliat_gardesh_sarmaye_jari,gardesh_sarmaye_sabet,faaliat_gardesh_daraie,faaliat_darsad_taghir_forosh,ahromi_daraei_sabet_arzeshvizhe,ahromi_nesbate_malekane,ahromi_kol_bedehi,ahromi_posheshe_bedehi,ahromi_vojoohnaghd_amaliati_bedehi,soodavari_hashiye_forush,soodavari_bazdeh_forush,soodavari_bazdeh_daraie_roa,soodavari_bazdeh_sarmaye_roe,soodavari_darsad_taghir_sood,soodavari_bazdeh_sarmaye_dargardesh,soodavari_bazdeh_daraie_sabet,soodavari_bazdeh_sarmayegozari_boland_modat,arzyabi_soode_har_sahm_eps,arzyabi_jaryan_naghdi_har_sahm,arzyabi_bazdeh_naghdi_daraei,arzyabi_tavan_pardakht_soode_naghdi_oi,altmen_bazdeh_daraei,altmen_sarmaye_be_bedehi,altmen_sarmayedargardesh_be_daraei,altmen_soodeanbashte_be_daraei,altmen_jam,motefareghe_gheymattamamshode_be_forosoh,motefareghe_sarmayedargardesh,motefareghe_bazdehsarmayegozari,motefareghe_dafaat_variz_bestankaran,motefareghe_motevasete_hesabe_bestankaran,motefareghe_dovre_variz_bestankaran FROM nesbat_mali WHERE company_id=" & Company_ID.ToString & " order by financial_period"
            dAdp = New OleDbDataAdapter(strSql, con)

            dAdp.Fill(data_info, "nesbatha_complete")
            con.Close()

            Dim i As Integer
            Dim data_info_T As DataTable = TransposeTBL(data_info.Tables(0))
            nesbathagrid.DataSource = data_info_T
            For i = 0 To nesbathagrid.Columns.Count - 1
                nesbathagrid.Columns(i).MinWidth = 150 'fix width
                If i = 0 Then
                    nesbathagrid.Columns(i).MinWidth = 220
                End If
                nesbathagrid.Columns(i).HeaderText = nesbathagrid.Rows(0).Cells(i).Value.ToString
            Next

            ' Ascending inserts again: the trailing blank row at 53 comes after seven earlier
            ' labels, so it lands before the row that was at 46 after transposing. Adding a label
            ' earlier moves every later one.
            Dim myrow As DataRow

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي نقدينگي :"
            data_info_T.Rows.InsertAt(myrow, 1)

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي فعاليت :"
            data_info_T.Rows.InsertAt(myrow, 9)

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي سرمايه‌گذاري(اهرمي) :"
            data_info_T.Rows.InsertAt(myrow, 20)

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي سودآوري :"
            data_info_T.Rows.InsertAt(myrow, 26)

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي ارزيابي :"
            data_info_T.Rows.InsertAt(myrow, 35)

            myrow = data_info_T.NewRow
            myrow(0) = "شاخص ورشكستگي آلتمن :"
            data_info_T.Rows.InsertAt(myrow, 40)

            myrow = data_info_T.NewRow
            myrow(0) = "نسبتهاي متفرقه"
            data_info_T.Rows.InsertAt(myrow, 46)
            myrow = data_info_T.NewRow
            myrow(0) = " "
            data_info_T.Rows.InsertAt(myrow, 53)
            ' Set after the loop so the description column keeps a fixed caption rather than a
            ' copied first-row value.
            nesbathagrid.Columns(0).HeaderText = "شرح"
            nesbathagrid.CurrentRow = nesbathagrid.Rows(0)

            ' Starts at column 1 because the description column is never toggled. Every reload
            ' clears the flags, so selections do not survive a refetch.
            For i = 1 To nesbathagrid.Columns.Count - 1
                nesbathagrid.Rows(0).Cells(i).Tag = False
            Next
        Catch
            con.Close()
            RadMessageBox.Show(Me, "خطایی رخ داده لطفا دوباره امتحان کنید", "خطا", MessageBoxButtons.OK, RadMessageIcon.Error)
            Logwrite("err: Please See fetch_nesbatha Sub")
        End Try
    End Sub
    ''' <summary>
    ''' Clicking a first-row cell other than the description column flips that column's Tag flag and
    ''' shows or clears a marker image on it.
    ''' </summary>
    Private Sub nesbathagrid_CellClick(sender As Object, e As GridViewCellEventArgs) Handles nesbathagrid.CellClick
        Try
            If e.RowIndex = 0 And e.ColumnIndex > 0 Then
                ' A Tag never set by fetch_nesbatha converts to False, so a click on such a cell
                ' sets it to True.
                Dim tag As Boolean = nesbathagrid.Rows(0).Cells(e.ColumnIndex).Tag
                nesbathagrid.Rows(0).Cells(e.ColumnIndex).Tag = Not tag
                If nesbathagrid.Rows(0).Cells(e.ColumnIndex).Tag = True Then
                    ' The image goes on CurrentCell rather than the cell from e, so this relies on
                    ' the click having already made the clicked cell current. Failures here are
                    ' only logged, with no message box.
                    nesbathagrid.CurrentCell.ImageAlignment = ContentAlignment.MiddleLeft
                    nesbathagrid.CurrentCell.Image = My.Resources._select
                Else
                    nesbathagrid.CurrentCell.Image = Nothing
                End If
            End If
        Catch
            Logwrite("err: Please See nesbathagrid_CellClick Sub")
        End Try
    End Sub

#End Region


End Class
