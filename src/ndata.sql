-- Schema of ndata.mdb (kept in SQLite format under its old name). The build makes the
-- file from this script when none is beside the executable.
-- Value columns are DOUBLE (Mono.Data.Sqlite reads REAL as Single). A NULL stored into one
-- (e.g. by the .mdb import) is replaced by the default 0; text that is no number is refused,
-- as Jet refuses it for a Double column.
CREATE TABLE company(
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  name TEXT,
  comments TEXT NOT NULL ON CONFLICT REPLACE DEFAULT '');

CREATE TABLE dovre(ID INTEGER PRIMARY KEY AUTOINCREMENT, days INTEGER NOT NULL DEFAULT 365);
INSERT INTO dovre(ID,days) VALUES(1,365);

CREATE TABLE balance_sheet(
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  company_id INTEGER NOT NULL,
  financial_period TEXT NOT NULL,
  ca_cash_inventory DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_cash_inventory)<>'text'),
  ca_short_term_investments DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_short_term_investments)<>'text'),
  ca_accounts_commercial_d DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_accounts_commercial_d)<>'text'),
  ca_crave_fmcompanies DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_crave_fmcompanies)<>'text'),
  ca_crave_fvcompanies DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_crave_fvcompanies)<>'text'),
  cao_accounts_receivables DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cao_accounts_receivables)<>'text'),
  ca_iom_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_iom_goods)<>'text'),
  ca_orders_prepayments DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_orders_prepayments)<>'text'),
  ca_assets_held_for_sale DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ca_assets_held_for_sale)<>'text'),
  nca_long_term_receipts DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_long_term_receipts)<>'text'),
  nca_investment_in_realestate DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_investment_in_realestate)<>'text'),
  nca_intangible_assets DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_intangible_assets)<>'text'),
  nca_evident_fixed DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_evident_fixed)<>'text'),
  nca_long_term_investments DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_long_term_investments)<>'text'),
  nca_other_assets DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(nca_other_assets)<>'text'),
  cl_business_accounts_payable DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_business_accounts_payable)<>'text'),
  cl_debt_tmember_companies DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_debt_tmember_companies)<>'text'),
  cl_debt_tother_companies DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_debt_tother_companies)<>'text'),
  clo_accounts_documents_paid DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(clo_accounts_documents_paid)<>'text'),
  cl_prereceptions DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_prereceptions)<>'text'),
  cl_tax_saving DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_tax_saving)<>'text'),
  cl_proposed_payable_dividends DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_proposed_payable_dividends)<>'text'),
  cl_received_financial_facilities DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_received_financial_facilities)<>'text'),
  cl_resources DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_resources)<>'text'),
  cl_debts_related_to_assets_held_for_sale DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(cl_debts_related_to_assets_held_for_sale)<>'text'),
  ncl_long_term_payables_accounts DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ncl_long_term_payables_accounts)<>'text'),
  ncl_long_term_financial_facility DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ncl_long_term_financial_facility)<>'text'),
  ncl_save_employee_benefits DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ncl_save_employee_benefits)<>'text'),
  rsh_fund DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_fund)<>'text'),
  rsh_raising_capital_in_process DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_raising_capital_in_process)<>'text'),
  rsh_spend_stocks DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_spend_stocks)<>'text'),
  rsh_spend_treasury_stock DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_spend_treasury_stock)<>'text'),
  rsh_legal_reserve DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_legal_reserve)<>'text'),
  rsh_other_savings DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_other_savings)<>'text'),
  rsh_revaluation_surplus DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_revaluation_surplus)<>'text'),
  rsh_difference_foreign_currency_translation DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_difference_foreign_currency_translation)<>'text'),
  rsh_accumulated_profit DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_accumulated_profit)<>'text'),
  rsh_treasury_stock DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(rsh_treasury_stock)<>'text'),
  ap_first_financial_period DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ap_first_financial_period)<>'text'),
  ap_end_financial_period DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ap_end_financial_period)<>'text'),
  ar_first_financial_period DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ar_first_financial_period)<>'text'),
  ar_end_financial_period DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(ar_end_financial_period)<>'text'),
  pli_income DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_income)<>'text'),
  pli_cost_of DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_cost_of)<>'text'),
  pli_sales_administrative_general DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_sales_administrative_general)<>'text'),
  pli_net_ooperating_income_expenses DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_net_ooperating_income_expenses)<>'text'),
  pli_financial_costs DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_financial_costs)<>'text'),
  pli_net_nonoperating_income_expenses DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_net_nonoperating_income_expenses)<>'text'),
  pli_tax_profit_normal_activities DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(pli_tax_profit_normal_activities)<>'text'),
  mi_purchase_assets DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_purchase_assets)<>'text'),
  mi_cash_operations DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_cash_operations)<>'text'),
  mi_long_term_debt_repayment DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_long_term_debt_repayment)<>'text'),
  mi_cash_payable DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_cash_payable)<>'text'),
  mi_interest_paid_facilities DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_interest_paid_facilities)<>'text'),
  mi_inventory_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_goods)<>'text'),
  mi_inventory_semi_manufactured_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_semi_manufactured_goods)<>'text'),
  mi_inventory_materials DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_materials)<>'text'),
  mi_inventory_first_time_made_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_first_time_made_goods)<>'text'),
  mi_inventory_end_time_made_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_end_time_made_goods)<>'text'),
  mi_number_shares DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_number_shares)<>'text'),
  mi_income_from_investment DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_income_from_investment)<>'text'),
  mi_cost_selling_goods DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_cost_selling_goods)<>'text'),
  mi_inventory_goods_first_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_goods_first_time)<>'text'),
  mi_inventory_goods_end_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_goods_end_time)<>'text'),
  mi_inventory_materials_first_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_materials_first_time)<>'text'),
  mi_inventory_materials_end_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inventory_materials_end_time)<>'text'),
  mi_inv_semi_manufactured_goods_first_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inv_semi_manufactured_goods_first_time)<>'text'),
  mi_inv_semi_manufactured_goods_end_time DOUBLE NOT NULL ON CONFLICT REPLACE DEFAULT 0 CHECK(typeof(mi_inv_semi_manufactured_goods_end_time)<>'text'));
CREATE INDEX balance_sheet_period ON balance_sheet(company_id,financial_period);

-- The statement totals are built in layers, since a column cannot use another one of the
-- same SELECT. days = the period length in dovre (the newest row, as the program reads it).
CREATE VIEW bs_sums AS SELECT *,
  ca_cash_inventory+ca_short_term_investments+ca_accounts_commercial_d+ca_crave_fmcompanies+ca_crave_fvcompanies+cao_accounts_receivables+ca_iom_goods+ca_orders_prepayments+ca_assets_held_for_sale AS sum_current_assets,
  nca_long_term_receipts+nca_investment_in_realestate+nca_intangible_assets+nca_evident_fixed+nca_long_term_investments+nca_other_assets AS sum_non_current_assets,
  cl_business_accounts_payable+cl_debt_tmember_companies+cl_debt_tother_companies+clo_accounts_documents_paid+cl_prereceptions+cl_tax_saving+cl_proposed_payable_dividends+cl_received_financial_facilities+cl_resources+cl_debts_related_to_assets_held_for_sale AS sum_current_liabilities,
  ncl_long_term_payables_accounts+ncl_long_term_financial_facility+ncl_save_employee_benefits AS sum_non_current_liabilities,
  -- Ambiguous: treasury shares are entered positive; the plain accounting reading subtracts them.
  rsh_fund+rsh_raising_capital_in_process+rsh_spend_stocks+rsh_spend_treasury_stock+rsh_legal_reserve+rsh_other_savings+rsh_revaluation_surplus+rsh_difference_foreign_currency_translation+rsh_accumulated_profit-rsh_treasury_stock AS total_equity_shareholders,
  pli_income-pli_cost_of AS pli_gross_profit,
  -- Ambiguous: total cost taken as cost of sales + selling/admin + finance costs (no tax).
  pli_cost_of+pli_sales_administrative_general+pli_financial_costs AS pli_total_cost,
  IFNULL((SELECT days FROM dovre ORDER BY ID DESC LIMIT 1),365)*1.0 AS days
FROM balance_sheet;

-- Ambiguous: total_debt taken as liabilities only (current + non-current), as its label says.
CREATE VIEW bs_totals AS SELECT *,
  sum_current_assets+sum_non_current_assets AS total_assets,
  sum_current_liabilities+sum_non_current_liabilities AS total_debt,
  pli_gross_profit-pli_sales_administrative_general+pli_net_ooperating_income_expenses AS pli_operating_profit
FROM bs_sums;

CREATE VIEW bs_profit AS SELECT *,
  pli_operating_profit-pli_financial_costs+pli_net_nonoperating_income_expenses AS pli_profit_ordinary_activities_before_tax
FROM bs_totals;

-- Ambiguous: the monthly average taken as daily net profit x 30.
CREATE VIEW balance_sheet_complete AS SELECT *,
  total_assets-total_debt AS net_assets_liabilities,
  pli_profit_ordinary_activities_before_tax-pli_tax_profit_normal_activities AS pli_net_profit_normal_activities,
  pli_total_cost/days AS pli_average_daily_costs,
  pli_income/days AS pli_m22_average_daily_costs,
  (pli_profit_ordinary_activities_before_tax-pli_tax_profit_normal_activities)/days AS pli_m24_average_daily_costs,
  (pli_profit_ordinary_activities_before_tax-pli_tax_profit_normal_activities)/days*30 AS pli_m25_average_daily_costs,
  (pli_profit_ordinary_activities_before_tax-pli_tax_profit_normal_activities)/days*365 AS pli_m26_average_daily_costs
FROM bs_profit;

-- Ambiguous: common size read as vertical, period by period: balance-sheet items as % of
-- total assets, income-statement items as % of revenue. A zero base gives 0.
CREATE VIEW percentage_financial_complete AS SELECT company_id,financial_period,
  IFNULL(100*ca_cash_inventory/total_assets,0.0) AS p_movjoodi_naghd,
  IFNULL(100*ca_short_term_investments/total_assets,0.0) AS p_sarmaye_gozari_kootah_modat,
  IFNULL(100*ca_accounts_commercial_d/total_assets,0.0) AS p_hesabha_va_asnad_daryaftani_tejari,
  IFNULL(100*ca_crave_fmcompanies/total_assets,0.0) AS p_talab_az_sherkathaye_ozv,
  IFNULL(100*ca_crave_fvcompanies/total_assets,0.0) AS p_talab_az_sherkathaye_motefareghe,
  IFNULL(100*cao_accounts_receivables/total_assets,0.0) AS p_sayer_hesabha_va_asnad_daryaftani,
  IFNULL(100*ca_iom_goods/total_assets,0.0) AS p_movjoodi_mavad_va_kalaha,
  IFNULL(100*ca_orders_prepayments/total_assets,0.0) AS p_sefareshat_va_pishpardakhtha,
  IFNULL(100*ca_assets_held_for_sale/total_assets,0.0) AS p_negahdarishode_baraye_foroosh,
  IFNULL(100*sum_current_assets/total_assets,0.0) AS p_jam_darayihaye_jari,
  IFNULL(100*nca_long_term_receipts/total_assets,0.0) AS p_daryaftihaye_bolant_modat,
  IFNULL(100*nca_investment_in_realestate/total_assets,0.0) AS p_sarmaye_gozari_dar_amlak,
  IFNULL(100*nca_intangible_assets/total_assets,0.0) AS p_darayihaye_namashhood,
  IFNULL(100*nca_evident_fixed/total_assets,0.0) AS p_darayihayesabet_va_mashhood,
  IFNULL(100*nca_long_term_investments/total_assets,0.0) AS p_sarmayegozari_bolandmodat,
  IFNULL(100*nca_other_assets/total_assets,0.0) AS p_sayere_darayiha,
  IFNULL(100*sum_non_current_assets/total_assets,0.0) AS p_jam_darayihaye_gheir_jari,
  IFNULL(100*cl_business_accounts_payable/total_assets,0.0) AS p_hesabha_va_asnad_pardakhtani_tejari,
  IFNULL(100*cl_debt_tmember_companies/total_assets,0.0) AS p_bedehi_be_sherkathaye_ozv,
  IFNULL(100*cl_debt_tother_companies/total_assets,0.0) AS p_bedehi_be_sayer_sherkatha,
  IFNULL(100*clo_accounts_documents_paid/total_assets,0.0) AS p_sayere_hesabha_va_asnad_pardakhtani,
  IFNULL(100*cl_prereceptions/total_assets,0.0) AS p_pishdaryaftha,
  IFNULL(100*cl_tax_saving/total_assets,0.0) AS p_zakhire_maliat,
  IFNULL(100*cl_proposed_payable_dividends/total_assets,0.0) AS p_soode_saham_pishnahadi_va,
  IFNULL(100*cl_received_financial_facilities/total_assets,0.0) AS p_tashilate_mali_daryafti,
  IFNULL(100*cl_resources/total_assets,0.0) AS p_zakhayer,
  IFNULL(100*cl_debts_related_to_assets_held_for_sale/total_assets,0.0) AS p_bedehi_negahdarishode_baraye_foroosh,
  IFNULL(100*sum_current_liabilities/total_assets,0.0) AS p_jam_bedehihaye_jari,
  IFNULL(100*ncl_long_term_payables_accounts/total_assets,0.0) AS p_hesabha_va_asnad_pardakhtani_boland_modat,
  IFNULL(100*ncl_long_term_financial_facility/total_assets,0.0) AS p_tashilat_mali_daryafti_boland_modat,
  IFNULL(100*ncl_save_employee_benefits/total_assets,0.0) AS p_zakhireh_mazayaye_payan_khedmat,
  IFNULL(100*sum_non_current_liabilities/total_assets,0.0) AS p_jam_bedehihaye_gheir_jari,
  IFNULL(100*rsh_fund/total_assets,0.0) AS p_sarmaye,
  IFNULL(100*rsh_raising_capital_in_process/total_assets,0.0) AS p_afzayesh_sarmaye_dar_jarian,
  IFNULL(100*rsh_spend_stocks/total_assets,0.0) AS p_sarfe_saham,
  IFNULL(100*rsh_spend_treasury_stock/total_assets,0.0) AS p_sarfe_sahame_khazane,
  IFNULL(100*rsh_legal_reserve/total_assets,0.0) AS p_andookhteghanooni,
  IFNULL(100*rsh_other_savings/total_assets,0.0) AS p_sayere_andookhteha,
  IFNULL(100*rsh_revaluation_surplus/total_assets,0.0) AS p_mazad_tajdid_arzyabi_daraieha,
  IFNULL(100*rsh_difference_foreign_currency_translation/total_assets,0.0) AS p_tafavot_arze_tasir_khareji,
  IFNULL(100*rsh_accumulated_profit/total_assets,0.0) AS p_soode_anbashte,
  IFNULL(100*rsh_treasury_stock/total_assets,0.0) AS p_sahame_khazaneh,
  IFNULL(100*total_equity_shareholders/total_assets,0.0) AS p_jame_hoghooghe_saheban_saham
FROM balance_sheet_complete;

CREATE VIEW percentage_soodo_zian_info AS SELECT company_id,financial_period,
  IFNULL(100*pli_income/pli_income,0.0) AS p_szi_daramad,
  IFNULL(100*pli_cost_of/pli_income,0.0) AS p_szi_bahaye_tamam_shode,
  IFNULL(100*pli_gross_profit/pli_income,0.0) AS p_szi_soode_nakhales,
  IFNULL(100*pli_sales_administrative_general/pli_income,0.0) AS p_szi_hazinehaye_forush_edari_ommomi,
  IFNULL(100*pli_net_ooperating_income_expenses/pli_income,0.0) AS p_szi_khales_sayer_daramadha_vahazinehaye_amaliati,
  IFNULL(100*pli_operating_profit/pli_income,0.0) AS p_szi_soodeamaliati,
  IFNULL(100*pli_financial_costs/pli_income,0.0) AS p_szi_hazinehaye_mali,
  IFNULL(100*pli_net_nonoperating_income_expenses/pli_income,0.0) AS p_szi_khales_daramad_hazinehaye_gheir_amaliati,
  IFNULL(100*pli_profit_ordinary_activities_before_tax/pli_income,0.0) AS p_szi_soode_faaliathaye_addi_ghabl_mailat,
  IFNULL(100*pli_tax_profit_normal_activities/pli_income,0.0) AS p_szi_maliate_soode_faaliathaye_addi,
  IFNULL(100*pli_net_profit_normal_activities/pli_income,0.0) AS p_azi_soode_khales_faaliathaye_addi
FROM balance_sheet_complete;

-- Ratios. Each follows the formula text the program shows for it (read right to left:
-- "A / B" is B divided by A). "x 365" and "365 /" use days from dovre. Ratios marked (%) are
-- multiplied by 100 here. A zero divisor gives 0. The previous period is the company's
-- greatest financial_period below this one; an average with no previous period is the value
-- itself, a growth with none is 0.
CREATE VIEW nesbat_inputs AS SELECT c.*,
  c.sum_current_assets-c.sum_current_liabilities AS working_capital,
  -- Ambiguous: receivables in the quick assets are all four receivable items.
  c.ca_cash_inventory+c.ca_short_term_investments+c.ca_accounts_commercial_d+c.ca_crave_fmcompanies+c.ca_crave_fvcompanies+c.cao_accounts_receivables AS quick_assets,
  (c.total_assets+IFNULL(p.total_assets,c.total_assets))/2 AS avg_total_assets,
  (c.total_equity_shareholders+IFNULL(p.total_equity_shareholders,c.total_equity_shareholders))/2 AS avg_equity,
  p.pli_income AS prev_income,
  p.pli_net_profit_normal_activities AS prev_net_profit
FROM balance_sheet_complete c LEFT JOIN balance_sheet_complete p ON p.company_id=c.company_id
  AND p.financial_period=(SELECT MAX(b.financial_period) FROM balance_sheet b WHERE b.company_id=c.company_id AND b.financial_period<c.financial_period);

CREATE VIEW nesbat_parts AS SELECT company_id,financial_period,days,
  IFNULL(sum_current_assets/sum_current_liabilities,0.0) AS naghdinegi_nesbat_jari,
  IFNULL(quick_assets/sum_current_liabilities,0.0) AS naghdinegi_nesbat_sarie_ani,
  IFNULL((ca_cash_inventory+ca_short_term_investments)/sum_current_liabilities,0.0) AS naghdinegi_nesbat_naghdinegi,
  IFNULL(quick_assets/pli_average_daily_costs,0.0) AS naghdinegi_forge_tadafoie,
  IFNULL(sum_current_assets/total_assets,0.0) AS naghdinegi_daraie_jari,
  IFNULL(mi_cash_operations/(mi_cash_payable+mi_purchase_assets+mi_long_term_debt_repayment),0.0) AS naghdinegi_nesbat_kefayat_naghd,
  IFNULL(mi_cash_operations/sum_current_liabilities,0.0) AS naghdinegi_nesbat_gardesh_naghdi,
  IFNULL((mi_inventory_goods_first_time+mi_inventory_goods_end_time)/2/mi_cost_selling_goods,0.0)*days AS faaliat_dovre_gardesh_kala,
  IFNULL((mi_inventory_materials_first_time+mi_inventory_materials_end_time+mi_inv_semi_manufactured_goods_first_time+mi_inv_semi_manufactured_goods_end_time)/2/mi_cost_selling_goods,0.0)*days AS faaliat_dovre_gardesh_mavad_kalaye_nimesakhte,
  IFNULL((ar_first_financial_period+ar_end_financial_period)/2/pli_income,0.0)*days AS faaliat_dovre_vasoole_motalebat_tejari,
  -- Ambiguous: purchases = cost of sales - opening + closing goods inventory.
  IFNULL((ap_first_financial_period+ap_end_financial_period)/2/(pli_cost_of-mi_inventory_goods_first_time+mi_inventory_goods_end_time),0.0)*days AS faaliat_dovre_variz_bestankaran,
  IFNULL(100*mi_inventory_goods/working_capital,0.0) AS faaliat_nesbat_kala_sarmaye_dar_gardesh,
  IFNULL(pli_income/working_capital,0.0) AS faaliat_gardesh_sarmaye_jari,
  -- Ambiguous: fixed assets are the tangible fixed assets (nca_evident_fixed), here and below.
  IFNULL(pli_income/nca_evident_fixed,0.0) AS gardesh_sarmaye_sabet,
  IFNULL(pli_income/total_assets,0.0) AS faaliat_gardesh_daraie,
  IFNULL(100*(pli_income-prev_income)/prev_income,0.0) AS faaliat_darsad_taghir_forosh,
  IFNULL(nca_evident_fixed/total_equity_shareholders,0.0) AS ahromi_daraei_sabet_arzeshvizhe,
  IFNULL(total_equity_shareholders/total_assets,0.0) AS ahromi_nesbate_malekane,
  IFNULL(total_debt/total_equity_shareholders,0.0) AS ahromi_kol_bedehi,
  IFNULL(nca_evident_fixed/sum_non_current_liabilities,0.0) AS ahromi_posheshe_bedehi,
  IFNULL(mi_cash_operations/total_debt,0.0) AS ahromi_vojoohnaghd_amaliati_bedehi,
  IFNULL(100*pli_net_profit_normal_activities/pli_income,0.0) AS soodavari_hashiye_forush,
  IFNULL(100*pli_profit_ordinary_activities_before_tax/pli_income,0.0) AS soodavari_bazdeh_forush,
  IFNULL(100*pli_profit_ordinary_activities_before_tax/avg_total_assets,0.0) AS soodavari_bazdeh_daraie_roa,
  IFNULL(100*pli_profit_ordinary_activities_before_tax/avg_equity,0.0) AS soodavari_bazdeh_sarmaye_roe,
  -- Ambiguous: the profit whose change is shown is the net profit.
  IFNULL(100*(pli_net_profit_normal_activities-prev_net_profit)/prev_net_profit,0.0) AS soodavari_darsad_taghir_sood,
  IFNULL(100*pli_profit_ordinary_activities_before_tax/working_capital,0.0) AS soodavari_bazdeh_sarmaye_dargardesh,
  IFNULL(100*pli_net_profit_normal_activities/nca_evident_fixed,0.0) AS soodavari_bazdeh_daraie_sabet,
  IFNULL(100*mi_income_from_investment/nca_long_term_investments,0.0) AS soodavari_bazdeh_sarmayegozari_boland_modat,
  IFNULL(pli_net_profit_normal_activities/mi_number_shares,0.0) AS arzyabi_soode_har_sahm_eps,
  IFNULL(mi_cash_operations/mi_number_shares,0.0) AS arzyabi_jaryan_naghdi_har_sahm,
  IFNULL(mi_cash_operations/avg_total_assets,0.0) AS arzyabi_bazdeh_naghdi_daraei,
  IFNULL(mi_cash_operations/pli_operating_profit,0.0) AS arzyabi_tavan_pardakht_soode_naghdi_oi,
  -- Ambiguous: no formula is given; the Altman Z'' term 6.72 x operating profit / total assets.
  6.72*IFNULL(pli_operating_profit/total_assets,0.0) AS altmen_bazdeh_daraei,
  -- Ambiguous: read as 1.05 x equity / total liabilities (the text names non-current assets).
  1.05*IFNULL(total_equity_shareholders/total_debt,0.0) AS altmen_sarmaye_be_bedehi,
  6.56*IFNULL(working_capital/total_assets,0.0) AS altmen_sarmayedargardesh_be_daraei,
  3.26*IFNULL(rsh_accumulated_profit/total_assets,0.0) AS altmen_soodeanbashte_be_daraei,
  IFNULL(pli_cost_of/pli_income,0.0) AS motefareghe_gheymattamamshode_be_forosoh,
  working_capital AS motefareghe_sarmayedargardesh,
  100*IFNULL(pli_net_profit_normal_activities/pli_income,0.0)*IFNULL(pli_income/total_assets,0.0) AS motefareghe_bazdehsarmayegozari,
  IFNULL((mi_cost_selling_goods-mi_inventory_first_time_made_goods+mi_inventory_end_time_made_goods)/sum_current_liabilities,0.0) AS motefareghe_dafaat_variz_bestankaran,
  (ap_first_financial_period+ap_end_financial_period)/2 AS motefareghe_motevasete_hesabe_bestankaran
FROM nesbat_inputs;

CREATE VIEW nesbat_mali AS SELECT *,
  faaliat_dovre_gardesh_kala+faaliat_dovre_vasoole_motalebat_tejari AS faaliat_dovre_gardesh_amaliat,
  altmen_bazdeh_daraei+altmen_sarmaye_be_bedehi+altmen_sarmayedargardesh_be_daraei+altmen_soodeanbashte_be_daraei AS altmen_jam,
  IFNULL(days/motefareghe_dafaat_variz_bestankaran,0.0) AS motefareghe_dovre_variz_bestankaran
FROM nesbat_parts;
