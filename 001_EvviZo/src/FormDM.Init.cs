/*
 * Builds the DM form's control tree: every control is created first, then positioned, named and
 * attached to its parent container.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using C1.Win.C1Sizer;

namespace EvviZo
{
	// The controls of FormDM.Designer.cs made and laid out (InitializeComponent); FormDM.Handlers.cs joins them to
	// their handlers.
	public partial class FormDM
	{
		/// <summary>
		/// All controls are created before any are configured, so a child can be added to a parent
		/// whose own setup comes later.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this._c1tab_main = new C1DockingTab();
			this._C1DockingTabPage1 = new C1DockingTabPage();
			this._C1DockingTabPage2 = new C1DockingTabPage();
			this._btn_go_serachlist = new Button();
			this._btn_back_from_saerchsetting = new Button();
			this._gbx_searchsetting = new GroupBox();
			this._gbx_disp = new GroupBox();
			this._gbx_pet_range = new GroupBox();
			this._gbx_fila_petrange = new GroupBox();
			this._gbx_target_cust = new GroupBox();
			this._C1DockingTabPage3 = new C1DockingTabPage();
			this._btn_go_printsetting = new Button();
			this._btn_back_from_searchlist = new Button();
			this._c1fg_searchlist = new C1FlexGrid();
			this._C1DockingTabPage4 = new C1DockingTabPage();
			this._gbx_printsetting_select_comment = new GroupBox();
			this._gbx_printsetting_select_type = new GroupBox();
			this._gbx_printsetting_select_range = new GroupBox();
			this._btn_print_file_db = new Button();
			this._btn_back_from_printsetting = new Button();
			this._Panel1 = new Panel();
			this._btn_home = new Button();
			this._pnl_dm_unpaid_pickup = new Panel();
			this._btn_dm_user5 = new Button();
			this._btn_dm_user4 = new Button();
			this._btn_dm_user3 = new Button();
			this._btn_dm_user2 = new Button();
			this._btn_dm_user1 = new Button();
			this._btn_dm_unpaid = new Button();
			this._pnl_dm_normal = new Panel();
			this._Label6 = new Label();
			this._btn_dm_normal_new = new Button();
			this._btn_dm_normal_searched = new Button();
			this._pnl_dm_kind = new Panel();
			this._Label5 = new Label();
			this._btn_dm_kind_new = new Button();
			this._btn_dm_kind_searched = new Button();
			this._pnl_dm_kyoken = new Panel();
			this._Label7 = new Label();
			this._btn_dm_ky_issue_new = new Button();
			this._Label4 = new Label();
			this._btn_dm_ky_issue_searched = new Button();
			this._btn_dm_kyoken_new = new Button();
			this._btn_dm_kyoken_searched = new Button();
			this._pnl_dm_nomi = new Panel();
			this._Label3 = new Label();
			this._btn_dm_nomi_new = new Button();
			this._btn_dm_nomi_searched = new Button();
			this._pnl_dm_vac = new Panel();
			this._Label2 = new Label();
			this._btn_dm_vac_new = new Button();
			this._btn_dm_vac_searched = new Button();
			this._pnl_dm_fila = new Panel();
			this._Label1 = new Label();
			this._btn_dm_fila_new = new Button();
			this._btn_dm_fila_searched = new Button();
			this._gbx_list_select = new GroupBox();
			this._gbx_dm_select = new GroupBox();
			this._Label9 = new Label();
			this._cbx_dm_dmchecked = new CheckBox();
			this._cbx_dm_custtype = new CheckBox();
			this._cbx_dm_addr = new CheckBox();
			this._cbx_dm_lastvisit = new CheckBox();
			this._pnl_dm_addr = new Panel();
			this._Label10 = new Label();
			this._tbx_addr = new TextBox();
			this._pnl_dm_lastvisit = new Panel();
			this._btn_lastvisit_begindate = new Button();
			this._tbx_dm_lastvisit_begindate = new TextBox();
			this._Label14 = new Label();
			this._cbbx_cust_type = new ComboBox();
			this._Label11 = new Label();
			this._cbbx_dm = new ComboBox();
			this._pnl_dm_custtype = new Panel();
			this._pnl_dm_dmchecked = new Panel();
			this._cbbx_lastvisit_enddate = new ComboBox();
			this._cbx_orderby_priority_postcode = new CheckBox();
			this._rbtn_orderby_date = new RadioButton();
			this._rbtn_dm_orderby_furigana = new RadioButton();
			this._rbtn_dm_orderby_karte_no = new RadioButton();
			this._tbx_dm_lastvisit_enddate = new TextBox();
			this._Panel2 = new Panel();
			this._Label12 = new Label();
			this._Panel9 = new Panel();
			this._lbl_dm_searchcount = new Label();
			this._lbl_dm_title = new Label();
			this._pnl_search_type = new Panel();
			this._c1tab_dm_search_type = new C1DockingTab();
			this._C1DockingTabPage5 = new C1DockingTabPage();
			this._C1DockingTabPage6 = new C1DockingTabPage();
			this._C1DockingTabPage7 = new C1DockingTabPage();
			this._C1DockingTabPage8 = new C1DockingTabPage();
			this._C1DockingTabPage9 = new C1DockingTabPage();
			this._cbbx_dm_petrange = new ComboBox();
			this._cbx_dm_petrange = new CheckBox();
			this._Label13 = new Label();
			this._btn_dm_petrange_enddate = new Button();
			this._btn_dm_petrange_begindate = new Button();
			this._tbx_dm_petrange_enddate = new TextBox();
			this._tbx_dm_petrange_begindate = new TextBox();
			this._gbx_fila_searchrange = new GroupBox();
			this._gbx_fila_petkind = new GroupBox();
			this._cbx_fila_kind_other = new CheckBox();
			this._cbx_fila_kind_cat = new CheckBox();
			this._cbx_fila_kind_dog = new CheckBox();
			this._lbl_fila_msg = new Label();
			this._pnl_fila_daterange = new Panel();
			this._Label16 = new Label();
			this._btn_fila_enddate = new Button();
			this._btn_fila_begindate = new Button();
			this._tbx_fila_enddate = new TextBox();
			this._tbx_fila_begindate = new TextBox();
			this._cbx_fila_contain_none_medic = new CheckBox();
			this._GroupBox6 = new GroupBox();
			this._GroupBox10 = new GroupBox();
			this._lbl_vac_msg = new Label();
			this._pnl_vac_daterange = new Panel();
			this._Label19 = new Label();
			this._btn_vac_enddate = new Button();
			this._btn_vac_begindate = new Button();
			this._tbx_vac_enddate = new TextBox();
			this._tbx_vac_begindate = new TextBox();
			this._GroupBox11 = new GroupBox();
			this._cbx_vac_kind_other = new CheckBox();
			this._cbx_vac_kind_cat = new CheckBox();
			this._cbx_vac_kind_dog = new CheckBox();
			this._gbx_nomi_type = new GroupBox();
			this._GroupBox13 = new GroupBox();
			this._cbx_nomi_contain_none_medic = new CheckBox();
			this._lbl_nomi_msg = new Label();
			this._pnl_nomi_daterange = new Panel();
			this._Label23 = new Label();
			this._btn_nomi_enddate = new Button();
			this._btn_nomi_begindate = new Button();
			this._tbx_nomi_enddate = new TextBox();
			this._tbx_nomi_begindate = new TextBox();
			this._GroupBox14 = new GroupBox();
			this._cbx_nomi_kind_other = new CheckBox();
			this._cbx_nomi_kind_cat = new CheckBox();
			this._cbx_nomi_kind_dog = new CheckBox();
			this._GroupBox15 = new GroupBox();
			this._GroupBox16 = new GroupBox();
			this._lbl_kyoken_msg = new Label();
			this._rbtn_kyoken_deputy = new RadioButton();
			this._rbtn_kyoken_both = new RadioButton();
			this._pnl_kyoken_daterange = new Panel();
			this._Label27 = new Label();
			this._btn_kyoken_enddate = new Button();
			this._btn_kyoken_begindate = new Button();
			this._tbx_kyoken_enddate = new TextBox();
			this._tbx_kyoken_begindate = new TextBox();
			this._GroupBox17 = new GroupBox();
			this._cbx_kyoken_kind_other = new CheckBox();
			this._cbx_kyoken_kind_dog = new CheckBox();
			this._GroupBox18 = new GroupBox();
			this._GroupBox19 = new GroupBox();
			this._GroupBox20 = new GroupBox();
			this._cbx_petkind_breed = new CheckBox();
			this._cbx_petkind_kind_other = new CheckBox();
			this._cbx_petkind_kind_cat = new CheckBox();
			this._cbx_petkind_kind_dog = new CheckBox();
			this._cbbx_petkind_breed = new ComboBox();
			this._Label34 = new Label();
			this._Label32 = new Label();
			this._GroupBox21 = new GroupBox();
			this._rbtn_kyoken_none_deputy = new RadioButton();
			this._C1DockingTabPage10 = new C1DockingTabPage();
			this._GroupBox22 = new GroupBox();
			this._GroupBox23 = new GroupBox();
			this._cbbx_kyokenissue_area = new ComboBox();
			this._Label30 = new Label();
			this._pnl_kyokenissue_daterange = new Panel();
			this._Label29 = new Label();
			this._btn_kyokenissue_enddate = new Button();
			this._btn_kyokenissue_begindate = new Button();
			this._tbx_kyokenissue_enddate = new TextBox();
			this._tbx_kyokenissue_begindate = new TextBox();
			this._GroupBox24 = new GroupBox();
			this._cbx_kyokenissue_kind_other = new CheckBox();
			this._cbx_kyokenissue_kind_dog = new CheckBox();
			this._rbtn_dm_bypet = new RadioButton();
			this._rbtn_dm_bycust = new RadioButton();
			this._pnl_conbine_bycust = new Panel();
			this._rbtn_fila_none_medic = new RadioButton();
			this._rbtn_fila_outorderdate = new RadioButton();
			this._rbtn_fila_nextdate = new RadioButton();
			this._rbtn_fila_lastdate = new RadioButton();
			this._pnl_dm_petrange = new Panel();
			this._btn_dm_notsend_all = new Button();
			this._btn_dm_send_all = new Button();
			this._rbtn_vac_none_medic = new RadioButton();
			this._rbtn_vac_nextdate = new RadioButton();
			this._rbtn_vac_lastdate = new RadioButton();
			this._cbx_vac_contain_none_medic = new CheckBox();
			this._rbtn_vac_both = new RadioButton();
			this._rbtn_vac_vac2 = new RadioButton();
			this._rbtn_vac_vac1 = new RadioButton();
			this._Label17 = new Label();
			this._lbl_info_dmsend = new Label();
			this._lbl_normal_exist = new Label();
			this._lbl_fila_exist = new Label();
			this._cbbx_fila_kind_other = new ComboBox();
			this._cbbx_vac_kind_other = new ComboBox();
			this._cbbx_nomi_kind_other = new ComboBox();
			this._cbbx_kyoken_kind_other = new ComboBox();
			this._cbbx_kyokenissue_kind_other = new ComboBox();
			this._cbbx_petkind_kind_other = new ComboBox();
			this._cbbx_petkind_breed_kind = new ComboBox();
			this._lbl_vac_exist = new Label();
			this._rbtn_nomi_none_medic = new RadioButton();
			this._rbtn_nomi_nextdate = new RadioButton();
			this._rbtn_nomi_lastdate = new RadioButton();
			this._lbl_petkind_exist = new Label();
			this._lbl_kyokenissue_exist = new Label();
			this._lbl_kyoken_exist = new Label();
			this._lbl_nomi_exist = new Label();
			this._rbtn_kyoken_registdate = new RadioButton();
			this._rbtn_kyoken_date = new RadioButton();
			this._cbx_kyoken_contain_none_medic = new CheckBox();
			this._Label20 = new Label();
			this._btn_petkind_user_enddate = new Button();
			this._btn_petkind_user_begindate = new Button();
			this._tbx_petkind_userdef_enddate = new TextBox();
			this._tbx_petkind_userdef_begindate = new TextBox();
			this._rbtn_petkind_userdef2_datename = new RadioButton();
			this._rbtn_petkind_userdef1_datename = new RadioButton();
			this._Label15 = new Label();
			this._rbtn_petkind_birth_month = new RadioButton();
			this._btn_petkind_birthrange_enddate = new Button();
			this._rbtn_petkind_birth_range = new RadioButton();
			this._btn_petkind_birthrange_begindate = new Button();
			this._tbx_petkind_birthrange_enddate = new TextBox();
			this._tbx_petkind_birthrange_begindate = new TextBox();
			this._rbtn_petkind_age_range = new RadioButton();
			this._rbtn_petkind_age_all = new RadioButton();
			this._rbtn_kyoken_none_medic = new RadioButton();
			this._cbbx_dm_ischeck = new ComboBox();
			this._rbtn_kyokenissue_registdate = new RadioButton();
			this._rbtn_kyokenissue_date = new RadioButton();
			this._lbl_kyokenissue_msg = new Label();
			this._rbtn_kyokenissue_none_deputy = new RadioButton();
			this._rbtn_kyokenissue_deputy = new RadioButton();
			this._rbtn_kyokenissue_both_deputy = new RadioButton();
			this._pnl_kyokenissue_area = new Panel();
			this._cbx_orderby_priority_area = new CheckBox();
			this._rbtn_orderby_inject_no = new RadioButton();
			this._Label22 = new Label();
			this._cbx_petkind_sex_fs = new CheckBox();
			this._cbx_petkind_sex_f = new CheckBox();
			this._cbx_petkind_sex_mc = new CheckBox();
			this._cbx_petkind_sex_m = new CheckBox();
			this._cbx_petkind_sex_all = new CheckBox();
			this._c1tab_petkind_searchtype = new C1DockingTab();
			this._C1DockingTabPage11 = new C1DockingTabPage();
			this._C1DockingTabPage12 = new C1DockingTabPage();
			this._C1DockingTabPage13 = new C1DockingTabPage();
			this._pnl_petkind_birth_month = new Panel();
			this._updown_petkind_birth_month = new NumericUpDown();
			this._lbl_petkind_birth_month = new Label();
			this._pnl_petkind_birth_range = new Panel();
			this._pnl_petkind_age_range = new Panel();
			this._lbl_petkind_age_range = new Label();
			this._updown_petkind_age_range = new NumericUpDown();
			this._btn_dm_send_none_exclude = new Button();
			this._lbl_unpaid_exist = new Label();
			this._GroupBox25 = new GroupBox();
			this._pnl_list_lastvisit = new Panel();
			this._tbx_list_lastvisit_enddate = new TextBox();
			this._btn_list_lastvisit_begindate = new Button();
			this._Panel11 = new Panel();
			this._cbbx_list_lastvisit_enddate = new ComboBox();
			this._tbx_list_lastvisit_begindate = new TextBox();
			this._Label26 = new Label();
			this._cbx_list_lastvisit = new CheckBox();
			this._pnl_list_custtype = new Panel();
			this._cbbx_list_custtype = new ComboBox();
			this._cbx_list_custtype = new CheckBox();
			this._Panel14 = new Panel();
			this._c1tab_list_search_type = new C1DockingTab();
			this._C1DockingTabPage14 = new C1DockingTabPage();
			this._C1DockingTabPage15 = new C1DockingTabPage();
			this._Label25 = new Label();
			this._rbtn_list_cust_no_all = new RadioButton();
			this._Label24 = new Label();
			this._rbtn_list_cust_no_range = new RadioButton();
			this._tbx_list_cust_no_end = new TextBox();
			this._rbtn_list_cust_no_after = new RadioButton();
			this._tbx_list_cust_no_after = new TextBox();
			this._tbx_list_cust_no_begin = new TextBox();
			this._Label28 = new Label();
			this._lbl_user5_exist = new Label();
			this._lbl_user4_exist = new Label();
			this._lbl_user3_exist = new Label();
			this._lbl_user2_exist = new Label();
			this._lbl_user1_exist = new Label();
			this._rbtn_list_kana_all = new RadioButton();
			this._Label40 = new Label();
			this._rbtn_list_kana_range = new RadioButton();
			this._cbbx_list_kana_endrange = new ComboBox();
			this._cbbx_list_kana_beginrange = new ComboBox();
			this._GroupBox26 = new GroupBox();
			this._pnl_list_cust_no_range = new Panel();
			this._pnl_list_kana_range = new Panel();
			this._Label31 = new Label();
			this._cbx_list_pet_lost = new CheckBox();
			this._cbx_list_pet_dead = new CheckBox();
			this._cbx_list_pet_alive = new CheckBox();
			this._cbx_list_pet_all = new CheckBox();
			this._Panel12 = new Panel();
			this._lbl_list_kana_exist = new Label();
			this._Label38 = new Label();
			this._btn_list_kana_new = new Button();
			this._btn_list_kana_searched = new Button();
			this._Panel10 = new Panel();
			this._lbl_list_cust_no_exist = new Label();
			this._Label36 = new Label();
			this._btn_list_cust_no_new = new Button();
			this._btn_list_cust_no_searched = new Button();
			this._c1tab_target_cust = new C1DockingTab();
			this._C1DockingTabPage16 = new C1DockingTabPage();
			this._C1DockingTabPage17 = new C1DockingTabPage();
			this._C1DockingTabPage18 = new C1DockingTabPage();
			this._pnl_dm_btns = new Panel();
			this._lbl_info_list_lastvisit = new Label();
			this._lbl_info_dm_petrange = new Label();
			this._lbl_info_dm_lastvisit = new Label();
			this._lbl_info_dm_fila = new Label();
			this._lbl_info_dm_vac = new Label();
			this._lbl_info_dm_nomi = new Label();
			this._lbl_info_dm_kyoken = new Label();
			this._lbl_info_dm_kyokenissue = new Label();
			this._lbl_info_dm_petkind_birth = new Label();
			this._lbl_info_dm_petkind_user = new Label();
			this._pbx_printsetting_type = new PictureBox();
			this._cbbx_printsetting_tackseal = new ComboBox();
			this._rbtn_printsetting_postcard = new RadioButton();
			this._rbtn_printsetting_list = new RadioButton();
			this._tbx_printsetting_count_no_end = new TextBox();
			this._tbx_printsetting_count_no_begin = new TextBox();
			this._Label37 = new Label();
			this._Label35 = new Label();
			this._rbtn_printsetting_count_no_range = new RadioButton();
			this._rbtn_printsetting_count_no_all = new RadioButton();
			this._cbx_printsetting_is_comment = new CheckBox();
			this._cbx_printsetting_is_date = new CheckBox();
			this._cbx_printsetting_is_fila_medic = new CheckBox();
			this._cbx_printsetting_is_petname = new CheckBox();
			this._rbtn_printsetting_textsize_m = new RadioButton();
			this._rbtn_printsetting_textsize_s = new RadioButton();
			this._Label41 = new Label();
			this._gbx_vac_type = new GroupBox();
			this._btn_fila_endmonth = new Button();
			this._btn_vac_endmonth = new Button();
			this._btn_nomi_endmonth = new Button();
			this._Button1 = new Button();
			this._Button2 = new Button();
			this._gbx_kyoken_deputy = new GroupBox();
			this._gbx_kyokenissue_deputy = new GroupBox();
			this._btn_petkind_user_endmonth = new Button();
			this._Button3 = new Button();
			this._Label43 = new Label();
			this._gbx_searchresult = new GroupBox();
			this._PanelEx2 = new PanelEx();
			this._Label45 = new Label();
			this._gbx_printsetting = new GroupBox();
			this._gbx_petkind_breed = new GroupBox();
			this._pnl_printsetting_info_postnet = new PanelEx();
			this._Label33 = new Label();
			this._pnl_printsetting_info_textsize = new PanelEx();
			this._Label18 = new Label();
			this._lbl_printsetting_textsize_l = new Label();
			this._lbl_printsetting_textsize_m = new Label();
			this._rbtn_printsetting_textsize_l = new RadioButton();
			this._cbbx_printsetteing_title = new ComboBox();
			this._lbl_printseting_comment_cap = new Label();
			this._Label47 = new Label();
			this._tbx_printsetting_comment = new TextBox();
			this._tbx_printsetting_caption = new TextBox();
			this._cbx_printsetting_is_custbarcode = new CheckBox();
			this._Label49 = new Label();
			this._gbx_printseting_comment = new GroupBox();
			this._btn_printsetting_load_commentfile = new Button();
			this._pnl_printsetting_fila_medic = new Panel();
			this._gbx_printsetting_output = new GroupBox();
			this._pnl_printsetting_kyokenissue_area = new Panel();
			this._cbx_printsetting_kyokenissue_area = new CheckBox();
			this._lbl_printsetting_info_tackseal = new Label();
			this._Label52 = new Label();
			this._lbl_printsetting_comment = new Label();
			this._pnl_printsetting_count_no_range = new Panel();
			this._c1tab_settings = new C1DockingTab();
			this._C1DockingTabPage19 = new C1DockingTabPage();
			this._C1DockingTabPage20 = new C1DockingTabPage();
			this._GroupBox7 = new GroupBox();
			this._rbtn_fileoutput_xls = new RadioButton();
			this._rbtn_fileoutput_csv = new RadioButton();
			this._cbx_is_disp_titleline = new CheckBox();
			this._rbtn_printsetting_fileoutput = new RadioButton();
			this._pnl_dm_email = new Panel();
			this._cbbx_dm_email = new ComboBox();
			this._cbx_dm_email = new CheckBox();
			this._FlowLayoutPanel1 = new FlowLayoutPanel();
			this._pnl_printsetting_textsize = new Panel();
			this._pnl_printsetting_comment = new Panel();
			this._Label42 = new Label();
			this._rbtn_printsetting_kyokenissue = new RadioButton();
			this._lbl_dm_normal_searched = new Label();
			this._lbl_dm_normal_new = new Label();
			this._lbl_dm_kind_searched = new Label();
			this._lbl_dm_kind_new = new Label();
			this._lbl_dm_user5 = new Label();
			this._lbl_dm_user4 = new Label();
			this._lbl_dm_user3 = new Label();
			this._lbl_dm_user2 = new Label();
			this._lbl_dm_user1 = new Label();
			this._lbl_dm_unpaid = new Label();
			this._lbl_list_kana_searched = new Label();
			this._lbl_list_kana_new = new Label();
			this._lbl_list_cust_no_searched = new Label();
			this._lbl_list_cust_no_new = new Label();
			this._lbl_printsetting_warn = new Label();
			this._pnl_printsetting_warn = new Panel();
			this._Label39 = new Label();
			this._pnl_printsetting_barcode = new Panel();
			this._rbtn_printsetting_tackseal = new RadioButton();
			this._pnl_printsetting_barcode_tackseal = new Panel();
			this._pnl_printsetting_usedtackseal = new Panel();
			this._cbx_printsetting_is_usedtackseal = new CheckBox();
			this._pnl_printsetting_usedtackseal_num = new PanelEx();
			this._Label44 = new Label();
			this._pbx_usedtackseal = new PictureBox();
			this._updown_usedtackseal = new NumericUpDown();
			this._Label48 = new Label();
			this._pnl_printsetting_postcard_tackseal = new Panel();
			this._FlowLayoutPanel2 = new FlowLayoutPanel();
			this._pnl_printsetting_tackseal = new Panel();
			this._Panel16 = new Panel();
			this._lbl_printsetting_usedtackseal_num = new Label();
			this._pnl_printsetting_date_petname = new Panel();
			this._pnl_printsetting_list_kyissue = new Panel();
			this._lbl_fileoutput_xls_warning = new Label();
			this._C1DockingTabPage21 = new C1DockingTabPage();
			this._GroupBox1 = new GroupBox();
			this._cbx_unpaid_contain_exclude_del = new CheckBox();
			this._cbx_unpaid_printdate = new CheckBox();
			this._lbl_dm_fila_new = new Label();
			this._lbl_dm_fila_searched = new Label();
			this._lbl_dm_nomi_searched = new Label();
			this._lbl_dm_nomi_new = new Label();
			this._lbl_dm_vac_searched = new Label();
			this._lbl_dm_vac_new = new Label();
			this._lbl_dm_ky_issue_searched = new Label();
			this._lbl_dm_kyoken_searched = new Label();
			this._lbl_dm_ky_issue_new = new Label();
			this._lbl_dm_kyoken_new = new Label();
			this._lbl_msg_A_one = new Label();
			this._pnl_pickup = new Panel();
			this._btn_pickup = new Button();
			this._Label50 = new Label();
			this._pnl_fileimport = new Panel();
			this._btn_fileimport = new Button();
			this._Label46 = new Label();
			this._pnl_dm_ky_issue = new Panel();
			this._pnl_dm_user1 = new Panel();
			this._lbl_dm_user1_comment = new Label();
			this._lbl_dm_user1_title = new Label();
			this._gbx_fileimport_pickup_setting = new GroupBox();
			this._GroupBox5 = new GroupBox();
			this._rbtn_pickup_distinct = new RadioButton();
			this._rbtn_pickup_overlap = new RadioButton();
			this._GroupBox4 = new GroupBox();
			this._cbx_pickup_kyoken = new CheckBox();
			this._cbx_pickup_nomi = new CheckBox();
			this._cbx_pickup_vac = new CheckBox();
			this._cbx_pickup_fila = new CheckBox();
			this._GroupBox8 = new GroupBox();
			this._btn_fileimport_clear_all = new Button();
			this._btn_fileimport_clear = new Button();
			this._btn_fileimport_add = new Button();
			this._Label80 = new Label();
			this._Label79 = new Label();
			this._btn_fileimport_load_items = new Button();
			this._GroupBox2 = new GroupBox();
			this._rbtn_fileimport_xls = new RadioButton();
			this._rbtn_fileimport_csv = new RadioButton();
			this._c1tab_import_pickup = new C1DockingTab();
			this._C1DockingTabPage22 = new C1DockingTabPage();
			this._C1DockingTabPage23 = new C1DockingTabPage();
			this._C1DockingTabPage24 = new C1DockingTabPage();
			this._GroupBox9 = new GroupBox();
			this._Label90 = new Label();
			this._lbl_regist_user5 = new Label();
			this._lbl_regist_user4 = new Label();
			this._lbl_regist_user3 = new Label();
			this._lbl_regist_user2 = new Label();
			this._tbx_user_comment = new TextBox();
			this._tbx_user_title = new TextBox();
			this._Panel20 = new Panel();
			this._Label85 = new Label();
			this._Label87 = new Label();
			this._Panel19 = new Panel();
			this._Label82 = new Label();
			this._Label86 = new Label();
			this._rbtn_regist_user5 = new RadioButton();
			this._rbtn_regist_user4 = new RadioButton();
			this._rbtn_regist_user3 = new RadioButton();
			this._rbtn_regist_user2 = new RadioButton();
			this._rbtn_regist_user1 = new RadioButton();
			this._pnl_printsetting_fileoutput = new Panel();
			this._rbtn_regist_db = new RadioButton();
			this._pnl_regist_db = new Panel();
			this._GroupBox27 = new GroupBox();
			this._Label95 = new Label();
			this._Label94 = new Label();
			this._Label93 = new Label();
			this._Label92 = new Label();
			this._Label91 = new Label();
			this._lbl_regist_user1 = new Label();
			this._cbx_pickup_normal = new CheckBox();
			this._cbx_pickup_user5 = new CheckBox();
			this._cbx_pickup_petkind = new CheckBox();
			this._cbx_pickup_user4 = new CheckBox();
			this._cbx_pickup_user3 = new CheckBox();
			this._cbx_pickup_user2 = new CheckBox();
			this._cbx_pickup_user1 = new CheckBox();
			this._pnl_dm_user5 = new Panel();
			this._lbl_dm_user5_comment = new Label();
			this._lbl_dm_user5_title = new Label();
			this._pnl_dm_user4 = new Panel();
			this._lbl_dm_user4_comment = new Label();
			this._lbl_dm_user4_title = new Label();
			this._pnl_dm_user3 = new Panel();
			this._lbl_dm_user3_comment = new Label();
			this._lbl_dm_user3_title = new Label();
			this._pnl_dm_user2 = new Panel();
			this._lbl_dm_user2_comment = new Label();
			this._lbl_dm_user2_title = new Label();
			this._c1fg_fileimport_dest = new C1FlexGrid();
			this._c1fg_fileimport_header = new C1FlexGrid();
			this._lbl_pickup_user5 = new Label();
			this._lbl_pickup_user4 = new Label();
			this._lbl_pickup_user3 = new Label();
			this._lbl_pickup_user2 = new Label();
			this._lbl_pickup_user1 = new Label();
			this._Panel21 = new Panel();
			this._lbl_warn_importfile = new Label();
			this._lbl_info_product = new Label();
			this._C1DockingTabPage25 = new C1DockingTabPage();
			this._cbx_normal_alive_only = new CheckBox();
			this._btn_DEBUG_lastdate = new Button();
			this._btn_fila_nextmonth = new Button();
			this._btn_fila_thismonth = new Button();
			this._btn_vac_nextmonth = new Button();
			this._btn_vac_thismonth = new Button();
			this._btn_nomi_nextmonth = new Button();
			this._btn_nomi_thismonth = new Button();
			this._btn_kyoken_nextmonth = new Button();
			this._btn_kyoken_thismonth = new Button();
			this._btn_kyokenissue_nextmonth = new Button();
			this._btn_kyokenissue_thismonth = new Button();
			this._lbl_fila_cap = new Label();
			this._lbl_vac_cap = new Label();
			this._lbl_nomi_cap = new Label();
			this._lbl_kyoken_cap = new Label();
			this._lbl_kyokenissue_cap = new Label();
			this._Label21 = new Label();
			this._lbl_fileimport_xls_warning = new Label();
			this._btn_dummy = new Button();
			this._Label53 = new Label();
			this._pnl_vac_medic = new Panel();
			this._btn_dmy_2 = new Button();
			this._Button4 = new Button();
			this._Button5 = new Button();
			this._pnl_petkind_userdef_date_range = new Panel();
			this._rbtn_fila_all = new RadioButton();
			this._pnl_fila_medic = new Panel();
			this._Label54 = new Label();
			this._pnl_nomi_medic = new Panel();
			this._Label57 = new Label();
			this._lbl_fila_medic = new Label();
			this._btn_fila_medic_edit = new Button();
			this._btn_vac_medic_edit = new Button();
			this._lbl_vac_medic = new Label();
			this._btn_nomi_medic_edit = new Button();
			this._lbl_nomi_medic = new Label();
			this._rbtn_fila_medic_select = new RadioButton();
			this._rbtn_fila_medic_all = new RadioButton();
			this._rbtn_vac_medic_select = new RadioButton();
			this._rbtn_nomi_medic_select = new RadioButton();
			this._rbtn_vac_medic_all = new RadioButton();
			this._rbtn_nomi_medic_all = new RadioButton();
			this._Label8 = new Label();
			this._rbtn_orderby_date_by_select = new RadioButton();
			this._gbx_kyokenissue_new = new GroupBox();
			this._rbtn_kyokenissue_none_new = new RadioButton();
			this._rbtn_kyokenissue_new = new RadioButton();
			this._rbtn_kyokenissue_both_new = new RadioButton();
			this._GroupBox3 = new GroupBox();
			this._cbx_kyokenissue_owner = new CheckBox();
			this._Label55 = new Label();
			this._rbtn_vac_vacchk = new RadioButton();
			this._lbl_printsetting_is_usedtackseal_info = new Label();
			this._rbtn_usedtackseal_rest = new RadioButton();
			this._rbtn_usedtackseal_new = new RadioButton();
			this._pnl_usedtackseal_rest = new Panel();
			this._updown_usedtackseal_rest = new NumericUpDown();
			this._Label56 = new Label();
			this._Label51 = new Label();
			this._Label58 = new Label();
			this._GroupBox12 = new GroupBox();
			this._C1SizerLight1 = new C1SizerLight(this.components);
			this._tbx_email_title = new TextBox();
			this._pnl_email = new Panel();
			this._rbtn_email = new RadioButton();
			this._C1DockingTabPage26 = new C1DockingTabPage();
			this._GroupBox29 = new GroupBox();
			this._GroupBox30 = new GroupBox();
			this._Panel4 = new Panel();
			this._Label62 = new Label();
			this._Label63 = new Label();
			this._TextBox2 = new TextBox();
			this._btn_email_fileoutput = new Button();
			this._btn_email_utility = new Button();
			this._pnl_email_warn = new PanelEx();
			this._Label59 = new Label();
			this._Label66 = new Label();
			this._gbx_dm_email = new GroupBox();
			this._Label67 = new Label();
			this._lbl_email_P1_title = new Label();
			this._lbl_email_P1_regist_date = new Label();
			this._Label69 = new Label();
			this._lbl_email_P1_unsent = new Label();
			this._lbl_email_P1_count = new Label();
			this._lbl_email_P1_sent = new Label();
			this._Label76 = new Label();
			this._Label78 = new Label();
			this._Label74 = new Label();
			this._GroupBox28 = new GroupBox();
			this._Label98 = new Label();
			this._lbl_email_P4_unsent = new Label();
			this._lbl_email_P4_count = new Label();
			this._lbl_email_P4_sent = new Label();
			this._Label83 = new Label();
			this._Label84 = new Label();
			this._Label88 = new Label();
			this._lbl_email_P4_title = new Label();
			this._lbl_email_P4_regist_date = new Label();
			this._Label97 = new Label();
			this._pnl_email_P4 = new Panel();
			this._pnl_email_P1 = new Panel();
			this._gbx_email_warn = new GroupBox();
			this._Label68 = new Label();
			this._GroupBox31 = new GroupBox();
			this._rbtn_list_bypet = new RadioButton();
			this._rbtn_list_bycust = new RadioButton();
			this._cbx_list_pet_adopt = new CheckBox();
			this._cbx_kyokenissue_alive_only = new CheckBox();
			this._activeButton = new Button();
			this._activeLabel = new Label();
			this._dateTextBox1 = new TextBox();
			this._dateTextBox2 = new TextBox();
			this.SuspendLayout();
			//
			// c1tab_main
			//
			this._c1tab_main.Dock = DockStyle.Fill;
			this._c1tab_main.Name = "c1tab_main";
			this._c1tab_main.TabIndex = 0;
			this.Controls.Add(this._c1tab_main);
			//
			// C1DockingTabPage1
			//
			this._C1DockingTabPage1.Name = "C1DockingTabPage1";
			this._C1DockingTabPage1.Text = "DM";
			this._C1DockingTabPage1.AutoScroll = true;
			this._c1tab_main.Controls.Add(this._C1DockingTabPage1);
			//
			// C1DockingTabPage2
			//
			this._C1DockingTabPage2.Name = "C1DockingTabPage2";
			this._C1DockingTabPage2.Text = "検索設定";
			this._C1DockingTabPage2.AutoScroll = true;
			this._c1tab_main.Controls.Add(this._C1DockingTabPage2);
			//
			// btn_go_serachlist
			//
			this._btn_go_serachlist.Location = new Point(8, 24);
			this._btn_go_serachlist.Size = new Size(110, 28);
			this._btn_go_serachlist.Name = "btn_go_serachlist";
			this._btn_go_serachlist.Text = "検索";
			this._btn_go_serachlist.TabIndex = 0;
			this._btn_go_serachlist.UseVisualStyleBackColor = true;
			this._C1DockingTabPage2.Controls.Add(this._btn_go_serachlist);
			//
			// btn_back_from_saerchsetting
			//
			this._btn_back_from_saerchsetting.Location = new Point(126, 24);
			this._btn_back_from_saerchsetting.Size = new Size(110, 28);
			this._btn_back_from_saerchsetting.Name = "btn_back_from_saerchsetting";
			this._btn_back_from_saerchsetting.Text = "戻る";
			this._btn_back_from_saerchsetting.TabIndex = 1;
			this._btn_back_from_saerchsetting.UseVisualStyleBackColor = true;
			this._C1DockingTabPage2.Controls.Add(this._btn_back_from_saerchsetting);
			//
			// gbx_searchsetting
			//
			this._gbx_searchsetting.Location = new Point(8, 264);
			this._gbx_searchsetting.Size = new Size(480, 230);
			this._gbx_searchsetting.AutoSize = false;
			this._gbx_searchsetting.Name = "gbx_searchsetting";
			this._gbx_searchsetting.Text = "検索条件";
			this._gbx_searchsetting.TabIndex = 2;
			this._C1DockingTabPage2.Controls.Add(this._gbx_searchsetting);
			//
			// gbx_disp
			//
			this._gbx_disp.Location = new Point(498, 264);
			this._gbx_disp.Size = new Size(480, 230);
			this._gbx_disp.AutoSize = false;
			this._gbx_disp.Name = "gbx_disp";
			this._gbx_disp.Text = "表示";
			this._gbx_disp.TabIndex = 3;
			this._C1DockingTabPage2.Controls.Add(this._gbx_disp);
			//
			// gbx_pet_range
			//
			this._gbx_pet_range.Location = new Point(8, 504);
			this._gbx_pet_range.Size = new Size(480, 230);
			this._gbx_pet_range.AutoSize = false;
			this._gbx_pet_range.Name = "gbx_pet_range";
			this._gbx_pet_range.Text = "対象動物";
			this._gbx_pet_range.TabIndex = 4;
			this._C1DockingTabPage2.Controls.Add(this._gbx_pet_range);
			//
			// gbx_fila_petrange
			//
			this._gbx_fila_petrange.Location = new Point(498, 504);
			this._gbx_fila_petrange.Size = new Size(480, 230);
			this._gbx_fila_petrange.AutoSize = false;
			this._gbx_fila_petrange.Name = "gbx_fila_petrange";
			this._gbx_fila_petrange.Text = "対象動物";
			this._gbx_fila_petrange.TabIndex = 5;
			this._C1DockingTabPage2.Controls.Add(this._gbx_fila_petrange);
			//
			// gbx_target_cust
			//
			this._gbx_target_cust.Location = new Point(8, 744);
			this._gbx_target_cust.Size = new Size(480, 230);
			this._gbx_target_cust.AutoSize = false;
			this._gbx_target_cust.Name = "gbx_target_cust";
			this._gbx_target_cust.Text = "対象顧客";
			this._gbx_target_cust.TabIndex = 6;
			this._C1DockingTabPage2.Controls.Add(this._gbx_target_cust);
			//
			// C1DockingTabPage3
			//
			this._C1DockingTabPage3.Name = "C1DockingTabPage3";
			this._C1DockingTabPage3.Text = "検索結果";
			this._C1DockingTabPage3.AutoScroll = true;
			this._c1tab_main.Controls.Add(this._C1DockingTabPage3);
			//
			// btn_go_printsetting
			//
			this._btn_go_printsetting.Location = new Point(8, 24);
			this._btn_go_printsetting.Size = new Size(110, 28);
			this._btn_go_printsetting.Name = "btn_go_printsetting";
			this._btn_go_printsetting.Text = "印刷設定";
			this._btn_go_printsetting.TabIndex = 0;
			this._btn_go_printsetting.UseVisualStyleBackColor = true;
			this._C1DockingTabPage3.Controls.Add(this._btn_go_printsetting);
			//
			// btn_back_from_searchlist
			//
			this._btn_back_from_searchlist.Location = new Point(126, 24);
			this._btn_back_from_searchlist.Size = new Size(110, 28);
			this._btn_back_from_searchlist.Name = "btn_back_from_searchlist";
			this._btn_back_from_searchlist.Text = "戻る";
			this._btn_back_from_searchlist.TabIndex = 1;
			this._btn_back_from_searchlist.UseVisualStyleBackColor = true;
			this._C1DockingTabPage3.Controls.Add(this._btn_back_from_searchlist);
			//
			// c1fg_searchlist
			//
			this._c1fg_searchlist.Location = new Point(8, 264);
			this._c1fg_searchlist.Size = new Size(460, 220);
			this._c1fg_searchlist.Name = "c1fg_searchlist";
			this._c1fg_searchlist.Rows.Count = 1;
			this._c1fg_searchlist.TabIndex = 2;
			this._C1DockingTabPage3.Controls.Add(this._c1fg_searchlist);
			//
			// C1DockingTabPage4
			//
			this._C1DockingTabPage4.Name = "C1DockingTabPage4";
			this._C1DockingTabPage4.Text = "印刷設定";
			this._C1DockingTabPage4.AutoScroll = true;
			this._c1tab_main.Controls.Add(this._C1DockingTabPage4);
			//
			// gbx_printsetting_select_comment
			//
			this._gbx_printsetting_select_comment.Location = new Point(8, 24);
			this._gbx_printsetting_select_comment.Size = new Size(480, 230);
			this._gbx_printsetting_select_comment.AutoSize = false;
			this._gbx_printsetting_select_comment.Name = "gbx_printsetting_select_comment";
			this._gbx_printsetting_select_comment.Text = "コメント";
			this._gbx_printsetting_select_comment.TabIndex = 0;
			this._gbx_printsetting.Controls.Add(this._gbx_printsetting_select_comment);
			//
			// gbx_printsetting_select_type
			//
			this._gbx_printsetting_select_type.Location = new Point(498, 24);
			this._gbx_printsetting_select_type.Size = new Size(480, 230);
			this._gbx_printsetting_select_type.AutoSize = false;
			this._gbx_printsetting_select_type.Name = "gbx_printsetting_select_type";
			this._gbx_printsetting_select_type.Text = "印刷種類";
			this._gbx_printsetting_select_type.TabIndex = 1;
			this._gbx_printsetting.Controls.Add(this._gbx_printsetting_select_type);
			//
			// gbx_printsetting_select_range
			//
			this._gbx_printsetting_select_range.Location = new Point(8, 264);
			this._gbx_printsetting_select_range.Size = new Size(480, 230);
			this._gbx_printsetting_select_range.AutoSize = false;
			this._gbx_printsetting_select_range.Name = "gbx_printsetting_select_range";
			this._gbx_printsetting_select_range.Text = "印刷範囲";
			this._gbx_printsetting_select_range.TabIndex = 2;
			this._gbx_printsetting.Controls.Add(this._gbx_printsetting_select_range);
			//
			// btn_print_file_db
			//
			this._btn_print_file_db.Location = new Point(8, 24);
			this._btn_print_file_db.Size = new Size(110, 28);
			this._btn_print_file_db.Name = "btn_print_file_db";
			this._btn_print_file_db.Text = "実行";
			this._btn_print_file_db.TabIndex = 0;
			this._btn_print_file_db.UseVisualStyleBackColor = true;
			this._gbx_printsetting_select_range.Controls.Add(this._btn_print_file_db);
			//
			// btn_back_from_printsetting
			//
			this._btn_back_from_printsetting.Location = new Point(126, 24);
			this._btn_back_from_printsetting.Size = new Size(110, 28);
			this._btn_back_from_printsetting.Name = "btn_back_from_printsetting";
			this._btn_back_from_printsetting.Text = "戻る";
			this._btn_back_from_printsetting.TabIndex = 1;
			this._btn_back_from_printsetting.UseVisualStyleBackColor = true;
			this._gbx_printsetting_select_range.Controls.Add(this._btn_back_from_printsetting);
			//
			// Panel1
			//
			this._Panel1.Location = new Point(8, 24);
			this._Panel1.Size = new Size(480, 230);
			this._Panel1.AutoScroll = true;
			this._Panel1.Name = "Panel1";
			this._Panel1.TabIndex = 0;
			this._C1DockingTabPage1.Controls.Add(this._Panel1);
			//
			// btn_home
			//
			this._btn_home.Location = new Point(8, 24);
			this._btn_home.Size = new Size(110, 28);
			this._btn_home.Name = "btn_home";
			this._btn_home.Text = "ホーム";
			this._btn_home.TabIndex = 0;
			this._btn_home.UseVisualStyleBackColor = true;
			this._Panel1.Controls.Add(this._btn_home);
			//
			// pnl_dm_unpaid_pickup
			//
			this._pnl_dm_unpaid_pickup.Location = new Point(498, 24);
			this._pnl_dm_unpaid_pickup.Size = new Size(480, 230);
			this._pnl_dm_unpaid_pickup.AutoScroll = true;
			this._pnl_dm_unpaid_pickup.Name = "pnl_dm_unpaid_pickup";
			this._pnl_dm_unpaid_pickup.TabIndex = 1;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_unpaid_pickup);
			//
			// btn_dm_user5
			//
			this._btn_dm_user5.Location = new Point(8, 24);
			this._btn_dm_user5.Size = new Size(110, 28);
			this._btn_dm_user5.Name = "btn_dm_user5";
			this._btn_dm_user5.Text = "ユーザー5";
			this._btn_dm_user5.TabIndex = 0;
			this._btn_dm_user5.UseVisualStyleBackColor = true;
			this._pnl_dm_user5.Controls.Add(this._btn_dm_user5);
			//
			// btn_dm_user4
			//
			this._btn_dm_user4.Location = new Point(8, 24);
			this._btn_dm_user4.Size = new Size(110, 28);
			this._btn_dm_user4.Name = "btn_dm_user4";
			this._btn_dm_user4.Text = "ユーザー4";
			this._btn_dm_user4.TabIndex = 0;
			this._btn_dm_user4.UseVisualStyleBackColor = true;
			this._pnl_dm_user4.Controls.Add(this._btn_dm_user4);
			//
			// btn_dm_user3
			//
			this._btn_dm_user3.Location = new Point(8, 24);
			this._btn_dm_user3.Size = new Size(110, 28);
			this._btn_dm_user3.Name = "btn_dm_user3";
			this._btn_dm_user3.Text = "ユーザー3";
			this._btn_dm_user3.TabIndex = 0;
			this._btn_dm_user3.UseVisualStyleBackColor = true;
			this._pnl_dm_user3.Controls.Add(this._btn_dm_user3);
			//
			// btn_dm_user2
			//
			this._btn_dm_user2.Location = new Point(8, 24);
			this._btn_dm_user2.Size = new Size(110, 28);
			this._btn_dm_user2.Name = "btn_dm_user2";
			this._btn_dm_user2.Text = "ユーザー2";
			this._btn_dm_user2.TabIndex = 0;
			this._btn_dm_user2.UseVisualStyleBackColor = true;
			this._pnl_dm_user2.Controls.Add(this._btn_dm_user2);
			//
			// btn_dm_user1
			//
			this._btn_dm_user1.Location = new Point(8, 24);
			this._btn_dm_user1.Size = new Size(110, 28);
			this._btn_dm_user1.Name = "btn_dm_user1";
			this._btn_dm_user1.Text = "ユーザー1";
			this._btn_dm_user1.TabIndex = 0;
			this._btn_dm_user1.UseVisualStyleBackColor = true;
			this._pnl_dm_user1.Controls.Add(this._btn_dm_user1);
			//
			// btn_dm_unpaid
			//
			this._btn_dm_unpaid.Location = new Point(8, 24);
			this._btn_dm_unpaid.Size = new Size(110, 28);
			this._btn_dm_unpaid.Name = "btn_dm_unpaid";
			this._btn_dm_unpaid.Text = "未収金";
			this._btn_dm_unpaid.TabIndex = 0;
			this._btn_dm_unpaid.UseVisualStyleBackColor = true;
			this._pnl_dm_unpaid_pickup.Controls.Add(this._btn_dm_unpaid);
			//
			// pnl_dm_normal
			//
			this._pnl_dm_normal.Location = new Point(8, 264);
			this._pnl_dm_normal.Size = new Size(480, 230);
			this._pnl_dm_normal.AutoScroll = true;
			this._pnl_dm_normal.Name = "pnl_dm_normal";
			this._pnl_dm_normal.TabIndex = 2;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_normal);
			//
			// Label6
			//
			this._Label6.Location = new Point(8, 24);
			this._Label6.Size = new Size(110, 20);
			this._Label6.Name = "Label6";
			this._Label6.Text = "通常DM";
			this._Label6.TabIndex = 0;
			this._pnl_dm_normal.Controls.Add(this._Label6);
			//
			// btn_dm_normal_new
			//
			this._btn_dm_normal_new.Location = new Point(126, 24);
			this._btn_dm_normal_new.Size = new Size(110, 28);
			this._btn_dm_normal_new.Name = "btn_dm_normal_new";
			this._btn_dm_normal_new.Text = "新規検索";
			this._btn_dm_normal_new.TabIndex = 1;
			this._btn_dm_normal_new.UseVisualStyleBackColor = true;
			this._pnl_dm_normal.Controls.Add(this._btn_dm_normal_new);
			//
			// btn_dm_normal_searched
			//
			this._btn_dm_normal_searched.Location = new Point(244, 24);
			this._btn_dm_normal_searched.Size = new Size(110, 28);
			this._btn_dm_normal_searched.Name = "btn_dm_normal_searched";
			this._btn_dm_normal_searched.Text = "前回検索結果";
			this._btn_dm_normal_searched.TabIndex = 2;
			this._btn_dm_normal_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_normal.Controls.Add(this._btn_dm_normal_searched);
			//
			// pnl_dm_kind
			//
			this._pnl_dm_kind.Location = new Point(498, 264);
			this._pnl_dm_kind.Size = new Size(480, 230);
			this._pnl_dm_kind.AutoScroll = true;
			this._pnl_dm_kind.Name = "pnl_dm_kind";
			this._pnl_dm_kind.TabIndex = 3;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_kind);
			//
			// Label5
			//
			this._Label5.Location = new Point(8, 24);
			this._Label5.Size = new Size(110, 20);
			this._Label5.Name = "Label5";
			this._Label5.Text = "動物種別DM";
			this._Label5.TabIndex = 0;
			this._pnl_dm_kind.Controls.Add(this._Label5);
			//
			// btn_dm_kind_new
			//
			this._btn_dm_kind_new.Location = new Point(126, 24);
			this._btn_dm_kind_new.Size = new Size(110, 28);
			this._btn_dm_kind_new.Name = "btn_dm_kind_new";
			this._btn_dm_kind_new.Text = "新規検索";
			this._btn_dm_kind_new.TabIndex = 1;
			this._btn_dm_kind_new.UseVisualStyleBackColor = true;
			this._pnl_dm_kind.Controls.Add(this._btn_dm_kind_new);
			//
			// btn_dm_kind_searched
			//
			this._btn_dm_kind_searched.Location = new Point(244, 24);
			this._btn_dm_kind_searched.Size = new Size(110, 28);
			this._btn_dm_kind_searched.Name = "btn_dm_kind_searched";
			this._btn_dm_kind_searched.Text = "前回検索結果";
			this._btn_dm_kind_searched.TabIndex = 2;
			this._btn_dm_kind_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_kind.Controls.Add(this._btn_dm_kind_searched);
			//
			// pnl_dm_kyoken
			//
			this._pnl_dm_kyoken.Location = new Point(8, 504);
			this._pnl_dm_kyoken.Size = new Size(480, 230);
			this._pnl_dm_kyoken.AutoScroll = true;
			this._pnl_dm_kyoken.Name = "pnl_dm_kyoken";
			this._pnl_dm_kyoken.TabIndex = 4;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_kyoken);
			//
			// Label7
			//
			this._Label7.Location = new Point(8, 24);
			this._Label7.Size = new Size(110, 20);
			this._Label7.Name = "Label7";
			this._Label7.Text = "狂犬病DM";
			this._Label7.TabIndex = 0;
			this._pnl_dm_kyoken.Controls.Add(this._Label7);
			//
			// btn_dm_ky_issue_new
			//
			this._btn_dm_ky_issue_new.Location = new Point(8, 24);
			this._btn_dm_ky_issue_new.Size = new Size(110, 28);
			this._btn_dm_ky_issue_new.Name = "btn_dm_ky_issue_new";
			this._btn_dm_ky_issue_new.Text = "新規検索";
			this._btn_dm_ky_issue_new.TabIndex = 0;
			this._btn_dm_ky_issue_new.UseVisualStyleBackColor = true;
			this._pnl_dm_ky_issue.Controls.Add(this._btn_dm_ky_issue_new);
			//
			// Label4
			//
			this._Label4.Location = new Point(126, 24);
			this._Label4.Size = new Size(110, 20);
			this._Label4.Name = "Label4";
			this._Label4.Text = "狂犬病交付一覧";
			this._Label4.TabIndex = 1;
			this._pnl_dm_kyoken.Controls.Add(this._Label4);
			//
			// btn_dm_ky_issue_searched
			//
			this._btn_dm_ky_issue_searched.Location = new Point(126, 24);
			this._btn_dm_ky_issue_searched.Size = new Size(110, 28);
			this._btn_dm_ky_issue_searched.Name = "btn_dm_ky_issue_searched";
			this._btn_dm_ky_issue_searched.Text = "前回検索結果";
			this._btn_dm_ky_issue_searched.TabIndex = 1;
			this._btn_dm_ky_issue_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_ky_issue.Controls.Add(this._btn_dm_ky_issue_searched);
			//
			// btn_dm_kyoken_new
			//
			this._btn_dm_kyoken_new.Location = new Point(244, 24);
			this._btn_dm_kyoken_new.Size = new Size(110, 28);
			this._btn_dm_kyoken_new.Name = "btn_dm_kyoken_new";
			this._btn_dm_kyoken_new.Text = "新規検索";
			this._btn_dm_kyoken_new.TabIndex = 2;
			this._btn_dm_kyoken_new.UseVisualStyleBackColor = true;
			this._pnl_dm_kyoken.Controls.Add(this._btn_dm_kyoken_new);
			//
			// btn_dm_kyoken_searched
			//
			this._btn_dm_kyoken_searched.Location = new Point(362, 24);
			this._btn_dm_kyoken_searched.Size = new Size(110, 28);
			this._btn_dm_kyoken_searched.Name = "btn_dm_kyoken_searched";
			this._btn_dm_kyoken_searched.Text = "前回検索結果";
			this._btn_dm_kyoken_searched.TabIndex = 3;
			this._btn_dm_kyoken_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_kyoken.Controls.Add(this._btn_dm_kyoken_searched);
			//
			// pnl_dm_nomi
			//
			this._pnl_dm_nomi.Location = new Point(498, 504);
			this._pnl_dm_nomi.Size = new Size(480, 230);
			this._pnl_dm_nomi.AutoScroll = true;
			this._pnl_dm_nomi.Name = "pnl_dm_nomi";
			this._pnl_dm_nomi.TabIndex = 5;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_nomi);
			//
			// Label3
			//
			this._Label3.Location = new Point(8, 24);
			this._Label3.Size = new Size(110, 20);
			this._Label3.Name = "Label3";
			this._Label3.Text = "ノミDM";
			this._Label3.TabIndex = 0;
			this._pnl_dm_nomi.Controls.Add(this._Label3);
			//
			// btn_dm_nomi_new
			//
			this._btn_dm_nomi_new.Location = new Point(126, 24);
			this._btn_dm_nomi_new.Size = new Size(110, 28);
			this._btn_dm_nomi_new.Name = "btn_dm_nomi_new";
			this._btn_dm_nomi_new.Text = "新規検索";
			this._btn_dm_nomi_new.TabIndex = 1;
			this._btn_dm_nomi_new.UseVisualStyleBackColor = true;
			this._pnl_dm_nomi.Controls.Add(this._btn_dm_nomi_new);
			//
			// btn_dm_nomi_searched
			//
			this._btn_dm_nomi_searched.Location = new Point(244, 24);
			this._btn_dm_nomi_searched.Size = new Size(110, 28);
			this._btn_dm_nomi_searched.Name = "btn_dm_nomi_searched";
			this._btn_dm_nomi_searched.Text = "前回検索結果";
			this._btn_dm_nomi_searched.TabIndex = 2;
			this._btn_dm_nomi_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_nomi.Controls.Add(this._btn_dm_nomi_searched);
			//
			// pnl_dm_vac
			//
			this._pnl_dm_vac.Location = new Point(8, 744);
			this._pnl_dm_vac.Size = new Size(480, 230);
			this._pnl_dm_vac.AutoScroll = true;
			this._pnl_dm_vac.Name = "pnl_dm_vac";
			this._pnl_dm_vac.TabIndex = 6;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_vac);
			//
			// Label2
			//
			this._Label2.Location = new Point(8, 24);
			this._Label2.Size = new Size(110, 20);
			this._Label2.Name = "Label2";
			this._Label2.Text = "ワクチンDM";
			this._Label2.TabIndex = 0;
			this._pnl_dm_vac.Controls.Add(this._Label2);
			//
			// btn_dm_vac_new
			//
			this._btn_dm_vac_new.Location = new Point(126, 24);
			this._btn_dm_vac_new.Size = new Size(110, 28);
			this._btn_dm_vac_new.Name = "btn_dm_vac_new";
			this._btn_dm_vac_new.Text = "新規検索";
			this._btn_dm_vac_new.TabIndex = 1;
			this._btn_dm_vac_new.UseVisualStyleBackColor = true;
			this._pnl_dm_vac.Controls.Add(this._btn_dm_vac_new);
			//
			// btn_dm_vac_searched
			//
			this._btn_dm_vac_searched.Location = new Point(244, 24);
			this._btn_dm_vac_searched.Size = new Size(110, 28);
			this._btn_dm_vac_searched.Name = "btn_dm_vac_searched";
			this._btn_dm_vac_searched.Text = "前回検索結果";
			this._btn_dm_vac_searched.TabIndex = 2;
			this._btn_dm_vac_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_vac.Controls.Add(this._btn_dm_vac_searched);
			//
			// pnl_dm_fila
			//
			this._pnl_dm_fila.Location = new Point(498, 744);
			this._pnl_dm_fila.Size = new Size(480, 230);
			this._pnl_dm_fila.AutoScroll = true;
			this._pnl_dm_fila.Name = "pnl_dm_fila";
			this._pnl_dm_fila.TabIndex = 7;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_fila);
			//
			// Label1
			//
			this._Label1.Location = new Point(8, 24);
			this._Label1.Size = new Size(110, 20);
			this._Label1.Name = "Label1";
			this._Label1.Text = "フィラリアDM";
			this._Label1.TabIndex = 0;
			this._pnl_dm_fila.Controls.Add(this._Label1);
			//
			// btn_dm_fila_new
			//
			this._btn_dm_fila_new.Location = new Point(126, 24);
			this._btn_dm_fila_new.Size = new Size(110, 28);
			this._btn_dm_fila_new.Name = "btn_dm_fila_new";
			this._btn_dm_fila_new.Text = "新規検索";
			this._btn_dm_fila_new.TabIndex = 1;
			this._btn_dm_fila_new.UseVisualStyleBackColor = true;
			this._pnl_dm_fila.Controls.Add(this._btn_dm_fila_new);
			//
			// btn_dm_fila_searched
			//
			this._btn_dm_fila_searched.Location = new Point(244, 24);
			this._btn_dm_fila_searched.Size = new Size(110, 28);
			this._btn_dm_fila_searched.Name = "btn_dm_fila_searched";
			this._btn_dm_fila_searched.Text = "前回検索結果";
			this._btn_dm_fila_searched.TabIndex = 2;
			this._btn_dm_fila_searched.UseVisualStyleBackColor = true;
			this._pnl_dm_fila.Controls.Add(this._btn_dm_fila_searched);
			//
			// gbx_list_select
			//
			this._gbx_list_select.Location = new Point(8, 24);
			this._gbx_list_select.Size = new Size(480, 230);
			this._gbx_list_select.AutoSize = false;
			this._gbx_list_select.Name = "gbx_list_select";
			this._gbx_list_select.Text = "リスト";
			this._gbx_list_select.TabIndex = 0;
			this._C1DockingTabPage4.Controls.Add(this._gbx_list_select);
			//
			// gbx_dm_select
			//
			this._gbx_dm_select.Location = new Point(498, 24);
			this._gbx_dm_select.Size = new Size(480, 230);
			this._gbx_dm_select.AutoSize = false;
			this._gbx_dm_select.Name = "gbx_dm_select";
			this._gbx_dm_select.Text = "DM";
			this._gbx_dm_select.TabIndex = 1;
			this._C1DockingTabPage4.Controls.Add(this._gbx_dm_select);
			//
			// Label9
			//
			this._Label9.Location = new Point(8, 24);
			this._Label9.Size = new Size(110, 20);
			this._Label9.Name = "Label9";
			this._Label9.Text = "";
			this._Label9.TabIndex = 0;
			this._gbx_dm_select.Controls.Add(this._Label9);
			//
			// cbx_dm_dmchecked
			//
			this._cbx_dm_dmchecked.Location = new Point(8, 24);
			this._cbx_dm_dmchecked.Size = new Size(110, 22);
			this._cbx_dm_dmchecked.Name = "cbx_dm_dmchecked";
			this._cbx_dm_dmchecked.Text = "DM送付";
			this._cbx_dm_dmchecked.TabIndex = 0;
			this._pnl_dm_dmchecked.Controls.Add(this._cbx_dm_dmchecked);
			//
			// cbx_dm_custtype
			//
			this._cbx_dm_custtype.Location = new Point(8, 24);
			this._cbx_dm_custtype.Size = new Size(110, 22);
			this._cbx_dm_custtype.Name = "cbx_dm_custtype";
			this._cbx_dm_custtype.Text = "顧客区分";
			this._cbx_dm_custtype.TabIndex = 0;
			this._pnl_dm_custtype.Controls.Add(this._cbx_dm_custtype);
			//
			// cbx_dm_addr
			//
			this._cbx_dm_addr.Location = new Point(8, 24);
			this._cbx_dm_addr.Size = new Size(110, 22);
			this._cbx_dm_addr.Name = "cbx_dm_addr";
			this._cbx_dm_addr.Text = "住所";
			this._cbx_dm_addr.TabIndex = 0;
			this._pnl_dm_addr.Controls.Add(this._cbx_dm_addr);
			//
			// cbx_dm_lastvisit
			//
			this._cbx_dm_lastvisit.Location = new Point(8, 24);
			this._cbx_dm_lastvisit.Size = new Size(110, 22);
			this._cbx_dm_lastvisit.Name = "cbx_dm_lastvisit";
			this._cbx_dm_lastvisit.Text = "最終来院日";
			this._cbx_dm_lastvisit.TabIndex = 0;
			this._pnl_dm_lastvisit.Controls.Add(this._cbx_dm_lastvisit);
			//
			// pnl_dm_addr
			//
			this._pnl_dm_addr.Location = new Point(8, 984);
			this._pnl_dm_addr.Size = new Size(480, 230);
			this._pnl_dm_addr.AutoScroll = true;
			this._pnl_dm_addr.Name = "pnl_dm_addr";
			this._pnl_dm_addr.TabIndex = 8;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_addr);
			//
			// Label10
			//
			this._Label10.Location = new Point(126, 24);
			this._Label10.Size = new Size(110, 20);
			this._Label10.Name = "Label10";
			this._Label10.Text = "";
			this._Label10.TabIndex = 1;
			this._pnl_dm_addr.Controls.Add(this._Label10);
			//
			// tbx_addr
			//
			this._tbx_addr.Location = new Point(244, 24);
			this._tbx_addr.Size = new Size(110, 22);
			this._tbx_addr.Name = "tbx_addr";
			this._tbx_addr.TabIndex = 2;
			this._pnl_dm_addr.Controls.Add(this._tbx_addr);
			//
			// pnl_dm_lastvisit
			//
			this._pnl_dm_lastvisit.Location = new Point(498, 984);
			this._pnl_dm_lastvisit.Size = new Size(480, 230);
			this._pnl_dm_lastvisit.AutoScroll = true;
			this._pnl_dm_lastvisit.Name = "pnl_dm_lastvisit";
			this._pnl_dm_lastvisit.TabIndex = 9;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_lastvisit);
			//
			// btn_lastvisit_begindate
			//
			this._btn_lastvisit_begindate.Location = new Point(126, 24);
			this._btn_lastvisit_begindate.Size = new Size(110, 28);
			this._btn_lastvisit_begindate.Name = "btn_lastvisit_begindate";
			this._btn_lastvisit_begindate.Text = "カレンダー";
			this._btn_lastvisit_begindate.TabIndex = 1;
			this._btn_lastvisit_begindate.UseVisualStyleBackColor = true;
			this._pnl_dm_lastvisit.Controls.Add(this._btn_lastvisit_begindate);
			//
			// tbx_dm_lastvisit_begindate
			//
			this._tbx_dm_lastvisit_begindate.Location = new Point(244, 24);
			this._tbx_dm_lastvisit_begindate.Size = new Size(110, 22);
			this._tbx_dm_lastvisit_begindate.Name = "tbx_dm_lastvisit_begindate";
			this._tbx_dm_lastvisit_begindate.TabIndex = 2;
			this._pnl_dm_lastvisit.Controls.Add(this._tbx_dm_lastvisit_begindate);
			//
			// Label14
			//
			this._Label14.Location = new Point(362, 24);
			this._Label14.Size = new Size(110, 20);
			this._Label14.Name = "Label14";
			this._Label14.Text = "～";
			this._Label14.TabIndex = 3;
			this._pnl_dm_lastvisit.Controls.Add(this._Label14);
			//
			// cbbx_cust_type
			//
			this._cbbx_cust_type.Location = new Point(8, 54);
			this._cbbx_cust_type.Size = new Size(110, 22);
			this._cbbx_cust_type.Name = "cbbx_cust_type";
			this._cbbx_cust_type.TabIndex = 4;
			this._pnl_dm_lastvisit.Controls.Add(this._cbbx_cust_type);
			//
			// Label11
			//
			this._Label11.Location = new Point(126, 54);
			this._Label11.Size = new Size(110, 20);
			this._Label11.Name = "Label11";
			this._Label11.Text = "";
			this._Label11.TabIndex = 5;
			this._pnl_dm_lastvisit.Controls.Add(this._Label11);
			//
			// cbbx_dm
			//
			this._cbbx_dm.Location = new Point(244, 54);
			this._cbbx_dm.Size = new Size(110, 22);
			this._cbbx_dm.Name = "cbbx_dm";
			this._cbbx_dm.TabIndex = 6;
			this._pnl_dm_lastvisit.Controls.Add(this._cbbx_dm);
			//
			// pnl_dm_custtype
			//
			this._pnl_dm_custtype.Location = new Point(8, 1224);
			this._pnl_dm_custtype.Size = new Size(480, 230);
			this._pnl_dm_custtype.AutoScroll = true;
			this._pnl_dm_custtype.Name = "pnl_dm_custtype";
			this._pnl_dm_custtype.TabIndex = 10;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_custtype);
			//
			// pnl_dm_dmchecked
			//
			this._pnl_dm_dmchecked.Location = new Point(498, 1224);
			this._pnl_dm_dmchecked.Size = new Size(480, 230);
			this._pnl_dm_dmchecked.AutoScroll = true;
			this._pnl_dm_dmchecked.Name = "pnl_dm_dmchecked";
			this._pnl_dm_dmchecked.TabIndex = 11;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_dmchecked);
			//
			// cbbx_lastvisit_enddate
			//
			this._cbbx_lastvisit_enddate.Location = new Point(126, 24);
			this._cbbx_lastvisit_enddate.Size = new Size(110, 22);
			this._cbbx_lastvisit_enddate.Name = "cbbx_lastvisit_enddate";
			this._cbbx_lastvisit_enddate.TabIndex = 1;
			this._pnl_dm_dmchecked.Controls.Add(this._cbbx_lastvisit_enddate);
			//
			// cbx_orderby_priority_postcode
			//
			this._cbx_orderby_priority_postcode.Location = new Point(244, 24);
			this._cbx_orderby_priority_postcode.Size = new Size(110, 22);
			this._cbx_orderby_priority_postcode.Name = "cbx_orderby_priority_postcode";
			this._cbx_orderby_priority_postcode.Text = "郵便番号を優先";
			this._cbx_orderby_priority_postcode.TabIndex = 2;
			this._pnl_dm_dmchecked.Controls.Add(this._cbx_orderby_priority_postcode);
			//
			// rbtn_orderby_date
			//
			this._rbtn_orderby_date.Location = new Point(362, 24);
			this._rbtn_orderby_date.Size = new Size(110, 22);
			this._rbtn_orderby_date.Name = "rbtn_orderby_date";
			this._rbtn_orderby_date.Text = "日付順";
			this._rbtn_orderby_date.TabIndex = 3;
			this._pnl_dm_dmchecked.Controls.Add(this._rbtn_orderby_date);
			//
			// rbtn_dm_orderby_furigana
			//
			this._rbtn_dm_orderby_furigana.Location = new Point(8, 54);
			this._rbtn_dm_orderby_furigana.Size = new Size(110, 22);
			this._rbtn_dm_orderby_furigana.Name = "rbtn_dm_orderby_furigana";
			this._rbtn_dm_orderby_furigana.Text = "フリガナ順";
			this._rbtn_dm_orderby_furigana.TabIndex = 4;
			this._pnl_dm_dmchecked.Controls.Add(this._rbtn_dm_orderby_furigana);
			//
			// rbtn_dm_orderby_karte_no
			//
			this._rbtn_dm_orderby_karte_no.Location = new Point(126, 54);
			this._rbtn_dm_orderby_karte_no.Size = new Size(110, 22);
			this._rbtn_dm_orderby_karte_no.Name = "rbtn_dm_orderby_karte_no";
			this._rbtn_dm_orderby_karte_no.Text = "カルテ番号順";
			this._rbtn_dm_orderby_karte_no.TabIndex = 5;
			this._pnl_dm_dmchecked.Controls.Add(this._rbtn_dm_orderby_karte_no);
			//
			// tbx_dm_lastvisit_enddate
			//
			this._tbx_dm_lastvisit_enddate.Location = new Point(362, 54);
			this._tbx_dm_lastvisit_enddate.Size = new Size(110, 22);
			this._tbx_dm_lastvisit_enddate.Name = "tbx_dm_lastvisit_enddate";
			this._tbx_dm_lastvisit_enddate.TabIndex = 7;
			this._pnl_dm_lastvisit.Controls.Add(this._tbx_dm_lastvisit_enddate);
			//
			// Panel2
			//
			this._Panel2.Location = new Point(8, 264);
			this._Panel2.Size = new Size(480, 230);
			this._Panel2.AutoScroll = true;
			this._Panel2.Name = "Panel2";
			this._Panel2.TabIndex = 2;
			this._C1DockingTabPage4.Controls.Add(this._Panel2);
			//
			// Label12
			//
			this._Label12.Location = new Point(8, 24);
			this._Label12.Size = new Size(110, 20);
			this._Label12.Name = "Label12";
			this._Label12.Text = "";
			this._Label12.TabIndex = 0;
			this._Panel2.Controls.Add(this._Label12);
			//
			// Panel9
			//
			this._Panel9.Location = new Point(498, 264);
			this._Panel9.Size = new Size(480, 230);
			this._Panel9.AutoScroll = true;
			this._Panel9.Name = "Panel9";
			this._Panel9.TabIndex = 3;
			this._C1DockingTabPage4.Controls.Add(this._Panel9);
			//
			// lbl_dm_searchcount
			//
			this._lbl_dm_searchcount.Location = new Point(8, 24);
			this._lbl_dm_searchcount.Size = new Size(110, 20);
			this._lbl_dm_searchcount.Name = "lbl_dm_searchcount";
			this._lbl_dm_searchcount.Text = "";
			this._lbl_dm_searchcount.TabIndex = 0;
			this._Panel9.Controls.Add(this._lbl_dm_searchcount);
			//
			// lbl_dm_title
			//
			this._lbl_dm_title.Location = new Point(126, 24);
			this._lbl_dm_title.Size = new Size(110, 20);
			this._lbl_dm_title.Name = "lbl_dm_title";
			this._lbl_dm_title.Text = "";
			this._lbl_dm_title.TabIndex = 1;
			this._Panel9.Controls.Add(this._lbl_dm_title);
			//
			// pnl_search_type
			//
			this._pnl_search_type.Location = new Point(8, 504);
			this._pnl_search_type.Size = new Size(480, 230);
			this._pnl_search_type.AutoScroll = true;
			this._pnl_search_type.Name = "pnl_search_type";
			this._pnl_search_type.TabIndex = 4;
			this._C1DockingTabPage4.Controls.Add(this._pnl_search_type);
			//
			// c1tab_dm_search_type
			//
			this._c1tab_dm_search_type.Location = new Point(8, 24);
			this._c1tab_dm_search_type.Size = new Size(500, 260);
			this._c1tab_dm_search_type.Name = "c1tab_dm_search_type";
			this._c1tab_dm_search_type.TabIndex = 0;
			this._pnl_search_type.Controls.Add(this._c1tab_dm_search_type);
			//
			// C1DockingTabPage5
			//
			this._C1DockingTabPage5.Name = "C1DockingTabPage5";
			this._C1DockingTabPage5.Text = "フィラリア";
			this._C1DockingTabPage5.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage5);
			//
			// C1DockingTabPage6
			//
			this._C1DockingTabPage6.Name = "C1DockingTabPage6";
			this._C1DockingTabPage6.Text = "ワクチン";
			this._C1DockingTabPage6.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage6);
			//
			// C1DockingTabPage7
			//
			this._C1DockingTabPage7.Name = "C1DockingTabPage7";
			this._C1DockingTabPage7.Text = "ノミ";
			this._C1DockingTabPage7.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage7);
			//
			// C1DockingTabPage8
			//
			this._C1DockingTabPage8.Name = "C1DockingTabPage8";
			this._C1DockingTabPage8.Text = "狂犬病";
			this._C1DockingTabPage8.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage8);
			//
			// C1DockingTabPage9
			//
			this._C1DockingTabPage9.Name = "C1DockingTabPage9";
			this._C1DockingTabPage9.Text = "狂犬病交付一覧";
			this._C1DockingTabPage9.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage9);
			//
			// cbbx_dm_petrange
			//
			this._cbbx_dm_petrange.Location = new Point(8, 24);
			this._cbbx_dm_petrange.Size = new Size(110, 22);
			this._cbbx_dm_petrange.Name = "cbbx_dm_petrange";
			this._cbbx_dm_petrange.TabIndex = 0;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_dm_petrange);
			//
			// cbx_dm_petrange
			//
			this._cbx_dm_petrange.Location = new Point(126, 24);
			this._cbx_dm_petrange.Size = new Size(110, 22);
			this._cbx_dm_petrange.Name = "cbx_dm_petrange";
			this._cbx_dm_petrange.Text = "対象動物";
			this._cbx_dm_petrange.TabIndex = 1;
			this._pnl_dm_petrange.Controls.Add(this._cbx_dm_petrange);
			//
			// Label13
			//
			this._Label13.Location = new Point(8, 24);
			this._Label13.Size = new Size(110, 20);
			this._Label13.Name = "Label13";
			this._Label13.Text = "～";
			this._Label13.TabIndex = 0;
			this._C1DockingTabPage9.Controls.Add(this._Label13);
			//
			// btn_dm_petrange_enddate
			//
			this._btn_dm_petrange_enddate.Location = new Point(244, 24);
			this._btn_dm_petrange_enddate.Size = new Size(110, 28);
			this._btn_dm_petrange_enddate.Name = "btn_dm_petrange_enddate";
			this._btn_dm_petrange_enddate.Text = "カレンダー";
			this._btn_dm_petrange_enddate.TabIndex = 2;
			this._btn_dm_petrange_enddate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_dm_petrange_enddate);
			//
			// btn_dm_petrange_begindate
			//
			this._btn_dm_petrange_begindate.Location = new Point(362, 24);
			this._btn_dm_petrange_begindate.Size = new Size(110, 28);
			this._btn_dm_petrange_begindate.Name = "btn_dm_petrange_begindate";
			this._btn_dm_petrange_begindate.Text = "カレンダー";
			this._btn_dm_petrange_begindate.TabIndex = 3;
			this._btn_dm_petrange_begindate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_dm_petrange_begindate);
			//
			// tbx_dm_petrange_enddate
			//
			this._tbx_dm_petrange_enddate.Location = new Point(8, 54);
			this._tbx_dm_petrange_enddate.Size = new Size(110, 22);
			this._tbx_dm_petrange_enddate.Name = "tbx_dm_petrange_enddate";
			this._tbx_dm_petrange_enddate.TabIndex = 4;
			this._pnl_dm_petrange.Controls.Add(this._tbx_dm_petrange_enddate);
			//
			// tbx_dm_petrange_begindate
			//
			this._tbx_dm_petrange_begindate.Location = new Point(126, 54);
			this._tbx_dm_petrange_begindate.Size = new Size(110, 22);
			this._tbx_dm_petrange_begindate.Name = "tbx_dm_petrange_begindate";
			this._tbx_dm_petrange_begindate.TabIndex = 5;
			this._pnl_dm_petrange.Controls.Add(this._tbx_dm_petrange_begindate);
			//
			// gbx_fila_searchrange
			//
			this._gbx_fila_searchrange.Location = new Point(498, 24);
			this._gbx_fila_searchrange.Size = new Size(480, 230);
			this._gbx_fila_searchrange.AutoSize = false;
			this._gbx_fila_searchrange.Name = "gbx_fila_searchrange";
			this._gbx_fila_searchrange.Text = "検索範囲";
			this._gbx_fila_searchrange.TabIndex = 1;
			this._C1DockingTabPage9.Controls.Add(this._gbx_fila_searchrange);
			//
			// gbx_fila_petkind
			//
			this._gbx_fila_petkind.Location = new Point(8, 264);
			this._gbx_fila_petkind.Size = new Size(480, 230);
			this._gbx_fila_petkind.AutoSize = false;
			this._gbx_fila_petkind.Name = "gbx_fila_petkind";
			this._gbx_fila_petkind.Text = "動物種";
			this._gbx_fila_petkind.TabIndex = 2;
			this._C1DockingTabPage9.Controls.Add(this._gbx_fila_petkind);
			//
			// cbx_fila_kind_other
			//
			this._cbx_fila_kind_other.Location = new Point(8, 24);
			this._cbx_fila_kind_other.Size = new Size(110, 22);
			this._cbx_fila_kind_other.Name = "cbx_fila_kind_other";
			this._cbx_fila_kind_other.Text = "その他";
			this._cbx_fila_kind_other.TabIndex = 0;
			this._gbx_fila_petkind.Controls.Add(this._cbx_fila_kind_other);
			//
			// cbx_fila_kind_cat
			//
			this._cbx_fila_kind_cat.Location = new Point(126, 24);
			this._cbx_fila_kind_cat.Size = new Size(110, 22);
			this._cbx_fila_kind_cat.Name = "cbx_fila_kind_cat";
			this._cbx_fila_kind_cat.Text = "猫";
			this._cbx_fila_kind_cat.TabIndex = 1;
			this._gbx_fila_petkind.Controls.Add(this._cbx_fila_kind_cat);
			//
			// cbx_fila_kind_dog
			//
			this._cbx_fila_kind_dog.Location = new Point(244, 24);
			this._cbx_fila_kind_dog.Size = new Size(110, 22);
			this._cbx_fila_kind_dog.Name = "cbx_fila_kind_dog";
			this._cbx_fila_kind_dog.Text = "犬";
			this._cbx_fila_kind_dog.TabIndex = 2;
			this._gbx_fila_petkind.Controls.Add(this._cbx_fila_kind_dog);
			//
			// lbl_fila_msg
			//
			this._lbl_fila_msg.Location = new Point(362, 24);
			this._lbl_fila_msg.Size = new Size(110, 20);
			this._lbl_fila_msg.Name = "lbl_fila_msg";
			this._lbl_fila_msg.Text = "";
			this._lbl_fila_msg.TabIndex = 3;
			this._gbx_fila_petkind.Controls.Add(this._lbl_fila_msg);
			//
			// pnl_fila_daterange
			//
			this._pnl_fila_daterange.Location = new Point(498, 264);
			this._pnl_fila_daterange.Size = new Size(480, 230);
			this._pnl_fila_daterange.AutoScroll = true;
			this._pnl_fila_daterange.Name = "pnl_fila_daterange";
			this._pnl_fila_daterange.TabIndex = 3;
			this._C1DockingTabPage9.Controls.Add(this._pnl_fila_daterange);
			//
			// Label16
			//
			this._Label16.Location = new Point(8, 24);
			this._Label16.Size = new Size(110, 20);
			this._Label16.Name = "Label16";
			this._Label16.Text = "～";
			this._Label16.TabIndex = 0;
			this._pnl_fila_daterange.Controls.Add(this._Label16);
			//
			// btn_fila_enddate
			//
			this._btn_fila_enddate.Location = new Point(126, 24);
			this._btn_fila_enddate.Size = new Size(110, 28);
			this._btn_fila_enddate.Name = "btn_fila_enddate";
			this._btn_fila_enddate.Text = "カレンダー";
			this._btn_fila_enddate.TabIndex = 1;
			this._btn_fila_enddate.UseVisualStyleBackColor = true;
			this._pnl_fila_daterange.Controls.Add(this._btn_fila_enddate);
			//
			// btn_fila_begindate
			//
			this._btn_fila_begindate.Location = new Point(244, 24);
			this._btn_fila_begindate.Size = new Size(110, 28);
			this._btn_fila_begindate.Name = "btn_fila_begindate";
			this._btn_fila_begindate.Text = "カレンダー";
			this._btn_fila_begindate.TabIndex = 2;
			this._btn_fila_begindate.UseVisualStyleBackColor = true;
			this._pnl_fila_daterange.Controls.Add(this._btn_fila_begindate);
			//
			// tbx_fila_enddate
			//
			this._tbx_fila_enddate.Location = new Point(362, 24);
			this._tbx_fila_enddate.Size = new Size(110, 22);
			this._tbx_fila_enddate.Name = "tbx_fila_enddate";
			this._tbx_fila_enddate.TabIndex = 3;
			this._pnl_fila_daterange.Controls.Add(this._tbx_fila_enddate);
			//
			// tbx_fila_begindate
			//
			this._tbx_fila_begindate.Location = new Point(8, 54);
			this._tbx_fila_begindate.Size = new Size(110, 22);
			this._tbx_fila_begindate.Name = "tbx_fila_begindate";
			this._tbx_fila_begindate.TabIndex = 4;
			this._pnl_fila_daterange.Controls.Add(this._tbx_fila_begindate);
			//
			// cbx_fila_contain_none_medic
			//
			this._cbx_fila_contain_none_medic.Location = new Point(126, 54);
			this._cbx_fila_contain_none_medic.Size = new Size(110, 22);
			this._cbx_fila_contain_none_medic.Name = "cbx_fila_contain_none_medic";
			this._cbx_fila_contain_none_medic.Text = "未投薬を含む";
			this._cbx_fila_contain_none_medic.TabIndex = 5;
			this._pnl_fila_daterange.Controls.Add(this._cbx_fila_contain_none_medic);
			//
			// GroupBox6
			//
			this._GroupBox6.Location = new Point(8, 504);
			this._GroupBox6.Size = new Size(480, 230);
			this._GroupBox6.AutoSize = false;
			this._GroupBox6.Name = "GroupBox6";
			this._GroupBox6.Text = "";
			this._GroupBox6.TabIndex = 4;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox6);
			//
			// GroupBox10
			//
			this._GroupBox10.Location = new Point(498, 504);
			this._GroupBox10.Size = new Size(480, 230);
			this._GroupBox10.AutoSize = false;
			this._GroupBox10.Name = "GroupBox10";
			this._GroupBox10.Text = "";
			this._GroupBox10.TabIndex = 5;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox10);
			//
			// lbl_vac_msg
			//
			this._lbl_vac_msg.Location = new Point(8, 24);
			this._lbl_vac_msg.Size = new Size(110, 20);
			this._lbl_vac_msg.Name = "lbl_vac_msg";
			this._lbl_vac_msg.Text = "";
			this._lbl_vac_msg.TabIndex = 0;
			this._GroupBox10.Controls.Add(this._lbl_vac_msg);
			//
			// pnl_vac_daterange
			//
			this._pnl_vac_daterange.Location = new Point(8, 744);
			this._pnl_vac_daterange.Size = new Size(480, 230);
			this._pnl_vac_daterange.AutoScroll = true;
			this._pnl_vac_daterange.Name = "pnl_vac_daterange";
			this._pnl_vac_daterange.TabIndex = 6;
			this._C1DockingTabPage9.Controls.Add(this._pnl_vac_daterange);
			//
			// Label19
			//
			this._Label19.Location = new Point(8, 24);
			this._Label19.Size = new Size(110, 20);
			this._Label19.Name = "Label19";
			this._Label19.Text = "～";
			this._Label19.TabIndex = 0;
			this._pnl_vac_daterange.Controls.Add(this._Label19);
			//
			// btn_vac_enddate
			//
			this._btn_vac_enddate.Location = new Point(126, 24);
			this._btn_vac_enddate.Size = new Size(110, 28);
			this._btn_vac_enddate.Name = "btn_vac_enddate";
			this._btn_vac_enddate.Text = "カレンダー";
			this._btn_vac_enddate.TabIndex = 1;
			this._btn_vac_enddate.UseVisualStyleBackColor = true;
			this._pnl_vac_daterange.Controls.Add(this._btn_vac_enddate);
			//
			// btn_vac_begindate
			//
			this._btn_vac_begindate.Location = new Point(244, 24);
			this._btn_vac_begindate.Size = new Size(110, 28);
			this._btn_vac_begindate.Name = "btn_vac_begindate";
			this._btn_vac_begindate.Text = "カレンダー";
			this._btn_vac_begindate.TabIndex = 2;
			this._btn_vac_begindate.UseVisualStyleBackColor = true;
			this._pnl_vac_daterange.Controls.Add(this._btn_vac_begindate);
			//
			// tbx_vac_enddate
			//
			this._tbx_vac_enddate.Location = new Point(362, 24);
			this._tbx_vac_enddate.Size = new Size(110, 22);
			this._tbx_vac_enddate.Name = "tbx_vac_enddate";
			this._tbx_vac_enddate.TabIndex = 3;
			this._pnl_vac_daterange.Controls.Add(this._tbx_vac_enddate);
			//
			// tbx_vac_begindate
			//
			this._tbx_vac_begindate.Location = new Point(8, 54);
			this._tbx_vac_begindate.Size = new Size(110, 22);
			this._tbx_vac_begindate.Name = "tbx_vac_begindate";
			this._tbx_vac_begindate.TabIndex = 4;
			this._pnl_vac_daterange.Controls.Add(this._tbx_vac_begindate);
			//
			// GroupBox11
			//
			this._GroupBox11.Location = new Point(498, 744);
			this._GroupBox11.Size = new Size(480, 230);
			this._GroupBox11.AutoSize = false;
			this._GroupBox11.Name = "GroupBox11";
			this._GroupBox11.Text = "動物種";
			this._GroupBox11.TabIndex = 7;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox11);
			//
			// cbx_vac_kind_other
			//
			this._cbx_vac_kind_other.Location = new Point(8, 24);
			this._cbx_vac_kind_other.Size = new Size(110, 22);
			this._cbx_vac_kind_other.Name = "cbx_vac_kind_other";
			this._cbx_vac_kind_other.Text = "その他";
			this._cbx_vac_kind_other.TabIndex = 0;
			this._GroupBox11.Controls.Add(this._cbx_vac_kind_other);
			//
			// cbx_vac_kind_cat
			//
			this._cbx_vac_kind_cat.Location = new Point(126, 24);
			this._cbx_vac_kind_cat.Size = new Size(110, 22);
			this._cbx_vac_kind_cat.Name = "cbx_vac_kind_cat";
			this._cbx_vac_kind_cat.Text = "猫";
			this._cbx_vac_kind_cat.TabIndex = 1;
			this._GroupBox11.Controls.Add(this._cbx_vac_kind_cat);
			//
			// cbx_vac_kind_dog
			//
			this._cbx_vac_kind_dog.Location = new Point(244, 24);
			this._cbx_vac_kind_dog.Size = new Size(110, 22);
			this._cbx_vac_kind_dog.Name = "cbx_vac_kind_dog";
			this._cbx_vac_kind_dog.Text = "犬";
			this._cbx_vac_kind_dog.TabIndex = 2;
			this._GroupBox11.Controls.Add(this._cbx_vac_kind_dog);
			//
			// gbx_nomi_type
			//
			this._gbx_nomi_type.Location = new Point(8, 984);
			this._gbx_nomi_type.Size = new Size(480, 230);
			this._gbx_nomi_type.AutoSize = false;
			this._gbx_nomi_type.Name = "gbx_nomi_type";
			this._gbx_nomi_type.Text = "種類";
			this._gbx_nomi_type.TabIndex = 8;
			this._C1DockingTabPage9.Controls.Add(this._gbx_nomi_type);
			//
			// GroupBox13
			//
			this._GroupBox13.Location = new Point(498, 984);
			this._GroupBox13.Size = new Size(480, 230);
			this._GroupBox13.AutoSize = false;
			this._GroupBox13.Name = "GroupBox13";
			this._GroupBox13.Text = "";
			this._GroupBox13.TabIndex = 9;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox13);
			//
			// cbx_nomi_contain_none_medic
			//
			this._cbx_nomi_contain_none_medic.Location = new Point(8, 24);
			this._cbx_nomi_contain_none_medic.Size = new Size(110, 22);
			this._cbx_nomi_contain_none_medic.Name = "cbx_nomi_contain_none_medic";
			this._cbx_nomi_contain_none_medic.Text = "未投薬を含む";
			this._cbx_nomi_contain_none_medic.TabIndex = 0;
			this._GroupBox13.Controls.Add(this._cbx_nomi_contain_none_medic);
			//
			// lbl_nomi_msg
			//
			this._lbl_nomi_msg.Location = new Point(126, 24);
			this._lbl_nomi_msg.Size = new Size(110, 20);
			this._lbl_nomi_msg.Name = "lbl_nomi_msg";
			this._lbl_nomi_msg.Text = "";
			this._lbl_nomi_msg.TabIndex = 1;
			this._GroupBox13.Controls.Add(this._lbl_nomi_msg);
			//
			// pnl_nomi_daterange
			//
			this._pnl_nomi_daterange.Location = new Point(8, 1224);
			this._pnl_nomi_daterange.Size = new Size(480, 230);
			this._pnl_nomi_daterange.AutoScroll = true;
			this._pnl_nomi_daterange.Name = "pnl_nomi_daterange";
			this._pnl_nomi_daterange.TabIndex = 10;
			this._C1DockingTabPage9.Controls.Add(this._pnl_nomi_daterange);
			//
			// Label23
			//
			this._Label23.Location = new Point(8, 24);
			this._Label23.Size = new Size(110, 20);
			this._Label23.Name = "Label23";
			this._Label23.Text = "～";
			this._Label23.TabIndex = 0;
			this._pnl_nomi_daterange.Controls.Add(this._Label23);
			//
			// btn_nomi_enddate
			//
			this._btn_nomi_enddate.Location = new Point(126, 24);
			this._btn_nomi_enddate.Size = new Size(110, 28);
			this._btn_nomi_enddate.Name = "btn_nomi_enddate";
			this._btn_nomi_enddate.Text = "カレンダー";
			this._btn_nomi_enddate.TabIndex = 1;
			this._btn_nomi_enddate.UseVisualStyleBackColor = true;
			this._pnl_nomi_daterange.Controls.Add(this._btn_nomi_enddate);
			//
			// btn_nomi_begindate
			//
			this._btn_nomi_begindate.Location = new Point(244, 24);
			this._btn_nomi_begindate.Size = new Size(110, 28);
			this._btn_nomi_begindate.Name = "btn_nomi_begindate";
			this._btn_nomi_begindate.Text = "カレンダー";
			this._btn_nomi_begindate.TabIndex = 2;
			this._btn_nomi_begindate.UseVisualStyleBackColor = true;
			this._pnl_nomi_daterange.Controls.Add(this._btn_nomi_begindate);
			//
			// tbx_nomi_enddate
			//
			this._tbx_nomi_enddate.Location = new Point(362, 24);
			this._tbx_nomi_enddate.Size = new Size(110, 22);
			this._tbx_nomi_enddate.Name = "tbx_nomi_enddate";
			this._tbx_nomi_enddate.TabIndex = 3;
			this._pnl_nomi_daterange.Controls.Add(this._tbx_nomi_enddate);
			//
			// tbx_nomi_begindate
			//
			this._tbx_nomi_begindate.Location = new Point(8, 54);
			this._tbx_nomi_begindate.Size = new Size(110, 22);
			this._tbx_nomi_begindate.Name = "tbx_nomi_begindate";
			this._tbx_nomi_begindate.TabIndex = 4;
			this._pnl_nomi_daterange.Controls.Add(this._tbx_nomi_begindate);
			//
			// GroupBox14
			//
			this._GroupBox14.Location = new Point(498, 1224);
			this._GroupBox14.Size = new Size(480, 230);
			this._GroupBox14.AutoSize = false;
			this._GroupBox14.Name = "GroupBox14";
			this._GroupBox14.Text = "動物種";
			this._GroupBox14.TabIndex = 11;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox14);
			//
			// cbx_nomi_kind_other
			//
			this._cbx_nomi_kind_other.Location = new Point(8, 24);
			this._cbx_nomi_kind_other.Size = new Size(110, 22);
			this._cbx_nomi_kind_other.Name = "cbx_nomi_kind_other";
			this._cbx_nomi_kind_other.Text = "その他";
			this._cbx_nomi_kind_other.TabIndex = 0;
			this._GroupBox14.Controls.Add(this._cbx_nomi_kind_other);
			//
			// cbx_nomi_kind_cat
			//
			this._cbx_nomi_kind_cat.Location = new Point(126, 24);
			this._cbx_nomi_kind_cat.Size = new Size(110, 22);
			this._cbx_nomi_kind_cat.Name = "cbx_nomi_kind_cat";
			this._cbx_nomi_kind_cat.Text = "猫";
			this._cbx_nomi_kind_cat.TabIndex = 1;
			this._GroupBox14.Controls.Add(this._cbx_nomi_kind_cat);
			//
			// cbx_nomi_kind_dog
			//
			this._cbx_nomi_kind_dog.Location = new Point(244, 24);
			this._cbx_nomi_kind_dog.Size = new Size(110, 22);
			this._cbx_nomi_kind_dog.Name = "cbx_nomi_kind_dog";
			this._cbx_nomi_kind_dog.Text = "犬";
			this._cbx_nomi_kind_dog.TabIndex = 2;
			this._GroupBox14.Controls.Add(this._cbx_nomi_kind_dog);
			//
			// GroupBox15
			//
			this._GroupBox15.Location = new Point(8, 1464);
			this._GroupBox15.Size = new Size(480, 230);
			this._GroupBox15.AutoSize = false;
			this._GroupBox15.Name = "GroupBox15";
			this._GroupBox15.Text = "";
			this._GroupBox15.TabIndex = 12;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox15);
			//
			// GroupBox16
			//
			this._GroupBox16.Location = new Point(498, 1464);
			this._GroupBox16.Size = new Size(480, 230);
			this._GroupBox16.AutoSize = false;
			this._GroupBox16.Name = "GroupBox16";
			this._GroupBox16.Text = "";
			this._GroupBox16.TabIndex = 13;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox16);
			//
			// lbl_kyoken_msg
			//
			this._lbl_kyoken_msg.Location = new Point(8, 24);
			this._lbl_kyoken_msg.Size = new Size(110, 20);
			this._lbl_kyoken_msg.Name = "lbl_kyoken_msg";
			this._lbl_kyoken_msg.Text = "";
			this._lbl_kyoken_msg.TabIndex = 0;
			this._GroupBox16.Controls.Add(this._lbl_kyoken_msg);
			//
			// rbtn_kyoken_deputy
			//
			this._rbtn_kyoken_deputy.Location = new Point(8, 24);
			this._rbtn_kyoken_deputy.Size = new Size(110, 22);
			this._rbtn_kyoken_deputy.Name = "rbtn_kyoken_deputy";
			this._rbtn_kyoken_deputy.Text = "代行あり";
			this._rbtn_kyoken_deputy.TabIndex = 0;
			this._gbx_kyoken_deputy.Controls.Add(this._rbtn_kyoken_deputy);
			//
			// rbtn_kyoken_both
			//
			this._rbtn_kyoken_both.Location = new Point(126, 24);
			this._rbtn_kyoken_both.Size = new Size(110, 22);
			this._rbtn_kyoken_both.Name = "rbtn_kyoken_both";
			this._rbtn_kyoken_both.Text = "両方";
			this._rbtn_kyoken_both.TabIndex = 1;
			this._GroupBox16.Controls.Add(this._rbtn_kyoken_both);
			//
			// pnl_kyoken_daterange
			//
			this._pnl_kyoken_daterange.Location = new Point(8, 1704);
			this._pnl_kyoken_daterange.Size = new Size(480, 230);
			this._pnl_kyoken_daterange.AutoScroll = true;
			this._pnl_kyoken_daterange.Name = "pnl_kyoken_daterange";
			this._pnl_kyoken_daterange.TabIndex = 14;
			this._C1DockingTabPage9.Controls.Add(this._pnl_kyoken_daterange);
			//
			// Label27
			//
			this._Label27.Location = new Point(8, 24);
			this._Label27.Size = new Size(110, 20);
			this._Label27.Name = "Label27";
			this._Label27.Text = "～";
			this._Label27.TabIndex = 0;
			this._pnl_kyoken_daterange.Controls.Add(this._Label27);
			//
			// btn_kyoken_enddate
			//
			this._btn_kyoken_enddate.Location = new Point(126, 24);
			this._btn_kyoken_enddate.Size = new Size(110, 28);
			this._btn_kyoken_enddate.Name = "btn_kyoken_enddate";
			this._btn_kyoken_enddate.Text = "カレンダー";
			this._btn_kyoken_enddate.TabIndex = 1;
			this._btn_kyoken_enddate.UseVisualStyleBackColor = true;
			this._pnl_kyoken_daterange.Controls.Add(this._btn_kyoken_enddate);
			//
			// btn_kyoken_begindate
			//
			this._btn_kyoken_begindate.Location = new Point(244, 24);
			this._btn_kyoken_begindate.Size = new Size(110, 28);
			this._btn_kyoken_begindate.Name = "btn_kyoken_begindate";
			this._btn_kyoken_begindate.Text = "カレンダー";
			this._btn_kyoken_begindate.TabIndex = 2;
			this._btn_kyoken_begindate.UseVisualStyleBackColor = true;
			this._pnl_kyoken_daterange.Controls.Add(this._btn_kyoken_begindate);
			//
			// tbx_kyoken_enddate
			//
			this._tbx_kyoken_enddate.Location = new Point(362, 24);
			this._tbx_kyoken_enddate.Size = new Size(110, 22);
			this._tbx_kyoken_enddate.Name = "tbx_kyoken_enddate";
			this._tbx_kyoken_enddate.TabIndex = 3;
			this._pnl_kyoken_daterange.Controls.Add(this._tbx_kyoken_enddate);
			//
			// tbx_kyoken_begindate
			//
			this._tbx_kyoken_begindate.Location = new Point(8, 54);
			this._tbx_kyoken_begindate.Size = new Size(110, 22);
			this._tbx_kyoken_begindate.Name = "tbx_kyoken_begindate";
			this._tbx_kyoken_begindate.TabIndex = 4;
			this._pnl_kyoken_daterange.Controls.Add(this._tbx_kyoken_begindate);
			//
			// GroupBox17
			//
			this._GroupBox17.Location = new Point(498, 1704);
			this._GroupBox17.Size = new Size(480, 230);
			this._GroupBox17.AutoSize = false;
			this._GroupBox17.Name = "GroupBox17";
			this._GroupBox17.Text = "動物種";
			this._GroupBox17.TabIndex = 15;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox17);
			//
			// cbx_kyoken_kind_other
			//
			this._cbx_kyoken_kind_other.Location = new Point(8, 24);
			this._cbx_kyoken_kind_other.Size = new Size(110, 22);
			this._cbx_kyoken_kind_other.Name = "cbx_kyoken_kind_other";
			this._cbx_kyoken_kind_other.Text = "その他";
			this._cbx_kyoken_kind_other.TabIndex = 0;
			this._GroupBox17.Controls.Add(this._cbx_kyoken_kind_other);
			//
			// cbx_kyoken_kind_dog
			//
			this._cbx_kyoken_kind_dog.Location = new Point(126, 24);
			this._cbx_kyoken_kind_dog.Size = new Size(110, 22);
			this._cbx_kyoken_kind_dog.Name = "cbx_kyoken_kind_dog";
			this._cbx_kyoken_kind_dog.Text = "犬";
			this._cbx_kyoken_kind_dog.TabIndex = 1;
			this._GroupBox17.Controls.Add(this._cbx_kyoken_kind_dog);
			//
			// GroupBox18
			//
			this._GroupBox18.Location = new Point(8, 1944);
			this._GroupBox18.Size = new Size(480, 230);
			this._GroupBox18.AutoSize = false;
			this._GroupBox18.Name = "GroupBox18";
			this._GroupBox18.Text = "";
			this._GroupBox18.TabIndex = 16;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox18);
			//
			// GroupBox19
			//
			this._GroupBox19.Location = new Point(498, 1944);
			this._GroupBox19.Size = new Size(480, 230);
			this._GroupBox19.AutoSize = false;
			this._GroupBox19.Name = "GroupBox19";
			this._GroupBox19.Text = "";
			this._GroupBox19.TabIndex = 17;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox19);
			//
			// GroupBox20
			//
			this._GroupBox20.Location = new Point(8, 2184);
			this._GroupBox20.Size = new Size(480, 230);
			this._GroupBox20.AutoSize = false;
			this._GroupBox20.Name = "GroupBox20";
			this._GroupBox20.Text = "動物種";
			this._GroupBox20.TabIndex = 18;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox20);
			//
			// cbx_petkind_breed
			//
			this._cbx_petkind_breed.Location = new Point(8, 24);
			this._cbx_petkind_breed.Size = new Size(110, 22);
			this._cbx_petkind_breed.Name = "cbx_petkind_breed";
			this._cbx_petkind_breed.Text = "品種";
			this._cbx_petkind_breed.TabIndex = 0;
			this._gbx_petkind_breed.Controls.Add(this._cbx_petkind_breed);
			//
			// cbx_petkind_kind_other
			//
			this._cbx_petkind_kind_other.Location = new Point(8, 24);
			this._cbx_petkind_kind_other.Size = new Size(110, 22);
			this._cbx_petkind_kind_other.Name = "cbx_petkind_kind_other";
			this._cbx_petkind_kind_other.Text = "その他";
			this._cbx_petkind_kind_other.TabIndex = 0;
			this._GroupBox20.Controls.Add(this._cbx_petkind_kind_other);
			//
			// cbx_petkind_kind_cat
			//
			this._cbx_petkind_kind_cat.Location = new Point(126, 24);
			this._cbx_petkind_kind_cat.Size = new Size(110, 22);
			this._cbx_petkind_kind_cat.Name = "cbx_petkind_kind_cat";
			this._cbx_petkind_kind_cat.Text = "猫";
			this._cbx_petkind_kind_cat.TabIndex = 1;
			this._GroupBox20.Controls.Add(this._cbx_petkind_kind_cat);
			//
			// cbx_petkind_kind_dog
			//
			this._cbx_petkind_kind_dog.Location = new Point(244, 24);
			this._cbx_petkind_kind_dog.Size = new Size(110, 22);
			this._cbx_petkind_kind_dog.Name = "cbx_petkind_kind_dog";
			this._cbx_petkind_kind_dog.Text = "犬";
			this._cbx_petkind_kind_dog.TabIndex = 2;
			this._GroupBox20.Controls.Add(this._cbx_petkind_kind_dog);
			//
			// cbbx_petkind_breed
			//
			this._cbbx_petkind_breed.Location = new Point(126, 24);
			this._cbbx_petkind_breed.Size = new Size(110, 22);
			this._cbbx_petkind_breed.Name = "cbbx_petkind_breed";
			this._cbbx_petkind_breed.TabIndex = 1;
			this._gbx_petkind_breed.Controls.Add(this._cbbx_petkind_breed);
			//
			// Label34
			//
			this._Label34.Location = new Point(362, 24);
			this._Label34.Size = new Size(110, 20);
			this._Label34.Name = "Label34";
			this._Label34.Text = "";
			this._Label34.TabIndex = 3;
			this._GroupBox20.Controls.Add(this._Label34);
			//
			// Label32
			//
			this._Label32.Location = new Point(8, 54);
			this._Label32.Size = new Size(110, 20);
			this._Label32.Name = "Label32";
			this._Label32.Text = "";
			this._Label32.TabIndex = 4;
			this._GroupBox20.Controls.Add(this._Label32);
			//
			// GroupBox21
			//
			this._GroupBox21.Location = new Point(498, 2184);
			this._GroupBox21.Size = new Size(480, 230);
			this._GroupBox21.AutoSize = false;
			this._GroupBox21.Name = "GroupBox21";
			this._GroupBox21.Text = "";
			this._GroupBox21.TabIndex = 19;
			this._C1DockingTabPage9.Controls.Add(this._GroupBox21);
			//
			// rbtn_kyoken_none_deputy
			//
			this._rbtn_kyoken_none_deputy.Location = new Point(8, 24);
			this._rbtn_kyoken_none_deputy.Size = new Size(110, 22);
			this._rbtn_kyoken_none_deputy.Name = "rbtn_kyoken_none_deputy";
			this._rbtn_kyoken_none_deputy.Text = "代行なし";
			this._rbtn_kyoken_none_deputy.TabIndex = 0;
			this._GroupBox21.Controls.Add(this._rbtn_kyoken_none_deputy);
			//
			// C1DockingTabPage10
			//
			this._C1DockingTabPage10.Name = "C1DockingTabPage10";
			this._C1DockingTabPage10.Text = "動物種別";
			this._C1DockingTabPage10.AutoScroll = true;
			this._c1tab_dm_search_type.Controls.Add(this._C1DockingTabPage10);
			//
			// GroupBox22
			//
			this._GroupBox22.Location = new Point(8, 24);
			this._GroupBox22.Size = new Size(480, 230);
			this._GroupBox22.AutoSize = false;
			this._GroupBox22.Name = "GroupBox22";
			this._GroupBox22.Text = "";
			this._GroupBox22.TabIndex = 0;
			this._C1DockingTabPage10.Controls.Add(this._GroupBox22);
			//
			// GroupBox23
			//
			this._GroupBox23.Location = new Point(498, 24);
			this._GroupBox23.Size = new Size(480, 230);
			this._GroupBox23.AutoSize = false;
			this._GroupBox23.Name = "GroupBox23";
			this._GroupBox23.Text = "";
			this._GroupBox23.TabIndex = 1;
			this._C1DockingTabPage10.Controls.Add(this._GroupBox23);
			//
			// cbbx_kyokenissue_area
			//
			this._cbbx_kyokenissue_area.Location = new Point(8, 24);
			this._cbbx_kyokenissue_area.Size = new Size(110, 22);
			this._cbbx_kyokenissue_area.Name = "cbbx_kyokenissue_area";
			this._cbbx_kyokenissue_area.TabIndex = 0;
			this._pnl_kyokenissue_area.Controls.Add(this._cbbx_kyokenissue_area);
			//
			// Label30
			//
			this._Label30.Location = new Point(8, 24);
			this._Label30.Size = new Size(110, 20);
			this._Label30.Name = "Label30";
			this._Label30.Text = "";
			this._Label30.TabIndex = 0;
			this._GroupBox23.Controls.Add(this._Label30);
			//
			// pnl_kyokenissue_daterange
			//
			this._pnl_kyokenissue_daterange.Location = new Point(8, 264);
			this._pnl_kyokenissue_daterange.Size = new Size(480, 230);
			this._pnl_kyokenissue_daterange.AutoScroll = true;
			this._pnl_kyokenissue_daterange.Name = "pnl_kyokenissue_daterange";
			this._pnl_kyokenissue_daterange.TabIndex = 2;
			this._C1DockingTabPage10.Controls.Add(this._pnl_kyokenissue_daterange);
			//
			// Label29
			//
			this._Label29.Location = new Point(8, 24);
			this._Label29.Size = new Size(110, 20);
			this._Label29.Name = "Label29";
			this._Label29.Text = "～";
			this._Label29.TabIndex = 0;
			this._pnl_kyokenissue_daterange.Controls.Add(this._Label29);
			//
			// btn_kyokenissue_enddate
			//
			this._btn_kyokenissue_enddate.Location = new Point(126, 24);
			this._btn_kyokenissue_enddate.Size = new Size(110, 28);
			this._btn_kyokenissue_enddate.Name = "btn_kyokenissue_enddate";
			this._btn_kyokenissue_enddate.Text = "カレンダー";
			this._btn_kyokenissue_enddate.TabIndex = 1;
			this._btn_kyokenissue_enddate.UseVisualStyleBackColor = true;
			this._pnl_kyokenissue_daterange.Controls.Add(this._btn_kyokenissue_enddate);
			//
			// btn_kyokenissue_begindate
			//
			this._btn_kyokenissue_begindate.Location = new Point(244, 24);
			this._btn_kyokenissue_begindate.Size = new Size(110, 28);
			this._btn_kyokenissue_begindate.Name = "btn_kyokenissue_begindate";
			this._btn_kyokenissue_begindate.Text = "カレンダー";
			this._btn_kyokenissue_begindate.TabIndex = 2;
			this._btn_kyokenissue_begindate.UseVisualStyleBackColor = true;
			this._pnl_kyokenissue_daterange.Controls.Add(this._btn_kyokenissue_begindate);
			//
			// tbx_kyokenissue_enddate
			//
			this._tbx_kyokenissue_enddate.Location = new Point(362, 24);
			this._tbx_kyokenissue_enddate.Size = new Size(110, 22);
			this._tbx_kyokenissue_enddate.Name = "tbx_kyokenissue_enddate";
			this._tbx_kyokenissue_enddate.TabIndex = 3;
			this._pnl_kyokenissue_daterange.Controls.Add(this._tbx_kyokenissue_enddate);
			//
			// tbx_kyokenissue_begindate
			//
			this._tbx_kyokenissue_begindate.Location = new Point(8, 54);
			this._tbx_kyokenissue_begindate.Size = new Size(110, 22);
			this._tbx_kyokenissue_begindate.Name = "tbx_kyokenissue_begindate";
			this._tbx_kyokenissue_begindate.TabIndex = 4;
			this._pnl_kyokenissue_daterange.Controls.Add(this._tbx_kyokenissue_begindate);
			//
			// GroupBox24
			//
			this._GroupBox24.Location = new Point(498, 264);
			this._GroupBox24.Size = new Size(480, 230);
			this._GroupBox24.AutoSize = false;
			this._GroupBox24.Name = "GroupBox24";
			this._GroupBox24.Text = "動物種";
			this._GroupBox24.TabIndex = 3;
			this._C1DockingTabPage10.Controls.Add(this._GroupBox24);
			//
			// cbx_kyokenissue_kind_other
			//
			this._cbx_kyokenissue_kind_other.Location = new Point(8, 24);
			this._cbx_kyokenissue_kind_other.Size = new Size(110, 22);
			this._cbx_kyokenissue_kind_other.Name = "cbx_kyokenissue_kind_other";
			this._cbx_kyokenissue_kind_other.Text = "その他";
			this._cbx_kyokenissue_kind_other.TabIndex = 0;
			this._GroupBox24.Controls.Add(this._cbx_kyokenissue_kind_other);
			//
			// cbx_kyokenissue_kind_dog
			//
			this._cbx_kyokenissue_kind_dog.Location = new Point(126, 24);
			this._cbx_kyokenissue_kind_dog.Size = new Size(110, 22);
			this._cbx_kyokenissue_kind_dog.Name = "cbx_kyokenissue_kind_dog";
			this._cbx_kyokenissue_kind_dog.Text = "犬";
			this._cbx_kyokenissue_kind_dog.TabIndex = 1;
			this._GroupBox24.Controls.Add(this._cbx_kyokenissue_kind_dog);
			//
			// rbtn_dm_bypet
			//
			this._rbtn_dm_bypet.Location = new Point(244, 24);
			this._rbtn_dm_bypet.Size = new Size(110, 22);
			this._rbtn_dm_bypet.Name = "rbtn_dm_bypet";
			this._rbtn_dm_bypet.Text = "動物ごと";
			this._rbtn_dm_bypet.TabIndex = 2;
			this._GroupBox24.Controls.Add(this._rbtn_dm_bypet);
			//
			// rbtn_dm_bycust
			//
			this._rbtn_dm_bycust.Location = new Point(362, 24);
			this._rbtn_dm_bycust.Size = new Size(110, 22);
			this._rbtn_dm_bycust.Name = "rbtn_dm_bycust";
			this._rbtn_dm_bycust.Text = "飼主ごと";
			this._rbtn_dm_bycust.TabIndex = 3;
			this._GroupBox24.Controls.Add(this._rbtn_dm_bycust);
			//
			// pnl_conbine_bycust
			//
			this._pnl_conbine_bycust.Location = new Point(8, 504);
			this._pnl_conbine_bycust.Size = new Size(480, 230);
			this._pnl_conbine_bycust.AutoScroll = true;
			this._pnl_conbine_bycust.Name = "pnl_conbine_bycust";
			this._pnl_conbine_bycust.TabIndex = 4;
			this._C1DockingTabPage10.Controls.Add(this._pnl_conbine_bycust);
			//
			// rbtn_fila_none_medic
			//
			this._rbtn_fila_none_medic.Location = new Point(8, 24);
			this._rbtn_fila_none_medic.Size = new Size(110, 22);
			this._rbtn_fila_none_medic.Name = "rbtn_fila_none_medic";
			this._rbtn_fila_none_medic.Text = "未投薬";
			this._rbtn_fila_none_medic.TabIndex = 0;
			this._pnl_conbine_bycust.Controls.Add(this._rbtn_fila_none_medic);
			//
			// rbtn_fila_outorderdate
			//
			this._rbtn_fila_outorderdate.Location = new Point(126, 24);
			this._rbtn_fila_outorderdate.Size = new Size(110, 22);
			this._rbtn_fila_outorderdate.Name = "rbtn_fila_outorderdate";
			this._rbtn_fila_outorderdate.Text = "予定日超過";
			this._rbtn_fila_outorderdate.TabIndex = 1;
			this._pnl_conbine_bycust.Controls.Add(this._rbtn_fila_outorderdate);
			//
			// rbtn_fila_nextdate
			//
			this._rbtn_fila_nextdate.Location = new Point(244, 24);
			this._rbtn_fila_nextdate.Size = new Size(110, 22);
			this._rbtn_fila_nextdate.Name = "rbtn_fila_nextdate";
			this._rbtn_fila_nextdate.Text = "次回予定日";
			this._rbtn_fila_nextdate.TabIndex = 2;
			this._pnl_conbine_bycust.Controls.Add(this._rbtn_fila_nextdate);
			//
			// rbtn_fila_lastdate
			//
			this._rbtn_fila_lastdate.Location = new Point(362, 24);
			this._rbtn_fila_lastdate.Size = new Size(110, 22);
			this._rbtn_fila_lastdate.Name = "rbtn_fila_lastdate";
			this._rbtn_fila_lastdate.Text = "最終投薬日";
			this._rbtn_fila_lastdate.TabIndex = 3;
			this._pnl_conbine_bycust.Controls.Add(this._rbtn_fila_lastdate);
			//
			// pnl_dm_petrange
			//
			this._pnl_dm_petrange.Location = new Point(8, 1464);
			this._pnl_dm_petrange.Size = new Size(480, 230);
			this._pnl_dm_petrange.AutoScroll = true;
			this._pnl_dm_petrange.Name = "pnl_dm_petrange";
			this._pnl_dm_petrange.TabIndex = 12;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_petrange);
			//
			// btn_dm_notsend_all
			//
			this._btn_dm_notsend_all.Location = new Point(244, 54);
			this._btn_dm_notsend_all.Size = new Size(110, 28);
			this._btn_dm_notsend_all.Name = "btn_dm_notsend_all";
			this._btn_dm_notsend_all.Text = "全不送付";
			this._btn_dm_notsend_all.TabIndex = 6;
			this._btn_dm_notsend_all.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_dm_notsend_all);
			//
			// btn_dm_send_all
			//
			this._btn_dm_send_all.Location = new Point(362, 54);
			this._btn_dm_send_all.Size = new Size(110, 28);
			this._btn_dm_send_all.Name = "btn_dm_send_all";
			this._btn_dm_send_all.Text = "全送付";
			this._btn_dm_send_all.TabIndex = 7;
			this._btn_dm_send_all.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_dm_send_all);
			//
			// rbtn_vac_none_medic
			//
			this._rbtn_vac_none_medic.Location = new Point(8, 84);
			this._rbtn_vac_none_medic.Size = new Size(110, 22);
			this._rbtn_vac_none_medic.Name = "rbtn_vac_none_medic";
			this._rbtn_vac_none_medic.Text = "未接種";
			this._rbtn_vac_none_medic.TabIndex = 8;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_none_medic);
			//
			// rbtn_vac_nextdate
			//
			this._rbtn_vac_nextdate.Location = new Point(126, 84);
			this._rbtn_vac_nextdate.Size = new Size(110, 22);
			this._rbtn_vac_nextdate.Name = "rbtn_vac_nextdate";
			this._rbtn_vac_nextdate.Text = "次回予定日";
			this._rbtn_vac_nextdate.TabIndex = 9;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_nextdate);
			//
			// rbtn_vac_lastdate
			//
			this._rbtn_vac_lastdate.Location = new Point(244, 84);
			this._rbtn_vac_lastdate.Size = new Size(110, 22);
			this._rbtn_vac_lastdate.Name = "rbtn_vac_lastdate";
			this._rbtn_vac_lastdate.Text = "最終接種日";
			this._rbtn_vac_lastdate.TabIndex = 10;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_lastdate);
			//
			// cbx_vac_contain_none_medic
			//
			this._cbx_vac_contain_none_medic.Location = new Point(362, 84);
			this._cbx_vac_contain_none_medic.Size = new Size(110, 22);
			this._cbx_vac_contain_none_medic.Name = "cbx_vac_contain_none_medic";
			this._cbx_vac_contain_none_medic.Text = "未接種を含む";
			this._cbx_vac_contain_none_medic.TabIndex = 11;
			this._pnl_dm_petrange.Controls.Add(this._cbx_vac_contain_none_medic);
			//
			// rbtn_vac_both
			//
			this._rbtn_vac_both.Location = new Point(8, 114);
			this._rbtn_vac_both.Size = new Size(110, 22);
			this._rbtn_vac_both.Name = "rbtn_vac_both";
			this._rbtn_vac_both.Text = "両方";
			this._rbtn_vac_both.TabIndex = 12;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_both);
			//
			// rbtn_vac_vac2
			//
			this._rbtn_vac_vac2.Location = new Point(126, 114);
			this._rbtn_vac_vac2.Size = new Size(110, 22);
			this._rbtn_vac_vac2.Name = "rbtn_vac_vac2";
			this._rbtn_vac_vac2.Text = "ワクチン2";
			this._rbtn_vac_vac2.TabIndex = 13;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_vac2);
			//
			// rbtn_vac_vac1
			//
			this._rbtn_vac_vac1.Location = new Point(244, 114);
			this._rbtn_vac_vac1.Size = new Size(110, 22);
			this._rbtn_vac_vac1.Name = "rbtn_vac_vac1";
			this._rbtn_vac_vac1.Text = "ワクチン1";
			this._rbtn_vac_vac1.TabIndex = 14;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_vac_vac1);
			//
			// Label17
			//
			this._Label17.Location = new Point(362, 114);
			this._Label17.Size = new Size(110, 20);
			this._Label17.Name = "Label17";
			this._Label17.Text = "";
			this._Label17.TabIndex = 15;
			this._pnl_dm_petrange.Controls.Add(this._Label17);
			//
			// lbl_info_dmsend
			//
			this._lbl_info_dmsend.Location = new Point(8, 144);
			this._lbl_info_dmsend.Size = new Size(110, 20);
			this._lbl_info_dmsend.Name = "lbl_info_dmsend";
			this._lbl_info_dmsend.Text = "";
			this._lbl_info_dmsend.TabIndex = 16;
			this._pnl_dm_petrange.Controls.Add(this._lbl_info_dmsend);
			//
			// lbl_normal_exist
			//
			this._lbl_normal_exist.Location = new Point(126, 144);
			this._lbl_normal_exist.Size = new Size(110, 20);
			this._lbl_normal_exist.Name = "lbl_normal_exist";
			this._lbl_normal_exist.Text = "前回検索結果あり";
			this._lbl_normal_exist.TabIndex = 17;
			this._pnl_dm_petrange.Controls.Add(this._lbl_normal_exist);
			//
			// lbl_fila_exist
			//
			this._lbl_fila_exist.Location = new Point(244, 144);
			this._lbl_fila_exist.Size = new Size(110, 20);
			this._lbl_fila_exist.Name = "lbl_fila_exist";
			this._lbl_fila_exist.Text = "前回検索結果あり";
			this._lbl_fila_exist.TabIndex = 18;
			this._pnl_dm_petrange.Controls.Add(this._lbl_fila_exist);
			//
			// cbbx_fila_kind_other
			//
			this._cbbx_fila_kind_other.Location = new Point(362, 144);
			this._cbbx_fila_kind_other.Size = new Size(110, 22);
			this._cbbx_fila_kind_other.Name = "cbbx_fila_kind_other";
			this._cbbx_fila_kind_other.TabIndex = 19;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_fila_kind_other);
			//
			// cbbx_vac_kind_other
			//
			this._cbbx_vac_kind_other.Location = new Point(8, 174);
			this._cbbx_vac_kind_other.Size = new Size(110, 22);
			this._cbbx_vac_kind_other.Name = "cbbx_vac_kind_other";
			this._cbbx_vac_kind_other.TabIndex = 20;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_vac_kind_other);
			//
			// cbbx_nomi_kind_other
			//
			this._cbbx_nomi_kind_other.Location = new Point(126, 174);
			this._cbbx_nomi_kind_other.Size = new Size(110, 22);
			this._cbbx_nomi_kind_other.Name = "cbbx_nomi_kind_other";
			this._cbbx_nomi_kind_other.TabIndex = 21;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_nomi_kind_other);
			//
			// cbbx_kyoken_kind_other
			//
			this._cbbx_kyoken_kind_other.Location = new Point(244, 174);
			this._cbbx_kyoken_kind_other.Size = new Size(110, 22);
			this._cbbx_kyoken_kind_other.Name = "cbbx_kyoken_kind_other";
			this._cbbx_kyoken_kind_other.TabIndex = 22;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_kyoken_kind_other);
			//
			// cbbx_kyokenissue_kind_other
			//
			this._cbbx_kyokenissue_kind_other.Location = new Point(362, 174);
			this._cbbx_kyokenissue_kind_other.Size = new Size(110, 22);
			this._cbbx_kyokenissue_kind_other.Name = "cbbx_kyokenissue_kind_other";
			this._cbbx_kyokenissue_kind_other.TabIndex = 23;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_kyokenissue_kind_other);
			//
			// cbbx_petkind_kind_other
			//
			this._cbbx_petkind_kind_other.Location = new Point(8, 204);
			this._cbbx_petkind_kind_other.Size = new Size(110, 22);
			this._cbbx_petkind_kind_other.Name = "cbbx_petkind_kind_other";
			this._cbbx_petkind_kind_other.TabIndex = 24;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_petkind_kind_other);
			//
			// cbbx_petkind_breed_kind
			//
			this._cbbx_petkind_breed_kind.Location = new Point(244, 24);
			this._cbbx_petkind_breed_kind.Size = new Size(110, 22);
			this._cbbx_petkind_breed_kind.Name = "cbbx_petkind_breed_kind";
			this._cbbx_petkind_breed_kind.TabIndex = 2;
			this._gbx_petkind_breed.Controls.Add(this._cbbx_petkind_breed_kind);
			//
			// lbl_vac_exist
			//
			this._lbl_vac_exist.Location = new Point(126, 204);
			this._lbl_vac_exist.Size = new Size(110, 20);
			this._lbl_vac_exist.Name = "lbl_vac_exist";
			this._lbl_vac_exist.Text = "前回検索結果あり";
			this._lbl_vac_exist.TabIndex = 25;
			this._pnl_dm_petrange.Controls.Add(this._lbl_vac_exist);
			//
			// rbtn_nomi_none_medic
			//
			this._rbtn_nomi_none_medic.Location = new Point(244, 204);
			this._rbtn_nomi_none_medic.Size = new Size(110, 22);
			this._rbtn_nomi_none_medic.Name = "rbtn_nomi_none_medic";
			this._rbtn_nomi_none_medic.Text = "未投薬";
			this._rbtn_nomi_none_medic.TabIndex = 26;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_nomi_none_medic);
			//
			// rbtn_nomi_nextdate
			//
			this._rbtn_nomi_nextdate.Location = new Point(362, 204);
			this._rbtn_nomi_nextdate.Size = new Size(110, 22);
			this._rbtn_nomi_nextdate.Name = "rbtn_nomi_nextdate";
			this._rbtn_nomi_nextdate.Text = "次回予定日";
			this._rbtn_nomi_nextdate.TabIndex = 27;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_nomi_nextdate);
			//
			// rbtn_nomi_lastdate
			//
			this._rbtn_nomi_lastdate.Location = new Point(8, 234);
			this._rbtn_nomi_lastdate.Size = new Size(110, 22);
			this._rbtn_nomi_lastdate.Name = "rbtn_nomi_lastdate";
			this._rbtn_nomi_lastdate.Text = "最終投薬日";
			this._rbtn_nomi_lastdate.TabIndex = 28;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_nomi_lastdate);
			//
			// lbl_petkind_exist
			//
			this._lbl_petkind_exist.Location = new Point(126, 234);
			this._lbl_petkind_exist.Size = new Size(110, 20);
			this._lbl_petkind_exist.Name = "lbl_petkind_exist";
			this._lbl_petkind_exist.Text = "前回検索結果あり";
			this._lbl_petkind_exist.TabIndex = 29;
			this._pnl_dm_petrange.Controls.Add(this._lbl_petkind_exist);
			//
			// lbl_kyokenissue_exist
			//
			this._lbl_kyokenissue_exist.Location = new Point(244, 234);
			this._lbl_kyokenissue_exist.Size = new Size(110, 20);
			this._lbl_kyokenissue_exist.Name = "lbl_kyokenissue_exist";
			this._lbl_kyokenissue_exist.Text = "前回検索結果あり";
			this._lbl_kyokenissue_exist.TabIndex = 30;
			this._pnl_dm_petrange.Controls.Add(this._lbl_kyokenissue_exist);
			//
			// lbl_kyoken_exist
			//
			this._lbl_kyoken_exist.Location = new Point(362, 234);
			this._lbl_kyoken_exist.Size = new Size(110, 20);
			this._lbl_kyoken_exist.Name = "lbl_kyoken_exist";
			this._lbl_kyoken_exist.Text = "前回検索結果あり";
			this._lbl_kyoken_exist.TabIndex = 31;
			this._pnl_dm_petrange.Controls.Add(this._lbl_kyoken_exist);
			//
			// lbl_nomi_exist
			//
			this._lbl_nomi_exist.Location = new Point(8, 264);
			this._lbl_nomi_exist.Size = new Size(110, 20);
			this._lbl_nomi_exist.Name = "lbl_nomi_exist";
			this._lbl_nomi_exist.Text = "前回検索結果あり";
			this._lbl_nomi_exist.TabIndex = 32;
			this._pnl_dm_petrange.Controls.Add(this._lbl_nomi_exist);
			//
			// rbtn_kyoken_registdate
			//
			this._rbtn_kyoken_registdate.Location = new Point(126, 264);
			this._rbtn_kyoken_registdate.Size = new Size(110, 22);
			this._rbtn_kyoken_registdate.Name = "rbtn_kyoken_registdate";
			this._rbtn_kyoken_registdate.Text = "登録日";
			this._rbtn_kyoken_registdate.TabIndex = 33;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyoken_registdate);
			//
			// rbtn_kyoken_date
			//
			this._rbtn_kyoken_date.Location = new Point(244, 264);
			this._rbtn_kyoken_date.Size = new Size(110, 22);
			this._rbtn_kyoken_date.Name = "rbtn_kyoken_date";
			this._rbtn_kyoken_date.Text = "接種日";
			this._rbtn_kyoken_date.TabIndex = 34;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyoken_date);
			//
			// cbx_kyoken_contain_none_medic
			//
			this._cbx_kyoken_contain_none_medic.Location = new Point(362, 264);
			this._cbx_kyoken_contain_none_medic.Size = new Size(110, 22);
			this._cbx_kyoken_contain_none_medic.Name = "cbx_kyoken_contain_none_medic";
			this._cbx_kyoken_contain_none_medic.Text = "未接種を含む";
			this._cbx_kyoken_contain_none_medic.TabIndex = 35;
			this._pnl_dm_petrange.Controls.Add(this._cbx_kyoken_contain_none_medic);
			//
			// Label20
			//
			this._Label20.Location = new Point(8, 294);
			this._Label20.Size = new Size(110, 20);
			this._Label20.Name = "Label20";
			this._Label20.Text = "～";
			this._Label20.TabIndex = 36;
			this._pnl_dm_petrange.Controls.Add(this._Label20);
			//
			// btn_petkind_user_enddate
			//
			this._btn_petkind_user_enddate.Location = new Point(126, 294);
			this._btn_petkind_user_enddate.Size = new Size(110, 28);
			this._btn_petkind_user_enddate.Name = "btn_petkind_user_enddate";
			this._btn_petkind_user_enddate.Text = "カレンダー";
			this._btn_petkind_user_enddate.TabIndex = 37;
			this._btn_petkind_user_enddate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_petkind_user_enddate);
			//
			// btn_petkind_user_begindate
			//
			this._btn_petkind_user_begindate.Location = new Point(244, 294);
			this._btn_petkind_user_begindate.Size = new Size(110, 28);
			this._btn_petkind_user_begindate.Name = "btn_petkind_user_begindate";
			this._btn_petkind_user_begindate.Text = "カレンダー";
			this._btn_petkind_user_begindate.TabIndex = 38;
			this._btn_petkind_user_begindate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_petkind_user_begindate);
			//
			// tbx_petkind_userdef_enddate
			//
			this._tbx_petkind_userdef_enddate.Location = new Point(362, 294);
			this._tbx_petkind_userdef_enddate.Size = new Size(110, 22);
			this._tbx_petkind_userdef_enddate.Name = "tbx_petkind_userdef_enddate";
			this._tbx_petkind_userdef_enddate.TabIndex = 39;
			this._pnl_dm_petrange.Controls.Add(this._tbx_petkind_userdef_enddate);
			//
			// tbx_petkind_userdef_begindate
			//
			this._tbx_petkind_userdef_begindate.Location = new Point(8, 324);
			this._tbx_petkind_userdef_begindate.Size = new Size(110, 22);
			this._tbx_petkind_userdef_begindate.Name = "tbx_petkind_userdef_begindate";
			this._tbx_petkind_userdef_begindate.TabIndex = 40;
			this._pnl_dm_petrange.Controls.Add(this._tbx_petkind_userdef_begindate);
			//
			// rbtn_petkind_userdef2_datename
			//
			this._rbtn_petkind_userdef2_datename.Location = new Point(126, 324);
			this._rbtn_petkind_userdef2_datename.Size = new Size(110, 22);
			this._rbtn_petkind_userdef2_datename.Name = "rbtn_petkind_userdef2_datename";
			this._rbtn_petkind_userdef2_datename.Text = "";
			this._rbtn_petkind_userdef2_datename.TabIndex = 41;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_petkind_userdef2_datename);
			//
			// rbtn_petkind_userdef1_datename
			//
			this._rbtn_petkind_userdef1_datename.Location = new Point(244, 324);
			this._rbtn_petkind_userdef1_datename.Size = new Size(110, 22);
			this._rbtn_petkind_userdef1_datename.Name = "rbtn_petkind_userdef1_datename";
			this._rbtn_petkind_userdef1_datename.Text = "";
			this._rbtn_petkind_userdef1_datename.TabIndex = 42;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_petkind_userdef1_datename);
			//
			// Label15
			//
			this._Label15.Location = new Point(362, 324);
			this._Label15.Size = new Size(110, 20);
			this._Label15.Name = "Label15";
			this._Label15.Text = "";
			this._Label15.TabIndex = 43;
			this._pnl_dm_petrange.Controls.Add(this._Label15);
			//
			// rbtn_petkind_birth_month
			//
			this._rbtn_petkind_birth_month.Location = new Point(8, 24);
			this._rbtn_petkind_birth_month.Size = new Size(110, 22);
			this._rbtn_petkind_birth_month.Name = "rbtn_petkind_birth_month";
			this._rbtn_petkind_birth_month.Text = "誕生月";
			this._rbtn_petkind_birth_month.TabIndex = 0;
			this._pnl_petkind_birth_month.Controls.Add(this._rbtn_petkind_birth_month);
			//
			// btn_petkind_birthrange_enddate
			//
			this._btn_petkind_birthrange_enddate.Location = new Point(8, 354);
			this._btn_petkind_birthrange_enddate.Size = new Size(110, 28);
			this._btn_petkind_birthrange_enddate.Name = "btn_petkind_birthrange_enddate";
			this._btn_petkind_birthrange_enddate.Text = "カレンダー";
			this._btn_petkind_birthrange_enddate.TabIndex = 44;
			this._btn_petkind_birthrange_enddate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_petkind_birthrange_enddate);
			//
			// rbtn_petkind_birth_range
			//
			this._rbtn_petkind_birth_range.Location = new Point(8, 24);
			this._rbtn_petkind_birth_range.Size = new Size(110, 22);
			this._rbtn_petkind_birth_range.Name = "rbtn_petkind_birth_range";
			this._rbtn_petkind_birth_range.Text = "生年月日";
			this._rbtn_petkind_birth_range.TabIndex = 0;
			this._pnl_petkind_birth_range.Controls.Add(this._rbtn_petkind_birth_range);
			//
			// btn_petkind_birthrange_begindate
			//
			this._btn_petkind_birthrange_begindate.Location = new Point(126, 354);
			this._btn_petkind_birthrange_begindate.Size = new Size(110, 28);
			this._btn_petkind_birthrange_begindate.Name = "btn_petkind_birthrange_begindate";
			this._btn_petkind_birthrange_begindate.Text = "カレンダー";
			this._btn_petkind_birthrange_begindate.TabIndex = 45;
			this._btn_petkind_birthrange_begindate.UseVisualStyleBackColor = true;
			this._pnl_dm_petrange.Controls.Add(this._btn_petkind_birthrange_begindate);
			//
			// tbx_petkind_birthrange_enddate
			//
			this._tbx_petkind_birthrange_enddate.Location = new Point(244, 354);
			this._tbx_petkind_birthrange_enddate.Size = new Size(110, 22);
			this._tbx_petkind_birthrange_enddate.Name = "tbx_petkind_birthrange_enddate";
			this._tbx_petkind_birthrange_enddate.TabIndex = 46;
			this._pnl_dm_petrange.Controls.Add(this._tbx_petkind_birthrange_enddate);
			//
			// tbx_petkind_birthrange_begindate
			//
			this._tbx_petkind_birthrange_begindate.Location = new Point(362, 354);
			this._tbx_petkind_birthrange_begindate.Size = new Size(110, 22);
			this._tbx_petkind_birthrange_begindate.Name = "tbx_petkind_birthrange_begindate";
			this._tbx_petkind_birthrange_begindate.TabIndex = 47;
			this._pnl_dm_petrange.Controls.Add(this._tbx_petkind_birthrange_begindate);
			//
			// rbtn_petkind_age_range
			//
			this._rbtn_petkind_age_range.Location = new Point(8, 24);
			this._rbtn_petkind_age_range.Size = new Size(110, 22);
			this._rbtn_petkind_age_range.Name = "rbtn_petkind_age_range";
			this._rbtn_petkind_age_range.Text = "年齢";
			this._rbtn_petkind_age_range.TabIndex = 0;
			this._pnl_petkind_age_range.Controls.Add(this._rbtn_petkind_age_range);
			//
			// rbtn_petkind_age_all
			//
			this._rbtn_petkind_age_all.Location = new Point(8, 384);
			this._rbtn_petkind_age_all.Size = new Size(110, 22);
			this._rbtn_petkind_age_all.Name = "rbtn_petkind_age_all";
			this._rbtn_petkind_age_all.Text = "全て";
			this._rbtn_petkind_age_all.TabIndex = 48;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_petkind_age_all);
			//
			// rbtn_kyoken_none_medic
			//
			this._rbtn_kyoken_none_medic.Location = new Point(126, 384);
			this._rbtn_kyoken_none_medic.Size = new Size(110, 22);
			this._rbtn_kyoken_none_medic.Name = "rbtn_kyoken_none_medic";
			this._rbtn_kyoken_none_medic.Text = "未接種";
			this._rbtn_kyoken_none_medic.TabIndex = 49;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyoken_none_medic);
			//
			// cbbx_dm_ischeck
			//
			this._cbbx_dm_ischeck.Location = new Point(244, 384);
			this._cbbx_dm_ischeck.Size = new Size(110, 22);
			this._cbbx_dm_ischeck.Name = "cbbx_dm_ischeck";
			this._cbbx_dm_ischeck.TabIndex = 50;
			this._pnl_dm_petrange.Controls.Add(this._cbbx_dm_ischeck);
			//
			// rbtn_kyokenissue_registdate
			//
			this._rbtn_kyokenissue_registdate.Location = new Point(362, 384);
			this._rbtn_kyokenissue_registdate.Size = new Size(110, 22);
			this._rbtn_kyokenissue_registdate.Name = "rbtn_kyokenissue_registdate";
			this._rbtn_kyokenissue_registdate.Text = "登録日";
			this._rbtn_kyokenissue_registdate.TabIndex = 51;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyokenissue_registdate);
			//
			// rbtn_kyokenissue_date
			//
			this._rbtn_kyokenissue_date.Location = new Point(8, 414);
			this._rbtn_kyokenissue_date.Size = new Size(110, 22);
			this._rbtn_kyokenissue_date.Name = "rbtn_kyokenissue_date";
			this._rbtn_kyokenissue_date.Text = "交付日";
			this._rbtn_kyokenissue_date.TabIndex = 52;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyokenissue_date);
			//
			// lbl_kyokenissue_msg
			//
			this._lbl_kyokenissue_msg.Location = new Point(126, 414);
			this._lbl_kyokenissue_msg.Size = new Size(110, 20);
			this._lbl_kyokenissue_msg.Name = "lbl_kyokenissue_msg";
			this._lbl_kyokenissue_msg.Text = "";
			this._lbl_kyokenissue_msg.TabIndex = 53;
			this._pnl_dm_petrange.Controls.Add(this._lbl_kyokenissue_msg);
			//
			// rbtn_kyokenissue_none_deputy
			//
			this._rbtn_kyokenissue_none_deputy.Location = new Point(244, 414);
			this._rbtn_kyokenissue_none_deputy.Size = new Size(110, 22);
			this._rbtn_kyokenissue_none_deputy.Name = "rbtn_kyokenissue_none_deputy";
			this._rbtn_kyokenissue_none_deputy.Text = "代行なし";
			this._rbtn_kyokenissue_none_deputy.TabIndex = 54;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyokenissue_none_deputy);
			//
			// rbtn_kyokenissue_deputy
			//
			this._rbtn_kyokenissue_deputy.Location = new Point(8, 24);
			this._rbtn_kyokenissue_deputy.Size = new Size(110, 22);
			this._rbtn_kyokenissue_deputy.Name = "rbtn_kyokenissue_deputy";
			this._rbtn_kyokenissue_deputy.Text = "代行あり";
			this._rbtn_kyokenissue_deputy.TabIndex = 0;
			this._gbx_kyokenissue_deputy.Controls.Add(this._rbtn_kyokenissue_deputy);
			//
			// rbtn_kyokenissue_both_deputy
			//
			this._rbtn_kyokenissue_both_deputy.Location = new Point(362, 414);
			this._rbtn_kyokenissue_both_deputy.Size = new Size(110, 22);
			this._rbtn_kyokenissue_both_deputy.Name = "rbtn_kyokenissue_both_deputy";
			this._rbtn_kyokenissue_both_deputy.Text = "両方";
			this._rbtn_kyokenissue_both_deputy.TabIndex = 55;
			this._pnl_dm_petrange.Controls.Add(this._rbtn_kyokenissue_both_deputy);
			//
			// pnl_kyokenissue_area
			//
			this._pnl_kyokenissue_area.Location = new Point(498, 504);
			this._pnl_kyokenissue_area.Size = new Size(480, 230);
			this._pnl_kyokenissue_area.AutoScroll = true;
			this._pnl_kyokenissue_area.Name = "pnl_kyokenissue_area";
			this._pnl_kyokenissue_area.TabIndex = 5;
			this._C1DockingTabPage10.Controls.Add(this._pnl_kyokenissue_area);
			//
			// cbx_orderby_priority_area
			//
			this._cbx_orderby_priority_area.Location = new Point(126, 24);
			this._cbx_orderby_priority_area.Size = new Size(110, 22);
			this._cbx_orderby_priority_area.Name = "cbx_orderby_priority_area";
			this._cbx_orderby_priority_area.Text = "地区を優先";
			this._cbx_orderby_priority_area.TabIndex = 1;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_orderby_priority_area);
			//
			// rbtn_orderby_inject_no
			//
			this._rbtn_orderby_inject_no.Location = new Point(244, 24);
			this._rbtn_orderby_inject_no.Size = new Size(110, 22);
			this._rbtn_orderby_inject_no.Name = "rbtn_orderby_inject_no";
			this._rbtn_orderby_inject_no.Text = "注射番号順";
			this._rbtn_orderby_inject_no.TabIndex = 2;
			this._pnl_kyokenissue_area.Controls.Add(this._rbtn_orderby_inject_no);
			//
			// Label22
			//
			this._Label22.Location = new Point(362, 24);
			this._Label22.Size = new Size(110, 20);
			this._Label22.Name = "Label22";
			this._Label22.Text = "";
			this._Label22.TabIndex = 3;
			this._pnl_kyokenissue_area.Controls.Add(this._Label22);
			//
			// cbx_petkind_sex_fs
			//
			this._cbx_petkind_sex_fs.Location = new Point(8, 54);
			this._cbx_petkind_sex_fs.Size = new Size(110, 22);
			this._cbx_petkind_sex_fs.Name = "cbx_petkind_sex_fs";
			this._cbx_petkind_sex_fs.Text = "メス(避妊)";
			this._cbx_petkind_sex_fs.TabIndex = 4;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_petkind_sex_fs);
			//
			// cbx_petkind_sex_f
			//
			this._cbx_petkind_sex_f.Location = new Point(126, 54);
			this._cbx_petkind_sex_f.Size = new Size(110, 22);
			this._cbx_petkind_sex_f.Name = "cbx_petkind_sex_f";
			this._cbx_petkind_sex_f.Text = "メス";
			this._cbx_petkind_sex_f.TabIndex = 5;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_petkind_sex_f);
			//
			// cbx_petkind_sex_mc
			//
			this._cbx_petkind_sex_mc.Location = new Point(244, 54);
			this._cbx_petkind_sex_mc.Size = new Size(110, 22);
			this._cbx_petkind_sex_mc.Name = "cbx_petkind_sex_mc";
			this._cbx_petkind_sex_mc.Text = "オス(去勢)";
			this._cbx_petkind_sex_mc.TabIndex = 6;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_petkind_sex_mc);
			//
			// cbx_petkind_sex_m
			//
			this._cbx_petkind_sex_m.Location = new Point(362, 54);
			this._cbx_petkind_sex_m.Size = new Size(110, 22);
			this._cbx_petkind_sex_m.Name = "cbx_petkind_sex_m";
			this._cbx_petkind_sex_m.Text = "オス";
			this._cbx_petkind_sex_m.TabIndex = 7;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_petkind_sex_m);
			//
			// cbx_petkind_sex_all
			//
			this._cbx_petkind_sex_all.Location = new Point(8, 84);
			this._cbx_petkind_sex_all.Size = new Size(110, 22);
			this._cbx_petkind_sex_all.Name = "cbx_petkind_sex_all";
			this._cbx_petkind_sex_all.Text = "全て";
			this._cbx_petkind_sex_all.TabIndex = 8;
			this._pnl_kyokenissue_area.Controls.Add(this._cbx_petkind_sex_all);
			//
			// c1tab_petkind_searchtype
			//
			this._c1tab_petkind_searchtype.Location = new Point(498, 984);
			this._c1tab_petkind_searchtype.Size = new Size(500, 260);
			this._c1tab_petkind_searchtype.Name = "c1tab_petkind_searchtype";
			this._c1tab_petkind_searchtype.TabIndex = 9;
			this._pnl_kyokenissue_area.Controls.Add(this._c1tab_petkind_searchtype);
			//
			// C1DockingTabPage11
			//
			this._C1DockingTabPage11.Name = "C1DockingTabPage11";
			this._C1DockingTabPage11.Text = "";
			this._C1DockingTabPage11.AutoScroll = true;
			this._c1tab_petkind_searchtype.Controls.Add(this._C1DockingTabPage11);
			//
			// C1DockingTabPage12
			//
			this._C1DockingTabPage12.Name = "C1DockingTabPage12";
			this._C1DockingTabPage12.Text = "";
			this._C1DockingTabPage12.AutoScroll = true;
			this._c1tab_petkind_searchtype.Controls.Add(this._C1DockingTabPage12);
			//
			// C1DockingTabPage13
			//
			this._C1DockingTabPage13.Name = "C1DockingTabPage13";
			this._C1DockingTabPage13.Text = "";
			this._C1DockingTabPage13.AutoScroll = true;
			this._c1tab_petkind_searchtype.Controls.Add(this._C1DockingTabPage13);
			//
			// pnl_petkind_birth_month
			//
			this._pnl_petkind_birth_month.Location = new Point(8, 24);
			this._pnl_petkind_birth_month.Size = new Size(480, 230);
			this._pnl_petkind_birth_month.AutoScroll = true;
			this._pnl_petkind_birth_month.Name = "pnl_petkind_birth_month";
			this._pnl_petkind_birth_month.TabIndex = 0;
			this._C1DockingTabPage13.Controls.Add(this._pnl_petkind_birth_month);
			//
			// updown_petkind_birth_month
			//
			this._updown_petkind_birth_month.Location = new Point(126, 24);
			this._updown_petkind_birth_month.Size = new Size(60, 22);
			this._updown_petkind_birth_month.Name = "updown_petkind_birth_month";
			this._updown_petkind_birth_month.TabIndex = 1;
			this._pnl_petkind_birth_month.Controls.Add(this._updown_petkind_birth_month);
			//
			// lbl_petkind_birth_month
			//
			this._lbl_petkind_birth_month.Location = new Point(244, 24);
			this._lbl_petkind_birth_month.Size = new Size(110, 20);
			this._lbl_petkind_birth_month.Name = "lbl_petkind_birth_month";
			this._lbl_petkind_birth_month.Text = "月";
			this._lbl_petkind_birth_month.TabIndex = 2;
			this._pnl_petkind_birth_month.Controls.Add(this._lbl_petkind_birth_month);
			//
			// pnl_petkind_birth_range
			//
			this._pnl_petkind_birth_range.Location = new Point(498, 24);
			this._pnl_petkind_birth_range.Size = new Size(480, 230);
			this._pnl_petkind_birth_range.AutoScroll = true;
			this._pnl_petkind_birth_range.Name = "pnl_petkind_birth_range";
			this._pnl_petkind_birth_range.TabIndex = 1;
			this._C1DockingTabPage13.Controls.Add(this._pnl_petkind_birth_range);
			//
			// pnl_petkind_age_range
			//
			this._pnl_petkind_age_range.Location = new Point(8, 264);
			this._pnl_petkind_age_range.Size = new Size(480, 230);
			this._pnl_petkind_age_range.AutoScroll = true;
			this._pnl_petkind_age_range.Name = "pnl_petkind_age_range";
			this._pnl_petkind_age_range.TabIndex = 2;
			this._C1DockingTabPage13.Controls.Add(this._pnl_petkind_age_range);
			//
			// lbl_petkind_age_range
			//
			this._lbl_petkind_age_range.Location = new Point(126, 24);
			this._lbl_petkind_age_range.Size = new Size(110, 20);
			this._lbl_petkind_age_range.Name = "lbl_petkind_age_range";
			this._lbl_petkind_age_range.Text = "歳";
			this._lbl_petkind_age_range.TabIndex = 1;
			this._pnl_petkind_age_range.Controls.Add(this._lbl_petkind_age_range);
			//
			// updown_petkind_age_range
			//
			this._updown_petkind_age_range.Location = new Point(244, 24);
			this._updown_petkind_age_range.Size = new Size(60, 22);
			this._updown_petkind_age_range.Name = "updown_petkind_age_range";
			this._updown_petkind_age_range.TabIndex = 2;
			this._pnl_petkind_age_range.Controls.Add(this._updown_petkind_age_range);
			//
			// btn_dm_send_none_exclude
			//
			this._btn_dm_send_none_exclude.Location = new Point(362, 24);
			this._btn_dm_send_none_exclude.Size = new Size(110, 28);
			this._btn_dm_send_none_exclude.Name = "btn_dm_send_none_exclude";
			this._btn_dm_send_none_exclude.Text = "未送付を除外";
			this._btn_dm_send_none_exclude.TabIndex = 3;
			this._btn_dm_send_none_exclude.UseVisualStyleBackColor = true;
			this._pnl_petkind_age_range.Controls.Add(this._btn_dm_send_none_exclude);
			//
			// lbl_unpaid_exist
			//
			this._lbl_unpaid_exist.Location = new Point(8, 54);
			this._lbl_unpaid_exist.Size = new Size(110, 20);
			this._lbl_unpaid_exist.Name = "lbl_unpaid_exist";
			this._lbl_unpaid_exist.Text = "前回検索結果あり";
			this._lbl_unpaid_exist.TabIndex = 4;
			this._pnl_petkind_age_range.Controls.Add(this._lbl_unpaid_exist);
			//
			// GroupBox25
			//
			this._GroupBox25.Location = new Point(498, 264);
			this._GroupBox25.Size = new Size(480, 230);
			this._GroupBox25.AutoSize = false;
			this._GroupBox25.Name = "GroupBox25";
			this._GroupBox25.Text = "";
			this._GroupBox25.TabIndex = 3;
			this._C1DockingTabPage13.Controls.Add(this._GroupBox25);
			//
			// pnl_list_lastvisit
			//
			this._pnl_list_lastvisit.Location = new Point(8, 504);
			this._pnl_list_lastvisit.Size = new Size(480, 230);
			this._pnl_list_lastvisit.AutoScroll = true;
			this._pnl_list_lastvisit.Name = "pnl_list_lastvisit";
			this._pnl_list_lastvisit.TabIndex = 4;
			this._C1DockingTabPage13.Controls.Add(this._pnl_list_lastvisit);
			//
			// tbx_list_lastvisit_enddate
			//
			this._tbx_list_lastvisit_enddate.Location = new Point(8, 24);
			this._tbx_list_lastvisit_enddate.Size = new Size(110, 22);
			this._tbx_list_lastvisit_enddate.Name = "tbx_list_lastvisit_enddate";
			this._tbx_list_lastvisit_enddate.TabIndex = 0;
			this._pnl_list_lastvisit.Controls.Add(this._tbx_list_lastvisit_enddate);
			//
			// btn_list_lastvisit_begindate
			//
			this._btn_list_lastvisit_begindate.Location = new Point(126, 24);
			this._btn_list_lastvisit_begindate.Size = new Size(110, 28);
			this._btn_list_lastvisit_begindate.Name = "btn_list_lastvisit_begindate";
			this._btn_list_lastvisit_begindate.Text = "カレンダー";
			this._btn_list_lastvisit_begindate.TabIndex = 1;
			this._btn_list_lastvisit_begindate.UseVisualStyleBackColor = true;
			this._pnl_list_lastvisit.Controls.Add(this._btn_list_lastvisit_begindate);
			//
			// Panel11
			//
			this._Panel11.Location = new Point(498, 504);
			this._Panel11.Size = new Size(480, 230);
			this._Panel11.AutoScroll = true;
			this._Panel11.Name = "Panel11";
			this._Panel11.TabIndex = 5;
			this._C1DockingTabPage13.Controls.Add(this._Panel11);
			//
			// cbbx_list_lastvisit_enddate
			//
			this._cbbx_list_lastvisit_enddate.Location = new Point(244, 24);
			this._cbbx_list_lastvisit_enddate.Size = new Size(110, 22);
			this._cbbx_list_lastvisit_enddate.Name = "cbbx_list_lastvisit_enddate";
			this._cbbx_list_lastvisit_enddate.TabIndex = 2;
			this._pnl_list_lastvisit.Controls.Add(this._cbbx_list_lastvisit_enddate);
			//
			// tbx_list_lastvisit_begindate
			//
			this._tbx_list_lastvisit_begindate.Location = new Point(362, 24);
			this._tbx_list_lastvisit_begindate.Size = new Size(110, 22);
			this._tbx_list_lastvisit_begindate.Name = "tbx_list_lastvisit_begindate";
			this._tbx_list_lastvisit_begindate.TabIndex = 3;
			this._pnl_list_lastvisit.Controls.Add(this._tbx_list_lastvisit_begindate);
			//
			// Label26
			//
			this._Label26.Location = new Point(8, 24);
			this._Label26.Size = new Size(110, 20);
			this._Label26.Name = "Label26";
			this._Label26.Text = "";
			this._Label26.TabIndex = 0;
			this._Panel11.Controls.Add(this._Label26);
			//
			// cbx_list_lastvisit
			//
			this._cbx_list_lastvisit.Location = new Point(8, 54);
			this._cbx_list_lastvisit.Size = new Size(110, 22);
			this._cbx_list_lastvisit.Name = "cbx_list_lastvisit";
			this._cbx_list_lastvisit.Text = "最終来院日";
			this._cbx_list_lastvisit.TabIndex = 4;
			this._pnl_list_lastvisit.Controls.Add(this._cbx_list_lastvisit);
			//
			// pnl_list_custtype
			//
			this._pnl_list_custtype.Location = new Point(8, 744);
			this._pnl_list_custtype.Size = new Size(480, 230);
			this._pnl_list_custtype.AutoScroll = true;
			this._pnl_list_custtype.Name = "pnl_list_custtype";
			this._pnl_list_custtype.TabIndex = 6;
			this._C1DockingTabPage13.Controls.Add(this._pnl_list_custtype);
			//
			// cbbx_list_custtype
			//
			this._cbbx_list_custtype.Location = new Point(8, 24);
			this._cbbx_list_custtype.Size = new Size(110, 22);
			this._cbbx_list_custtype.Name = "cbbx_list_custtype";
			this._cbbx_list_custtype.TabIndex = 0;
			this._pnl_list_custtype.Controls.Add(this._cbbx_list_custtype);
			//
			// cbx_list_custtype
			//
			this._cbx_list_custtype.Location = new Point(126, 24);
			this._cbx_list_custtype.Size = new Size(110, 22);
			this._cbx_list_custtype.Name = "cbx_list_custtype";
			this._cbx_list_custtype.Text = "顧客区分";
			this._cbx_list_custtype.TabIndex = 1;
			this._pnl_list_custtype.Controls.Add(this._cbx_list_custtype);
			//
			// Panel14
			//
			this._Panel14.Location = new Point(498, 744);
			this._Panel14.Size = new Size(480, 230);
			this._Panel14.AutoScroll = true;
			this._Panel14.Name = "Panel14";
			this._Panel14.TabIndex = 7;
			this._C1DockingTabPage13.Controls.Add(this._Panel14);
			//
			// c1tab_list_search_type
			//
			this._c1tab_list_search_type.Location = new Point(8, 24);
			this._c1tab_list_search_type.Size = new Size(500, 260);
			this._c1tab_list_search_type.Name = "c1tab_list_search_type";
			this._c1tab_list_search_type.TabIndex = 0;
			this._Panel14.Controls.Add(this._c1tab_list_search_type);
			//
			// C1DockingTabPage14
			//
			this._C1DockingTabPage14.Name = "C1DockingTabPage14";
			this._C1DockingTabPage14.Text = "顧客番号";
			this._C1DockingTabPage14.AutoScroll = true;
			this._c1tab_list_search_type.Controls.Add(this._C1DockingTabPage14);
			//
			// C1DockingTabPage15
			//
			this._C1DockingTabPage15.Name = "C1DockingTabPage15";
			this._C1DockingTabPage15.Text = "カナ";
			this._C1DockingTabPage15.AutoScroll = true;
			this._c1tab_list_search_type.Controls.Add(this._C1DockingTabPage15);
			//
			// Label25
			//
			this._Label25.Location = new Point(8, 24);
			this._Label25.Size = new Size(110, 20);
			this._Label25.Name = "Label25";
			this._Label25.Text = "";
			this._Label25.TabIndex = 0;
			this._C1DockingTabPage15.Controls.Add(this._Label25);
			//
			// rbtn_list_cust_no_all
			//
			this._rbtn_list_cust_no_all.Location = new Point(126, 24);
			this._rbtn_list_cust_no_all.Size = new Size(110, 22);
			this._rbtn_list_cust_no_all.Name = "rbtn_list_cust_no_all";
			this._rbtn_list_cust_no_all.Text = "全て";
			this._rbtn_list_cust_no_all.TabIndex = 1;
			this._C1DockingTabPage15.Controls.Add(this._rbtn_list_cust_no_all);
			//
			// Label24
			//
			this._Label24.Location = new Point(244, 24);
			this._Label24.Size = new Size(110, 20);
			this._Label24.Name = "Label24";
			this._Label24.Text = "";
			this._Label24.TabIndex = 2;
			this._C1DockingTabPage15.Controls.Add(this._Label24);
			//
			// rbtn_list_cust_no_range
			//
			this._rbtn_list_cust_no_range.Location = new Point(8, 24);
			this._rbtn_list_cust_no_range.Size = new Size(110, 22);
			this._rbtn_list_cust_no_range.Name = "rbtn_list_cust_no_range";
			this._rbtn_list_cust_no_range.Text = "範囲指定";
			this._rbtn_list_cust_no_range.TabIndex = 0;
			this._pnl_list_cust_no_range.Controls.Add(this._rbtn_list_cust_no_range);
			//
			// tbx_list_cust_no_end
			//
			this._tbx_list_cust_no_end.Location = new Point(362, 24);
			this._tbx_list_cust_no_end.Size = new Size(110, 22);
			this._tbx_list_cust_no_end.Name = "tbx_list_cust_no_end";
			this._tbx_list_cust_no_end.TabIndex = 3;
			this._C1DockingTabPage15.Controls.Add(this._tbx_list_cust_no_end);
			//
			// rbtn_list_cust_no_after
			//
			this._rbtn_list_cust_no_after.Location = new Point(8, 54);
			this._rbtn_list_cust_no_after.Size = new Size(110, 22);
			this._rbtn_list_cust_no_after.Name = "rbtn_list_cust_no_after";
			this._rbtn_list_cust_no_after.Text = "指定番号以降";
			this._rbtn_list_cust_no_after.TabIndex = 4;
			this._C1DockingTabPage15.Controls.Add(this._rbtn_list_cust_no_after);
			//
			// tbx_list_cust_no_after
			//
			this._tbx_list_cust_no_after.Location = new Point(126, 54);
			this._tbx_list_cust_no_after.Size = new Size(110, 22);
			this._tbx_list_cust_no_after.Name = "tbx_list_cust_no_after";
			this._tbx_list_cust_no_after.TabIndex = 5;
			this._C1DockingTabPage15.Controls.Add(this._tbx_list_cust_no_after);
			//
			// tbx_list_cust_no_begin
			//
			this._tbx_list_cust_no_begin.Location = new Point(244, 54);
			this._tbx_list_cust_no_begin.Size = new Size(110, 22);
			this._tbx_list_cust_no_begin.Name = "tbx_list_cust_no_begin";
			this._tbx_list_cust_no_begin.TabIndex = 6;
			this._C1DockingTabPage15.Controls.Add(this._tbx_list_cust_no_begin);
			//
			// Label28
			//
			this._Label28.Location = new Point(362, 54);
			this._Label28.Size = new Size(110, 20);
			this._Label28.Name = "Label28";
			this._Label28.Text = "";
			this._Label28.TabIndex = 7;
			this._C1DockingTabPage15.Controls.Add(this._Label28);
			//
			// lbl_user5_exist
			//
			this._lbl_user5_exist.Location = new Point(8, 84);
			this._lbl_user5_exist.Size = new Size(110, 20);
			this._lbl_user5_exist.Name = "lbl_user5_exist";
			this._lbl_user5_exist.Text = "登録済み";
			this._lbl_user5_exist.TabIndex = 8;
			this._C1DockingTabPage15.Controls.Add(this._lbl_user5_exist);
			//
			// lbl_user4_exist
			//
			this._lbl_user4_exist.Location = new Point(126, 84);
			this._lbl_user4_exist.Size = new Size(110, 20);
			this._lbl_user4_exist.Name = "lbl_user4_exist";
			this._lbl_user4_exist.Text = "登録済み";
			this._lbl_user4_exist.TabIndex = 9;
			this._C1DockingTabPage15.Controls.Add(this._lbl_user4_exist);
			//
			// lbl_user3_exist
			//
			this._lbl_user3_exist.Location = new Point(244, 84);
			this._lbl_user3_exist.Size = new Size(110, 20);
			this._lbl_user3_exist.Name = "lbl_user3_exist";
			this._lbl_user3_exist.Text = "登録済み";
			this._lbl_user3_exist.TabIndex = 10;
			this._C1DockingTabPage15.Controls.Add(this._lbl_user3_exist);
			//
			// lbl_user2_exist
			//
			this._lbl_user2_exist.Location = new Point(362, 84);
			this._lbl_user2_exist.Size = new Size(110, 20);
			this._lbl_user2_exist.Name = "lbl_user2_exist";
			this._lbl_user2_exist.Text = "登録済み";
			this._lbl_user2_exist.TabIndex = 11;
			this._C1DockingTabPage15.Controls.Add(this._lbl_user2_exist);
			//
			// lbl_user1_exist
			//
			this._lbl_user1_exist.Location = new Point(8, 114);
			this._lbl_user1_exist.Size = new Size(110, 20);
			this._lbl_user1_exist.Name = "lbl_user1_exist";
			this._lbl_user1_exist.Text = "登録済み";
			this._lbl_user1_exist.TabIndex = 12;
			this._C1DockingTabPage15.Controls.Add(this._lbl_user1_exist);
			//
			// rbtn_list_kana_all
			//
			this._rbtn_list_kana_all.Location = new Point(126, 114);
			this._rbtn_list_kana_all.Size = new Size(110, 22);
			this._rbtn_list_kana_all.Name = "rbtn_list_kana_all";
			this._rbtn_list_kana_all.Text = "全て";
			this._rbtn_list_kana_all.TabIndex = 13;
			this._C1DockingTabPage15.Controls.Add(this._rbtn_list_kana_all);
			//
			// Label40
			//
			this._Label40.Location = new Point(244, 114);
			this._Label40.Size = new Size(110, 20);
			this._Label40.Name = "Label40";
			this._Label40.Text = "";
			this._Label40.TabIndex = 14;
			this._C1DockingTabPage15.Controls.Add(this._Label40);
			//
			// rbtn_list_kana_range
			//
			this._rbtn_list_kana_range.Location = new Point(8, 24);
			this._rbtn_list_kana_range.Size = new Size(110, 22);
			this._rbtn_list_kana_range.Name = "rbtn_list_kana_range";
			this._rbtn_list_kana_range.Text = "範囲指定";
			this._rbtn_list_kana_range.TabIndex = 0;
			this._pnl_list_kana_range.Controls.Add(this._rbtn_list_kana_range);
			//
			// cbbx_list_kana_endrange
			//
			this._cbbx_list_kana_endrange.Location = new Point(362, 114);
			this._cbbx_list_kana_endrange.Size = new Size(110, 22);
			this._cbbx_list_kana_endrange.Name = "cbbx_list_kana_endrange";
			this._cbbx_list_kana_endrange.TabIndex = 15;
			this._C1DockingTabPage15.Controls.Add(this._cbbx_list_kana_endrange);
			//
			// cbbx_list_kana_beginrange
			//
			this._cbbx_list_kana_beginrange.Location = new Point(8, 144);
			this._cbbx_list_kana_beginrange.Size = new Size(110, 22);
			this._cbbx_list_kana_beginrange.Name = "cbbx_list_kana_beginrange";
			this._cbbx_list_kana_beginrange.TabIndex = 16;
			this._C1DockingTabPage15.Controls.Add(this._cbbx_list_kana_beginrange);
			//
			// GroupBox26
			//
			this._GroupBox26.Location = new Point(498, 1944);
			this._GroupBox26.Size = new Size(480, 230);
			this._GroupBox26.AutoSize = false;
			this._GroupBox26.Name = "GroupBox26";
			this._GroupBox26.Text = "";
			this._GroupBox26.TabIndex = 17;
			this._C1DockingTabPage15.Controls.Add(this._GroupBox26);
			//
			// pnl_list_cust_no_range
			//
			this._pnl_list_cust_no_range.Location = new Point(8, 2184);
			this._pnl_list_cust_no_range.Size = new Size(480, 230);
			this._pnl_list_cust_no_range.AutoScroll = true;
			this._pnl_list_cust_no_range.Name = "pnl_list_cust_no_range";
			this._pnl_list_cust_no_range.TabIndex = 18;
			this._C1DockingTabPage15.Controls.Add(this._pnl_list_cust_no_range);
			//
			// pnl_list_kana_range
			//
			this._pnl_list_kana_range.Location = new Point(498, 2184);
			this._pnl_list_kana_range.Size = new Size(480, 230);
			this._pnl_list_kana_range.AutoScroll = true;
			this._pnl_list_kana_range.Name = "pnl_list_kana_range";
			this._pnl_list_kana_range.TabIndex = 19;
			this._C1DockingTabPage15.Controls.Add(this._pnl_list_kana_range);
			//
			// Label31
			//
			this._Label31.Location = new Point(126, 24);
			this._Label31.Size = new Size(110, 20);
			this._Label31.Name = "Label31";
			this._Label31.Text = "動物の状態";
			this._Label31.TabIndex = 1;
			this._pnl_list_kana_range.Controls.Add(this._Label31);
			//
			// cbx_list_pet_lost
			//
			this._cbx_list_pet_lost.Location = new Point(244, 24);
			this._cbx_list_pet_lost.Size = new Size(110, 22);
			this._cbx_list_pet_lost.Name = "cbx_list_pet_lost";
			this._cbx_list_pet_lost.Text = "行方不明";
			this._cbx_list_pet_lost.TabIndex = 2;
			this._pnl_list_kana_range.Controls.Add(this._cbx_list_pet_lost);
			//
			// cbx_list_pet_dead
			//
			this._cbx_list_pet_dead.Location = new Point(362, 24);
			this._cbx_list_pet_dead.Size = new Size(110, 22);
			this._cbx_list_pet_dead.Name = "cbx_list_pet_dead";
			this._cbx_list_pet_dead.Text = "死亡";
			this._cbx_list_pet_dead.TabIndex = 3;
			this._pnl_list_kana_range.Controls.Add(this._cbx_list_pet_dead);
			//
			// cbx_list_pet_alive
			//
			this._cbx_list_pet_alive.Location = new Point(8, 54);
			this._cbx_list_pet_alive.Size = new Size(110, 22);
			this._cbx_list_pet_alive.Name = "cbx_list_pet_alive";
			this._cbx_list_pet_alive.Text = "生存";
			this._cbx_list_pet_alive.TabIndex = 4;
			this._pnl_list_kana_range.Controls.Add(this._cbx_list_pet_alive);
			//
			// cbx_list_pet_all
			//
			this._cbx_list_pet_all.Location = new Point(126, 54);
			this._cbx_list_pet_all.Size = new Size(110, 22);
			this._cbx_list_pet_all.Name = "cbx_list_pet_all";
			this._cbx_list_pet_all.Text = "全て";
			this._cbx_list_pet_all.TabIndex = 5;
			this._pnl_list_kana_range.Controls.Add(this._cbx_list_pet_all);
			//
			// Panel12
			//
			this._Panel12.Location = new Point(8, 2424);
			this._Panel12.Size = new Size(480, 230);
			this._Panel12.AutoScroll = true;
			this._Panel12.Name = "Panel12";
			this._Panel12.TabIndex = 20;
			this._C1DockingTabPage15.Controls.Add(this._Panel12);
			//
			// lbl_list_kana_exist
			//
			this._lbl_list_kana_exist.Location = new Point(8, 24);
			this._lbl_list_kana_exist.Size = new Size(110, 20);
			this._lbl_list_kana_exist.Name = "lbl_list_kana_exist";
			this._lbl_list_kana_exist.Text = "前回検索結果あり";
			this._lbl_list_kana_exist.TabIndex = 0;
			this._Panel12.Controls.Add(this._lbl_list_kana_exist);
			//
			// Label38
			//
			this._Label38.Location = new Point(126, 24);
			this._Label38.Size = new Size(110, 20);
			this._Label38.Name = "Label38";
			this._Label38.Text = "カナ別リスト";
			this._Label38.TabIndex = 1;
			this._Panel12.Controls.Add(this._Label38);
			//
			// btn_list_kana_new
			//
			this._btn_list_kana_new.Location = new Point(244, 24);
			this._btn_list_kana_new.Size = new Size(110, 28);
			this._btn_list_kana_new.Name = "btn_list_kana_new";
			this._btn_list_kana_new.Text = "新規検索";
			this._btn_list_kana_new.TabIndex = 2;
			this._btn_list_kana_new.UseVisualStyleBackColor = true;
			this._Panel12.Controls.Add(this._btn_list_kana_new);
			//
			// btn_list_kana_searched
			//
			this._btn_list_kana_searched.Location = new Point(362, 24);
			this._btn_list_kana_searched.Size = new Size(110, 28);
			this._btn_list_kana_searched.Name = "btn_list_kana_searched";
			this._btn_list_kana_searched.Text = "前回検索結果";
			this._btn_list_kana_searched.TabIndex = 3;
			this._btn_list_kana_searched.UseVisualStyleBackColor = true;
			this._Panel12.Controls.Add(this._btn_list_kana_searched);
			//
			// Panel10
			//
			this._Panel10.Location = new Point(498, 2424);
			this._Panel10.Size = new Size(480, 230);
			this._Panel10.AutoScroll = true;
			this._Panel10.Name = "Panel10";
			this._Panel10.TabIndex = 21;
			this._C1DockingTabPage15.Controls.Add(this._Panel10);
			//
			// lbl_list_cust_no_exist
			//
			this._lbl_list_cust_no_exist.Location = new Point(8, 24);
			this._lbl_list_cust_no_exist.Size = new Size(110, 20);
			this._lbl_list_cust_no_exist.Name = "lbl_list_cust_no_exist";
			this._lbl_list_cust_no_exist.Text = "前回検索結果あり";
			this._lbl_list_cust_no_exist.TabIndex = 0;
			this._Panel10.Controls.Add(this._lbl_list_cust_no_exist);
			//
			// Label36
			//
			this._Label36.Location = new Point(126, 24);
			this._Label36.Size = new Size(110, 20);
			this._Label36.Name = "Label36";
			this._Label36.Text = "顧客番号別リスト";
			this._Label36.TabIndex = 1;
			this._Panel10.Controls.Add(this._Label36);
			//
			// btn_list_cust_no_new
			//
			this._btn_list_cust_no_new.Location = new Point(244, 24);
			this._btn_list_cust_no_new.Size = new Size(110, 28);
			this._btn_list_cust_no_new.Name = "btn_list_cust_no_new";
			this._btn_list_cust_no_new.Text = "新規検索";
			this._btn_list_cust_no_new.TabIndex = 2;
			this._btn_list_cust_no_new.UseVisualStyleBackColor = true;
			this._Panel10.Controls.Add(this._btn_list_cust_no_new);
			//
			// btn_list_cust_no_searched
			//
			this._btn_list_cust_no_searched.Location = new Point(362, 24);
			this._btn_list_cust_no_searched.Size = new Size(110, 28);
			this._btn_list_cust_no_searched.Name = "btn_list_cust_no_searched";
			this._btn_list_cust_no_searched.Text = "前回検索結果";
			this._btn_list_cust_no_searched.TabIndex = 3;
			this._btn_list_cust_no_searched.UseVisualStyleBackColor = true;
			this._Panel10.Controls.Add(this._btn_list_cust_no_searched);
			//
			// c1tab_target_cust
			//
			this._c1tab_target_cust.Location = new Point(8, 24);
			this._c1tab_target_cust.Size = new Size(500, 260);
			this._c1tab_target_cust.Name = "c1tab_target_cust";
			this._c1tab_target_cust.TabIndex = 0;
			this._gbx_target_cust.Controls.Add(this._c1tab_target_cust);
			//
			// C1DockingTabPage16
			//
			this._C1DockingTabPage16.Name = "C1DockingTabPage16";
			this._C1DockingTabPage16.Text = "";
			this._C1DockingTabPage16.AutoScroll = true;
			this._c1tab_target_cust.Controls.Add(this._C1DockingTabPage16);
			//
			// C1DockingTabPage17
			//
			this._C1DockingTabPage17.Name = "C1DockingTabPage17";
			this._C1DockingTabPage17.Text = "";
			this._C1DockingTabPage17.AutoScroll = true;
			this._c1tab_target_cust.Controls.Add(this._C1DockingTabPage17);
			//
			// C1DockingTabPage18
			//
			this._C1DockingTabPage18.Name = "C1DockingTabPage18";
			this._C1DockingTabPage18.Text = "";
			this._C1DockingTabPage18.AutoScroll = true;
			this._c1tab_target_cust.Controls.Add(this._C1DockingTabPage18);
			//
			// pnl_dm_btns
			//
			this._pnl_dm_btns.Location = new Point(498, 1464);
			this._pnl_dm_btns.Size = new Size(480, 230);
			this._pnl_dm_btns.AutoScroll = true;
			this._pnl_dm_btns.Name = "pnl_dm_btns";
			this._pnl_dm_btns.TabIndex = 13;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_btns);
			//
			// lbl_info_list_lastvisit
			//
			this._lbl_info_list_lastvisit.Location = new Point(8, 24);
			this._lbl_info_list_lastvisit.Size = new Size(110, 20);
			this._lbl_info_list_lastvisit.Name = "lbl_info_list_lastvisit";
			this._lbl_info_list_lastvisit.Text = "";
			this._lbl_info_list_lastvisit.TabIndex = 0;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_list_lastvisit);
			//
			// lbl_info_dm_petrange
			//
			this._lbl_info_dm_petrange.Location = new Point(126, 24);
			this._lbl_info_dm_petrange.Size = new Size(110, 20);
			this._lbl_info_dm_petrange.Name = "lbl_info_dm_petrange";
			this._lbl_info_dm_petrange.Text = "";
			this._lbl_info_dm_petrange.TabIndex = 1;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_petrange);
			//
			// lbl_info_dm_lastvisit
			//
			this._lbl_info_dm_lastvisit.Location = new Point(244, 24);
			this._lbl_info_dm_lastvisit.Size = new Size(110, 20);
			this._lbl_info_dm_lastvisit.Name = "lbl_info_dm_lastvisit";
			this._lbl_info_dm_lastvisit.Text = "";
			this._lbl_info_dm_lastvisit.TabIndex = 2;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_lastvisit);
			//
			// lbl_info_dm_fila
			//
			this._lbl_info_dm_fila.Location = new Point(362, 24);
			this._lbl_info_dm_fila.Size = new Size(110, 20);
			this._lbl_info_dm_fila.Name = "lbl_info_dm_fila";
			this._lbl_info_dm_fila.Text = "";
			this._lbl_info_dm_fila.TabIndex = 3;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_fila);
			//
			// lbl_info_dm_vac
			//
			this._lbl_info_dm_vac.Location = new Point(8, 54);
			this._lbl_info_dm_vac.Size = new Size(110, 20);
			this._lbl_info_dm_vac.Name = "lbl_info_dm_vac";
			this._lbl_info_dm_vac.Text = "";
			this._lbl_info_dm_vac.TabIndex = 4;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_vac);
			//
			// lbl_info_dm_nomi
			//
			this._lbl_info_dm_nomi.Location = new Point(126, 54);
			this._lbl_info_dm_nomi.Size = new Size(110, 20);
			this._lbl_info_dm_nomi.Name = "lbl_info_dm_nomi";
			this._lbl_info_dm_nomi.Text = "";
			this._lbl_info_dm_nomi.TabIndex = 5;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_nomi);
			//
			// lbl_info_dm_kyoken
			//
			this._lbl_info_dm_kyoken.Location = new Point(244, 54);
			this._lbl_info_dm_kyoken.Size = new Size(110, 20);
			this._lbl_info_dm_kyoken.Name = "lbl_info_dm_kyoken";
			this._lbl_info_dm_kyoken.Text = "";
			this._lbl_info_dm_kyoken.TabIndex = 6;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_kyoken);
			//
			// lbl_info_dm_kyokenissue
			//
			this._lbl_info_dm_kyokenissue.Location = new Point(362, 54);
			this._lbl_info_dm_kyokenissue.Size = new Size(110, 20);
			this._lbl_info_dm_kyokenissue.Name = "lbl_info_dm_kyokenissue";
			this._lbl_info_dm_kyokenissue.Text = "";
			this._lbl_info_dm_kyokenissue.TabIndex = 7;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_kyokenissue);
			//
			// lbl_info_dm_petkind_birth
			//
			this._lbl_info_dm_petkind_birth.Location = new Point(8, 84);
			this._lbl_info_dm_petkind_birth.Size = new Size(110, 20);
			this._lbl_info_dm_petkind_birth.Name = "lbl_info_dm_petkind_birth";
			this._lbl_info_dm_petkind_birth.Text = "";
			this._lbl_info_dm_petkind_birth.TabIndex = 8;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_petkind_birth);
			//
			// lbl_info_dm_petkind_user
			//
			this._lbl_info_dm_petkind_user.Location = new Point(126, 84);
			this._lbl_info_dm_petkind_user.Size = new Size(110, 20);
			this._lbl_info_dm_petkind_user.Name = "lbl_info_dm_petkind_user";
			this._lbl_info_dm_petkind_user.Text = "";
			this._lbl_info_dm_petkind_user.TabIndex = 9;
			this._pnl_dm_btns.Controls.Add(this._lbl_info_dm_petkind_user);
			//
			// pbx_printsetting_type
			//
			this._pbx_printsetting_type.Location = new Point(362, 24);
			this._pbx_printsetting_type.Size = new Size(100, 60);
			this._pbx_printsetting_type.Name = "pbx_printsetting_type";
			this._pbx_printsetting_type.TabIndex = 3;
			this._gbx_printsetting.Controls.Add(this._pbx_printsetting_type);
			//
			// cbbx_printsetting_tackseal
			//
			this._cbbx_printsetting_tackseal.Location = new Point(8, 24);
			this._cbbx_printsetting_tackseal.Size = new Size(110, 22);
			this._cbbx_printsetting_tackseal.Name = "cbbx_printsetting_tackseal";
			this._cbbx_printsetting_tackseal.TabIndex = 0;
			this._pnl_printsetting_tackseal.Controls.Add(this._cbbx_printsetting_tackseal);
			//
			// rbtn_printsetting_postcard
			//
			this._rbtn_printsetting_postcard.Location = new Point(8, 54);
			this._rbtn_printsetting_postcard.Size = new Size(110, 22);
			this._rbtn_printsetting_postcard.Name = "rbtn_printsetting_postcard";
			this._rbtn_printsetting_postcard.Text = "はがき";
			this._rbtn_printsetting_postcard.TabIndex = 4;
			this._gbx_printsetting.Controls.Add(this._rbtn_printsetting_postcard);
			//
			// rbtn_printsetting_list
			//
			this._rbtn_printsetting_list.Location = new Point(126, 54);
			this._rbtn_printsetting_list.Size = new Size(110, 22);
			this._rbtn_printsetting_list.Name = "rbtn_printsetting_list";
			this._rbtn_printsetting_list.Text = "リスト";
			this._rbtn_printsetting_list.TabIndex = 5;
			this._gbx_printsetting.Controls.Add(this._rbtn_printsetting_list);
			//
			// tbx_printsetting_count_no_end
			//
			this._tbx_printsetting_count_no_end.Location = new Point(244, 54);
			this._tbx_printsetting_count_no_end.Size = new Size(110, 22);
			this._tbx_printsetting_count_no_end.Name = "tbx_printsetting_count_no_end";
			this._tbx_printsetting_count_no_end.TabIndex = 6;
			this._gbx_printsetting.Controls.Add(this._tbx_printsetting_count_no_end);
			//
			// tbx_printsetting_count_no_begin
			//
			this._tbx_printsetting_count_no_begin.Location = new Point(362, 54);
			this._tbx_printsetting_count_no_begin.Size = new Size(110, 22);
			this._tbx_printsetting_count_no_begin.Name = "tbx_printsetting_count_no_begin";
			this._tbx_printsetting_count_no_begin.TabIndex = 7;
			this._gbx_printsetting.Controls.Add(this._tbx_printsetting_count_no_begin);
			//
			// Label37
			//
			this._Label37.Location = new Point(244, 84);
			this._Label37.Size = new Size(110, 20);
			this._Label37.Name = "Label37";
			this._Label37.Text = "";
			this._Label37.TabIndex = 10;
			this._pnl_dm_btns.Controls.Add(this._Label37);
			//
			// Label35
			//
			this._Label35.Location = new Point(362, 84);
			this._Label35.Size = new Size(110, 20);
			this._Label35.Name = "Label35";
			this._Label35.Text = "";
			this._Label35.TabIndex = 11;
			this._pnl_dm_btns.Controls.Add(this._Label35);
			//
			// rbtn_printsetting_count_no_range
			//
			this._rbtn_printsetting_count_no_range.Location = new Point(8, 24);
			this._rbtn_printsetting_count_no_range.Size = new Size(110, 22);
			this._rbtn_printsetting_count_no_range.Name = "rbtn_printsetting_count_no_range";
			this._rbtn_printsetting_count_no_range.Text = "範囲指定";
			this._rbtn_printsetting_count_no_range.TabIndex = 0;
			this._pnl_printsetting_count_no_range.Controls.Add(this._rbtn_printsetting_count_no_range);
			//
			// rbtn_printsetting_count_no_all
			//
			this._rbtn_printsetting_count_no_all.Location = new Point(8, 84);
			this._rbtn_printsetting_count_no_all.Size = new Size(110, 22);
			this._rbtn_printsetting_count_no_all.Name = "rbtn_printsetting_count_no_all";
			this._rbtn_printsetting_count_no_all.Text = "全て";
			this._rbtn_printsetting_count_no_all.TabIndex = 8;
			this._gbx_printsetting.Controls.Add(this._rbtn_printsetting_count_no_all);
			//
			// cbx_printsetting_is_comment
			//
			this._cbx_printsetting_is_comment.Location = new Point(126, 84);
			this._cbx_printsetting_is_comment.Size = new Size(110, 22);
			this._cbx_printsetting_is_comment.Name = "cbx_printsetting_is_comment";
			this._cbx_printsetting_is_comment.Text = "コメントを印刷";
			this._cbx_printsetting_is_comment.TabIndex = 9;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_comment);
			//
			// cbx_printsetting_is_date
			//
			this._cbx_printsetting_is_date.Location = new Point(244, 84);
			this._cbx_printsetting_is_date.Size = new Size(110, 22);
			this._cbx_printsetting_is_date.Name = "cbx_printsetting_is_date";
			this._cbx_printsetting_is_date.Text = "日付を印刷";
			this._cbx_printsetting_is_date.TabIndex = 10;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_date);
			//
			// cbx_printsetting_is_fila_medic
			//
			this._cbx_printsetting_is_fila_medic.Location = new Point(362, 84);
			this._cbx_printsetting_is_fila_medic.Size = new Size(110, 22);
			this._cbx_printsetting_is_fila_medic.Name = "cbx_printsetting_is_fila_medic";
			this._cbx_printsetting_is_fila_medic.Text = "フィラリア薬品を印刷";
			this._cbx_printsetting_is_fila_medic.TabIndex = 11;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_fila_medic);
			//
			// cbx_printsetting_is_petname
			//
			this._cbx_printsetting_is_petname.Location = new Point(8, 114);
			this._cbx_printsetting_is_petname.Size = new Size(110, 22);
			this._cbx_printsetting_is_petname.Name = "cbx_printsetting_is_petname";
			this._cbx_printsetting_is_petname.Text = "ペット名を印刷";
			this._cbx_printsetting_is_petname.TabIndex = 12;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_petname);
			//
			// rbtn_printsetting_textsize_m
			//
			this._rbtn_printsetting_textsize_m.Location = new Point(8, 24);
			this._rbtn_printsetting_textsize_m.Size = new Size(110, 22);
			this._rbtn_printsetting_textsize_m.Name = "rbtn_printsetting_textsize_m";
			this._rbtn_printsetting_textsize_m.Text = "中";
			this._rbtn_printsetting_textsize_m.TabIndex = 0;
			this._pnl_printsetting_textsize.Controls.Add(this._rbtn_printsetting_textsize_m);
			//
			// rbtn_printsetting_textsize_s
			//
			this._rbtn_printsetting_textsize_s.Location = new Point(126, 24);
			this._rbtn_printsetting_textsize_s.Size = new Size(110, 22);
			this._rbtn_printsetting_textsize_s.Name = "rbtn_printsetting_textsize_s";
			this._rbtn_printsetting_textsize_s.Text = "小";
			this._rbtn_printsetting_textsize_s.TabIndex = 1;
			this._pnl_printsetting_textsize.Controls.Add(this._rbtn_printsetting_textsize_s);
			//
			// Label41
			//
			this._Label41.Location = new Point(8, 114);
			this._Label41.Size = new Size(110, 20);
			this._Label41.Name = "Label41";
			this._Label41.Text = "";
			this._Label41.TabIndex = 12;
			this._pnl_dm_btns.Controls.Add(this._Label41);
			//
			// gbx_vac_type
			//
			this._gbx_vac_type.Location = new Point(8, 24);
			this._gbx_vac_type.Size = new Size(480, 230);
			this._gbx_vac_type.AutoSize = false;
			this._gbx_vac_type.Name = "gbx_vac_type";
			this._gbx_vac_type.Text = "ワクチン種類";
			this._gbx_vac_type.TabIndex = 0;
			this._C1DockingTabPage18.Controls.Add(this._gbx_vac_type);
			//
			// btn_fila_endmonth
			//
			this._btn_fila_endmonth.Location = new Point(8, 24);
			this._btn_fila_endmonth.Size = new Size(110, 28);
			this._btn_fila_endmonth.Name = "btn_fila_endmonth";
			this._btn_fila_endmonth.Text = "月末";
			this._btn_fila_endmonth.TabIndex = 0;
			this._btn_fila_endmonth.UseVisualStyleBackColor = true;
			this._gbx_vac_type.Controls.Add(this._btn_fila_endmonth);
			//
			// btn_vac_endmonth
			//
			this._btn_vac_endmonth.Location = new Point(126, 24);
			this._btn_vac_endmonth.Size = new Size(110, 28);
			this._btn_vac_endmonth.Name = "btn_vac_endmonth";
			this._btn_vac_endmonth.Text = "月末";
			this._btn_vac_endmonth.TabIndex = 1;
			this._btn_vac_endmonth.UseVisualStyleBackColor = true;
			this._gbx_vac_type.Controls.Add(this._btn_vac_endmonth);
			//
			// btn_nomi_endmonth
			//
			this._btn_nomi_endmonth.Location = new Point(244, 24);
			this._btn_nomi_endmonth.Size = new Size(110, 28);
			this._btn_nomi_endmonth.Name = "btn_nomi_endmonth";
			this._btn_nomi_endmonth.Text = "月末";
			this._btn_nomi_endmonth.TabIndex = 2;
			this._btn_nomi_endmonth.UseVisualStyleBackColor = true;
			this._gbx_vac_type.Controls.Add(this._btn_nomi_endmonth);
			//
			// Button1
			//
			this._Button1.Location = new Point(362, 24);
			this._Button1.Size = new Size(110, 28);
			this._Button1.Name = "Button1";
			this._Button1.Text = "";
			this._Button1.TabIndex = 3;
			this._Button1.UseVisualStyleBackColor = true;
			this._gbx_vac_type.Controls.Add(this._Button1);
			//
			// Button2
			//
			this._Button2.Location = new Point(8, 54);
			this._Button2.Size = new Size(110, 28);
			this._Button2.Name = "Button2";
			this._Button2.Text = "";
			this._Button2.TabIndex = 4;
			this._Button2.UseVisualStyleBackColor = true;
			this._gbx_vac_type.Controls.Add(this._Button2);
			//
			// gbx_kyoken_deputy
			//
			this._gbx_kyoken_deputy.Location = new Point(498, 24);
			this._gbx_kyoken_deputy.Size = new Size(480, 230);
			this._gbx_kyoken_deputy.AutoSize = false;
			this._gbx_kyoken_deputy.Name = "gbx_kyoken_deputy";
			this._gbx_kyoken_deputy.Text = "代行";
			this._gbx_kyoken_deputy.TabIndex = 1;
			this._C1DockingTabPage18.Controls.Add(this._gbx_kyoken_deputy);
			//
			// gbx_kyokenissue_deputy
			//
			this._gbx_kyokenissue_deputy.Location = new Point(8, 264);
			this._gbx_kyokenissue_deputy.Size = new Size(480, 230);
			this._gbx_kyokenissue_deputy.AutoSize = false;
			this._gbx_kyokenissue_deputy.Name = "gbx_kyokenissue_deputy";
			this._gbx_kyokenissue_deputy.Text = "代行";
			this._gbx_kyokenissue_deputy.TabIndex = 2;
			this._C1DockingTabPage18.Controls.Add(this._gbx_kyokenissue_deputy);
			//
			// btn_petkind_user_endmonth
			//
			this._btn_petkind_user_endmonth.Location = new Point(126, 24);
			this._btn_petkind_user_endmonth.Size = new Size(110, 28);
			this._btn_petkind_user_endmonth.Name = "btn_petkind_user_endmonth";
			this._btn_petkind_user_endmonth.Text = "月末";
			this._btn_petkind_user_endmonth.TabIndex = 1;
			this._btn_petkind_user_endmonth.UseVisualStyleBackColor = true;
			this._gbx_kyokenissue_deputy.Controls.Add(this._btn_petkind_user_endmonth);
			//
			// Button3
			//
			this._Button3.Location = new Point(244, 24);
			this._Button3.Size = new Size(110, 28);
			this._Button3.Name = "Button3";
			this._Button3.Text = "";
			this._Button3.TabIndex = 2;
			this._Button3.UseVisualStyleBackColor = true;
			this._gbx_kyokenissue_deputy.Controls.Add(this._Button3);
			//
			// Label43
			//
			this._Label43.Location = new Point(362, 24);
			this._Label43.Size = new Size(110, 20);
			this._Label43.Name = "Label43";
			this._Label43.Text = "";
			this._Label43.TabIndex = 3;
			this._gbx_kyokenissue_deputy.Controls.Add(this._Label43);
			//
			// gbx_searchresult
			//
			this._gbx_searchresult.Location = new Point(498, 264);
			this._gbx_searchresult.Size = new Size(480, 230);
			this._gbx_searchresult.AutoSize = false;
			this._gbx_searchresult.Name = "gbx_searchresult";
			this._gbx_searchresult.Text = "検索結果";
			this._gbx_searchresult.TabIndex = 3;
			this._C1DockingTabPage18.Controls.Add(this._gbx_searchresult);
			//
			// PanelEx2
			//
			this._PanelEx2.Location = new Point(8, 504);
			this._PanelEx2.Size = new Size(480, 230);
			this._PanelEx2.AutoScroll = true;
			this._PanelEx2.Name = "PanelEx2";
			this._PanelEx2.TabIndex = 4;
			this._C1DockingTabPage18.Controls.Add(this._PanelEx2);
			//
			// Label45
			//
			this._Label45.Location = new Point(8, 24);
			this._Label45.Size = new Size(110, 20);
			this._Label45.Name = "Label45";
			this._Label45.Text = "";
			this._Label45.TabIndex = 0;
			this._PanelEx2.Controls.Add(this._Label45);
			//
			// gbx_printsetting
			//
			this._gbx_printsetting.Location = new Point(498, 504);
			this._gbx_printsetting.Size = new Size(480, 230);
			this._gbx_printsetting.AutoSize = false;
			this._gbx_printsetting.Name = "gbx_printsetting";
			this._gbx_printsetting.Text = "印刷設定";
			this._gbx_printsetting.TabIndex = 5;
			this._C1DockingTabPage18.Controls.Add(this._gbx_printsetting);
			//
			// gbx_petkind_breed
			//
			this._gbx_petkind_breed.Location = new Point(8, 744);
			this._gbx_petkind_breed.Size = new Size(480, 230);
			this._gbx_petkind_breed.AutoSize = false;
			this._gbx_petkind_breed.Name = "gbx_petkind_breed";
			this._gbx_petkind_breed.Text = "品種";
			this._gbx_petkind_breed.TabIndex = 6;
			this._C1DockingTabPage18.Controls.Add(this._gbx_petkind_breed);
			//
			// pnl_printsetting_info_postnet
			//
			this._pnl_printsetting_info_postnet.Location = new Point(498, 1464);
			this._pnl_printsetting_info_postnet.Size = new Size(480, 230);
			this._pnl_printsetting_info_postnet.AutoScroll = true;
			this._pnl_printsetting_info_postnet.Name = "pnl_printsetting_info_postnet";
			this._pnl_printsetting_info_postnet.TabIndex = 13;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_info_postnet);
			//
			// Label33
			//
			this._Label33.Location = new Point(8, 24);
			this._Label33.Size = new Size(110, 20);
			this._Label33.Name = "Label33";
			this._Label33.Text = "";
			this._Label33.TabIndex = 0;
			this._pnl_printsetting_info_postnet.Controls.Add(this._Label33);
			//
			// pnl_printsetting_info_textsize
			//
			this._pnl_printsetting_info_textsize.Location = new Point(8, 1704);
			this._pnl_printsetting_info_textsize.Size = new Size(480, 230);
			this._pnl_printsetting_info_textsize.AutoScroll = true;
			this._pnl_printsetting_info_textsize.Name = "pnl_printsetting_info_textsize";
			this._pnl_printsetting_info_textsize.TabIndex = 14;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_info_textsize);
			//
			// Label18
			//
			this._Label18.Location = new Point(8, 24);
			this._Label18.Size = new Size(110, 20);
			this._Label18.Name = "Label18";
			this._Label18.Text = "";
			this._Label18.TabIndex = 0;
			this._pnl_printsetting_info_textsize.Controls.Add(this._Label18);
			//
			// lbl_printsetting_textsize_l
			//
			this._lbl_printsetting_textsize_l.Location = new Point(244, 24);
			this._lbl_printsetting_textsize_l.Size = new Size(110, 20);
			this._lbl_printsetting_textsize_l.Name = "lbl_printsetting_textsize_l";
			this._lbl_printsetting_textsize_l.Text = "";
			this._lbl_printsetting_textsize_l.TabIndex = 2;
			this._pnl_printsetting_textsize.Controls.Add(this._lbl_printsetting_textsize_l);
			//
			// lbl_printsetting_textsize_m
			//
			this._lbl_printsetting_textsize_m.Location = new Point(362, 24);
			this._lbl_printsetting_textsize_m.Size = new Size(110, 20);
			this._lbl_printsetting_textsize_m.Name = "lbl_printsetting_textsize_m";
			this._lbl_printsetting_textsize_m.Text = "";
			this._lbl_printsetting_textsize_m.TabIndex = 3;
			this._pnl_printsetting_textsize.Controls.Add(this._lbl_printsetting_textsize_m);
			//
			// rbtn_printsetting_textsize_l
			//
			this._rbtn_printsetting_textsize_l.Location = new Point(8, 54);
			this._rbtn_printsetting_textsize_l.Size = new Size(110, 22);
			this._rbtn_printsetting_textsize_l.Name = "rbtn_printsetting_textsize_l";
			this._rbtn_printsetting_textsize_l.Text = "大";
			this._rbtn_printsetting_textsize_l.TabIndex = 4;
			this._pnl_printsetting_textsize.Controls.Add(this._rbtn_printsetting_textsize_l);
			//
			// cbbx_printsetteing_title
			//
			this._cbbx_printsetteing_title.Location = new Point(126, 24);
			this._cbbx_printsetteing_title.Size = new Size(110, 22);
			this._cbbx_printsetteing_title.Name = "cbbx_printsetteing_title";
			this._cbbx_printsetteing_title.TabIndex = 1;
			this._pnl_printsetting_info_textsize.Controls.Add(this._cbbx_printsetteing_title);
			//
			// lbl_printseting_comment_cap
			//
			this._lbl_printseting_comment_cap.Location = new Point(8, 24);
			this._lbl_printseting_comment_cap.Size = new Size(110, 20);
			this._lbl_printseting_comment_cap.Name = "lbl_printseting_comment_cap";
			this._lbl_printseting_comment_cap.Text = "コメント";
			this._lbl_printseting_comment_cap.TabIndex = 0;
			this._gbx_printseting_comment.Controls.Add(this._lbl_printseting_comment_cap);
			//
			// Label47
			//
			this._Label47.Location = new Point(244, 24);
			this._Label47.Size = new Size(110, 20);
			this._Label47.Name = "Label47";
			this._Label47.Text = "";
			this._Label47.TabIndex = 2;
			this._pnl_printsetting_info_textsize.Controls.Add(this._Label47);
			//
			// tbx_printsetting_comment
			//
			this._tbx_printsetting_comment.Location = new Point(8, 24);
			this._tbx_printsetting_comment.Size = new Size(110, 22);
			this._tbx_printsetting_comment.Name = "tbx_printsetting_comment";
			this._tbx_printsetting_comment.TabIndex = 0;
			this._pnl_printsetting_comment.Controls.Add(this._tbx_printsetting_comment);
			//
			// tbx_printsetting_caption
			//
			this._tbx_printsetting_caption.Location = new Point(362, 114);
			this._tbx_printsetting_caption.Size = new Size(110, 22);
			this._tbx_printsetting_caption.Name = "tbx_printsetting_caption";
			this._tbx_printsetting_caption.TabIndex = 15;
			this._gbx_printsetting.Controls.Add(this._tbx_printsetting_caption);
			//
			// cbx_printsetting_is_custbarcode
			//
			this._cbx_printsetting_is_custbarcode.Location = new Point(8, 144);
			this._cbx_printsetting_is_custbarcode.Size = new Size(110, 22);
			this._cbx_printsetting_is_custbarcode.Name = "cbx_printsetting_is_custbarcode";
			this._cbx_printsetting_is_custbarcode.Text = "カスタマバーコードを印刷";
			this._cbx_printsetting_is_custbarcode.TabIndex = 16;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_custbarcode);
			//
			// Label49
			//
			this._Label49.Location = new Point(362, 24);
			this._Label49.Size = new Size(110, 20);
			this._Label49.Name = "Label49";
			this._Label49.Text = "";
			this._Label49.TabIndex = 3;
			this._pnl_printsetting_info_textsize.Controls.Add(this._Label49);
			//
			// gbx_printseting_comment
			//
			this._gbx_printseting_comment.Location = new Point(498, 744);
			this._gbx_printseting_comment.Size = new Size(480, 230);
			this._gbx_printseting_comment.AutoSize = false;
			this._gbx_printseting_comment.Name = "gbx_printseting_comment";
			this._gbx_printseting_comment.Text = "コメント";
			this._gbx_printseting_comment.TabIndex = 7;
			this._C1DockingTabPage18.Controls.Add(this._gbx_printseting_comment);
			//
			// btn_printsetting_load_commentfile
			//
			this._btn_printsetting_load_commentfile.Location = new Point(126, 144);
			this._btn_printsetting_load_commentfile.Size = new Size(110, 28);
			this._btn_printsetting_load_commentfile.Name = "btn_printsetting_load_commentfile";
			this._btn_printsetting_load_commentfile.Text = "読込";
			this._btn_printsetting_load_commentfile.TabIndex = 17;
			this._btn_printsetting_load_commentfile.UseVisualStyleBackColor = true;
			this._gbx_printsetting.Controls.Add(this._btn_printsetting_load_commentfile);
			//
			// pnl_printsetting_fila_medic
			//
			this._pnl_printsetting_fila_medic.Location = new Point(8, 2184);
			this._pnl_printsetting_fila_medic.Size = new Size(480, 230);
			this._pnl_printsetting_fila_medic.AutoScroll = true;
			this._pnl_printsetting_fila_medic.Name = "pnl_printsetting_fila_medic";
			this._pnl_printsetting_fila_medic.TabIndex = 18;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_fila_medic);
			//
			// gbx_printsetting_output
			//
			this._gbx_printsetting_output.Location = new Point(498, 2184);
			this._gbx_printsetting_output.Size = new Size(480, 230);
			this._gbx_printsetting_output.AutoSize = false;
			this._gbx_printsetting_output.Name = "gbx_printsetting_output";
			this._gbx_printsetting_output.Text = "出力";
			this._gbx_printsetting_output.TabIndex = 19;
			this._gbx_printsetting.Controls.Add(this._gbx_printsetting_output);
			//
			// pnl_printsetting_kyokenissue_area
			//
			this._pnl_printsetting_kyokenissue_area.Location = new Point(8, 2424);
			this._pnl_printsetting_kyokenissue_area.Size = new Size(480, 230);
			this._pnl_printsetting_kyokenissue_area.AutoScroll = true;
			this._pnl_printsetting_kyokenissue_area.Name = "pnl_printsetting_kyokenissue_area";
			this._pnl_printsetting_kyokenissue_area.TabIndex = 20;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_kyokenissue_area);
			//
			// cbx_printsetting_kyokenissue_area
			//
			this._cbx_printsetting_kyokenissue_area.Location = new Point(8, 24);
			this._cbx_printsetting_kyokenissue_area.Size = new Size(110, 22);
			this._cbx_printsetting_kyokenissue_area.Name = "cbx_printsetting_kyokenissue_area";
			this._cbx_printsetting_kyokenissue_area.Text = "地区別";
			this._cbx_printsetting_kyokenissue_area.TabIndex = 0;
			this._pnl_printsetting_kyokenissue_area.Controls.Add(this._cbx_printsetting_kyokenissue_area);
			//
			// lbl_printsetting_info_tackseal
			//
			this._lbl_printsetting_info_tackseal.Location = new Point(126, 174);
			this._lbl_printsetting_info_tackseal.Size = new Size(110, 20);
			this._lbl_printsetting_info_tackseal.Name = "lbl_printsetting_info_tackseal";
			this._lbl_printsetting_info_tackseal.Text = "";
			this._lbl_printsetting_info_tackseal.TabIndex = 21;
			this._gbx_printsetting.Controls.Add(this._lbl_printsetting_info_tackseal);
			//
			// Label52
			//
			this._Label52.Location = new Point(126, 24);
			this._Label52.Size = new Size(110, 20);
			this._Label52.Name = "Label52";
			this._Label52.Text = "";
			this._Label52.TabIndex = 1;
			this._pnl_printsetting_kyokenissue_area.Controls.Add(this._Label52);
			//
			// lbl_printsetting_comment
			//
			this._lbl_printsetting_comment.Location = new Point(126, 24);
			this._lbl_printsetting_comment.Size = new Size(110, 20);
			this._lbl_printsetting_comment.Name = "lbl_printsetting_comment";
			this._lbl_printsetting_comment.Text = "";
			this._lbl_printsetting_comment.TabIndex = 1;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_printsetting_comment);
			//
			// pnl_printsetting_count_no_range
			//
			this._pnl_printsetting_count_no_range.Location = new Point(8, 2664);
			this._pnl_printsetting_count_no_range.Size = new Size(480, 230);
			this._pnl_printsetting_count_no_range.AutoScroll = true;
			this._pnl_printsetting_count_no_range.Name = "pnl_printsetting_count_no_range";
			this._pnl_printsetting_count_no_range.TabIndex = 22;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_count_no_range);
			//
			// c1tab_settings
			//
			this._c1tab_settings.Location = new Point(498, 24);
			this._c1tab_settings.Size = new Size(500, 260);
			this._c1tab_settings.Name = "c1tab_settings";
			this._c1tab_settings.TabIndex = 1;
			this._pnl_printsetting_count_no_range.Controls.Add(this._c1tab_settings);
			//
			// C1DockingTabPage19
			//
			this._C1DockingTabPage19.Name = "C1DockingTabPage19";
			this._C1DockingTabPage19.Text = "";
			this._C1DockingTabPage19.AutoScroll = true;
			this._c1tab_settings.Controls.Add(this._C1DockingTabPage19);
			//
			// C1DockingTabPage20
			//
			this._C1DockingTabPage20.Name = "C1DockingTabPage20";
			this._C1DockingTabPage20.Text = "";
			this._C1DockingTabPage20.AutoScroll = true;
			this._c1tab_settings.Controls.Add(this._C1DockingTabPage20);
			//
			// GroupBox7
			//
			this._GroupBox7.Location = new Point(8, 24);
			this._GroupBox7.Size = new Size(480, 230);
			this._GroupBox7.AutoSize = false;
			this._GroupBox7.Name = "GroupBox7";
			this._GroupBox7.Text = "ファイル出力";
			this._GroupBox7.TabIndex = 0;
			this._C1DockingTabPage20.Controls.Add(this._GroupBox7);
			//
			// rbtn_fileoutput_xls
			//
			this._rbtn_fileoutput_xls.Location = new Point(8, 24);
			this._rbtn_fileoutput_xls.Size = new Size(110, 22);
			this._rbtn_fileoutput_xls.Name = "rbtn_fileoutput_xls";
			this._rbtn_fileoutput_xls.Text = "Excel";
			this._rbtn_fileoutput_xls.TabIndex = 0;
			this._GroupBox7.Controls.Add(this._rbtn_fileoutput_xls);
			//
			// rbtn_fileoutput_csv
			//
			this._rbtn_fileoutput_csv.Location = new Point(126, 24);
			this._rbtn_fileoutput_csv.Size = new Size(110, 22);
			this._rbtn_fileoutput_csv.Name = "rbtn_fileoutput_csv";
			this._rbtn_fileoutput_csv.Text = "CSV";
			this._rbtn_fileoutput_csv.TabIndex = 1;
			this._GroupBox7.Controls.Add(this._rbtn_fileoutput_csv);
			//
			// cbx_is_disp_titleline
			//
			this._cbx_is_disp_titleline.Location = new Point(244, 24);
			this._cbx_is_disp_titleline.Size = new Size(110, 22);
			this._cbx_is_disp_titleline.Name = "cbx_is_disp_titleline";
			this._cbx_is_disp_titleline.Text = "見出し行を出力";
			this._cbx_is_disp_titleline.TabIndex = 2;
			this._GroupBox7.Controls.Add(this._cbx_is_disp_titleline);
			//
			// rbtn_printsetting_fileoutput
			//
			this._rbtn_printsetting_fileoutput.Location = new Point(8, 24);
			this._rbtn_printsetting_fileoutput.Size = new Size(110, 22);
			this._rbtn_printsetting_fileoutput.Name = "rbtn_printsetting_fileoutput";
			this._rbtn_printsetting_fileoutput.Text = "ファイル出力";
			this._rbtn_printsetting_fileoutput.TabIndex = 0;
			this._pnl_printsetting_fileoutput.Controls.Add(this._rbtn_printsetting_fileoutput);
			//
			// pnl_dm_email
			//
			this._pnl_dm_email.Location = new Point(8, 24);
			this._pnl_dm_email.Size = new Size(480, 230);
			this._pnl_dm_email.AutoScroll = true;
			this._pnl_dm_email.Name = "pnl_dm_email";
			this._pnl_dm_email.TabIndex = 0;
			this._gbx_dm_email.Controls.Add(this._pnl_dm_email);
			//
			// cbbx_dm_email
			//
			this._cbbx_dm_email.Location = new Point(126, 24);
			this._cbbx_dm_email.Size = new Size(110, 22);
			this._cbbx_dm_email.Name = "cbbx_dm_email";
			this._cbbx_dm_email.TabIndex = 1;
			this._gbx_dm_email.Controls.Add(this._cbbx_dm_email);
			//
			// cbx_dm_email
			//
			this._cbx_dm_email.Location = new Point(244, 24);
			this._cbx_dm_email.Size = new Size(110, 22);
			this._cbx_dm_email.Name = "cbx_dm_email";
			this._cbx_dm_email.Text = "メール";
			this._cbx_dm_email.TabIndex = 2;
			this._gbx_dm_email.Controls.Add(this._cbx_dm_email);
			//
			// FlowLayoutPanel1
			//
			this._FlowLayoutPanel1.Location = new Point(498, 24);
			this._FlowLayoutPanel1.Size = new Size(480, 230);
			this._FlowLayoutPanel1.AutoScroll = true;
			this._FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this._FlowLayoutPanel1.TabIndex = 1;
			this._C1DockingTabPage20.Controls.Add(this._FlowLayoutPanel1);
			//
			// pnl_printsetting_textsize
			//
			this._pnl_printsetting_textsize.Location = new Point(498, 2664);
			this._pnl_printsetting_textsize.Size = new Size(480, 230);
			this._pnl_printsetting_textsize.AutoScroll = true;
			this._pnl_printsetting_textsize.Name = "pnl_printsetting_textsize";
			this._pnl_printsetting_textsize.TabIndex = 23;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_textsize);
			//
			// pnl_printsetting_comment
			//
			this._pnl_printsetting_comment.Location = new Point(8, 2904);
			this._pnl_printsetting_comment.Size = new Size(480, 230);
			this._pnl_printsetting_comment.AutoScroll = true;
			this._pnl_printsetting_comment.Name = "pnl_printsetting_comment";
			this._pnl_printsetting_comment.TabIndex = 24;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_comment);
			//
			// Label42
			//
			this._Label42.Location = new Point(244, 24);
			this._Label42.Size = new Size(110, 20);
			this._Label42.Name = "Label42";
			this._Label42.Text = "";
			this._Label42.TabIndex = 2;
			this._pnl_printsetting_comment.Controls.Add(this._Label42);
			//
			// rbtn_printsetting_kyokenissue
			//
			this._rbtn_printsetting_kyokenissue.Location = new Point(126, 204);
			this._rbtn_printsetting_kyokenissue.Size = new Size(110, 22);
			this._rbtn_printsetting_kyokenissue.Name = "rbtn_printsetting_kyokenissue";
			this._rbtn_printsetting_kyokenissue.Text = "狂犬病交付一覧";
			this._rbtn_printsetting_kyokenissue.TabIndex = 25;
			this._gbx_printsetting.Controls.Add(this._rbtn_printsetting_kyokenissue);
			//
			// lbl_dm_normal_searched
			//
			this._lbl_dm_normal_searched.Location = new Point(362, 24);
			this._lbl_dm_normal_searched.Size = new Size(110, 20);
			this._lbl_dm_normal_searched.Name = "lbl_dm_normal_searched";
			this._lbl_dm_normal_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_normal_searched.TabIndex = 3;
			this._pnl_dm_normal.Controls.Add(this._lbl_dm_normal_searched);
			//
			// lbl_dm_normal_new
			//
			this._lbl_dm_normal_new.Location = new Point(8, 54);
			this._lbl_dm_normal_new.Size = new Size(110, 20);
			this._lbl_dm_normal_new.Name = "lbl_dm_normal_new";
			this._lbl_dm_normal_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_normal_new.TabIndex = 4;
			this._pnl_dm_normal.Controls.Add(this._lbl_dm_normal_new);
			//
			// lbl_dm_kind_searched
			//
			this._lbl_dm_kind_searched.Location = new Point(362, 24);
			this._lbl_dm_kind_searched.Size = new Size(110, 20);
			this._lbl_dm_kind_searched.Name = "lbl_dm_kind_searched";
			this._lbl_dm_kind_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_kind_searched.TabIndex = 3;
			this._pnl_dm_kind.Controls.Add(this._lbl_dm_kind_searched);
			//
			// lbl_dm_kind_new
			//
			this._lbl_dm_kind_new.Location = new Point(8, 54);
			this._lbl_dm_kind_new.Size = new Size(110, 20);
			this._lbl_dm_kind_new.Name = "lbl_dm_kind_new";
			this._lbl_dm_kind_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_kind_new.TabIndex = 4;
			this._pnl_dm_kind.Controls.Add(this._lbl_dm_kind_new);
			//
			// lbl_dm_user5
			//
			this._lbl_dm_user5.Location = new Point(126, 24);
			this._lbl_dm_user5.Size = new Size(110, 20);
			this._lbl_dm_user5.Name = "lbl_dm_user5";
			this._lbl_dm_user5.Text = "";
			this._lbl_dm_user5.TabIndex = 1;
			this._pnl_dm_user5.Controls.Add(this._lbl_dm_user5);
			//
			// lbl_dm_user4
			//
			this._lbl_dm_user4.Location = new Point(126, 24);
			this._lbl_dm_user4.Size = new Size(110, 20);
			this._lbl_dm_user4.Name = "lbl_dm_user4";
			this._lbl_dm_user4.Text = "";
			this._lbl_dm_user4.TabIndex = 1;
			this._pnl_dm_user4.Controls.Add(this._lbl_dm_user4);
			//
			// lbl_dm_user3
			//
			this._lbl_dm_user3.Location = new Point(126, 24);
			this._lbl_dm_user3.Size = new Size(110, 20);
			this._lbl_dm_user3.Name = "lbl_dm_user3";
			this._lbl_dm_user3.Text = "";
			this._lbl_dm_user3.TabIndex = 1;
			this._pnl_dm_user3.Controls.Add(this._lbl_dm_user3);
			//
			// lbl_dm_user2
			//
			this._lbl_dm_user2.Location = new Point(126, 24);
			this._lbl_dm_user2.Size = new Size(110, 20);
			this._lbl_dm_user2.Name = "lbl_dm_user2";
			this._lbl_dm_user2.Text = "";
			this._lbl_dm_user2.TabIndex = 1;
			this._pnl_dm_user2.Controls.Add(this._lbl_dm_user2);
			//
			// lbl_dm_user1
			//
			this._lbl_dm_user1.Location = new Point(126, 24);
			this._lbl_dm_user1.Size = new Size(110, 20);
			this._lbl_dm_user1.Name = "lbl_dm_user1";
			this._lbl_dm_user1.Text = "";
			this._lbl_dm_user1.TabIndex = 1;
			this._pnl_dm_user1.Controls.Add(this._lbl_dm_user1);
			//
			// lbl_dm_unpaid
			//
			this._lbl_dm_unpaid.Location = new Point(362, 24);
			this._lbl_dm_unpaid.Size = new Size(110, 20);
			this._lbl_dm_unpaid.Name = "lbl_dm_unpaid";
			this._lbl_dm_unpaid.Text = "条件を指定して新規に検索します";
			this._lbl_dm_unpaid.TabIndex = 3;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_dm_unpaid);
			//
			// lbl_list_kana_searched
			//
			this._lbl_list_kana_searched.Location = new Point(8, 54);
			this._lbl_list_kana_searched.Size = new Size(110, 20);
			this._lbl_list_kana_searched.Name = "lbl_list_kana_searched";
			this._lbl_list_kana_searched.Text = "前回の検索結果を表示します";
			this._lbl_list_kana_searched.TabIndex = 4;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_list_kana_searched);
			//
			// lbl_list_kana_new
			//
			this._lbl_list_kana_new.Location = new Point(126, 54);
			this._lbl_list_kana_new.Size = new Size(110, 20);
			this._lbl_list_kana_new.Name = "lbl_list_kana_new";
			this._lbl_list_kana_new.Text = "条件を指定して新規に検索します";
			this._lbl_list_kana_new.TabIndex = 5;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_list_kana_new);
			//
			// lbl_list_cust_no_searched
			//
			this._lbl_list_cust_no_searched.Location = new Point(244, 54);
			this._lbl_list_cust_no_searched.Size = new Size(110, 20);
			this._lbl_list_cust_no_searched.Name = "lbl_list_cust_no_searched";
			this._lbl_list_cust_no_searched.Text = "前回の検索結果を表示します";
			this._lbl_list_cust_no_searched.TabIndex = 6;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_list_cust_no_searched);
			//
			// lbl_list_cust_no_new
			//
			this._lbl_list_cust_no_new.Location = new Point(362, 54);
			this._lbl_list_cust_no_new.Size = new Size(110, 20);
			this._lbl_list_cust_no_new.Name = "lbl_list_cust_no_new";
			this._lbl_list_cust_no_new.Text = "条件を指定して新規に検索します";
			this._lbl_list_cust_no_new.TabIndex = 7;
			this._pnl_printsetting_comment.Controls.Add(this._lbl_list_cust_no_new);
			//
			// lbl_printsetting_warn
			//
			this._lbl_printsetting_warn.Location = new Point(8, 24);
			this._lbl_printsetting_warn.Size = new Size(110, 20);
			this._lbl_printsetting_warn.Name = "lbl_printsetting_warn";
			this._lbl_printsetting_warn.Text = "";
			this._lbl_printsetting_warn.TabIndex = 0;
			this._pnl_printsetting_warn.Controls.Add(this._lbl_printsetting_warn);
			//
			// pnl_printsetting_warn
			//
			this._pnl_printsetting_warn.Location = new Point(8, 3144);
			this._pnl_printsetting_warn.Size = new Size(480, 230);
			this._pnl_printsetting_warn.AutoScroll = true;
			this._pnl_printsetting_warn.Name = "pnl_printsetting_warn";
			this._pnl_printsetting_warn.TabIndex = 26;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_warn);
			//
			// Label39
			//
			this._Label39.Location = new Point(126, 24);
			this._Label39.Size = new Size(110, 20);
			this._Label39.Name = "Label39";
			this._Label39.Text = "";
			this._Label39.TabIndex = 1;
			this._pnl_printsetting_warn.Controls.Add(this._Label39);
			//
			// pnl_printsetting_barcode
			//
			this._pnl_printsetting_barcode.Location = new Point(498, 3144);
			this._pnl_printsetting_barcode.Size = new Size(480, 230);
			this._pnl_printsetting_barcode.AutoScroll = true;
			this._pnl_printsetting_barcode.Name = "pnl_printsetting_barcode";
			this._pnl_printsetting_barcode.TabIndex = 27;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_barcode);
			//
			// rbtn_printsetting_tackseal
			//
			this._rbtn_printsetting_tackseal.Location = new Point(126, 24);
			this._rbtn_printsetting_tackseal.Size = new Size(110, 22);
			this._rbtn_printsetting_tackseal.Name = "rbtn_printsetting_tackseal";
			this._rbtn_printsetting_tackseal.Text = "タックシール";
			this._rbtn_printsetting_tackseal.TabIndex = 1;
			this._pnl_printsetting_tackseal.Controls.Add(this._rbtn_printsetting_tackseal);
			//
			// pnl_printsetting_barcode_tackseal
			//
			this._pnl_printsetting_barcode_tackseal.Location = new Point(8, 24);
			this._pnl_printsetting_barcode_tackseal.Size = new Size(480, 230);
			this._pnl_printsetting_barcode_tackseal.AutoScroll = true;
			this._pnl_printsetting_barcode_tackseal.Name = "pnl_printsetting_barcode_tackseal";
			this._pnl_printsetting_barcode_tackseal.TabIndex = 0;
			this._pnl_printsetting_barcode.Controls.Add(this._pnl_printsetting_barcode_tackseal);
			//
			// pnl_printsetting_usedtackseal
			//
			this._pnl_printsetting_usedtackseal.Location = new Point(8, 3384);
			this._pnl_printsetting_usedtackseal.Size = new Size(480, 230);
			this._pnl_printsetting_usedtackseal.AutoScroll = true;
			this._pnl_printsetting_usedtackseal.Name = "pnl_printsetting_usedtackseal";
			this._pnl_printsetting_usedtackseal.TabIndex = 28;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_usedtackseal);
			//
			// cbx_printsetting_is_usedtackseal
			//
			this._cbx_printsetting_is_usedtackseal.Location = new Point(126, 234);
			this._cbx_printsetting_is_usedtackseal.Size = new Size(110, 22);
			this._cbx_printsetting_is_usedtackseal.Name = "cbx_printsetting_is_usedtackseal";
			this._cbx_printsetting_is_usedtackseal.Text = "使用済みのシートを使う";
			this._cbx_printsetting_is_usedtackseal.TabIndex = 29;
			this._gbx_printsetting.Controls.Add(this._cbx_printsetting_is_usedtackseal);
			//
			// pnl_printsetting_usedtackseal_num
			//
			this._pnl_printsetting_usedtackseal_num.Location = new Point(8, 24);
			this._pnl_printsetting_usedtackseal_num.Size = new Size(480, 230);
			this._pnl_printsetting_usedtackseal_num.AutoScroll = true;
			this._pnl_printsetting_usedtackseal_num.Name = "pnl_printsetting_usedtackseal_num";
			this._pnl_printsetting_usedtackseal_num.TabIndex = 0;
			this._pnl_printsetting_usedtackseal.Controls.Add(this._pnl_printsetting_usedtackseal_num);
			//
			// Label44
			//
			this._Label44.Location = new Point(8, 24);
			this._Label44.Size = new Size(110, 20);
			this._Label44.Name = "Label44";
			this._Label44.Text = "";
			this._Label44.TabIndex = 0;
			this._pnl_printsetting_usedtackseal_num.Controls.Add(this._Label44);
			//
			// pbx_usedtackseal
			//
			this._pbx_usedtackseal.Location = new Point(126, 24);
			this._pbx_usedtackseal.Size = new Size(100, 60);
			this._pbx_usedtackseal.Name = "pbx_usedtackseal";
			this._pbx_usedtackseal.TabIndex = 1;
			this._pnl_printsetting_usedtackseal_num.Controls.Add(this._pbx_usedtackseal);
			//
			// updown_usedtackseal
			//
			this._updown_usedtackseal.Location = new Point(244, 24);
			this._updown_usedtackseal.Size = new Size(60, 22);
			this._updown_usedtackseal.Name = "updown_usedtackseal";
			this._updown_usedtackseal.TabIndex = 2;
			this._pnl_printsetting_usedtackseal_num.Controls.Add(this._updown_usedtackseal);
			//
			// Label48
			//
			this._Label48.Location = new Point(362, 24);
			this._Label48.Size = new Size(110, 20);
			this._Label48.Name = "Label48";
			this._Label48.Text = "枚";
			this._Label48.TabIndex = 3;
			this._pnl_printsetting_usedtackseal_num.Controls.Add(this._Label48);
			//
			// pnl_printsetting_postcard_tackseal
			//
			this._pnl_printsetting_postcard_tackseal.Location = new Point(8, 3624);
			this._pnl_printsetting_postcard_tackseal.Size = new Size(480, 230);
			this._pnl_printsetting_postcard_tackseal.AutoScroll = true;
			this._pnl_printsetting_postcard_tackseal.Name = "pnl_printsetting_postcard_tackseal";
			this._pnl_printsetting_postcard_tackseal.TabIndex = 30;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_postcard_tackseal);
			//
			// FlowLayoutPanel2
			//
			this._FlowLayoutPanel2.Location = new Point(8, 264);
			this._FlowLayoutPanel2.Size = new Size(480, 230);
			this._FlowLayoutPanel2.AutoScroll = true;
			this._FlowLayoutPanel2.Name = "FlowLayoutPanel2";
			this._FlowLayoutPanel2.TabIndex = 2;
			this._C1DockingTabPage20.Controls.Add(this._FlowLayoutPanel2);
			//
			// pnl_printsetting_tackseal
			//
			this._pnl_printsetting_tackseal.Location = new Point(498, 3624);
			this._pnl_printsetting_tackseal.Size = new Size(480, 230);
			this._pnl_printsetting_tackseal.AutoScroll = true;
			this._pnl_printsetting_tackseal.Name = "pnl_printsetting_tackseal";
			this._pnl_printsetting_tackseal.TabIndex = 31;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_tackseal);
			//
			// Panel16
			//
			this._Panel16.Location = new Point(498, 264);
			this._Panel16.Size = new Size(480, 230);
			this._Panel16.AutoScroll = true;
			this._Panel16.Name = "Panel16";
			this._Panel16.TabIndex = 3;
			this._C1DockingTabPage20.Controls.Add(this._Panel16);
			//
			// lbl_printsetting_usedtackseal_num
			//
			this._lbl_printsetting_usedtackseal_num.Location = new Point(8, 54);
			this._lbl_printsetting_usedtackseal_num.Size = new Size(110, 20);
			this._lbl_printsetting_usedtackseal_num.Name = "lbl_printsetting_usedtackseal_num";
			this._lbl_printsetting_usedtackseal_num.Text = "使用済み枚数";
			this._lbl_printsetting_usedtackseal_num.TabIndex = 4;
			this._pnl_printsetting_usedtackseal_num.Controls.Add(this._lbl_printsetting_usedtackseal_num);
			//
			// pnl_printsetting_date_petname
			//
			this._pnl_printsetting_date_petname.Location = new Point(8, 3864);
			this._pnl_printsetting_date_petname.Size = new Size(480, 230);
			this._pnl_printsetting_date_petname.AutoScroll = true;
			this._pnl_printsetting_date_petname.Name = "pnl_printsetting_date_petname";
			this._pnl_printsetting_date_petname.TabIndex = 32;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_date_petname);
			//
			// pnl_printsetting_list_kyissue
			//
			this._pnl_printsetting_list_kyissue.Location = new Point(498, 3864);
			this._pnl_printsetting_list_kyissue.Size = new Size(480, 230);
			this._pnl_printsetting_list_kyissue.AutoScroll = true;
			this._pnl_printsetting_list_kyissue.Name = "pnl_printsetting_list_kyissue";
			this._pnl_printsetting_list_kyissue.TabIndex = 33;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_list_kyissue);
			//
			// lbl_fileoutput_xls_warning
			//
			this._lbl_fileoutput_xls_warning.Location = new Point(8, 24);
			this._lbl_fileoutput_xls_warning.Size = new Size(110, 20);
			this._lbl_fileoutput_xls_warning.Name = "lbl_fileoutput_xls_warning";
			this._lbl_fileoutput_xls_warning.Text = "";
			this._lbl_fileoutput_xls_warning.TabIndex = 0;
			this._pnl_printsetting_list_kyissue.Controls.Add(this._lbl_fileoutput_xls_warning);
			//
			// C1DockingTabPage21
			//
			this._C1DockingTabPage21.Name = "C1DockingTabPage21";
			this._C1DockingTabPage21.Text = "";
			this._C1DockingTabPage21.AutoScroll = true;
			this._c1tab_settings.Controls.Add(this._C1DockingTabPage21);
			//
			// GroupBox1
			//
			this._GroupBox1.Location = new Point(8, 24);
			this._GroupBox1.Size = new Size(480, 230);
			this._GroupBox1.AutoSize = false;
			this._GroupBox1.Name = "GroupBox1";
			this._GroupBox1.Text = "未収金";
			this._GroupBox1.TabIndex = 0;
			this._C1DockingTabPage21.Controls.Add(this._GroupBox1);
			//
			// cbx_unpaid_contain_exclude_del
			//
			this._cbx_unpaid_contain_exclude_del.Location = new Point(8, 24);
			this._cbx_unpaid_contain_exclude_del.Size = new Size(110, 22);
			this._cbx_unpaid_contain_exclude_del.Name = "cbx_unpaid_contain_exclude_del";
			this._cbx_unpaid_contain_exclude_del.Text = "除外・削除を含む";
			this._cbx_unpaid_contain_exclude_del.TabIndex = 0;
			this._GroupBox1.Controls.Add(this._cbx_unpaid_contain_exclude_del);
			//
			// cbx_unpaid_printdate
			//
			this._cbx_unpaid_printdate.Location = new Point(126, 24);
			this._cbx_unpaid_printdate.Size = new Size(110, 22);
			this._cbx_unpaid_printdate.Name = "cbx_unpaid_printdate";
			this._cbx_unpaid_printdate.Text = "日付を印刷";
			this._cbx_unpaid_printdate.TabIndex = 1;
			this._GroupBox1.Controls.Add(this._cbx_unpaid_printdate);
			//
			// lbl_dm_fila_new
			//
			this._lbl_dm_fila_new.Location = new Point(362, 24);
			this._lbl_dm_fila_new.Size = new Size(110, 20);
			this._lbl_dm_fila_new.Name = "lbl_dm_fila_new";
			this._lbl_dm_fila_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_fila_new.TabIndex = 3;
			this._pnl_dm_fila.Controls.Add(this._lbl_dm_fila_new);
			//
			// lbl_dm_fila_searched
			//
			this._lbl_dm_fila_searched.Location = new Point(8, 54);
			this._lbl_dm_fila_searched.Size = new Size(110, 20);
			this._lbl_dm_fila_searched.Name = "lbl_dm_fila_searched";
			this._lbl_dm_fila_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_fila_searched.TabIndex = 4;
			this._pnl_dm_fila.Controls.Add(this._lbl_dm_fila_searched);
			//
			// lbl_dm_nomi_searched
			//
			this._lbl_dm_nomi_searched.Location = new Point(362, 24);
			this._lbl_dm_nomi_searched.Size = new Size(110, 20);
			this._lbl_dm_nomi_searched.Name = "lbl_dm_nomi_searched";
			this._lbl_dm_nomi_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_nomi_searched.TabIndex = 3;
			this._pnl_dm_nomi.Controls.Add(this._lbl_dm_nomi_searched);
			//
			// lbl_dm_nomi_new
			//
			this._lbl_dm_nomi_new.Location = new Point(8, 54);
			this._lbl_dm_nomi_new.Size = new Size(110, 20);
			this._lbl_dm_nomi_new.Name = "lbl_dm_nomi_new";
			this._lbl_dm_nomi_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_nomi_new.TabIndex = 4;
			this._pnl_dm_nomi.Controls.Add(this._lbl_dm_nomi_new);
			//
			// lbl_dm_vac_searched
			//
			this._lbl_dm_vac_searched.Location = new Point(362, 24);
			this._lbl_dm_vac_searched.Size = new Size(110, 20);
			this._lbl_dm_vac_searched.Name = "lbl_dm_vac_searched";
			this._lbl_dm_vac_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_vac_searched.TabIndex = 3;
			this._pnl_dm_vac.Controls.Add(this._lbl_dm_vac_searched);
			//
			// lbl_dm_vac_new
			//
			this._lbl_dm_vac_new.Location = new Point(8, 54);
			this._lbl_dm_vac_new.Size = new Size(110, 20);
			this._lbl_dm_vac_new.Name = "lbl_dm_vac_new";
			this._lbl_dm_vac_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_vac_new.TabIndex = 4;
			this._pnl_dm_vac.Controls.Add(this._lbl_dm_vac_new);
			//
			// lbl_dm_ky_issue_searched
			//
			this._lbl_dm_ky_issue_searched.Location = new Point(244, 24);
			this._lbl_dm_ky_issue_searched.Size = new Size(110, 20);
			this._lbl_dm_ky_issue_searched.Name = "lbl_dm_ky_issue_searched";
			this._lbl_dm_ky_issue_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_ky_issue_searched.TabIndex = 2;
			this._pnl_dm_ky_issue.Controls.Add(this._lbl_dm_ky_issue_searched);
			//
			// lbl_dm_kyoken_searched
			//
			this._lbl_dm_kyoken_searched.Location = new Point(8, 54);
			this._lbl_dm_kyoken_searched.Size = new Size(110, 20);
			this._lbl_dm_kyoken_searched.Name = "lbl_dm_kyoken_searched";
			this._lbl_dm_kyoken_searched.Text = "前回の検索結果を表示します";
			this._lbl_dm_kyoken_searched.TabIndex = 4;
			this._pnl_dm_kyoken.Controls.Add(this._lbl_dm_kyoken_searched);
			//
			// lbl_dm_ky_issue_new
			//
			this._lbl_dm_ky_issue_new.Location = new Point(362, 24);
			this._lbl_dm_ky_issue_new.Size = new Size(110, 20);
			this._lbl_dm_ky_issue_new.Name = "lbl_dm_ky_issue_new";
			this._lbl_dm_ky_issue_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_ky_issue_new.TabIndex = 3;
			this._pnl_dm_ky_issue.Controls.Add(this._lbl_dm_ky_issue_new);
			//
			// lbl_dm_kyoken_new
			//
			this._lbl_dm_kyoken_new.Location = new Point(126, 54);
			this._lbl_dm_kyoken_new.Size = new Size(110, 20);
			this._lbl_dm_kyoken_new.Name = "lbl_dm_kyoken_new";
			this._lbl_dm_kyoken_new.Text = "条件を指定して新規に検索します";
			this._lbl_dm_kyoken_new.TabIndex = 5;
			this._pnl_dm_kyoken.Controls.Add(this._lbl_dm_kyoken_new);
			//
			// lbl_msg_A_one
			//
			this._lbl_msg_A_one.Location = new Point(244, 24);
			this._lbl_msg_A_one.Size = new Size(110, 20);
			this._lbl_msg_A_one.Name = "lbl_msg_A_one";
			this._lbl_msg_A_one.Text = "";
			this._lbl_msg_A_one.TabIndex = 2;
			this._GroupBox1.Controls.Add(this._lbl_msg_A_one);
			//
			// pnl_pickup
			//
			this._pnl_pickup.Location = new Point(8, 1704);
			this._pnl_pickup.Size = new Size(480, 230);
			this._pnl_pickup.AutoScroll = true;
			this._pnl_pickup.Name = "pnl_pickup";
			this._pnl_pickup.TabIndex = 14;
			this._C1DockingTabPage1.Controls.Add(this._pnl_pickup);
			//
			// btn_pickup
			//
			this._btn_pickup.Location = new Point(8, 24);
			this._btn_pickup.Size = new Size(110, 28);
			this._btn_pickup.Name = "btn_pickup";
			this._btn_pickup.Text = "ピックアップ";
			this._btn_pickup.TabIndex = 0;
			this._btn_pickup.UseVisualStyleBackColor = true;
			this._pnl_pickup.Controls.Add(this._btn_pickup);
			//
			// Label50
			//
			this._Label50.Location = new Point(126, 24);
			this._Label50.Size = new Size(110, 20);
			this._Label50.Name = "Label50";
			this._Label50.Text = "";
			this._Label50.TabIndex = 1;
			this._pnl_pickup.Controls.Add(this._Label50);
			//
			// pnl_fileimport
			//
			this._pnl_fileimport.Location = new Point(498, 1704);
			this._pnl_fileimport.Size = new Size(480, 230);
			this._pnl_fileimport.AutoScroll = true;
			this._pnl_fileimport.Name = "pnl_fileimport";
			this._pnl_fileimport.TabIndex = 15;
			this._C1DockingTabPage1.Controls.Add(this._pnl_fileimport);
			//
			// btn_fileimport
			//
			this._btn_fileimport.Location = new Point(8, 24);
			this._btn_fileimport.Size = new Size(110, 28);
			this._btn_fileimport.Name = "btn_fileimport";
			this._btn_fileimport.Text = "ファイル取込";
			this._btn_fileimport.TabIndex = 0;
			this._btn_fileimport.UseVisualStyleBackColor = true;
			this._pnl_fileimport.Controls.Add(this._btn_fileimport);
			//
			// Label46
			//
			this._Label46.Location = new Point(126, 24);
			this._Label46.Size = new Size(110, 20);
			this._Label46.Name = "Label46";
			this._Label46.Text = "";
			this._Label46.TabIndex = 1;
			this._pnl_fileimport.Controls.Add(this._Label46);
			//
			// pnl_dm_ky_issue
			//
			this._pnl_dm_ky_issue.Location = new Point(8, 1944);
			this._pnl_dm_ky_issue.Size = new Size(480, 230);
			this._pnl_dm_ky_issue.AutoScroll = true;
			this._pnl_dm_ky_issue.Name = "pnl_dm_ky_issue";
			this._pnl_dm_ky_issue.TabIndex = 16;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_ky_issue);
			//
			// pnl_dm_user1
			//
			this._pnl_dm_user1.Location = new Point(498, 1944);
			this._pnl_dm_user1.Size = new Size(480, 230);
			this._pnl_dm_user1.AutoScroll = true;
			this._pnl_dm_user1.Name = "pnl_dm_user1";
			this._pnl_dm_user1.TabIndex = 17;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_user1);
			//
			// lbl_dm_user1_comment
			//
			this._lbl_dm_user1_comment.Location = new Point(244, 24);
			this._lbl_dm_user1_comment.Size = new Size(110, 20);
			this._lbl_dm_user1_comment.Name = "lbl_dm_user1_comment";
			this._lbl_dm_user1_comment.Text = "コメント";
			this._lbl_dm_user1_comment.TabIndex = 2;
			this._pnl_dm_user1.Controls.Add(this._lbl_dm_user1_comment);
			//
			// lbl_dm_user1_title
			//
			this._lbl_dm_user1_title.Location = new Point(362, 24);
			this._lbl_dm_user1_title.Size = new Size(110, 20);
			this._lbl_dm_user1_title.Name = "lbl_dm_user1_title";
			this._lbl_dm_user1_title.Text = "タイトル";
			this._lbl_dm_user1_title.TabIndex = 3;
			this._pnl_dm_user1.Controls.Add(this._lbl_dm_user1_title);
			//
			// gbx_fileimport_pickup_setting
			//
			this._gbx_fileimport_pickup_setting.Location = new Point(8, 264);
			this._gbx_fileimport_pickup_setting.Size = new Size(480, 230);
			this._gbx_fileimport_pickup_setting.AutoSize = false;
			this._gbx_fileimport_pickup_setting.Name = "gbx_fileimport_pickup_setting";
			this._gbx_fileimport_pickup_setting.Text = "取込・ピックアップ設定";
			this._gbx_fileimport_pickup_setting.TabIndex = 2;
			this._pnl_fileimport.Controls.Add(this._gbx_fileimport_pickup_setting);
			//
			// GroupBox5
			//
			this._GroupBox5.Location = new Point(498, 24);
			this._GroupBox5.Size = new Size(480, 230);
			this._GroupBox5.AutoSize = false;
			this._GroupBox5.Name = "GroupBox5";
			this._GroupBox5.Text = "重複";
			this._GroupBox5.TabIndex = 1;
			this._C1DockingTabPage21.Controls.Add(this._GroupBox5);
			//
			// rbtn_pickup_distinct
			//
			this._rbtn_pickup_distinct.Location = new Point(244, 24);
			this._rbtn_pickup_distinct.Size = new Size(110, 22);
			this._rbtn_pickup_distinct.Name = "rbtn_pickup_distinct";
			this._rbtn_pickup_distinct.Text = "重複なし";
			this._rbtn_pickup_distinct.TabIndex = 2;
			this._pnl_pickup.Controls.Add(this._rbtn_pickup_distinct);
			//
			// rbtn_pickup_overlap
			//
			this._rbtn_pickup_overlap.Location = new Point(362, 24);
			this._rbtn_pickup_overlap.Size = new Size(110, 22);
			this._rbtn_pickup_overlap.Name = "rbtn_pickup_overlap";
			this._rbtn_pickup_overlap.Text = "重複あり";
			this._rbtn_pickup_overlap.TabIndex = 3;
			this._pnl_pickup.Controls.Add(this._rbtn_pickup_overlap);
			//
			// GroupBox4
			//
			this._GroupBox4.Location = new Point(8, 264);
			this._GroupBox4.Size = new Size(480, 230);
			this._GroupBox4.AutoSize = false;
			this._GroupBox4.Name = "GroupBox4";
			this._GroupBox4.Text = "ピックアップ対象";
			this._GroupBox4.TabIndex = 2;
			this._C1DockingTabPage21.Controls.Add(this._GroupBox4);
			//
			// cbx_pickup_kyoken
			//
			this._cbx_pickup_kyoken.Location = new Point(8, 54);
			this._cbx_pickup_kyoken.Size = new Size(110, 22);
			this._cbx_pickup_kyoken.Name = "cbx_pickup_kyoken";
			this._cbx_pickup_kyoken.Text = "狂犬病";
			this._cbx_pickup_kyoken.TabIndex = 4;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_kyoken);
			//
			// cbx_pickup_nomi
			//
			this._cbx_pickup_nomi.Location = new Point(126, 54);
			this._cbx_pickup_nomi.Size = new Size(110, 22);
			this._cbx_pickup_nomi.Name = "cbx_pickup_nomi";
			this._cbx_pickup_nomi.Text = "ノミ";
			this._cbx_pickup_nomi.TabIndex = 5;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_nomi);
			//
			// cbx_pickup_vac
			//
			this._cbx_pickup_vac.Location = new Point(244, 54);
			this._cbx_pickup_vac.Size = new Size(110, 22);
			this._cbx_pickup_vac.Name = "cbx_pickup_vac";
			this._cbx_pickup_vac.Text = "ワクチン";
			this._cbx_pickup_vac.TabIndex = 6;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_vac);
			//
			// cbx_pickup_fila
			//
			this._cbx_pickup_fila.Location = new Point(362, 54);
			this._cbx_pickup_fila.Size = new Size(110, 22);
			this._cbx_pickup_fila.Name = "cbx_pickup_fila";
			this._cbx_pickup_fila.Text = "フィラリア";
			this._cbx_pickup_fila.TabIndex = 7;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_fila);
			//
			// GroupBox8
			//
			this._GroupBox8.Location = new Point(498, 264);
			this._GroupBox8.Size = new Size(480, 230);
			this._GroupBox8.AutoSize = false;
			this._GroupBox8.Name = "GroupBox8";
			this._GroupBox8.Text = "項目";
			this._GroupBox8.TabIndex = 3;
			this._C1DockingTabPage21.Controls.Add(this._GroupBox8);
			//
			// btn_fileimport_clear_all
			//
			this._btn_fileimport_clear_all.Location = new Point(362, 24);
			this._btn_fileimport_clear_all.Size = new Size(110, 28);
			this._btn_fileimport_clear_all.Name = "btn_fileimport_clear_all";
			this._btn_fileimport_clear_all.Text = "全削除";
			this._btn_fileimport_clear_all.TabIndex = 3;
			this._btn_fileimport_clear_all.UseVisualStyleBackColor = true;
			this._pnl_fileimport.Controls.Add(this._btn_fileimport_clear_all);
			//
			// btn_fileimport_clear
			//
			this._btn_fileimport_clear.Location = new Point(8, 54);
			this._btn_fileimport_clear.Size = new Size(110, 28);
			this._btn_fileimport_clear.Name = "btn_fileimport_clear";
			this._btn_fileimport_clear.Text = "削除";
			this._btn_fileimport_clear.TabIndex = 4;
			this._btn_fileimport_clear.UseVisualStyleBackColor = true;
			this._pnl_fileimport.Controls.Add(this._btn_fileimport_clear);
			//
			// btn_fileimport_add
			//
			this._btn_fileimport_add.Location = new Point(126, 54);
			this._btn_fileimport_add.Size = new Size(110, 28);
			this._btn_fileimport_add.Name = "btn_fileimport_add";
			this._btn_fileimport_add.Text = "追加";
			this._btn_fileimport_add.TabIndex = 5;
			this._btn_fileimport_add.UseVisualStyleBackColor = true;
			this._pnl_fileimport.Controls.Add(this._btn_fileimport_add);
			//
			// Label80
			//
			this._Label80.Location = new Point(8, 24);
			this._Label80.Size = new Size(110, 20);
			this._Label80.Name = "Label80";
			this._Label80.Text = "";
			this._Label80.TabIndex = 0;
			this._GroupBox8.Controls.Add(this._Label80);
			//
			// Label79
			//
			this._Label79.Location = new Point(126, 24);
			this._Label79.Size = new Size(110, 20);
			this._Label79.Name = "Label79";
			this._Label79.Text = "";
			this._Label79.TabIndex = 1;
			this._GroupBox8.Controls.Add(this._Label79);
			//
			// btn_fileimport_load_items
			//
			this._btn_fileimport_load_items.Location = new Point(244, 54);
			this._btn_fileimport_load_items.Size = new Size(110, 28);
			this._btn_fileimport_load_items.Name = "btn_fileimport_load_items";
			this._btn_fileimport_load_items.Text = "項目の読込";
			this._btn_fileimport_load_items.TabIndex = 6;
			this._btn_fileimport_load_items.UseVisualStyleBackColor = true;
			this._pnl_fileimport.Controls.Add(this._btn_fileimport_load_items);
			//
			// GroupBox2
			//
			this._GroupBox2.Location = new Point(8, 504);
			this._GroupBox2.Size = new Size(480, 230);
			this._GroupBox2.AutoSize = false;
			this._GroupBox2.Name = "GroupBox2";
			this._GroupBox2.Text = "ファイル形式";
			this._GroupBox2.TabIndex = 4;
			this._C1DockingTabPage21.Controls.Add(this._GroupBox2);
			//
			// rbtn_fileimport_xls
			//
			this._rbtn_fileimport_xls.Location = new Point(362, 54);
			this._rbtn_fileimport_xls.Size = new Size(110, 22);
			this._rbtn_fileimport_xls.Name = "rbtn_fileimport_xls";
			this._rbtn_fileimport_xls.Text = "Excel";
			this._rbtn_fileimport_xls.TabIndex = 7;
			this._pnl_fileimport.Controls.Add(this._rbtn_fileimport_xls);
			//
			// rbtn_fileimport_csv
			//
			this._rbtn_fileimport_csv.Location = new Point(8, 84);
			this._rbtn_fileimport_csv.Size = new Size(110, 22);
			this._rbtn_fileimport_csv.Name = "rbtn_fileimport_csv";
			this._rbtn_fileimport_csv.Text = "CSV";
			this._rbtn_fileimport_csv.TabIndex = 8;
			this._pnl_fileimport.Controls.Add(this._rbtn_fileimport_csv);
			//
			// c1tab_import_pickup
			//
			this._c1tab_import_pickup.Location = new Point(8, 24);
			this._c1tab_import_pickup.Size = new Size(500, 260);
			this._c1tab_import_pickup.Name = "c1tab_import_pickup";
			this._c1tab_import_pickup.TabIndex = 0;
			this._GroupBox2.Controls.Add(this._c1tab_import_pickup);
			//
			// C1DockingTabPage22
			//
			this._C1DockingTabPage22.Name = "C1DockingTabPage22";
			this._C1DockingTabPage22.Text = "";
			this._C1DockingTabPage22.AutoScroll = true;
			this._c1tab_import_pickup.Controls.Add(this._C1DockingTabPage22);
			//
			// C1DockingTabPage23
			//
			this._C1DockingTabPage23.Name = "C1DockingTabPage23";
			this._C1DockingTabPage23.Text = "";
			this._C1DockingTabPage23.AutoScroll = true;
			this._c1tab_import_pickup.Controls.Add(this._C1DockingTabPage23);
			//
			// C1DockingTabPage24
			//
			this._C1DockingTabPage24.Name = "C1DockingTabPage24";
			this._C1DockingTabPage24.Text = "";
			this._C1DockingTabPage24.AutoScroll = true;
			this._c1tab_import_pickup.Controls.Add(this._C1DockingTabPage24);
			//
			// GroupBox9
			//
			this._GroupBox9.Location = new Point(8, 24);
			this._GroupBox9.Size = new Size(480, 230);
			this._GroupBox9.AutoSize = false;
			this._GroupBox9.Name = "GroupBox9";
			this._GroupBox9.Text = "登録";
			this._GroupBox9.TabIndex = 0;
			this._C1DockingTabPage24.Controls.Add(this._GroupBox9);
			//
			// Label90
			//
			this._Label90.Location = new Point(8, 24);
			this._Label90.Size = new Size(110, 20);
			this._Label90.Name = "Label90";
			this._Label90.Text = "";
			this._Label90.TabIndex = 0;
			this._GroupBox9.Controls.Add(this._Label90);
			//
			// lbl_regist_user5
			//
			this._lbl_regist_user5.Location = new Point(126, 24);
			this._lbl_regist_user5.Size = new Size(110, 20);
			this._lbl_regist_user5.Name = "lbl_regist_user5";
			this._lbl_regist_user5.Text = "";
			this._lbl_regist_user5.TabIndex = 1;
			this._GroupBox9.Controls.Add(this._lbl_regist_user5);
			//
			// lbl_regist_user4
			//
			this._lbl_regist_user4.Location = new Point(244, 24);
			this._lbl_regist_user4.Size = new Size(110, 20);
			this._lbl_regist_user4.Name = "lbl_regist_user4";
			this._lbl_regist_user4.Text = "";
			this._lbl_regist_user4.TabIndex = 2;
			this._GroupBox9.Controls.Add(this._lbl_regist_user4);
			//
			// lbl_regist_user3
			//
			this._lbl_regist_user3.Location = new Point(362, 24);
			this._lbl_regist_user3.Size = new Size(110, 20);
			this._lbl_regist_user3.Name = "lbl_regist_user3";
			this._lbl_regist_user3.Text = "";
			this._lbl_regist_user3.TabIndex = 3;
			this._GroupBox9.Controls.Add(this._lbl_regist_user3);
			//
			// lbl_regist_user2
			//
			this._lbl_regist_user2.Location = new Point(8, 54);
			this._lbl_regist_user2.Size = new Size(110, 20);
			this._lbl_regist_user2.Name = "lbl_regist_user2";
			this._lbl_regist_user2.Text = "";
			this._lbl_regist_user2.TabIndex = 4;
			this._GroupBox9.Controls.Add(this._lbl_regist_user2);
			//
			// tbx_user_comment
			//
			this._tbx_user_comment.Location = new Point(126, 54);
			this._tbx_user_comment.Size = new Size(110, 22);
			this._tbx_user_comment.Name = "tbx_user_comment";
			this._tbx_user_comment.TabIndex = 5;
			this._GroupBox9.Controls.Add(this._tbx_user_comment);
			//
			// tbx_user_title
			//
			this._tbx_user_title.Location = new Point(244, 54);
			this._tbx_user_title.Size = new Size(110, 22);
			this._tbx_user_title.Name = "tbx_user_title";
			this._tbx_user_title.TabIndex = 6;
			this._GroupBox9.Controls.Add(this._tbx_user_title);
			//
			// Panel20
			//
			this._Panel20.Location = new Point(498, 24);
			this._Panel20.Size = new Size(480, 230);
			this._Panel20.AutoScroll = true;
			this._Panel20.Name = "Panel20";
			this._Panel20.TabIndex = 1;
			this._C1DockingTabPage24.Controls.Add(this._Panel20);
			//
			// Label85
			//
			this._Label85.Location = new Point(8, 24);
			this._Label85.Size = new Size(110, 20);
			this._Label85.Name = "Label85";
			this._Label85.Text = "";
			this._Label85.TabIndex = 0;
			this._Panel20.Controls.Add(this._Label85);
			//
			// Label87
			//
			this._Label87.Location = new Point(126, 24);
			this._Label87.Size = new Size(110, 20);
			this._Label87.Name = "Label87";
			this._Label87.Text = "";
			this._Label87.TabIndex = 1;
			this._Panel20.Controls.Add(this._Label87);
			//
			// Panel19
			//
			this._Panel19.Location = new Point(8, 264);
			this._Panel19.Size = new Size(480, 230);
			this._Panel19.AutoScroll = true;
			this._Panel19.Name = "Panel19";
			this._Panel19.TabIndex = 2;
			this._C1DockingTabPage24.Controls.Add(this._Panel19);
			//
			// Label82
			//
			this._Label82.Location = new Point(8, 24);
			this._Label82.Size = new Size(110, 20);
			this._Label82.Name = "Label82";
			this._Label82.Text = "";
			this._Label82.TabIndex = 0;
			this._Panel19.Controls.Add(this._Label82);
			//
			// Label86
			//
			this._Label86.Location = new Point(126, 24);
			this._Label86.Size = new Size(110, 20);
			this._Label86.Name = "Label86";
			this._Label86.Text = "";
			this._Label86.TabIndex = 1;
			this._Panel19.Controls.Add(this._Label86);
			//
			// rbtn_regist_user5
			//
			this._rbtn_regist_user5.Location = new Point(244, 24);
			this._rbtn_regist_user5.Size = new Size(110, 22);
			this._rbtn_regist_user5.Name = "rbtn_regist_user5";
			this._rbtn_regist_user5.Text = "ユーザー5";
			this._rbtn_regist_user5.TabIndex = 2;
			this._Panel19.Controls.Add(this._rbtn_regist_user5);
			//
			// rbtn_regist_user4
			//
			this._rbtn_regist_user4.Location = new Point(362, 24);
			this._rbtn_regist_user4.Size = new Size(110, 22);
			this._rbtn_regist_user4.Name = "rbtn_regist_user4";
			this._rbtn_regist_user4.Text = "ユーザー4";
			this._rbtn_regist_user4.TabIndex = 3;
			this._Panel19.Controls.Add(this._rbtn_regist_user4);
			//
			// rbtn_regist_user3
			//
			this._rbtn_regist_user3.Location = new Point(8, 54);
			this._rbtn_regist_user3.Size = new Size(110, 22);
			this._rbtn_regist_user3.Name = "rbtn_regist_user3";
			this._rbtn_regist_user3.Text = "ユーザー3";
			this._rbtn_regist_user3.TabIndex = 4;
			this._Panel19.Controls.Add(this._rbtn_regist_user3);
			//
			// rbtn_regist_user2
			//
			this._rbtn_regist_user2.Location = new Point(126, 54);
			this._rbtn_regist_user2.Size = new Size(110, 22);
			this._rbtn_regist_user2.Name = "rbtn_regist_user2";
			this._rbtn_regist_user2.Text = "ユーザー2";
			this._rbtn_regist_user2.TabIndex = 5;
			this._Panel19.Controls.Add(this._rbtn_regist_user2);
			//
			// rbtn_regist_user1
			//
			this._rbtn_regist_user1.Location = new Point(244, 54);
			this._rbtn_regist_user1.Size = new Size(110, 22);
			this._rbtn_regist_user1.Name = "rbtn_regist_user1";
			this._rbtn_regist_user1.Text = "ユーザー1";
			this._rbtn_regist_user1.TabIndex = 6;
			this._Panel19.Controls.Add(this._rbtn_regist_user1);
			//
			// pnl_printsetting_fileoutput
			//
			this._pnl_printsetting_fileoutput.Location = new Point(8, 4104);
			this._pnl_printsetting_fileoutput.Size = new Size(480, 230);
			this._pnl_printsetting_fileoutput.AutoScroll = true;
			this._pnl_printsetting_fileoutput.Name = "pnl_printsetting_fileoutput";
			this._pnl_printsetting_fileoutput.TabIndex = 34;
			this._gbx_printsetting.Controls.Add(this._pnl_printsetting_fileoutput);
			//
			// rbtn_regist_db
			//
			this._rbtn_regist_db.Location = new Point(8, 24);
			this._rbtn_regist_db.Size = new Size(110, 22);
			this._rbtn_regist_db.Name = "rbtn_regist_db";
			this._rbtn_regist_db.Text = "検索結果を登録";
			this._rbtn_regist_db.TabIndex = 0;
			this._pnl_regist_db.Controls.Add(this._rbtn_regist_db);
			//
			// pnl_regist_db
			//
			this._pnl_regist_db.Location = new Point(498, 264);
			this._pnl_regist_db.Size = new Size(480, 230);
			this._pnl_regist_db.AutoScroll = true;
			this._pnl_regist_db.Name = "pnl_regist_db";
			this._pnl_regist_db.TabIndex = 3;
			this._C1DockingTabPage24.Controls.Add(this._pnl_regist_db);
			//
			// GroupBox27
			//
			this._GroupBox27.Location = new Point(8, 504);
			this._GroupBox27.Size = new Size(480, 230);
			this._GroupBox27.AutoSize = false;
			this._GroupBox27.Name = "GroupBox27";
			this._GroupBox27.Text = "";
			this._GroupBox27.TabIndex = 4;
			this._C1DockingTabPage24.Controls.Add(this._GroupBox27);
			//
			// Label95
			//
			this._Label95.Location = new Point(8, 24);
			this._Label95.Size = new Size(110, 20);
			this._Label95.Name = "Label95";
			this._Label95.Text = "";
			this._Label95.TabIndex = 0;
			this._GroupBox27.Controls.Add(this._Label95);
			//
			// Label94
			//
			this._Label94.Location = new Point(126, 24);
			this._Label94.Size = new Size(110, 20);
			this._Label94.Name = "Label94";
			this._Label94.Text = "";
			this._Label94.TabIndex = 1;
			this._GroupBox27.Controls.Add(this._Label94);
			//
			// Label93
			//
			this._Label93.Location = new Point(244, 24);
			this._Label93.Size = new Size(110, 20);
			this._Label93.Name = "Label93";
			this._Label93.Text = "";
			this._Label93.TabIndex = 2;
			this._GroupBox27.Controls.Add(this._Label93);
			//
			// Label92
			//
			this._Label92.Location = new Point(362, 24);
			this._Label92.Size = new Size(110, 20);
			this._Label92.Name = "Label92";
			this._Label92.Text = "";
			this._Label92.TabIndex = 3;
			this._GroupBox27.Controls.Add(this._Label92);
			//
			// Label91
			//
			this._Label91.Location = new Point(8, 54);
			this._Label91.Size = new Size(110, 20);
			this._Label91.Name = "Label91";
			this._Label91.Text = "";
			this._Label91.TabIndex = 4;
			this._GroupBox27.Controls.Add(this._Label91);
			//
			// lbl_regist_user1
			//
			this._lbl_regist_user1.Location = new Point(126, 54);
			this._lbl_regist_user1.Size = new Size(110, 20);
			this._lbl_regist_user1.Name = "lbl_regist_user1";
			this._lbl_regist_user1.Text = "";
			this._lbl_regist_user1.TabIndex = 5;
			this._GroupBox27.Controls.Add(this._lbl_regist_user1);
			//
			// cbx_pickup_normal
			//
			this._cbx_pickup_normal.Location = new Point(8, 84);
			this._cbx_pickup_normal.Size = new Size(110, 22);
			this._cbx_pickup_normal.Name = "cbx_pickup_normal";
			this._cbx_pickup_normal.Text = "通常";
			this._cbx_pickup_normal.TabIndex = 8;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_normal);
			//
			// cbx_pickup_user5
			//
			this._cbx_pickup_user5.Location = new Point(126, 84);
			this._cbx_pickup_user5.Size = new Size(110, 22);
			this._cbx_pickup_user5.Name = "cbx_pickup_user5";
			this._cbx_pickup_user5.Text = "ユーザー5";
			this._cbx_pickup_user5.TabIndex = 9;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_user5);
			//
			// cbx_pickup_petkind
			//
			this._cbx_pickup_petkind.Location = new Point(244, 84);
			this._cbx_pickup_petkind.Size = new Size(110, 22);
			this._cbx_pickup_petkind.Name = "cbx_pickup_petkind";
			this._cbx_pickup_petkind.Text = "動物種別";
			this._cbx_pickup_petkind.TabIndex = 10;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_petkind);
			//
			// cbx_pickup_user4
			//
			this._cbx_pickup_user4.Location = new Point(362, 84);
			this._cbx_pickup_user4.Size = new Size(110, 22);
			this._cbx_pickup_user4.Name = "cbx_pickup_user4";
			this._cbx_pickup_user4.Text = "ユーザー4";
			this._cbx_pickup_user4.TabIndex = 11;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_user4);
			//
			// cbx_pickup_user3
			//
			this._cbx_pickup_user3.Location = new Point(8, 114);
			this._cbx_pickup_user3.Size = new Size(110, 22);
			this._cbx_pickup_user3.Name = "cbx_pickup_user3";
			this._cbx_pickup_user3.Text = "ユーザー3";
			this._cbx_pickup_user3.TabIndex = 12;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_user3);
			//
			// cbx_pickup_user2
			//
			this._cbx_pickup_user2.Location = new Point(126, 114);
			this._cbx_pickup_user2.Size = new Size(110, 22);
			this._cbx_pickup_user2.Name = "cbx_pickup_user2";
			this._cbx_pickup_user2.Text = "ユーザー2";
			this._cbx_pickup_user2.TabIndex = 13;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_user2);
			//
			// cbx_pickup_user1
			//
			this._cbx_pickup_user1.Location = new Point(244, 114);
			this._cbx_pickup_user1.Size = new Size(110, 22);
			this._cbx_pickup_user1.Name = "cbx_pickup_user1";
			this._cbx_pickup_user1.Text = "ユーザー1";
			this._cbx_pickup_user1.TabIndex = 14;
			this._pnl_pickup.Controls.Add(this._cbx_pickup_user1);
			//
			// pnl_dm_user5
			//
			this._pnl_dm_user5.Location = new Point(8, 2184);
			this._pnl_dm_user5.Size = new Size(480, 230);
			this._pnl_dm_user5.AutoScroll = true;
			this._pnl_dm_user5.Name = "pnl_dm_user5";
			this._pnl_dm_user5.TabIndex = 18;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_user5);
			//
			// lbl_dm_user5_comment
			//
			this._lbl_dm_user5_comment.Location = new Point(244, 24);
			this._lbl_dm_user5_comment.Size = new Size(110, 20);
			this._lbl_dm_user5_comment.Name = "lbl_dm_user5_comment";
			this._lbl_dm_user5_comment.Text = "コメント";
			this._lbl_dm_user5_comment.TabIndex = 2;
			this._pnl_dm_user5.Controls.Add(this._lbl_dm_user5_comment);
			//
			// lbl_dm_user5_title
			//
			this._lbl_dm_user5_title.Location = new Point(362, 24);
			this._lbl_dm_user5_title.Size = new Size(110, 20);
			this._lbl_dm_user5_title.Name = "lbl_dm_user5_title";
			this._lbl_dm_user5_title.Text = "タイトル";
			this._lbl_dm_user5_title.TabIndex = 3;
			this._pnl_dm_user5.Controls.Add(this._lbl_dm_user5_title);
			//
			// pnl_dm_user4
			//
			this._pnl_dm_user4.Location = new Point(498, 2184);
			this._pnl_dm_user4.Size = new Size(480, 230);
			this._pnl_dm_user4.AutoScroll = true;
			this._pnl_dm_user4.Name = "pnl_dm_user4";
			this._pnl_dm_user4.TabIndex = 19;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_user4);
			//
			// lbl_dm_user4_comment
			//
			this._lbl_dm_user4_comment.Location = new Point(244, 24);
			this._lbl_dm_user4_comment.Size = new Size(110, 20);
			this._lbl_dm_user4_comment.Name = "lbl_dm_user4_comment";
			this._lbl_dm_user4_comment.Text = "コメント";
			this._lbl_dm_user4_comment.TabIndex = 2;
			this._pnl_dm_user4.Controls.Add(this._lbl_dm_user4_comment);
			//
			// lbl_dm_user4_title
			//
			this._lbl_dm_user4_title.Location = new Point(362, 24);
			this._lbl_dm_user4_title.Size = new Size(110, 20);
			this._lbl_dm_user4_title.Name = "lbl_dm_user4_title";
			this._lbl_dm_user4_title.Text = "タイトル";
			this._lbl_dm_user4_title.TabIndex = 3;
			this._pnl_dm_user4.Controls.Add(this._lbl_dm_user4_title);
			//
			// pnl_dm_user3
			//
			this._pnl_dm_user3.Location = new Point(8, 2424);
			this._pnl_dm_user3.Size = new Size(480, 230);
			this._pnl_dm_user3.AutoScroll = true;
			this._pnl_dm_user3.Name = "pnl_dm_user3";
			this._pnl_dm_user3.TabIndex = 20;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_user3);
			//
			// lbl_dm_user3_comment
			//
			this._lbl_dm_user3_comment.Location = new Point(244, 24);
			this._lbl_dm_user3_comment.Size = new Size(110, 20);
			this._lbl_dm_user3_comment.Name = "lbl_dm_user3_comment";
			this._lbl_dm_user3_comment.Text = "コメント";
			this._lbl_dm_user3_comment.TabIndex = 2;
			this._pnl_dm_user3.Controls.Add(this._lbl_dm_user3_comment);
			//
			// lbl_dm_user3_title
			//
			this._lbl_dm_user3_title.Location = new Point(362, 24);
			this._lbl_dm_user3_title.Size = new Size(110, 20);
			this._lbl_dm_user3_title.Name = "lbl_dm_user3_title";
			this._lbl_dm_user3_title.Text = "タイトル";
			this._lbl_dm_user3_title.TabIndex = 3;
			this._pnl_dm_user3.Controls.Add(this._lbl_dm_user3_title);
			//
			// pnl_dm_user2
			//
			this._pnl_dm_user2.Location = new Point(498, 2424);
			this._pnl_dm_user2.Size = new Size(480, 230);
			this._pnl_dm_user2.AutoScroll = true;
			this._pnl_dm_user2.Name = "pnl_dm_user2";
			this._pnl_dm_user2.TabIndex = 21;
			this._C1DockingTabPage1.Controls.Add(this._pnl_dm_user2);
			//
			// lbl_dm_user2_comment
			//
			this._lbl_dm_user2_comment.Location = new Point(244, 24);
			this._lbl_dm_user2_comment.Size = new Size(110, 20);
			this._lbl_dm_user2_comment.Name = "lbl_dm_user2_comment";
			this._lbl_dm_user2_comment.Text = "コメント";
			this._lbl_dm_user2_comment.TabIndex = 2;
			this._pnl_dm_user2.Controls.Add(this._lbl_dm_user2_comment);
			//
			// lbl_dm_user2_title
			//
			this._lbl_dm_user2_title.Location = new Point(362, 24);
			this._lbl_dm_user2_title.Size = new Size(110, 20);
			this._lbl_dm_user2_title.Name = "lbl_dm_user2_title";
			this._lbl_dm_user2_title.Text = "タイトル";
			this._lbl_dm_user2_title.TabIndex = 3;
			this._pnl_dm_user2.Controls.Add(this._lbl_dm_user2_title);
			//
			// c1fg_fileimport_dest
			//
			this._c1fg_fileimport_dest.Location = new Point(498, 984);
			this._c1fg_fileimport_dest.Size = new Size(460, 220);
			this._c1fg_fileimport_dest.Name = "c1fg_fileimport_dest";
			this._c1fg_fileimport_dest.TabIndex = 9;
			this._pnl_fileimport.Controls.Add(this._c1fg_fileimport_dest);
			//
			// c1fg_fileimport_header
			//
			this._c1fg_fileimport_header.Location = new Point(8, 1224);
			this._c1fg_fileimport_header.Size = new Size(460, 220);
			this._c1fg_fileimport_header.Name = "c1fg_fileimport_header";
			this._c1fg_fileimport_header.TabIndex = 10;
			this._pnl_fileimport.Controls.Add(this._c1fg_fileimport_header);
			//
			// lbl_pickup_user5
			//
			this._lbl_pickup_user5.Location = new Point(362, 114);
			this._lbl_pickup_user5.Size = new Size(110, 20);
			this._lbl_pickup_user5.Name = "lbl_pickup_user5";
			this._lbl_pickup_user5.Text = "";
			this._lbl_pickup_user5.TabIndex = 15;
			this._pnl_pickup.Controls.Add(this._lbl_pickup_user5);
			//
			// lbl_pickup_user4
			//
			this._lbl_pickup_user4.Location = new Point(8, 144);
			this._lbl_pickup_user4.Size = new Size(110, 20);
			this._lbl_pickup_user4.Name = "lbl_pickup_user4";
			this._lbl_pickup_user4.Text = "";
			this._lbl_pickup_user4.TabIndex = 16;
			this._pnl_pickup.Controls.Add(this._lbl_pickup_user4);
			//
			// lbl_pickup_user3
			//
			this._lbl_pickup_user3.Location = new Point(126, 144);
			this._lbl_pickup_user3.Size = new Size(110, 20);
			this._lbl_pickup_user3.Name = "lbl_pickup_user3";
			this._lbl_pickup_user3.Text = "";
			this._lbl_pickup_user3.TabIndex = 17;
			this._pnl_pickup.Controls.Add(this._lbl_pickup_user3);
			//
			// lbl_pickup_user2
			//
			this._lbl_pickup_user2.Location = new Point(244, 144);
			this._lbl_pickup_user2.Size = new Size(110, 20);
			this._lbl_pickup_user2.Name = "lbl_pickup_user2";
			this._lbl_pickup_user2.Text = "";
			this._lbl_pickup_user2.TabIndex = 18;
			this._pnl_pickup.Controls.Add(this._lbl_pickup_user2);
			//
			// lbl_pickup_user1
			//
			this._lbl_pickup_user1.Location = new Point(362, 144);
			this._lbl_pickup_user1.Size = new Size(110, 20);
			this._lbl_pickup_user1.Name = "lbl_pickup_user1";
			this._lbl_pickup_user1.Text = "";
			this._lbl_pickup_user1.TabIndex = 19;
			this._pnl_pickup.Controls.Add(this._lbl_pickup_user1);
			//
			// Panel21
			//
			this._Panel21.Location = new Point(498, 504);
			this._Panel21.Size = new Size(480, 230);
			this._Panel21.AutoScroll = true;
			this._Panel21.Name = "Panel21";
			this._Panel21.TabIndex = 5;
			this._C1DockingTabPage24.Controls.Add(this._Panel21);
			//
			// lbl_warn_importfile
			//
			this._lbl_warn_importfile.Location = new Point(8, 24);
			this._lbl_warn_importfile.Size = new Size(110, 20);
			this._lbl_warn_importfile.Name = "lbl_warn_importfile";
			this._lbl_warn_importfile.Text = "";
			this._lbl_warn_importfile.TabIndex = 0;
			this._Panel21.Controls.Add(this._lbl_warn_importfile);
			//
			// lbl_info_product
			//
			this._lbl_info_product.Location = new Point(126, 24);
			this._lbl_info_product.Size = new Size(110, 20);
			this._lbl_info_product.Name = "lbl_info_product";
			this._lbl_info_product.Text = "";
			this._lbl_info_product.TabIndex = 1;
			this._Panel21.Controls.Add(this._lbl_info_product);
			//
			// C1DockingTabPage25
			//
			this._C1DockingTabPage25.Name = "C1DockingTabPage25";
			this._C1DockingTabPage25.Text = "";
			this._C1DockingTabPage25.AutoScroll = true;
			this._c1tab_import_pickup.Controls.Add(this._C1DockingTabPage25);
			//
			// cbx_normal_alive_only
			//
			this._cbx_normal_alive_only.Location = new Point(8, 24);
			this._cbx_normal_alive_only.Size = new Size(110, 22);
			this._cbx_normal_alive_only.Name = "cbx_normal_alive_only";
			this._cbx_normal_alive_only.Text = "生存のみ";
			this._cbx_normal_alive_only.TabIndex = 0;
			this._C1DockingTabPage25.Controls.Add(this._cbx_normal_alive_only);
			//
			// btn_DEBUG_lastdate
			//
			this._btn_DEBUG_lastdate.Location = new Point(126, 24);
			this._btn_DEBUG_lastdate.Size = new Size(110, 28);
			this._btn_DEBUG_lastdate.Name = "btn_DEBUG_lastdate";
			this._btn_DEBUG_lastdate.Text = "";
			this._btn_DEBUG_lastdate.TabIndex = 1;
			this._btn_DEBUG_lastdate.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_DEBUG_lastdate);
			//
			// btn_fila_nextmonth
			//
			this._btn_fila_nextmonth.Location = new Point(244, 24);
			this._btn_fila_nextmonth.Size = new Size(110, 28);
			this._btn_fila_nextmonth.Name = "btn_fila_nextmonth";
			this._btn_fila_nextmonth.Text = "来月";
			this._btn_fila_nextmonth.TabIndex = 2;
			this._btn_fila_nextmonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_fila_nextmonth);
			//
			// btn_fila_thismonth
			//
			this._btn_fila_thismonth.Location = new Point(362, 24);
			this._btn_fila_thismonth.Size = new Size(110, 28);
			this._btn_fila_thismonth.Name = "btn_fila_thismonth";
			this._btn_fila_thismonth.Text = "今月";
			this._btn_fila_thismonth.TabIndex = 3;
			this._btn_fila_thismonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_fila_thismonth);
			//
			// btn_vac_nextmonth
			//
			this._btn_vac_nextmonth.Location = new Point(8, 54);
			this._btn_vac_nextmonth.Size = new Size(110, 28);
			this._btn_vac_nextmonth.Name = "btn_vac_nextmonth";
			this._btn_vac_nextmonth.Text = "来月";
			this._btn_vac_nextmonth.TabIndex = 4;
			this._btn_vac_nextmonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_vac_nextmonth);
			//
			// btn_vac_thismonth
			//
			this._btn_vac_thismonth.Location = new Point(126, 54);
			this._btn_vac_thismonth.Size = new Size(110, 28);
			this._btn_vac_thismonth.Name = "btn_vac_thismonth";
			this._btn_vac_thismonth.Text = "今月";
			this._btn_vac_thismonth.TabIndex = 5;
			this._btn_vac_thismonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_vac_thismonth);
			//
			// btn_nomi_nextmonth
			//
			this._btn_nomi_nextmonth.Location = new Point(244, 54);
			this._btn_nomi_nextmonth.Size = new Size(110, 28);
			this._btn_nomi_nextmonth.Name = "btn_nomi_nextmonth";
			this._btn_nomi_nextmonth.Text = "来月";
			this._btn_nomi_nextmonth.TabIndex = 6;
			this._btn_nomi_nextmonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_nomi_nextmonth);
			//
			// btn_nomi_thismonth
			//
			this._btn_nomi_thismonth.Location = new Point(362, 54);
			this._btn_nomi_thismonth.Size = new Size(110, 28);
			this._btn_nomi_thismonth.Name = "btn_nomi_thismonth";
			this._btn_nomi_thismonth.Text = "今月";
			this._btn_nomi_thismonth.TabIndex = 7;
			this._btn_nomi_thismonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_nomi_thismonth);
			//
			// btn_kyoken_nextmonth
			//
			this._btn_kyoken_nextmonth.Location = new Point(8, 84);
			this._btn_kyoken_nextmonth.Size = new Size(110, 28);
			this._btn_kyoken_nextmonth.Name = "btn_kyoken_nextmonth";
			this._btn_kyoken_nextmonth.Text = "来月";
			this._btn_kyoken_nextmonth.TabIndex = 8;
			this._btn_kyoken_nextmonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_kyoken_nextmonth);
			//
			// btn_kyoken_thismonth
			//
			this._btn_kyoken_thismonth.Location = new Point(126, 84);
			this._btn_kyoken_thismonth.Size = new Size(110, 28);
			this._btn_kyoken_thismonth.Name = "btn_kyoken_thismonth";
			this._btn_kyoken_thismonth.Text = "今月";
			this._btn_kyoken_thismonth.TabIndex = 9;
			this._btn_kyoken_thismonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_kyoken_thismonth);
			//
			// btn_kyokenissue_nextmonth
			//
			this._btn_kyokenissue_nextmonth.Location = new Point(244, 84);
			this._btn_kyokenissue_nextmonth.Size = new Size(110, 28);
			this._btn_kyokenissue_nextmonth.Name = "btn_kyokenissue_nextmonth";
			this._btn_kyokenissue_nextmonth.Text = "来月";
			this._btn_kyokenissue_nextmonth.TabIndex = 10;
			this._btn_kyokenissue_nextmonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_kyokenissue_nextmonth);
			//
			// btn_kyokenissue_thismonth
			//
			this._btn_kyokenissue_thismonth.Location = new Point(362, 84);
			this._btn_kyokenissue_thismonth.Size = new Size(110, 28);
			this._btn_kyokenissue_thismonth.Name = "btn_kyokenissue_thismonth";
			this._btn_kyokenissue_thismonth.Text = "今月";
			this._btn_kyokenissue_thismonth.TabIndex = 11;
			this._btn_kyokenissue_thismonth.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_kyokenissue_thismonth);
			//
			// lbl_fila_cap
			//
			this._lbl_fila_cap.Location = new Point(8, 114);
			this._lbl_fila_cap.Size = new Size(110, 20);
			this._lbl_fila_cap.Name = "lbl_fila_cap";
			this._lbl_fila_cap.Text = "フィラリア";
			this._lbl_fila_cap.TabIndex = 12;
			this._C1DockingTabPage25.Controls.Add(this._lbl_fila_cap);
			//
			// lbl_vac_cap
			//
			this._lbl_vac_cap.Location = new Point(126, 114);
			this._lbl_vac_cap.Size = new Size(110, 20);
			this._lbl_vac_cap.Name = "lbl_vac_cap";
			this._lbl_vac_cap.Text = "ワクチン";
			this._lbl_vac_cap.TabIndex = 13;
			this._C1DockingTabPage25.Controls.Add(this._lbl_vac_cap);
			//
			// lbl_nomi_cap
			//
			this._lbl_nomi_cap.Location = new Point(244, 114);
			this._lbl_nomi_cap.Size = new Size(110, 20);
			this._lbl_nomi_cap.Name = "lbl_nomi_cap";
			this._lbl_nomi_cap.Text = "ノミ";
			this._lbl_nomi_cap.TabIndex = 14;
			this._C1DockingTabPage25.Controls.Add(this._lbl_nomi_cap);
			//
			// lbl_kyoken_cap
			//
			this._lbl_kyoken_cap.Location = new Point(362, 114);
			this._lbl_kyoken_cap.Size = new Size(110, 20);
			this._lbl_kyoken_cap.Name = "lbl_kyoken_cap";
			this._lbl_kyoken_cap.Text = "狂犬病";
			this._lbl_kyoken_cap.TabIndex = 15;
			this._C1DockingTabPage25.Controls.Add(this._lbl_kyoken_cap);
			//
			// lbl_kyokenissue_cap
			//
			this._lbl_kyokenissue_cap.Location = new Point(8, 144);
			this._lbl_kyokenissue_cap.Size = new Size(110, 20);
			this._lbl_kyokenissue_cap.Name = "lbl_kyokenissue_cap";
			this._lbl_kyokenissue_cap.Text = "狂犬病交付一覧";
			this._lbl_kyokenissue_cap.TabIndex = 16;
			this._C1DockingTabPage25.Controls.Add(this._lbl_kyokenissue_cap);
			//
			// Label21
			//
			this._Label21.Location = new Point(126, 144);
			this._Label21.Size = new Size(110, 20);
			this._Label21.Name = "Label21";
			this._Label21.Text = "";
			this._Label21.TabIndex = 17;
			this._C1DockingTabPage25.Controls.Add(this._Label21);
			//
			// lbl_fileimport_xls_warning
			//
			this._lbl_fileimport_xls_warning.Location = new Point(362, 84);
			this._lbl_fileimport_xls_warning.Size = new Size(110, 20);
			this._lbl_fileimport_xls_warning.Name = "lbl_fileimport_xls_warning";
			this._lbl_fileimport_xls_warning.Text = "";
			this._lbl_fileimport_xls_warning.TabIndex = 11;
			this._pnl_fileimport.Controls.Add(this._lbl_fileimport_xls_warning);
			//
			// btn_dummy
			//
			this._btn_dummy.Location = new Point(244, 144);
			this._btn_dummy.Size = new Size(110, 28);
			this._btn_dummy.Name = "btn_dummy";
			this._btn_dummy.Text = "";
			this._btn_dummy.TabIndex = 18;
			this._btn_dummy.UseVisualStyleBackColor = true;
			this._C1DockingTabPage25.Controls.Add(this._btn_dummy);
			//
			// Label53
			//
			this._Label53.Location = new Point(362, 144);
			this._Label53.Size = new Size(110, 20);
			this._Label53.Name = "Label53";
			this._Label53.Text = "";
			this._Label53.TabIndex = 19;
			this._C1DockingTabPage25.Controls.Add(this._Label53);
			//
			// pnl_vac_medic
			//
			this._pnl_vac_medic.Location = new Point(8, 2424);
			this._pnl_vac_medic.Size = new Size(480, 230);
			this._pnl_vac_medic.AutoScroll = true;
			this._pnl_vac_medic.Name = "pnl_vac_medic";
			this._pnl_vac_medic.TabIndex = 20;
			this._C1DockingTabPage25.Controls.Add(this._pnl_vac_medic);
			//
			// btn_dmy_2
			//
			this._btn_dmy_2.Location = new Point(8, 24);
			this._btn_dmy_2.Size = new Size(110, 28);
			this._btn_dmy_2.Name = "btn_dmy_2";
			this._btn_dmy_2.Text = "";
			this._btn_dmy_2.TabIndex = 0;
			this._btn_dmy_2.UseVisualStyleBackColor = true;
			this._pnl_vac_medic.Controls.Add(this._btn_dmy_2);
			//
			// Button4
			//
			this._Button4.Location = new Point(126, 24);
			this._Button4.Size = new Size(110, 28);
			this._Button4.Name = "Button4";
			this._Button4.Text = "";
			this._Button4.TabIndex = 1;
			this._Button4.UseVisualStyleBackColor = true;
			this._pnl_vac_medic.Controls.Add(this._Button4);
			//
			// Button5
			//
			this._Button5.Location = new Point(244, 24);
			this._Button5.Size = new Size(110, 28);
			this._Button5.Name = "Button5";
			this._Button5.Text = "";
			this._Button5.TabIndex = 2;
			this._Button5.UseVisualStyleBackColor = true;
			this._pnl_vac_medic.Controls.Add(this._Button5);
			//
			// pnl_petkind_userdef_date_range
			//
			this._pnl_petkind_userdef_date_range.Location = new Point(498, 2424);
			this._pnl_petkind_userdef_date_range.Size = new Size(480, 230);
			this._pnl_petkind_userdef_date_range.AutoScroll = true;
			this._pnl_petkind_userdef_date_range.Name = "pnl_petkind_userdef_date_range";
			this._pnl_petkind_userdef_date_range.TabIndex = 21;
			this._C1DockingTabPage25.Controls.Add(this._pnl_petkind_userdef_date_range);
			//
			// rbtn_fila_all
			//
			this._rbtn_fila_all.Location = new Point(8, 24);
			this._rbtn_fila_all.Size = new Size(110, 22);
			this._rbtn_fila_all.Name = "rbtn_fila_all";
			this._rbtn_fila_all.Text = "全て";
			this._rbtn_fila_all.TabIndex = 0;
			this._pnl_petkind_userdef_date_range.Controls.Add(this._rbtn_fila_all);
			//
			// pnl_fila_medic
			//
			this._pnl_fila_medic.Location = new Point(8, 2664);
			this._pnl_fila_medic.Size = new Size(480, 230);
			this._pnl_fila_medic.AutoScroll = true;
			this._pnl_fila_medic.Name = "pnl_fila_medic";
			this._pnl_fila_medic.TabIndex = 22;
			this._C1DockingTabPage25.Controls.Add(this._pnl_fila_medic);
			//
			// Label54
			//
			this._Label54.Location = new Point(8, 24);
			this._Label54.Size = new Size(110, 20);
			this._Label54.Name = "Label54";
			this._Label54.Text = "薬品";
			this._Label54.TabIndex = 0;
			this._pnl_fila_medic.Controls.Add(this._Label54);
			//
			// pnl_nomi_medic
			//
			this._pnl_nomi_medic.Location = new Point(498, 2664);
			this._pnl_nomi_medic.Size = new Size(480, 230);
			this._pnl_nomi_medic.AutoScroll = true;
			this._pnl_nomi_medic.Name = "pnl_nomi_medic";
			this._pnl_nomi_medic.TabIndex = 23;
			this._C1DockingTabPage25.Controls.Add(this._pnl_nomi_medic);
			//
			// Label57
			//
			this._Label57.Location = new Point(8, 24);
			this._Label57.Size = new Size(110, 20);
			this._Label57.Name = "Label57";
			this._Label57.Text = "薬品";
			this._Label57.TabIndex = 0;
			this._pnl_nomi_medic.Controls.Add(this._Label57);
			//
			// lbl_fila_medic
			//
			this._lbl_fila_medic.Location = new Point(126, 24);
			this._lbl_fila_medic.Size = new Size(110, 20);
			this._lbl_fila_medic.Name = "lbl_fila_medic";
			this._lbl_fila_medic.Text = "";
			this._lbl_fila_medic.TabIndex = 1;
			this._pnl_fila_medic.Controls.Add(this._lbl_fila_medic);
			//
			// btn_fila_medic_edit
			//
			this._btn_fila_medic_edit.Location = new Point(244, 24);
			this._btn_fila_medic_edit.Size = new Size(110, 28);
			this._btn_fila_medic_edit.Name = "btn_fila_medic_edit";
			this._btn_fila_medic_edit.Text = "薬品選択";
			this._btn_fila_medic_edit.TabIndex = 2;
			this._btn_fila_medic_edit.UseVisualStyleBackColor = true;
			this._pnl_fila_medic.Controls.Add(this._btn_fila_medic_edit);
			//
			// btn_vac_medic_edit
			//
			this._btn_vac_medic_edit.Location = new Point(362, 24);
			this._btn_vac_medic_edit.Size = new Size(110, 28);
			this._btn_vac_medic_edit.Name = "btn_vac_medic_edit";
			this._btn_vac_medic_edit.Text = "ワクチン選択";
			this._btn_vac_medic_edit.TabIndex = 3;
			this._btn_vac_medic_edit.UseVisualStyleBackColor = true;
			this._pnl_vac_medic.Controls.Add(this._btn_vac_medic_edit);
			//
			// lbl_vac_medic
			//
			this._lbl_vac_medic.Location = new Point(8, 54);
			this._lbl_vac_medic.Size = new Size(110, 20);
			this._lbl_vac_medic.Name = "lbl_vac_medic";
			this._lbl_vac_medic.Text = "";
			this._lbl_vac_medic.TabIndex = 4;
			this._pnl_vac_medic.Controls.Add(this._lbl_vac_medic);
			//
			// btn_nomi_medic_edit
			//
			this._btn_nomi_medic_edit.Location = new Point(126, 24);
			this._btn_nomi_medic_edit.Size = new Size(110, 28);
			this._btn_nomi_medic_edit.Name = "btn_nomi_medic_edit";
			this._btn_nomi_medic_edit.Text = "薬品選択";
			this._btn_nomi_medic_edit.TabIndex = 1;
			this._btn_nomi_medic_edit.UseVisualStyleBackColor = true;
			this._pnl_nomi_medic.Controls.Add(this._btn_nomi_medic_edit);
			//
			// lbl_nomi_medic
			//
			this._lbl_nomi_medic.Location = new Point(244, 24);
			this._lbl_nomi_medic.Size = new Size(110, 20);
			this._lbl_nomi_medic.Name = "lbl_nomi_medic";
			this._lbl_nomi_medic.Text = "";
			this._lbl_nomi_medic.TabIndex = 2;
			this._pnl_nomi_medic.Controls.Add(this._lbl_nomi_medic);
			//
			// rbtn_fila_medic_select
			//
			this._rbtn_fila_medic_select.Location = new Point(362, 24);
			this._rbtn_fila_medic_select.Size = new Size(110, 22);
			this._rbtn_fila_medic_select.Name = "rbtn_fila_medic_select";
			this._rbtn_fila_medic_select.Text = "選択";
			this._rbtn_fila_medic_select.TabIndex = 3;
			this._pnl_fila_medic.Controls.Add(this._rbtn_fila_medic_select);
			//
			// rbtn_fila_medic_all
			//
			this._rbtn_fila_medic_all.Location = new Point(8, 54);
			this._rbtn_fila_medic_all.Size = new Size(110, 22);
			this._rbtn_fila_medic_all.Name = "rbtn_fila_medic_all";
			this._rbtn_fila_medic_all.Text = "全て";
			this._rbtn_fila_medic_all.TabIndex = 4;
			this._pnl_fila_medic.Controls.Add(this._rbtn_fila_medic_all);
			//
			// rbtn_vac_medic_select
			//
			this._rbtn_vac_medic_select.Location = new Point(126, 54);
			this._rbtn_vac_medic_select.Size = new Size(110, 22);
			this._rbtn_vac_medic_select.Name = "rbtn_vac_medic_select";
			this._rbtn_vac_medic_select.Text = "選択";
			this._rbtn_vac_medic_select.TabIndex = 5;
			this._pnl_vac_medic.Controls.Add(this._rbtn_vac_medic_select);
			//
			// rbtn_nomi_medic_select
			//
			this._rbtn_nomi_medic_select.Location = new Point(362, 24);
			this._rbtn_nomi_medic_select.Size = new Size(110, 22);
			this._rbtn_nomi_medic_select.Name = "rbtn_nomi_medic_select";
			this._rbtn_nomi_medic_select.Text = "選択";
			this._rbtn_nomi_medic_select.TabIndex = 3;
			this._pnl_nomi_medic.Controls.Add(this._rbtn_nomi_medic_select);
			//
			// rbtn_vac_medic_all
			//
			this._rbtn_vac_medic_all.Location = new Point(244, 54);
			this._rbtn_vac_medic_all.Size = new Size(110, 22);
			this._rbtn_vac_medic_all.Name = "rbtn_vac_medic_all";
			this._rbtn_vac_medic_all.Text = "全て";
			this._rbtn_vac_medic_all.TabIndex = 6;
			this._pnl_vac_medic.Controls.Add(this._rbtn_vac_medic_all);
			//
			// rbtn_nomi_medic_all
			//
			this._rbtn_nomi_medic_all.Location = new Point(8, 54);
			this._rbtn_nomi_medic_all.Size = new Size(110, 22);
			this._rbtn_nomi_medic_all.Name = "rbtn_nomi_medic_all";
			this._rbtn_nomi_medic_all.Text = "全て";
			this._rbtn_nomi_medic_all.TabIndex = 4;
			this._pnl_nomi_medic.Controls.Add(this._rbtn_nomi_medic_all);
			//
			// Label8
			//
			this._Label8.Location = new Point(126, 54);
			this._Label8.Size = new Size(110, 20);
			this._Label8.Name = "Label8";
			this._Label8.Text = "";
			this._Label8.TabIndex = 5;
			this._pnl_nomi_medic.Controls.Add(this._Label8);
			//
			// rbtn_orderby_date_by_select
			//
			this._rbtn_orderby_date_by_select.Location = new Point(244, 54);
			this._rbtn_orderby_date_by_select.Size = new Size(110, 22);
			this._rbtn_orderby_date_by_select.Name = "rbtn_orderby_date_by_select";
			this._rbtn_orderby_date_by_select.Text = "選択日付順";
			this._rbtn_orderby_date_by_select.TabIndex = 6;
			this._pnl_nomi_medic.Controls.Add(this._rbtn_orderby_date_by_select);
			//
			// gbx_kyokenissue_new
			//
			this._gbx_kyokenissue_new.Location = new Point(8, 2904);
			this._gbx_kyokenissue_new.Size = new Size(480, 230);
			this._gbx_kyokenissue_new.AutoSize = false;
			this._gbx_kyokenissue_new.Name = "gbx_kyokenissue_new";
			this._gbx_kyokenissue_new.Text = "新規";
			this._gbx_kyokenissue_new.TabIndex = 24;
			this._C1DockingTabPage25.Controls.Add(this._gbx_kyokenissue_new);
			//
			// rbtn_kyokenissue_none_new
			//
			this._rbtn_kyokenissue_none_new.Location = new Point(8, 24);
			this._rbtn_kyokenissue_none_new.Size = new Size(110, 22);
			this._rbtn_kyokenissue_none_new.Name = "rbtn_kyokenissue_none_new";
			this._rbtn_kyokenissue_none_new.Text = "新規以外";
			this._rbtn_kyokenissue_none_new.TabIndex = 0;
			this._gbx_kyokenissue_new.Controls.Add(this._rbtn_kyokenissue_none_new);
			//
			// rbtn_kyokenissue_new
			//
			this._rbtn_kyokenissue_new.Location = new Point(126, 24);
			this._rbtn_kyokenissue_new.Size = new Size(110, 22);
			this._rbtn_kyokenissue_new.Name = "rbtn_kyokenissue_new";
			this._rbtn_kyokenissue_new.Text = "新規";
			this._rbtn_kyokenissue_new.TabIndex = 1;
			this._gbx_kyokenissue_new.Controls.Add(this._rbtn_kyokenissue_new);
			//
			// rbtn_kyokenissue_both_new
			//
			this._rbtn_kyokenissue_both_new.Location = new Point(244, 24);
			this._rbtn_kyokenissue_both_new.Size = new Size(110, 22);
			this._rbtn_kyokenissue_both_new.Name = "rbtn_kyokenissue_both_new";
			this._rbtn_kyokenissue_both_new.Text = "両方";
			this._rbtn_kyokenissue_both_new.TabIndex = 2;
			this._gbx_kyokenissue_new.Controls.Add(this._rbtn_kyokenissue_both_new);
			//
			// GroupBox3
			//
			this._GroupBox3.Location = new Point(498, 2904);
			this._GroupBox3.Size = new Size(480, 230);
			this._GroupBox3.AutoSize = false;
			this._GroupBox3.Name = "GroupBox3";
			this._GroupBox3.Text = "";
			this._GroupBox3.TabIndex = 25;
			this._C1DockingTabPage25.Controls.Add(this._GroupBox3);
			//
			// cbx_kyokenissue_owner
			//
			this._cbx_kyokenissue_owner.Location = new Point(8, 24);
			this._cbx_kyokenissue_owner.Size = new Size(110, 22);
			this._cbx_kyokenissue_owner.Name = "cbx_kyokenissue_owner";
			this._cbx_kyokenissue_owner.Text = "飼主";
			this._cbx_kyokenissue_owner.TabIndex = 0;
			this._GroupBox3.Controls.Add(this._cbx_kyokenissue_owner);
			//
			// Label55
			//
			this._Label55.Location = new Point(126, 24);
			this._Label55.Size = new Size(110, 20);
			this._Label55.Name = "Label55";
			this._Label55.Text = "";
			this._Label55.TabIndex = 1;
			this._GroupBox3.Controls.Add(this._Label55);
			//
			// rbtn_vac_vacchk
			//
			this._rbtn_vac_vacchk.Location = new Point(244, 24);
			this._rbtn_vac_vacchk.Size = new Size(110, 22);
			this._rbtn_vac_vacchk.Name = "rbtn_vac_vacchk";
			this._rbtn_vac_vacchk.Text = "ワクチンチェック";
			this._rbtn_vac_vacchk.TabIndex = 2;
			this._GroupBox3.Controls.Add(this._rbtn_vac_vacchk);
			//
			// lbl_printsetting_is_usedtackseal_info
			//
			this._lbl_printsetting_is_usedtackseal_info.Location = new Point(362, 264);
			this._lbl_printsetting_is_usedtackseal_info.Size = new Size(110, 20);
			this._lbl_printsetting_is_usedtackseal_info.Name = "lbl_printsetting_is_usedtackseal_info";
			this._lbl_printsetting_is_usedtackseal_info.Text = "";
			this._lbl_printsetting_is_usedtackseal_info.TabIndex = 35;
			this._gbx_printsetting.Controls.Add(this._lbl_printsetting_is_usedtackseal_info);
			//
			// rbtn_usedtackseal_rest
			//
			this._rbtn_usedtackseal_rest.Location = new Point(8, 24);
			this._rbtn_usedtackseal_rest.Size = new Size(110, 22);
			this._rbtn_usedtackseal_rest.Name = "rbtn_usedtackseal_rest";
			this._rbtn_usedtackseal_rest.Text = "残りのシート";
			this._rbtn_usedtackseal_rest.TabIndex = 0;
			this._pnl_usedtackseal_rest.Controls.Add(this._rbtn_usedtackseal_rest);
			//
			// rbtn_usedtackseal_new
			//
			this._rbtn_usedtackseal_new.Location = new Point(362, 24);
			this._rbtn_usedtackseal_new.Size = new Size(110, 22);
			this._rbtn_usedtackseal_new.Name = "rbtn_usedtackseal_new";
			this._rbtn_usedtackseal_new.Text = "新しいシート";
			this._rbtn_usedtackseal_new.TabIndex = 3;
			this._GroupBox3.Controls.Add(this._rbtn_usedtackseal_new);
			//
			// pnl_usedtackseal_rest
			//
			this._pnl_usedtackseal_rest.Location = new Point(8, 3144);
			this._pnl_usedtackseal_rest.Size = new Size(480, 230);
			this._pnl_usedtackseal_rest.AutoScroll = true;
			this._pnl_usedtackseal_rest.Name = "pnl_usedtackseal_rest";
			this._pnl_usedtackseal_rest.TabIndex = 26;
			this._C1DockingTabPage25.Controls.Add(this._pnl_usedtackseal_rest);
			//
			// updown_usedtackseal_rest
			//
			this._updown_usedtackseal_rest.Location = new Point(126, 24);
			this._updown_usedtackseal_rest.Size = new Size(60, 22);
			this._updown_usedtackseal_rest.Name = "updown_usedtackseal_rest";
			this._updown_usedtackseal_rest.TabIndex = 1;
			this._pnl_usedtackseal_rest.Controls.Add(this._updown_usedtackseal_rest);
			//
			// Label56
			//
			this._Label56.Location = new Point(244, 24);
			this._Label56.Size = new Size(110, 20);
			this._Label56.Name = "Label56";
			this._Label56.Text = "枚";
			this._Label56.TabIndex = 2;
			this._pnl_usedtackseal_rest.Controls.Add(this._Label56);
			//
			// Label51
			//
			this._Label51.Location = new Point(362, 24);
			this._Label51.Size = new Size(110, 20);
			this._Label51.Name = "Label51";
			this._Label51.Text = "";
			this._Label51.TabIndex = 3;
			this._pnl_usedtackseal_rest.Controls.Add(this._Label51);
			//
			// Label58
			//
			this._Label58.Location = new Point(8, 54);
			this._Label58.Size = new Size(110, 20);
			this._Label58.Name = "Label58";
			this._Label58.Text = "";
			this._Label58.TabIndex = 4;
			this._pnl_usedtackseal_rest.Controls.Add(this._Label58);
			//
			// GroupBox12
			//
			this._GroupBox12.Location = new Point(498, 3144);
			this._GroupBox12.Size = new Size(480, 230);
			this._GroupBox12.AutoSize = false;
			this._GroupBox12.Name = "GroupBox12";
			this._GroupBox12.Text = "";
			this._GroupBox12.TabIndex = 27;
			this._C1DockingTabPage25.Controls.Add(this._GroupBox12);
			//
			// tbx_email_title
			//
			this._tbx_email_title.Location = new Point(8, 24);
			this._tbx_email_title.Size = new Size(110, 22);
			this._tbx_email_title.Name = "tbx_email_title";
			this._tbx_email_title.TabIndex = 0;
			this._pnl_email.Controls.Add(this._tbx_email_title);
			//
			// pnl_email
			//
			this._pnl_email.Location = new Point(8, 3384);
			this._pnl_email.Size = new Size(480, 230);
			this._pnl_email.AutoScroll = true;
			this._pnl_email.Name = "pnl_email";
			this._pnl_email.TabIndex = 28;
			this._C1DockingTabPage25.Controls.Add(this._pnl_email);
			//
			// rbtn_email
			//
			this._rbtn_email.Location = new Point(126, 24);
			this._rbtn_email.Size = new Size(110, 22);
			this._rbtn_email.Name = "rbtn_email";
			this._rbtn_email.Text = "メール";
			this._rbtn_email.TabIndex = 1;
			this._pnl_email.Controls.Add(this._rbtn_email);
			//
			// C1DockingTabPage26
			//
			this._C1DockingTabPage26.Name = "C1DockingTabPage26";
			this._C1DockingTabPage26.Text = "";
			this._C1DockingTabPage26.AutoScroll = true;
			this._c1tab_import_pickup.Controls.Add(this._C1DockingTabPage26);
			//
			// GroupBox29
			//
			this._GroupBox29.Location = new Point(8, 24);
			this._GroupBox29.Size = new Size(480, 230);
			this._GroupBox29.AutoSize = false;
			this._GroupBox29.Name = "GroupBox29";
			this._GroupBox29.Text = "";
			this._GroupBox29.TabIndex = 0;
			this._C1DockingTabPage26.Controls.Add(this._GroupBox29);
			//
			// GroupBox30
			//
			this._GroupBox30.Location = new Point(498, 24);
			this._GroupBox30.Size = new Size(480, 230);
			this._GroupBox30.AutoSize = false;
			this._GroupBox30.Name = "GroupBox30";
			this._GroupBox30.Text = "";
			this._GroupBox30.TabIndex = 1;
			this._C1DockingTabPage26.Controls.Add(this._GroupBox30);
			//
			// Panel4
			//
			this._Panel4.Location = new Point(8, 264);
			this._Panel4.Size = new Size(480, 230);
			this._Panel4.AutoScroll = true;
			this._Panel4.Name = "Panel4";
			this._Panel4.TabIndex = 2;
			this._C1DockingTabPage26.Controls.Add(this._Panel4);
			//
			// Label62
			//
			this._Label62.Location = new Point(8, 24);
			this._Label62.Size = new Size(110, 20);
			this._Label62.Name = "Label62";
			this._Label62.Text = "";
			this._Label62.TabIndex = 0;
			this._Panel4.Controls.Add(this._Label62);
			//
			// Label63
			//
			this._Label63.Location = new Point(126, 24);
			this._Label63.Size = new Size(110, 20);
			this._Label63.Name = "Label63";
			this._Label63.Text = "";
			this._Label63.TabIndex = 1;
			this._Panel4.Controls.Add(this._Label63);
			//
			// TextBox2
			//
			this._TextBox2.Location = new Point(244, 24);
			this._TextBox2.Size = new Size(110, 22);
			this._TextBox2.Name = "TextBox2";
			this._TextBox2.TabIndex = 2;
			this._Panel4.Controls.Add(this._TextBox2);
			//
			// btn_email_fileoutput
			//
			this._btn_email_fileoutput.Location = new Point(244, 24);
			this._btn_email_fileoutput.Size = new Size(110, 28);
			this._btn_email_fileoutput.Name = "btn_email_fileoutput";
			this._btn_email_fileoutput.Text = "ファイル出力";
			this._btn_email_fileoutput.TabIndex = 2;
			this._btn_email_fileoutput.UseVisualStyleBackColor = true;
			this._pnl_email.Controls.Add(this._btn_email_fileoutput);
			//
			// btn_email_utility
			//
			this._btn_email_utility.Location = new Point(362, 24);
			this._btn_email_utility.Size = new Size(110, 28);
			this._btn_email_utility.Name = "btn_email_utility";
			this._btn_email_utility.Text = "ユーティリティ";
			this._btn_email_utility.TabIndex = 3;
			this._btn_email_utility.UseVisualStyleBackColor = true;
			this._pnl_email.Controls.Add(this._btn_email_utility);
			//
			// pnl_email_warn
			//
			this._pnl_email_warn.Location = new Point(8, 24);
			this._pnl_email_warn.Size = new Size(480, 230);
			this._pnl_email_warn.AutoScroll = true;
			this._pnl_email_warn.Name = "pnl_email_warn";
			this._pnl_email_warn.TabIndex = 0;
			this._gbx_email_warn.Controls.Add(this._pnl_email_warn);
			//
			// Label59
			//
			this._Label59.Location = new Point(8, 24);
			this._Label59.Size = new Size(110, 20);
			this._Label59.Name = "Label59";
			this._Label59.Text = "";
			this._Label59.TabIndex = 0;
			this._pnl_email_warn.Controls.Add(this._Label59);
			//
			// Label66
			//
			this._Label66.Location = new Point(126, 24);
			this._Label66.Size = new Size(110, 20);
			this._Label66.Name = "Label66";
			this._Label66.Text = "";
			this._Label66.TabIndex = 1;
			this._pnl_email_warn.Controls.Add(this._Label66);
			//
			// gbx_dm_email
			//
			this._gbx_dm_email.Location = new Point(498, 264);
			this._gbx_dm_email.Size = new Size(480, 230);
			this._gbx_dm_email.AutoSize = false;
			this._gbx_dm_email.Name = "gbx_dm_email";
			this._gbx_dm_email.Text = "メール";
			this._gbx_dm_email.TabIndex = 3;
			this._C1DockingTabPage26.Controls.Add(this._gbx_dm_email);
			//
			// Label67
			//
			this._Label67.Location = new Point(362, 24);
			this._Label67.Size = new Size(110, 20);
			this._Label67.Name = "Label67";
			this._Label67.Text = "";
			this._Label67.TabIndex = 3;
			this._gbx_dm_email.Controls.Add(this._Label67);
			//
			// lbl_email_P1_title
			//
			this._lbl_email_P1_title.Location = new Point(8, 24);
			this._lbl_email_P1_title.Size = new Size(110, 20);
			this._lbl_email_P1_title.Name = "lbl_email_P1_title";
			this._lbl_email_P1_title.Text = "";
			this._lbl_email_P1_title.TabIndex = 0;
			this._pnl_email_P1.Controls.Add(this._lbl_email_P1_title);
			//
			// lbl_email_P1_regist_date
			//
			this._lbl_email_P1_regist_date.Location = new Point(126, 24);
			this._lbl_email_P1_regist_date.Size = new Size(110, 20);
			this._lbl_email_P1_regist_date.Name = "lbl_email_P1_regist_date";
			this._lbl_email_P1_regist_date.Text = "";
			this._lbl_email_P1_regist_date.TabIndex = 1;
			this._pnl_email_P1.Controls.Add(this._lbl_email_P1_regist_date);
			//
			// Label69
			//
			this._Label69.Location = new Point(8, 54);
			this._Label69.Size = new Size(110, 20);
			this._Label69.Name = "Label69";
			this._Label69.Text = "";
			this._Label69.TabIndex = 4;
			this._gbx_dm_email.Controls.Add(this._Label69);
			//
			// lbl_email_P1_unsent
			//
			this._lbl_email_P1_unsent.Location = new Point(244, 24);
			this._lbl_email_P1_unsent.Size = new Size(110, 20);
			this._lbl_email_P1_unsent.Name = "lbl_email_P1_unsent";
			this._lbl_email_P1_unsent.Text = "";
			this._lbl_email_P1_unsent.TabIndex = 2;
			this._pnl_email_P1.Controls.Add(this._lbl_email_P1_unsent);
			//
			// lbl_email_P1_count
			//
			this._lbl_email_P1_count.Location = new Point(362, 24);
			this._lbl_email_P1_count.Size = new Size(110, 20);
			this._lbl_email_P1_count.Name = "lbl_email_P1_count";
			this._lbl_email_P1_count.Text = "";
			this._lbl_email_P1_count.TabIndex = 3;
			this._pnl_email_P1.Controls.Add(this._lbl_email_P1_count);
			//
			// lbl_email_P1_sent
			//
			this._lbl_email_P1_sent.Location = new Point(8, 54);
			this._lbl_email_P1_sent.Size = new Size(110, 20);
			this._lbl_email_P1_sent.Name = "lbl_email_P1_sent";
			this._lbl_email_P1_sent.Text = "";
			this._lbl_email_P1_sent.TabIndex = 4;
			this._pnl_email_P1.Controls.Add(this._lbl_email_P1_sent);
			//
			// Label76
			//
			this._Label76.Location = new Point(126, 54);
			this._Label76.Size = new Size(110, 20);
			this._Label76.Name = "Label76";
			this._Label76.Text = "";
			this._Label76.TabIndex = 5;
			this._gbx_dm_email.Controls.Add(this._Label76);
			//
			// Label78
			//
			this._Label78.Location = new Point(244, 54);
			this._Label78.Size = new Size(110, 20);
			this._Label78.Name = "Label78";
			this._Label78.Text = "";
			this._Label78.TabIndex = 6;
			this._gbx_dm_email.Controls.Add(this._Label78);
			//
			// Label74
			//
			this._Label74.Location = new Point(362, 54);
			this._Label74.Size = new Size(110, 20);
			this._Label74.Name = "Label74";
			this._Label74.Text = "";
			this._Label74.TabIndex = 7;
			this._gbx_dm_email.Controls.Add(this._Label74);
			//
			// GroupBox28
			//
			this._GroupBox28.Location = new Point(8, 504);
			this._GroupBox28.Size = new Size(480, 230);
			this._GroupBox28.AutoSize = false;
			this._GroupBox28.Name = "GroupBox28";
			this._GroupBox28.Text = "";
			this._GroupBox28.TabIndex = 4;
			this._C1DockingTabPage26.Controls.Add(this._GroupBox28);
			//
			// Label98
			//
			this._Label98.Location = new Point(8, 24);
			this._Label98.Size = new Size(110, 20);
			this._Label98.Name = "Label98";
			this._Label98.Text = "";
			this._Label98.TabIndex = 0;
			this._GroupBox28.Controls.Add(this._Label98);
			//
			// lbl_email_P4_unsent
			//
			this._lbl_email_P4_unsent.Location = new Point(8, 24);
			this._lbl_email_P4_unsent.Size = new Size(110, 20);
			this._lbl_email_P4_unsent.Name = "lbl_email_P4_unsent";
			this._lbl_email_P4_unsent.Text = "";
			this._lbl_email_P4_unsent.TabIndex = 0;
			this._pnl_email_P4.Controls.Add(this._lbl_email_P4_unsent);
			//
			// lbl_email_P4_count
			//
			this._lbl_email_P4_count.Location = new Point(126, 24);
			this._lbl_email_P4_count.Size = new Size(110, 20);
			this._lbl_email_P4_count.Name = "lbl_email_P4_count";
			this._lbl_email_P4_count.Text = "";
			this._lbl_email_P4_count.TabIndex = 1;
			this._pnl_email_P4.Controls.Add(this._lbl_email_P4_count);
			//
			// lbl_email_P4_sent
			//
			this._lbl_email_P4_sent.Location = new Point(244, 24);
			this._lbl_email_P4_sent.Size = new Size(110, 20);
			this._lbl_email_P4_sent.Name = "lbl_email_P4_sent";
			this._lbl_email_P4_sent.Text = "";
			this._lbl_email_P4_sent.TabIndex = 2;
			this._pnl_email_P4.Controls.Add(this._lbl_email_P4_sent);
			//
			// Label83
			//
			this._Label83.Location = new Point(126, 24);
			this._Label83.Size = new Size(110, 20);
			this._Label83.Name = "Label83";
			this._Label83.Text = "";
			this._Label83.TabIndex = 1;
			this._GroupBox28.Controls.Add(this._Label83);
			//
			// Label84
			//
			this._Label84.Location = new Point(244, 24);
			this._Label84.Size = new Size(110, 20);
			this._Label84.Name = "Label84";
			this._Label84.Text = "";
			this._Label84.TabIndex = 2;
			this._GroupBox28.Controls.Add(this._Label84);
			//
			// Label88
			//
			this._Label88.Location = new Point(362, 24);
			this._Label88.Size = new Size(110, 20);
			this._Label88.Name = "Label88";
			this._Label88.Text = "";
			this._Label88.TabIndex = 3;
			this._GroupBox28.Controls.Add(this._Label88);
			//
			// lbl_email_P4_title
			//
			this._lbl_email_P4_title.Location = new Point(362, 24);
			this._lbl_email_P4_title.Size = new Size(110, 20);
			this._lbl_email_P4_title.Name = "lbl_email_P4_title";
			this._lbl_email_P4_title.Text = "";
			this._lbl_email_P4_title.TabIndex = 3;
			this._pnl_email_P4.Controls.Add(this._lbl_email_P4_title);
			//
			// lbl_email_P4_regist_date
			//
			this._lbl_email_P4_regist_date.Location = new Point(8, 54);
			this._lbl_email_P4_regist_date.Size = new Size(110, 20);
			this._lbl_email_P4_regist_date.Name = "lbl_email_P4_regist_date";
			this._lbl_email_P4_regist_date.Text = "";
			this._lbl_email_P4_regist_date.TabIndex = 4;
			this._pnl_email_P4.Controls.Add(this._lbl_email_P4_regist_date);
			//
			// Label97
			//
			this._Label97.Location = new Point(8, 54);
			this._Label97.Size = new Size(110, 20);
			this._Label97.Name = "Label97";
			this._Label97.Text = "";
			this._Label97.TabIndex = 4;
			this._GroupBox28.Controls.Add(this._Label97);
			//
			// pnl_email_P4
			//
			this._pnl_email_P4.Location = new Point(8, 504);
			this._pnl_email_P4.Size = new Size(480, 230);
			this._pnl_email_P4.AutoScroll = true;
			this._pnl_email_P4.Name = "pnl_email_P4";
			this._pnl_email_P4.TabIndex = 4;
			this._pnl_email.Controls.Add(this._pnl_email_P4);
			//
			// pnl_email_P1
			//
			this._pnl_email_P1.Location = new Point(498, 504);
			this._pnl_email_P1.Size = new Size(480, 230);
			this._pnl_email_P1.AutoScroll = true;
			this._pnl_email_P1.Name = "pnl_email_P1";
			this._pnl_email_P1.TabIndex = 5;
			this._pnl_email.Controls.Add(this._pnl_email_P1);
			//
			// gbx_email_warn
			//
			this._gbx_email_warn.Location = new Point(8, 744);
			this._gbx_email_warn.Size = new Size(480, 230);
			this._gbx_email_warn.AutoSize = false;
			this._gbx_email_warn.Name = "gbx_email_warn";
			this._gbx_email_warn.Text = "注意";
			this._gbx_email_warn.TabIndex = 6;
			this._pnl_email.Controls.Add(this._gbx_email_warn);
			//
			// Label68
			//
			this._Label68.Location = new Point(126, 24);
			this._Label68.Size = new Size(110, 20);
			this._Label68.Name = "Label68";
			this._Label68.Text = "";
			this._Label68.TabIndex = 1;
			this._gbx_email_warn.Controls.Add(this._Label68);
			//
			// GroupBox31
			//
			this._GroupBox31.Location = new Point(498, 504);
			this._GroupBox31.Size = new Size(480, 230);
			this._GroupBox31.AutoSize = false;
			this._GroupBox31.Name = "GroupBox31";
			this._GroupBox31.Text = "出力単位";
			this._GroupBox31.TabIndex = 5;
			this._C1DockingTabPage26.Controls.Add(this._GroupBox31);
			//
			// rbtn_list_bypet
			//
			this._rbtn_list_bypet.Location = new Point(8, 24);
			this._rbtn_list_bypet.Size = new Size(110, 22);
			this._rbtn_list_bypet.Name = "rbtn_list_bypet";
			this._rbtn_list_bypet.Text = "動物ごと";
			this._rbtn_list_bypet.TabIndex = 0;
			this._GroupBox31.Controls.Add(this._rbtn_list_bypet);
			//
			// rbtn_list_bycust
			//
			this._rbtn_list_bycust.Location = new Point(126, 24);
			this._rbtn_list_bycust.Size = new Size(110, 22);
			this._rbtn_list_bycust.Name = "rbtn_list_bycust";
			this._rbtn_list_bycust.Text = "飼主ごと";
			this._rbtn_list_bycust.TabIndex = 1;
			this._GroupBox31.Controls.Add(this._rbtn_list_bycust);
			//
			// cbx_list_pet_adopt
			//
			this._cbx_list_pet_adopt.Location = new Point(244, 24);
			this._cbx_list_pet_adopt.Size = new Size(110, 22);
			this._cbx_list_pet_adopt.Name = "cbx_list_pet_adopt";
			this._cbx_list_pet_adopt.Text = "譲渡";
			this._cbx_list_pet_adopt.TabIndex = 2;
			this._GroupBox31.Controls.Add(this._cbx_list_pet_adopt);
			//
			// cbx_kyokenissue_alive_only
			//
			this._cbx_kyokenissue_alive_only.Location = new Point(362, 24);
			this._cbx_kyokenissue_alive_only.Size = new Size(110, 22);
			this._cbx_kyokenissue_alive_only.Name = "cbx_kyokenissue_alive_only";
			this._cbx_kyokenissue_alive_only.Text = "生存のみ";
			this._cbx_kyokenissue_alive_only.TabIndex = 3;
			this._GroupBox31.Controls.Add(this._cbx_kyokenissue_alive_only);
			//
			// activeButton
			//
			this._activeButton.Location = new Point(8, 54);
			this._activeButton.Size = new Size(110, 28);
			this._activeButton.Name = "activeButton";
			this._activeButton.Text = "";
			this._activeButton.TabIndex = 4;
			this._activeButton.UseVisualStyleBackColor = true;
			this._GroupBox31.Controls.Add(this._activeButton);
			//
			// activeLabel
			//
			this._activeLabel.Location = new Point(126, 54);
			this._activeLabel.Size = new Size(110, 20);
			this._activeLabel.Name = "activeLabel";
			this._activeLabel.Text = "";
			this._activeLabel.TabIndex = 5;
			this._GroupBox31.Controls.Add(this._activeLabel);
			//
			// dateTextBox1
			//
			this._dateTextBox1.Location = new Point(244, 54);
			this._dateTextBox1.Size = new Size(110, 22);
			this._dateTextBox1.Name = "dateTextBox1";
			this._dateTextBox1.TabIndex = 6;
			this._GroupBox31.Controls.Add(this._dateTextBox1);
			//
			// dateTextBox2
			//
			this._dateTextBox2.Location = new Point(362, 54);
			this._dateTextBox2.Size = new Size(110, 22);
			this._dateTextBox2.Name = "dateTextBox2";
			this._dateTextBox2.TabIndex = 7;
			this._GroupBox31.Controls.Add(this._dateTextBox2);
			//
			// FormDM
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1024, 740);
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "FormDM";
			this.Text = "DM";
			this.ResumeLayout(false);
		}

	}
}
