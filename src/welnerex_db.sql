-- welnerex database: tables, views and first data (T-SQL, run by the SQL Server stand-in or sqlcmd -i)
CREATE TABLE prop (oto int IDENTITY(1,1) PRIMARY KEY,
copmpany_a nvarchar(255) NOT NULL DEFAULT '', etA nvarchar(255) NOT NULL DEFAULT '', copmpany_e nvarchar(255) NOT NULL DEFAULT '', ete nvarchar(255) NOT NULL DEFAULT '',
v_hed_1 bit NOT NULL DEFAULT 0, v_hed_2 bit NOT NULL DEFAULT 0, v_hed_3 bit NOT NULL DEFAULT 0,
acount1 nvarchar(50) NOT NULL DEFAULT '', acount2 nvarchar(50) NOT NULL DEFAULT '', acount3 nvarchar(50) NOT NULL DEFAULT '', acount4 nvarchar(50) NOT NULL DEFAULT '',
nombers nvarchar(50) NOT NULL DEFAULT '', logo nvarchar(255) NOT NULL DEFAULT '', img_path nvarchar(255) NOT NULL DEFAULT '', curncy nvarchar(50) NOT NULL DEFAULT '', sub_curncy nvarchar(50) NOT NULL DEFAULT '',
tax_file nvarchar(50) NOT NULL DEFAULT '', tax_valu float NOT NULL DEFAULT 0, tax_ok bit NOT NULL DEFAULT 0, tax_kind nvarchar(50) NOT NULL DEFAULT '', tax_e bit NOT NULL DEFAULT 0, bak nvarchar(255) NOT NULL DEFAULT '',
lbl_sale1 nvarchar(50) NOT NULL DEFAULT '', lbl_sale2 nvarchar(50) NOT NULL DEFAULT '', lbl_sale3 nvarchar(50) NOT NULL DEFAULT '',
p_cost nvarchar(10) NOT NULL DEFAULT '1', g_cost nvarchar(10) NOT NULL DEFAULT '1', ent_cost nvarchar(10) NOT NULL DEFAULT '1', separeat bit NOT NULL DEFAULT 0,
miz_ok bit NOT NULL DEFAULT 0, miz_tall nvarchar(10) NOT NULL DEFAULT '', miz_begn nvarchar(10) NOT NULL DEFAULT '', miz_code nvarchar(10) NOT NULL DEFAULT '', miz_wzn nvarchar(10) NOT NULL DEFAULT '',
taz nvarchar(255) NOT NULL DEFAULT '', rassed bit NOT NULL DEFAULT 0, use_serial bit NOT NULL DEFAULT 0, fasl bit NOT NULL DEFAULT 0)
GO
CREATE TABLE users (
oto int IDENTITY(1,1) PRIMARY KEY, U_username nvarchar(50) NOT NULL, U_pasward nvarchar(255) NOT NULL DEFAULT '', stop bit NOT NULL DEFAULT 0,
defult_box_name nvarchar(255) NOT NULL DEFAULT '', defult_Branch_Name nvarchar(255) NOT NULL DEFAULT '', u_email nvarchar(255) NOT NULL DEFAULT '@', u_mobile nvarchar(255) NOT NULL DEFAULT '966', u_level nvarchar(255) NOT NULL DEFAULT '',
a01 bit NOT NULL DEFAULT 0, a02 bit NOT NULL DEFAULT 0, a03 bit NOT NULL DEFAULT 0, a04 bit NOT NULL DEFAULT 0, a05 bit NOT NULL DEFAULT 0, a06 bit NOT NULL DEFAULT 0, a07 bit NOT NULL DEFAULT 0, a08 bit NOT NULL DEFAULT 0, a09 bit NOT NULL DEFAULT 0, a81 bit NOT NULL DEFAULT 0,
b01 bit NOT NULL DEFAULT 0, b02 bit NOT NULL DEFAULT 0, b03 bit NOT NULL DEFAULT 0, b04 bit NOT NULL DEFAULT 0, b05 bit NOT NULL DEFAULT 0, b06 bit NOT NULL DEFAULT 0, b07 bit NOT NULL DEFAULT 0, b08 bit NOT NULL DEFAULT 0, b09 bit NOT NULL DEFAULT 0, c01 bit NOT NULL DEFAULT 0, c02 bit NOT NULL DEFAULT 0, c03 bit NOT NULL DEFAULT 0, c04 bit NOT NULL DEFAULT 0, c05 bit NOT NULL DEFAULT 0,
d01 bit NOT NULL DEFAULT 0, d11 bit NOT NULL DEFAULT 0, d12 bit NOT NULL DEFAULT 0, d13 bit NOT NULL DEFAULT 0, d21 bit NOT NULL DEFAULT 0, d22 bit NOT NULL DEFAULT 0, d23 bit NOT NULL DEFAULT 0, d31 bit NOT NULL DEFAULT 0, d32 bit NOT NULL DEFAULT 0, d33 bit NOT NULL DEFAULT 0, d41 bit NOT NULL DEFAULT 0, d51 bit NOT NULL DEFAULT 0,
f01 bit NOT NULL DEFAULT 0, f11 bit NOT NULL DEFAULT 0, f21 bit NOT NULL DEFAULT 0, f31 bit NOT NULL DEFAULT 0, g01 bit NOT NULL DEFAULT 0, g02 bit NOT NULL DEFAULT 0, g03 bit NOT NULL DEFAULT 0, g04 bit NOT NULL DEFAULT 0, h01 bit NOT NULL DEFAULT 0, i01 bit NOT NULL DEFAULT 0, k01 bit NOT NULL DEFAULT 0, j01 bit NOT NULL DEFAULT 0, j02 bit NOT NULL DEFAULT 0, j03 bit NOT NULL DEFAULT 0, j04 bit NOT NULL DEFAULT 0,
s01 bit NOT NULL DEFAULT 0, s02 bit NOT NULL DEFAULT 0, s03 bit NOT NULL DEFAULT 0, s04 bit NOT NULL DEFAULT 0, s05 bit NOT NULL DEFAULT 0, s06 bit NOT NULL DEFAULT 0, s07 bit NOT NULL DEFAULT 0, s08 bit NOT NULL DEFAULT 0, s09 bit NOT NULL DEFAULT 0, s10 bit NOT NULL DEFAULT 0, s11 bit NOT NULL DEFAULT 0, s12 bit NOT NULL DEFAULT 0, s13 bit NOT NULL DEFAULT 0, s14 bit NOT NULL DEFAULT 0, s15 bit NOT NULL DEFAULT 0, s16 bit NOT NULL DEFAULT 0,
s17 bit NOT NULL DEFAULT 0, s18 bit NOT NULL DEFAULT 0, s19 bit NOT NULL DEFAULT 0, s20 bit NOT NULL DEFAULT 0, s21 bit NOT NULL DEFAULT 0, s22 bit NOT NULL DEFAULT 0, s23 bit NOT NULL DEFAULT 0, s24 bit NOT NULL DEFAULT 0, s25 bit NOT NULL DEFAULT 0, s26 bit NOT NULL DEFAULT 0, s27 bit NOT NULL DEFAULT 0, s28 bit NOT NULL DEFAULT 0, s29 bit NOT NULL DEFAULT 0, s30 bit NOT NULL DEFAULT 0, s31 bit NOT NULL DEFAULT 0, s32 bit NOT NULL DEFAULT 0, reph_view bit NOT NULL DEFAULT 0,
par_printer nvarchar(255) NOT NULL DEFAULT '', invoice_printer nvarchar(255) NOT NULL DEFAULT '', invoice_printer_2 nvarchar(255) NOT NULL DEFAULT '', else_printer nvarchar(255) NOT NULL DEFAULT '',
p_v bit NOT NULL DEFAULT 0, chk1 bit NOT NULL DEFAULT 0, chk2 bit NOT NULL DEFAULT 0, chk3 bit NOT NULL DEFAULT 0, chk4 nvarchar(255) NOT NULL DEFAULT '1', chk5 bit NOT NULL DEFAULT 0, chk6 bit NOT NULL DEFAULT 0, chk7 bit NOT NULL DEFAULT 0, chk8 bit NOT NULL DEFAULT 0, print_count int NOT NULL DEFAULT 1,
v_f_hala bit NOT NULL DEFAULT 0, tax_view bit NOT NULL DEFAULT 0, tax_view_a bit NOT NULL DEFAULT 0, v_f1 bit NOT NULL DEFAULT 0, v_f2 bit NOT NULL DEFAULT 0, v_f3 bit NOT NULL DEFAULT 0, v_f4 bit NOT NULL DEFAULT 0, v_f5 bit NOT NULL DEFAULT 0, v_f6 bit NOT NULL DEFAULT 0, v_f7 bit NOT NULL DEFAULT 0, v_f8 bit NOT NULL DEFAULT 0, cost_view bit NOT NULL DEFAULT 0,
defult_form nvarchar(255) NOT NULL DEFAULT N'بلا', view_user2 bit NOT NULL DEFAULT 0, inv_s_kind nvarchar(255) NOT NULL DEFAULT N'ورقة رول',
h_aten bit NOT NULL DEFAULT 0, l01 bit NOT NULL DEFAULT 0, m01 bit NOT NULL DEFAULT 0, tar bit NOT NULL DEFAULT 0, rep03 bit NOT NULL DEFAULT 0, rep04 bit NOT NULL DEFAULT 0, am_raseed bit NOT NULL DEFAULT 0, end_prog bit NOT NULL DEFAULT 0, cash bit NOT NULL DEFAULT 1, v_image bit NOT NULL DEFAULT 0,
ent_open bit NOT NULL DEFAULT 0, ent_add bit NOT NULL DEFAULT 0, ent_edit bit NOT NULL DEFAULT 0, ent_dell bit NOT NULL DEFAULT 0, ent_tas bit NOT NULL DEFAULT 0)
GO
CREATE TABLE user_year (oto int IDENTITY(1,1) PRIMARY KEY, U_username nvarchar(50) NOT NULL, yr int NOT NULL)
GO
CREATE TABLE UserDetail (oto int IDENTITY(1,1) PRIMARY KEY, U_username nvarchar(50) NOT NULL DEFAULT '')
GO
CREATE TABLE stors (oto int IDENTITY(1,1) PRIMARY KEY, stor_id int NOT NULL, stor_name nvarchar(255) NOT NULL,
AccID nvarchar(50) NOT NULL DEFAULT '', default_box nvarchar(255) NOT NULL DEFAULT '', default_sale nvarchar(255) NOT NULL DEFAULT '',
g_send nvarchar(50) NOT NULL DEFAULT '', g_name nvarchar(50) NOT NULL DEFAULT '', g_pass nvarchar(50) NOT NULL DEFAULT '', Branch_ShowHeadInInvoice bit NOT NULL DEFAULT 0)
GO
CREATE TABLE acounts (id_nom int IDENTITY(1,1) PRIMARY KEY, ac_code nvarchar(50) NOT NULL, ac_name nvarchar(255) NOT NULL, ac_kind nvarchar(50) NOT NULL DEFAULT '',
tax bit NOT NULL DEFAULT 0, tax_nom nvarchar(50) NOT NULL DEFAULT '', sms_mobile nvarchar(50) NOT NULL DEFAULT '')
GO
CREATE TABLE units (oto int IDENTITY(1,1) PRIMARY KEY, unit_name nvarchar(50) NOT NULL)
GO
CREATE TABLE kinds (oto int IDENTITY(1,1) PRIMARY KEY, k_code nvarchar(50) NOT NULL, k_name nvarchar(255) NOT NULL DEFAULT '', k_decrp nvarchar(255) NOT NULL DEFAULT '',
k_kind1 nvarchar(255) NOT NULL DEFAULT '', k_kind2 nvarchar(255) NOT NULL DEFAULT '', k_kind3 nvarchar(255) NOT NULL DEFAULT '', k_kind4 nvarchar(255) NOT NULL DEFAULT '',
k_color nvarchar(50) NOT NULL DEFAULT '', k_size nvarchar(50) NOT NULL DEFAULT '', k_weight nvarchar(50) NOT NULL DEFAULT '', k_Figure nvarchar(255) NOT NULL DEFAULT '',
k_nosale bit NOT NULL DEFAULT 0, k_tasref bit NOT NULL DEFAULT 0, k_lams bit NOT NULL DEFAULT 0, stopk bit NOT NULL DEFAULT 0,
wasf nvarchar(255) NOT NULL DEFAULT '', model nvarchar(255) NOT NULL DEFAULT '', Txte_image nvarchar(255) NOT NULL DEFAULT '', tax bit NOT NULL DEFAULT 0, k_tax_valu float NOT NULL DEFAULT 0,
shamel bit NOT NULL DEFAULT 0, kham01 nvarchar(255) NOT NULL DEFAULT '', kham02 bit NOT NULL DEFAULT 0, mada nvarchar(255) NOT NULL DEFAULT '', place1 nvarchar(255) NOT NULL DEFAULT '', place2 nvarchar(255) NOT NULL DEFAULT '')
GO
CREATE TABLE kinds_units (oto int IDENTITY(1,1) PRIMARY KEY, k_code nvarchar(50) NOT NULL, k_unit_nom int NOT NULL DEFAULT 1, k_unit_name nvarchar(50) NOT NULL,
k_unit_shad int NOT NULL DEFAULT 1, k_unit_barcode nvarchar(50) NOT NULL DEFAULT '', k_unit_price1 float NOT NULL DEFAULT 0, k_unit_price2 float NOT NULL DEFAULT 0, k_unit_price3 float NOT NULL DEFAULT 0,
k_uint_puy float NOT NULL DEFAULT 0, k_khasm float NOT NULL DEFAULT 0, k_mainsale float NOT NULL DEFAULT 0, k_unit_pasic nvarchar(10) NOT NULL DEFAULT '', touch nvarchar(10) NOT NULL DEFAULT '0')
GO
CREATE TABLE kinds_frist_r (oto int IDENTITY(1,1) PRIMARY KEY, k_code nvarchar(50) NOT NULL, k_unit_nom int NOT NULL DEFAULT 1, k_unit_name nvarchar(50) NOT NULL,
stor_id int, stor_name nvarchar(255) NOT NULL, raseed float NOT NULL DEFAULT 0, raseed_f nvarchar(50) NOT NULL DEFAULT '', raseed_date date, raseed_time time,
yr int, branch_id int, gor_id int NOT NULL DEFAULT 0, gor_id_ky nvarchar(50) NOT NULL DEFAULT '', lok bit NOT NULL DEFAULT 0, des nvarchar(255) NOT NULL DEFAULT '')
GO
CREATE TABLE t_group (oto int IDENTITY(1,1) PRIMARY KEY, g_nom int NOT NULL, g_name nvarchar(255) NOT NULL DEFAULT '', g_Txte_image nvarchar(255) NOT NULL DEFAULT '')
GO
CREATE TABLE sms_temp (oto int IDENTITY(1,1) PRIMARY KEY, temp_id nvarchar(50) NOT NULL, temp_desc nvarchar(1000) NOT NULL DEFAULT '')
GO
CREATE TABLE f_sale (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time,
box_name nvarchar(255), stor_name nvarchar(255), mandop nvarchar(255), fs_ref nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_pmethod nvarchar(255),
fs_total float, fs_khasm_p float, fs_khasm_c float, fs_safi float, f_tax float, fs_safi_a float, fs_madfo float, fs_baki float, fs_tak float, fs_reph float, cash float, net float, resale float, pcash float, back float,
fs_memo nvarchar(255), f_hala nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), box_code nvarchar(255), net_code nvarchar(255), resale_code nvarchar(255), tax_code nvarchar(255), erad_code nvarchar(255), khasm_code nvarchar(255), date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0, shamel bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sf_sale (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_sale float, sf_b_total float, sf_khasm_p float, sf_khasm_c float, sf_a_total float, sf_tax float, sf_total float, sf_cost float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255), shamel bit NOT NULL DEFAULT 0, dateTimeIn datetime)
GO
CREATE TABLE re_sale (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time,
box_name nvarchar(255), stor_name nvarchar(255), mandop nvarchar(255), fs_ref nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_pmethod nvarchar(255),
fs_total float, fs_khasm_p float, fs_khasm_c float, fs_safi float, f_tax float, fs_safi_a float, fs_madfo float, fs_baki float, fs_tak float, fs_reph float, cash float, net float, resale float, pcash float, back float,
fs_memo nvarchar(255), f_hala nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), box_code nvarchar(255), net_code nvarchar(255), resale_code nvarchar(255), tax_code nvarchar(255), erad_code nvarchar(255), khasm_code nvarchar(255), date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sub_re_sale (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_sale float, sf_b_total float, sf_khasm_p float, sf_khasm_c float, sf_a_total float, sf_tax float, sf_total float, sf_cost float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE f_purch (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time,
box_name nvarchar(255), stor_name nvarchar(255), mandop nvarchar(255), fs_ref nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_pmethod nvarchar(255),
fs_total float, fs_khasm_p float, fs_khasm_c float, fs_safi float, f_tax float, fs_safi_a float, fs_madfo float, fs_baki float, fs_tak float, fs_reph float, cash float, net float, resale float, pcash float, back float,
fs_memo nvarchar(255), f_hala nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), box_code nvarchar(255), net_code nvarchar(255), resale_code nvarchar(255), tax_code nvarchar(255), erad_code nvarchar(255), khasm_code nvarchar(255), date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0, unit_count float)
GO
CREATE TABLE sub_purch (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_sale float, sf_b_total float, sf_khasm_p float, sf_khasm_c float, sf_a_total float, sf_tax float, sf_total float, sf_cost float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255), new_sale float, dev nvarchar(50), up_d bit NOT NULL DEFAULT 0)
GO
CREATE TABLE f_re_purch (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time,
box_name nvarchar(255), stor_name nvarchar(255), mandop nvarchar(255), fs_ref nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_pmethod nvarchar(255),
fs_total float, fs_khasm_p float, fs_khasm_c float, fs_safi float, f_tax float, fs_safi_a float, fs_madfo float, fs_baki float, fs_tak float, fs_reph float, cash float, net float, resale float, pcash float, back float,
fs_memo nvarchar(255), f_hala nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), box_code nvarchar(255), net_code nvarchar(255), resale_code nvarchar(255), tax_code nvarchar(255), erad_code nvarchar(255), khasm_code nvarchar(255), date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0, unit_count float)
GO
CREATE TABLE sub_re_purch (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_sale float, sf_b_total float, sf_khasm_p float, sf_khasm_c float, sf_a_total float, sf_tax float, sf_total float, sf_cost float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE ard (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time,
box_name nvarchar(255), stor_name nvarchar(255), mandop nvarchar(255), fs_ref nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_pmethod nvarchar(255),
fs_total float, fs_khasm_p float, fs_khasm_c float, fs_safi float, f_tax float, fs_safi_a float, fs_madfo float, fs_baki float, fs_tak float, fs_reph float, cash float, net float, resale float, pcash float, back float,
fs_memo nvarchar(255), f_hala nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), box_code nvarchar(255), net_code nvarchar(255), resale_code nvarchar(255), tax_code nvarchar(255), erad_code nvarchar(255), khasm_code nvarchar(255), date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0, hagz bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sub_ard (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_sale float, sf_b_total float, sf_khasm_p float, sf_khasm_c float, sf_a_total float, sf_tax float, sf_total float, sf_cost float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE gard (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, stor_name nvarchar(255), to_stor nvarchar(255), fs_ref nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255),
fs_total float, fs_khasm_p float NOT NULL DEFAULT 0, fs_safi float, fs_tak float, fs_reph float, date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0, gard_kind nvarchar(255))
GO
CREATE TABLE sub_gard (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, added float, sf_cost float, sf_total float, sf_total_rel float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE tas (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, stor_name nvarchar(255), to_stor nvarchar(255), fs_ref nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255),
fs_total float, fs_khasm_p float NOT NULL DEFAULT 0, fs_tak float, fs_reph float, date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sub_tas (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_cost float, sf_total float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE stor_trans (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, stor_name nvarchar(255), to_stor nvarchar(255), fs_ref nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255),
fs_total float, fs_khasm_p float NOT NULL DEFAULT 0, fs_tak float, fs_reph float, date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sub_stor_trans (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, sf_cost float, sf_total float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE entag (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, stor_name nvarchar(255), to_stor nvarchar(255), fs_ref nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255),
fs_total float, fs_total_ent float, fs_khasm_p float, fs_safi float, fs_tak float, fs_reph float, date_add datetime, date_mod datetime,
yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0,
entag_kind nvarchar(255), fs_code_sale nvarchar(255), fs_date_sale nvarchar(255), id_ky_sale nvarchar(255), stor_name_ent nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255))
GO
CREATE TABLE sub_entag1 (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), fs_code int, sf_k_code nvarchar(50), sf_k_name nvarchar(255), sf_k_unit_name nvarchar(50),
sf_raseed float, sf_count float, added float, sf_cost float, sf_total float, sf_total_rel float, sf_reph float,
serials nvarchar(255), shohna nvarchar(255), tot nvarchar(255), wasf nvarchar(255), model nvarchar(255))
GO
CREATE TABLE sub_entag2 (oto_ent int IDENTITY(1,1) PRIMARY KEY, id_ky_ent nvarchar(50), fs_code_ent int, sf_k_code_ent nvarchar(50), sf_k_name_ent nvarchar(255), sf_k_unit_name_ent nvarchar(50),
sf_raseed_ent float, sf_count_ent float, added_ent float, sf_cost_ent float, sf_total_ent float, sf_total_rel_ent float, sf_reph_ent float,
serials_ent nvarchar(255), shohna_ent nvarchar(255), tot_ent nvarchar(255), wasf_ent nvarchar(255), model_ent nvarchar(255))
GO
CREATE TABLE kabd (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, box_name nvarchar(255), box_code nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), fs_total float,
date_add datetime, date_mod datetime, yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sarf (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, box_name nvarchar(255), box_code nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), fs_total float,
date_add datetime, date_mod datetime, yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE trans_to_box (oto int IDENTITY(1,1) PRIMARY KEY, fs_code int, fs_date date, fs_time time, box_name nvarchar(255), box_code nvarchar(255), ac_code nvarchar(255), ac_name nvarchar(255), fs_memo nvarchar(255), user_add nvarchar(255), user_mod nvarchar(255), fs_total float,
date_add datetime, date_mod datetime, yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE sub_acounts (oto int IDENTITY(1,1) PRIMARY KEY, ac_code nvarchar(50), ac_name nvarchar(255), ac_maden float, ac_dayen float, yr int, branch_id int, id_ky nvarchar(50), gor_id int DEFAULT 0, gor_id_ky nvarchar(50) DEFAULT '', lok bit NOT NULL DEFAULT 0)
GO
CREATE TABLE gornal (oto int IDENTITY(1,1) PRIMARY KEY, gor_id int, gor_date date, gor_time time, gor_kind nvarchar(255), aprove nvarchar(255), gor_memo nvarchar(255), user_add nvarchar(255), s_kind nvarchar(255),
total_ac_maden float, total_ac_dayen float, date_add datetime, id_ky nvarchar(50), yr int, branch_id int)
GO
CREATE TABLE sub_gornal (oto int IDENTITY(1,1) PRIMARY KEY, id_ky nvarchar(50), gor_id int, ac_code nvarchar(50), ac_name nvarchar(255), ac_maden float, ac_dayen float, ac_memo nvarchar(255))
GO
-- kind_moves: stock movement lines with signed quantity (helper of f_in_2 and f_in)
CREATE VIEW kind_moves AS
SELECT k_code, k_unit_name, stor_name, yr, branch_id, raseed AS qty FROM kinds_frist_r
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, s.sf_count FROM sub_purch s INNER JOIN f_purch h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, 0 - s.sf_count FROM sub_re_purch s INNER JOIN f_re_purch h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, 0 - s.sf_count FROM sf_sale s INNER JOIN f_sale h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, s.sf_count FROM sub_re_sale s INNER JOIN re_sale h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, 0 - s.sf_count FROM sub_stor_trans s INNER JOIN stor_trans h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.to_stor, h.yr, h.branch_id, s.sf_count FROM sub_stor_trans s INNER JOIN stor_trans h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, s.added FROM sub_gard s INNER JOIN gard h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, 0 - s.sf_count FROM sub_tas s INNER JOIN tas h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code, s.sf_k_unit_name, h.stor_name, h.yr, h.branch_id, s.sf_count FROM sub_entag1 s INNER JOIN entag h ON h.id_ky = s.id_ky
UNION ALL SELECT s.sf_k_code_ent, s.sf_k_unit_name_ent, h.stor_name_ent, h.yr, h.branch_id, 0 - s.sf_count_ent FROM sub_entag2 s INNER JOIN entag h ON h.id_ky = s.id_ky_ent
GO
-- f_in_2: stock per item, unit, store, year and branch
CREATE VIEW f_in_2 AS
SELECT m.k_code, k.k_name, m.k_unit_name, u.k_unit_barcode, u.k_uint_puy, m.stor_name, m.yr, m.branch_id, m.raseed, k.k_nosale
FROM (SELECT k_code, k_unit_name, stor_name, yr, branch_id, ISNULL(SUM(qty), 0) AS raseed FROM kind_moves GROUP BY k_code, k_unit_name, stor_name, yr, branch_id) m
INNER JOIN kinds k ON k.k_code = m.k_code LEFT JOIN kinds_units u ON u.k_code = m.k_code AND u.k_unit_name = m.k_unit_name
GO
-- f_in: item x unit x store with prices, tax and stock (all years)
CREATE VIEW f_in AS
SELECT u.oto, u.k_code, k.k_name, u.k_unit_nom, u.k_unit_name, u.k_unit_shad, u.k_unit_barcode, u.k_unit_price1, u.k_unit_price2, u.k_unit_price3, u.k_uint_puy,
u.k_khasm, u.k_mainsale, u.touch, k.k_kind1, k.k_kind2, k.k_Figure, k.k_nosale, k.tax, k.k_tax_valu, k.kham01, k.kham02, k.stopk, k.wasf, k.model, s.stor_name, ISNULL(r.raseed, 0) AS raseed
FROM kinds_units u INNER JOIN kinds k ON k.k_code = u.k_code CROSS JOIN stors s
LEFT JOIN (SELECT k_code, k_unit_name, stor_name, SUM(qty) AS raseed FROM kind_moves GROUP BY k_code, k_unit_name, stor_name) r ON r.k_code = u.k_code AND r.k_unit_name = u.k_unit_name AND r.stor_name = s.stor_name
GO
-- kind_in: prices per item and unit
CREATE VIEW kind_in AS
SELECT u.oto, u.k_code, k.k_name, u.k_unit_name, u.k_unit_barcode, u.k_unit_price1, u.k_unit_price2, u.k_unit_price3, u.k_uint_puy, u.k_khasm, u.k_mainsale
FROM kinds_units u INNER JOIN kinds k ON k.k_code = u.k_code
GO
-- p_avrg: purchase lines with the invoice date (read newest first)
CREATE VIEW p_avrg AS
SELECT s.oto, s.sf_k_code, s.sf_k_unit_name, s.sf_cost, s.sf_count, h.fs_date, h.stor_name, h.yr, h.branch_id
FROM sub_purch s INNER JOIN f_purch h ON h.id_ky = s.id_ky
GO
-- purch_av: average purchase cost per item and unit, weighted by quantity
CREATE VIEW purch_av AS
SELECT sf_k_code, sf_k_unit_name, CASE WHEN SUM(sf_count) = 0 THEN 0 ELSE SUM(sf_cost * sf_count) / SUM(sf_count) END AS av
FROM sub_purch GROUP BY sf_k_code, sf_k_unit_name
GO
-- purch_barcode: purchase lines with the unit's barcode and price 1
CREATE VIEW purch_barcode AS
SELECT s.oto, s.id_ky, s.sf_k_code, s.sf_k_name, s.sf_k_unit_name, s.sf_count, u.k_unit_price1, u.k_unit_barcode
FROM sub_purch s LEFT JOIN kinds_units u ON u.k_code = s.sf_k_code AND u.k_unit_name = s.sf_k_unit_name
GO
-- last_sale_for_cust: sale lines with the invoice's customer
CREATE VIEW last_sale_for_cust AS
SELECT s.oto, s.sf_k_code, s.sf_k_unit_name, s.sf_sale, h.ac_code, u.k_unit_barcode
FROM sf_sale s INNER JOIN f_sale h ON h.id_ky = s.id_ky LEFT JOIN kinds_units u ON u.k_code = s.sf_k_code AND u.k_unit_name = s.sf_k_unit_name
GO
-- all_hesabat3: account debit/credit per document, opening balance and manual journal entry
CREATE VIEW all_hesabat3 AS
SELECT ac_code, ISNULL(fs_safi_a, 0) AS ac_maden, ISNULL(fs_madfo, 0) AS ac_dayen, N'بيع-' + id_ky AS tot, yr, branch_id FROM f_sale
UNION ALL SELECT ac_code, ISNULL(fs_madfo, 0), ISNULL(fs_safi_a, 0), N'مرتجع بيع-' + id_ky, yr, branch_id FROM re_sale
UNION ALL SELECT ac_code, ISNULL(fs_madfo, 0), ISNULL(fs_safi_a, 0), N'شراء-' + id_ky, yr, branch_id FROM f_purch
UNION ALL SELECT ac_code, ISNULL(fs_safi_a, 0), ISNULL(fs_madfo, 0), N'مرتجع شراء-' + id_ky, yr, branch_id FROM f_re_purch
UNION ALL SELECT ac_code, 0, ISNULL(fs_total, 0), N'قبض-' + id_ky, yr, branch_id FROM kabd
UNION ALL SELECT ac_code, ISNULL(fs_total, 0), 0, N'صرف-' + id_ky, yr, branch_id FROM sarf
UNION ALL SELECT ac_code, ISNULL(ac_maden, 0), ISNULL(ac_dayen, 0), N'افتتاحي-' + id_ky, yr, branch_id FROM sub_acounts
UNION ALL SELECT d.ac_code, ISNULL(d.ac_maden, 0), ISNULL(d.ac_dayen, 0), N'قيد-' + g.id_ky, g.yr, g.branch_id FROM sub_gornal d INNER JOIN gornal g ON g.id_ky = d.id_ky WHERE ISNULL(g.s_kind, N'') = N''
GO
-- safi_maden: debit, credit and balance per account, branch and year
CREATE VIEW safi_maden AS
SELECT a.ac_code, a.ac_name, a.sms_mobile, a.ac_kind, h.branch_id AS Branch_Id, h.yr, SUM(h.ac_maden) AS ac_maden, SUM(h.ac_dayen) AS ac_dayen, SUM(h.ac_maden) - SUM(h.ac_dayen) AS rased
FROM acounts a INNER JOIN all_hesabat3 h ON h.ac_code = a.ac_code
GROUP BY a.ac_code, a.ac_name, a.sms_mobile, a.ac_kind, h.branch_id, h.yr
GO
-- chek_dell: stores that have stock movements
CREATE VIEW chek_dell AS
SELECT stor_name FROM f_sale UNION SELECT stor_name FROM re_sale UNION SELECT stor_name FROM f_purch UNION SELECT stor_name FROM f_re_purch
UNION SELECT stor_name FROM gard UNION SELECT stor_name FROM tas UNION SELECT stor_name FROM stor_trans UNION SELECT to_stor FROM stor_trans
UNION SELECT stor_name FROM entag UNION SELECT stor_name_ent FROM entag
GO
-- sand_gor01: stores named in any document
CREATE VIEW sand_gor01 AS
SELECT stor_name FROM chek_dell UNION SELECT stor_name FROM ard
GO
-- un_dell: boxes and accounts that have movements
CREATE VIEW un_dell AS
SELECT box_name AS ac_name FROM f_sale UNION SELECT box_name FROM re_sale UNION SELECT box_name FROM f_purch UNION SELECT box_name FROM f_re_purch
UNION SELECT box_name FROM kabd UNION SELECT box_name FROM sarf UNION SELECT box_name FROM trans_to_box UNION SELECT ac_name FROM trans_to_box
UNION SELECT a.ac_name FROM acounts a INNER JOIN all_hesabat3 h ON h.ac_code = a.ac_code
GO
-- Branches: the stores as branches
CREATE VIEW Branches AS
SELECT stor_id AS Branch_Id, stor_name AS Branch_Name, Branch_ShowHeadInInvoice FROM stors
GO
-- users_branches: stores a user may pick
CREATE VIEW users_branches AS
SELECT u.U_username, s.stor_name AS Branches FROM users u CROSS JOIN stors s
GO
INSERT INTO prop (copmpany_a, copmpany_e, acount1, acount2, acount3, acount4, nombers, curncy, sub_curncy, tax_valu, tax_kind, lbl_sale1, lbl_sale2, lbl_sale3, v_hed_1, v_hed_2, v_hed_3)
VALUES (N'المحل', N'Shop', N'10001', N'20001', N'30001', N'40001', N'إنجليزية', N'ريال', N'هللة', 15, N'الإستحقاق', N'سعر 1', N'سعر 2', N'سعر 3', 1, 1, 1)
GO
INSERT INTO stors (stor_id, stor_name, default_box, g_send, g_name, g_pass, Branch_ShowHeadInInvoice) VALUES (1, N'المخزن الرئيسي', N'الصندوق الرئيسي', N'WELNEREX', N'966500000000', N'demo', 1)
GO
INSERT INTO acounts (ac_code, ac_name, ac_kind) VALUES (N'40001', N'الصندوق الرئيسي', N'صندوق')
GO
INSERT INTO units (unit_name) VALUES (N'حبة')
GO
INSERT INTO users (U_username, U_pasward, u_level, defult_box_name, defult_Branch_Name,
a01, a02, a03, a04, a05, a06, a07, a08, a09, a81, b01, b02, b03, b04, b05, b06, b07, b08, b09, c01, c02, c03, c04, c05, d01, d11, d12, d13, d21, d22, d23, d31, d32, d33, d41, d51, f01, f11, f21, f31, g01, g02, g03, g04, h01, i01, k01, j01, j02, j03, j04, s01, s02, s03, s04, s05, s06, s07, s08, s09, s10, s11, s12, s13, s14, s15, s16, s17, s18, s19, s20, s21, s22, s23, s24, s25, s26, s27, s28, s29, s30, s31, s32, reph_view, cost_view, view_user2, l01, m01, tar, rep03, rep04, ent_open, ent_add, ent_edit, ent_dell, ent_tas)
VALUES (N'admin', N'123', N'مسؤول', N'الصندوق الرئيسي', N'المخزن الرئيسي',
1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1)
GO
INSERT INTO user_year (U_username, yr) VALUES (N'admin', YEAR(GETDATE()))
GO
