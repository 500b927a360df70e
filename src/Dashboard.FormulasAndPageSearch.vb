' Shows formula help text on the dashboard form and moves the pages control to a chosen page.
' Get_formula depends only on its string argument: it maps a fixed key to one formula text and
' shows it in a modal info box. Three event handlers change pages.SelectedPage. The two search
' handlers share the searchbox text and the same scan: they check pages in index order and select
' the first one whose title contains the typed text. Only the key-press path clears PageTab_click,
' and it does so on every key, not just Enter.
Imports Telerik.WinControls.Themes
Imports System
Imports System.Windows.Forms
Imports Telerik.WinControls
Imports Telerik.WinControls.UI.Docking
Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Styles
Imports Telerik.WinControls.Data
Imports System.Data.SqlClient
Imports System.Management
Imports System.Drawing.Text

Partial Public Class Dashboard
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Despite its name, sender is a plain lookup key, not an event source. Each recognised key
    ''' shows one text with the same caption, Info icon and OK button. The box is owned by this
    ''' form, so it stays modal over it. There is no Case Else, so a misspelled or unknown key, an
    ''' empty string or Nothing shows nothing at all. A new entry needs both a Case here and a
    ''' caller that passes the identical key.
    ''' </summary>
    Private Sub Get_formula(sender As String)
        ' The heading comments between groups are only for reading and do not affect matching.
        ' Each key appears once here, and Select Case takes the first matching Case, so a
        ' duplicated key would make the later Case unreachable.
        Select Case sender
            'نسبت های نقدينگی:
            Case "nesbatjari"
                RadMessageBox.Show(Me, "بدهی جاری / دارايي جاری", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatani"
                RadMessageBox.Show(Me, "بدهی جاری/نقد+اوراق بهادار+مطالبات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatnaghdinegi"
                RadMessageBox.Show(Me, "بدهی جاری /نقد+اوراق بهادار", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatforje"
                RadMessageBox.Show(Me, "تخمين مخارج روزانه/نقد+اوراق بهادار+مطالبات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatdaraeijari"
                RadMessageBox.Show(Me, "جمع دارایی/دارایی", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatkefayatnaghd"
                RadMessageBox.Show(Me, "سودنقدی+خريد دارايی+بازپرداخت بدهی بلند مدت/وجوه نقدحاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)

                'نسبت های مديريت دارايي ها و فعاليت:
            Case "gardeshnaghdi"
                RadMessageBox.Show(Me, "بدهی جاری/وجوه نقد حاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "doregardeshkala"
                ' Each string is shown exactly as written. Operators, parentheses and day-count
                ' factors inside it are display text only, and nothing in this routine computes a
                ' ratio.
                RadMessageBox.Show(Me, "محاسبه: (بهای تمام شده کالای فروش رفته /متوسط موجودی کالا)*365", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "doregardeshmavadvkalanimsakhte"
                RadMessageBox.Show(Me, "بهای تمام شده کالای فروش رفته/متوسط موجودی مواد و کالای نيمه ساخته)*365)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "dovrevosoolmotalebat"
                RadMessageBox.Show(Me, "فروش/متوسط مطالبات تجاری)*365)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "dovregardeshamaliat"
                RadMessageBox.Show(Me, "دوره گردش کالا+دوره وصول مطالبات تجاری", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "dovrevarizbestankaran"
                RadMessageBox.Show(Me, "موجودی آخر +موجودی اول -بهای تمام شده /متوسط حسابهای پرداختنی)*365)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatkalabesarmayedargardesh"
                RadMessageBox.Show(Me, "سرمايه در گردش/ موجودي كالا", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "gardeshsarmayejari"
                RadMessageBox.Show(Me, "سرمايه در گردش/فروش", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "gardeshsarmayesabet"
                RadMessageBox.Show(Me, "دارايي های ثابت /فروش", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "gardeshdaraie"
                RadMessageBox.Show(Me, "جمع دارايی/فروش", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)

                'نسبت های اهرمی:
            Case "darsadtaghirforoosh"
                RadMessageBox.Show(Me, "فروش سال قبل /فروش سال مورد رسيدگی - فروش سال قبل", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "daraiesabetbearzeshvije"
                RadMessageBox.Show(Me, "حقوق صاحبان سرمايه‌ يا ارزش ويژه /دارايی ثابت", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatmalekane"
                RadMessageBox.Show(Me, "جمع دارايي ها/حقوق صاحبان سرمايه يا ارزش ويژه", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatkolbedehi"
                RadMessageBox.Show(Me, "(حقوق صاحبان سرمايه يا ارزش ويژه / جمع بدهي ها(جاری +بلند مدت", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatposheshbedehi"
                RadMessageBox.Show(Me, " بدهي بلند مدت/ دارايي ثابت", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "vojoohnaghdbebedehi"
                RadMessageBox.Show(Me, "جمع بدهي ها(جاری + بلندمدت) / وجوه نقد حاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)

                'نسبت های سودآوری:
            Case "nesbatsoodekhales"
                RadMessageBox.Show(Me, "فروش / سودخالص", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehforoosh"
                RadMessageBox.Show(Me, "فروش / سود خالص قبل از ماليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehdaraie"
                RadMessageBox.Show(Me, "ميانگين جمع دارايي ها / سود خالص قبل از ماليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehsarmaye"
                RadMessageBox.Show(Me, "ميانگين حقوق صاحبان سرمايه / سود خالص قبل از ماليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "darsadtaghirsood"
                RadMessageBox.Show(Me, "سود سال قبل /سود سال قبل - سود سال مورد رسيدگی  ", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehsarmayedargardesh"
                RadMessageBox.Show(Me, "سرمايه در گردش / سود قبل از کسر ماليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehdaraiesabet"
                RadMessageBox.Show(Me, "دارایی ثابت/سود خالص پس از کسر مالیات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehsarmayegozaribolandmodat"
                RadMessageBox.Show(Me, "سرمايه‌گذاري هاي بلند مدت / درآمدحاصل ازسرمايه گذاري", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "soodeharsahm"
                RadMessageBox.Show(Me, "تعداد سهام(تعدیل شده) / سود خالص قابل تقسيم ", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "jaryannaghdiharsahm"
                RadMessageBox.Show(Me, "تعداد سهام ( تعديل شده ) / وجوه نقد حاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehnaghdidaraie"
                RadMessageBox.Show(Me, "ميانگين جمع دارايي ها / وجوه نقد حاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "tavanpardakhtsoodenaghdi"
                RadMessageBox.Show(Me, "سود حاصل از عمليات / وجوه نقد حاصل از عمليات", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)

                'نسبت های ورشکستگی آلتمن:
            Case "bazdehdaraiealtmen"
                ' This key shows only a dash, so the user gets a box with no formula text.
                RadMessageBox.Show(Me, "-", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "nesbatsarmayebebedehialtmen"
                ' The coefficients written into these strings are displayed verbatim and are never
                ' parsed or evaluated here.
                RadMessageBox.Show(Me, "1/05 * (جمع دارائيهاي غيرجاري+جمع بدهي‌هاي جاري)/سرمایه))", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "sarmayedargardeshbedaraiealtmen"
                RadMessageBox.Show(Me, "6/56* (جمع دارائي هاي غيرجاري+جمع دارائي هاي جاري)/(جمع بدهي هاي جاري -جمع دارائي هاي جاري)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "soodeanbashtebedaraiealtmen"
                RadMessageBox.Show(Me, "3/26* ((جمع دارائيهاي جاري+جمع دارائيهاي غيرجاري)/سود انباشته)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "sumaltmen"
                RadMessageBox.Show(Me, "بازده دارایی شاخص آلتمن+نسبت سرمایه به بدهی شاخص آلتمن+ نسبت سرمایه در گردش به دارایی شاخص آلتمن+نسبت سود انباشته به دارایی شاخص آلتمن", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)

                'سایر نسبت ها:
            Case "gheymattamamshodebeforosh"
                RadMessageBox.Show(Me, "درآمد/بهای تمام شده", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "sarmayedargardeshmo"
                RadMessageBox.Show(Me, "جمع بدهی های جاری- جمع دارایی های جاری", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "bazdehsarmayegozarimo"
                RadMessageBox.Show(Me, "(درآمد/سود خالص ناشي از فعاليتهاي عادي)*((جمع دارائيهاي جاري+جمع دارائيهاي غيرجاري)/درآمد)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "dafaatvarizbestankaran"
                RadMessageBox.Show(Me, "جمع بدهي‌هاي جاري/(موجودي كالاي ساخته پايان دوره+موجودي كالاي ساخته اول دوره-بهاي تمام شده كالاي فروش رفته)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "motevasethesabbestankaran"
                RadMessageBox.Show(Me, "دو / (حسابهاي پرداختني اول دوره+حسابهاي پرداختني پايان دوره)", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
            Case "dovrevarizbestankaranmo"
                RadMessageBox.Show(Me, "365/دفعات واريز بستانكاران", "نحوه محاسبه", MessageBoxButtons.OK, RadMessageIcon.Info)
        End Select
    End Sub
    Private Sub dashboardshow_Click(sender As Object, e As EventArgs) Handles dashboardshow.Click
        ' Jumps straight to the page at index 0. This assumes the pages collection is not empty,
        ' because asking for Item(0) of an empty collection throws.
        pages.SelectedPage = pages.Pages.Item(0)
    End Sub
    ''' <summary>
    ''' Runs for every key typed into the search box. The search runs only when the key is Enter, so
    ''' ordinary typing changes the text without changing pages.
    ''' </summary>
    Private Sub searchbox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles searchbox.KeyPress
        ' Reset on every key press, including keys other than Enter, before any search happens.
        ' The button handler below never touches this flag.
        PageTab_click = False
        ' Pressing Enter produces a carriage-return character, and its code equals Keys.Enter
        ' (13), which is how this comparison detects it.
        If Asc(e.KeyChar) = Keys.Enter Then
            For rowcounter = 0 To pages.Pages.Count - 1 Step +1
                ' Contains is a case-sensitive substring test, and the loop stops at the first
                ' hit. For example, with titles "Sales" at index 1 and "Sales report" at index 3,
                ' typing "Sales" selects index 1. With an empty box, Contains returns True for
                ' every title, so Enter selects page 0.
                If pages.Pages.Item(rowcounter).Text.Contains(searchbox.Text) Then
                    pages.SelectedPage = pages.Pages.Item(rowcounter)
                    ' If no title matches, the loop ends without touching SelectedPage. The
                    ' current page stays shown, with no message to the user.
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Runs the same first-match search as the Enter path, but from the button.
    ''' </summary>
    Private Sub search_btn_pages_Click(sender As Object, e As EventArgs) Handles search_btn_pages.Click
        ' This empty-text guard makes a click on a blank box do nothing, whereas pressing Enter on
        ' a blank box selects the first page.
        If searchbox.Text <> "" Then
            For rowcounter = 0 To pages.Pages.Count - 1 Step +1
                If pages.Pages.Item(rowcounter).Text.Contains(searchbox.Text) Then
                    ' Exit For keeps the earliest matching page selected; without it, the last
                    ' match in index order would end up selected instead.
                    pages.SelectedPage = pages.Pages.Item(rowcounter)
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
