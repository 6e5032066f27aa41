''' <summary>The program's globals: the signed-in user's rights and options (set by the log-in) and the settings of the prop table.</summary>
Public Module GlobalVariables
    ' SQL texts that a caller sets before it opens a document screen
    Public SQLstr_ard, SQLstr_entag, SQLstr_f_purch, SQLstr_f_re_purch, SQLstr_f_sale, SQLstr_gard As String
    Public SQLstr_gornal, SQLstr_re_sale, SQLstr_sf_sale, SQLstr_stor_trans, SQLstr_sub_ard As String
    Public SQLstr_sub_entag1, SQLstr_sub_entag2, SQLstr_sub_gard, SQLstr_sub_gornal As String
    Public SQLstr_sub_purch, SQLstr_sub_re_purch, SQLstr_sub_re_sale, SQLstr_sub_stor_trans As String
    Public SQLstr_sub_tas, SQLstr_tas, SQLstr_users, SQLstr_users2, SQLstr_props, SQLstr_acounts As String
    Public sql_kind_first, sql_kind_units, str_bar, uu_ss As String
    ' user row (log-in) and prop row (log-in, settings screen)
    Public u_level, u_defult_form, u_invoice_printer, u_print_kind, def_box, nakd, nakd_t As String
    Public nakd_purch, nakd_purch_t, ard_kind, purch_kind, re_purch_kind, re_sale_kind, copmpany_a_t As String
    Public copmpany_e_t, eta_t, ete_t, taz_t, logopath, tax_file0, tax_valu0, u_p_cost, ent_p_cost As String
    Public u_miz_begn, f1_net_code, f1_tax_code, f1_erad_code, f1_khasm_code, re_p_net_code As String
    Public re_p_tax_code, re_p_erad_code, re_p_khasm_code As String
    Public p_net_code, p_tax_code, p_erad_code, p_khasm_code As String
    Public curnt_year, c_Branch_Id, c_print, u_print_count, u_miz_tall, u_miz_code, u_miz_wzn As Integer
    ' rights flags of the users row: Boolean, the code applies Not to them
    Public u_a01, u_a03, u_a04, u_a05, u_a06, u_a07, u_a08, u_a09, u_b01, u_b02, u_b05, u_b06, u_b07 As Boolean
    Public u_b08, u_c01, u_c05, u_f01, u_g01, u_g02, u_h01, u_i01, u_j01, u_j04, u_k01, u_s01, u_s02 As Boolean
    Public u_s05, u_s06, u_s10, u_s14, u_s17, u_s18, u_s22, u_s26, u_rep04, u_ent_open, u_ent_add As Boolean
    Public u_ent_tas As Boolean
    Public u_s03, u_s04, u_s07, u_s08, u_s09, u_s11, u_s12, u_s13, u_s15, u_s16, u_s19, u_s20 As Boolean
    Public u_reph_view, u_cost_view, u_v_f1, u_v_f2, u_v_f3, u_v_f4, u_v_f5, u_v_f6, u_v_f7 As Boolean
    Public u_v_f_hala, u_v_image, u_am_raseed, u_cash, u_end_prog, view_user2, reph_view, v_chk2 As Boolean
    Public v_chk3, v_chk8, p_v_t, tax_view0, tax_view_a0, tax_ok0, v_hed_1_t, v_hed_2_t, v_hed_3_t As Boolean
    Public p_rassed, u_use_serial, u_fasl, u_separeat, u_miz_ok, repet, nakd_tax, nakd_purch_tax As Boolean
    Public u_d01, u_d11, u_d21, u_d31, u_d41, u_d51, u_f11, u_f21, u_f31, u_rep03, u_s30, u_tar As Boolean
End Module
