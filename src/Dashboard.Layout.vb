Imports System.Drawing.Drawing2D
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI


Partial Public Class Dashboard
    Inherits RadForm

    ''' <summary>
    ''' Lays out the form's tab control and then only the controls on its currently selected page.
    ''' Pages that are not selected are left as they were. Almost every X position is measured
    ''' leftward from a container's right edge, so the pages read right to left. Any exception ends
    ''' the pass. Controls moved before the failure keep their new positions and the rest keep their
    ''' old ones.
    ''' </summary>
    Private Sub UI_Cues()
        ' One Try covers the whole method, so a failure in any single case never reaches the
        ' caller. It only shows up as the log line written in the Catch.
        Try
            ' Maximised and normal states differ only in the horizontal margin taken from the
            ' form's width. The vertical margin is 45 in both.
            If Me.WindowState = FormWindowState.Maximized Then
                ' Maximised: the tab control is 35 narrower than the form. For example, a form
                ' 1280 wide gives pages.Width 1245.
                Me.pages.Width = Me.Width - 35
                ' A form 800 high gives pages.Height 755 in either window state.
                Me.pages.Height = Me.Height - 45
            Else
                ' This branch also covers FormWindowState.Minimized, not just Normal. A minimised
                ' form gets the same 25 and 45 margins taken from whatever size it reports. With
                ' the 1280 by 800 form, pages.Width is 1255 here.
                Me.pages.Width = Me.Width - 25
                ' Height is assigned after Width in both branches, but nothing here reads Width
                ' back, so swapping the two lines would not change the result. Both values must be
                ' in place before the Select runs, because the first two cases read pages.Bottom,
                ' pages.Width and pages.Height. Example: a maximised form 1280 by 800 gives pages
                ' 1245 by 755.
                Me.pages.Height = Me.Height - 45
            End If
            ' Dispatch is on the tab's visible text, compared as an exact string. If a page title
            ' changes in the designer without the matching Case changing here, that page silently
            ' gets no layout, because there is no Case Else. If SelectedPage is Nothing, reading
            ' Text throws and the Catch below ends the pass.
            Select Case Me.pages.SelectedPage.Text
                ' Only two controls move on this page, and only vertically. Their Left and Width
                ' are never set here, so their horizontal positions stay wherever they already
                ' were. Because both Tops are measured from pages.Bottom, a taller window moves
                ' them down by the same amount it adds to the tab control's height.
                Case "داشبورد"
                    ' pages.Bottom already reflects the height set just above, so this must stay
                    ' after the resize. The help label sits 60 above the tab control's bottom
                    ' edge. Example: Bottom 755 and label height 30 give Top 665.
                    lb_celbtn_help.Top = Me.pages.Bottom - lb_celbtn_help.Height - 60
                    ' The picture's Top uses the help label's Height, not its Top, so swapping
                    ' this line with the one above does not change the result. Example: Bottom
                    ' 755, label height 30, picture height 120 give Top 585.
                    Me.pic_contact.Top = Me.pages.Bottom - Me.lb_celbtn_help.Height - Me.pic_contact.Height - 20

                ' This case resizes the nested InsertPages control and then places the controls
                ' for three groups in one pass. It never checks which inner page is showing, so
                ' every group is laid out every time. Nearly every X value here comes from
                ' InsertPages.Right, so InsertPages has to be sized before anything else in the
                ' case reads it.
                Case "اطلاعات جدید"
                    ' DirectCast throws InvalidCastException if InsertPages is not showing a strip
                    ' view element. The Catch then skips every remaining step of this case,
                    ' including all the sizing below.
                    Dim pageElement As RadPageViewStripElement = DirectCast(Me.InsertPages.ViewElement, RadPageViewStripElement)
                    ' The strip shows none of its scroll, list or close buttons. This is reapplied
                    ' on every pass through this case.
                    pageElement.StripButtons = StripViewButtons.None

                    ' The width must be set before the following lines read InsertPages.Right.
                    ' Otherwise they use the previous pass's value. Example: pages.Width 1245
                    ' gives 1230.
                    Me.InsertPages.Width = Me.pages.Width - 15
                    ' Right is Left plus Width, so the help label's right edge lines up with the
                    ' inner page control's right edge.
                    Me.lbhelpinsert.Left = Me.InsertPages.Right - Me.lbhelpinsert.Width
                    ' The height is set here before the two grid heights below are derived from
                    ' it.
                    Me.InsertPages.Height = Me.pages.Height
                    ' The label's right edge sits 16 inside InsertPages' right edge, with its top
                    ' fixed at 10. Example: Right 1240 and label width 150 give X 1074.
                    Me.lbInsertDb.Location = New Point(Me.InsertPages.Right - Me.lbInsertDb.Width - 16, 10)
                    ' Needs lbInsertDb's position from the line above. The button's right edge
                    ' ends 1 inside the label's right edge, 40 below the label's top. Example:
                    ' label X 1074, width 150, button width 90 give X 1133, so the right edge is
                    ' 1223 against the label's 1224.
                    Me.importbtn3.Location = New Point(Me.lbInsertDb.Location.X + Me.lbInsertDb.Width - importbtn3.Width - 1, Me.lbInsertDb.Location.Y + 40)
                    ' Uses InsertPages.Right rather than its Width, so any Left offset of
                    ' InsertPages also widens the grid. Example: Left 5 and Width 1230 give 1220.
                    Me.InstGrid.Width = Me.InsertPages.Right - 15
                    ' Leaves 120 below the grid inside InsertPages. No minimum is applied, so a
                    ' short window shrinks the grid with no floor. Example: InsertPages height 700
                    ' and grid Top 80 give 500.
                    Me.InstGrid.Height = Me.InsertPages.Height - Me.InstGrid.Top - 120

                    ' The import help label sits 20 inside the right edge, at a fixed top of 10.
                    Me.lbimporthlp.Location = New Point(Me.InsertPages.Right - Me.lbimporthlp.Width - 20, 10)
                    ' Depends on lbimporthlp's position from the line above. The open button's
                    ' right edge sits 1 inside the label's right edge, 30 below its top.
                    Me.openbtn.Location = New Point(Me.lbimporthlp.Location.X + Me.lbimporthlp.Width - openbtn.Width - 1, Me.lbimporthlp.Location.Y + 30)
                    ' Placed left of openbtn using openbtn's width, not its own. The gap between
                    ' the two buttons is 5 only while both are the same width. Example: openbtn X
                    ' 1100, width 80 give X 1015.
                    Me.importbtn.Location = New Point(Me.openbtn.Location.X - Me.openbtn.Width - 5, Me.openbtn.Location.Y)

                    ' The second data grid gets the same width rule as InstGrid, including the
                    ' Left offset carried by Right.
                    Me.InstGrid2.Width = Me.InsertPages.Right - 15
                    ' The height subtracts InstGrid.Top, not InstGrid2.Top, so InstGrid2 always
                    ' gets exactly the same height as InstGrid, whatever its own Top is. Example:
                    ' InsertPages height 700 and InstGrid Top 80 give 500 for both grids, even
                    ' when InstGrid2 sits at Top 120, so its bottom edge then lies at 620 rather
                    ' than 580.
                    Me.InstGrid2.Height = Me.InsertPages.Height - Me.InstGrid.Top - 120
                    ' The second help label uses a 16 inset, where lbimporthlp uses 20.
                    Me.lbimporthlp2.Location = New Point(Me.InsertPages.Right - Me.lbimporthlp2.Width - 16, 10)
                    ' Depends on lbimporthlp2 from the line above. The button's right edge sits 5
                    ' inside the label's right edge, 30 below its top.
                    Me.importbtn2.Location = New Point(Me.lbimporthlp2.Location.X + Me.lbimporthlp2.Width - importbtn2.Width - 5, Me.lbimporthlp2.Location.Y + 30)
                    ' Uses importbtn2's width, so the 5 gap holds only while InstbtnAddCol and
                    ' importbtn2 are the same width. This must follow the importbtn2 placement.
                    Me.InstbtnAddCol.Location = New Point(Me.importbtn2.Location.X - Me.importbtn2.Width - 5, Me.importbtn2.Location.Y)
                    ' Uses its own width, so the combo's right edge always ends exactly 5 left of
                    ' importbtn2's left edge. Example: importbtn2 X 1100, combo width 200 give X
                    ' 895.
                    Me.InstCompany2.Location = New Point(Me.importbtn2.Location.X - Me.InstCompany2.Width - 5, Me.importbtn2.Location.Y)
                    ' Reads importbtn's position, so this must stay after importbtn is placed
                    ' further up. Its right edge ends 5 left of importbtn.
                    Me.InstCompany.Location = New Point(Me.importbtn.Location.X - Me.InstCompany.Width - 5, Me.importbtn.Location.Y)


                    ' Same 20 inset and top of 10 as lbimporthlp.
                    Me.tabdovrezamani_lbl.Location = New Point(Me.InsertPages.Right - Me.tabdovrezamani_lbl.Width - 20, 10)
                    ' The combo's right edge sits 1 inside the label's right edge, 30 below the
                    ' label's top.
                    Me.tabdovrezamani_com.Location = New Point(Me.tabdovrezamani_lbl.Location.X + Me.tabdovrezamani_lbl.Width - tabdovrezamani_com.Width - 1, Me.tabdovrezamani_lbl.Location.Y + 30)
                    ' The gap between the button's right edge and the combo's left edge works out
                    ' to combo width minus twice the button width minus 20, so it depends on both
                    ' widths. Example: combo X 500, width 200, button width 80 give X 400, so the
                    ' right edge is 480 with a 20 gap.
                    Me.tabdovrezamani_btn.Location = New Point(Me.tabdovrezamani_com.Location.X - Me.tabdovrezamani_com.Width + tabdovrezamani_btn.Width + 20, Me.tabdovrezamani_com.Location.Y)

                ' Only horizontal values change on this page. Group widths and control Lefts are
                ' set, but no Top or Height is. The labels are measured from company.Right, the
                ' page itself, while the group widths come from pages.Width, so the two follow
                ' different containers when the window is resized.
                Case "شرکت ها"
                    ' The group box is 15 narrower than the tab control.
                    Me.compGroup.Width = Me.pages.Width - 15
                    ' Labels are anchored to the company page's right edge with a 30 inset, not to
                    ' the group box's edge.
                    Me.lbcompname.Left = Me.company.Right - Me.lbcompname.Width - 30
                    ' Both labels use the same 30 inset, each with its own width, so their right
                    ' edges line up while their left edges differ. Example: company Right 1200
                    ' with label widths 100 and 140 gives Lefts of 1070 and 1030, and both right
                    ' edges fall at 1170.
                    Me.lbcompcomment.Left = Me.company.Right - Me.lbcompcomment.Width - 30
                    ' The textbox's right edge ends 37 left of the name label. Example: label Left
                    ' 1000 and textbox width 250 give 713.
                    Me.compNametxt.Left = Me.lbcompname.Left - Me.compNametxt.Width - 37
                    ' Shares the name box's Left, so both inputs form one column. This must follow
                    ' the line above.
                    Me.compCommenttxt.Left = Me.compNametxt.Left
                    ' The add button's right edge aligns with the name box's right edge.
                    Me.compAddbtn.Left = Me.compNametxt.Right - Me.compAddbtn.Width

                    ' The edit group gets the same 15 margin as the add group above.
                    Me.compGroup1.Width = Me.pages.Width - 15
                    ' This Left is computed from lbcompname's width, not lbcompname1's own, so
                    ' lbcompname1's right edge sits 30 inside the page only while the two labels
                    ' are the same width. Example: company Right 1200, lbcompname width 100 and
                    ' lbcompname1 width 120 give Left 1070, which puts lbcompname1's right edge at
                    ' 1190, 10 inside the page.
                    Me.lbcompname1.Left = Me.company.Right - Me.lbcompname.Width - 30
                    ' This follows the same pattern as the line above: lbcompcomment's width sets
                    ' the Left of lbcompcomment1. Because nothing else in this method places
                    ' lbcompcomment1, any change to lbcompcomment's width also moves this
                    ' edit-group label on the next pass.
                    Me.lbcompcomment1.Left = Me.company.Right - Me.lbcompcomment.Width - 30
                    ' The selection label uses its own width with the same 30 inset from the
                    ' page's right edge.
                    Me.lbcompselect1.Left = Me.company.Right - Me.lbcompselect1.Width - 30

                    ' Same 37 gap as in the add group, measured from the edit group's name label.
                    Me.compnametxt1.Left = Me.lbcompname1.Left - Me.compnametxt1.Width - 37
                    ' The selector and comment box share compnametxt1's Left, giving a single
                    ' input column.
                    Me.compselect1.Left = Me.compnametxt1.Left
                    ' This runs after compnametxt1 is placed, so the comment box picks up the new
                    ' Left. Only the left edges are shared, because no width is set. The name,
                    ' selector and comment boxes have matching right edges only if they already
                    ' have equal widths.
                    Me.compcommenttxt1.Left = Me.compnametxt1.Left
                    ' The edit button's right edge aligns with the name box's right edge.
                    Me.compEditbtn.Left = Me.compnametxt1.Right - Me.compEditbtn.Width
                    ' The delete button sits 5 left of the edit button, using its own width. This
                    ' must follow the edit button's placement.
                    Me.compDelbtn.Left = Me.compEditbtn.Left - Me.compDelbtn.Width - 5

                ' This case sets horizontal positions plus one grid size. The grid height is the
                ' only vertical value. It reads lbedithlp.Bottom, which this case never changes,
                ' so it depends on whatever Top and Height that label already has.
                Case "ویرایش اطلاعات"
                    ' All three labels on this page are inset 20 from the page's right edge, each
                    ' by its own width.
                    Me.lbeditcomp.Left = Me.editinfo.Right - Me.lbeditcomp.Width - 20
                    ' Each label's right edge ends at editinfo.Right minus 20, so the three labels
                    ' are right-aligned on the page regardless of their widths. Example: page
                    ' Right 1100 and label width 90 give Left 990.
                    Me.lbedityear.Left = Me.editinfo.Right - Me.lbedityear.Width - 20
                    ' lbedithlp moves only sideways here. Its Bottom, which the grid height reads
                    ' at the end of this case, is left as it was, so moving this label vertically
                    ' elsewhere changes the grid's height on the next pass.
                    Me.lbedithlp.Left = Me.editinfo.Right - Me.lbedithlp.Width - 20
                    ' The company box's right edge ends 30 left of its label.
                    Me.editcomp.Left = Me.lbeditcomp.Left - Me.editcomp.Width - 30
                    ' The year box and the buttons below reuse editcomp's Left, so they all
                    ' follow the company box.
                    Me.edityearlist.Left = Me.editcomp.Left
                    ' editdelinfobtn must get this Left before editinfobtn reads its Right two
                    ' lines down. If the two lines were swapped, the edit button would be placed
                    ' from the delete button's old position, from the previous pass.
                    Me.editdelinfobtn.Left = Me.editcomp.Left
                    ' The edit button sits 5 to the right of the delete button, so it needs the
                    ' delete button's new Left first.
                    Me.editinfobtn.Left = Me.editdelinfobtn.Right + 5
                    ' The export button takes the delete button's Left, so it shares the column's
                    ' left edge, while the edit button sits to the right of the delete button.
                    ' Example: editcomp Left 600 and a delete button 80 wide give delete at 600 to
                    ' 680, edit at 685 and export at 600.
                    Me.editexportbtn.Left = Me.editdelinfobtn.Left

                    ' Like the other grids, this uses the page's Right, so a nonzero page Left
                    ' adds to the width.
                    Me.editgrid.Width = Me.editinfo.Right - 25
                    ' The height is measured from the help label's bottom, leaving 20 under the
                    ' grid. Example: page height 700 and label bottom 120 give 560.
                    Me.editgrid.Height = Me.editinfo.Height - Me.lbedithlp.Bottom - 20

                ' Statement page pattern shared by the next five cases: title label inset 20,
                ' company selector inset 25, grid below, then export and print buttons leftward of
                ' the selector.
                Case "ترازنامه"
                    ' The title label's right edge ends 20 inside the tarazname page's right edge.
                    ' Example: tarazname Right 1100 and label width 120 give Left 960.
                    Me.lbtarazname.Left = Me.tarazname.Right - Me.lbtarazname.Width - 20
                    ' The selector's right edge is 25 in from the page's right edge, 5 further in
                    ' than the title label.
                    Me.taraznamecomp.Left = Me.tarazname.Right - Me.taraznamecomp.Width - 25

                    ' Width uses tarazname.Right minus 25.
                    Me.taraznamegrid.Width = Me.tarazname.Right - 25
                    ' The grid runs from wherever its Top is to 15 short of the page height minus
                    ' the selector's bottom. Example: page height 700 and selector bottom 60 give
                    ' 625.
                    Me.taraznamegrid.Height = Me.tarazname.Height - Me.taraznamecomp.Bottom - 15
                    ' The export button's right edge ends 5 left of the selector.
                    Me.export_tarazname_btn.Left = Me.taraznamecomp.Left - Me.export_tarazname_btn.Width - 5
                    ' Offset from the export button's width, not the print button's own. Example:
                    ' export Left 800 and width 40 give 775.
                    Me.taraznamePrint.Left = Me.export_tarazname_btn.Left - Me.export_tarazname_btn.Width + 15

                ' Same layout as the balance sheet case, measured against the soodozian page.
                Case "سود و زیان"
                    ' Unlike the ratio cases further down, these statement pages take their grid
                    ' height from their own page's Height, not from nesbatha. Example: soodozian
                    ' Right 1100 and label width 140 give Left 940.
                    Me.lbsoodozian.Left = Me.soodozian.Right - Me.lbsoodozian.Width - 20
                    ' The selector's right edge is soodozian.Right minus 25, 5 further in than the
                    ' title label. Example: Right 1100 and selector width 200 give Left 875.
                    Me.soodoziancomp.Left = Me.soodozian.Right - Me.soodoziancomp.Width - 25
                    Me.soodoziangrid.Width = Me.soodozian.Right - 25
                    ' The selector's Bottom is read here but never set in this case, so the grid
                    ' height follows the selector's existing Top and Height. Example: page height
                    ' 680 and selector bottom 70 give 595.
                    Me.soodoziangrid.Height = Me.soodozian.Height - Me.soodoziancomp.Bottom - 15
                    Me.export_soodozian_btn.Left = Me.soodoziancomp.Left - Me.export_soodozian_btn.Width - 5
                    ' The print button's own width is not used. With an export button at Left 830
                    ' and width 40, print lands at 805. Its right edge then reaches the export
                    ' button's left edge once the print button is 25 or more wide, since 805 plus
                    ' 25 is 830.
                    Me.soodozianPrint.Left = Me.export_soodozian_btn.Left - Me.export_soodozian_btn.Width + 15

                ' Same layout as the balance sheet case, measured against the motefareghe page.
                Case "اطلاعات متفرقه"
                    ' These use the same 20 and 25 insets as the tarazname case. The title label
                    ' and the selector are each placed from motefareghe.Right using their own
                    ' widths, so neither of the two lines depends on the other.
                    Me.lbmotefareghe.Left = Me.motefareghe.Right - Me.lbmotefareghe.Width - 20
                    Me.motefareghecomp.Left = Me.motefareghe.Right - Me.motefareghecomp.Width - 25
                    Me.motefareghegrid.Width = Me.motefareghe.Right - 25
                    ' Moving the selector sideways on the line above does not change its Bottom,
                    ' so the grid height depends only on the page height and the selector's
                    ' vertical placement. Example: page height 720 and selector bottom 55 give
                    ' 650.
                    Me.motefareghegrid.Height = Me.motefareghe.Height - Me.motefareghecomp.Bottom - 15
                    Me.export_motefareghe_btn.Left = Me.motefareghecomp.Left - Me.export_motefareghe_btn.Width - 5
                    ' This needs export_motefareghe_btn's Left from the line above, which in turn
                    ' needs motefareghecomp's Left from further up. The three placements form one
                    ' chain running right to left and must keep this order.
                    Me.motefareghePrint.Left = Me.export_motefareghe_btn.Left - Me.export_motefareghe_btn.Width + 15

                ' Same layout as the balance sheet case, against the taraznamehammeghyas page. The
                ' title text, parentheses included, must match the tab exactly.
                Case "درصد صورت مالی (ترازنامه هم مقیاس)"
                    ' The arithmetic is identical to the tarazname case. Every control here has
                    ' the taraznamehammeghyas prefix and is measured against the page of the same
                    ' name.
                    Me.lbtaraznamehammeghyas.Left = Me.taraznamehammeghyas.Right - Me.lbtaraznamehammeghyas.Width - 20
                    Me.taraznamehammeghyascomp.Left = Me.taraznamehammeghyas.Right - Me.taraznamehammeghyascomp.Width - 25
                    ' The grid width comes from the page's Right, so a page whose Left is nonzero
                    ' gives a grid wider than the page's own Width minus 25. Example: page Left 4
                    ' and Width 1200 give Right 1204 and a grid width of 1179.
                    Me.taraznamehammeghyasgrid.Width = Me.taraznamehammeghyas.Right - 25
                    Me.taraznamehammeghyasgrid.Height = Me.taraznamehammeghyas.Height - Me.taraznamehammeghyascomp.Bottom - 15
                    ' Example: selector Left 900 and export width 45 give 850. That puts the
                    ' export button's right edge at 895, 5 short of the selector.
                    Me.export_taraznamehammeghyas_btn.Left = Me.taraznamehammeghyascomp.Left - Me.export_taraznamehammeghyas_btn.Width - 5
                    Me.taraznamehammeghyasPrint.Left = Me.export_taraznamehammeghyas_btn.Left - Me.export_taraznamehammeghyas_btn.Width + 15

                ' Same layout as the balance sheet case, against the soodozianhammeghyas page. The
                ' full parenthesised title must match exactly.
                Case "درصد صورت مالی (اطلاعات سود و زیان هم مقیاس)"
                    Me.lbsoodozianhammeghyas.Left = Me.soodozianhammeghyas.Right - Me.lbsoodozianhammeghyas.Width - 20
                    ' The selector is inset 25 from soodozianhammeghyas.Right. Example: Right 1150
                    ' and selector width 180 give Left 945.
                    Me.soodozianhammeghyascomp.Left = Me.soodozianhammeghyas.Right - Me.soodozianhammeghyascomp.Width - 25
                    Me.soodozianhammeghyasgrid.Width = Me.soodozianhammeghyas.Right - 25
                    ' The 15 comes off after the selector's Bottom is subtracted, so the grid ends
                    ' 15 above the page's bottom only if its Top equals the selector's Bottom.
                    ' Otherwise the space below the grid grows or shrinks by the difference
                    ' between the two.
                    Me.soodozianhammeghyasgrid.Height = Me.soodozianhammeghyas.Height - Me.soodozianhammeghyascomp.Bottom - 15
                    Me.export_soodozianhammeghyas_btn.Left = Me.soodozianhammeghyascomp.Left - Me.export_soodozianhammeghyas_btn.Width - 5
                    ' Example: export Left 890 and export width 45 give a print Left of 860.
                    Me.soodozianhammeghyasPrint.Left = Me.export_soodozianhammeghyas_btn.Left - Me.export_soodozianhammeghyas_btn.Width + 15

                ' Same layout as the balance sheet case, against the nesbatha page. The ratio
                ' pages below take their grid heights from nesbatha.Height.
                Case "نسبت های مالی"
                    ' The ratio cases below read nesbatha's Height for their grid heights, but
                    ' this case changes only nesbatha's child controls, never nesbatha's own size.
                    Me.lbnesbatha.Left = Me.nesbatha.Right - Me.lbnesbatha.Width - 20
                    Me.nesbathacomp.Left = Me.nesbatha.Right - Me.nesbathacomp.Width - 25
                    Me.nesbathagrid.Width = Me.nesbatha.Right - 25
                    ' Example: nesbatha height 700 and selector bottom 65 give a grid height of
                    ' 620.
                    Me.nesbathagrid.Height = Me.nesbatha.Height - Me.nesbathacomp.Bottom - 15
                    Me.export_nesbatha_btn.Left = Me.nesbathacomp.Left - Me.export_nesbatha_btn.Width - 5
                    ' This follows the same rule as the statement pages: export Left, minus export
                    ' width, plus 15. Example: export Left 870 and width 50 give 835.
                    Me.nesbathaprint.Left = Me.export_nesbatha_btn.Left - Me.export_nesbatha_btn.Width + 15

                ' Ratio page pattern used by every case from here on: a header row of name, kind
                ' and formula labels chained leftward, an explanation label, the selector under
                ' the name, a grid, export buttons, and a chart with its own toolbar.
                Case "نسبت جاری"
                    ' The name label's right edge sits 10 inside the page's right edge. Example:
                    ' Right 1000 and width 150 give 840.
                    Me.nesbatjari_lb_name.Left = Me.nesbatjari.Right - Me.nesbatjari_lb_name.Width - 10
                    ' Each header label starts from the previous one's Left, so these three lines
                    ' must run in this order. Example: name at 840 and kind width 60 give 775.
                    Me.nesbatjari_lb_kind.Left = Me.nesbatjari_lb_name.Left - Me.nesbatjari_lb_kind.Width - 5
                    ' Continuing the example: kind at 775 and formula width 300 give 470.
                    Me.nesbatjari_lb_formula.Left = Me.nesbatjari_lb_kind.Left - Me.nesbatjari_lb_formula.Width - 5
                    ' In this case the explanation label is stretched across the page from 10
                    ' instead of keeping its own width.
                    Me.nesbatjari_lb_explain.Left = 10
                    ' Same width rule as the grid and chart, page Right minus 25.
                    Me.nesbatjari_lb_explain.Width = Me.nesbatjari.Right - 25

                    ' The selector's right edge sits 5 inside the name label's right edge. This
                    ' needs the name label's new Left first.
                    Me.nesbatjari_comp.Left = Me.nesbatjari_lb_name.Right - Me.nesbatjari_comp.Width - 5
                    ' With Left unchanged, the grid's right edge lands at its Left plus page Right
                    ' minus 25. Example: nesbatjari Right 1190 gives width 1165, so a grid at Left
                    ' 10 ends at 1175, matching the stretched explanation label.
                    Me.nesbatjari_grid.Width = Me.nesbatjari.Right - 25
                    ' The height is taken from nesbatha, the ratios overview page, not from this
                    ' page. Example: nesbatha height 700 and grid bottom 300 give 385.
                    Me.nesbatjari_grid.Height = Me.nesbatha.Height - Me.nesbatjari_grid.Bottom - 15
                    ' The Excel export button's right edge ends 5 left of the selector.
                    Me.nesbatjari_btn_excel_exp.Left = Me.nesbatjari_comp.Left - Me.nesbatjari_btn_excel_exp.Width - 5

                    ' The chart export button is chained from the Excel export button, so it must
                    ' follow it.
                    Me.nesbatjari_btn_chart_exp.Left = Me.nesbatjari_btn_excel_exp.Left - Me.nesbatjari_btn_chart_exp.Width - 5
                    ' The chart toolbar starts 12 in from the chart's right edge. Each following
                    ' button is placed 5 left of the one before, so order matters.
                    Me.nesbatjari_btn_color.Left = Me.nesbatjari_chart.Right - Me.nesbatjari_btn_color.Width - 12
                    ' The bar button's right edge ends 5 left of the color button. Example: chart
                    ' Right 900 and color width 30 give color Left 858, and a bar button 30 wide
                    ' then lands at 823.
                    Me.nesbatjari_btn_bar.Left = Me.nesbatjari_btn_color.Left - Me.nesbatjari_btn_bar.Width - 5
                    ' Continuing the toolbar example: bar at 823 and a line button 30 wide give
                    ' 788.
                    Me.nesbatjari_btn_line.Left = Me.nesbatjari_btn_bar.Left - Me.nesbatjari_btn_line.Width - 5
                    ' Continuing: line at 788 and a pie button 30 wide give 753.
                    Me.nesbatjari_btn_pie.Left = Me.nesbatjari_btn_line.Left - Me.nesbatjari_btn_pie.Width - 5
                    ' Continuing: pie at 753 and an align button 30 wide give 718. With five
                    ' 30-wide buttons the align Left is chart Right minus 182, so it stays right
                    ' of the chart's Left of 10 only while the chart's Right exceeds 192.
                    Me.nesbatjari_btn_align.Left = Me.nesbatjari_btn_pie.Left - Me.nesbatjari_btn_align.Width - 5
                    ' The chart is pinned at 10 and stretched to the page's Right minus 25,
                    ' matching the grid width.
                    Me.nesbatjari_chart.Left = 10
                    ' The toolbar buttons above read nesbatjari_chart.Right before this line
                    ' changes the chart's Left and Width, so on each pass they follow the chart's
                    ' previous size. Example: chart Right 900 from the last pass and page Right
                    ' 1190 now. The buttons use 900, the chart becomes Left 10, Width 1165, Right
                    ' 1175, and the buttons catch up only on the next pass.
                    Me.nesbatjari_chart.Width = Me.nesbatjari.Right - 25
                    ' Offset from the chart export button's width, not the print button's own.
                    ' Example: chart export Left 700 and width 40 give 675.
                    Me.nesbatjariPrint.Left = Me.nesbatjari_btn_chart_exp.Left - Me.nesbatjari_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case, with the explanation label stretched,
                ' measured against the nesbatani page.
                Case "نسبت آنی"
                    ' This repeats the nesbatjari sequence. Example: nesbatani Right 1190 and name
                    ' width 160 give Left 1020, so the name label's right edge is 1180.
                    Me.nesbatani_lb_name.Left = Me.nesbatani.Right - Me.nesbatani_lb_name.Width - 10
                    Me.nesbatani_lb_kind.Left = Me.nesbatani_lb_name.Left - Me.nesbatani_lb_kind.Width - 5
                    Me.nesbatani_lb_formula.Left = Me.nesbatani_lb_kind.Left - Me.nesbatani_lb_formula.Width - 5
                    ' Stretched like nesbatjari. Left 10 with width page Right minus 25 puts the
                    ' label's right edge at page Right minus 15. Example: Right 1190 gives width
                    ' 1165 and a right edge of 1175.
                    Me.nesbatani_lb_explain.Left = 10
                    Me.nesbatani_lb_explain.Width = Me.nesbatani.Right - 25

                    ' With the name label's right edge at page Right minus 10, the selector's
                    ' right edge lands at page Right minus 15. Example: name right 1180 and
                    ' selector width 200 give 975.
                    Me.nesbatani_comp.Left = Me.nesbatani_lb_name.Right - Me.nesbatani_comp.Width - 5
                    Me.nesbatani_grid.Width = Me.nesbatani.Right - 25
                    ' Bottom is Top plus Height, so this height is computed from the grid's own
                    ' current height and then replaces it. Example: nesbatha height 700, grid Top
                    ' 100, Height 200. Bottom 300 gives 385. On the next pass Bottom 485 gives 200
                    ' again, so repeated passes alternate between the two values.
                    Me.nesbatani_grid.Height = Me.nesbatha.Height - Me.nesbatani_grid.Bottom - 15
                    ' Example: selector Left 975 and an Excel export button 40 wide give 930.
                    Me.nesbatani_btn_excel_exp.Left = Me.nesbatani_comp.Left - Me.nesbatani_btn_excel_exp.Width - 5

                    Me.nesbatani_btn_chart_exp.Left = Me.nesbatani_btn_excel_exp.Left - Me.nesbatani_btn_chart_exp.Width - 5
                    ' As in the nesbatjari case, this reads the chart's Right before the chart is
                    ' resized at the end of this case, so the toolbar lags one pass behind a
                    ' change in page width.
                    Me.nesbatani_btn_color.Left = Me.nesbatani_chart.Right - Me.nesbatani_btn_color.Width - 12
                    Me.nesbatani_btn_bar.Left = Me.nesbatani_btn_color.Left - Me.nesbatani_btn_bar.Width - 5
                    Me.nesbatani_btn_line.Left = Me.nesbatani_btn_bar.Left - Me.nesbatani_btn_line.Width - 5
                    Me.nesbatani_btn_pie.Left = Me.nesbatani_btn_line.Left - Me.nesbatani_btn_pie.Width - 5
                    Me.nesbatani_btn_align.Left = Me.nesbatani_btn_pie.Left - Me.nesbatani_btn_align.Width - 5
                    ' Left is fixed at 10 whatever the page width. Only the Width on the next line
                    ' grows with the page.
                    Me.nesbatani_chart.Left = 10
                    Me.nesbatani_chart.Width = Me.nesbatani.Right - 25
                    ' Example: chart export Left 885 and width 40 give a print Left of 860.
                    Me.nesbataniPrint.Left = Me.nesbatani_btn_chart_exp.Left - Me.nesbatani_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case, but the explanation label keeps its width.
                Case "نسبت نقدینگی"
                    ' The header chain here matches the nesbatjari case. The only difference in
                    ' this case is how the explanation label is placed.
                    Me.nesbatnaghdinegi_lb_name.Left = Me.nesbatnaghdinegi.Right - Me.nesbatnaghdinegi_lb_name.Width - 10
                    Me.nesbatnaghdinegi_lb_kind.Left = Me.nesbatnaghdinegi_lb_name.Left - Me.nesbatnaghdinegi_lb_kind.Width - 5
                    Me.nesbatnaghdinegi_lb_formula.Left = Me.nesbatnaghdinegi_lb_kind.Left - Me.nesbatnaghdinegi_lb_formula.Width - 5
                    ' Right-aligned 5 inside the name label's right edge instead of stretched.
                    ' Example: name right 990 and width 400 give 585.
                    Me.nesbatnaghdinegi_lb_explain.Left = Me.nesbatnaghdinegi_lb_name.Right - Me.nesbatnaghdinegi_lb_explain.Width - 5

                    ' This is placed from the same lb_name.Right as the explanation label above,
                    ' with the same 5 inset, so the selector and the explanation share a right
                    ' edge. Example: name right 990 gives both of them a right edge of 985.
                    Me.nesbatnaghdinegi_comp.Left = Me.nesbatnaghdinegi_lb_name.Right - Me.nesbatnaghdinegi_comp.Width - 5
                    Me.nesbatnaghdinegi_grid.Width = Me.nesbatnaghdinegi.Right - 25
                    ' The height comes from nesbatha.Height even though the grid sits on
                    ' nesbatnaghdinegi. If the two pages differ in height, the grid is sized to
                    ' nesbatha's.
                    Me.nesbatnaghdinegi_grid.Height = Me.nesbatha.Height - Me.nesbatnaghdinegi_grid.Bottom - 15
                    Me.nesbatnaghdinegi_btn_excel_exp.Left = Me.nesbatnaghdinegi_comp.Left - Me.nesbatnaghdinegi_btn_excel_exp.Width - 5

                    Me.nesbatnaghdinegi_btn_chart_exp.Left = Me.nesbatnaghdinegi_btn_excel_exp.Left - Me.nesbatnaghdinegi_btn_chart_exp.Width - 5
                    ' Example: a chart Right of 1170 from the previous pass and a color width of
                    ' 32 give 1126.
                    Me.nesbatnaghdinegi_btn_color.Left = Me.nesbatnaghdinegi_chart.Right - Me.nesbatnaghdinegi_btn_color.Width - 12
                    Me.nesbatnaghdinegi_btn_bar.Left = Me.nesbatnaghdinegi_btn_color.Left - Me.nesbatnaghdinegi_btn_bar.Width - 5
                    Me.nesbatnaghdinegi_btn_line.Left = Me.nesbatnaghdinegi_btn_bar.Left - Me.nesbatnaghdinegi_btn_line.Width - 5
                    Me.nesbatnaghdinegi_btn_pie.Left = Me.nesbatnaghdinegi_btn_line.Left - Me.nesbatnaghdinegi_btn_pie.Width - 5
                    Me.nesbatnaghdinegi_btn_align.Left = Me.nesbatnaghdinegi_btn_pie.Left - Me.nesbatnaghdinegi_btn_align.Width - 5
                    Me.nesbatnaghdinegi_chart.Left = 10
                    Me.nesbatnaghdinegi_chart.Width = Me.nesbatnaghdinegi.Right - 25
                    ' Example: chart export Left 880 and width 45 give a print Left of 850.
                    Me.nesbatnaghdinegiPrint.Left = Me.nesbatnaghdinegi_btn_chart_exp.Left - Me.nesbatnaghdinegi_btn_chart_exp.Width + 15

                ' The controls are prefixed nesbatforje but measured against the forgetadafoei
                ' page. The explanation label is right-aligned, not stretched.
                Case "فرجه تدافعی"
                    ' Every page-relative value in this case reads forgetadafoei, while the
                    ' controls carry the nesbatforje prefix. A control added to this case has to
                    ' be measured against forgetadafoei to line up with the rest.
                    Me.nesbatforje_lb_name.Left = Me.forgetadafoei.Right - Me.nesbatforje_lb_name.Width - 10
                    Me.nesbatforje_lb_kind.Left = Me.nesbatforje_lb_name.Left - Me.nesbatforje_lb_kind.Width - 5
                    Me.nesbatforje_lb_formula.Left = Me.nesbatforje_lb_kind.Left - Me.nesbatforje_lb_formula.Width - 5
                    ' The label is right-aligned 5 inside the name label's right edge, which is
                    ' itself 10 inside forgetadafoei.Right, so the label ends 15 from the page's
                    ' right edge. Example: page Right 1100 and explain width 500 give 585.
                    Me.nesbatforje_lb_explain.Left = Me.nesbatforje_lb_name.Right - Me.nesbatforje_lb_explain.Width - 5

                    Me.nesbatforje_comp.Left = Me.nesbatforje_lb_name.Right - Me.nesbatforje_comp.Width - 5
                    Me.nesbatforje_grid.Width = Me.forgetadafoei.Right - 25
                    ' This grid height alternates between passes because it reads its own Bottom,
                    ' as traced in the nesbatani case. The height read here is nesbatha's, not
                    ' forgetadafoei's.
                    Me.nesbatforje_grid.Height = Me.nesbatha.Height - Me.nesbatforje_grid.Bottom - 15
                    Me.nesbatforje_btn_excel_exp.Left = Me.nesbatforje_comp.Left - Me.nesbatforje_btn_excel_exp.Width - 5

                    Me.nesbatforje_btn_chart_exp.Left = Me.nesbatforje_btn_excel_exp.Left - Me.nesbatforje_btn_chart_exp.Width - 5
                    Me.nesbatforje_btn_color.Left = Me.nesbatforje_chart.Right - Me.nesbatforje_btn_color.Width - 12
                    Me.nesbatforje_btn_bar.Left = Me.nesbatforje_btn_color.Left - Me.nesbatforje_btn_bar.Width - 5
                    Me.nesbatforje_btn_line.Left = Me.nesbatforje_btn_bar.Left - Me.nesbatforje_btn_line.Width - 5
                    Me.nesbatforje_btn_pie.Left = Me.nesbatforje_btn_line.Left - Me.nesbatforje_btn_pie.Width - 5
                    Me.nesbatforje_btn_align.Left = Me.nesbatforje_btn_pie.Left - Me.nesbatforje_btn_align.Width - 5
                    Me.nesbatforje_chart.Left = 10
                    Me.nesbatforje_chart.Width = Me.forgetadafoei.Right - 25
                    ' The print button is named after forgetadafoei rather than nesbatforje, yet
                    ' its position still comes from nesbatforje_btn_chart_exp.
                    Me.forgetadafoeiPrint.Left = Me.nesbatforje_btn_chart_exp.Left - Me.nesbatforje_btn_chart_exp.Width + 15

                ' The controls are prefixed nesbatdaraeijari but measured against the daraeijari
                ' page. The explanation label is right-aligned.
                Case "نسبت دارایی جاری"
                    ' Measured against the daraeijari page, with controls prefixed
                    ' nesbatdaraeijari. Example: daraeijari Right 1000 and name width 150 give
                    ' 840.
                    Me.nesbatdaraeijari_lb_name.Left = Me.daraeijari.Right - Me.nesbatdaraeijari_lb_name.Width - 10
                    Me.nesbatdaraeijari_lb_kind.Left = Me.nesbatdaraeijari_lb_name.Left - Me.nesbatdaraeijari_lb_kind.Width - 5
                    Me.nesbatdaraeijari_lb_formula.Left = Me.nesbatdaraeijari_lb_kind.Left - Me.nesbatdaraeijari_lb_formula.Width - 5
                    ' Example: name label right 990 and explain width 300 give 685, so the
                    ' explanation ends at 985.
                    Me.nesbatdaraeijari_lb_explain.Left = Me.nesbatdaraeijari_lb_name.Right - Me.nesbatdaraeijari_lb_explain.Width - 5

                    Me.nesbatdaraeijari_comp.Left = Me.nesbatdaraeijari_lb_name.Right - Me.nesbatdaraeijari_comp.Width - 5
                    Me.nesbatdaraeijari_grid.Width = Me.daraeijari.Right - 25
                    Me.nesbatdaraeijari_grid.Height = Me.nesbatha.Height - Me.nesbatdaraeijari_grid.Bottom - 15
                    Me.nesbatdaraeijari_btn_excel_exp.Left = Me.nesbatdaraeijari_comp.Left - Me.nesbatdaraeijari_btn_excel_exp.Width - 5

                    Me.nesbatdaraeijari_btn_chart_exp.Left = Me.nesbatdaraeijari_btn_excel_exp.Left - Me.nesbatdaraeijari_btn_chart_exp.Width - 5
                    ' Example: a chart Right of 975 from the previous pass and a color width of 28
                    ' give 935.
                    Me.nesbatdaraeijari_btn_color.Left = Me.nesbatdaraeijari_chart.Right - Me.nesbatdaraeijari_btn_color.Width - 12
                    Me.nesbatdaraeijari_btn_bar.Left = Me.nesbatdaraeijari_btn_color.Left - Me.nesbatdaraeijari_btn_bar.Width - 5
                    Me.nesbatdaraeijari_btn_line.Left = Me.nesbatdaraeijari_btn_bar.Left - Me.nesbatdaraeijari_btn_line.Width - 5
                    Me.nesbatdaraeijari_btn_pie.Left = Me.nesbatdaraeijari_btn_line.Left - Me.nesbatdaraeijari_btn_pie.Width - 5
                    Me.nesbatdaraeijari_btn_align.Left = Me.nesbatdaraeijari_btn_pie.Left - Me.nesbatdaraeijari_btn_align.Width - 5
                    Me.nesbatdaraeijari_chart.Left = 10
                    Me.nesbatdaraeijari_chart.Width = Me.daraeijari.Right - 25
                    ' The print button carries the page's name, daraeijariPrint, and is offset
                    ' from the chart export button. Example: chart export Left 800 and width 40
                    ' give 775.
                    Me.daraeijariPrint.Left = Me.nesbatdaraeijari_btn_chart_exp.Left - Me.nesbatdaraeijari_btn_chart_exp.Width + 15

                ' The controls are prefixed nesbatkefayatnaghd but measured against the
                ' kefayatnaghd page. The explanation label is right-aligned.
                Case "نسبت کفایت نقد"
                    ' Three names are involved here: the page is kefayatnaghd, the controls are
                    ' prefixed nesbatkefayatnaghd, and the print button is kefayatnaghdPrint. A
                    ' search on one prefix misses the others.
                    Me.nesbatkefayatnaghd_lb_name.Left = Me.kefayatnaghd.Right - Me.nesbatkefayatnaghd_lb_name.Width - 10
                    Me.nesbatkefayatnaghd_lb_kind.Left = Me.nesbatkefayatnaghd_lb_name.Left - Me.nesbatkefayatnaghd_lb_kind.Width - 5
                    Me.nesbatkefayatnaghd_lb_formula.Left = Me.nesbatkefayatnaghd_lb_kind.Left - Me.nesbatkefayatnaghd_lb_formula.Width - 5
                    Me.nesbatkefayatnaghd_lb_explain.Left = Me.nesbatkefayatnaghd_lb_name.Right - Me.nesbatkefayatnaghd_lb_explain.Width - 5

                    ' Example: name right 1090 and selector width 220 give 865.
                    Me.nesbatkefayatnaghd_comp.Left = Me.nesbatkefayatnaghd_lb_name.Right - Me.nesbatkefayatnaghd_comp.Width - 5
                    Me.nesbatkefayatnaghd_grid.Width = Me.kefayatnaghd.Right - 25
                    Me.nesbatkefayatnaghd_grid.Height = Me.nesbatha.Height - Me.nesbatkefayatnaghd_grid.Bottom - 15
                    ' Example: selector Left 865 and an Excel export button 40 wide give 820.
                    Me.nesbatkefayatnaghd_btn_excel_exp.Left = Me.nesbatkefayatnaghd_comp.Left - Me.nesbatkefayatnaghd_btn_excel_exp.Width - 5

                    Me.nesbatkefayatnaghd_btn_chart_exp.Left = Me.nesbatkefayatnaghd_btn_excel_exp.Left - Me.nesbatkefayatnaghd_btn_chart_exp.Width - 5
                    Me.nesbatkefayatnaghd_btn_color.Left = Me.nesbatkefayatnaghd_chart.Right - Me.nesbatkefayatnaghd_btn_color.Width - 12
                    Me.nesbatkefayatnaghd_btn_bar.Left = Me.nesbatkefayatnaghd_btn_color.Left - Me.nesbatkefayatnaghd_btn_bar.Width - 5
                    Me.nesbatkefayatnaghd_btn_line.Left = Me.nesbatkefayatnaghd_btn_bar.Left - Me.nesbatkefayatnaghd_btn_line.Width - 5
                    Me.nesbatkefayatnaghd_btn_pie.Left = Me.nesbatkefayatnaghd_btn_line.Left - Me.nesbatkefayatnaghd_btn_pie.Width - 5
                    Me.nesbatkefayatnaghd_btn_align.Left = Me.nesbatkefayatnaghd_btn_pie.Left - Me.nesbatkefayatnaghd_btn_align.Width - 5
                    Me.nesbatkefayatnaghd_chart.Left = 10
                    ' Because Left is set to 10 first, this Width puts the chart's Right at page
                    ' Right minus 15, the value the toolbar buttons will read on the next pass.
                    Me.nesbatkefayatnaghd_chart.Width = Me.kefayatnaghd.Right - 25
                    Me.kefayatnaghdPrint.Left = Me.nesbatkefayatnaghd_btn_chart_exp.Left - Me.nesbatkefayatnaghd_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the gardeshnaghdi page, with a
                ' right-aligned explanation label.
                Case "نسبت گردش نقدی"
                    ' Here the page, the controls and the print button all share the gardeshnaghdi
                    ' prefix.
                    Me.gardeshnaghdi_lb_name.Left = Me.gardeshnaghdi.Right - Me.gardeshnaghdi_lb_name.Width - 10
                    Me.gardeshnaghdi_lb_kind.Left = Me.gardeshnaghdi_lb_name.Left - Me.gardeshnaghdi_lb_kind.Width - 5
                    Me.gardeshnaghdi_lb_formula.Left = Me.gardeshnaghdi_lb_kind.Left - Me.gardeshnaghdi_lb_formula.Width - 5
                    ' The explanation is right-aligned. Example: name right 1180 and explain width
                    ' 600 give 575.
                    Me.gardeshnaghdi_lb_explain.Left = Me.gardeshnaghdi_lb_name.Right - Me.gardeshnaghdi_lb_explain.Width - 5


                    Me.gardeshnaghdi_comp.Left = Me.gardeshnaghdi_lb_name.Right - Me.gardeshnaghdi_comp.Width - 5
                    Me.gardeshnaghdi_grid.Width = Me.gardeshnaghdi.Right - 25
                    ' Example: nesbatha height 640, grid Top 90 and Height 300 give 235. The next
                    ' pass computes from Bottom 325 and gives 300 again.
                    Me.gardeshnaghdi_grid.Height = Me.nesbatha.Height - Me.gardeshnaghdi_grid.Bottom - 15
                    Me.gardeshnaghdi_btn_excel_exp.Left = Me.gardeshnaghdi_comp.Left - Me.gardeshnaghdi_btn_excel_exp.Width - 5

                    Me.gardeshnaghdi_btn_chart_exp.Left = Me.gardeshnaghdi_btn_excel_exp.Left - Me.gardeshnaghdi_btn_chart_exp.Width - 5
                    ' Example: chart Right 1160 and color width 30 give 1118.
                    Me.gardeshnaghdi_btn_color.Left = Me.gardeshnaghdi_chart.Right - Me.gardeshnaghdi_btn_color.Width - 12
                    Me.gardeshnaghdi_btn_bar.Left = Me.gardeshnaghdi_btn_color.Left - Me.gardeshnaghdi_btn_bar.Width - 5
                    Me.gardeshnaghdi_btn_line.Left = Me.gardeshnaghdi_btn_bar.Left - Me.gardeshnaghdi_btn_line.Width - 5
                    Me.gardeshnaghdi_btn_pie.Left = Me.gardeshnaghdi_btn_line.Left - Me.gardeshnaghdi_btn_pie.Width - 5
                    Me.gardeshnaghdi_btn_align.Left = Me.gardeshnaghdi_btn_pie.Left - Me.gardeshnaghdi_btn_align.Width - 5
                    Me.gardeshnaghdi_chart.Left = 10
                    Me.gardeshnaghdi_chart.Width = Me.gardeshnaghdi.Right - 25
                    Me.gardeshnaghdiPrint.Left = Me.gardeshnaghdi_btn_chart_exp.Left - Me.gardeshnaghdi_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the doregardeshkala page, with the
                ' explanation label stretched from 10.
                Case "دوره گردش کالا"
                    ' The page and the controls here all share the doregardeshkala prefix.
                    Me.doregardeshkala_lb_name.Left = Me.doregardeshkala.Right - Me.doregardeshkala_lb_name.Width - 10
                    Me.doregardeshkala_lb_kind.Left = Me.doregardeshkala_lb_name.Left - Me.doregardeshkala_lb_kind.Width - 5
                    Me.doregardeshkala_lb_formula.Left = Me.doregardeshkala_lb_kind.Left - Me.doregardeshkala_lb_formula.Width - 5
                    ' The explanation is stretched: Left 10 and width page Right minus 25.
                    ' Example: page Right 1000 gives width 975 and a right edge of 985.
                    Me.doregardeshkala_lb_explain.Left = 10
                    Me.doregardeshkala_lb_explain.Width = Me.doregardeshkala.Right - 25

                    Me.doregardeshkala_comp.Left = Me.doregardeshkala_lb_name.Right - Me.doregardeshkala_comp.Width - 5
                    Me.doregardeshkala_grid.Width = Me.doregardeshkala.Right - 25
                    Me.doregardeshkala_grid.Height = Me.nesbatha.Height - Me.doregardeshkala_grid.Bottom - 15
                    ' Example: selector Left 760 and an Excel export button 50 wide give 705.
                    Me.doregardeshkala_btn_excel_exp.Left = Me.doregardeshkala_comp.Left - Me.doregardeshkala_btn_excel_exp.Width - 5

                    Me.doregardeshkala_btn_chart_exp.Left = Me.doregardeshkala_btn_excel_exp.Left - Me.doregardeshkala_btn_chart_exp.Width - 5
                    Me.doregardeshkala_btn_color.Left = Me.doregardeshkala_chart.Right - Me.doregardeshkala_btn_color.Width - 12
                    Me.doregardeshkala_btn_bar.Left = Me.doregardeshkala_btn_color.Left - Me.doregardeshkala_btn_bar.Width - 5
                    Me.doregardeshkala_btn_line.Left = Me.doregardeshkala_btn_bar.Left - Me.doregardeshkala_btn_line.Width - 5
                    Me.doregardeshkala_btn_pie.Left = Me.doregardeshkala_btn_line.Left - Me.doregardeshkala_btn_pie.Width - 5
                    Me.doregardeshkala_btn_align.Left = Me.doregardeshkala_btn_pie.Left - Me.doregardeshkala_btn_align.Width - 5
                    Me.doregardeshkala_chart.Left = 10
                    Me.doregardeshkala_chart.Width = Me.doregardeshkala.Right - 25
                    ' Example: chart export Left 650 and width 50 give a print Left of 615.
                    Me.doregardeshkalaPrint.Left = Me.doregardeshkala_btn_chart_exp.Left - Me.doregardeshkala_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the doregardeshmavadvkalanimsakhte page,
                ' with the explanation label stretched from 10.
                Case "دوره گردش مواد و کالای نیم ساخته"
                    ' Example: page Right 1190 and name width 250 give 930.
                    Me.doregardeshmavadvkalanimsakhte_lb_name.Left = Me.doregardeshmavadvkalanimsakhte.Right - Me.doregardeshmavadvkalanimsakhte_lb_name.Width - 10
                    ' Continuing the example: name Left 930 and a kind label 70 wide give 855.
                    Me.doregardeshmavadvkalanimsakhte_lb_kind.Left = Me.doregardeshmavadvkalanimsakhte_lb_name.Left - Me.doregardeshmavadvkalanimsakhte_lb_kind.Width - 5
                    ' Continuing: kind Left 855 and a formula label 400 wide give 450.
                    Me.doregardeshmavadvkalanimsakhte_lb_formula.Left = Me.doregardeshmavadvkalanimsakhte_lb_kind.Left - Me.doregardeshmavadvkalanimsakhte_lb_formula.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_lb_explain.Left = 10
                    Me.doregardeshmavadvkalanimsakhte_lb_explain.Width = Me.doregardeshmavadvkalanimsakhte.Right - 25

                    ' Example: name right 1180 and selector width 180 give 995.
                    Me.doregardeshmavadvkalanimsakhte_comp.Left = Me.doregardeshmavadvkalanimsakhte_lb_name.Right - Me.doregardeshmavadvkalanimsakhte_comp.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_grid.Width = Me.doregardeshmavadvkalanimsakhte.Right - 25
                    Me.doregardeshmavadvkalanimsakhte_grid.Height = Me.nesbatha.Height - Me.doregardeshmavadvkalanimsakhte_grid.Bottom - 15
                    Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Left = Me.doregardeshmavadvkalanimsakhte_comp.Left - Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Width - 5

                    Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Left = Me.doregardeshmavadvkalanimsakhte_btn_excel_exp.Left - Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Width - 5
                    ' The toolbar is tied to the chart, not the page, so narrowing the chart moves
                    ' these buttons only on the following pass.
                    Me.doregardeshmavadvkalanimsakhte_btn_color.Left = Me.doregardeshmavadvkalanimsakhte_chart.Right - Me.doregardeshmavadvkalanimsakhte_btn_color.Width - 12
                    Me.doregardeshmavadvkalanimsakhte_btn_bar.Left = Me.doregardeshmavadvkalanimsakhte_btn_color.Left - Me.doregardeshmavadvkalanimsakhte_btn_bar.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_btn_line.Left = Me.doregardeshmavadvkalanimsakhte_btn_bar.Left - Me.doregardeshmavadvkalanimsakhte_btn_line.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_btn_pie.Left = Me.doregardeshmavadvkalanimsakhte_btn_line.Left - Me.doregardeshmavadvkalanimsakhte_btn_pie.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_btn_align.Left = Me.doregardeshmavadvkalanimsakhte_btn_pie.Left - Me.doregardeshmavadvkalanimsakhte_btn_align.Width - 5
                    Me.doregardeshmavadvkalanimsakhte_chart.Left = 10
                    Me.doregardeshmavadvkalanimsakhte_chart.Width = Me.doregardeshmavadvkalanimsakhte.Right - 25
                    Me.doregardeshmavadvkalanimsakhtePrint.Left = Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Left - Me.doregardeshmavadvkalanimsakhte_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the dovrevosoolmotalebat page, with the
                ' explanation label stretched from 10.
                Case "دوره وصول مطالبات تجاری"
                    ' Example: page Right 1020 and name width 120 give 890.
                    Me.dovrevosoolmotalebat_lb_name.Left = Me.dovrevosoolmotalebat.Right - Me.dovrevosoolmotalebat_lb_name.Width - 10
                    Me.dovrevosoolmotalebat_lb_kind.Left = Me.dovrevosoolmotalebat_lb_name.Left - Me.dovrevosoolmotalebat_lb_kind.Width - 5
                    Me.dovrevosoolmotalebat_lb_formula.Left = Me.dovrevosoolmotalebat_lb_kind.Left - Me.dovrevosoolmotalebat_lb_formula.Width - 5
                    Me.dovrevosoolmotalebat_lb_explain.Left = 10
                    ' The explanation is stretched: page Right 1020 gives width 995.
                    Me.dovrevosoolmotalebat_lb_explain.Width = Me.dovrevosoolmotalebat.Right - 25

                    Me.dovrevosoolmotalebat_comp.Left = Me.dovrevosoolmotalebat_lb_name.Right - Me.dovrevosoolmotalebat_comp.Width - 5
                    Me.dovrevosoolmotalebat_grid.Width = Me.dovrevosoolmotalebat.Right - 25
                    ' Example: nesbatha height 720, grid Top 110 and Height 250 give 345. The
                    ' following pass gives 250 again.
                    Me.dovrevosoolmotalebat_grid.Height = Me.nesbatha.Height - Me.dovrevosoolmotalebat_grid.Bottom - 15
                    Me.dovrevosoolmotalebat_btn_excel_exp.Left = Me.dovrevosoolmotalebat_comp.Left - Me.dovrevosoolmotalebat_btn_excel_exp.Width - 5

                    Me.dovrevosoolmotalebat_btn_chart_exp.Left = Me.dovrevosoolmotalebat_btn_excel_exp.Left - Me.dovrevosoolmotalebat_btn_chart_exp.Width - 5
                    ' Example: chart Right 1005 and color width 30 give 963.
                    Me.dovrevosoolmotalebat_btn_color.Left = Me.dovrevosoolmotalebat_chart.Right - Me.dovrevosoolmotalebat_btn_color.Width - 12
                    Me.dovrevosoolmotalebat_btn_bar.Left = Me.dovrevosoolmotalebat_btn_color.Left - Me.dovrevosoolmotalebat_btn_bar.Width - 5
                    Me.dovrevosoolmotalebat_btn_line.Left = Me.dovrevosoolmotalebat_btn_bar.Left - Me.dovrevosoolmotalebat_btn_line.Width - 5
                    Me.dovrevosoolmotalebat_btn_pie.Left = Me.dovrevosoolmotalebat_btn_line.Left - Me.dovrevosoolmotalebat_btn_pie.Width - 5
                    Me.dovrevosoolmotalebat_btn_align.Left = Me.dovrevosoolmotalebat_btn_pie.Left - Me.dovrevosoolmotalebat_btn_align.Width - 5
                    Me.dovrevosoolmotalebat_chart.Left = 10
                    Me.dovrevosoolmotalebat_chart.Width = Me.dovrevosoolmotalebat.Right - 25
                    Me.dovrevosoolmotalebatPrint.Left = Me.dovrevosoolmotalebat_btn_chart_exp.Left - Me.dovrevosoolmotalebat_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the dovrevarizbestankaran page, with a
                ' right-aligned explanation label. A separate page with the "mo" suffix is handled
                ' further down.
                Case "دوره واریز بستانکاران"
                    ' Example: page Right 1200 and name width 180 give 1010.
                    Me.dovrevarizbestankaran_lb_name.Left = Me.dovrevarizbestankaran.Right - Me.dovrevarizbestankaran_lb_name.Width - 10
                    Me.dovrevarizbestankaran_lb_kind.Left = Me.dovrevarizbestankaran_lb_name.Left - Me.dovrevarizbestankaran_lb_kind.Width - 5
                    Me.dovrevarizbestankaran_lb_formula.Left = Me.dovrevarizbestankaran_lb_kind.Left - Me.dovrevarizbestankaran_lb_formula.Width - 5
                    ' The explanation is right-aligned. Example: name right 1190 and explain width
                    ' 450 give 735.
                    Me.dovrevarizbestankaran_lb_explain.Left = Me.dovrevarizbestankaran_lb_name.Right - Me.dovrevarizbestankaran_lb_explain.Width - 5

                    Me.dovrevarizbestankaran_comp.Left = Me.dovrevarizbestankaran_lb_name.Right - Me.dovrevarizbestankaran_comp.Width - 5
                    Me.dovrevarizbestankaran_grid.Width = Me.dovrevarizbestankaran.Right - 25
                    ' No floor is applied before this assignment. If nesbatha's height is less
                    ' than the grid's Bottom plus 15, the computed value is zero or negative.
                    ' Example: nesbatha height 300 and grid Bottom 320 give minus 35.
                    Me.dovrevarizbestankaran_grid.Height = Me.nesbatha.Height - Me.dovrevarizbestankaran_grid.Bottom - 15
                    Me.dovrevarizbestankaran_btn_excel_exp.Left = Me.dovrevarizbestankaran_comp.Left - Me.dovrevarizbestankaran_btn_excel_exp.Width - 5

                    Me.dovrevarizbestankaran_btn_chart_exp.Left = Me.dovrevarizbestankaran_btn_excel_exp.Left - Me.dovrevarizbestankaran_btn_chart_exp.Width - 5
                    Me.dovrevarizbestankaran_btn_color.Left = Me.dovrevarizbestankaran_chart.Right - Me.dovrevarizbestankaran_btn_color.Width - 12
                    Me.dovrevarizbestankaran_btn_bar.Left = Me.dovrevarizbestankaran_btn_color.Left - Me.dovrevarizbestankaran_btn_bar.Width - 5
                    Me.dovrevarizbestankaran_btn_line.Left = Me.dovrevarizbestankaran_btn_bar.Left - Me.dovrevarizbestankaran_btn_line.Width - 5
                    Me.dovrevarizbestankaran_btn_pie.Left = Me.dovrevarizbestankaran_btn_line.Left - Me.dovrevarizbestankaran_btn_pie.Width - 5
                    Me.dovrevarizbestankaran_btn_align.Left = Me.dovrevarizbestankaran_btn_pie.Left - Me.dovrevarizbestankaran_btn_align.Width - 5
                    Me.dovrevarizbestankaran_chart.Left = 10
                    Me.dovrevarizbestankaran_chart.Width = Me.dovrevarizbestankaran.Right - 25
                    ' Example: chart export Left 900 and width 40 give 875.
                    Me.dovrevarizbestankaranPrint.Left = Me.dovrevarizbestankaran_btn_chart_exp.Left - Me.dovrevarizbestankaran_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatkalabesarmayedargardesh page,
                ' with a right-aligned explanation label.
                Case "نسبت کالا به سرمایه در گردش"
                    ' Example: page Right 1140 and name width 200 give 930.
                    Me.nesbatkalabesarmayedargardesh_lb_name.Left = Me.nesbatkalabesarmayedargardesh.Right - Me.nesbatkalabesarmayedargardesh_lb_name.Width - 10
                    Me.nesbatkalabesarmayedargardesh_lb_kind.Left = Me.nesbatkalabesarmayedargardesh_lb_name.Left - Me.nesbatkalabesarmayedargardesh_lb_kind.Width - 5
                    Me.nesbatkalabesarmayedargardesh_lb_formula.Left = Me.nesbatkalabesarmayedargardesh_lb_kind.Left - Me.nesbatkalabesarmayedargardesh_lb_formula.Width - 5
                    Me.nesbatkalabesarmayedargardesh_lb_explain.Left = Me.nesbatkalabesarmayedargardesh_lb_name.Right - Me.nesbatkalabesarmayedargardesh_lb_explain.Width - 5

                    ' Example: name right 1130 and selector width 160 give 965.
                    Me.nesbatkalabesarmayedargardesh_comp.Left = Me.nesbatkalabesarmayedargardesh_lb_name.Right - Me.nesbatkalabesarmayedargardesh_comp.Width - 5
                    Me.nesbatkalabesarmayedargardesh_grid.Width = Me.nesbatkalabesarmayedargardesh.Right - 25
                    Me.nesbatkalabesarmayedargardesh_grid.Height = Me.nesbatha.Height - Me.nesbatkalabesarmayedargardesh_grid.Bottom - 15
                    ' Example: selector Left 965 and an Excel export button 45 wide give 915.
                    Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Left = Me.nesbatkalabesarmayedargardesh_comp.Left - Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Width - 5

                    ' The chart export button depends on the Excel button's new Left from the line
                    ' before. If the two were swapped, it would be placed from the Excel button's
                    ' previous position.
                    Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Left = Me.nesbatkalabesarmayedargardesh_btn_excel_exp.Left - Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Width - 5
                    Me.nesbatkalabesarmayedargardesh_btn_color.Left = Me.nesbatkalabesarmayedargardesh_chart.Right - Me.nesbatkalabesarmayedargardesh_btn_color.Width - 12
                    Me.nesbatkalabesarmayedargardesh_btn_bar.Left = Me.nesbatkalabesarmayedargardesh_btn_color.Left - Me.nesbatkalabesarmayedargardesh_btn_bar.Width - 5
                    Me.nesbatkalabesarmayedargardesh_btn_line.Left = Me.nesbatkalabesarmayedargardesh_btn_bar.Left - Me.nesbatkalabesarmayedargardesh_btn_line.Width - 5
                    Me.nesbatkalabesarmayedargardesh_btn_pie.Left = Me.nesbatkalabesarmayedargardesh_btn_line.Left - Me.nesbatkalabesarmayedargardesh_btn_pie.Width - 5
                    Me.nesbatkalabesarmayedargardesh_btn_align.Left = Me.nesbatkalabesarmayedargardesh_btn_pie.Left - Me.nesbatkalabesarmayedargardesh_btn_align.Width - 5
                    Me.nesbatkalabesarmayedargardesh_chart.Left = 10
                    Me.nesbatkalabesarmayedargardesh_chart.Width = Me.nesbatkalabesarmayedargardesh.Right - 25
                    Me.nesbatkalabesarmayedargardeshPrint.Left = Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Left - Me.nesbatkalabesarmayedargardesh_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the gardeshsarmayejari page, with a
                ' right-aligned explanation label.
                Case "گردش سرمایه جاری"
                    ' Example: page Right 990 and name width 110 give 870.
                    Me.gardeshsarmayejari_lb_name.Left = Me.gardeshsarmayejari.Right - Me.gardeshsarmayejari_lb_name.Width - 10
                    Me.gardeshsarmayejari_lb_kind.Left = Me.gardeshsarmayejari_lb_name.Left - Me.gardeshsarmayejari_lb_kind.Width - 5
                    Me.gardeshsarmayejari_lb_formula.Left = Me.gardeshsarmayejari_lb_kind.Left - Me.gardeshsarmayejari_lb_formula.Width - 5
                    ' Example: name right 980 and explain width 380 give 595.
                    Me.gardeshsarmayejari_lb_explain.Left = Me.gardeshsarmayejari_lb_name.Right - Me.gardeshsarmayejari_lb_explain.Width - 5

                    Me.gardeshsarmayejari_comp.Left = Me.gardeshsarmayejari_lb_name.Right - Me.gardeshsarmayejari_comp.Width - 5
                    Me.gardeshsarmayejari_grid.Width = Me.gardeshsarmayejari.Right - 25
                    ' Example: nesbatha height 660, grid Top 120 and Height 280 give 245. The
                    ' following pass gives 280 again.
                    Me.gardeshsarmayejari_grid.Height = Me.nesbatha.Height - Me.gardeshsarmayejari_grid.Bottom - 15
                    Me.gardeshsarmayejari_btn_excel_exp.Left = Me.gardeshsarmayejari_comp.Left - Me.gardeshsarmayejari_btn_excel_exp.Width - 5

                    Me.gardeshsarmayejari_btn_chart_exp.Left = Me.gardeshsarmayejari_btn_excel_exp.Left - Me.gardeshsarmayejari_btn_chart_exp.Width - 5
                    ' Example: chart Right 965 and color width 26 give 927.
                    Me.gardeshsarmayejari_btn_color.Left = Me.gardeshsarmayejari_chart.Right - Me.gardeshsarmayejari_btn_color.Width - 12
                    Me.gardeshsarmayejari_btn_bar.Left = Me.gardeshsarmayejari_btn_color.Left - Me.gardeshsarmayejari_btn_bar.Width - 5
                    Me.gardeshsarmayejari_btn_line.Left = Me.gardeshsarmayejari_btn_bar.Left - Me.gardeshsarmayejari_btn_line.Width - 5
                    Me.gardeshsarmayejari_btn_pie.Left = Me.gardeshsarmayejari_btn_line.Left - Me.gardeshsarmayejari_btn_pie.Width - 5
                    Me.gardeshsarmayejari_btn_align.Left = Me.gardeshsarmayejari_btn_pie.Left - Me.gardeshsarmayejari_btn_align.Width - 5
                    Me.gardeshsarmayejari_chart.Left = 10
                    Me.gardeshsarmayejari_chart.Width = Me.gardeshsarmayejari.Right - 25
                    Me.gardeshsarmayejariPrint.Left = Me.gardeshsarmayejari_btn_chart_exp.Left - Me.gardeshsarmayejari_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the gardeshsarmayesabet page, with a
                ' right-aligned explanation label.
                Case "گردش سرمایه ثابت"
                    ' Example: page Right 1010 and name width 130 give 870.
                    Me.gardeshsarmayesabet_lb_name.Left = Me.gardeshsarmayesabet.Right - Me.gardeshsarmayesabet_lb_name.Width - 10
                    Me.gardeshsarmayesabet_lb_kind.Left = Me.gardeshsarmayesabet_lb_name.Left - Me.gardeshsarmayesabet_lb_kind.Width - 5
                    Me.gardeshsarmayesabet_lb_formula.Left = Me.gardeshsarmayesabet_lb_kind.Left - Me.gardeshsarmayesabet_lb_formula.Width - 5
                    Me.gardeshsarmayesabet_lb_explain.Left = Me.gardeshsarmayesabet_lb_name.Right - Me.gardeshsarmayesabet_lb_explain.Width - 5

                    ' Example: name right 1000 and selector width 190 give 805.
                    Me.gardeshsarmayesabet_comp.Left = Me.gardeshsarmayesabet_lb_name.Right - Me.gardeshsarmayesabet_comp.Width - 5
                    Me.gardeshsarmayesabet_grid.Width = Me.gardeshsarmayesabet.Right - 25
                    Me.gardeshsarmayesabet_grid.Height = Me.nesbatha.Height - Me.gardeshsarmayesabet_grid.Bottom - 15
                    ' Example: selector Left 805 and an Excel export button 42 wide give 758.
                    Me.gardeshsarmayesabet_btn_excel_exp.Left = Me.gardeshsarmayesabet_comp.Left - Me.gardeshsarmayesabet_btn_excel_exp.Width - 5

                    Me.gardeshsarmayesabet_btn_chart_exp.Left = Me.gardeshsarmayesabet_btn_excel_exp.Left - Me.gardeshsarmayesabet_btn_chart_exp.Width - 5
                    Me.gardeshsarmayesabet_btn_color.Left = Me.gardeshsarmayesabet_chart.Right - Me.gardeshsarmayesabet_btn_color.Width - 12
                    Me.gardeshsarmayesabet_btn_bar.Left = Me.gardeshsarmayesabet_btn_color.Left - Me.gardeshsarmayesabet_btn_bar.Width - 5
                    Me.gardeshsarmayesabet_btn_line.Left = Me.gardeshsarmayesabet_btn_bar.Left - Me.gardeshsarmayesabet_btn_line.Width - 5
                    Me.gardeshsarmayesabet_btn_pie.Left = Me.gardeshsarmayesabet_btn_line.Left - Me.gardeshsarmayesabet_btn_pie.Width - 5
                    Me.gardeshsarmayesabet_btn_align.Left = Me.gardeshsarmayesabet_btn_pie.Left - Me.gardeshsarmayesabet_btn_align.Width - 5
                    Me.gardeshsarmayesabet_chart.Left = 10
                    Me.gardeshsarmayesabet_chart.Width = Me.gardeshsarmayesabet.Right - 25
                    ' Example: chart export Left 711 and width 42 give 684.
                    Me.gardeshsarmayesabetPrint.Left = Me.gardeshsarmayesabet_btn_chart_exp.Left - Me.gardeshsarmayesabet_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the gardeshdaraie page, with the
                ' explanation label stretched from 10.
                Case "گردش دارایی"
                    ' Example: page Right 1080 and name width 140 give 930.
                    Me.gardeshdaraie_lb_name.Left = Me.gardeshdaraie.Right - Me.gardeshdaraie_lb_name.Width - 10
                    Me.gardeshdaraie_lb_kind.Left = Me.gardeshdaraie_lb_name.Left - Me.gardeshdaraie_lb_kind.Width - 5
                    Me.gardeshdaraie_lb_formula.Left = Me.gardeshdaraie_lb_kind.Left - Me.gardeshdaraie_lb_formula.Width - 5
                    ' Stretched from 10 as in nesbatjari. The width on the next line replaces the
                    ' label's existing width on every pass.
                    Me.gardeshdaraie_lb_explain.Left = 10
                    Me.gardeshdaraie_lb_explain.Width = Me.gardeshdaraie.Right - 25

                    Me.gardeshdaraie_comp.Left = Me.gardeshdaraie_lb_name.Right - Me.gardeshdaraie_comp.Width - 5
                    Me.gardeshdaraie_grid.Width = Me.gardeshdaraie.Right - 25
                    ' Example: nesbatha height 700, grid Top 95 and Height 310 give 280. The
                    ' following pass gives 310 again.
                    Me.gardeshdaraie_grid.Height = Me.nesbatha.Height - Me.gardeshdaraie_grid.Bottom - 15
                    Me.gardeshdaraie_btn_excel_exp.Left = Me.gardeshdaraie_comp.Left - Me.gardeshdaraie_btn_excel_exp.Width - 5

                    Me.gardeshdaraie_btn_chart_exp.Left = Me.gardeshdaraie_btn_excel_exp.Left - Me.gardeshdaraie_btn_chart_exp.Width - 5
                    ' Example: chart Right 1055 and color width 30 give 1013.
                    Me.gardeshdaraie_btn_color.Left = Me.gardeshdaraie_chart.Right - Me.gardeshdaraie_btn_color.Width - 12
                    Me.gardeshdaraie_btn_bar.Left = Me.gardeshdaraie_btn_color.Left - Me.gardeshdaraie_btn_bar.Width - 5
                    Me.gardeshdaraie_btn_line.Left = Me.gardeshdaraie_btn_bar.Left - Me.gardeshdaraie_btn_line.Width - 5
                    Me.gardeshdaraie_btn_pie.Left = Me.gardeshdaraie_btn_line.Left - Me.gardeshdaraie_btn_pie.Width - 5
                    Me.gardeshdaraie_btn_align.Left = Me.gardeshdaraie_btn_pie.Left - Me.gardeshdaraie_btn_align.Width - 5
                    Me.gardeshdaraie_chart.Left = 10
                    Me.gardeshdaraie_chart.Width = Me.gardeshdaraie.Right - 25
                    Me.gardeshdaraiePrint.Left = Me.gardeshdaraie_btn_chart_exp.Left - Me.gardeshdaraie_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the darsadtaghirforoosh page, with a
                ' right-aligned explanation label.
                Case "درصد تغییر فروش"
                    ' Example: page Right 1120 and name width 160 give 950.
                    Me.darsadtaghirforoosh_lb_name.Left = Me.darsadtaghirforoosh.Right - Me.darsadtaghirforoosh_lb_name.Width - 10
                    Me.darsadtaghirforoosh_lb_kind.Left = Me.darsadtaghirforoosh_lb_name.Left - Me.darsadtaghirforoosh_lb_kind.Width - 5
                    Me.darsadtaghirforoosh_lb_formula.Left = Me.darsadtaghirforoosh_lb_kind.Left - Me.darsadtaghirforoosh_lb_formula.Width - 5
                    ' Example: name right 1110 and explain width 520 give 585.
                    Me.darsadtaghirforoosh_lb_explain.Left = Me.darsadtaghirforoosh_lb_name.Right - Me.darsadtaghirforoosh_lb_explain.Width - 5

                    Me.darsadtaghirforoosh_comp.Left = Me.darsadtaghirforoosh_lb_name.Right - Me.darsadtaghirforoosh_comp.Width - 5
                    Me.darsadtaghirforoosh_grid.Width = Me.darsadtaghirforoosh.Right - 25
                    Me.darsadtaghirforoosh_grid.Height = Me.nesbatha.Height - Me.darsadtaghirforoosh_grid.Bottom - 15
                    ' Example: selector Left 880 and an Excel export button 40 wide give 835.
                    Me.darsadtaghirforoosh_btn_excel_exp.Left = Me.darsadtaghirforoosh_comp.Left - Me.darsadtaghirforoosh_btn_excel_exp.Width - 5

                    Me.darsadtaghirforoosh_btn_chart_exp.Left = Me.darsadtaghirforoosh_btn_excel_exp.Left - Me.darsadtaghirforoosh_btn_chart_exp.Width - 5
                    Me.darsadtaghirforoosh_btn_color.Left = Me.darsadtaghirforoosh_chart.Right - Me.darsadtaghirforoosh_btn_color.Width - 12
                    Me.darsadtaghirforoosh_btn_bar.Left = Me.darsadtaghirforoosh_btn_color.Left - Me.darsadtaghirforoosh_btn_bar.Width - 5
                    Me.darsadtaghirforoosh_btn_line.Left = Me.darsadtaghirforoosh_btn_bar.Left - Me.darsadtaghirforoosh_btn_line.Width - 5
                    Me.darsadtaghirforoosh_btn_pie.Left = Me.darsadtaghirforoosh_btn_line.Left - Me.darsadtaghirforoosh_btn_pie.Width - 5
                    Me.darsadtaghirforoosh_btn_align.Left = Me.darsadtaghirforoosh_btn_pie.Left - Me.darsadtaghirforoosh_btn_align.Width - 5
                    Me.darsadtaghirforoosh_chart.Left = 10
                    Me.darsadtaghirforoosh_chart.Width = Me.darsadtaghirforoosh.Right - 25
                    ' Example: chart export Left 790 and width 40 give 765.
                    Me.darsadtaghirforooshPrint.Left = Me.darsadtaghirforoosh_btn_chart_exp.Left - Me.darsadtaghirforoosh_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the daraiesabetbearzeshvije page, with a
                ' right-aligned explanation label.
                Case "نسبت دارایی ثابت به ارزش ویژه"
                    ' Example: page Right 1060 and name width 230 give 820.
                    Me.daraiesabetbearzeshvije_lb_name.Left = Me.daraiesabetbearzeshvije.Right - Me.daraiesabetbearzeshvije_lb_name.Width - 10
                    Me.daraiesabetbearzeshvije_lb_kind.Left = Me.daraiesabetbearzeshvije_lb_name.Left - Me.daraiesabetbearzeshvije_lb_kind.Width - 5
                    Me.daraiesabetbearzeshvije_lb_formula.Left = Me.daraiesabetbearzeshvije_lb_kind.Left - Me.daraiesabetbearzeshvije_lb_formula.Width - 5
                    Me.daraiesabetbearzeshvije_lb_explain.Left = Me.daraiesabetbearzeshvije_lb_name.Right - Me.daraiesabetbearzeshvije_lb_explain.Width - 5

                    ' Example: name right 1050 and selector width 210 give 835.
                    Me.daraiesabetbearzeshvije_comp.Left = Me.daraiesabetbearzeshvije_lb_name.Right - Me.daraiesabetbearzeshvije_comp.Width - 5
                    Me.daraiesabetbearzeshvije_grid.Width = Me.daraiesabetbearzeshvije.Right - 25
                    ' Example: nesbatha height 690, grid Top 100 and Height 260 give 315. The
                    ' following pass gives 260 again.
                    Me.daraiesabetbearzeshvije_grid.Height = Me.nesbatha.Height - Me.daraiesabetbearzeshvije_grid.Bottom - 15
                    Me.daraiesabetbearzeshvije_btn_excel_exp.Left = Me.daraiesabetbearzeshvije_comp.Left - Me.daraiesabetbearzeshvije_btn_excel_exp.Width - 5

                    Me.daraiesabetbearzeshvije_btn_chart_exp.Left = Me.daraiesabetbearzeshvije_btn_excel_exp.Left - Me.daraiesabetbearzeshvije_btn_chart_exp.Width - 5
                    ' Example: chart Right 1035 and color width 30 give 993.
                    Me.daraiesabetbearzeshvije_btn_color.Left = Me.daraiesabetbearzeshvije_chart.Right - Me.daraiesabetbearzeshvije_btn_color.Width - 12
                    Me.daraiesabetbearzeshvije_btn_bar.Left = Me.daraiesabetbearzeshvije_btn_color.Left - Me.daraiesabetbearzeshvije_btn_bar.Width - 5
                    Me.daraiesabetbearzeshvije_btn_line.Left = Me.daraiesabetbearzeshvije_btn_bar.Left - Me.daraiesabetbearzeshvije_btn_line.Width - 5
                    Me.daraiesabetbearzeshvije_btn_pie.Left = Me.daraiesabetbearzeshvije_btn_line.Left - Me.daraiesabetbearzeshvije_btn_pie.Width - 5
                    Me.daraiesabetbearzeshvije_btn_align.Left = Me.daraiesabetbearzeshvije_btn_pie.Left - Me.daraiesabetbearzeshvije_btn_align.Width - 5
                    Me.daraiesabetbearzeshvije_chart.Left = 10
                    Me.daraiesabetbearzeshvije_chart.Width = Me.daraiesabetbearzeshvije.Right - 25
                    Me.daraiesabetbearzeshvijePrint.Left = Me.daraiesabetbearzeshvije_btn_chart_exp.Left - Me.daraiesabetbearzeshvije_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatmalekane page, with a
                ' right-aligned explanation label.
                Case "نسبت مالکانه"
                    ' Example: page Right 980 and name width 100 give 870.
                    Me.nesbatmalekane_lb_name.Left = Me.nesbatmalekane.Right - Me.nesbatmalekane_lb_name.Width - 10
                    Me.nesbatmalekane_lb_kind.Left = Me.nesbatmalekane_lb_name.Left - Me.nesbatmalekane_lb_kind.Width - 5
                    Me.nesbatmalekane_lb_formula.Left = Me.nesbatmalekane_lb_kind.Left - Me.nesbatmalekane_lb_formula.Width - 5
                    ' Example: name right 970 and explain width 310 give 655.
                    Me.nesbatmalekane_lb_explain.Left = Me.nesbatmalekane_lb_name.Right - Me.nesbatmalekane_lb_explain.Width - 5

                    Me.nesbatmalekane_comp.Left = Me.nesbatmalekane_lb_name.Right - Me.nesbatmalekane_comp.Width - 5
                    Me.nesbatmalekane_grid.Width = Me.nesbatmalekane.Right - 25
                    ' Example: nesbatha height 700, grid Top 85 and Height 400 give 200. The
                    ' following pass, from Bottom 285, gives 400 again.
                    Me.nesbatmalekane_grid.Height = Me.nesbatha.Height - Me.nesbatmalekane_grid.Bottom - 15
                    Me.nesbatmalekane_btn_excel_exp.Left = Me.nesbatmalekane_comp.Left - Me.nesbatmalekane_btn_excel_exp.Width - 5

                    Me.nesbatmalekane_btn_chart_exp.Left = Me.nesbatmalekane_btn_excel_exp.Left - Me.nesbatmalekane_btn_chart_exp.Width - 5
                    Me.nesbatmalekane_btn_color.Left = Me.nesbatmalekane_chart.Right - Me.nesbatmalekane_btn_color.Width - 12
                    Me.nesbatmalekane_btn_bar.Left = Me.nesbatmalekane_btn_color.Left - Me.nesbatmalekane_btn_bar.Width - 5
                    Me.nesbatmalekane_btn_line.Left = Me.nesbatmalekane_btn_bar.Left - Me.nesbatmalekane_btn_line.Width - 5
                    Me.nesbatmalekane_btn_pie.Left = Me.nesbatmalekane_btn_line.Left - Me.nesbatmalekane_btn_pie.Width - 5
                    Me.nesbatmalekane_btn_align.Left = Me.nesbatmalekane_btn_pie.Left - Me.nesbatmalekane_btn_align.Width - 5
                    Me.nesbatmalekane_chart.Left = 10
                    Me.nesbatmalekane_chart.Width = Me.nesbatmalekane.Right - 25
                    ' Example: chart export Left 700 and width 44 give 671.
                    Me.nesbatmalekanePrint.Left = Me.nesbatmalekane_btn_chart_exp.Left - Me.nesbatmalekane_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatkolbedehi page, with the
                ' explanation label stretched from 10.
                Case "نسبت کل بدهی"
                    ' Example: page Right 1150 and name width 140 give 1000.
                    Me.nesbatkolbedehi_lb_name.Left = Me.nesbatkolbedehi.Right - Me.nesbatkolbedehi_lb_name.Width - 10
                    Me.nesbatkolbedehi_lb_kind.Left = Me.nesbatkolbedehi_lb_name.Left - Me.nesbatkolbedehi_lb_kind.Width - 5
                    Me.nesbatkolbedehi_lb_formula.Left = Me.nesbatkolbedehi_lb_kind.Left - Me.nesbatkolbedehi_lb_formula.Width - 5
                    ' The explanation is stretched: with page Right 1150 the width is 1125.
                    Me.nesbatkolbedehi_lb_explain.Left = 10
                    Me.nesbatkolbedehi_lb_explain.Width = Me.nesbatkolbedehi.Right - 25

                    Me.nesbatkolbedehi_comp.Left = Me.nesbatkolbedehi_lb_name.Right - Me.nesbatkolbedehi_comp.Width - 5
                    Me.nesbatkolbedehi_grid.Width = Me.nesbatkolbedehi.Right - 25
                    ' Example: nesbatha height 710, grid Top 105 and Height 290 give 300. The
                    ' following pass gives 290 again.
                    Me.nesbatkolbedehi_grid.Height = Me.nesbatha.Height - Me.nesbatkolbedehi_grid.Bottom - 15
                    Me.nesbatkolbedehi_btn_excel_exp.Left = Me.nesbatkolbedehi_comp.Left - Me.nesbatkolbedehi_btn_excel_exp.Width - 5

                    Me.nesbatkolbedehi_btn_chart_exp.Left = Me.nesbatkolbedehi_btn_excel_exp.Left - Me.nesbatkolbedehi_btn_chart_exp.Width - 5
                    ' Example: chart Right 1135 and color width 30 give 1093.
                    Me.nesbatkolbedehi_btn_color.Left = Me.nesbatkolbedehi_chart.Right - Me.nesbatkolbedehi_btn_color.Width - 12
                    Me.nesbatkolbedehi_btn_bar.Left = Me.nesbatkolbedehi_btn_color.Left - Me.nesbatkolbedehi_btn_bar.Width - 5
                    Me.nesbatkolbedehi_btn_line.Left = Me.nesbatkolbedehi_btn_bar.Left - Me.nesbatkolbedehi_btn_line.Width - 5
                    Me.nesbatkolbedehi_btn_pie.Left = Me.nesbatkolbedehi_btn_line.Left - Me.nesbatkolbedehi_btn_pie.Width - 5
                    Me.nesbatkolbedehi_btn_align.Left = Me.nesbatkolbedehi_btn_pie.Left - Me.nesbatkolbedehi_btn_align.Width - 5
                    Me.nesbatkolbedehi_chart.Left = 10
                    Me.nesbatkolbedehi_chart.Width = Me.nesbatkolbedehi.Right - 25
                    Me.nesbatkolbedehiPrint.Left = Me.nesbatkolbedehi_btn_chart_exp.Left - Me.nesbatkolbedehi_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatposheshbedehi page, with a
                ' right-aligned explanation label.
                Case "نسبت پوشش بدهی"
                    ' Example: page Right 1090 and name width 170 give 910.
                    Me.nesbatposheshbedehi_lb_name.Left = Me.nesbatposheshbedehi.Right - Me.nesbatposheshbedehi_lb_name.Width - 10
                    Me.nesbatposheshbedehi_lb_kind.Left = Me.nesbatposheshbedehi_lb_name.Left - Me.nesbatposheshbedehi_lb_kind.Width - 5
                    Me.nesbatposheshbedehi_lb_formula.Left = Me.nesbatposheshbedehi_lb_kind.Left - Me.nesbatposheshbedehi_lb_formula.Width - 5
                    ' Example: name right 1080 and explain width 470 give 605.
                    Me.nesbatposheshbedehi_lb_explain.Left = Me.nesbatposheshbedehi_lb_name.Right - Me.nesbatposheshbedehi_lb_explain.Width - 5

                    Me.nesbatposheshbedehi_comp.Left = Me.nesbatposheshbedehi_lb_name.Right - Me.nesbatposheshbedehi_comp.Width - 5
                    Me.nesbatposheshbedehi_grid.Width = Me.nesbatposheshbedehi.Right - 25
                    Me.nesbatposheshbedehi_grid.Height = Me.nesbatha.Height - Me.nesbatposheshbedehi_grid.Bottom - 15
                    ' Example: selector Left 860 and an Excel export button 40 wide give 815.
                    Me.nesbatposheshbedehi_btn_excel_exp.Left = Me.nesbatposheshbedehi_comp.Left - Me.nesbatposheshbedehi_btn_excel_exp.Width - 5

                    Me.nesbatposheshbedehi_btn_chart_exp.Left = Me.nesbatposheshbedehi_btn_excel_exp.Left - Me.nesbatposheshbedehi_btn_chart_exp.Width - 5
                    Me.nesbatposheshbedehi_btn_color.Left = Me.nesbatposheshbedehi_chart.Right - Me.nesbatposheshbedehi_btn_color.Width - 12
                    Me.nesbatposheshbedehi_btn_bar.Left = Me.nesbatposheshbedehi_btn_color.Left - Me.nesbatposheshbedehi_btn_bar.Width - 5
                    Me.nesbatposheshbedehi_btn_line.Left = Me.nesbatposheshbedehi_btn_bar.Left - Me.nesbatposheshbedehi_btn_line.Width - 5
                    Me.nesbatposheshbedehi_btn_pie.Left = Me.nesbatposheshbedehi_btn_line.Left - Me.nesbatposheshbedehi_btn_pie.Width - 5
                    Me.nesbatposheshbedehi_btn_align.Left = Me.nesbatposheshbedehi_btn_pie.Left - Me.nesbatposheshbedehi_btn_align.Width - 5
                    Me.nesbatposheshbedehi_chart.Left = 10
                    Me.nesbatposheshbedehi_chart.Width = Me.nesbatposheshbedehi.Right - 25
                    ' Example: chart export Left 770 and width 40 give 745.
                    Me.nesbatposheshbedehiPrint.Left = Me.nesbatposheshbedehi_btn_chart_exp.Left - Me.nesbatposheshbedehi_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the vojoohnaghdbebedehi page, with the
                ' explanation label stretched from 10.
                Case "وجوه نقد عملیاتی به بدهی"
                    ' Example: page Right 1200 and name width 260 give 930.
                    Me.vojoohnaghdbebedehi_lb_name.Left = Me.vojoohnaghdbebedehi.Right - Me.vojoohnaghdbebedehi_lb_name.Width - 10
                    Me.vojoohnaghdbebedehi_lb_kind.Left = Me.vojoohnaghdbebedehi_lb_name.Left - Me.vojoohnaghdbebedehi_lb_kind.Width - 5
                    Me.vojoohnaghdbebedehi_lb_formula.Left = Me.vojoohnaghdbebedehi_lb_kind.Left - Me.vojoohnaghdbebedehi_lb_formula.Width - 5
                    ' The explanation is stretched. Its Top is never set, so it keeps whatever
                    ' vertical position it already has.
                    Me.vojoohnaghdbebedehi_lb_explain.Left = 10
                    Me.vojoohnaghdbebedehi_lb_explain.Width = Me.vojoohnaghdbebedehi.Right - 25

                    Me.vojoohnaghdbebedehi_comp.Left = Me.vojoohnaghdbebedehi_lb_name.Right - Me.vojoohnaghdbebedehi_comp.Width - 5
                    Me.vojoohnaghdbebedehi_grid.Width = Me.vojoohnaghdbebedehi.Right - 25
                    ' Example: nesbatha height 680, grid Top 100 and Height 220 give 345. The
                    ' following pass gives 220 again.
                    Me.vojoohnaghdbebedehi_grid.Height = Me.nesbatha.Height - Me.vojoohnaghdbebedehi_grid.Bottom - 15
                    Me.vojoohnaghdbebedehi_btn_excel_exp.Left = Me.vojoohnaghdbebedehi_comp.Left - Me.vojoohnaghdbebedehi_btn_excel_exp.Width - 5

                    Me.vojoohnaghdbebedehi_btn_chart_exp.Left = Me.vojoohnaghdbebedehi_btn_excel_exp.Left - Me.vojoohnaghdbebedehi_btn_chart_exp.Width - 5
                    ' Example: chart Right 1175 and color width 30 give 1133.
                    Me.vojoohnaghdbebedehi_btn_color.Left = Me.vojoohnaghdbebedehi_chart.Right - Me.vojoohnaghdbebedehi_btn_color.Width - 12
                    Me.vojoohnaghdbebedehi_btn_bar.Left = Me.vojoohnaghdbebedehi_btn_color.Left - Me.vojoohnaghdbebedehi_btn_bar.Width - 5
                    Me.vojoohnaghdbebedehi_btn_line.Left = Me.vojoohnaghdbebedehi_btn_bar.Left - Me.vojoohnaghdbebedehi_btn_line.Width - 5
                    Me.vojoohnaghdbebedehi_btn_pie.Left = Me.vojoohnaghdbebedehi_btn_line.Left - Me.vojoohnaghdbebedehi_btn_pie.Width - 5
                    Me.vojoohnaghdbebedehi_btn_align.Left = Me.vojoohnaghdbebedehi_btn_pie.Left - Me.vojoohnaghdbebedehi_btn_align.Width - 5
                    Me.vojoohnaghdbebedehi_chart.Left = 10
                    Me.vojoohnaghdbebedehi_chart.Width = Me.vojoohnaghdbebedehi.Right - 25
                    Me.vojoohnaghdbebedehiPrint.Left = Me.vojoohnaghdbebedehi_btn_chart_exp.Left - Me.vojoohnaghdbebedehi_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatsoodekhales page, with a
                ' right-aligned explanation label. The parenthesised title must match the tab
                ' exactly.
                Case "نسبت سود خالص (حاشیه فروش)"
                    ' Example: page Right 1040 and name width 150 give 880.
                    Me.nesbatsoodekhales_lb_name.Left = Me.nesbatsoodekhales.Right - Me.nesbatsoodekhales_lb_name.Width - 10
                    Me.nesbatsoodekhales_lb_kind.Left = Me.nesbatsoodekhales_lb_name.Left - Me.nesbatsoodekhales_lb_kind.Width - 5
                    Me.nesbatsoodekhales_lb_formula.Left = Me.nesbatsoodekhales_lb_kind.Left - Me.nesbatsoodekhales_lb_formula.Width - 5
                    ' Example: name right 1030 and explain width 430 give 595.
                    Me.nesbatsoodekhales_lb_explain.Left = Me.nesbatsoodekhales_lb_name.Right - Me.nesbatsoodekhales_lb_explain.Width - 5

                    Me.nesbatsoodekhales_comp.Left = Me.nesbatsoodekhales_lb_name.Right - Me.nesbatsoodekhales_comp.Width - 5
                    Me.nesbatsoodekhales_grid.Width = Me.nesbatsoodekhales.Right - 25
                    Me.nesbatsoodekhales_grid.Height = Me.nesbatha.Height - Me.nesbatsoodekhales_grid.Bottom - 15
                    ' Example: selector Left 845 and an Excel export button 40 wide give 800.
                    Me.nesbatsoodekhales_btn_excel_exp.Left = Me.nesbatsoodekhales_comp.Left - Me.nesbatsoodekhales_btn_excel_exp.Width - 5

                    Me.nesbatsoodekhales_btn_chart_exp.Left = Me.nesbatsoodekhales_btn_excel_exp.Left - Me.nesbatsoodekhales_btn_chart_exp.Width - 5
                    Me.nesbatsoodekhales_btn_color.Left = Me.nesbatsoodekhales_chart.Right - Me.nesbatsoodekhales_btn_color.Width - 12
                    Me.nesbatsoodekhales_btn_bar.Left = Me.nesbatsoodekhales_btn_color.Left - Me.nesbatsoodekhales_btn_bar.Width - 5
                    Me.nesbatsoodekhales_btn_line.Left = Me.nesbatsoodekhales_btn_bar.Left - Me.nesbatsoodekhales_btn_line.Width - 5
                    Me.nesbatsoodekhales_btn_pie.Left = Me.nesbatsoodekhales_btn_line.Left - Me.nesbatsoodekhales_btn_pie.Width - 5
                    Me.nesbatsoodekhales_btn_align.Left = Me.nesbatsoodekhales_btn_pie.Left - Me.nesbatsoodekhales_btn_align.Width - 5
                    Me.nesbatsoodekhales_chart.Left = 10
                    Me.nesbatsoodekhales_chart.Width = Me.nesbatsoodekhales.Right - 25
                    ' Example: chart export Left 755 and width 40 give 730.
                    Me.nesbatsoodekhalesPrint.Left = Me.nesbatsoodekhales_btn_chart_exp.Left - Me.nesbatsoodekhales_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehforoosh page, with a
                ' right-aligned explanation label.
                Case "بازده فروش"
                    ' Example: page Right 1000 and name width 90 give 900.
                    Me.bazdehforoosh_lb_name.Left = Me.bazdehforoosh.Right - Me.bazdehforoosh_lb_name.Width - 10
                    Me.bazdehforoosh_lb_kind.Left = Me.bazdehforoosh_lb_name.Left - Me.bazdehforoosh_lb_kind.Width - 5
                    Me.bazdehforoosh_lb_formula.Left = Me.bazdehforoosh_lb_kind.Left - Me.bazdehforoosh_lb_formula.Width - 5
                    ' Example: name right 990 and explain width 350 give 635.
                    Me.bazdehforoosh_lb_explain.Left = Me.bazdehforoosh_lb_name.Right - Me.bazdehforoosh_lb_explain.Width - 5

                    Me.bazdehforoosh_comp.Left = Me.bazdehforoosh_lb_name.Right - Me.bazdehforoosh_comp.Width - 5
                    Me.bazdehforoosh_grid.Width = Me.bazdehforoosh.Right - 25
                    ' Example: nesbatha height 650, grid Top 80 and Height 270 give 285. The
                    ' following pass gives 270 again.
                    Me.bazdehforoosh_grid.Height = Me.nesbatha.Height - Me.bazdehforoosh_grid.Bottom - 15
                    Me.bazdehforoosh_btn_excel_exp.Left = Me.bazdehforoosh_comp.Left - Me.bazdehforoosh_btn_excel_exp.Width - 5

                    Me.bazdehforoosh_btn_chart_exp.Left = Me.bazdehforoosh_btn_excel_exp.Left - Me.bazdehforoosh_btn_chart_exp.Width - 5
                    ' Example: chart Right 975 and color width 30 give 933.
                    Me.bazdehforoosh_btn_color.Left = Me.bazdehforoosh_chart.Right - Me.bazdehforoosh_btn_color.Width - 12
                    Me.bazdehforoosh_btn_bar.Left = Me.bazdehforoosh_btn_color.Left - Me.bazdehforoosh_btn_bar.Width - 5
                    Me.bazdehforoosh_btn_line.Left = Me.bazdehforoosh_btn_bar.Left - Me.bazdehforoosh_btn_line.Width - 5
                    Me.bazdehforoosh_btn_pie.Left = Me.bazdehforoosh_btn_line.Left - Me.bazdehforoosh_btn_pie.Width - 5
                    Me.bazdehforoosh_btn_align.Left = Me.bazdehforoosh_btn_pie.Left - Me.bazdehforoosh_btn_align.Width - 5
                    Me.bazdehforoosh_chart.Left = 10
                    Me.bazdehforoosh_chart.Width = Me.bazdehforoosh.Right - 25
                    Me.bazdehforooshPrint.Left = Me.bazdehforoosh_btn_chart_exp.Left - Me.bazdehforoosh_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehdaraie page, with a
                ' right-aligned explanation label. The Latin letters in the title are part of the
                ' exact match.
                Case "بازده دارایی (ROA)"
                    ' Example: page Right 1110 and name width 120 give 980.
                    Me.bazdehdaraie_lb_name.Left = Me.bazdehdaraie.Right - Me.bazdehdaraie_lb_name.Width - 10
                    Me.bazdehdaraie_lb_kind.Left = Me.bazdehdaraie_lb_name.Left - Me.bazdehdaraie_lb_kind.Width - 5
                    Me.bazdehdaraie_lb_formula.Left = Me.bazdehdaraie_lb_kind.Left - Me.bazdehdaraie_lb_formula.Width - 5
                    ' Example: name right 1100 and explain width 500 give 595.
                    Me.bazdehdaraie_lb_explain.Left = Me.bazdehdaraie_lb_name.Right - Me.bazdehdaraie_lb_explain.Width - 5

                    ' Example: name right 1100 and selector width 200 give 895.
                    Me.bazdehdaraie_comp.Left = Me.bazdehdaraie_lb_name.Right - Me.bazdehdaraie_comp.Width - 5
                    Me.bazdehdaraie_grid.Width = Me.bazdehdaraie.Right - 25
                    Me.bazdehdaraie_grid.Height = Me.nesbatha.Height - Me.bazdehdaraie_grid.Bottom - 15
                    Me.bazdehdaraie_btn_excel_exp.Left = Me.bazdehdaraie_comp.Left - Me.bazdehdaraie_btn_excel_exp.Width - 5

                    Me.bazdehdaraie_btn_chart_exp.Left = Me.bazdehdaraie_btn_excel_exp.Left - Me.bazdehdaraie_btn_chart_exp.Width - 5
                    Me.bazdehdaraie_btn_color.Left = Me.bazdehdaraie_chart.Right - Me.bazdehdaraie_btn_color.Width - 12
                    Me.bazdehdaraie_btn_bar.Left = Me.bazdehdaraie_btn_color.Left - Me.bazdehdaraie_btn_bar.Width - 5
                    Me.bazdehdaraie_btn_line.Left = Me.bazdehdaraie_btn_bar.Left - Me.bazdehdaraie_btn_line.Width - 5
                    Me.bazdehdaraie_btn_pie.Left = Me.bazdehdaraie_btn_line.Left - Me.bazdehdaraie_btn_pie.Width - 5
                    Me.bazdehdaraie_btn_align.Left = Me.bazdehdaraie_btn_pie.Left - Me.bazdehdaraie_btn_align.Width - 5
                    Me.bazdehdaraie_chart.Left = 10
                    Me.bazdehdaraie_chart.Width = Me.bazdehdaraie.Right - 25
                    ' Example: chart export Left 800 and width 50 give 765.
                    Me.bazdehdaraiePrint.Left = Me.bazdehdaraie_btn_chart_exp.Left - Me.bazdehdaraie_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehsarmaye page, with the
                ' explanation label stretched from 10.
                Case "بازده سرمایه (ROE)"
                    ' Example: page Right 1130 and name width 130 give 990.
                    Me.bazdehsarmaye_lb_name.Left = Me.bazdehsarmaye.Right - Me.bazdehsarmaye_lb_name.Width - 10
                    Me.bazdehsarmaye_lb_kind.Left = Me.bazdehsarmaye_lb_name.Left - Me.bazdehsarmaye_lb_kind.Width - 5
                    Me.bazdehsarmaye_lb_formula.Left = Me.bazdehsarmaye_lb_kind.Left - Me.bazdehsarmaye_lb_formula.Width - 5
                    ' Stretched from 10. Unlike the bazdehdaraie case just above, the explanation
                    ' here takes no account of the name label's position.
                    Me.bazdehsarmaye_lb_explain.Left = 10
                    Me.bazdehsarmaye_lb_explain.Width = Me.bazdehsarmaye.Right - 25

                    Me.bazdehsarmaye_comp.Left = Me.bazdehsarmaye_lb_name.Right - Me.bazdehsarmaye_comp.Width - 5
                    Me.bazdehsarmaye_grid.Width = Me.bazdehsarmaye.Right - 25
                    ' Example: nesbatha height 700, grid Top 120 and Height 240 give 325. The
                    ' following pass gives 240 again.
                    Me.bazdehsarmaye_grid.Height = Me.nesbatha.Height - Me.bazdehsarmaye_grid.Bottom - 15
                    Me.bazdehsarmaye_btn_excel_exp.Left = Me.bazdehsarmaye_comp.Left - Me.bazdehsarmaye_btn_excel_exp.Width - 5

                    Me.bazdehsarmaye_btn_chart_exp.Left = Me.bazdehsarmaye_btn_excel_exp.Left - Me.bazdehsarmaye_btn_chart_exp.Width - 5
                    ' Example: chart Right 1105 and color width 30 give 1063.
                    Me.bazdehsarmaye_btn_color.Left = Me.bazdehsarmaye_chart.Right - Me.bazdehsarmaye_btn_color.Width - 12
                    Me.bazdehsarmaye_btn_bar.Left = Me.bazdehsarmaye_btn_color.Left - Me.bazdehsarmaye_btn_bar.Width - 5
                    Me.bazdehsarmaye_btn_line.Left = Me.bazdehsarmaye_btn_bar.Left - Me.bazdehsarmaye_btn_line.Width - 5
                    Me.bazdehsarmaye_btn_pie.Left = Me.bazdehsarmaye_btn_line.Left - Me.bazdehsarmaye_btn_pie.Width - 5
                    Me.bazdehsarmaye_btn_align.Left = Me.bazdehsarmaye_btn_pie.Left - Me.bazdehsarmaye_btn_align.Width - 5
                    Me.bazdehsarmaye_chart.Left = 10
                    Me.bazdehsarmaye_chart.Width = Me.bazdehsarmaye.Right - 25
                    Me.bazdehsarmayePrint.Left = Me.bazdehsarmaye_btn_chart_exp.Left - Me.bazdehsarmaye_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the darsadtaghirsood page, with the
                ' explanation label stretched from 10.
                Case "درصد تغییر سود"
                    ' Example: page Right 1070 and name width 150 give 910.
                    Me.darsadtaghirsood_lb_name.Left = Me.darsadtaghirsood.Right - Me.darsadtaghirsood_lb_name.Width - 10
                    Me.darsadtaghirsood_lb_kind.Left = Me.darsadtaghirsood_lb_name.Left - Me.darsadtaghirsood_lb_kind.Width - 5
                    Me.darsadtaghirsood_lb_formula.Left = Me.darsadtaghirsood_lb_kind.Left - Me.darsadtaghirsood_lb_formula.Width - 5
                    ' The explanation is stretched: page Right 1070 gives width 1045 and a right
                    ' edge of 1055.
                    Me.darsadtaghirsood_lb_explain.Left = 10
                    Me.darsadtaghirsood_lb_explain.Width = Me.darsadtaghirsood.Right - 25

                    Me.darsadtaghirsood_comp.Left = Me.darsadtaghirsood_lb_name.Right - Me.darsadtaghirsood_comp.Width - 5
                    Me.darsadtaghirsood_grid.Width = Me.darsadtaghirsood.Right - 25
                    Me.darsadtaghirsood_grid.Height = Me.nesbatha.Height - Me.darsadtaghirsood_grid.Bottom - 15
                    ' Example: selector Left 855 and an Excel export button 40 wide give 810.
                    Me.darsadtaghirsood_btn_excel_exp.Left = Me.darsadtaghirsood_comp.Left - Me.darsadtaghirsood_btn_excel_exp.Width - 5

                    Me.darsadtaghirsood_btn_chart_exp.Left = Me.darsadtaghirsood_btn_excel_exp.Left - Me.darsadtaghirsood_btn_chart_exp.Width - 5
                    Me.darsadtaghirsood_btn_color.Left = Me.darsadtaghirsood_chart.Right - Me.darsadtaghirsood_btn_color.Width - 12
                    Me.darsadtaghirsood_btn_bar.Left = Me.darsadtaghirsood_btn_color.Left - Me.darsadtaghirsood_btn_bar.Width - 5
                    Me.darsadtaghirsood_btn_line.Left = Me.darsadtaghirsood_btn_bar.Left - Me.darsadtaghirsood_btn_line.Width - 5
                    Me.darsadtaghirsood_btn_pie.Left = Me.darsadtaghirsood_btn_line.Left - Me.darsadtaghirsood_btn_pie.Width - 5
                    Me.darsadtaghirsood_btn_align.Left = Me.darsadtaghirsood_btn_pie.Left - Me.darsadtaghirsood_btn_align.Width - 5
                    Me.darsadtaghirsood_chart.Left = 10
                    Me.darsadtaghirsood_chart.Width = Me.darsadtaghirsood.Right - 25
                    ' Example: chart export Left 765 and width 40 give 740.
                    Me.darsadtaghirsoodPrint.Left = Me.darsadtaghirsood_btn_chart_exp.Left - Me.darsadtaghirsood_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehsarmayedargardesh page, with a
                ' right-aligned explanation label.
                Case "بازده سرمایه در گردش"
                    ' Example: page Right 1180 and name width 200 give 970.
                    Me.bazdehsarmayedargardesh_lb_name.Left = Me.bazdehsarmayedargardesh.Right - Me.bazdehsarmayedargardesh_lb_name.Width - 10
                    Me.bazdehsarmayedargardesh_lb_kind.Left = Me.bazdehsarmayedargardesh_lb_name.Left - Me.bazdehsarmayedargardesh_lb_kind.Width - 5
                    Me.bazdehsarmayedargardesh_lb_formula.Left = Me.bazdehsarmayedargardesh_lb_kind.Left - Me.bazdehsarmayedargardesh_lb_formula.Width - 5
                    ' Example: name right 1170 and explain width 560 give 605.
                    Me.bazdehsarmayedargardesh_lb_explain.Left = Me.bazdehsarmayedargardesh_lb_name.Right - Me.bazdehsarmayedargardesh_lb_explain.Width - 5

                    Me.bazdehsarmayedargardesh_comp.Left = Me.bazdehsarmayedargardesh_lb_name.Right - Me.bazdehsarmayedargardesh_comp.Width - 5
                    Me.bazdehsarmayedargardesh_grid.Width = Me.bazdehsarmayedargardesh.Right - 25
                    ' Example: nesbatha height 720, grid Top 90 and Height 330 give 285. The
                    ' following pass gives 330 again.
                    Me.bazdehsarmayedargardesh_grid.Height = Me.nesbatha.Height - Me.bazdehsarmayedargardesh_grid.Bottom - 15
                    Me.bazdehsarmayedargardesh_btn_excel_exp.Left = Me.bazdehsarmayedargardesh_comp.Left - Me.bazdehsarmayedargardesh_btn_excel_exp.Width - 5

                    Me.bazdehsarmayedargardesh_btn_chart_exp.Left = Me.bazdehsarmayedargardesh_btn_excel_exp.Left - Me.bazdehsarmayedargardesh_btn_chart_exp.Width - 5
                    ' Example: chart Right 1155 and color width 30 give 1113.
                    Me.bazdehsarmayedargardesh_btn_color.Left = Me.bazdehsarmayedargardesh_chart.Right - Me.bazdehsarmayedargardesh_btn_color.Width - 12
                    Me.bazdehsarmayedargardesh_btn_bar.Left = Me.bazdehsarmayedargardesh_btn_color.Left - Me.bazdehsarmayedargardesh_btn_bar.Width - 5
                    Me.bazdehsarmayedargardesh_btn_line.Left = Me.bazdehsarmayedargardesh_btn_bar.Left - Me.bazdehsarmayedargardesh_btn_line.Width - 5
                    Me.bazdehsarmayedargardesh_btn_pie.Left = Me.bazdehsarmayedargardesh_btn_line.Left - Me.bazdehsarmayedargardesh_btn_pie.Width - 5
                    Me.bazdehsarmayedargardesh_btn_align.Left = Me.bazdehsarmayedargardesh_btn_pie.Left - Me.bazdehsarmayedargardesh_btn_align.Width - 5
                    Me.bazdehsarmayedargardesh_chart.Left = 10
                    Me.bazdehsarmayedargardesh_chart.Width = Me.bazdehsarmayedargardesh.Right - 25
                    Me.bazdehsarmayedargardeshPrint.Left = Me.bazdehsarmayedargardesh_btn_chart_exp.Left - Me.bazdehsarmayedargardesh_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehdaraiesabet page, with the
                ' explanation label stretched from 10.
                Case "بازده دارایی ثابت"
                    ' Example: page Right 1050 and name width 140 give 900.
                    Me.bazdehdaraiesabet_lb_name.Left = Me.bazdehdaraiesabet.Right - Me.bazdehdaraiesabet_lb_name.Width - 10
                    Me.bazdehdaraiesabet_lb_kind.Left = Me.bazdehdaraiesabet_lb_name.Left - Me.bazdehdaraiesabet_lb_kind.Width - 5
                    Me.bazdehdaraiesabet_lb_formula.Left = Me.bazdehdaraiesabet_lb_kind.Left - Me.bazdehdaraiesabet_lb_formula.Width - 5
                    ' The explanation is stretched: page Right 1050 gives width 1025.
                    Me.bazdehdaraiesabet_lb_explain.Left = 10
                    Me.bazdehdaraiesabet_lb_explain.Width = Me.bazdehdaraiesabet.Right - 25

                    Me.bazdehdaraiesabet_comp.Left = Me.bazdehdaraiesabet_lb_name.Right - Me.bazdehdaraiesabet_comp.Width - 5
                    Me.bazdehdaraiesabet_grid.Width = Me.bazdehdaraiesabet.Right - 25
                    ' Example: nesbatha height 690, grid Top 110 and Height 300 give 265. The
                    ' following pass gives 300 again.
                    Me.bazdehdaraiesabet_grid.Height = Me.nesbatha.Height - Me.bazdehdaraiesabet_grid.Bottom - 15
                    Me.bazdehdaraiesabet_btn_excel_exp.Left = Me.bazdehdaraiesabet_comp.Left - Me.bazdehdaraiesabet_btn_excel_exp.Width - 5

                    Me.bazdehdaraiesabet_btn_chart_exp.Left = Me.bazdehdaraiesabet_btn_excel_exp.Left - Me.bazdehdaraiesabet_btn_chart_exp.Width - 5
                    Me.bazdehdaraiesabet_btn_color.Left = Me.bazdehdaraiesabet_chart.Right - Me.bazdehdaraiesabet_btn_color.Width - 12
                    Me.bazdehdaraiesabet_btn_bar.Left = Me.bazdehdaraiesabet_btn_color.Left - Me.bazdehdaraiesabet_btn_bar.Width - 5
                    Me.bazdehdaraiesabet_btn_line.Left = Me.bazdehdaraiesabet_btn_bar.Left - Me.bazdehdaraiesabet_btn_line.Width - 5
                    Me.bazdehdaraiesabet_btn_pie.Left = Me.bazdehdaraiesabet_btn_line.Left - Me.bazdehdaraiesabet_btn_pie.Width - 5
                    Me.bazdehdaraiesabet_btn_align.Left = Me.bazdehdaraiesabet_btn_pie.Left - Me.bazdehdaraiesabet_btn_align.Width - 5
                    Me.bazdehdaraiesabet_chart.Left = 10
                    Me.bazdehdaraiesabet_chart.Width = Me.bazdehdaraiesabet.Right - 25
                    ' Example: chart export Left 760 and width 45 give 730.
                    Me.bazdehdaraiesabetPrint.Left = Me.bazdehdaraiesabet_btn_chart_exp.Left - Me.bazdehdaraiesabet_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehsarmayegozaribolandmodat page,
                ' with a right-aligned explanation label.
                Case "بازده سرمایه گذاری بلند مدت"
                    ' Example: page Right 1160 and name width 240 give 910.
                    Me.bazdehsarmayegozaribolandmodat_lb_name.Left = Me.bazdehsarmayegozaribolandmodat.Right - Me.bazdehsarmayegozaribolandmodat_lb_name.Width - 10
                    Me.bazdehsarmayegozaribolandmodat_lb_kind.Left = Me.bazdehsarmayegozaribolandmodat_lb_name.Left - Me.bazdehsarmayegozaribolandmodat_lb_kind.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_lb_formula.Left = Me.bazdehsarmayegozaribolandmodat_lb_kind.Left - Me.bazdehsarmayegozaribolandmodat_lb_formula.Width - 5
                    ' Example: name right 1150 and explain width 540 give 605.
                    Me.bazdehsarmayegozaribolandmodat_lb_explain.Left = Me.bazdehsarmayegozaribolandmodat_lb_name.Right - Me.bazdehsarmayegozaribolandmodat_lb_explain.Width - 5

                    ' Example: name right 1150 and selector width 200 give 945.
                    Me.bazdehsarmayegozaribolandmodat_comp.Left = Me.bazdehsarmayegozaribolandmodat_lb_name.Right - Me.bazdehsarmayegozaribolandmodat_comp.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_grid.Width = Me.bazdehsarmayegozaribolandmodat.Right - 25
                    Me.bazdehsarmayegozaribolandmodat_grid.Height = Me.nesbatha.Height - Me.bazdehsarmayegozaribolandmodat_grid.Bottom - 15
                    Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Left = Me.bazdehsarmayegozaribolandmodat_comp.Left - Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Width - 5

                    Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Left = Me.bazdehsarmayegozaribolandmodat_btn_excel_exp.Left - Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Width - 5
                    ' Example: chart Right 1135 and color width 30 give 1093.
                    Me.bazdehsarmayegozaribolandmodat_btn_color.Left = Me.bazdehsarmayegozaribolandmodat_chart.Right - Me.bazdehsarmayegozaribolandmodat_btn_color.Width - 12
                    Me.bazdehsarmayegozaribolandmodat_btn_bar.Left = Me.bazdehsarmayegozaribolandmodat_btn_color.Left - Me.bazdehsarmayegozaribolandmodat_btn_bar.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_btn_line.Left = Me.bazdehsarmayegozaribolandmodat_btn_bar.Left - Me.bazdehsarmayegozaribolandmodat_btn_line.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_btn_pie.Left = Me.bazdehsarmayegozaribolandmodat_btn_line.Left - Me.bazdehsarmayegozaribolandmodat_btn_pie.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_btn_align.Left = Me.bazdehsarmayegozaribolandmodat_btn_pie.Left - Me.bazdehsarmayegozaribolandmodat_btn_align.Width - 5
                    Me.bazdehsarmayegozaribolandmodat_chart.Left = 10
                    Me.bazdehsarmayegozaribolandmodat_chart.Width = Me.bazdehsarmayegozaribolandmodat.Right - 25
                    Me.bazdehsarmayegozaribolandmodatPrint.Left = Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Left - Me.bazdehsarmayegozaribolandmodat_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the soodeharsahm page, with the
                ' explanation label stretched from 10.
                Case "سود عایدی هر سهم (EPS)"
                    ' Example: page Right 1000 and name width 170 give 820.
                    Me.soodeharsahm_lb_name.Left = Me.soodeharsahm.Right - Me.soodeharsahm_lb_name.Width - 10
                    Me.soodeharsahm_lb_kind.Left = Me.soodeharsahm_lb_name.Left - Me.soodeharsahm_lb_kind.Width - 5
                    Me.soodeharsahm_lb_formula.Left = Me.soodeharsahm_lb_kind.Left - Me.soodeharsahm_lb_formula.Width - 5
                    ' The explanation is stretched: Left 10 and width 975 for page Right 1000.
                    Me.soodeharsahm_lb_explain.Left = 10
                    Me.soodeharsahm_lb_explain.Width = Me.soodeharsahm.Right - 25

                    Me.soodeharsahm_comp.Left = Me.soodeharsahm_lb_name.Right - Me.soodeharsahm_comp.Width - 5
                    Me.soodeharsahm_grid.Width = Me.soodeharsahm.Right - 25
                    ' Example: nesbatha height 660, grid Top 100 and Height 260 give 285. The
                    ' following pass gives 260 again.
                    Me.soodeharsahm_grid.Height = Me.nesbatha.Height - Me.soodeharsahm_grid.Bottom - 15
                    Me.soodeharsahm_btn_excel_exp.Left = Me.soodeharsahm_comp.Left - Me.soodeharsahm_btn_excel_exp.Width - 5

                    Me.soodeharsahm_btn_chart_exp.Left = Me.soodeharsahm_btn_excel_exp.Left - Me.soodeharsahm_btn_chart_exp.Width - 5
                    Me.soodeharsahm_btn_color.Left = Me.soodeharsahm_chart.Right - Me.soodeharsahm_btn_color.Width - 12
                    Me.soodeharsahm_btn_bar.Left = Me.soodeharsahm_btn_color.Left - Me.soodeharsahm_btn_bar.Width - 5
                    Me.soodeharsahm_btn_line.Left = Me.soodeharsahm_btn_bar.Left - Me.soodeharsahm_btn_line.Width - 5
                    Me.soodeharsahm_btn_pie.Left = Me.soodeharsahm_btn_line.Left - Me.soodeharsahm_btn_pie.Width - 5
                    Me.soodeharsahm_btn_align.Left = Me.soodeharsahm_btn_pie.Left - Me.soodeharsahm_btn_align.Width - 5
                    Me.soodeharsahm_chart.Left = 10
                    Me.soodeharsahm_chart.Width = Me.soodeharsahm.Right - 25
                    ' Example: chart export Left 720 and width 40 give 695.
                    Me.soodeharsahmPrint.Left = Me.soodeharsahm_btn_chart_exp.Left - Me.soodeharsahm_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the jaryannaghdiharsahm page, with a
                ' right-aligned explanation label.
                Case "جریان نقدی هر سهم"
                    ' Example: page Right 1100 and name width 160 give 930.
                    Me.jaryannaghdiharsahm_lb_name.Left = Me.jaryannaghdiharsahm.Right - Me.jaryannaghdiharsahm_lb_name.Width - 10
                    Me.jaryannaghdiharsahm_lb_kind.Left = Me.jaryannaghdiharsahm_lb_name.Left - Me.jaryannaghdiharsahm_lb_kind.Width - 5
                    Me.jaryannaghdiharsahm_lb_formula.Left = Me.jaryannaghdiharsahm_lb_kind.Left - Me.jaryannaghdiharsahm_lb_formula.Width - 5
                    ' Example: name right 1090 and explain width 480 give 605.
                    Me.jaryannaghdiharsahm_lb_explain.Left = Me.jaryannaghdiharsahm_lb_name.Right - Me.jaryannaghdiharsahm_lb_explain.Width - 5

                    Me.jaryannaghdiharsahm_comp.Left = Me.jaryannaghdiharsahm_lb_name.Right - Me.jaryannaghdiharsahm_comp.Width - 5
                    Me.jaryannaghdiharsahm_grid.Width = Me.jaryannaghdiharsahm.Right - 25
                    Me.jaryannaghdiharsahm_grid.Height = Me.nesbatha.Height - Me.jaryannaghdiharsahm_grid.Bottom - 15
                    ' Example: selector Left 870 and an Excel export button 40 wide give 825.
                    Me.jaryannaghdiharsahm_btn_excel_exp.Left = Me.jaryannaghdiharsahm_comp.Left - Me.jaryannaghdiharsahm_btn_excel_exp.Width - 5

                    Me.jaryannaghdiharsahm_btn_chart_exp.Left = Me.jaryannaghdiharsahm_btn_excel_exp.Left - Me.jaryannaghdiharsahm_btn_chart_exp.Width - 5
                    ' Example: chart Right 1075 and color width 30 give 1033.
                    Me.jaryannaghdiharsahm_btn_color.Left = Me.jaryannaghdiharsahm_chart.Right - Me.jaryannaghdiharsahm_btn_color.Width - 12
                    Me.jaryannaghdiharsahm_btn_bar.Left = Me.jaryannaghdiharsahm_btn_color.Left - Me.jaryannaghdiharsahm_btn_bar.Width - 5
                    Me.jaryannaghdiharsahm_btn_line.Left = Me.jaryannaghdiharsahm_btn_bar.Left - Me.jaryannaghdiharsahm_btn_line.Width - 5
                    Me.jaryannaghdiharsahm_btn_pie.Left = Me.jaryannaghdiharsahm_btn_line.Left - Me.jaryannaghdiharsahm_btn_pie.Width - 5
                    Me.jaryannaghdiharsahm_btn_align.Left = Me.jaryannaghdiharsahm_btn_pie.Left - Me.jaryannaghdiharsahm_btn_align.Width - 5
                    Me.jaryannaghdiharsahm_chart.Left = 10
                    Me.jaryannaghdiharsahm_chart.Width = Me.jaryannaghdiharsahm.Right - 25
                    Me.jaryannaghdiharsahmPrint.Left = Me.jaryannaghdiharsahm_btn_chart_exp.Left - Me.jaryannaghdiharsahm_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehnaghdidaraie page, with a
                ' right-aligned explanation label.
                Case "بازده نقدی دارایی"
                    ' Example: page Right 1130 and name width 150 give 970.
                    Me.bazdehnaghdidaraie_lb_name.Left = Me.bazdehnaghdidaraie.Right - Me.bazdehnaghdidaraie_lb_name.Width - 10
                    Me.bazdehnaghdidaraie_lb_kind.Left = Me.bazdehnaghdidaraie_lb_name.Left - Me.bazdehnaghdidaraie_lb_kind.Width - 5
                    Me.bazdehnaghdidaraie_lb_formula.Left = Me.bazdehnaghdidaraie_lb_kind.Left - Me.bazdehnaghdidaraie_lb_formula.Width - 5
                    ' Example: name right 1120 and explain width 510 give 605.
                    Me.bazdehnaghdidaraie_lb_explain.Left = Me.bazdehnaghdidaraie_lb_name.Right - Me.bazdehnaghdidaraie_lb_explain.Width - 5

                    Me.bazdehnaghdidaraie_comp.Left = Me.bazdehnaghdidaraie_lb_name.Right - Me.bazdehnaghdidaraie_comp.Width - 5
                    Me.bazdehnaghdidaraie_grid.Width = Me.bazdehnaghdidaraie.Right - 25
                    ' Example: nesbatha height 700, grid Top 100 and Height 350 give 235. The
                    ' following pass gives 350 again.
                    Me.bazdehnaghdidaraie_grid.Height = Me.nesbatha.Height - Me.bazdehnaghdidaraie_grid.Bottom - 15
                    Me.bazdehnaghdidaraie_btn_excel_exp.Left = Me.bazdehnaghdidaraie_comp.Left - Me.bazdehnaghdidaraie_btn_excel_exp.Width - 5

                    Me.bazdehnaghdidaraie_btn_chart_exp.Left = Me.bazdehnaghdidaraie_btn_excel_exp.Left - Me.bazdehnaghdidaraie_btn_chart_exp.Width - 5
                    Me.bazdehnaghdidaraie_btn_color.Left = Me.bazdehnaghdidaraie_chart.Right - Me.bazdehnaghdidaraie_btn_color.Width - 12
                    Me.bazdehnaghdidaraie_btn_bar.Left = Me.bazdehnaghdidaraie_btn_color.Left - Me.bazdehnaghdidaraie_btn_bar.Width - 5
                    Me.bazdehnaghdidaraie_btn_line.Left = Me.bazdehnaghdidaraie_btn_bar.Left - Me.bazdehnaghdidaraie_btn_line.Width - 5
                    Me.bazdehnaghdidaraie_btn_pie.Left = Me.bazdehnaghdidaraie_btn_line.Left - Me.bazdehnaghdidaraie_btn_pie.Width - 5
                    Me.bazdehnaghdidaraie_btn_align.Left = Me.bazdehnaghdidaraie_btn_pie.Left - Me.bazdehnaghdidaraie_btn_align.Width - 5
                    Me.bazdehnaghdidaraie_chart.Left = 10
                    Me.bazdehnaghdidaraie_chart.Width = Me.bazdehnaghdidaraie.Right - 25
                    ' Example: chart export Left 815 and width 45 give 785.
                    Me.bazdehnaghdidaraiePrint.Left = Me.bazdehnaghdidaraie_btn_chart_exp.Left - Me.bazdehnaghdidaraie_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the tavanpardakhtsoodenaghdi page, with a
                ' right-aligned explanation label.
                Case "توان پرداخت سود نقدی (OI)"
                    ' Example: page Right 1090 and name width 200 give 880.
                    Me.tavanpardakhtsoodenaghdi_lb_name.Left = Me.tavanpardakhtsoodenaghdi.Right - Me.tavanpardakhtsoodenaghdi_lb_name.Width - 10
                    Me.tavanpardakhtsoodenaghdi_lb_kind.Left = Me.tavanpardakhtsoodenaghdi_lb_name.Left - Me.tavanpardakhtsoodenaghdi_lb_kind.Width - 5
                    Me.tavanpardakhtsoodenaghdi_lb_formula.Left = Me.tavanpardakhtsoodenaghdi_lb_kind.Left - Me.tavanpardakhtsoodenaghdi_lb_formula.Width - 5
                    ' Example: name right 1080 and explain width 420 give 655.
                    Me.tavanpardakhtsoodenaghdi_lb_explain.Left = Me.tavanpardakhtsoodenaghdi_lb_name.Right - Me.tavanpardakhtsoodenaghdi_lb_explain.Width - 5

                    Me.tavanpardakhtsoodenaghdi_comp.Left = Me.tavanpardakhtsoodenaghdi_lb_name.Right - Me.tavanpardakhtsoodenaghdi_comp.Width - 5
                    Me.tavanpardakhtsoodenaghdi_grid.Width = Me.tavanpardakhtsoodenaghdi.Right - 25
                    Me.tavanpardakhtsoodenaghdi_grid.Height = Me.nesbatha.Height - Me.tavanpardakhtsoodenaghdi_grid.Bottom - 15
                    ' Example: selector Left 880 and an Excel export button 40 wide give 835.
                    Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Left = Me.tavanpardakhtsoodenaghdi_comp.Left - Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Width - 5

                    Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Left = Me.tavanpardakhtsoodenaghdi_btn_excel_exp.Left - Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Width - 5
                    ' Example: chart Right 1065 and color width 30 give 1023.
                    Me.tavanpardakhtsoodenaghdi_btn_color.Left = Me.tavanpardakhtsoodenaghdi_chart.Right - Me.tavanpardakhtsoodenaghdi_btn_color.Width - 12
                    Me.tavanpardakhtsoodenaghdi_btn_bar.Left = Me.tavanpardakhtsoodenaghdi_btn_color.Left - Me.tavanpardakhtsoodenaghdi_btn_bar.Width - 5
                    Me.tavanpardakhtsoodenaghdi_btn_line.Left = Me.tavanpardakhtsoodenaghdi_btn_bar.Left - Me.tavanpardakhtsoodenaghdi_btn_line.Width - 5
                    Me.tavanpardakhtsoodenaghdi_btn_pie.Left = Me.tavanpardakhtsoodenaghdi_btn_line.Left - Me.tavanpardakhtsoodenaghdi_btn_pie.Width - 5
                    Me.tavanpardakhtsoodenaghdi_btn_align.Left = Me.tavanpardakhtsoodenaghdi_btn_pie.Left - Me.tavanpardakhtsoodenaghdi_btn_align.Width - 5
                    Me.tavanpardakhtsoodenaghdi_chart.Left = 10
                    Me.tavanpardakhtsoodenaghdi_chart.Width = Me.tavanpardakhtsoodenaghdi.Right - 25
                    Me.tavanpardakhtsoodenaghdiPrint.Left = Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Left - Me.tavanpardakhtsoodenaghdi_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehdaraiealtmen page, with a
                ' right-aligned explanation label.
                Case "بازده دارایی (شاخص ورشکستگی آلتمن)"
                    ' Example: page Right 1140 and name width 280 give 850.
                    Me.bazdehdaraiealtmen_lb_name.Left = Me.bazdehdaraiealtmen.Right - Me.bazdehdaraiealtmen_lb_name.Width - 10
                    Me.bazdehdaraiealtmen_lb_kind.Left = Me.bazdehdaraiealtmen_lb_name.Left - Me.bazdehdaraiealtmen_lb_kind.Width - 5
                    Me.bazdehdaraiealtmen_lb_formula.Left = Me.bazdehdaraiealtmen_lb_kind.Left - Me.bazdehdaraiealtmen_lb_formula.Width - 5
                    ' Example: name right 1130 and explain width 600 give 525.
                    Me.bazdehdaraiealtmen_lb_explain.Left = Me.bazdehdaraiealtmen_lb_name.Right - Me.bazdehdaraiealtmen_lb_explain.Width - 5

                    Me.bazdehdaraiealtmen_comp.Left = Me.bazdehdaraiealtmen_lb_name.Right - Me.bazdehdaraiealtmen_comp.Width - 5
                    Me.bazdehdaraiealtmen_grid.Width = Me.bazdehdaraiealtmen.Right - 25
                    ' Example: nesbatha height 680, grid Top 95 and Height 280 give 290. The
                    ' following pass gives 280 again.
                    Me.bazdehdaraiealtmen_grid.Height = Me.nesbatha.Height - Me.bazdehdaraiealtmen_grid.Bottom - 15
                    Me.bazdehdaraiealtmen_btn_excel_exp.Left = Me.bazdehdaraiealtmen_comp.Left - Me.bazdehdaraiealtmen_btn_excel_exp.Width - 5

                    Me.bazdehdaraiealtmen_btn_chart_exp.Left = Me.bazdehdaraiealtmen_btn_excel_exp.Left - Me.bazdehdaraiealtmen_btn_chart_exp.Width - 5
                    Me.bazdehdaraiealtmen_btn_color.Left = Me.bazdehdaraiealtmen_chart.Right - Me.bazdehdaraiealtmen_btn_color.Width - 12
                    Me.bazdehdaraiealtmen_btn_bar.Left = Me.bazdehdaraiealtmen_btn_color.Left - Me.bazdehdaraiealtmen_btn_bar.Width - 5
                    Me.bazdehdaraiealtmen_btn_line.Left = Me.bazdehdaraiealtmen_btn_bar.Left - Me.bazdehdaraiealtmen_btn_line.Width - 5
                    Me.bazdehdaraiealtmen_btn_pie.Left = Me.bazdehdaraiealtmen_btn_line.Left - Me.bazdehdaraiealtmen_btn_pie.Width - 5
                    Me.bazdehdaraiealtmen_btn_align.Left = Me.bazdehdaraiealtmen_btn_pie.Left - Me.bazdehdaraiealtmen_btn_align.Width - 5
                    Me.bazdehdaraiealtmen_chart.Left = 10
                    Me.bazdehdaraiealtmen_chart.Width = Me.bazdehdaraiealtmen.Right - 25
                    ' Example: chart export Left 780 and width 40 give 755.
                    Me.bazdehdaraiealtmenPrint.Left = Me.bazdehdaraiealtmen_btn_chart_exp.Left - Me.bazdehdaraiealtmen_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the nesbatsarmayebebedehialtmen page,
                ' with a right-aligned explanation label.
                Case "نسبت سرمایه به بدهی (شاخص ورشکستگی آلتمن)"
                    ' Example: page Right 1170 and name width 300 give 860.
                    Me.nesbatsarmayebebedehialtmen_lb_name.Left = Me.nesbatsarmayebebedehialtmen.Right - Me.nesbatsarmayebebedehialtmen_lb_name.Width - 10
                    Me.nesbatsarmayebebedehialtmen_lb_kind.Left = Me.nesbatsarmayebebedehialtmen_lb_name.Left - Me.nesbatsarmayebebedehialtmen_lb_kind.Width - 5
                    Me.nesbatsarmayebebedehialtmen_lb_formula.Left = Me.nesbatsarmayebebedehialtmen_lb_kind.Left - Me.nesbatsarmayebebedehialtmen_lb_formula.Width - 5
                    ' Example: name right 1160 and explain width 560 give 595.
                    Me.nesbatsarmayebebedehialtmen_lb_explain.Left = Me.nesbatsarmayebebedehialtmen_lb_name.Right - Me.nesbatsarmayebebedehialtmen_lb_explain.Width - 5

                    ' Example: name right 1160 and selector width 200 give 955.
                    Me.nesbatsarmayebebedehialtmen_comp.Left = Me.nesbatsarmayebebedehialtmen_lb_name.Right - Me.nesbatsarmayebebedehialtmen_comp.Width - 5
                    Me.nesbatsarmayebebedehialtmen_grid.Width = Me.nesbatsarmayebebedehialtmen.Right - 25
                    Me.nesbatsarmayebebedehialtmen_grid.Height = Me.nesbatha.Height - Me.nesbatsarmayebebedehialtmen_grid.Bottom - 15
                    Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Left = Me.nesbatsarmayebebedehialtmen_comp.Left - Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Width - 5

                    Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Left = Me.nesbatsarmayebebedehialtmen_btn_excel_exp.Left - Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Width - 5
                    ' Example: chart Right 1145 and color width 30 give 1103.
                    Me.nesbatsarmayebebedehialtmen_btn_color.Left = Me.nesbatsarmayebebedehialtmen_chart.Right - Me.nesbatsarmayebebedehialtmen_btn_color.Width - 12
                    Me.nesbatsarmayebebedehialtmen_btn_bar.Left = Me.nesbatsarmayebebedehialtmen_btn_color.Left - Me.nesbatsarmayebebedehialtmen_btn_bar.Width - 5
                    Me.nesbatsarmayebebedehialtmen_btn_line.Left = Me.nesbatsarmayebebedehialtmen_btn_bar.Left - Me.nesbatsarmayebebedehialtmen_btn_line.Width - 5
                    Me.nesbatsarmayebebedehialtmen_btn_pie.Left = Me.nesbatsarmayebebedehialtmen_btn_line.Left - Me.nesbatsarmayebebedehialtmen_btn_pie.Width - 5
                    Me.nesbatsarmayebebedehialtmen_btn_align.Left = Me.nesbatsarmayebebedehialtmen_btn_pie.Left - Me.nesbatsarmayebebedehialtmen_btn_align.Width - 5
                    Me.nesbatsarmayebebedehialtmen_chart.Left = 10
                    Me.nesbatsarmayebebedehialtmen_chart.Width = Me.nesbatsarmayebebedehialtmen.Right - 25
                    Me.nesbatsarmayebebedehialtmenPrint.Left = Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Left - Me.nesbatsarmayebebedehialtmen_btn_chart_exp.Width + 15

                ' This title has a space after the opening parenthesis, unlike the neighbouring
                ' titles. The tab's text must carry the same spacing or this case never matches.
                Case "نسبت سرمایه در گردش به دارایی ( شاخص ورشکستگی آلتمن)"
                    ' Example: page Right 1180 and name width 320 give 850.
                    Me.sarmayedargardeshbedaraiealtmen_lb_name.Left = Me.sarmayedargardeshbedaraiealtmen.Right - Me.sarmayedargardeshbedaraiealtmen_lb_name.Width - 10
                    Me.sarmayedargardeshbedaraiealtmen_lb_kind.Left = Me.sarmayedargardeshbedaraiealtmen_lb_name.Left - Me.sarmayedargardeshbedaraiealtmen_lb_kind.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_lb_formula.Left = Me.sarmayedargardeshbedaraiealtmen_lb_kind.Left - Me.sarmayedargardeshbedaraiealtmen_lb_formula.Width - 5
                    ' Example: name right 1170 and explain width 580 give 585.
                    Me.sarmayedargardeshbedaraiealtmen_lb_explain.Left = Me.sarmayedargardeshbedaraiealtmen_lb_name.Right - Me.sarmayedargardeshbedaraiealtmen_lb_explain.Width - 5

                    Me.sarmayedargardeshbedaraiealtmen_comp.Left = Me.sarmayedargardeshbedaraiealtmen_lb_name.Right - Me.sarmayedargardeshbedaraiealtmen_comp.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_grid.Width = Me.sarmayedargardeshbedaraiealtmen.Right - 25
                    ' Example: nesbatha height 710, grid Top 100 and Height 300 give 295. The
                    ' following pass gives 300 again.
                    Me.sarmayedargardeshbedaraiealtmen_grid.Height = Me.nesbatha.Height - Me.sarmayedargardeshbedaraiealtmen_grid.Bottom - 15
                    Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Left = Me.sarmayedargardeshbedaraiealtmen_comp.Left - Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Width - 5

                    Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Left = Me.sarmayedargardeshbedaraiealtmen_btn_excel_exp.Left - Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_btn_color.Left = Me.sarmayedargardeshbedaraiealtmen_chart.Right - Me.sarmayedargardeshbedaraiealtmen_btn_color.Width - 12
                    Me.sarmayedargardeshbedaraiealtmen_btn_bar.Left = Me.sarmayedargardeshbedaraiealtmen_btn_color.Left - Me.sarmayedargardeshbedaraiealtmen_btn_bar.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_btn_line.Left = Me.sarmayedargardeshbedaraiealtmen_btn_bar.Left - Me.sarmayedargardeshbedaraiealtmen_btn_line.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_btn_pie.Left = Me.sarmayedargardeshbedaraiealtmen_btn_line.Left - Me.sarmayedargardeshbedaraiealtmen_btn_pie.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_btn_align.Left = Me.sarmayedargardeshbedaraiealtmen_btn_pie.Left - Me.sarmayedargardeshbedaraiealtmen_btn_align.Width - 5
                    Me.sarmayedargardeshbedaraiealtmen_chart.Left = 10
                    Me.sarmayedargardeshbedaraiealtmen_chart.Width = Me.sarmayedargardeshbedaraiealtmen.Right - 25
                    ' Example: chart export Left 790 and width 40 give 765.
                    Me.sarmayedargardeshbedaraiealtmenPrint.Left = Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Left - Me.sarmayedargardeshbedaraiealtmen_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the soodeanbashtebedaraiealtmen page,
                ' with a right-aligned explanation label.
                Case "نسبت سود انباشته به دارایی (شاخص ورشکستگی آلتمن)"
                    ' Example: page Right 1150 and name width 290 give 850.
                    Me.soodeanbashtebedaraiealtmen_lb_name.Left = Me.soodeanbashtebedaraiealtmen.Right - Me.soodeanbashtebedaraiealtmen_lb_name.Width - 10
                    Me.soodeanbashtebedaraiealtmen_lb_kind.Left = Me.soodeanbashtebedaraiealtmen_lb_name.Left - Me.soodeanbashtebedaraiealtmen_lb_kind.Width - 5
                    Me.soodeanbashtebedaraiealtmen_lb_formula.Left = Me.soodeanbashtebedaraiealtmen_lb_kind.Left - Me.soodeanbashtebedaraiealtmen_lb_formula.Width - 5
                    ' Example: name right 1140 and explain width 540 give 595.
                    Me.soodeanbashtebedaraiealtmen_lb_explain.Left = Me.soodeanbashtebedaraiealtmen_lb_name.Right - Me.soodeanbashtebedaraiealtmen_lb_explain.Width - 5

                    Me.soodeanbashtebedaraiealtmen_comp.Left = Me.soodeanbashtebedaraiealtmen_lb_name.Right - Me.soodeanbashtebedaraiealtmen_comp.Width - 5
                    Me.soodeanbashtebedaraiealtmen_grid.Width = Me.soodeanbashtebedaraiealtmen.Right - 25
                    Me.soodeanbashtebedaraiealtmen_grid.Height = Me.nesbatha.Height - Me.soodeanbashtebedaraiealtmen_grid.Bottom - 15
                    ' Example: selector Left 930 and an Excel export button 40 wide give 885.
                    Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Left = Me.soodeanbashtebedaraiealtmen_comp.Left - Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Width - 5

                    Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Left = Me.soodeanbashtebedaraiealtmen_btn_excel_exp.Left - Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Width - 5
                    ' Example: chart Right 1125 and color width 30 give 1083.
                    Me.soodeanbashtebedaraiealtmen_btn_color.Left = Me.soodeanbashtebedaraiealtmen_chart.Right - Me.soodeanbashtebedaraiealtmen_btn_color.Width - 12
                    Me.soodeanbashtebedaraiealtmen_btn_bar.Left = Me.soodeanbashtebedaraiealtmen_btn_color.Left - Me.soodeanbashtebedaraiealtmen_btn_bar.Width - 5
                    Me.soodeanbashtebedaraiealtmen_btn_line.Left = Me.soodeanbashtebedaraiealtmen_btn_bar.Left - Me.soodeanbashtebedaraiealtmen_btn_line.Width - 5
                    Me.soodeanbashtebedaraiealtmen_btn_pie.Left = Me.soodeanbashtebedaraiealtmen_btn_line.Left - Me.soodeanbashtebedaraiealtmen_btn_pie.Width - 5
                    Me.soodeanbashtebedaraiealtmen_btn_align.Left = Me.soodeanbashtebedaraiealtmen_btn_pie.Left - Me.soodeanbashtebedaraiealtmen_btn_align.Width - 5
                    Me.soodeanbashtebedaraiealtmen_chart.Left = 10
                    Me.soodeanbashtebedaraiealtmen_chart.Width = Me.soodeanbashtebedaraiealtmen.Right - 25
                    Me.soodeanbashtebedaraiealtmenPrint.Left = Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Left - Me.soodeanbashtebedaraiealtmen_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the sumaltmen page, with the explanation
                ' label stretched from 10.
                Case "جمع شاخص ورشکستگی آلتمن"
                    ' Example: page Right 1120 and name width 200 give 910.
                    Me.sumaltmen_lb_name.Left = Me.sumaltmen.Right - Me.sumaltmen_lb_name.Width - 10
                    Me.sumaltmen_lb_kind.Left = Me.sumaltmen_lb_name.Left - Me.sumaltmen_lb_kind.Width - 5
                    Me.sumaltmen_lb_formula.Left = Me.sumaltmen_lb_kind.Left - Me.sumaltmen_lb_formula.Width - 5
                    ' The explanation is stretched: Left 10 and width 1095 for page Right 1120.
                    Me.sumaltmen_lb_explain.Left = 10
                    Me.sumaltmen_lb_explain.Width = Me.sumaltmen.Right - 25

                    Me.sumaltmen_comp.Left = Me.sumaltmen_lb_name.Right - Me.sumaltmen_comp.Width - 5
                    Me.sumaltmen_grid.Width = Me.sumaltmen.Right - 25
                    ' Example: nesbatha height 700, grid Top 100 and Height 280 give 305. The
                    ' following pass gives 280 again.
                    Me.sumaltmen_grid.Height = Me.nesbatha.Height - Me.sumaltmen_grid.Bottom - 15
                    Me.sumaltmen_btn_excel_exp.Left = Me.sumaltmen_comp.Left - Me.sumaltmen_btn_excel_exp.Width - 5

                    Me.sumaltmen_btn_chart_exp.Left = Me.sumaltmen_btn_excel_exp.Left - Me.sumaltmen_btn_chart_exp.Width - 5
                    Me.sumaltmen_btn_color.Left = Me.sumaltmen_chart.Right - Me.sumaltmen_btn_color.Width - 12
                    Me.sumaltmen_btn_bar.Left = Me.sumaltmen_btn_color.Left - Me.sumaltmen_btn_bar.Width - 5
                    Me.sumaltmen_btn_line.Left = Me.sumaltmen_btn_bar.Left - Me.sumaltmen_btn_line.Width - 5
                    Me.sumaltmen_btn_pie.Left = Me.sumaltmen_btn_line.Left - Me.sumaltmen_btn_pie.Width - 5
                    Me.sumaltmen_btn_align.Left = Me.sumaltmen_btn_pie.Left - Me.sumaltmen_btn_align.Width - 5
                    Me.sumaltmen_chart.Left = 10
                    Me.sumaltmen_chart.Width = Me.sumaltmen.Right - 25
                    ' Example: chart export Left 800 and width 40 give 775.
                    Me.sumaltmenPrint.Left = Me.sumaltmen_btn_chart_exp.Left - Me.sumaltmen_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the gheymattamamshodebeforosh page, with
                ' a right-aligned explanation label.
                Case "قیمت تمام شده به فروش"
                    ' Example: page Right 1060 and name width 190 give 860.
                    Me.gheymattamamshodebeforosh_lb_name.Left = Me.gheymattamamshodebeforosh.Right - Me.gheymattamamshodebeforosh_lb_name.Width - 10
                    Me.gheymattamamshodebeforosh_lb_kind.Left = Me.gheymattamamshodebeforosh_lb_name.Left - Me.gheymattamamshodebeforosh_lb_kind.Width - 5
                    Me.gheymattamamshodebeforosh_lb_formula.Left = Me.gheymattamamshodebeforosh_lb_kind.Left - Me.gheymattamamshodebeforosh_lb_formula.Width - 5
                    ' Example: name right 1050 and explain width 440 give 605.
                    Me.gheymattamamshodebeforosh_lb_explain.Left = Me.gheymattamamshodebeforosh_lb_name.Right - Me.gheymattamamshodebeforosh_lb_explain.Width - 5

                    Me.gheymattamamshodebeforosh_comp.Left = Me.gheymattamamshodebeforosh_lb_name.Right - Me.gheymattamamshodebeforosh_comp.Width - 5
                    Me.gheymattamamshodebeforosh_grid.Width = Me.gheymattamamshodebeforosh.Right - 25
                    ' Example: nesbatha height 690, grid Top 90 and Height 320 give 265. The
                    ' following pass gives 320 again.
                    Me.gheymattamamshodebeforosh_grid.Height = Me.nesbatha.Height - Me.gheymattamamshodebeforosh_grid.Bottom - 15
                    Me.gheymattamamshodebeforosh_btn_excel_exp.Left = Me.gheymattamamshodebeforosh_comp.Left - Me.gheymattamamshodebeforosh_btn_excel_exp.Width - 5

                    Me.gheymattamamshodebeforosh_btn_chart_exp.Left = Me.gheymattamamshodebeforosh_btn_excel_exp.Left - Me.gheymattamamshodebeforosh_btn_chart_exp.Width - 5
                    ' Example: chart Right 1035 and color width 30 give 993.
                    Me.gheymattamamshodebeforosh_btn_color.Left = Me.gheymattamamshodebeforosh_chart.Right - Me.gheymattamamshodebeforosh_btn_color.Width - 12
                    Me.gheymattamamshodebeforosh_btn_bar.Left = Me.gheymattamamshodebeforosh_btn_color.Left - Me.gheymattamamshodebeforosh_btn_bar.Width - 5
                    Me.gheymattamamshodebeforosh_btn_line.Left = Me.gheymattamamshodebeforosh_btn_bar.Left - Me.gheymattamamshodebeforosh_btn_line.Width - 5
                    Me.gheymattamamshodebeforosh_btn_pie.Left = Me.gheymattamamshodebeforosh_btn_line.Left - Me.gheymattamamshodebeforosh_btn_pie.Width - 5
                    Me.gheymattamamshodebeforosh_btn_align.Left = Me.gheymattamamshodebeforosh_btn_pie.Left - Me.gheymattamamshodebeforosh_btn_align.Width - 5
                    Me.gheymattamamshodebeforosh_chart.Left = 10
                    Me.gheymattamamshodebeforosh_chart.Width = Me.gheymattamamshodebeforosh.Right - 25
                    Me.gheymattamamshodebeforoshPrint.Left = Me.gheymattamamshodebeforosh_btn_chart_exp.Left - Me.gheymattamamshodebeforosh_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the sarmayedargardeshmo page, with a
                ' right-aligned explanation label.
                Case "سرمایه در گردش نسبت های متفرقه"
                    ' Example: page Right 1100 and name width 210 give 880.
                    Me.sarmayedargardeshmo_lb_name.Left = Me.sarmayedargardeshmo.Right - Me.sarmayedargardeshmo_lb_name.Width - 10
                    Me.sarmayedargardeshmo_lb_kind.Left = Me.sarmayedargardeshmo_lb_name.Left - Me.sarmayedargardeshmo_lb_kind.Width - 5
                    Me.sarmayedargardeshmo_lb_formula.Left = Me.sarmayedargardeshmo_lb_kind.Left - Me.sarmayedargardeshmo_lb_formula.Width - 5
                    ' Example: name right 1090 and explain width 470 give 615.
                    Me.sarmayedargardeshmo_lb_explain.Left = Me.sarmayedargardeshmo_lb_name.Right - Me.sarmayedargardeshmo_lb_explain.Width - 5

                    Me.sarmayedargardeshmo_comp.Left = Me.sarmayedargardeshmo_lb_name.Right - Me.sarmayedargardeshmo_comp.Width - 5
                    Me.sarmayedargardeshmo_grid.Width = Me.sarmayedargardeshmo.Right - 25
                    Me.sarmayedargardeshmo_grid.Height = Me.nesbatha.Height - Me.sarmayedargardeshmo_grid.Bottom - 15
                    ' Example: selector Left 875 and an Excel export button 40 wide give 830.
                    Me.sarmayedargardeshmo_btn_excel_exp.Left = Me.sarmayedargardeshmo_comp.Left - Me.sarmayedargardeshmo_btn_excel_exp.Width - 5

                    Me.sarmayedargardeshmo_btn_chart_exp.Left = Me.sarmayedargardeshmo_btn_excel_exp.Left - Me.sarmayedargardeshmo_btn_chart_exp.Width - 5
                    Me.sarmayedargardeshmo_btn_color.Left = Me.sarmayedargardeshmo_chart.Right - Me.sarmayedargardeshmo_btn_color.Width - 12
                    Me.sarmayedargardeshmo_btn_bar.Left = Me.sarmayedargardeshmo_btn_color.Left - Me.sarmayedargardeshmo_btn_bar.Width - 5
                    Me.sarmayedargardeshmo_btn_line.Left = Me.sarmayedargardeshmo_btn_bar.Left - Me.sarmayedargardeshmo_btn_line.Width - 5
                    Me.sarmayedargardeshmo_btn_pie.Left = Me.sarmayedargardeshmo_btn_line.Left - Me.sarmayedargardeshmo_btn_pie.Width - 5
                    Me.sarmayedargardeshmo_btn_align.Left = Me.sarmayedargardeshmo_btn_pie.Left - Me.sarmayedargardeshmo_btn_align.Width - 5
                    Me.sarmayedargardeshmo_chart.Left = 10
                    Me.sarmayedargardeshmo_chart.Width = Me.sarmayedargardeshmo.Right - 25
                    ' Example: chart export Left 785 and width 40 give 760.
                    Me.sarmayedargardeshmoPrint.Left = Me.sarmayedargardeshmo_btn_chart_exp.Left - Me.sarmayedargardeshmo_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the bazdehsarmayegozarimo page, with the
                ' explanation label stretched from 10.
                Case "بازده سرمایه گذاری نسبت های متفرقه"
                    ' Example: page Right 1130 and name width 260 give 860.
                    Me.bazdehsarmayegozarimo_lb_name.Left = Me.bazdehsarmayegozarimo.Right - Me.bazdehsarmayegozarimo_lb_name.Width - 10
                    Me.bazdehsarmayegozarimo_lb_kind.Left = Me.bazdehsarmayegozarimo_lb_name.Left - Me.bazdehsarmayegozarimo_lb_kind.Width - 5
                    Me.bazdehsarmayegozarimo_lb_formula.Left = Me.bazdehsarmayegozarimo_lb_kind.Left - Me.bazdehsarmayegozarimo_lb_formula.Width - 5
                    ' The explanation is stretched: Left 10 and width 1105 for page Right 1130.
                    Me.bazdehsarmayegozarimo_lb_explain.Left = 10
                    Me.bazdehsarmayegozarimo_lb_explain.Width = Me.bazdehsarmayegozarimo.Right - 25

                    Me.bazdehsarmayegozarimo_comp.Left = Me.bazdehsarmayegozarimo_lb_name.Right - Me.bazdehsarmayegozarimo_comp.Width - 5
                    Me.bazdehsarmayegozarimo_grid.Width = Me.bazdehsarmayegozarimo.Right - 25
                    ' Example: nesbatha height 700, grid Top 105 and Height 290 give 290, so the
                    ' value does not change between passes. A height equal to half of nesbatha's
                    ' height minus Top minus 15 is the one value that stays the same from pass to
                    ' pass.
                    Me.bazdehsarmayegozarimo_grid.Height = Me.nesbatha.Height - Me.bazdehsarmayegozarimo_grid.Bottom - 15
                    Me.bazdehsarmayegozarimo_btn_excel_exp.Left = Me.bazdehsarmayegozarimo_comp.Left - Me.bazdehsarmayegozarimo_btn_excel_exp.Width - 5

                    Me.bazdehsarmayegozarimo_btn_chart_exp.Left = Me.bazdehsarmayegozarimo_btn_excel_exp.Left - Me.bazdehsarmayegozarimo_btn_chart_exp.Width - 5
                    ' Example: chart Right 1105 and color width 30 give 1063.
                    Me.bazdehsarmayegozarimo_btn_color.Left = Me.bazdehsarmayegozarimo_chart.Right - Me.bazdehsarmayegozarimo_btn_color.Width - 12
                    Me.bazdehsarmayegozarimo_btn_bar.Left = Me.bazdehsarmayegozarimo_btn_color.Left - Me.bazdehsarmayegozarimo_btn_bar.Width - 5
                    Me.bazdehsarmayegozarimo_btn_line.Left = Me.bazdehsarmayegozarimo_btn_bar.Left - Me.bazdehsarmayegozarimo_btn_line.Width - 5
                    Me.bazdehsarmayegozarimo_btn_pie.Left = Me.bazdehsarmayegozarimo_btn_line.Left - Me.bazdehsarmayegozarimo_btn_pie.Width - 5
                    Me.bazdehsarmayegozarimo_btn_align.Left = Me.bazdehsarmayegozarimo_btn_pie.Left - Me.bazdehsarmayegozarimo_btn_align.Width - 5
                    Me.bazdehsarmayegozarimo_chart.Left = 10
                    Me.bazdehsarmayegozarimo_chart.Width = Me.bazdehsarmayegozarimo.Right - 25
                    Me.bazdehsarmayegozarimoPrint.Left = Me.bazdehsarmayegozarimo_btn_chart_exp.Left - Me.bazdehsarmayegozarimo_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the dafaatvarizbestankaran page, with a
                ' right-aligned explanation label.
                Case "دفعات واریز بستانکاران"
                    ' Example: page Right 1080 and name width 180 give 890.
                    Me.dafaatvarizbestankaran_lb_name.Left = Me.dafaatvarizbestankaran.Right - Me.dafaatvarizbestankaran_lb_name.Width - 10
                    Me.dafaatvarizbestankaran_lb_kind.Left = Me.dafaatvarizbestankaran_lb_name.Left - Me.dafaatvarizbestankaran_lb_kind.Width - 5
                    Me.dafaatvarizbestankaran_lb_formula.Left = Me.dafaatvarizbestankaran_lb_kind.Left - Me.dafaatvarizbestankaran_lb_formula.Width - 5
                    ' Example: name right 1070 and explain width 460 give 605.
                    Me.dafaatvarizbestankaran_lb_explain.Left = Me.dafaatvarizbestankaran_lb_name.Right - Me.dafaatvarizbestankaran_lb_explain.Width - 5

                    Me.dafaatvarizbestankaran_comp.Left = Me.dafaatvarizbestankaran_lb_name.Right - Me.dafaatvarizbestankaran_comp.Width - 5
                    Me.dafaatvarizbestankaran_grid.Width = Me.dafaatvarizbestankaran.Right - 25
                    ' Example: nesbatha height 680, grid Top 100 and Height 250 give 315. The
                    ' following pass gives 250 again.
                    Me.dafaatvarizbestankaran_grid.Height = Me.nesbatha.Height - Me.dafaatvarizbestankaran_grid.Bottom - 15
                    Me.dafaatvarizbestankaran_btn_excel_exp.Left = Me.dafaatvarizbestankaran_comp.Left - Me.dafaatvarizbestankaran_btn_excel_exp.Width - 5

                    Me.dafaatvarizbestankaran_btn_chart_exp.Left = Me.dafaatvarizbestankaran_btn_excel_exp.Left - Me.dafaatvarizbestankaran_btn_chart_exp.Width - 5
                    Me.dafaatvarizbestankaran_btn_color.Left = Me.dafaatvarizbestankaran_chart.Right - Me.dafaatvarizbestankaran_btn_color.Width - 12
                    Me.dafaatvarizbestankaran_btn_bar.Left = Me.dafaatvarizbestankaran_btn_color.Left - Me.dafaatvarizbestankaran_btn_bar.Width - 5
                    Me.dafaatvarizbestankaran_btn_line.Left = Me.dafaatvarizbestankaran_btn_bar.Left - Me.dafaatvarizbestankaran_btn_line.Width - 5
                    Me.dafaatvarizbestankaran_btn_pie.Left = Me.dafaatvarizbestankaran_btn_line.Left - Me.dafaatvarizbestankaran_btn_pie.Width - 5
                    Me.dafaatvarizbestankaran_btn_align.Left = Me.dafaatvarizbestankaran_btn_pie.Left - Me.dafaatvarizbestankaran_btn_align.Width - 5
                    Me.dafaatvarizbestankaran_chart.Left = 10
                    Me.dafaatvarizbestankaran_chart.Width = Me.dafaatvarizbestankaran.Right - 25
                    ' Example: chart export Left 770 and width 40 give 745.
                    Me.dafaatvarizbestankaranPrint.Left = Me.dafaatvarizbestankaran_btn_chart_exp.Left - Me.dafaatvarizbestankaran_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the motevasethesabbestankaran page, with
                ' a right-aligned explanation label.
                Case "متوسط حساب بستانکاران"
                    ' Example: page Right 1110 and name width 200 give 900.
                    Me.motevasethesabbestankaran_lb_name.Left = Me.motevasethesabbestankaran.Right - Me.motevasethesabbestankaran_lb_name.Width - 10
                    Me.motevasethesabbestankaran_lb_kind.Left = Me.motevasethesabbestankaran_lb_name.Left - Me.motevasethesabbestankaran_lb_kind.Width - 5
                    Me.motevasethesabbestankaran_lb_formula.Left = Me.motevasethesabbestankaran_lb_kind.Left - Me.motevasethesabbestankaran_lb_formula.Width - 5
                    ' Example: name right 1100 and explain width 500 give 595.
                    Me.motevasethesabbestankaran_lb_explain.Left = Me.motevasethesabbestankaran_lb_name.Right - Me.motevasethesabbestankaran_lb_explain.Width - 5

                    Me.motevasethesabbestankaran_comp.Left = Me.motevasethesabbestankaran_lb_name.Right - Me.motevasethesabbestankaran_comp.Width - 5
                    Me.motevasethesabbestankaran_grid.Width = Me.motevasethesabbestankaran.Right - 25
                    Me.motevasethesabbestankaran_grid.Height = Me.nesbatha.Height - Me.motevasethesabbestankaran_grid.Bottom - 15
                    ' Example: selector Left 890 and an Excel export button 40 wide give 845.
                    Me.motevasethesabbestankaran_btn_excel_exp.Left = Me.motevasethesabbestankaran_comp.Left - Me.motevasethesabbestankaran_btn_excel_exp.Width - 5

                    Me.motevasethesabbestankaran_btn_chart_exp.Left = Me.motevasethesabbestankaran_btn_excel_exp.Left - Me.motevasethesabbestankaran_btn_chart_exp.Width - 5
                    ' Example: chart Right 1085 and color width 30 give 1043.
                    Me.motevasethesabbestankaran_btn_color.Left = Me.motevasethesabbestankaran_chart.Right - Me.motevasethesabbestankaran_btn_color.Width - 12
                    Me.motevasethesabbestankaran_btn_bar.Left = Me.motevasethesabbestankaran_btn_color.Left - Me.motevasethesabbestankaran_btn_bar.Width - 5
                    Me.motevasethesabbestankaran_btn_line.Left = Me.motevasethesabbestankaran_btn_bar.Left - Me.motevasethesabbestankaran_btn_line.Width - 5
                    Me.motevasethesabbestankaran_btn_pie.Left = Me.motevasethesabbestankaran_btn_line.Left - Me.motevasethesabbestankaran_btn_pie.Width - 5
                    Me.motevasethesabbestankaran_btn_align.Left = Me.motevasethesabbestankaran_btn_pie.Left - Me.motevasethesabbestankaran_btn_align.Width - 5
                    Me.motevasethesabbestankaran_chart.Left = 10
                    Me.motevasethesabbestankaran_chart.Width = Me.motevasethesabbestankaran.Right - 25
                    Me.motevasethesabbestankaranPrint.Left = Me.motevasethesabbestankaran_btn_chart_exp.Left - Me.motevasethesabbestankaran_btn_chart_exp.Width + 15

                ' This title differs from the dovrevarizbestankaran case only by its added suffix,
                ' so each tab reaches its own case. The controls carry the "mo" suffix.
                Case "دوره واریز بستانکاران نسبت های متفرقه"
                    ' Example: page Right 1150 and name width 230 give 910.
                    Me.dovrevarizbestankaranmo_lb_name.Left = Me.dovrevarizbestankaranmo.Right - Me.dovrevarizbestankaranmo_lb_name.Width - 10
                    Me.dovrevarizbestankaranmo_lb_kind.Left = Me.dovrevarizbestankaranmo_lb_name.Left - Me.dovrevarizbestankaranmo_lb_kind.Width - 5
                    Me.dovrevarizbestankaranmo_lb_formula.Left = Me.dovrevarizbestankaranmo_lb_kind.Left - Me.dovrevarizbestankaranmo_lb_formula.Width - 5
                    ' Example: name right 1140 and explain width 520 give 615.
                    Me.dovrevarizbestankaranmo_lb_explain.Left = Me.dovrevarizbestankaranmo_lb_name.Right - Me.dovrevarizbestankaranmo_lb_explain.Width - 5

                    Me.dovrevarizbestankaranmo_comp.Left = Me.dovrevarizbestankaranmo_lb_name.Right - Me.dovrevarizbestankaranmo_comp.Width - 5
                    Me.dovrevarizbestankaranmo_grid.Width = Me.dovrevarizbestankaranmo.Right - 25
                    ' Example: nesbatha height 700, grid Top 110 and Height 260 give 315. The
                    ' following pass gives 260 again.
                    Me.dovrevarizbestankaranmo_grid.Height = Me.nesbatha.Height - Me.dovrevarizbestankaranmo_grid.Bottom - 15
                    Me.dovrevarizbestankaranmo_btn_excel_exp.Left = Me.dovrevarizbestankaranmo_comp.Left - Me.dovrevarizbestankaranmo_btn_excel_exp.Width - 5

                    Me.dovrevarizbestankaranmo_btn_chart_exp.Left = Me.dovrevarizbestankaranmo_btn_excel_exp.Left - Me.dovrevarizbestankaranmo_btn_chart_exp.Width - 5
                    Me.dovrevarizbestankaranmo_btn_color.Left = Me.dovrevarizbestankaranmo_chart.Right - Me.dovrevarizbestankaranmo_btn_color.Width - 12
                    Me.dovrevarizbestankaranmo_btn_bar.Left = Me.dovrevarizbestankaranmo_btn_color.Left - Me.dovrevarizbestankaranmo_btn_bar.Width - 5
                    Me.dovrevarizbestankaranmo_btn_line.Left = Me.dovrevarizbestankaranmo_btn_bar.Left - Me.dovrevarizbestankaranmo_btn_line.Width - 5
                    Me.dovrevarizbestankaranmo_btn_pie.Left = Me.dovrevarizbestankaranmo_btn_line.Left - Me.dovrevarizbestankaranmo_btn_pie.Width - 5
                    Me.dovrevarizbestankaranmo_btn_align.Left = Me.dovrevarizbestankaranmo_btn_pie.Left - Me.dovrevarizbestankaranmo_btn_align.Width - 5
                    Me.dovrevarizbestankaranmo_chart.Left = 10
                    Me.dovrevarizbestankaranmo_chart.Width = Me.dovrevarizbestankaranmo.Right - 25
                    ' Example: chart export Left 800 and width 40 give 775.
                    Me.dovrevarizbestankaranmoPrint.Left = Me.dovrevarizbestankaranmo_btn_chart_exp.Left - Me.dovrevarizbestankaranmo_btn_chart_exp.Width + 15

                ' Same layout as the nesbatjari case for the dovregardeshamaliat page, with a
                ' right-aligned explanation label.
                Case "دوره گردش عملیات"
                    ' This is the last case. A tab whose text matches none of the cases leaves
                    ' every control on its page as it was. Example: page Right 1090 and name width
                    ' 170 give 910.
                    Me.dovregardeshamaliat_lb_name.Left = Me.dovregardeshamaliat.Right - Me.dovregardeshamaliat_lb_name.Width - 10
                    Me.dovregardeshamaliat_lb_kind.Left = Me.dovregardeshamaliat_lb_name.Left - Me.dovregardeshamaliat_lb_kind.Width - 5
                    Me.dovregardeshamaliat_lb_formula.Left = Me.dovregardeshamaliat_lb_kind.Left - Me.dovregardeshamaliat_lb_formula.Width - 5
                    ' Example: name right 1080 and explain width 430 give 645.
                    Me.dovregardeshamaliat_lb_explain.Left = Me.dovregardeshamaliat_lb_name.Right - Me.dovregardeshamaliat_lb_explain.Width - 5

                    Me.dovregardeshamaliat_comp.Left = Me.dovregardeshamaliat_lb_name.Right - Me.dovregardeshamaliat_comp.Width - 5
                    Me.dovregardeshamaliat_grid.Width = Me.dovregardeshamaliat.Right - 25
                    ' Example: nesbatha height 690, grid Top 100 and Height 270 give 305. The
                    ' following pass gives 270 again.
                    Me.dovregardeshamaliat_grid.Height = Me.nesbatha.Height - Me.dovregardeshamaliat_grid.Bottom - 15
                    Me.dovregardeshamaliat_btn_excel_exp.Left = Me.dovregardeshamaliat_comp.Left - Me.dovregardeshamaliat_btn_excel_exp.Width - 5

                    Me.dovregardeshamaliat_btn_chart_exp.Left = Me.dovregardeshamaliat_btn_excel_exp.Left - Me.dovregardeshamaliat_btn_chart_exp.Width - 5
                    ' Example: chart Right 1065 and color width 30 give 1023.
                    Me.dovregardeshamaliat_btn_color.Left = Me.dovregardeshamaliat_chart.Right - Me.dovregardeshamaliat_btn_color.Width - 12
                    Me.dovregardeshamaliat_btn_bar.Left = Me.dovregardeshamaliat_btn_color.Left - Me.dovregardeshamaliat_btn_bar.Width - 5
                    Me.dovregardeshamaliat_btn_line.Left = Me.dovregardeshamaliat_btn_bar.Left - Me.dovregardeshamaliat_btn_line.Width - 5
                    Me.dovregardeshamaliat_btn_pie.Left = Me.dovregardeshamaliat_btn_line.Left - Me.dovregardeshamaliat_btn_pie.Width - 5
                    Me.dovregardeshamaliat_btn_align.Left = Me.dovregardeshamaliat_btn_pie.Left - Me.dovregardeshamaliat_btn_align.Width - 5
                    Me.dovregardeshamaliat_chart.Left = 10
                    Me.dovregardeshamaliat_chart.Width = Me.dovregardeshamaliat.Right - 25
                    ' An exception on any line of this case, such as a NullReferenceException from
                    ' a control that is Nothing, jumps to the Catch below. The lines above it stay
                    ' applied and the lines after it are skipped.
                    Me.dovregardeshamaliatPrint.Left = Me.dovregardeshamaliat_btn_chart_exp.Left - Me.dovregardeshamaliat_btn_chart_exp.Width + 15
            End Select
        Catch
            ' The exception object is not captured, so the log names only this method, never the
            ' page or control that failed.
            Logwrite("err: Please See UI_Cues Sub")
        End Try
    End Sub

End Class
