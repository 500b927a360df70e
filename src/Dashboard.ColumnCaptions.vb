Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Management
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Themes

Partial Public Class Dashboard
    Inherits RadForm

    ''' <summary>
    ''' Maps a column key to its Persian display label. Under Option Compare Binary, the VB default,
    ''' matching is exact and case-sensitive, so "Total_Assets" or a key with trailing spaces is not
    ''' found and comes back unchanged. A Nothing key compares equal to "" and matches no case, so
    ''' Nothing is returned.
    ''' </summary>
    Private Function GetColumnFa(ByVal columnEn As String) As String
        ' This empty default is never returned, because every branch, Case Else included, assigns
        ' result.
        Dim result As String = ""
        ' columnEn is compared with the Case strings from top to bottom, and the first equal one
        ' sets result. The Cases are laid out by key prefix: ca_ and nca_ first, then cl_, ncl_,
        ' rsh_, ap_, ar_, pli_ and mi_, then the p_ keys and the ratio groups from naghdinegi_ to
        ' motefareghe_. The prefix alone never picks a label, because each comparison is against
        ' the whole key.
        Select Case columnEn
            ' financial_period is also the column that fetch_nesbat_jari and fetch_nesbat_ani
            ' select, order their query by, and use as the chart's labels column, so this key
            ' appears in the tables those methods load.
            Case "financial_period"
                result = "سال"

            ' This label spells its first word with the Persian yeh (ی). The ca_iom_goods label
            ' and the mi_ inventory labels spell the same word with the Arabic yeh (ي). Searching
            ' or sorting headers by text therefore treats them as different words.
            ' p_movjoodi_naghd copies this spelling exactly.
            Case "ca_cash_inventory"
                result = "موجودی نقد"

            Case "ca_short_term_investments"
                ' Many labels contain zero-width non-joiners (U+200C), which are part of Persian
                ' spelling here. Retyping a label can silently drop them, and the string then no
                ' longer equals the original.
                result = "سرمايه‌گذاريهاي كوتاه مدت"

            Case "ca_accounts_commercial_d"
                result = "حسابها و اسناد دريافتني تجاري"

            Case "ca_crave_fmcompanies"
                result = "طلب از شركتهاي عضو گروه"

            ' This label ends in two ellipsis characters where a name would stand, and it is shown
            ' exactly so. p_talab_az_sherkathaye_motefareghe returns this same string.
            Case "ca_crave_fvcompanies"
                result = "طلب از شركت ……"

            Case "cao_accounts_receivables"
                result = "ساير حسابها و اسناد دريافتني"

            Case "ca_iom_goods"
                result = "موجودي مواد و كالا"

            Case "ca_orders_prepayments"
                result = "سفارشات و پيش‌پرداختها"

            ' This label has an invisible joiner character after its last letter. It is therefore
            ' not equal to the same words typed without it. p_negahdarishode_baraye_foroosh
            ' carries the same trailing character, so those two labels do compare equal.
            Case "ca_assets_held_for_sale"
                result = "دارایی های نگهداری شده برای فروش‌"

            Case "sum_current_assets"
                result = "جمع دارائيهاي جاري"

            Case "nca_long_term_receipts"
                result = "دریافتی های بلند مدت"


            Case "nca_investment_in_realestate"
                result = "سرمایه گذاری در املاک"

            Case "nca_intangible_assets"
                result = "دارایی های نامشهود"

            Case "nca_evident_fixed"
                result = "دارائيهاي ثابت مشهود"

            Case "nca_long_term_investments"
                result = "سرمايه‌گذاريهاي بلند مدت"

            Case "nca_other_assets"
                result = "ساير دارائيها"

            Case "sum_non_current_assets"
                result = "جمع دارائيهاي غيرجاري"

                '2 

            Case "cl_business_accounts_payable"
                result = "حسابهاي پرداختني تجاري"

            Case "cl_debt_tmember_companies"
                result = "بدهي به شركتهاي عضو گروه"

            ' This label ends in three ellipsis characters, while the receivable label for
            ' ca_crave_fvcompanies has two. p_bedehi_be_sayer_sherkatha returns this exact string,
            ' with three.
            Case "cl_debt_tother_companies"
                result = "بدهي به شركت ………"

            Case "clo_accounts_documents_paid"
                result = "ساير حسابها و اسناد پرداختني"

            Case "cl_prereceptions"
                result = "پيش دريافتها"

            Case "cl_tax_saving"
                result = "ذخيره ماليات"

            Case "cl_proposed_payable_dividends"
                result = "سود سهام پيشنهادي و پرداختني"

            Case "cl_received_financial_facilities"
                result = "تسهيلات مالي دريافتي"

            Case "cl_resources"
                result = "ذخایر"

            Case "cl_debts_related_to_assets_held_for_sale"
                result = "بدهی مربوط به دارایی های نگهداری شده برای فروش"

            Case "sum_current_liabilities"
                result = "جمع بدهي‌هاي جاري"

            Case "ncl_long_term_payables_accounts"
                result = "حسابها و اسناد پرداختني بلندمدت"

            Case "ncl_long_term_financial_facility"
                result = "تسهيلات مالي دريافتي بلند مدت"

            Case "ncl_save_employee_benefits"
                result = "ذخيره مزاياي پايان خدمت كاركنان"

            Case "sum_non_current_liabilities"
                result = "جمع بدهي‌هاي غيرجاري"

                '3 Net assets and liabilities	
            Case "net_assets_liabilities"
                result = "خالص داراييها و بدهي‌ها"
                '4


            Case "rsh_fund"
                ' This label spells its word with the Arabic yeh, while the label for
                ' rsh_raising_capital_in_process spells the same word with the Persian yeh.
                ' p_sarmaye and p_afzayesh_sarmaye_dar_jarian copy both spellings unchanged.
                result = "سرمايه"

            Case "rsh_raising_capital_in_process"
                result = "افزایش سرمایه در جریان"

            Case "rsh_spend_stocks"
                result = "صرف سهام"

            Case "rsh_spend_treasury_stock"
                result = "صرف سهام خزانه"

            Case "rsh_legal_reserve"
                result = "اندوخته قانوني"

            Case "rsh_other_savings"
                result = "ساير اندوخته‌ها"

            ' This label begins with an invisible joiner character before its first letter.
            ' Trimming or retyping it changes the string. p_mazad_tajdid_arzyabi_daraieha returns
            ' the same text, leading character included.
            Case "rsh_revaluation_surplus"
                result = "‌مازاد تجدید ارزیابی دارایی ها"

            ' This label ends in an invisible joiner character after its last letter.
            ' p_tafavot_arze_tasir_khareji has the same trailing character.
            Case "rsh_difference_foreign_currency_translation"
                result = "تفاوت تسعیر ارز عملیات خارجی‌"

            Case "rsh_accumulated_profit"
                result = "سود انباشته"

            Case "rsh_treasury_stock"
                result = "سهام خزانه"


            Case "total_equity_shareholders"
                result = "جمع حقوق صاحبان سهام"

            ' total_assets and total_debt carry no group prefix, and no p_ key maps to their
            ' labels. In contrast, total_equity_shareholders has p_jame_hoghooghe_saheban_saham
            ' returning its exact text.
            Case "total_assets"
                result = "جمع دارايي‌ها"

            Case "total_debt"
                result = "جمع بدهي‌ها"


            ' The four ap_ and ar_ keys have no p_ counterparts in this function. Each of them is
            ' reachable only by its own name.
            Case "ap_first_financial_period"
                result = "حسابهاي پرداختني اول دوره"

            Case "ap_end_financial_period"
                result = "حسابهاي پرداختني پايان دوره"

            Case "ar_first_financial_period"
                result = "حسابهاي دريافتني اول دوره"

            Case "ar_end_financial_period"
                ' Labels mix Arabic (ي, ك) and Persian (ی, ک) letter forms, even within one label.
                ' Two labels that look the same may not be equal strings; this one and the
                ' ar_first_financial_period label differ in the yeh of the same word.
                result = "حسابهاي دریافتني پايان دوره"

            Case "pli_income"
                result = "درآمد"

            Case "pli_cost_of"
                result = "بهاي تمام شده"

            Case "pli_gross_profit"
                result = "سود ناخالص"

            Case "pli_sales_administrative_general"
                result = "هزينه‌هاي فروش ، اداري و عمومي"

            ' This key is matched letter for letter as written here, double o included. Any other
            ' spelling reaches Case Else and comes back as the raw key.
            Case "pli_net_ooperating_income_expenses"
                result = "خالص ساير درآمدها و هزينه‌هاي عملياتي"

            Case "pli_operating_profit"
                result = "سود عملياتي"

            Case "pli_financial_costs"
                result = "هزينه‌هاي مالي"

            Case "pli_net_nonoperating_income_expenses"
                result = "خالص ساير درآمدها و هزينه‌هاي غيرعملياتي"

            Case "pli_profit_ordinary_activities_before_tax"
                result = "سود ناشي از فعاليتهاي عادي قبل از ماليات"

            Case "pli_tax_profit_normal_activities"
                result = "ماليات سود فعاليتهاي عادي"

            Case "pli_net_profit_normal_activities"
                result = "سود خالص ناشي از فعاليتهاي عادي"

            Case "pli_total_cost"
                result = "جمع کل هزينه‌ها"

            Case "pli_average_daily_costs"
                result = "ميانگين هزينه هاي روزانه"

            ' These four keys share the average_daily_costs ending with the key above, but each
            ' maps to a different label. Only the full key decides the label.
            Case "pli_m22_average_daily_costs"
                result = "میانگین درآمد های روزانه"

            Case "pli_m24_average_daily_costs"
                result = "میانگین سود خالص روزانه"

            Case "pli_m25_average_daily_costs"
                result = "میانگین سود خالص ماهانه"

            Case "pli_m26_average_daily_costs"
                result = "میانگین سود خالص سالانه"


            ' No p_ key returns any of the mi_ labels, so these headings appear only for the mi_
            ' column names.
            Case "mi_purchase_assets"
                result = "خريد دارايي"

            Case "mi_cash_operations"
                result = "وجوه نقد حاصل از عمليات"

            Case "mi_long_term_debt_repayment"
                result = "بازپرداخت بدهي بلند مدت"

            Case "mi_cash_payable"
                result = "سود نقدي پرداختي"

            Case "mi_interest_paid_facilities"
                result = "سود پرداختي بابت تسهيلات"


            Case "mi_inventory_goods"
                result = "موجودي كالا"

            Case "mi_inventory_semi_manufactured_goods"
                result = "موجودي كالاي نيمه‌ساخته"

            Case "mi_inventory_materials"
                result = "موجودي مواد"

            ' mi_inventory_first_time_made_goods and mi_inventory_goods_first_time use the same
            ' words in a different order. Both are separate Cases with different labels, so
            ' swapping the word order changes the heading.
            Case "mi_inventory_first_time_made_goods"
                result = "موجودي كالاي ساخته اول دوره"

            Case "mi_inventory_end_time_made_goods"
                result = "موجودي كالاي ساخته پايان دوره"

            Case "mi_number_shares"
                result = "تعداد سهام"

            Case "mi_income_from_investment"
                result = "درآمدحاصل ازسرمايه گذاري"

            Case "mi_cost_selling_goods"
                result = "بهاي تمام شده كالاي فروش رفته"

            Case "mi_inventory_goods_first_time"
                result = "موجودي كالا اول دوره"

            Case "mi_inventory_goods_end_time"
                result = "موجودي كالا پايان دوره"

            Case "mi_inventory_materials_first_time"
                result = "موجودي مواد اول دوره"

            Case "mi_inventory_materials_end_time"
                result = "موجودي مواد پايان دوره"

            ' The first_time and end_time keys shorten to mi_inv_, while
            ' mi_inventory_semi_manufactured_goods spells the word out. Writing the long form with
            ' first_time, or the short form without it, falls through to Case Else.
            Case "mi_inv_semi_manufactured_goods_first_time"
                result = "موجودي كالاي نيمه ساخته اول دوره"

            Case "mi_inv_semi_manufactured_goods_end_time"
                result = "موجودي كالاي نيمه ساخته پايان دوره"


                '1 
            Case "p_movjoodi_naghd"
                ' From here on, the p_ keys mostly repeat the labels of the ca_, nca_, cl_, rsh_
                ' and pli_ keys above. When rewording a label, change both entries, or the same
                ' item shows under two different headings.
                result = "موجودی نقد"

            Case "p_sarmaye_gozari_kootah_modat"
                result = "سرمايه‌گذاريهاي كوتاه مدت"

            Case "p_hesabha_va_asnad_daryaftani_tejari"
                result = "حسابها و اسناد دريافتني تجاري"

            Case "p_talab_az_sherkathaye_ozv"
                result = "طلب از شركتهاي عضو گروه"

            Case "p_talab_az_sherkathaye_motefareghe"
                result = "طلب از شركت ……"

            Case "p_sayer_hesabha_va_asnad_daryaftani"
                result = "ساير حسابها و اسناد دريافتني"

            Case "p_movjoodi_mavad_va_kalaha"
                result = "موجودي مواد و كالا"

            Case "p_sefareshat_va_pishpardakhtha"
                result = "سفارشات و پيش‌پرداختها"

            Case "p_negahdarishode_baraye_foroosh"
                result = "دارایی های نگهداری شده برای فروش‌"

            Case "p_jam_darayihaye_jari"
                result = "جمع دارائيهاي جاري"

            ' This key is matched exactly as spelled here. The label it returns is the same string
            ' as the one for nca_long_term_receipts.
            Case "p_daryaftihaye_bolant_modat"
                result = "دریافتی های بلند مدت"


            Case "p_sarmaye_gozari_dar_amlak"
                result = "سرمایه گذاری در املاک"

            Case "p_darayihaye_namashhood"
                result = "دارایی های نامشهود"


            Case "p_darayihayesabet_va_mashhood"
                result = "دارائيهاي ثابت مشهود"


            Case "p_sarmayegozari_bolandmodat"
                result = "سرمايه‌گذاريهاي بلند مدت"

            Case "p_sayere_darayiha"
                result = "ساير دارائيها"

            Case "p_jam_darayihaye_gheir_jari"
                result = "جمع دارائيهاي غيرجاري"

                '2 
            Case "p_hesabha_va_asnad_pardakhtani_tejari"
                result = "حسابهاي پرداختني تجاري"

            Case "p_bedehi_be_sherkathaye_ozv"
                result = "بدهي به شركتهاي عضو گروه"

            Case "p_bedehi_be_sayer_sherkatha"
                result = "بدهي به شركت ………"

            Case "p_sayere_hesabha_va_asnad_pardakhtani"
                result = "ساير حسابها و اسناد پرداختني"

            Case "p_pishdaryaftha"
                result = "پيش دريافتها"

            Case "p_zakhire_maliat"
                result = "ذخيره ماليات"

            Case "p_soode_saham_pishnahadi_va"
                result = "سود سهام پيشنهادي و پرداختني"

            Case "p_tashilate_mali_daryafti"
                result = "تسهيلات مالي دريافتي"

            Case "p_zakhayer"
                result = "ذخایر"

            Case "p_bedehi_negahdarishode_baraye_foroosh"
                ' This text is not the same as the cl_debts_related_to_assets_held_for_sale label,
                ' so these two keys give different headings.
                result = "بدهی های مرتبط با دارایی های نگهداری شده برای فروش"

            Case "p_jam_bedehihaye_jari"
                result = "جمع بدهي‌هاي جاري"

            Case "p_hesabha_va_asnad_pardakhtani_boland_modat"
                result = "حسابها و اسناد پرداختني بلندمدت"

            Case "p_tashilat_mali_daryafti_boland_modat"
                result = "تسهيلات مالي دريافتي بلند مدت"


            Case "p_zakhireh_mazayaye_payan_khedmat"
                result = "ذخيره مزاياي پايان خدمت كاركنان"

            Case "p_jam_bedehihaye_gheir_jari"
                result = "جمع بدهي‌هاي غيرجاري"

                '4

            Case "p_sarmaye"
                result = "سرمايه"


            Case "p_afzayesh_sarmaye_dar_jarian"
                result = "افزایش سرمایه در جریان"


            Case "p_sarfe_saham"
                result = "صرف سهام"

            Case "p_sarfe_sahame_khazane"
                result = "صرف سهام خزانه"

            Case "p_andookhteghanooni"
                result = "اندوخته قانوني"


            Case "p_sayere_andookhteha"
                result = "ساير اندوخته‌ها"


            Case "p_mazad_tajdid_arzyabi_daraieha"
                result = "‌مازاد تجدید ارزیابی دارایی ها"


            Case "p_tafavot_arze_tasir_khareji"
                result = "تفاوت تسعیر ارز عملیات خارجی‌"

            Case "p_soode_anbashte"
                result = "سود انباشته"

            Case "p_sahame_khazaneh"
                result = "سهام خزانه"


            Case "p_jame_hoghooghe_saheban_saham"
                result = "جمع حقوق صاحبان سهام"


                'income_statement_item  

            Case "p_szi_daramad"
                ' This label is not the one pli_income gets, so the two income columns are headed
                ' differently.
                result = "فروش خالص"

            Case "p_szi_bahaye_tamam_shode"
                result = "بهاي تمام شده"

            Case "p_szi_soode_nakhales"
                result = "سود ناخالص"

            Case "p_szi_hazinehaye_forush_edari_ommomi"
                result = "هزينه‌هاي فروش ، اداري و عمومي"

            Case "p_szi_khales_sayer_daramadha_vahazinehaye_amaliati"
                result = "خالص ساير درآمدها و هزينه‌هاي عملياتي"

            Case "p_szi_soodeamaliati"
                result = "سود عملياتي"

            Case "p_szi_hazinehaye_mali"
                result = "هزينه‌هاي مالي"

            Case "p_szi_khales_daramad_hazinehaye_gheir_amaliati"
                result = "خالص ساير درآمدها و هزينه‌هاي غيرعملياتي"

            Case "p_szi_soode_faaliathaye_addi_ghabl_mailat"
                result = "سود ناشي از فعاليتهاي عادي قبل از ماليات"

            Case "p_szi_maliate_soode_faaliathaye_addi"
                result = "ماليات سود فعاليتهاي عادي"


            ' This key uses the p_azi_ prefix, while its neighbours use p_szi_. A caller passing
            ' the p_szi_ form of this name gets the raw key back from Case Else.
            Case "p_azi_soode_khales_faaliathaye_addi"
                result = "سود خالص ناشي از فعاليتهاي عادي"

                'naghdi_negi

            Case "naghdinegi_nesbat_jari"
                result = "نسبت جاري"

            ' This is the ratio column that fetch_nesbat_ani selects and binds as the name of its
            ' chart series, so it also must keep this exact spelling.
            Case "naghdinegi_nesbat_sarie_ani"
                result = "نسبت سريع(آني)"

            Case "naghdinegi_nesbat_naghdinegi"
                result = "نسبت نقدينگي"

            Case "naghdinegi_forge_tadafoie"
                result = "فرجه تدافعي"

            Case "naghdinegi_daraie_jari"
                result = "نسبت دارايي جاري"


            Case "naghdinegi_nesbat_kefayat_naghd"
                result = "نسبت كفايت نقد"

            Case "naghdinegi_nesbat_gardesh_naghdi"
                result = "نسبت گردش نقدي"

                'faaliatE
            Case "faaliat_dovre_gardesh_kala"
                result = "دوره گردش كالا"

            Case "faaliat_dovre_gardesh_mavad_kalaye_nimesakhte"
                result = "دوره گردش مواد و كالاي نيمه ساخته"

            Case "faaliat_dovre_vasoole_motalebat_tejari"
                result = "دوره وصول مطالبات تجاري"


            Case "faaliat_dovre_gardesh_amaliat"
                result = "دوره گردش عمليات"

            Case "faaliat_dovre_variz_bestankaran"
                result = "دوره واريز بستانكاران"

            Case "faaliat_nesbat_kala_sarmaye_dar_gardesh"
                ' The "(%)" in a label only marks the unit in the header. This function does not
                ' scale any value.
                result = "نسبت كالا به سرمايه‌ در گردش (%)"

            Case "faaliat_gardesh_sarmaye_jari"
                result = "گردش سرماية جاري"

            Case "gardesh_sarmaye_sabet"
                ' This key has no faaliat_ prefix, unlike its neighbours. A caller passing
                ' faaliat_gardesh_sarmaye_sabet falls through to Case Else and gets the raw key
                ' back.
                result = "گردش سرمايه ثابت"

            Case "faaliat_gardesh_daraie"
                result = "گردش دارايي"

            ' This label carries no (%) marker, while the soodavari_darsad_taghir_sood label does.
            ' The two change columns are therefore headed in different styles.
            Case "faaliat_darsad_taghir_forosh"
                result = "درصد تغيير فروش"

                'ahromi
            Case "ahromi_daraei_sabet_arzeshvizhe"
                result = "نسبت دارايي ثابت به ارزش ويژه"

                'leveage
            Case "ahromi_nesbate_malekane"
                result = "نسبت مالكانه"

            Case "ahromi_kol_bedehi"
                result = "نسبت كل بدهي"

            Case "ahromi_posheshe_bedehi"
                result = "نسبت پوشش بدهي"

            Case "ahromi_vojoohnaghd_amaliati_bedehi"
                result = "وجوه نقد عملياتي به بدهي"


                'soodavari
            Case "soodavari_hashiye_forush"
                result = "نسبت سود خالص( حاشيه فروش) (%)"


            Case "soodavari_bazdeh_forush"
                result = "بازده فروش (%)"

            ' The Latin letters and parentheses inside this Persian label are placed by the
            ' bidirectional text rules of the control that shows it. Their visible position
            ' depends on that control's text direction. The same holds for the ROE, EPS and OI
            ' labels.
            Case "soodavari_bazdeh_daraie_roa"
                result = "بازده دارايي (ROA) (%)"


            Case "soodavari_bazdeh_sarmaye_roe"
                result = "بازده سرمايه (ROE) (%)"

            Case "soodavari_darsad_taghir_sood"
                result = "درصد تغيير سود (%)"

            Case "soodavari_bazdeh_sarmaye_dargardesh"
                result = "بازده سرمايه در گردش (%)"

            Case "soodavari_bazdeh_daraie_sabet"
                result = "بازده دارائي ثابت (%)"

            Case "soodavari_bazdeh_sarmayegozari_boland_modat"
                result = "بازده سرمايه‌گذاري بلند مدت (%)"


                'arzyabi
            Case "arzyabi_soode_har_sahm_eps"
                result = "سود(عايدي) هر سهم (EPS)"


            Case "arzyabi_jaryan_naghdi_har_sahm"
                result = "جريان نقدي هر سهم"


            Case "arzyabi_bazdeh_naghdi_daraei"
                result = "بازده نقدي دارايي"

            Case "arzyabi_tavan_pardakht_soode_naghdi_oi"
                result = "توان پرداخت سود نقدي (OI)"


            ' This label, soodavari_bazdeh_daraie_roa and arzyabi_bazdeh_naghdi_daraei all build
            ' on the same asset return words. Only this one has no qualifier or unit, so the three
            ' stay distinct strings.
            Case "altmen_bazdeh_daraei"
                result = "بازده دارايي"
            Case "altmen_sarmaye_be_bedehi"
                result = "نسبت سرمايه به بدهي"

            Case "altmen_sarmayedargardesh_be_daraei"
                result = "نسبت سرمايه در گردش به دارايي"

            Case "altmen_soodeanbashte_be_daraei"
                result = "نسبت سود انباشته به دارايي"

            ' altmen_jam returns a single generic word with no group name in it. A header built
            ' from it alone does not say which group's total it is.
            Case "altmen_jam"
                result = "جمع"

            ' This key is matched exactly as spelled here. Any other spelling of its last word
            ' falls through to Case Else.
            Case "motefareghe_gheymattamamshode_be_forosoh"
                result = "قيمت تمام شده به فروش"

            Case "motefareghe_sarmayedargardesh"
                result = "سرمايه در گردش"

            ' This label and the one for soodavari_bazdeh_sarmayegozari_boland_modat share their
            ' opening words. They differ in the qualifier, and both carry the (%) marker.
            Case "motefareghe_bazdehsarmayegozari"
                result = "بازده سرمايه‌گذاري (%)"

            ' This key and motefareghe_dovre_variz_bestankaran below differ only in their middle
            ' word. They return different labels, so one word in the key changes the heading.
            Case "motefareghe_dafaat_variz_bestankaran"
                result = "دفعات واريز بستانكاران"

            Case "motefareghe_motevasete_hesabe_bestankaran"
                result = "متوسط حساب بستانكاران"

            ' This label is the same as the one for faaliat_dovre_variz_bestankaran. Distinct keys
            ' can yield identical labels, so a label cannot be mapped back to a single key.
            Case "motefareghe_dovre_variz_bestankaran"
                result = "دوره واريز بستانكاران"

            ' Unknown keys pass through unchanged: "company_id" returns "company_id", and an empty
            ' string returns an empty string. A new column shows its raw key until a Case is added
            ' for it. Case strings must stay unique, because only the first matching Case runs and
            ' a repeated one is never reached.
            Case Else
                result = columnEn

        End Select
        ' No Case returns its own key, since every label is Persian text. A result equal to the
        ' input therefore means the key was not mapped. For example, "company_id" comes back equal
        ' to itself, while "total_debt" comes back as a different string.
        Return result
    End Function


End Class
