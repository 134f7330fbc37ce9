/*
 * Drives a two-page customer dialog whose state lives in ObjFormState and mode. Each constructor
 * picks the starting mode, Load shows the matching page, and btn_ok_Click does one of two things:
 * it reserves a number and moves to the details page, or it checks the details and closes with OK.
 * The flags is_registering, is_registered and is_edit record how far the dialog got, so the caller
 * can tell what happened. btn_back_Click deletes a reserved number row to undo the first step. The
 * address helpers read registered addresses from the main form's master DataSet, pairing the
 * postcode column with the column that follows it.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using System.Drawing;
    using System.Windows.Forms;

    // The rest of DialogCustRegisterEdit: constructors, InitializeComponent and the handlers its
    // designer part wires. A new customer gets its number on the first page (TabPage1, the row is
    // made by RegistCustData) and its details on the second; editing starts on the second page.
    // FormCustInfo writes the details (bbp) when the dialog closes registered or edited.
    public partial class DialogCustRegisterEdit
    {
        /// <summary>顔写真を変更した</summary>
        internal bool is_face_edit;

        /// <summary>登録・編集した顧客</summary>
        internal global::w.CustomerRecord EditedCustomer
        {
            get
            {
                // Returns the very object the dialog works on, so after closing it holds what
                // ReadCustData wrote into it.
                return this.ObjFormState;
            }
        }

        /// <summary>
        /// 新規登録（顧客番号から）
        /// </summary>
        public DialogCustRegisterEdit()
        {
            // Starts from a fresh record; btn_ok_Click sets its number later on the first page.
            this.ObjFormState = new global::w.CustomerRecord();
            this.mode = MODE_SET_CUSTNUMBER;
            this.Init();
        }

        /// <summary>
        /// 編集（表示中の顧客の写し）
        /// </summary>
        internal DialogCustRegisterEdit(global::w.CustomerRecord cust)
        {
            // ObjFormState is whatever cust.mw() returns, so all changes made by this dialog go to
            // that object.
            this.ObjFormState = cust.mw();
            this.mode = MODE_EDIT_CUSTDATA;
            this.Init();
        }

        /// <summary>
        /// 分割先の顧客の登録（番号は作成済み、内容をここで保存する）
        /// </summary>
        internal DialogCustRegisterEdit(ref global::w.CustomerRecord cust, bool is_split)
        {
            // Keeps the caller's own object, so ReadCustData's changes can be seen through cust
            // once the dialog closes.
            this.ObjFormState = cust;
            this.mode = is_split ? MODE_EDIT_CUSTDATA_SPLIT : MODE_EDIT_CUSTDATA;
            this.Init();
        }

        /// <summary>
        /// Shared by all three constructors. ElementDef and address_list_table exist before
        /// InitializeComponent runs, and the Load and FormClosing handlers are attached once per
        /// instance.
        /// </summary>
        private void Init()
        {
            this.ElementDef = new List<string[]>();
            this.address_list_table = new DataTable();
            this.Load += new EventHandler(this.DialogCustRegisterEdit_Load);
            this.FormClosing += new FormClosingEventHandler(this.DialogCustRegisterEdit_FormClosing);
            this.InitializeComponent();
        }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.pnl_custnumber_set = new System.Windows.Forms.Panel();
            this.pnl_title_numberset = new System.Windows.Forms.Panel();
            this.lbl_title_numberset = new System.Windows.Forms.Label();
            this.LabelEx1 = new LabelEx();
            this.cbx_contain_excluded = new System.Windows.Forms.CheckBox();
            this.Label29 = new System.Windows.Forms.Label();
            this.dgv_result = new DataGridView();
            this.lbl_resultinfo = new System.Windows.Forms.Label();
            this.Button5 = new System.Windows.Forms.Button();
            this.Label24 = new System.Windows.Forms.Label();
            this.Label23 = new System.Windows.Forms.Label();
            this.Label22 = new System.Windows.Forms.Label();
            this.lbx_blank_customer_no = new System.Windows.Forms.ListBox();
            this.btn_rangesave = new System.Windows.Forms.Button();
            this.btn_search = new System.Windows.Forms.Button();
            this.btn_clear = new System.Windows.Forms.Button();
            this.btn_searchagain = new System.Windows.Forms.Button();
            this.tbx_search_freeword = new System.Windows.Forms.TextBox();
            this.tbx_search_tel = new System.Windows.Forms.TextBox();
            this.btn_nextnumber = new System.Windows.Forms.Button();
            this.tbx_blank_no_start = new System.Windows.Forms.TextBox();
            this.tbx_customer_no = new System.Windows.Forms.TextBox();
            this.lbl_next_cust_no = new System.Windows.Forms.Label();
            this.Label21 = new System.Windows.Forms.Label();
            this.Label27 = new System.Windows.Forms.Label();
            this.lbl_cust_no_cap = new System.Windows.Forms.Label();
            this.TabPage2 = new System.Windows.Forms.TabPage();
            this.pnl_cust_regist = new System.Windows.Forms.Panel();
            this.pnl_title_custregit = new System.Windows.Forms.Panel();
            this.lbl_title_custregist = new System.Windows.Forms.Label();
            this.LabelEx2 = new LabelEx();
            this.cbbx_prefectural = new System.Windows.Forms.ComboBox();
            this.cbbx_cust_type = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype4 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype3 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype2 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype1 = new System.Windows.Forms.ComboBox();
            this.cbx_dm2 = new System.Windows.Forms.CheckBox();
            this.cbx_dm1 = new System.Windows.Forms.CheckBox();
            this.Label16 = new System.Windows.Forms.Label();
            this.Label18 = new System.Windows.Forms.Label();
            this.Label17 = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.lbl_dm2 = new System.Windows.Forms.Label();
            this.Label19 = new System.Windows.Forms.Label();
            this.lbl_dm1 = new System.Windows.Forms.Label();
            this.Label12 = new System.Windows.Forms.Label();
            this.tbx_cust_memo = new System.Windows.Forms.TextBox();
            this.tbx_email = new System.Windows.Forms.TextBox();
            this.tbx_tel4 = new System.Windows.Forms.TextBox();
            this.tbx_tel3 = new System.Windows.Forms.TextBox();
            this.tbx_tel2 = new System.Windows.Forms.TextBox();
            this.tbx_tel1 = new System.Windows.Forms.TextBox();
            this.pnl_animation_fore = new System.Windows.Forms.Panel();
            this.lbl_searching = new System.Windows.Forms.Label();
            this.btn_addr_to_postcode = new System.Windows.Forms.Button();
            this.tbx_custname_family = new System.Windows.Forms.TextBox();
            this.tbx_custname_family_kana = new System.Windows.Forms.TextBox();
            this.tbx_custname_first_kana = new System.Windows.Forms.TextBox();
            this.tbx_postcode = new System.Windows.Forms.TextBox();
            this.tbx_custname_first = new System.Windows.Forms.TextBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.btn_address_select = new System.Windows.Forms.Button();
            this.Label7 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.pnl_animation_back = new System.Windows.Forms.Panel();
            this.Label8 = new System.Windows.Forms.Label();
            this.tbx_address1 = new System.Windows.Forms.TextBox();
            this.tbx_address2 = new System.Windows.Forms.TextBox();
            this.Label9 = new System.Windows.Forms.Label();
            this.pnl_searchresult = new System.Windows.Forms.Panel();
            this.cbx_contain_pref_searchresult = new System.Windows.Forms.CheckBox();
            this.btn_cancel_searchresult = new System.Windows.Forms.Button();
            this.lbl_searchresult = new System.Windows.Forms.Label();
            this.lbx_searchresult = new System.Windows.Forms.ListBox();
            this.pnl_samepostcode = new System.Windows.Forms.Panel();
            this.cbx_contain_pref_samelist = new System.Windows.Forms.CheckBox();
            this.btn_cancel_samepostcode = new System.Windows.Forms.Button();
            this.Label26 = new System.Windows.Forms.Label();
            this.lbx_addresslist = new System.Windows.Forms.ListBox();
            this.pnl_addressregist = new System.Windows.Forms.Panel();
            this.btn_cancel_address = new System.Windows.Forms.Button();
            this.btn_add_address = new System.Windows.Forms.Button();
            this.cbx_contain_prefname = new System.Windows.Forms.CheckBox();
            this.btn_delete_address = new System.Windows.Forms.Button();
            this.cbbx_cityname = new System.Windows.Forms.ComboBox();
            this.cbbx_prefname = new System.Windows.Forms.ComboBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.lbx_postcode_townname = new System.Windows.Forms.ListBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.lbx_area = new System.Windows.Forms.ListBox();
            this.Label25 = new System.Windows.Forms.Label();
            this.tbx_lastvisit = new System.Windows.Forms.TextBox();
            this.btn_newcust = new System.Windows.Forms.Button();
            this.btn_addpet = new System.Windows.Forms.Button();
            this.btn_complete = new System.Windows.Forms.Button();
            this.cbx_visitregist = new System.Windows.Forms.CheckBox();
            this.lbl_lastvisit_confilm = new System.Windows.Forms.Label();
            this.btn_newcust_pet = new System.Windows.Forms.Button();
            this.btn_addpet_pet = new System.Windows.Forms.Button();
            this.btn_complete_pet = new System.Windows.Forms.Button();
            this.cbx_visitregist_pet = new System.Windows.Forms.CheckBox();
            this.lbl_lastvisit_confilm_pet = new System.Windows.Forms.Label();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.pnl_btns = new System.Windows.Forms.Panel();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_ok = new System.Windows.Forms.Button();
            this.btn_back = new System.Windows.Forms.Button();
            this.dgvcol_custnumber = new DataGridViewTextBoxColumn();
            this.dgvcol_custname = new DataGridViewTextBoxColumn();
            this.dgvcol_address = new DataGridViewTextBoxColumn();
            this.lbl_warn_kana = new System.Windows.Forms.Label();
            this.lbl_warn_custnamesize = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.btn_lastvisit = new System.Windows.Forms.Button();
            this.btn_lastvisit_today = new System.Windows.Forms.Button();
            this.TextBoxDummy = new System.Windows.Forms.TextBox();
            this.pnl_cust_no_manual = new System.Windows.Forms.Panel();
            this.lbl_new_cust_no = new System.Windows.Forms.Label();
            this.lbl_new_cust_no_info = new System.Windows.Forms.Label();
            this.cbbx_attending = new System.Windows.Forms.ComboBox();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.tbx_owner_addr = new System.Windows.Forms.TextBox();
            this.tbx_owner_name_kana = new System.Windows.Forms.TextBox();
            this.tbx_owner_name = new System.Windows.Forms.TextBox();
            this.tbx_owner_tel = new System.Windows.Forms.TextBox();
            this.Label20 = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label28 = new System.Windows.Forms.Label();
            this.lbl_warn_owner_name = new System.Windows.Forms.Label();
            this.lbl_warn_owner_kana = new System.Windows.Forms.Label();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.Panel5 = new System.Windows.Forms.Panel();
            this.Label32 = new System.Windows.Forms.Label();
            this.Label31 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.tbx_owner_postcode = new System.Windows.Forms.TextBox();
            this.Label30 = new System.Windows.Forms.Label();
            this.pnl_tcard_p2 = new System.Windows.Forms.Panel();
            this.Label33 = new System.Windows.Forms.Label();
            this.tbx_tcard_no = new System.Windows.Forms.TextBox();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.pnl_search = new System.Windows.Forms.Panel();
            this.pnl_tcard_p1 = new System.Windows.Forms.Panel();
            this.pnl_tcard_btns = new System.Windows.Forms.Panel();
            this.btn_tcard_cancel = new System.Windows.Forms.Button();
            this.btn_tcard_add = new System.Windows.Forms.Button();
            this.Label42 = new System.Windows.Forms.Label();
            this.lbl_tcard_tel = new System.Windows.Forms.Label();
            this.lbl_tcard_addr = new System.Windows.Forms.Label();
            this.lbl_tcard_cust_name = new System.Windows.Forms.Label();
            this.lbl_tcard_input = new System.Windows.Forms.Label();
            this.lbl_tcard_msg = new System.Windows.Forms.Label();
            this.cbx_tcard_not_regist = new System.Windows.Forms.CheckBox();
            this.c1fg_tcard_pet_list = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.lbl_tcard_no = new System.Windows.Forms.Label();
            this.Label38 = new System.Windows.Forms.Label();
            this.Label37 = new System.Windows.Forms.Label();
            this.Label39 = new System.Windows.Forms.Label();
            this.Label35 = new System.Windows.Forms.Label();
            this.pbx_tcard_icon = new System.Windows.Forms.PictureBox();
            this.tbx_tcard_mag_read = new System.Windows.Forms.TextBox();
            this.tbx_tcard_no_input = new System.Windows.Forms.TextBox();
            this.lbl_tcard_input_clear = new System.Windows.Forms.Label();
            this.cbx_tcard_add_cust_none_pos = new System.Windows.Forms.CheckBox();
            this.lbl_tcard_worn = new System.Windows.Forms.Label();
            this.gbx_tcard_cust_pet_info = new System.Windows.Forms.GroupBox();
            this.lbl_tcard_no_disp = new System.Windows.Forms.Label();
            this.tbx_tcard_member_id = new System.Windows.Forms.TextBox();
            this.Label34 = new System.Windows.Forms.Label();
            this.lbl_tcard_member_id_disp = new System.Windows.Forms.Label();
            this.lbl_tcard_warn_member_id_dupe = new System.Windows.Forms.Label();
            this.lbl_tcard_warn_tcard_no_dupe = new System.Windows.Forms.Label();
            this.pnl_firstvisit_reserve = new System.Windows.Forms.Panel();
            this.btn_firstvisit_reserve = new System.Windows.Forms.Button();
            this.Label40 = new System.Windows.Forms.Label();
            this.gbx_fvr_cust_pet_info = new System.Windows.Forms.GroupBox();
            this.lbl_fvr_tel = new System.Windows.Forms.Label();
            this.lbl_fvr_addr = new System.Windows.Forms.Label();
            this.lbl_fvr_cust_name = new System.Windows.Forms.Label();
            this.c1fg_fvr_pet_list = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.Label45 = new System.Windows.Forms.Label();
            this.Label46 = new System.Windows.Forms.Label();
            this.Label47 = new System.Windows.Forms.Label();
            this.Label48 = new System.Windows.Forms.Label();
            this.lbl_fvr_msg = new System.Windows.Forms.Label();
            this.pnl_fvr_btns = new System.Windows.Forms.Panel();
            this.btn_fvr_cancel = new System.Windows.Forms.Button();
            this.btn_fvr_add_visit = new System.Windows.Forms.Button();
            this.cbbx_teltype8 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype7 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype6 = new System.Windows.Forms.ComboBox();
            this.cbbx_teltype5 = new System.Windows.Forms.ComboBox();
            this.tbx_tel8 = new System.Windows.Forms.TextBox();
            this.tbx_tel7 = new System.Windows.Forms.TextBox();
            this.tbx_tel6 = new System.Windows.Forms.TextBox();
            this.tbx_tel5 = new System.Windows.Forms.TextBox();
            this.Label44 = new System.Windows.Forms.Label();
            this.Label43 = new System.Windows.Forms.Label();
            this.Label41 = new System.Windows.Forms.Label();
            this.Label36 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Label49 = new System.Windows.Forms.Label();
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.pnl_custnumber_set.SuspendLayout();
            this.pnl_title_numberset.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.pnl_cust_regist.SuspendLayout();
            this.pnl_title_custregit.SuspendLayout();
            this.pnl_animation_fore.SuspendLayout();
            this.pnl_animation_back.SuspendLayout();
            this.pnl_searchresult.SuspendLayout();
            this.pnl_samepostcode.SuspendLayout();
            this.pnl_addressregist.SuspendLayout();
            this.pnl_btns.SuspendLayout();
            this.pnl_cust_no_manual.SuspendLayout();
            this.Panel1.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.Panel5.SuspendLayout();
            this.pnl_tcard_p2.SuspendLayout();
            this.pnl_search.SuspendLayout();
            this.pnl_tcard_p1.SuspendLayout();
            this.pnl_tcard_btns.SuspendLayout();
            this.gbx_tcard_cust_pet_info.SuspendLayout();
            this.pnl_firstvisit_reserve.SuspendLayout();
            this.gbx_fvr_cust_pet_info.SuspendLayout();
            this.pnl_fvr_btns.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.SuspendLayout();
            //
            // TabControl1
            //
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Location = new System.Drawing.Point(6, 6);
            this.TabControl1.Size = new System.Drawing.Size(600, 5055);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.TabIndex = 0;
            //
            // TabPage1
            //
            this.TabPage1.Controls.Add(this.pnl_custnumber_set);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Text = "顧客番号";
            this.TabPage1.TabIndex = 1;
            //
            // pnl_custnumber_set
            //
            this.pnl_custnumber_set.Controls.Add(this.pnl_title_numberset);
            this.pnl_custnumber_set.Controls.Add(this.cbx_contain_excluded);
            this.pnl_custnumber_set.Controls.Add(this.Label29);
            this.pnl_custnumber_set.Controls.Add(this.dgv_result);
            this.pnl_custnumber_set.Controls.Add(this.lbl_resultinfo);
            this.pnl_custnumber_set.Controls.Add(this.Button5);
            this.pnl_custnumber_set.Controls.Add(this.Label24);
            this.pnl_custnumber_set.Controls.Add(this.Label23);
            this.pnl_custnumber_set.Controls.Add(this.Label22);
            this.pnl_custnumber_set.Controls.Add(this.lbx_blank_customer_no);
            this.pnl_custnumber_set.Controls.Add(this.btn_rangesave);
            this.pnl_custnumber_set.Controls.Add(this.btn_search);
            this.pnl_custnumber_set.Controls.Add(this.btn_clear);
            this.pnl_custnumber_set.Controls.Add(this.btn_searchagain);
            this.pnl_custnumber_set.Controls.Add(this.tbx_search_freeword);
            this.pnl_custnumber_set.Controls.Add(this.tbx_search_tel);
            this.pnl_custnumber_set.Controls.Add(this.btn_nextnumber);
            this.pnl_custnumber_set.Controls.Add(this.tbx_blank_no_start);
            this.pnl_custnumber_set.Controls.Add(this.tbx_customer_no);
            this.pnl_custnumber_set.Controls.Add(this.lbl_next_cust_no);
            this.pnl_custnumber_set.Controls.Add(this.Label21);
            this.pnl_custnumber_set.Controls.Add(this.Label27);
            this.pnl_custnumber_set.Controls.Add(this.lbl_cust_no_cap);
            this.pnl_custnumber_set.Controls.Add(this.pnl_search);
            this.pnl_custnumber_set.Location = new System.Drawing.Point(6, 6);
            this.pnl_custnumber_set.Size = new System.Drawing.Size(582, 792);
            this.pnl_custnumber_set.Name = "pnl_custnumber_set";
            this.pnl_custnumber_set.TabIndex = 2;
            //
            // pnl_title_numberset
            //
            this.pnl_title_numberset.Controls.Add(this.lbl_title_numberset);
            this.pnl_title_numberset.Controls.Add(this.LabelEx1);
            this.pnl_title_numberset.Location = new System.Drawing.Point(6, 6);
            this.pnl_title_numberset.Size = new System.Drawing.Size(264, 41);
            this.pnl_title_numberset.Name = "pnl_title_numberset";
            this.pnl_title_numberset.TabIndex = 3;
            //
            // lbl_title_numberset
            //
            this.lbl_title_numberset.Location = new System.Drawing.Point(6, 6);
            this.lbl_title_numberset.Size = new System.Drawing.Size(120, 23);
            this.lbl_title_numberset.Name = "lbl_title_numberset";
            this.lbl_title_numberset.Text = "顧客番号の設定";
            this.lbl_title_numberset.TabIndex = 4;
            //
            // LabelEx1
            //
            this.LabelEx1.Location = new System.Drawing.Point(132, 6);
            this.LabelEx1.Size = new System.Drawing.Size(120, 23);
            this.LabelEx1.Name = "LabelEx1";
            this.LabelEx1.Text = "";
            this.LabelEx1.TabIndex = 5;
            //
            // cbx_contain_excluded
            //
            this.cbx_contain_excluded.Location = new System.Drawing.Point(276, 6);
            this.cbx_contain_excluded.Size = new System.Drawing.Size(120, 23);
            this.cbx_contain_excluded.Name = "cbx_contain_excluded";
            this.cbx_contain_excluded.Text = "除外した顧客を含む";
            this.cbx_contain_excluded.UseVisualStyleBackColor = true;
            this.cbx_contain_excluded.TabIndex = 6;
            //
            // Label29
            //
            this.Label29.Location = new System.Drawing.Point(402, 6);
            this.Label29.Size = new System.Drawing.Size(120, 23);
            this.Label29.Name = "Label29";
            this.Label29.Text = "";
            this.Label29.TabIndex = 7;
            //
            // dgv_result
            //
            this.dgv_result.Location = new System.Drawing.Point(6, 53);
            this.dgv_result.Size = new System.Drawing.Size(400, 200);
            this.dgv_result.Name = "dgv_result";
            this.dgv_result.AllowUserToAddRows = false;
            this.dgv_result.ReadOnly = true;
            this.dgv_result.Columns.AddRange(new DataGridViewColumn[] { this.dgvcol_custnumber, this.dgvcol_custname, this.dgvcol_address });
            this.dgv_result.TabIndex = 8;
            //
            // lbl_resultinfo
            //
            this.lbl_resultinfo.Location = new System.Drawing.Point(412, 53);
            this.lbl_resultinfo.Size = new System.Drawing.Size(120, 23);
            this.lbl_resultinfo.Name = "lbl_resultinfo";
            this.lbl_resultinfo.Text = "";
            this.lbl_resultinfo.TabIndex = 9;
            //
            // Button5
            //
            this.Button5.Location = new System.Drawing.Point(6, 259);
            this.Button5.Size = new System.Drawing.Size(100, 30);
            this.Button5.Name = "Button5";
            this.Button5.UseVisualStyleBackColor = true;
            this.Button5.TabIndex = 10;
            //
            // Label24
            //
            this.Label24.Location = new System.Drawing.Point(112, 259);
            this.Label24.Size = new System.Drawing.Size(120, 23);
            this.Label24.Name = "Label24";
            this.Label24.Text = "";
            this.Label24.TabIndex = 11;
            //
            // Label23
            //
            this.Label23.Location = new System.Drawing.Point(238, 259);
            this.Label23.Size = new System.Drawing.Size(120, 23);
            this.Label23.Name = "Label23";
            this.Label23.Text = "";
            this.Label23.TabIndex = 12;
            //
            // Label22
            //
            this.Label22.Location = new System.Drawing.Point(364, 259);
            this.Label22.Size = new System.Drawing.Size(120, 23);
            this.Label22.Name = "Label22";
            this.Label22.Text = "";
            this.Label22.TabIndex = 13;
            //
            // lbx_blank_customer_no
            //
            this.lbx_blank_customer_no.Location = new System.Drawing.Point(6, 295);
            this.lbx_blank_customer_no.Size = new System.Drawing.Size(400, 200);
            this.lbx_blank_customer_no.Name = "lbx_blank_customer_no";
            this.lbx_blank_customer_no.TabIndex = 14;
            //
            // btn_rangesave
            //
            this.btn_rangesave.Location = new System.Drawing.Point(412, 295);
            this.btn_rangesave.Size = new System.Drawing.Size(100, 30);
            this.btn_rangesave.Name = "btn_rangesave";
            this.btn_rangesave.Text = "範囲を保存";
            this.btn_rangesave.UseVisualStyleBackColor = true;
            this.btn_rangesave.TabIndex = 15;
            //
            // btn_search
            //
            this.btn_search.Location = new System.Drawing.Point(6, 501);
            this.btn_search.Size = new System.Drawing.Size(100, 30);
            this.btn_search.Name = "btn_search";
            this.btn_search.Text = "検索";
            this.btn_search.UseVisualStyleBackColor = true;
            this.btn_search.TabIndex = 16;
            //
            // btn_clear
            //
            this.btn_clear.Location = new System.Drawing.Point(112, 501);
            this.btn_clear.Size = new System.Drawing.Size(100, 30);
            this.btn_clear.Name = "btn_clear";
            this.btn_clear.Text = "クリア";
            this.btn_clear.UseVisualStyleBackColor = true;
            this.btn_clear.TabIndex = 17;
            //
            // btn_searchagain
            //
            this.btn_searchagain.Location = new System.Drawing.Point(218, 501);
            this.btn_searchagain.Size = new System.Drawing.Size(100, 30);
            this.btn_searchagain.Name = "btn_searchagain";
            this.btn_searchagain.Text = "再検索";
            this.btn_searchagain.UseVisualStyleBackColor = true;
            this.btn_searchagain.TabIndex = 18;
            //
            // tbx_search_freeword
            //
            this.tbx_search_freeword.Location = new System.Drawing.Point(324, 501);
            this.tbx_search_freeword.Size = new System.Drawing.Size(120, 23);
            this.tbx_search_freeword.Name = "tbx_search_freeword";
            this.tbx_search_freeword.TabIndex = 19;
            //
            // tbx_search_tel
            //
            this.tbx_search_tel.Location = new System.Drawing.Point(450, 501);
            this.tbx_search_tel.Size = new System.Drawing.Size(120, 23);
            this.tbx_search_tel.Name = "tbx_search_tel";
            this.tbx_search_tel.TabIndex = 20;
            //
            // btn_nextnumber
            //
            this.btn_nextnumber.Location = new System.Drawing.Point(6, 537);
            this.btn_nextnumber.Size = new System.Drawing.Size(100, 30);
            this.btn_nextnumber.Name = "btn_nextnumber";
            this.btn_nextnumber.Text = "次の番号";
            this.btn_nextnumber.UseVisualStyleBackColor = true;
            this.btn_nextnumber.TabIndex = 21;
            //
            // tbx_blank_no_start
            //
            this.tbx_blank_no_start.Location = new System.Drawing.Point(112, 537);
            this.tbx_blank_no_start.Size = new System.Drawing.Size(120, 23);
            this.tbx_blank_no_start.Name = "tbx_blank_no_start";
            this.tbx_blank_no_start.TabIndex = 22;
            //
            // tbx_customer_no
            //
            this.tbx_customer_no.Location = new System.Drawing.Point(238, 537);
            this.tbx_customer_no.Size = new System.Drawing.Size(120, 23);
            this.tbx_customer_no.Name = "tbx_customer_no";
            this.tbx_customer_no.TabIndex = 23;
            //
            // lbl_next_cust_no
            //
            this.lbl_next_cust_no.Location = new System.Drawing.Point(364, 537);
            this.lbl_next_cust_no.Size = new System.Drawing.Size(120, 23);
            this.lbl_next_cust_no.Name = "lbl_next_cust_no";
            this.lbl_next_cust_no.Text = "";
            this.lbl_next_cust_no.TabIndex = 24;
            //
            // Label21
            //
            this.Label21.Location = new System.Drawing.Point(6, 573);
            this.Label21.Size = new System.Drawing.Size(120, 23);
            this.Label21.Name = "Label21";
            this.Label21.Text = "";
            this.Label21.TabIndex = 25;
            //
            // Label27
            //
            this.Label27.Location = new System.Drawing.Point(132, 573);
            this.Label27.Size = new System.Drawing.Size(120, 23);
            this.Label27.Name = "Label27";
            this.Label27.Text = "";
            this.Label27.TabIndex = 26;
            //
            // lbl_cust_no_cap
            //
            this.lbl_cust_no_cap.Location = new System.Drawing.Point(258, 573);
            this.lbl_cust_no_cap.Size = new System.Drawing.Size(120, 23);
            this.lbl_cust_no_cap.Name = "lbl_cust_no_cap";
            this.lbl_cust_no_cap.Text = "";
            this.lbl_cust_no_cap.TabIndex = 27;
            //
            // TabPage2
            //
            this.TabPage2.Controls.Add(this.pnl_cust_regist);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Text = "顧客情報";
            this.TabPage2.TabIndex = 28;
            //
            // pnl_cust_regist
            //
            this.pnl_cust_regist.Controls.Add(this.pnl_title_custregit);
            this.pnl_cust_regist.Controls.Add(this.cbbx_prefectural);
            this.pnl_cust_regist.Controls.Add(this.cbbx_cust_type);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype4);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype3);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype2);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype1);
            this.pnl_cust_regist.Controls.Add(this.cbx_dm2);
            this.pnl_cust_regist.Controls.Add(this.cbx_dm1);
            this.pnl_cust_regist.Controls.Add(this.Label16);
            this.pnl_cust_regist.Controls.Add(this.Label18);
            this.pnl_cust_regist.Controls.Add(this.Label17);
            this.pnl_cust_regist.Controls.Add(this.Label15);
            this.pnl_cust_regist.Controls.Add(this.Label14);
            this.pnl_cust_regist.Controls.Add(this.Label13);
            this.pnl_cust_regist.Controls.Add(this.lbl_dm2);
            this.pnl_cust_regist.Controls.Add(this.Label19);
            this.pnl_cust_regist.Controls.Add(this.lbl_dm1);
            this.pnl_cust_regist.Controls.Add(this.Label12);
            this.pnl_cust_regist.Controls.Add(this.tbx_cust_memo);
            this.pnl_cust_regist.Controls.Add(this.tbx_email);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel4);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel3);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel2);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel1);
            this.pnl_cust_regist.Controls.Add(this.pnl_animation_fore);
            this.pnl_cust_regist.Controls.Add(this.lbl_searching);
            this.pnl_cust_regist.Controls.Add(this.btn_addr_to_postcode);
            this.pnl_cust_regist.Controls.Add(this.tbx_custname_family);
            this.pnl_cust_regist.Controls.Add(this.tbx_custname_family_kana);
            this.pnl_cust_regist.Controls.Add(this.tbx_custname_first_kana);
            this.pnl_cust_regist.Controls.Add(this.tbx_postcode);
            this.pnl_cust_regist.Controls.Add(this.tbx_custname_first);
            this.pnl_cust_regist.Controls.Add(this.Label4);
            this.pnl_cust_regist.Controls.Add(this.btn_address_select);
            this.pnl_cust_regist.Controls.Add(this.Label7);
            this.pnl_cust_regist.Controls.Add(this.Label3);
            this.pnl_cust_regist.Controls.Add(this.pnl_animation_back);
            this.pnl_cust_regist.Controls.Add(this.Label8);
            this.pnl_cust_regist.Controls.Add(this.tbx_address1);
            this.pnl_cust_regist.Controls.Add(this.tbx_address2);
            this.pnl_cust_regist.Controls.Add(this.Label9);
            this.pnl_cust_regist.Controls.Add(this.cbx_contain_pref_searchresult);
            this.pnl_cust_regist.Controls.Add(this.btn_cancel_searchresult);
            this.pnl_cust_regist.Controls.Add(this.lbl_searchresult);
            this.pnl_cust_regist.Controls.Add(this.lbx_searchresult);
            this.pnl_cust_regist.Controls.Add(this.pnl_samepostcode);
            this.pnl_cust_regist.Controls.Add(this.cbx_contain_pref_samelist);
            this.pnl_cust_regist.Controls.Add(this.btn_cancel_samepostcode);
            this.pnl_cust_regist.Controls.Add(this.Label26);
            this.pnl_cust_regist.Controls.Add(this.lbx_addresslist);
            this.pnl_cust_regist.Controls.Add(this.pnl_addressregist);
            this.pnl_cust_regist.Controls.Add(this.btn_cancel_address);
            this.pnl_cust_regist.Controls.Add(this.btn_add_address);
            this.pnl_cust_regist.Controls.Add(this.cbx_contain_prefname);
            this.pnl_cust_regist.Controls.Add(this.btn_delete_address);
            this.pnl_cust_regist.Controls.Add(this.cbbx_cityname);
            this.pnl_cust_regist.Controls.Add(this.cbbx_prefname);
            this.pnl_cust_regist.Controls.Add(this.Label5);
            this.pnl_cust_regist.Controls.Add(this.lbx_postcode_townname);
            this.pnl_cust_regist.Controls.Add(this.Label6);
            this.pnl_cust_regist.Controls.Add(this.lbx_area);
            this.pnl_cust_regist.Controls.Add(this.Label25);
            this.pnl_cust_regist.Controls.Add(this.tbx_lastvisit);
            this.pnl_cust_regist.Controls.Add(this.btn_newcust);
            this.pnl_cust_regist.Controls.Add(this.btn_addpet);
            this.pnl_cust_regist.Controls.Add(this.btn_complete);
            this.pnl_cust_regist.Controls.Add(this.cbx_visitregist);
            this.pnl_cust_regist.Controls.Add(this.lbl_lastvisit_confilm);
            this.pnl_cust_regist.Controls.Add(this.btn_newcust_pet);
            this.pnl_cust_regist.Controls.Add(this.btn_addpet_pet);
            this.pnl_cust_regist.Controls.Add(this.btn_complete_pet);
            this.pnl_cust_regist.Controls.Add(this.cbx_visitregist_pet);
            this.pnl_cust_regist.Controls.Add(this.lbl_lastvisit_confilm_pet);
            this.pnl_cust_regist.Controls.Add(this.lbl_warn_kana);
            this.pnl_cust_regist.Controls.Add(this.lbl_warn_custnamesize);
            this.pnl_cust_regist.Controls.Add(this.Label10);
            this.pnl_cust_regist.Controls.Add(this.btn_lastvisit);
            this.pnl_cust_regist.Controls.Add(this.btn_lastvisit_today);
            this.pnl_cust_regist.Controls.Add(this.pnl_cust_no_manual);
            this.pnl_cust_regist.Controls.Add(this.lbl_new_cust_no);
            this.pnl_cust_regist.Controls.Add(this.lbl_new_cust_no_info);
            this.pnl_cust_regist.Controls.Add(this.cbbx_attending);
            this.pnl_cust_regist.Controls.Add(this.Panel1);
            this.pnl_cust_regist.Controls.Add(this.Label20);
            this.pnl_cust_regist.Controls.Add(this.Label11);
            this.pnl_cust_regist.Controls.Add(this.Label1);
            this.pnl_cust_regist.Controls.Add(this.Label28);
            this.pnl_cust_regist.Controls.Add(this.Panel3);
            this.pnl_cust_regist.Controls.Add(this.Panel2);
            this.pnl_cust_regist.Controls.Add(this.Panel5);
            this.pnl_cust_regist.Controls.Add(this.Label32);
            this.pnl_cust_regist.Controls.Add(this.Label31);
            this.pnl_cust_regist.Controls.Add(this.Label2);
            this.pnl_cust_regist.Controls.Add(this.Label30);
            this.pnl_cust_regist.Controls.Add(this.pnl_tcard_p2);
            this.pnl_cust_regist.Controls.Add(this.Label33);
            this.pnl_cust_regist.Controls.Add(this.tbx_tcard_no);
            this.pnl_cust_regist.Controls.Add(this.pnl_tcard_p1);
            this.pnl_cust_regist.Controls.Add(this.pnl_tcard_btns);
            this.pnl_cust_regist.Controls.Add(this.btn_tcard_cancel);
            this.pnl_cust_regist.Controls.Add(this.btn_tcard_add);
            this.pnl_cust_regist.Controls.Add(this.Label42);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_tel);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_addr);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_cust_name);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_input);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_msg);
            this.pnl_cust_regist.Controls.Add(this.cbx_tcard_not_regist);
            this.pnl_cust_regist.Controls.Add(this.c1fg_tcard_pet_list);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_no);
            this.pnl_cust_regist.Controls.Add(this.Label38);
            this.pnl_cust_regist.Controls.Add(this.Label37);
            this.pnl_cust_regist.Controls.Add(this.Label39);
            this.pnl_cust_regist.Controls.Add(this.Label35);
            this.pnl_cust_regist.Controls.Add(this.pbx_tcard_icon);
            this.pnl_cust_regist.Controls.Add(this.tbx_tcard_mag_read);
            this.pnl_cust_regist.Controls.Add(this.tbx_tcard_no_input);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_input_clear);
            this.pnl_cust_regist.Controls.Add(this.cbx_tcard_add_cust_none_pos);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_worn);
            this.pnl_cust_regist.Controls.Add(this.gbx_tcard_cust_pet_info);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_no_disp);
            this.pnl_cust_regist.Controls.Add(this.tbx_tcard_member_id);
            this.pnl_cust_regist.Controls.Add(this.Label34);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_member_id_disp);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_warn_member_id_dupe);
            this.pnl_cust_regist.Controls.Add(this.lbl_tcard_warn_tcard_no_dupe);
            this.pnl_cust_regist.Controls.Add(this.pnl_firstvisit_reserve);
            this.pnl_cust_regist.Controls.Add(this.btn_firstvisit_reserve);
            this.pnl_cust_regist.Controls.Add(this.Label40);
            this.pnl_cust_regist.Controls.Add(this.gbx_fvr_cust_pet_info);
            this.pnl_cust_regist.Controls.Add(this.lbl_fvr_tel);
            this.pnl_cust_regist.Controls.Add(this.lbl_fvr_addr);
            this.pnl_cust_regist.Controls.Add(this.lbl_fvr_cust_name);
            this.pnl_cust_regist.Controls.Add(this.c1fg_fvr_pet_list);
            this.pnl_cust_regist.Controls.Add(this.Label45);
            this.pnl_cust_regist.Controls.Add(this.Label46);
            this.pnl_cust_regist.Controls.Add(this.Label47);
            this.pnl_cust_regist.Controls.Add(this.Label48);
            this.pnl_cust_regist.Controls.Add(this.lbl_fvr_msg);
            this.pnl_cust_regist.Controls.Add(this.pnl_fvr_btns);
            this.pnl_cust_regist.Controls.Add(this.btn_fvr_cancel);
            this.pnl_cust_regist.Controls.Add(this.btn_fvr_add_visit);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype8);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype7);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype6);
            this.pnl_cust_regist.Controls.Add(this.cbbx_teltype5);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel8);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel7);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel6);
            this.pnl_cust_regist.Controls.Add(this.tbx_tel5);
            this.pnl_cust_regist.Controls.Add(this.Label44);
            this.pnl_cust_regist.Controls.Add(this.Label43);
            this.pnl_cust_regist.Controls.Add(this.Label41);
            this.pnl_cust_regist.Controls.Add(this.Label36);
            this.pnl_cust_regist.Controls.Add(this.GroupBox2);
            this.pnl_cust_regist.Controls.Add(this.Label49);
            this.pnl_cust_regist.Location = new System.Drawing.Point(6, 6);
            this.pnl_cust_regist.Size = new System.Drawing.Size(582, 4967);
            this.pnl_cust_regist.Name = "pnl_cust_regist";
            this.pnl_cust_regist.TabIndex = 29;
            //
            // pnl_title_custregit
            //
            this.pnl_title_custregit.Controls.Add(this.lbl_title_custregist);
            this.pnl_title_custregit.Controls.Add(this.LabelEx2);
            this.pnl_title_custregit.Location = new System.Drawing.Point(6, 6);
            this.pnl_title_custregit.Size = new System.Drawing.Size(264, 41);
            this.pnl_title_custregit.Name = "pnl_title_custregit";
            this.pnl_title_custregit.TabIndex = 30;
            //
            // lbl_title_custregist
            //
            this.lbl_title_custregist.Location = new System.Drawing.Point(6, 6);
            this.lbl_title_custregist.Size = new System.Drawing.Size(120, 23);
            this.lbl_title_custregist.Name = "lbl_title_custregist";
            this.lbl_title_custregist.Text = "顧客情報の登録";
            this.lbl_title_custregist.TabIndex = 31;
            //
            // LabelEx2
            //
            this.LabelEx2.Location = new System.Drawing.Point(132, 6);
            this.LabelEx2.Size = new System.Drawing.Size(120, 23);
            this.LabelEx2.Name = "LabelEx2";
            this.LabelEx2.Text = "";
            this.LabelEx2.TabIndex = 32;
            //
            // cbbx_prefectural
            //
            this.cbbx_prefectural.Location = new System.Drawing.Point(276, 6);
            this.cbbx_prefectural.Size = new System.Drawing.Size(120, 23);
            this.cbbx_prefectural.Name = "cbbx_prefectural";
            this.cbbx_prefectural.TabIndex = 33;
            //
            // cbbx_cust_type
            //
            this.cbbx_cust_type.Location = new System.Drawing.Point(402, 6);
            this.cbbx_cust_type.Size = new System.Drawing.Size(120, 23);
            this.cbbx_cust_type.Name = "cbbx_cust_type";
            this.cbbx_cust_type.TabIndex = 34;
            //
            // cbbx_teltype4
            //
            this.cbbx_teltype4.Location = new System.Drawing.Point(6, 53);
            this.cbbx_teltype4.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype4.Name = "cbbx_teltype4";
            this.cbbx_teltype4.TabIndex = 35;
            //
            // cbbx_teltype3
            //
            this.cbbx_teltype3.Location = new System.Drawing.Point(132, 53);
            this.cbbx_teltype3.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype3.Name = "cbbx_teltype3";
            this.cbbx_teltype3.TabIndex = 36;
            //
            // cbbx_teltype2
            //
            this.cbbx_teltype2.Location = new System.Drawing.Point(258, 53);
            this.cbbx_teltype2.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype2.Name = "cbbx_teltype2";
            this.cbbx_teltype2.TabIndex = 37;
            //
            // cbbx_teltype1
            //
            this.cbbx_teltype1.Location = new System.Drawing.Point(384, 53);
            this.cbbx_teltype1.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype1.Name = "cbbx_teltype1";
            this.cbbx_teltype1.TabIndex = 38;
            //
            // cbx_dm2
            //
            this.cbx_dm2.Location = new System.Drawing.Point(6, 82);
            this.cbx_dm2.Size = new System.Drawing.Size(120, 23);
            this.cbx_dm2.Name = "cbx_dm2";
            this.cbx_dm2.Text = "DM2";
            this.cbx_dm2.UseVisualStyleBackColor = true;
            this.cbx_dm2.TabIndex = 39;
            //
            // cbx_dm1
            //
            this.cbx_dm1.Location = new System.Drawing.Point(132, 82);
            this.cbx_dm1.Size = new System.Drawing.Size(120, 23);
            this.cbx_dm1.Name = "cbx_dm1";
            this.cbx_dm1.Text = "DM1";
            this.cbx_dm1.UseVisualStyleBackColor = true;
            this.cbx_dm1.TabIndex = 40;
            //
            // Label16
            //
            this.Label16.Location = new System.Drawing.Point(258, 82);
            this.Label16.Size = new System.Drawing.Size(120, 23);
            this.Label16.Name = "Label16";
            this.Label16.Text = "";
            this.Label16.TabIndex = 41;
            //
            // Label18
            //
            this.Label18.Location = new System.Drawing.Point(384, 82);
            this.Label18.Size = new System.Drawing.Size(120, 23);
            this.Label18.Name = "Label18";
            this.Label18.Text = "";
            this.Label18.TabIndex = 42;
            //
            // Label17
            //
            this.Label17.Location = new System.Drawing.Point(6, 111);
            this.Label17.Size = new System.Drawing.Size(120, 23);
            this.Label17.Name = "Label17";
            this.Label17.Text = "";
            this.Label17.TabIndex = 43;
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(132, 111);
            this.Label15.Size = new System.Drawing.Size(120, 23);
            this.Label15.Name = "Label15";
            this.Label15.Text = "";
            this.Label15.TabIndex = 44;
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(258, 111);
            this.Label14.Size = new System.Drawing.Size(120, 23);
            this.Label14.Name = "Label14";
            this.Label14.Text = "";
            this.Label14.TabIndex = 45;
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(384, 111);
            this.Label13.Size = new System.Drawing.Size(120, 23);
            this.Label13.Name = "Label13";
            this.Label13.Text = "";
            this.Label13.TabIndex = 46;
            //
            // lbl_dm2
            //
            this.lbl_dm2.Location = new System.Drawing.Point(6, 140);
            this.lbl_dm2.Size = new System.Drawing.Size(120, 23);
            this.lbl_dm2.Name = "lbl_dm2";
            this.lbl_dm2.Text = "";
            this.lbl_dm2.TabIndex = 47;
            //
            // Label19
            //
            this.Label19.Location = new System.Drawing.Point(132, 140);
            this.Label19.Size = new System.Drawing.Size(120, 23);
            this.Label19.Name = "Label19";
            this.Label19.Text = "";
            this.Label19.TabIndex = 48;
            //
            // lbl_dm1
            //
            this.lbl_dm1.Location = new System.Drawing.Point(258, 140);
            this.lbl_dm1.Size = new System.Drawing.Size(120, 23);
            this.lbl_dm1.Name = "lbl_dm1";
            this.lbl_dm1.Text = "";
            this.lbl_dm1.TabIndex = 49;
            //
            // Label12
            //
            this.Label12.Location = new System.Drawing.Point(384, 140);
            this.Label12.Size = new System.Drawing.Size(120, 23);
            this.Label12.Name = "Label12";
            this.Label12.Text = "";
            this.Label12.TabIndex = 50;
            //
            // tbx_cust_memo
            //
            this.tbx_cust_memo.Location = new System.Drawing.Point(6, 169);
            this.tbx_cust_memo.Size = new System.Drawing.Size(120, 23);
            this.tbx_cust_memo.Name = "tbx_cust_memo";
            this.tbx_cust_memo.TabIndex = 51;
            //
            // tbx_email
            //
            this.tbx_email.Location = new System.Drawing.Point(132, 169);
            this.tbx_email.Size = new System.Drawing.Size(120, 23);
            this.tbx_email.Name = "tbx_email";
            this.tbx_email.TabIndex = 52;
            //
            // tbx_tel4
            //
            this.tbx_tel4.Location = new System.Drawing.Point(258, 169);
            this.tbx_tel4.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel4.Name = "tbx_tel4";
            this.tbx_tel4.TabIndex = 53;
            //
            // tbx_tel3
            //
            this.tbx_tel3.Location = new System.Drawing.Point(384, 169);
            this.tbx_tel3.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel3.Name = "tbx_tel3";
            this.tbx_tel3.TabIndex = 54;
            //
            // tbx_tel2
            //
            this.tbx_tel2.Location = new System.Drawing.Point(6, 198);
            this.tbx_tel2.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel2.Name = "tbx_tel2";
            this.tbx_tel2.TabIndex = 55;
            //
            // tbx_tel1
            //
            this.tbx_tel1.Location = new System.Drawing.Point(132, 198);
            this.tbx_tel1.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel1.Name = "tbx_tel1";
            this.tbx_tel1.TabIndex = 56;
            //
            // pnl_animation_fore
            //
            this.pnl_animation_fore.Location = new System.Drawing.Point(258, 198);
            this.pnl_animation_fore.Size = new System.Drawing.Size(300, 160);
            this.pnl_animation_fore.Name = "pnl_animation_fore";
            this.pnl_animation_fore.TabIndex = 57;
            //
            // lbl_searching
            //
            this.lbl_searching.Location = new System.Drawing.Point(6, 364);
            this.lbl_searching.Size = new System.Drawing.Size(120, 23);
            this.lbl_searching.Name = "lbl_searching";
            this.lbl_searching.Text = "";
            this.lbl_searching.TabIndex = 58;
            //
            // btn_addr_to_postcode
            //
            this.btn_addr_to_postcode.Location = new System.Drawing.Point(132, 364);
            this.btn_addr_to_postcode.Size = new System.Drawing.Size(100, 30);
            this.btn_addr_to_postcode.Name = "btn_addr_to_postcode";
            this.btn_addr_to_postcode.Text = "住所→郵便番号";
            this.btn_addr_to_postcode.UseVisualStyleBackColor = true;
            this.btn_addr_to_postcode.TabIndex = 59;
            //
            // tbx_custname_family
            //
            this.tbx_custname_family.Location = new System.Drawing.Point(238, 364);
            this.tbx_custname_family.Size = new System.Drawing.Size(120, 23);
            this.tbx_custname_family.Name = "tbx_custname_family";
            this.tbx_custname_family.TabIndex = 60;
            //
            // tbx_custname_family_kana
            //
            this.tbx_custname_family_kana.Location = new System.Drawing.Point(364, 364);
            this.tbx_custname_family_kana.Size = new System.Drawing.Size(120, 23);
            this.tbx_custname_family_kana.Name = "tbx_custname_family_kana";
            this.tbx_custname_family_kana.TabIndex = 61;
            //
            // tbx_custname_first_kana
            //
            this.tbx_custname_first_kana.Location = new System.Drawing.Point(6, 400);
            this.tbx_custname_first_kana.Size = new System.Drawing.Size(120, 23);
            this.tbx_custname_first_kana.Name = "tbx_custname_first_kana";
            this.tbx_custname_first_kana.TabIndex = 62;
            //
            // tbx_postcode
            //
            this.tbx_postcode.Location = new System.Drawing.Point(132, 400);
            this.tbx_postcode.Size = new System.Drawing.Size(120, 23);
            this.tbx_postcode.Name = "tbx_postcode";
            this.tbx_postcode.TabIndex = 63;
            //
            // tbx_custname_first
            //
            this.tbx_custname_first.Location = new System.Drawing.Point(258, 400);
            this.tbx_custname_first.Size = new System.Drawing.Size(120, 23);
            this.tbx_custname_first.Name = "tbx_custname_first";
            this.tbx_custname_first.TabIndex = 64;
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(384, 400);
            this.Label4.Size = new System.Drawing.Size(120, 23);
            this.Label4.Name = "Label4";
            this.Label4.Text = "";
            this.Label4.TabIndex = 65;
            //
            // btn_address_select
            //
            this.btn_address_select.Location = new System.Drawing.Point(6, 429);
            this.btn_address_select.Size = new System.Drawing.Size(100, 30);
            this.btn_address_select.Name = "btn_address_select";
            this.btn_address_select.Text = "住所選択";
            this.btn_address_select.UseVisualStyleBackColor = true;
            this.btn_address_select.TabIndex = 66;
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(112, 429);
            this.Label7.Size = new System.Drawing.Size(120, 23);
            this.Label7.Name = "Label7";
            this.Label7.Text = "";
            this.Label7.TabIndex = 67;
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(238, 429);
            this.Label3.Size = new System.Drawing.Size(120, 23);
            this.Label3.Name = "Label3";
            this.Label3.Text = "";
            this.Label3.TabIndex = 68;
            //
            // pnl_animation_back
            //
            this.pnl_animation_back.Location = new System.Drawing.Point(6, 465);
            this.pnl_animation_back.Size = new System.Drawing.Size(300, 160);
            this.pnl_animation_back.Name = "pnl_animation_back";
            this.pnl_animation_back.TabIndex = 69;
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(312, 465);
            this.Label8.Size = new System.Drawing.Size(120, 23);
            this.Label8.Name = "Label8";
            this.Label8.Text = "";
            this.Label8.TabIndex = 70;
            //
            // tbx_address1
            //
            this.tbx_address1.Location = new System.Drawing.Point(438, 465);
            this.tbx_address1.Size = new System.Drawing.Size(120, 23);
            this.tbx_address1.Name = "tbx_address1";
            this.tbx_address1.TabIndex = 71;
            //
            // tbx_address2
            //
            this.tbx_address2.Location = new System.Drawing.Point(6, 631);
            this.tbx_address2.Size = new System.Drawing.Size(120, 23);
            this.tbx_address2.Name = "tbx_address2";
            this.tbx_address2.TabIndex = 72;
            //
            // Label9
            //
            this.Label9.Location = new System.Drawing.Point(132, 631);
            this.Label9.Size = new System.Drawing.Size(120, 23);
            this.Label9.Name = "Label9";
            this.Label9.Text = "";
            this.Label9.TabIndex = 73;
            //
            // pnl_searchresult
            //
            this.pnl_searchresult.Location = new System.Drawing.Point(6, 6);
            this.pnl_searchresult.Size = new System.Drawing.Size(300, 160);
            this.pnl_searchresult.Name = "pnl_searchresult";
            this.pnl_searchresult.TabIndex = 74;
            //
            // cbx_contain_pref_searchresult
            //
            this.cbx_contain_pref_searchresult.Location = new System.Drawing.Point(258, 631);
            this.cbx_contain_pref_searchresult.Size = new System.Drawing.Size(120, 23);
            this.cbx_contain_pref_searchresult.Name = "cbx_contain_pref_searchresult";
            this.cbx_contain_pref_searchresult.Text = "都道府県名を含める";
            this.cbx_contain_pref_searchresult.UseVisualStyleBackColor = true;
            this.cbx_contain_pref_searchresult.Checked = true;
            this.cbx_contain_pref_searchresult.TabIndex = 75;
            //
            // btn_cancel_searchresult
            //
            this.btn_cancel_searchresult.Location = new System.Drawing.Point(384, 631);
            this.btn_cancel_searchresult.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel_searchresult.Name = "btn_cancel_searchresult";
            this.btn_cancel_searchresult.Text = "閉じる";
            this.btn_cancel_searchresult.UseVisualStyleBackColor = true;
            this.btn_cancel_searchresult.TabIndex = 76;
            //
            // lbl_searchresult
            //
            this.lbl_searchresult.Location = new System.Drawing.Point(6, 667);
            this.lbl_searchresult.Size = new System.Drawing.Size(120, 23);
            this.lbl_searchresult.Name = "lbl_searchresult";
            this.lbl_searchresult.Text = "";
            this.lbl_searchresult.TabIndex = 77;
            //
            // lbx_searchresult
            //
            this.lbx_searchresult.Location = new System.Drawing.Point(132, 667);
            this.lbx_searchresult.Size = new System.Drawing.Size(400, 200);
            this.lbx_searchresult.Name = "lbx_searchresult";
            this.lbx_searchresult.TabIndex = 78;
            //
            // pnl_samepostcode
            //
            this.pnl_samepostcode.Location = new System.Drawing.Point(6, 873);
            this.pnl_samepostcode.Size = new System.Drawing.Size(300, 160);
            this.pnl_samepostcode.Name = "pnl_samepostcode";
            this.pnl_samepostcode.TabIndex = 79;
            //
            // cbx_contain_pref_samelist
            //
            this.cbx_contain_pref_samelist.Location = new System.Drawing.Point(312, 873);
            this.cbx_contain_pref_samelist.Size = new System.Drawing.Size(120, 23);
            this.cbx_contain_pref_samelist.Name = "cbx_contain_pref_samelist";
            this.cbx_contain_pref_samelist.Text = "都道府県名を含める";
            this.cbx_contain_pref_samelist.UseVisualStyleBackColor = true;
            this.cbx_contain_pref_samelist.Checked = true;
            this.cbx_contain_pref_samelist.TabIndex = 80;
            //
            // btn_cancel_samepostcode
            //
            this.btn_cancel_samepostcode.Location = new System.Drawing.Point(438, 873);
            this.btn_cancel_samepostcode.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel_samepostcode.Name = "btn_cancel_samepostcode";
            this.btn_cancel_samepostcode.Text = "閉じる";
            this.btn_cancel_samepostcode.UseVisualStyleBackColor = true;
            this.btn_cancel_samepostcode.TabIndex = 81;
            //
            // Label26
            //
            this.Label26.Location = new System.Drawing.Point(6, 1039);
            this.Label26.Size = new System.Drawing.Size(120, 23);
            this.Label26.Name = "Label26";
            this.Label26.Text = "";
            this.Label26.TabIndex = 82;
            //
            // lbx_addresslist
            //
            this.lbx_addresslist.Location = new System.Drawing.Point(132, 1039);
            this.lbx_addresslist.Size = new System.Drawing.Size(400, 200);
            this.lbx_addresslist.Name = "lbx_addresslist";
            this.lbx_addresslist.TabIndex = 83;
            //
            // pnl_addressregist
            //
            this.pnl_addressregist.Location = new System.Drawing.Point(6, 1245);
            this.pnl_addressregist.Size = new System.Drawing.Size(300, 160);
            this.pnl_addressregist.Name = "pnl_addressregist";
            this.pnl_addressregist.TabIndex = 84;
            //
            // btn_cancel_address
            //
            this.btn_cancel_address.Location = new System.Drawing.Point(312, 1245);
            this.btn_cancel_address.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel_address.Name = "btn_cancel_address";
            this.btn_cancel_address.Text = "閉じる";
            this.btn_cancel_address.UseVisualStyleBackColor = true;
            this.btn_cancel_address.TabIndex = 85;
            //
            // btn_add_address
            //
            this.btn_add_address.Location = new System.Drawing.Point(418, 1245);
            this.btn_add_address.Size = new System.Drawing.Size(100, 30);
            this.btn_add_address.Name = "btn_add_address";
            this.btn_add_address.Text = "住所の登録";
            this.btn_add_address.UseVisualStyleBackColor = true;
            this.btn_add_address.TabIndex = 86;
            //
            // cbx_contain_prefname
            //
            this.cbx_contain_prefname.Location = new System.Drawing.Point(6, 1411);
            this.cbx_contain_prefname.Size = new System.Drawing.Size(120, 23);
            this.cbx_contain_prefname.Name = "cbx_contain_prefname";
            this.cbx_contain_prefname.Text = "都道府県名を含める";
            this.cbx_contain_prefname.UseVisualStyleBackColor = true;
            this.cbx_contain_prefname.Checked = true;
            this.cbx_contain_prefname.TabIndex = 87;
            //
            // btn_delete_address
            //
            this.btn_delete_address.Location = new System.Drawing.Point(132, 1411);
            this.btn_delete_address.Size = new System.Drawing.Size(100, 30);
            this.btn_delete_address.Name = "btn_delete_address";
            this.btn_delete_address.Text = "住所の削除";
            this.btn_delete_address.UseVisualStyleBackColor = true;
            this.btn_delete_address.TabIndex = 88;
            //
            // cbbx_cityname
            //
            this.cbbx_cityname.Location = new System.Drawing.Point(238, 1411);
            this.cbbx_cityname.Size = new System.Drawing.Size(120, 23);
            this.cbbx_cityname.Name = "cbbx_cityname";
            this.cbbx_cityname.TabIndex = 89;
            //
            // cbbx_prefname
            //
            this.cbbx_prefname.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbbx_prefname.Items.AddRange(new object[] {
                "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県",
                "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県",
                "岐阜県", "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", "奈良県", "和歌山県",
                "鳥取県", "島根県", "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県",
                "佐賀県", "長崎県", "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"});
            this.cbbx_prefname.Location = new System.Drawing.Point(364, 1411);
            this.cbbx_prefname.Size = new System.Drawing.Size(120, 23);
            this.cbbx_prefname.Name = "cbbx_prefname";
            this.cbbx_prefname.TabIndex = 90;
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(6, 1447);
            this.Label5.Size = new System.Drawing.Size(120, 23);
            this.Label5.Name = "Label5";
            this.Label5.Text = "";
            this.Label5.TabIndex = 91;
            //
            // lbx_postcode_townname
            //
            this.lbx_postcode_townname.Location = new System.Drawing.Point(132, 1447);
            this.lbx_postcode_townname.Size = new System.Drawing.Size(400, 200);
            this.lbx_postcode_townname.Name = "lbx_postcode_townname";
            this.lbx_postcode_townname.TabIndex = 92;
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(6, 1653);
            this.Label6.Size = new System.Drawing.Size(120, 23);
            this.Label6.Name = "Label6";
            this.Label6.Text = "";
            this.Label6.TabIndex = 93;
            //
            // lbx_area
            //
            this.lbx_area.Location = new System.Drawing.Point(132, 1653);
            this.lbx_area.Size = new System.Drawing.Size(400, 200);
            this.lbx_area.Name = "lbx_area";
            this.lbx_area.TabIndex = 94;
            //
            // Label25
            //
            this.Label25.Location = new System.Drawing.Point(6, 1859);
            this.Label25.Size = new System.Drawing.Size(120, 23);
            this.Label25.Name = "Label25";
            this.Label25.Text = "";
            this.Label25.TabIndex = 95;
            //
            // tbx_lastvisit
            //
            this.tbx_lastvisit.Location = new System.Drawing.Point(132, 1859);
            this.tbx_lastvisit.Size = new System.Drawing.Size(120, 23);
            this.tbx_lastvisit.Name = "tbx_lastvisit";
            this.tbx_lastvisit.TabIndex = 96;
            //
            // btn_newcust
            //
            this.btn_newcust.Location = new System.Drawing.Point(258, 1859);
            this.btn_newcust.Size = new System.Drawing.Size(100, 30);
            this.btn_newcust.Name = "btn_newcust";
            this.btn_newcust.Text = "新規顧客";
            this.btn_newcust.UseVisualStyleBackColor = true;
            this.btn_newcust.TabIndex = 97;
            //
            // btn_addpet
            //
            this.btn_addpet.Location = new System.Drawing.Point(364, 1859);
            this.btn_addpet.Size = new System.Drawing.Size(100, 30);
            this.btn_addpet.Name = "btn_addpet";
            this.btn_addpet.Text = "ペット追加";
            this.btn_addpet.UseVisualStyleBackColor = true;
            this.btn_addpet.TabIndex = 98;
            //
            // btn_complete
            //
            this.btn_complete.Location = new System.Drawing.Point(470, 1859);
            this.btn_complete.Size = new System.Drawing.Size(100, 30);
            this.btn_complete.Name = "btn_complete";
            this.btn_complete.Text = "完了";
            this.btn_complete.UseVisualStyleBackColor = true;
            this.btn_complete.TabIndex = 99;
            //
            // cbx_visitregist
            //
            this.cbx_visitregist.Location = new System.Drawing.Point(6, 1895);
            this.cbx_visitregist.Size = new System.Drawing.Size(120, 23);
            this.cbx_visitregist.Name = "cbx_visitregist";
            this.cbx_visitregist.Text = "受付に登録する";
            this.cbx_visitregist.UseVisualStyleBackColor = true;
            this.cbx_visitregist.TabIndex = 100;
            //
            // lbl_lastvisit_confilm
            //
            this.lbl_lastvisit_confilm.Location = new System.Drawing.Point(132, 1895);
            this.lbl_lastvisit_confilm.Size = new System.Drawing.Size(120, 23);
            this.lbl_lastvisit_confilm.Name = "lbl_lastvisit_confilm";
            this.lbl_lastvisit_confilm.Text = "";
            this.lbl_lastvisit_confilm.TabIndex = 101;
            //
            // btn_newcust_pet
            //
            this.btn_newcust_pet.Location = new System.Drawing.Point(258, 1895);
            this.btn_newcust_pet.Size = new System.Drawing.Size(100, 30);
            this.btn_newcust_pet.Name = "btn_newcust_pet";
            this.btn_newcust_pet.Text = "新規顧客";
            this.btn_newcust_pet.UseVisualStyleBackColor = true;
            this.btn_newcust_pet.TabIndex = 102;
            //
            // btn_addpet_pet
            //
            this.btn_addpet_pet.Location = new System.Drawing.Point(364, 1895);
            this.btn_addpet_pet.Size = new System.Drawing.Size(100, 30);
            this.btn_addpet_pet.Name = "btn_addpet_pet";
            this.btn_addpet_pet.Text = "ペット追加";
            this.btn_addpet_pet.UseVisualStyleBackColor = true;
            this.btn_addpet_pet.TabIndex = 103;
            //
            // btn_complete_pet
            //
            this.btn_complete_pet.Location = new System.Drawing.Point(470, 1895);
            this.btn_complete_pet.Size = new System.Drawing.Size(100, 30);
            this.btn_complete_pet.Name = "btn_complete_pet";
            this.btn_complete_pet.Text = "完了";
            this.btn_complete_pet.UseVisualStyleBackColor = true;
            this.btn_complete_pet.TabIndex = 104;
            //
            // cbx_visitregist_pet
            //
            this.cbx_visitregist_pet.Location = new System.Drawing.Point(6, 1931);
            this.cbx_visitregist_pet.Size = new System.Drawing.Size(120, 23);
            this.cbx_visitregist_pet.Name = "cbx_visitregist_pet";
            this.cbx_visitregist_pet.Text = "受付に登録する";
            this.cbx_visitregist_pet.UseVisualStyleBackColor = true;
            this.cbx_visitregist_pet.TabIndex = 105;
            //
            // lbl_lastvisit_confilm_pet
            //
            this.lbl_lastvisit_confilm_pet.Location = new System.Drawing.Point(132, 1931);
            this.lbl_lastvisit_confilm_pet.Size = new System.Drawing.Size(120, 23);
            this.lbl_lastvisit_confilm_pet.Name = "lbl_lastvisit_confilm_pet";
            this.lbl_lastvisit_confilm_pet.Text = "";
            this.lbl_lastvisit_confilm_pet.TabIndex = 106;
            //
            // Timer1
            //
            this.Timer1.Interval = 100;
            //
            // pnl_btns
            //
            this.pnl_btns.Controls.Add(this.btn_cancel);
            this.pnl_btns.Controls.Add(this.btn_ok);
            this.pnl_btns.Controls.Add(this.btn_back);
            this.pnl_btns.Location = new System.Drawing.Point(738, 6);
            this.pnl_btns.Size = new System.Drawing.Size(330, 48);
            this.pnl_btns.Name = "pnl_btns";
            this.pnl_btns.TabIndex = 107;
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(6, 6);
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Text = "キャンセル";
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.TabIndex = 108;
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(112, 6);
            this.btn_ok.Size = new System.Drawing.Size(100, 30);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Text = "OK";
            this.btn_ok.UseVisualStyleBackColor = true;
            this.btn_ok.TabIndex = 109;
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(218, 6);
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Name = "btn_back";
            this.btn_back.Text = "戻る";
            this.btn_back.UseVisualStyleBackColor = true;
            this.btn_back.TabIndex = 110;
            //
            // dgvcol_custnumber
            //
            this.dgvcol_custnumber.HeaderText = "顧客番号";
            this.dgvcol_custnumber.Name = "dgvcol_custnumber";
            //
            // dgvcol_custname
            //
            this.dgvcol_custname.HeaderText = "顧客名";
            this.dgvcol_custname.Name = "dgvcol_custname";
            //
            // dgvcol_address
            //
            this.dgvcol_address.HeaderText = "住所";
            this.dgvcol_address.Name = "dgvcol_address";
            //
            // lbl_warn_kana
            //
            this.lbl_warn_kana.Location = new System.Drawing.Point(258, 1931);
            this.lbl_warn_kana.Size = new System.Drawing.Size(120, 23);
            this.lbl_warn_kana.Name = "lbl_warn_kana";
            this.lbl_warn_kana.Text = "ふりがなに使えない文字があります";
            this.lbl_warn_kana.TabIndex = 111;
            //
            // lbl_warn_custnamesize
            //
            this.lbl_warn_custnamesize.Location = new System.Drawing.Point(384, 1931);
            this.lbl_warn_custnamesize.Size = new System.Drawing.Size(120, 23);
            this.lbl_warn_custnamesize.Name = "lbl_warn_custnamesize";
            this.lbl_warn_custnamesize.Text = "名前が長すぎます";
            this.lbl_warn_custnamesize.TabIndex = 112;
            //
            // Label10
            //
            this.Label10.Location = new System.Drawing.Point(6, 1960);
            this.Label10.Size = new System.Drawing.Size(120, 23);
            this.Label10.Name = "Label10";
            this.Label10.Text = "";
            this.Label10.TabIndex = 113;
            //
            // btn_lastvisit
            //
            this.btn_lastvisit.Location = new System.Drawing.Point(132, 1960);
            this.btn_lastvisit.Size = new System.Drawing.Size(100, 30);
            this.btn_lastvisit.Name = "btn_lastvisit";
            this.btn_lastvisit.Text = "来院日";
            this.btn_lastvisit.UseVisualStyleBackColor = true;
            this.btn_lastvisit.TabIndex = 114;
            //
            // btn_lastvisit_today
            //
            this.btn_lastvisit_today.Location = new System.Drawing.Point(238, 1960);
            this.btn_lastvisit_today.Size = new System.Drawing.Size(100, 30);
            this.btn_lastvisit_today.Name = "btn_lastvisit_today";
            this.btn_lastvisit_today.Text = "今日";
            this.btn_lastvisit_today.UseVisualStyleBackColor = true;
            this.btn_lastvisit_today.TabIndex = 115;
            //
            // TextBoxDummy
            //
            this.TextBoxDummy.Location = new System.Drawing.Point(258, 5043);
            this.TextBoxDummy.Size = new System.Drawing.Size(120, 23);
            this.TextBoxDummy.Name = "TextBoxDummy";
            this.TextBoxDummy.TabIndex = 116;
            //
            // pnl_cust_no_manual
            //
            this.pnl_cust_no_manual.Location = new System.Drawing.Point(6, 1996);
            this.pnl_cust_no_manual.Size = new System.Drawing.Size(300, 160);
            this.pnl_cust_no_manual.Name = "pnl_cust_no_manual";
            this.pnl_cust_no_manual.TabIndex = 117;
            //
            // lbl_new_cust_no
            //
            this.lbl_new_cust_no.Location = new System.Drawing.Point(312, 1996);
            this.lbl_new_cust_no.Size = new System.Drawing.Size(120, 23);
            this.lbl_new_cust_no.Name = "lbl_new_cust_no";
            this.lbl_new_cust_no.Text = "";
            this.lbl_new_cust_no.TabIndex = 118;
            //
            // lbl_new_cust_no_info
            //
            this.lbl_new_cust_no_info.Location = new System.Drawing.Point(438, 1996);
            this.lbl_new_cust_no_info.Size = new System.Drawing.Size(120, 23);
            this.lbl_new_cust_no_info.Name = "lbl_new_cust_no_info";
            this.lbl_new_cust_no_info.Text = "";
            this.lbl_new_cust_no_info.TabIndex = 119;
            //
            // cbbx_attending
            //
            this.cbbx_attending.Location = new System.Drawing.Point(6, 2162);
            this.cbbx_attending.Size = new System.Drawing.Size(120, 23);
            this.cbbx_attending.Name = "cbbx_attending";
            this.cbbx_attending.TabIndex = 120;
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.GroupBox1);
            this.Panel1.Location = new System.Drawing.Point(6, 2191);
            this.Panel1.Size = new System.Drawing.Size(534, 110);
            this.Panel1.Name = "Panel1";
            this.Panel1.TabIndex = 121;
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.tbx_owner_addr);
            this.GroupBox1.Controls.Add(this.tbx_owner_name_kana);
            this.GroupBox1.Controls.Add(this.tbx_owner_name);
            this.GroupBox1.Controls.Add(this.tbx_owner_tel);
            this.GroupBox1.Controls.Add(this.lbl_warn_owner_name);
            this.GroupBox1.Controls.Add(this.lbl_warn_owner_kana);
            this.GroupBox1.Controls.Add(this.tbx_owner_postcode);
            this.GroupBox1.Location = new System.Drawing.Point(6, 6);
            this.GroupBox1.Size = new System.Drawing.Size(516, 92);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Text = "飼い主";
            this.GroupBox1.TabIndex = 122;
            //
            // tbx_owner_addr
            //
            this.tbx_owner_addr.Location = new System.Drawing.Point(6, 6);
            this.tbx_owner_addr.Size = new System.Drawing.Size(120, 23);
            this.tbx_owner_addr.Name = "tbx_owner_addr";
            this.tbx_owner_addr.TabIndex = 123;
            //
            // tbx_owner_name_kana
            //
            this.tbx_owner_name_kana.Location = new System.Drawing.Point(132, 6);
            this.tbx_owner_name_kana.Size = new System.Drawing.Size(120, 23);
            this.tbx_owner_name_kana.Name = "tbx_owner_name_kana";
            this.tbx_owner_name_kana.TabIndex = 124;
            //
            // tbx_owner_name
            //
            this.tbx_owner_name.Location = new System.Drawing.Point(258, 6);
            this.tbx_owner_name.Size = new System.Drawing.Size(120, 23);
            this.tbx_owner_name.Name = "tbx_owner_name";
            this.tbx_owner_name.TabIndex = 125;
            //
            // tbx_owner_tel
            //
            this.tbx_owner_tel.Location = new System.Drawing.Point(384, 6);
            this.tbx_owner_tel.Size = new System.Drawing.Size(120, 23);
            this.tbx_owner_tel.Name = "tbx_owner_tel";
            this.tbx_owner_tel.TabIndex = 126;
            //
            // Label20
            //
            this.Label20.Location = new System.Drawing.Point(6, 2307);
            this.Label20.Size = new System.Drawing.Size(120, 23);
            this.Label20.Name = "Label20";
            this.Label20.Text = "";
            this.Label20.TabIndex = 127;
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(132, 2307);
            this.Label11.Size = new System.Drawing.Size(120, 23);
            this.Label11.Name = "Label11";
            this.Label11.Text = "";
            this.Label11.TabIndex = 128;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(258, 2307);
            this.Label1.Size = new System.Drawing.Size(120, 23);
            this.Label1.Name = "Label1";
            this.Label1.Text = "";
            this.Label1.TabIndex = 129;
            //
            // Label28
            //
            this.Label28.Location = new System.Drawing.Point(384, 2307);
            this.Label28.Size = new System.Drawing.Size(120, 23);
            this.Label28.Name = "Label28";
            this.Label28.Text = "";
            this.Label28.TabIndex = 130;
            //
            // lbl_warn_owner_name
            //
            this.lbl_warn_owner_name.Location = new System.Drawing.Point(6, 35);
            this.lbl_warn_owner_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_warn_owner_name.Name = "lbl_warn_owner_name";
            this.lbl_warn_owner_name.Text = "名前が長すぎます";
            this.lbl_warn_owner_name.TabIndex = 131;
            //
            // lbl_warn_owner_kana
            //
            this.lbl_warn_owner_kana.Location = new System.Drawing.Point(132, 35);
            this.lbl_warn_owner_kana.Size = new System.Drawing.Size(120, 23);
            this.lbl_warn_owner_kana.Name = "lbl_warn_owner_kana";
            this.lbl_warn_owner_kana.Text = "ふりがなに使えない文字があります";
            this.lbl_warn_owner_kana.TabIndex = 132;
            //
            // Panel3
            //
            this.Panel3.Location = new System.Drawing.Point(6, 2336);
            this.Panel3.Size = new System.Drawing.Size(300, 160);
            this.Panel3.Name = "Panel3";
            this.Panel3.TabIndex = 133;
            //
            // Panel2
            //
            this.Panel2.Location = new System.Drawing.Point(6, 2502);
            this.Panel2.Size = new System.Drawing.Size(300, 160);
            this.Panel2.Name = "Panel2";
            this.Panel2.TabIndex = 134;
            //
            // Panel5
            //
            this.Panel5.Location = new System.Drawing.Point(6, 2668);
            this.Panel5.Size = new System.Drawing.Size(300, 160);
            this.Panel5.Name = "Panel5";
            this.Panel5.TabIndex = 135;
            //
            // Label32
            //
            this.Label32.Location = new System.Drawing.Point(312, 2668);
            this.Label32.Size = new System.Drawing.Size(120, 23);
            this.Label32.Name = "Label32";
            this.Label32.Text = "";
            this.Label32.TabIndex = 136;
            //
            // Label31
            //
            this.Label31.Location = new System.Drawing.Point(438, 2668);
            this.Label31.Size = new System.Drawing.Size(120, 23);
            this.Label31.Name = "Label31";
            this.Label31.Text = "";
            this.Label31.TabIndex = 137;
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(6, 2834);
            this.Label2.Size = new System.Drawing.Size(120, 23);
            this.Label2.Name = "Label2";
            this.Label2.Text = "";
            this.Label2.TabIndex = 138;
            //
            // tbx_owner_postcode
            //
            this.tbx_owner_postcode.Location = new System.Drawing.Point(258, 35);
            this.tbx_owner_postcode.Size = new System.Drawing.Size(120, 23);
            this.tbx_owner_postcode.Name = "tbx_owner_postcode";
            this.tbx_owner_postcode.TabIndex = 139;
            //
            // Label30
            //
            this.Label30.Location = new System.Drawing.Point(132, 2834);
            this.Label30.Size = new System.Drawing.Size(120, 23);
            this.Label30.Name = "Label30";
            this.Label30.Text = "";
            this.Label30.TabIndex = 140;
            //
            // pnl_tcard_p2
            //
            this.pnl_tcard_p2.Location = new System.Drawing.Point(258, 2834);
            this.pnl_tcard_p2.Size = new System.Drawing.Size(300, 160);
            this.pnl_tcard_p2.Name = "pnl_tcard_p2";
            this.pnl_tcard_p2.TabIndex = 141;
            //
            // Label33
            //
            this.Label33.Location = new System.Drawing.Point(6, 3000);
            this.Label33.Size = new System.Drawing.Size(120, 23);
            this.Label33.Name = "Label33";
            this.Label33.Text = "";
            this.Label33.TabIndex = 142;
            //
            // tbx_tcard_no
            //
            this.tbx_tcard_no.Location = new System.Drawing.Point(132, 3000);
            this.tbx_tcard_no.Size = new System.Drawing.Size(120, 23);
            this.tbx_tcard_no.Name = "tbx_tcard_no";
            this.tbx_tcard_no.TabIndex = 143;
            //
            // C1SizerLight1
            //
            //
            // pnl_search
            //
            this.pnl_search.Controls.Add(this.pnl_searchresult);
            this.pnl_search.Location = new System.Drawing.Point(6, 602);
            this.pnl_search.Size = new System.Drawing.Size(318, 178);
            this.pnl_search.Name = "pnl_search";
            this.pnl_search.TabIndex = 144;
            //
            // pnl_tcard_p1
            //
            this.pnl_tcard_p1.Location = new System.Drawing.Point(258, 3000);
            this.pnl_tcard_p1.Size = new System.Drawing.Size(300, 160);
            this.pnl_tcard_p1.Name = "pnl_tcard_p1";
            this.pnl_tcard_p1.TabIndex = 145;
            //
            // pnl_tcard_btns
            //
            this.pnl_tcard_btns.Location = new System.Drawing.Point(6, 3166);
            this.pnl_tcard_btns.Size = new System.Drawing.Size(300, 160);
            this.pnl_tcard_btns.Name = "pnl_tcard_btns";
            this.pnl_tcard_btns.TabIndex = 146;
            //
            // btn_tcard_cancel
            //
            this.btn_tcard_cancel.Location = new System.Drawing.Point(312, 3166);
            this.btn_tcard_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_tcard_cancel.Name = "btn_tcard_cancel";
            this.btn_tcard_cancel.Text = "キャンセル";
            this.btn_tcard_cancel.UseVisualStyleBackColor = true;
            this.btn_tcard_cancel.TabIndex = 147;
            //
            // btn_tcard_add
            //
            this.btn_tcard_add.Location = new System.Drawing.Point(418, 3166);
            this.btn_tcard_add.Size = new System.Drawing.Size(100, 30);
            this.btn_tcard_add.Name = "btn_tcard_add";
            this.btn_tcard_add.Text = "登録";
            this.btn_tcard_add.UseVisualStyleBackColor = true;
            this.btn_tcard_add.TabIndex = 148;
            //
            // Label42
            //
            this.Label42.Location = new System.Drawing.Point(6, 3332);
            this.Label42.Size = new System.Drawing.Size(120, 23);
            this.Label42.Name = "Label42";
            this.Label42.Text = "";
            this.Label42.TabIndex = 149;
            //
            // lbl_tcard_tel
            //
            this.lbl_tcard_tel.Location = new System.Drawing.Point(132, 3332);
            this.lbl_tcard_tel.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_tel.Name = "lbl_tcard_tel";
            this.lbl_tcard_tel.Text = "";
            this.lbl_tcard_tel.TabIndex = 150;
            //
            // lbl_tcard_addr
            //
            this.lbl_tcard_addr.Location = new System.Drawing.Point(258, 3332);
            this.lbl_tcard_addr.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_addr.Name = "lbl_tcard_addr";
            this.lbl_tcard_addr.Text = "";
            this.lbl_tcard_addr.TabIndex = 151;
            //
            // lbl_tcard_cust_name
            //
            this.lbl_tcard_cust_name.Location = new System.Drawing.Point(384, 3332);
            this.lbl_tcard_cust_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_cust_name.Name = "lbl_tcard_cust_name";
            this.lbl_tcard_cust_name.Text = "";
            this.lbl_tcard_cust_name.TabIndex = 152;
            //
            // lbl_tcard_input
            //
            this.lbl_tcard_input.Location = new System.Drawing.Point(6, 3361);
            this.lbl_tcard_input.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_input.Name = "lbl_tcard_input";
            this.lbl_tcard_input.Text = "";
            this.lbl_tcard_input.TabIndex = 153;
            //
            // lbl_tcard_msg
            //
            this.lbl_tcard_msg.Location = new System.Drawing.Point(132, 3361);
            this.lbl_tcard_msg.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_msg.Name = "lbl_tcard_msg";
            this.lbl_tcard_msg.Text = "";
            this.lbl_tcard_msg.TabIndex = 154;
            //
            // cbx_tcard_not_regist
            //
            this.cbx_tcard_not_regist.Location = new System.Drawing.Point(258, 3361);
            this.cbx_tcard_not_regist.Size = new System.Drawing.Size(120, 23);
            this.cbx_tcard_not_regist.Name = "cbx_tcard_not_regist";
            this.cbx_tcard_not_regist.Text = "Tカードを登録しない";
            this.cbx_tcard_not_regist.UseVisualStyleBackColor = true;
            this.cbx_tcard_not_regist.TabIndex = 155;
            //
            // c1fg_tcard_pet_list
            //
            this.c1fg_tcard_pet_list.Location = new System.Drawing.Point(6, 3390);
            this.c1fg_tcard_pet_list.Size = new System.Drawing.Size(400, 200);
            this.c1fg_tcard_pet_list.Name = "c1fg_tcard_pet_list";
            this.c1fg_tcard_pet_list.TabIndex = 156;
            //
            // lbl_tcard_no
            //
            this.lbl_tcard_no.Location = new System.Drawing.Point(412, 3390);
            this.lbl_tcard_no.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_no.Name = "lbl_tcard_no";
            this.lbl_tcard_no.Text = "";
            this.lbl_tcard_no.TabIndex = 157;
            //
            // Label38
            //
            this.Label38.Location = new System.Drawing.Point(6, 3596);
            this.Label38.Size = new System.Drawing.Size(120, 23);
            this.Label38.Name = "Label38";
            this.Label38.Text = "";
            this.Label38.TabIndex = 158;
            //
            // Label37
            //
            this.Label37.Location = new System.Drawing.Point(132, 3596);
            this.Label37.Size = new System.Drawing.Size(120, 23);
            this.Label37.Name = "Label37";
            this.Label37.Text = "";
            this.Label37.TabIndex = 159;
            //
            // Label39
            //
            this.Label39.Location = new System.Drawing.Point(258, 3596);
            this.Label39.Size = new System.Drawing.Size(120, 23);
            this.Label39.Name = "Label39";
            this.Label39.Text = "";
            this.Label39.TabIndex = 160;
            //
            // Label35
            //
            this.Label35.Location = new System.Drawing.Point(384, 3596);
            this.Label35.Size = new System.Drawing.Size(120, 23);
            this.Label35.Name = "Label35";
            this.Label35.Text = "";
            this.Label35.TabIndex = 161;
            //
            // pbx_tcard_icon
            //
            this.pbx_tcard_icon.Location = new System.Drawing.Point(6, 3625);
            this.pbx_tcard_icon.Size = new System.Drawing.Size(120, 120);
            this.pbx_tcard_icon.Name = "pbx_tcard_icon";
            this.pbx_tcard_icon.TabIndex = 162;
            //
            // tbx_tcard_mag_read
            //
            this.tbx_tcard_mag_read.Location = new System.Drawing.Point(132, 3625);
            this.tbx_tcard_mag_read.Size = new System.Drawing.Size(120, 23);
            this.tbx_tcard_mag_read.Name = "tbx_tcard_mag_read";
            this.tbx_tcard_mag_read.TabIndex = 163;
            //
            // tbx_tcard_no_input
            //
            this.tbx_tcard_no_input.Location = new System.Drawing.Point(258, 3625);
            this.tbx_tcard_no_input.Size = new System.Drawing.Size(120, 23);
            this.tbx_tcard_no_input.Name = "tbx_tcard_no_input";
            this.tbx_tcard_no_input.TabIndex = 164;
            //
            // lbl_tcard_input_clear
            //
            this.lbl_tcard_input_clear.Location = new System.Drawing.Point(384, 3625);
            this.lbl_tcard_input_clear.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_input_clear.Name = "lbl_tcard_input_clear";
            this.lbl_tcard_input_clear.Text = "";
            this.lbl_tcard_input_clear.TabIndex = 165;
            //
            // cbx_tcard_add_cust_none_pos
            //
            this.cbx_tcard_add_cust_none_pos.Location = new System.Drawing.Point(6, 3751);
            this.cbx_tcard_add_cust_none_pos.Size = new System.Drawing.Size(120, 23);
            this.cbx_tcard_add_cust_none_pos.Name = "cbx_tcard_add_cust_none_pos";
            this.cbx_tcard_add_cust_none_pos.Text = "";
            this.cbx_tcard_add_cust_none_pos.UseVisualStyleBackColor = true;
            this.cbx_tcard_add_cust_none_pos.TabIndex = 166;
            //
            // lbl_tcard_worn
            //
            this.lbl_tcard_worn.Location = new System.Drawing.Point(132, 3751);
            this.lbl_tcard_worn.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_worn.Name = "lbl_tcard_worn";
            this.lbl_tcard_worn.Text = "";
            this.lbl_tcard_worn.TabIndex = 167;
            //
            // gbx_tcard_cust_pet_info
            //
            this.gbx_tcard_cust_pet_info.Location = new System.Drawing.Point(258, 3751);
            this.gbx_tcard_cust_pet_info.Size = new System.Drawing.Size(300, 160);
            this.gbx_tcard_cust_pet_info.Name = "gbx_tcard_cust_pet_info";
            this.gbx_tcard_cust_pet_info.TabIndex = 168;
            //
            // lbl_tcard_no_disp
            //
            this.lbl_tcard_no_disp.Location = new System.Drawing.Point(6, 3917);
            this.lbl_tcard_no_disp.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_no_disp.Name = "lbl_tcard_no_disp";
            this.lbl_tcard_no_disp.Text = "";
            this.lbl_tcard_no_disp.TabIndex = 169;
            //
            // tbx_tcard_member_id
            //
            this.tbx_tcard_member_id.Location = new System.Drawing.Point(132, 3917);
            this.tbx_tcard_member_id.Size = new System.Drawing.Size(120, 23);
            this.tbx_tcard_member_id.Name = "tbx_tcard_member_id";
            this.tbx_tcard_member_id.TabIndex = 170;
            //
            // Label34
            //
            this.Label34.Location = new System.Drawing.Point(258, 3917);
            this.Label34.Size = new System.Drawing.Size(120, 23);
            this.Label34.Name = "Label34";
            this.Label34.Text = "";
            this.Label34.TabIndex = 171;
            //
            // lbl_tcard_member_id_disp
            //
            this.lbl_tcard_member_id_disp.Location = new System.Drawing.Point(384, 3917);
            this.lbl_tcard_member_id_disp.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_member_id_disp.Name = "lbl_tcard_member_id_disp";
            this.lbl_tcard_member_id_disp.Text = "";
            this.lbl_tcard_member_id_disp.TabIndex = 172;
            //
            // lbl_tcard_warn_member_id_dupe
            //
            this.lbl_tcard_warn_member_id_dupe.Location = new System.Drawing.Point(6, 3946);
            this.lbl_tcard_warn_member_id_dupe.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_warn_member_id_dupe.Name = "lbl_tcard_warn_member_id_dupe";
            this.lbl_tcard_warn_member_id_dupe.Text = "";
            this.lbl_tcard_warn_member_id_dupe.TabIndex = 173;
            //
            // lbl_tcard_warn_tcard_no_dupe
            //
            this.lbl_tcard_warn_tcard_no_dupe.Location = new System.Drawing.Point(132, 3946);
            this.lbl_tcard_warn_tcard_no_dupe.Size = new System.Drawing.Size(120, 23);
            this.lbl_tcard_warn_tcard_no_dupe.Name = "lbl_tcard_warn_tcard_no_dupe";
            this.lbl_tcard_warn_tcard_no_dupe.Text = "";
            this.lbl_tcard_warn_tcard_no_dupe.TabIndex = 174;
            //
            // pnl_firstvisit_reserve
            //
            this.pnl_firstvisit_reserve.Location = new System.Drawing.Point(258, 3946);
            this.pnl_firstvisit_reserve.Size = new System.Drawing.Size(300, 160);
            this.pnl_firstvisit_reserve.Name = "pnl_firstvisit_reserve";
            this.pnl_firstvisit_reserve.TabIndex = 175;
            //
            // btn_firstvisit_reserve
            //
            this.btn_firstvisit_reserve.Location = new System.Drawing.Point(6, 4112);
            this.btn_firstvisit_reserve.Size = new System.Drawing.Size(100, 30);
            this.btn_firstvisit_reserve.Name = "btn_firstvisit_reserve";
            this.btn_firstvisit_reserve.Text = "初診予約";
            this.btn_firstvisit_reserve.UseVisualStyleBackColor = true;
            this.btn_firstvisit_reserve.TabIndex = 176;
            //
            // Label40
            //
            this.Label40.Location = new System.Drawing.Point(112, 4112);
            this.Label40.Size = new System.Drawing.Size(120, 23);
            this.Label40.Name = "Label40";
            this.Label40.Text = "";
            this.Label40.TabIndex = 177;
            //
            // gbx_fvr_cust_pet_info
            //
            this.gbx_fvr_cust_pet_info.Location = new System.Drawing.Point(238, 4112);
            this.gbx_fvr_cust_pet_info.Size = new System.Drawing.Size(300, 160);
            this.gbx_fvr_cust_pet_info.Name = "gbx_fvr_cust_pet_info";
            this.gbx_fvr_cust_pet_info.TabIndex = 178;
            //
            // lbl_fvr_tel
            //
            this.lbl_fvr_tel.Location = new System.Drawing.Point(6, 4278);
            this.lbl_fvr_tel.Size = new System.Drawing.Size(120, 23);
            this.lbl_fvr_tel.Name = "lbl_fvr_tel";
            this.lbl_fvr_tel.Text = "";
            this.lbl_fvr_tel.TabIndex = 179;
            //
            // lbl_fvr_addr
            //
            this.lbl_fvr_addr.Location = new System.Drawing.Point(132, 4278);
            this.lbl_fvr_addr.Size = new System.Drawing.Size(120, 23);
            this.lbl_fvr_addr.Name = "lbl_fvr_addr";
            this.lbl_fvr_addr.Text = "";
            this.lbl_fvr_addr.TabIndex = 180;
            //
            // lbl_fvr_cust_name
            //
            this.lbl_fvr_cust_name.Location = new System.Drawing.Point(258, 4278);
            this.lbl_fvr_cust_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_fvr_cust_name.Name = "lbl_fvr_cust_name";
            this.lbl_fvr_cust_name.Text = "";
            this.lbl_fvr_cust_name.TabIndex = 181;
            //
            // c1fg_fvr_pet_list
            //
            this.c1fg_fvr_pet_list.Location = new System.Drawing.Point(6, 4307);
            this.c1fg_fvr_pet_list.Size = new System.Drawing.Size(400, 200);
            this.c1fg_fvr_pet_list.Name = "c1fg_fvr_pet_list";
            this.c1fg_fvr_pet_list.TabIndex = 182;
            //
            // Label45
            //
            this.Label45.Location = new System.Drawing.Point(412, 4307);
            this.Label45.Size = new System.Drawing.Size(120, 23);
            this.Label45.Name = "Label45";
            this.Label45.Text = "";
            this.Label45.TabIndex = 183;
            //
            // Label46
            //
            this.Label46.Location = new System.Drawing.Point(6, 4513);
            this.Label46.Size = new System.Drawing.Size(120, 23);
            this.Label46.Name = "Label46";
            this.Label46.Text = "";
            this.Label46.TabIndex = 184;
            //
            // Label47
            //
            this.Label47.Location = new System.Drawing.Point(132, 4513);
            this.Label47.Size = new System.Drawing.Size(120, 23);
            this.Label47.Name = "Label47";
            this.Label47.Text = "";
            this.Label47.TabIndex = 185;
            //
            // Label48
            //
            this.Label48.Location = new System.Drawing.Point(258, 4513);
            this.Label48.Size = new System.Drawing.Size(120, 23);
            this.Label48.Name = "Label48";
            this.Label48.Text = "";
            this.Label48.TabIndex = 186;
            //
            // lbl_fvr_msg
            //
            this.lbl_fvr_msg.Location = new System.Drawing.Point(384, 4513);
            this.lbl_fvr_msg.Size = new System.Drawing.Size(120, 23);
            this.lbl_fvr_msg.Name = "lbl_fvr_msg";
            this.lbl_fvr_msg.Text = "";
            this.lbl_fvr_msg.TabIndex = 187;
            //
            // pnl_fvr_btns
            //
            this.pnl_fvr_btns.Location = new System.Drawing.Point(6, 4542);
            this.pnl_fvr_btns.Size = new System.Drawing.Size(300, 160);
            this.pnl_fvr_btns.Name = "pnl_fvr_btns";
            this.pnl_fvr_btns.TabIndex = 188;
            //
            // btn_fvr_cancel
            //
            this.btn_fvr_cancel.Location = new System.Drawing.Point(312, 4542);
            this.btn_fvr_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_fvr_cancel.Name = "btn_fvr_cancel";
            this.btn_fvr_cancel.Text = "キャンセル";
            this.btn_fvr_cancel.UseVisualStyleBackColor = true;
            this.btn_fvr_cancel.TabIndex = 189;
            //
            // btn_fvr_add_visit
            //
            this.btn_fvr_add_visit.Location = new System.Drawing.Point(418, 4542);
            this.btn_fvr_add_visit.Size = new System.Drawing.Size(100, 30);
            this.btn_fvr_add_visit.Name = "btn_fvr_add_visit";
            this.btn_fvr_add_visit.Text = "受付に追加";
            this.btn_fvr_add_visit.UseVisualStyleBackColor = true;
            this.btn_fvr_add_visit.TabIndex = 190;
            //
            // cbbx_teltype8
            //
            this.cbbx_teltype8.Location = new System.Drawing.Point(6, 4708);
            this.cbbx_teltype8.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype8.Name = "cbbx_teltype8";
            this.cbbx_teltype8.TabIndex = 191;
            //
            // cbbx_teltype7
            //
            this.cbbx_teltype7.Location = new System.Drawing.Point(132, 4708);
            this.cbbx_teltype7.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype7.Name = "cbbx_teltype7";
            this.cbbx_teltype7.TabIndex = 192;
            //
            // cbbx_teltype6
            //
            this.cbbx_teltype6.Location = new System.Drawing.Point(258, 4708);
            this.cbbx_teltype6.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype6.Name = "cbbx_teltype6";
            this.cbbx_teltype6.TabIndex = 193;
            //
            // cbbx_teltype5
            //
            this.cbbx_teltype5.Location = new System.Drawing.Point(384, 4708);
            this.cbbx_teltype5.Size = new System.Drawing.Size(120, 23);
            this.cbbx_teltype5.Name = "cbbx_teltype5";
            this.cbbx_teltype5.TabIndex = 194;
            //
            // tbx_tel8
            //
            this.tbx_tel8.Location = new System.Drawing.Point(6, 4737);
            this.tbx_tel8.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel8.Name = "tbx_tel8";
            this.tbx_tel8.TabIndex = 195;
            //
            // tbx_tel7
            //
            this.tbx_tel7.Location = new System.Drawing.Point(132, 4737);
            this.tbx_tel7.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel7.Name = "tbx_tel7";
            this.tbx_tel7.TabIndex = 196;
            //
            // tbx_tel6
            //
            this.tbx_tel6.Location = new System.Drawing.Point(258, 4737);
            this.tbx_tel6.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel6.Name = "tbx_tel6";
            this.tbx_tel6.TabIndex = 197;
            //
            // tbx_tel5
            //
            this.tbx_tel5.Location = new System.Drawing.Point(384, 4737);
            this.tbx_tel5.Size = new System.Drawing.Size(120, 23);
            this.tbx_tel5.Name = "tbx_tel5";
            this.tbx_tel5.TabIndex = 198;
            //
            // Label44
            //
            this.Label44.Location = new System.Drawing.Point(6, 4766);
            this.Label44.Size = new System.Drawing.Size(120, 23);
            this.Label44.Name = "Label44";
            this.Label44.Text = "";
            this.Label44.TabIndex = 199;
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(132, 4766);
            this.Label43.Size = new System.Drawing.Size(120, 23);
            this.Label43.Name = "Label43";
            this.Label43.Text = "";
            this.Label43.TabIndex = 200;
            //
            // Label41
            //
            this.Label41.Location = new System.Drawing.Point(258, 4766);
            this.Label41.Size = new System.Drawing.Size(120, 23);
            this.Label41.Name = "Label41";
            this.Label41.Text = "";
            this.Label41.TabIndex = 201;
            //
            // Label36
            //
            this.Label36.Location = new System.Drawing.Point(384, 4766);
            this.Label36.Size = new System.Drawing.Size(120, 23);
            this.Label36.Name = "Label36";
            this.Label36.Text = "";
            this.Label36.TabIndex = 202;
            //
            // GroupBox2
            //
            this.GroupBox2.Location = new System.Drawing.Point(6, 4795);
            this.GroupBox2.Size = new System.Drawing.Size(300, 160);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Text = "電話番号";
            this.GroupBox2.TabIndex = 203;
            //
            // Label49
            //
            this.Label49.Location = new System.Drawing.Point(312, 4795);
            this.Label49.Size = new System.Drawing.Size(120, 23);
            this.Label49.Name = "Label49";
            this.Label49.Text = "";
            this.Label49.TabIndex = 204;
            //
            // DialogCustRegisterEdit
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(1206, 720);
            this.AutoScroll = true;
            this.Controls.Add(this.TabControl1);
            this.Controls.Add(this.pnl_btns);
            this.Controls.Add(this.TextBoxDummy);
            this.Name = "DialogCustRegisterEdit";
            this.Text = "顧客の登録・編集";
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.pnl_custnumber_set.ResumeLayout(false);
            this.pnl_title_numberset.ResumeLayout(false);
            this.TabPage2.ResumeLayout(false);
            this.pnl_cust_regist.ResumeLayout(false);
            this.pnl_title_custregit.ResumeLayout(false);
            this.pnl_animation_fore.ResumeLayout(false);
            this.pnl_animation_back.ResumeLayout(false);
            this.pnl_searchresult.ResumeLayout(false);
            this.pnl_samepostcode.ResumeLayout(false);
            this.pnl_addressregist.ResumeLayout(false);
            this.pnl_btns.ResumeLayout(false);
            this.pnl_cust_no_manual.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.Panel5.ResumeLayout(false);
            this.pnl_tcard_p2.ResumeLayout(false);
            this.pnl_search.ResumeLayout(false);
            this.pnl_tcard_p1.ResumeLayout(false);
            this.pnl_tcard_btns.ResumeLayout(false);
            this.gbx_tcard_cust_pet_info.ResumeLayout(false);
            this.pnl_firstvisit_reserve.ResumeLayout(false);
            this.gbx_fvr_cust_pet_info.ResumeLayout(false);
            this.pnl_fvr_btns.ResumeLayout(false);
            this.GroupBox2.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void DialogCustRegisterEdit_Load(object sender, EventArgs e)
        {
            this.EnableKeyPreview();
            this.InitElementDef();
            // Warning labels and pop-up panels start hidden. The layout code never sets Visible on
            // them, so they would otherwise be visible.
            this.lbl_warn_kana.Visible = false;
            this.lbl_warn_custnamesize.Visible = false;
            this.lbl_warn_owner_name.Visible = false;
            this.lbl_warn_owner_kana.Visible = false;
            this.pnl_searchresult.Visible = false;
            this.pnl_samepostcode.Visible = false;
            this.pnl_addressregist.Visible = false;
            this.pnl_tcard_p1.Visible = false;
            this.pnl_tcard_p2.Visible = false;
            this.pnl_firstvisit_reserve.Visible = false;
            this.TextBoxDummy.Size = new Size(1, 1);
            // All eight phone-type boxes get the same five choices here instead of in the layout
            // code.
            foreach (ComboBox box in new ComboBox[] { this.cbbx_teltype1, this.cbbx_teltype2, this.cbbx_teltype3, this.cbbx_teltype4, this.cbbx_teltype5, this.cbbx_teltype6, this.cbbx_teltype7, this.cbbx_teltype8 })
            {
                box.Items.AddRange(new object[] { "自宅", "携帯", "勤務先", "FAX", "その他" });
            }
            // A new registration opens on the number page, with the next free number already
            // filled in and repeated in lbl_next_cust_no. Both edit modes open on the details
            // page. The back button is hidden in every case because there is no earlier step yet.
            if (this.mode == MODE_SET_CUSTNUMBER)
            {
                this.tbx_customer_no.Text = this.FormatCustNo(global::w.dll_GetNextCustNo.get_next_cust_no_to_able());
                this.lbl_next_cust_no.Text = this.tbx_customer_no.Text;
                this.ShowPage(this.TabPage1);
                this.btn_back.Visible = false;
            }
            else
            {
                this.ShowCustData();
                this.ShowPage(this.TabPage2);
                this.btn_back.Visible = false;
            }
        }

        // 顧客番号の表記（桁数の設定まで0で埋める）
        private string FormatCustNo(string number)
        {
            // Non-numeric text is returned unchanged. Numeric text is left-padded with '0' up to
            // the configured digit count, e.g. "42" becomes "000042" with 6 digits. Text that
            // already has that many digits or more is kept as it is.
            if (!Versioned.IsNumeric(number))
            {
                return number;
            }
            return number.PadLeft(global::w.ClinicSettings.GetCustNoDigit(), '0');
        }

        private void ShowPage(TabPage page)
        {
            // Besides selecting the tab, shows only that page's panel, so for the two pages used
            // here exactly one panel is visible.
            this.TabControl1.SelectedTab = page;
            this.pnl_custnumber_set.Visible = page == this.TabPage1;
            this.pnl_cust_regist.Visible = page == this.TabPage2;
        }

        // 顧客の内容を画面へ
        private void ShowCustData()
        {
            // Copies only mf, x, mh, g, c, F, b, Q and mi into their boxes; every other box keeps
            // what it already holds. ReadCustData writes the same fields back, except mf.
            global::w.CustomerRecord cust = this.ObjFormState;
            this.lbl_new_cust_no.Text = cust.mf;
            this.tbx_custname_family.Text = cust.x;
            this.tbx_custname_first.Text = cust.mh;
            this.tbx_custname_family_kana.Text = cust.g;
            this.tbx_custname_first_kana.Text = cust.c;
            this.tbx_tel1.Text = cust.F;
            this.tbx_postcode.Text = cust.b;
            this.tbx_address1.Text = cust.Q;
            this.tbx_address2.Text = cust.mi;
        }

        // 画面の内容を顧客へ
        private void ReadCustData()
        {
            global::w.CustomerRecord cust = this.ObjFormState;
            // Each value is trimmed before it is stored, so spaces typed at either end of a box
            // never reach the record.
            cust.x = this.tbx_custname_family.Text.Trim();
            cust.mh = this.tbx_custname_first.Text.Trim();
            cust.g = this.tbx_custname_family_kana.Text.Trim();
            cust.c = this.tbx_custname_first_kana.Text.Trim();
            cust.F = this.tbx_tel1.Text.Trim();
            cust.b = this.tbx_postcode.Text.Trim();
            cust.Q = this.tbx_address1.Text.Trim();
            cust.mi = this.tbx_address2.Text.Trim();
        }

        // 分割先の顧客の内容を保存する
        private bool SaveSplitCustData()
        {
            global::w.CustomerRecord cust = this.ObjFormState;
            // Column names come from g.kk and every value goes in as a parameter. The row is
            // matched on mf.
            string sql = "UPDATE " + global::w.ac.TBL_CUSTDATA + " SET "
                + global::g.kk.zqk() + " = @x, " + global::g.kk.zql() + " = @mh, "
                + global::g.kk.aaug() + " = @g, " + global::g.kk.aauh() + " = @c, "
                + global::g.kk.abdm() + " = @F, " + global::g.kk.aaui() + " = @b, "
                + global::g.kk.aauj() + " = @Q, " + global::g.kk.aauk() + " = @mi"
                + " WHERE " + global::g.kk.aauf() + " = @mf";
            // Any exception, whether from opening the connection or from the update, is shown in a
            // message box and turned into false, so btn_ok_Click keeps the dialog open.
            try
            {
                using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    SqlCommand command = new SqlCommand(sql, connection);
                    command.Parameters.AddWithValue("@x", cust.x);
                    command.Parameters.AddWithValue("@mh", cust.mh);
                    command.Parameters.AddWithValue("@g", cust.g);
                    command.Parameters.AddWithValue("@c", cust.c);
                    command.Parameters.AddWithValue("@F", cust.F);
                    command.Parameters.AddWithValue("@b", cust.b);
                    command.Parameters.AddWithValue("@Q", cust.Q);
                    command.Parameters.AddWithValue("@mi", cust.mi);
                    // A null mf is sent as an empty string instead of DBNull.
                    command.Parameters.AddWithValue("@mf", cust.mf ?? "");
                    connection.Open();
                    command.ExecuteNonQuery();
                }
                return true;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
        }

        // OK：顧客番号を決める／顧客の内容を確定する
        private void btn_ok_Click(object sender, EventArgs e)
        {
            if (this.TabControl1.SelectedTab == this.TabPage1)
            {
                // Full-width digits are narrowed first, so input such as "１２３" is read as 123.
                string number = Strings.StrConv(this.tbx_customer_no.Text.Trim(), VbStrConv.Narrow, 0);
                // Rejects non-numeric text and any value of zero or less before anything touches
                // the database.
                if (!Versioned.IsNumeric(number) || Conversions.ToLong(number) <= 0)
                {
                    MessageBox.Show("顧客番号を数字で入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
                // Padding is done before the existence check, so the check and the stored number
                // use the same form; e.g. 7 is checked and stored as 0000007 when the digit count
                // is 7.
                number = this.FormatCustNo(number);
                if (global::w.EtcFunction.ExistsCustNo(number))
                {
                    MessageBox.Show("この顧客番号は使われています。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
                // The customer row is created here, before any details are entered. If the user
                // goes back, btn_back_Click deletes it again.
                if (!this.RegistCustData(number))
                {
                    MessageBox.Show("顧客番号を登録できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return;
                }
                this.ObjFormState.mf = number;
                // is_registering marks that a row now exists and may need deleting. The new mode
                // makes the next OK finish the registration instead of choosing a number again.
                this.is_registering = true;
                this.mode = MODE_REGIST_CUSTDATA;
                this.ShowCustData();
                this.ShowPage(this.TabPage2);
                this.btn_back.Visible = true;
                this.tbx_custname_family.Focus();
                return;
            }
            // The family name is required in every details mode, and the focus returns to that box
            // so the user can type it.
            if (this.tbx_custname_family.Text.Trim().Length == 0)
            {
                MessageBox.Show("顧客名を入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                this.tbx_custname_family.Focus();
                return;
            }
            // Returns without a message here. A failed kana check just stops, and the size case
            // relies on the warning label the TextChanged handlers already showed.
            if (!this.IsKanaValid() || this.lbl_warn_custnamesize.Visible)
            {
                return;
            }
            this.ReadCustData();
            // Only split mode writes to the database at this point. New registration and plain
            // editing only set flags for the caller.
            if (this.mode == MODE_REGIST_CUSTDATA)
            {
                this.is_registering = false;
                this.is_registered = true;
            }
            else if (this.mode == MODE_EDIT_CUSTDATA_SPLIT)
            {
                if (!this.SaveSplitCustData())
                {
                    // The error was already shown by SaveSplitCustData, so the dialog simply stays
                    // open with its input intact.
                    return;
                }
                this.is_registered = true;
            }
            else
            {
                this.is_edit = true;
            }
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        // 戻る：番号の選択からやり直す（作った番号は消す）
        private void btn_back_Click(object sender, EventArgs e)
        {
            // Deletes only a row created during this session, then clears mf so a later OK starts
            // again from an empty number.
            if (this.is_registering && !string.IsNullOrEmpty(this.ObjFormState.mf))
            {
                this.DeleteCustData(this.ObjFormState.mf);
            }
            this.is_registering = false;
            this.ObjFormState.mf = "";
            this.mode = MODE_SET_CUSTNUMBER;
            this.ShowPage(this.TabPage1);
            this.btn_back.Visible = false;
        }

        private void DialogCustRegisterEdit_KeyDown(object sender, KeyEventArgs e)
        {
            // Escape and F12 both close the dialog without setting DialogResult here. Handled
            // stops the key from going any further.
            if (e.KeyCode == Keys.Escape || e.KeyCode == Keys.F12)
            {
                e.Handled = true;
                this.Close();
            }
        }

        private void TabControl1_KeyDown(object sender, KeyEventArgs e)
        {
            // Forwards the key so Escape and F12 also work while the tab control has the focus.
            this.DialogCustRegisterEdit_KeyDown(sender, e);
        }

        // Enter で次の入力へ
        private void MoveNextOnEnter(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                // Handled stops the key from reaching the box. SelectNextControl moves forward in
                // tab order, only to tab stops, into nested containers, and wraps round at the
                // end.
                e.Handled = true;
                this.SelectNextControl((Control)sender, true, true, true, true);
            }
        }

        // 顧客名：長さ（バイト数）とふりがな
        private bool IsNameSizeValid(TextBox box)
        {
            // Measures the length in bytes with GetByteSizeFromString, not in characters, and the
            // limit is 40.
            return global::w.EtcFunction.GetByteSizeFromString(box.Text) <= 40;
        }

        private bool IsKanaValid()
        {
            foreach (TextBox box in new TextBox[] { this.tbx_custname_family_kana, this.tbx_custname_first_kana })
            {
                foreach (char c in box.Text)
                {
                    // Allowed characters are: half- and full-width spaces, the long-vowel marks ー
                    // and ｰ, hiragana ぁ to ゖ, katakana ァ to ヺ, and half-width katakana ｦ to ﾟ. Any
                    // other character fails, Latin letters and digits included. Empty boxes pass.
                    if (!(c == ' ' || c == '　' || c == 'ー' || c == 'ｰ' || (c >= 'ぁ' && c <= 'ゖ') || (c >= 'ァ' && c <= 'ヺ') || (c >= 'ｦ' && c <= 'ﾟ')))
                    {
                        return false;
                    }
                }
            }
            return true;
        }

        private bool IsOwnerNameValid()
        {
            return global::w.EtcFunction.GetByteSizeFromString(this.tbx_owner_name.Text) <= 40;
        }

        // 名前を消したら、そのふりがなも消す（読みは IME の変換で足されていくだけなので）
        private void ClearKanaOfEmptyName(TextBox name, TextBox kana)
        {
            if (name.TextLength == 0)
            {
                // KeyUp calls this after every key, so the kana box clears as soon as the name box
                // has been emptied.
                kana.Text = "";
            }
        }

        private void tbx_custname_family_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void tbx_custname_family_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void tbx_custname_family_KeyDown(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        private void tbx_custname_family_KeyUp(object sender, KeyEventArgs e) { this.ClearKanaOfEmptyName(this.tbx_custname_family, this.tbx_custname_family_kana); }
        /// <summary>
        /// Swallows Enter in KeyPress so the box never receives it as a character; KeyDown has
        /// already moved the focus on.
        /// </summary>
        private void tbx_custname_family_KeyPress(object sender, KeyPressEventArgs e) { if (e.KeyChar == (char)Keys.Return) e.Handled = true; }
        private void tbx_custname_family_TextChanged(object sender, EventArgs e)
        {
            // Both name boxes run this, since the first-name handler forwards here. The warning
            // therefore shows whenever either box is over the byte limit.
            this.lbl_warn_custnamesize.Visible = !this.IsNameSizeValid(this.tbx_custname_family) || !this.IsNameSizeValid(this.tbx_custname_first);
        }

        private void tbx_custname_first_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void tbx_custname_first_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void tbx_custname_first_KeyDown(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        private void tbx_custname_first_KeyUp(object sender, KeyEventArgs e) { this.ClearKanaOfEmptyName(this.tbx_custname_first, this.tbx_custname_first_kana); }
        private void tbx_custname_first_KeyPress(object sender, KeyPressEventArgs e) { if (e.KeyChar == (char)Keys.Return) e.Handled = true; }
        private void tbx_custname_first_TextChanged(object sender, EventArgs e) { this.tbx_custname_family_TextChanged(sender, e); }

        private void tbx_address1_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void tbx_address1_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        /// <summary>
        /// edit_flag is set on any change to the address boxes, including changes made by the
        /// address lists and postcode lookup.
        /// </summary>
        private void tbx_address1_TextChanged(object sender, EventArgs e) { this.edit_flag = true; }
        private void tbx_address2_KeyDown(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        private void tbx_address2_TextChanged(object sender, EventArgs e) { this.edit_flag = true; }

        private void tbx_owner_addr_TextChanged(object sender, EventArgs e) { this.edit_flag = true; }
        private void tbx_owner_name_kana_TextChanged(object sender, EventArgs e)
        {
            // Shown while the owner kana is over 40 bytes.
            this.lbl_warn_owner_kana.Visible = global::w.EtcFunction.GetByteSizeFromString(this.tbx_owner_name_kana.Text) > 40;
        }
        private void tbx_owner_postcode_KeyDown(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        /// <summary>
        /// Setting IsInputKey to false keeps Tab as focus navigation instead of passing it to the
        /// box as input.
        /// </summary>
        private void tbx_owner_postcode_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e) { if (e.KeyCode == Keys.Tab) e.IsInputKey = false; }

        private void tbx_postcode_KeyDown(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        private void tbx_postcode_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e) { if (e.KeyCode == Keys.Tab) e.IsInputKey = false; }

        // 郵便番号（7桁）が揃ったら、登録済み住所から住所を入れる（いくつもあれば一覧から選ぶ）
        private void tbx_postcode_KeyUp(object sender, KeyEventArgs e)
        {
            // Hyphens are removed first, so 123-4567 counts as seven characters. The lookup runs
            // only while the address box is still empty, so an address already typed is never
            // replaced.
            string postcode = this.tbx_postcode.Text.Replace("-", "");
            if (postcode.Length != 7 || this.tbx_address1.Text.Length > 0)
            {
                return;
            }
            List<string> found = new List<string>();
            List<string[]> registered = this.RegisteredAddresses();
            for (int i = 0; i < registered.Count; i++)
            {
                // Compares case-sensitively with hyphens stripped on both sides.
                // registered_address_index ends up holding the index of the last match.
                if (Operators.CompareString(registered[i][0].Replace("-", ""), postcode, false) == 0)
                {
                    this.registered_address_index = i;
                    found.Add(registered[i][1]);
                }
            }
            // One match fills the address directly, several matches open the search-result list
            // with a count, and no match leaves everything unchanged.
            if (found.Count == 1)
            {
                this.tbx_address1.Text = found[0];
            }
            else if (found.Count > 1)
            {
                this.lbx_searchresult.Items.Clear();
                this.lbx_searchresult.Items.AddRange(found.ToArray());
                this.lbl_searchresult.Text = Conversions.ToString(found.Count) + "件";
                this.pnl_searchresult.Visible = true;
                this.pnl_searchresult.BringToFront();
            }
        }

        // 登録済み住所（郵便番号と、その次の列の住所）
        private List<string[]> RegisteredAddresses()
        {
            List<string[]> addresses = new List<string[]>();
            // Reads from the main form's master DataSet. If the DataSet, the table, the postcode
            // column or the column after it is missing, the result is an empty list, not an error.
            DataSet zip = global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet;
            if (zip == null || !zip.Tables.Contains(global::w.ac.ZIP_REGIST_ADDRESS))
            {
                return addresses;
            }
            DataTable table = zip.Tables[global::w.ac.ZIP_REGIST_ADDRESS];
            DataColumn column = table.Columns[(string)global::g.kk.azjs()];
            if (column == null || column.Ordinal + 1 >= table.Columns.Count)
            {
                return addresses;
            }
            foreach (DataRow row in table.Rows)
            {
                // Each entry pairs the postcode column with the column right after it, e.g.
                // ordinals 3 and 4. The callers use index 0 as the postcode and index 1 as the
                // address.
                addresses.Add(new string[] { Conversions.ToString(row[column]), Conversions.ToString(row[column.Ordinal + 1]) });
            }
            return addresses;
        }

        private void tbx_tel_KeyUp(object sender, KeyEventArgs e) { this.MoveNextOnEnter(sender, e); }
        private void tbx_customer_no_KeyUp(object sender, KeyEventArgs e)
        {
            // CustNo_KeyUp handles the key first; then Enter submits the number page as if OK had
            // been pressed.
            this.CustNo_KeyUp(sender, e);
            if (e.KeyCode == Keys.Return)
            {
                this.btn_ok_Click(this.btn_ok, EventArgs.Empty);
            }
        }

        private void cbbx_teltype1_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype2_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype3_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype4_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype5_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype6_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype7_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype8_Enter(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_teltype1_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype2_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype3_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype4_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype5_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype6_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype7_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void cbbx_teltype8_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }

        // 電話番号の種類は一覧から選ぶ（Enter で次へ）
        private void TelTypeKeyPress(object sender, KeyPressEventArgs e)
        {
            // Same as MoveNextOnEnter, but done in KeyPress, so Enter never reaches the combo box
            // as a character.
            if (e.KeyChar == (char)Keys.Return)
            {
                e.Handled = true;
                this.SelectNextControl((Control)sender, true, true, true, true);
            }
        }

        private void cbbx_teltype1_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype2_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype3_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype4_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype5_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype6_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype7_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }
        private void cbbx_teltype8_KeyPress(object sender, KeyPressEventArgs e) { this.TelTypeKeyPress(sender, e); }

        private void cbbx_attending_GotFocus(object sender, EventArgs e) { this.SetFocusColor(sender, e); }
        private void cbbx_cust_type_GotFocus(object sender, EventArgs e) { this.SetFocusColor(sender, e); }

        // 顧客番号の検索（番号の選択ページ）
        private void btn_search_Click(object sender, EventArgs e)
        {
            string word = this.tbx_search_freeword.Text.Trim();
            string tel = this.tbx_search_tel.Text.Trim();
            this.dgv_result.Rows.Clear();
            // With both boxes empty nothing is queried, and the grid and the count are left
            // cleared.
            if (word.Length == 0 && tel.Length == 0)
            {
                this.lbl_resultinfo.Text = "";
                return;
            }
            // The word is matched against three name columns and the phone number against one,
            // both as substrings with LIKE. An empty phone number gives '%%', which matches any
            // non-null value.
            string sql = "SELECT " + global::g.kk.aauf() + ", " + global::g.kk.zqk() + ", " + global::g.kk.zql() + ", " + global::g.kk.aauj()
                + " FROM " + global::w.ac.TBL_CUSTDATA + " WHERE (" + global::g.kk.zqk() + " LIKE @w OR " + global::g.kk.zql() + " LIKE @w OR " + global::g.kk.aaug() + " LIKE @w)"
                + " AND " + global::g.kk.abdm() + " LIKE @t";
            DataTable table = new DataTable();
            using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
            {
                SqlCommand command = new SqlCommand(sql, connection);
                command.Parameters.AddWithValue("@w", "%" + word + "%");
                command.Parameters.AddWithValue("@t", "%" + tel + "%");
                connection.Open();
                table.Load(command.ExecuteReader());
            }
            foreach (DataRow row in table.Rows)
            {
                // The second grid column joins the two name columns with a space. The SELECT order
                // decides what row[0] to row[3] hold.
                this.dgv_result.Rows.Add(Conversions.ToString(row[0]), Conversions.ToString(row[1]) + " " + Conversions.ToString(row[2]), Conversions.ToString(row[3]));
            }
            this.lbl_resultinfo.Text = Conversions.ToString(table.Rows.Count) + "件";
        }

        private void btn_searchagain_Click(object sender, EventArgs e) { this.btn_search_Click(sender, e); }

        private void btn_clear_Click(object sender, EventArgs e)
        {
            this.tbx_search_freeword.Text = "";
            this.tbx_search_tel.Text = "";
            this.dgv_result.Rows.Clear();
            this.lbl_resultinfo.Text = "";
        }

        private void tbx_search_KeyUp(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                this.btn_search_Click(sender, EventArgs.Empty);
            }
        }

        // 次の空き番号
        private void btn_nextnumber_Click(object sender, EventArgs e)
        {
            this.tbx_customer_no.Text = this.FormatCustNo(global::w.dll_GetNextCustNo.get_next_cust_no_to_able());
        }

        // 指定の番号から空いている番号を並べる
        private void btn_rangesave_Click(object sender, EventArgs e)
        {
            this.lbx_blank_customer_no.Items.Clear();
            string start = Strings.StrConv(this.tbx_blank_no_start.Text.Trim(), VbStrConv.Narrow, 0);
            long number;
            // A start value that cannot be parsed, or that is zero or negative, falls back to 1;
            // full-width digits are narrowed before parsing.
            if (!long.TryParse(start, out number) || number <= 0)
            {
                number = 1;
            }
            // Collects 20 unused numbers going up from the start and skips the taken ones, e.g.
            // start 5 with 5 and 6 taken lists 7 to 26. Each candidate costs one ExistsCustNo
            // call.
            while (this.lbx_blank_customer_no.Items.Count < 20)
            {
                string text = this.FormatCustNo(Conversions.ToString(number));
                if (!global::w.EtcFunction.ExistsCustNo(text))
                {
                    this.lbx_blank_customer_no.Items.Add(text);
                }
                number++;
            }
        }

        private void SelectBlankCustomerNo()
        {
            if (this.lbx_blank_customer_no.SelectedItem != null)
            {
                // Picking an entry from the free-number list copies it into the number box exactly
                // as it is listed, already padded.
                this.tbx_customer_no.Text = Conversions.ToString(this.lbx_blank_customer_no.SelectedItem);
            }
        }

        private void lbx_blank_customer_no_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.SelectBlankCustomerNo();
        }

        // 住所の検索結果・同じ郵便番号・登録済み住所の一覧
        private void btn_cancel_searchresult_Click(object sender, EventArgs e) { this.pnl_searchresult.Visible = false; }
        private void btn_cancel_samepostcode_Click(object sender, EventArgs e) { this.pnl_samepostcode.Visible = false; }
        private void btn_cancel_address_Click(object sender, EventArgs e) { this.pnl_addressregist.Visible = false; }

        // 一覧で選んだ住所を住所欄へ（「都道府県名を含める」が外れていれば都道府県名を除いて）
        private void SetAddressFromList(ListBox list, CheckBox contain_pref)
        {
            if (list.SelectedItem == null)
            {
                return;
            }
            string address = Conversions.ToString(list.SelectedItem);
            if (!contain_pref.Checked)
            {
                // Strips the first prefecture name in cbbx_prefname's list that the address starts
                // with, e.g. 東京都新宿区 becomes 新宿区. An address that starts with no listed name is
                // kept whole.
                foreach (object pref in this.cbbx_prefname.Items)
                {
                    if (address.StartsWith(Conversions.ToString(pref)))
                    {
                        address = address.Substring(Conversions.ToString(pref).Length);
                        break;
                    }
                }
            }
            this.tbx_address1.Text = address;
        }

        private void lbx_searchresult_SelectedIndexChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_searchresult, this.cbx_contain_pref_searchresult); }
        private void lbx_searchresult_DoubleClick(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_searchresult, this.cbx_contain_pref_searchresult); this.pnl_searchresult.Visible = false; }
        private void lbx_addresslist_SelectedIndexChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_addresslist, this.cbx_contain_pref_samelist); }
        private void lbx_addresslist_DoubleClick(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_addresslist, this.cbx_contain_pref_samelist); this.pnl_samepostcode.Visible = false; }
        private void lbx_area_SelectedIndexChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_area, this.cbx_contain_prefname); }
        private void lbx_postcode_townname_SelectedIndexChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_postcode_townname, this.cbx_contain_prefname); }

        // 都道府県名を含めるかどうかを変えたら、選んである住所を入れ直す
        private void cbx_contain_pref_searchresult_CheckedChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_searchresult, this.cbx_contain_pref_searchresult); }
        private void cbx_contain_pref_samelist_CheckedChanged(object sender, EventArgs e) { this.SetAddressFromList(this.lbx_addresslist, this.cbx_contain_pref_samelist); }
        private void cbx_contain_prefname_CheckedChanged(object sender, EventArgs e)
        {
            // Uses the area list when it has a selection, and the town list otherwise.
            this.SetAddressFromList(this.lbx_area.SelectedItem != null ? this.lbx_area : this.lbx_postcode_townname, this.cbx_contain_prefname);
        }

        // 都道府県を選んだら、その都道府県の登録済み住所の市区町村を並べる
        private void cbbx_prefname_SelectedIndexChanged(object sender, EventArgs e) { this.ShowCityList(); }
        private void cbbx_prefname_SelectionChangeCommitted(object sender, EventArgs e) { this.ShowCityList(); }

        private void ShowCityList()
        {
            this.cbbx_cityname.Items.Clear();
            this.cbbx_cityname.Text = "";
            string pref = this.cbbx_prefname.Text;
            if (pref.Length == 0)
            {
                return;
            }
            foreach (string[] registered in this.RegisteredAddresses())
            {
                if (!registered[1].StartsWith(pref))
                {
                    continue;
                }
                // 市区町村名は都道府県名の後ろ、市・区・町・村・郡まで
                string rest = registered[1].Substring(pref.Length);
                // The city part runs from just after the prefecture up to and including the first
                // 市, 区, 町, 村 or 郡, e.g. 大阪府大阪市北区 gives 大阪市. Addresses without any of these add
                // nothing, and names already listed are skipped.
                int end = rest.IndexOfAny(new char[] { '市', '区', '町', '村', '郡' });
                if (end >= 0 && !this.cbbx_cityname.Items.Contains(rest.Substring(0, end + 1)))
                {
                    this.cbbx_cityname.Items.Add(rest.Substring(0, end + 1));
                }
            }
        }

        // 市区町村を選んだら、その市区町村の登録済み住所を並べる
        private void cbbx_cityname_SelectedIndexChanged(object sender, EventArgs e) { this.ShowTownList(); }
        private void cbbx_cityname_SelectionChangeCommitted(object sender, EventArgs e) { this.ShowTownList(); }

        private void ShowTownList()
        {
            this.lbx_postcode_townname.Items.Clear();
            this.lbx_area.Items.Clear();
            // Both a prefecture and a city are needed. Matches are the addresses that start with
            // the two joined together. lbx_area is cleared here and never filled.
            if (this.cbbx_prefname.Text.Length == 0 || this.cbbx_cityname.Text.Length == 0)
            {
                return;
            }
            foreach (string[] registered in this.RegisteredAddresses())
            {
                if (registered[1].StartsWith(this.cbbx_prefname.Text + this.cbbx_cityname.Text))
                {
                    this.lbx_postcode_townname.Items.Add(registered[1]);
                }
            }
        }

        // 登録済み住所の一覧を開く
        private void btn_address_select_Click(object sender, EventArgs e)
        {
            // Lists every registered address with no filter and opens the same-postcode panel over
            // the others.
            this.lbx_addresslist.Items.Clear();
            foreach (string[] registered in this.RegisteredAddresses())
            {
                this.lbx_addresslist.Items.Add(registered[1]);
            }
            this.pnl_samepostcode.Visible = true;
            this.pnl_samepostcode.BringToFront();
        }

        // 住所から郵便番号（登録済み住所）
        private void btn_addr_to_postcode_Click(object sender, EventArgs e)
        {
            DataSet zip = global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet;
            // Does nothing when the address box is blank, or when the registered-address table or
            // its columns are missing.
            if (zip == null || !zip.Tables.Contains(global::w.ac.ZIP_REGIST_ADDRESS) || this.tbx_address1.Text.Trim().Length == 0)
            {
                return;
            }
            DataTable table = zip.Tables[global::w.ac.ZIP_REGIST_ADDRESS];
            DataColumn column = table.Columns[(string)global::g.kk.azjs()];
            if (column == null || column.Ordinal + 1 >= table.Columns.Count)
            {
                return;
            }
            foreach (DataRow row in table.Rows)
            {
                // The first registered address that the typed address starts with wins, and its
                // postcode replaces the postcode box. With no match, the box keeps its value.
                if (this.tbx_address1.Text.Trim().StartsWith(Conversions.ToString(row[column.Ordinal + 1])))
                {
                    this.tbx_postcode.Text = Conversions.ToString(row[column]);
                    return;
                }
            }
        }

        private void btn_delete_address_Click(object sender, EventArgs e)
        {
            this.pnl_addressregist.Visible = false;
        }

        private void frm_addaddress_FormClosing(object sender, FormClosingEventArgs e)
        {
            this.pnl_addressregist.Visible = false;
        }

        // 最終来院日
        private void btn_lastvisit_today_Click(object sender, EventArgs e)
        {
            // Today's date, formatted with the pattern returned by g.kk.ydn().
            this.tbx_lastvisit.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
        }

        private void btn_lastvisit_Click(object sender, EventArgs e)
        {
            this.tbx_lastvisit.Focus();
        }

        // Tカード
        private void lbl_tcard_input_Click(object sender, EventArgs e)
        {
            // Opens the card-input panel on top and puts the focus in the reader box, so a swipe
            // lands there.
            this.pnl_tcard_p1.Visible = true;
            this.pnl_tcard_p1.BringToFront();
            this.tbx_tcard_mag_read.Focus();
        }

        private void lbl_tcard_input_clear_Click(object sender, EventArgs e)
        {
            // Clears the shown card information and both stored values; the display labels follow
            // through the TextChanged handlers.
            this.ClearTcardInfo();
            this.tbx_tcard_no.Text = "";
            this.tbx_tcard_member_id.Text = "";
        }

        private void pbx_tcard_icon_Click(object sender, EventArgs e) { this.lbl_tcard_input_Click(sender, e); }
        private void pbx_tcard_icon_Paint(object sender, PaintEventArgs e) { }
        /// <summary>
        /// Ticking the do-not-register box disables the second card panel, and unticking enables it
        /// again.
        /// </summary>
        private void cbx_tcard_not_regist_CheckedChanged(object sender, EventArgs e) { this.pnl_tcard_p2.Enabled = !this.cbx_tcard_not_regist.Checked; }
        // 読み取り中の磁気データから、カード番号をそのつど出す
        private void tbx_tcard_mag_read_TextChanged(object sender, EventArgs e) { this.ReadTcardMagData(false); }
        private void tbx_tcard_member_id_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void tbx_tcard_member_id_TextChanged(object sender, EventArgs e) { this.lbl_tcard_member_id_disp.Text = this.tbx_tcard_member_id.Text; }
        private void tbx_tcard_no_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); }
        private void tbx_tcard_no_TextChanged(object sender, EventArgs e) { this.lbl_tcard_no_disp.Text = this.tbx_tcard_no.Text; }
        private void tbx_tcard_no_input_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Only digits and backspace get through, and every other typed key is dropped. This
            // filters typed keys only, not pasted text.
            if (!char.IsDigit(e.KeyChar) && e.KeyChar != '\b')
            {
                e.Handled = true;
            }
        }

        // 磁気データ（英数字）からカード番号（数字）を読む
        private void ReadTcardMagData(bool show_message)
        {
            // Keeps only the digits of the raw reading, in order, e.g. "A12B34" gives "1234". With
            // no digits, the card boxes keep their old values, and the message appears only when
            // show_message is true, as it is for the add button.
            string digits = "";
            foreach (char c in this.tbx_tcard_mag_read.Text)
            {
                if (char.IsDigit(c))
                {
                    digits += c;
                }
            }
            if (digits.Length > 0)
            {
                this.tbx_tcard_no.Text = digits;
                this.lbl_tcard_no.Text = digits;
            }
            else if (show_message)
            {
                this.lbl_tcard_msg.Text = "カードを読み取れませんでした。";
            }
        }

        private void ClearTcardPetList()
        {
            // Setting Rows.Count to Rows.Fixed drops every data row and keeps only the header
            // rows.
            this.c1fg_tcard_pet_list.Rows.Count = this.c1fg_tcard_pet_list.Rows.Fixed;
        }

        private void btn_tcard_add_Click(object sender, EventArgs e)
        {
            // Reads the card with messages turned on, then hides the input panel whether or not a
            // number was found.
            this.ReadTcardMagData(true);
            this.pnl_tcard_p1.Visible = false;
        }

        // 初診予約
        private void btn_firstvisit_reserve_Click(object sender, EventArgs e)
        {
            this.pnl_firstvisit_reserve.Visible = true;
            this.pnl_firstvisit_reserve.BringToFront();
            // The panel is shown and brought to the front before it is refreshed, so the refreshed
            // content appears on top.
            this.RefreshFirstVisitReserve();
        }

        private void SetFirstVisitReserveInfo(DataRow row, List<string[]> pets)
        {
            this.ClearFvrPetList();
            // The labels come from the boxes as they stand now, not from ObjFormState, so unsaved
            // edits show here.
            this.lbl_fvr_cust_name.Text = this.tbx_custname_family.Text + " " + this.tbx_custname_first.Text;
            this.lbl_fvr_addr.Text = this.tbx_address1.Text;
            this.lbl_fvr_tel.Text = this.tbx_tel1.Text;
            if (pets == null)
            {
                return;
            }
            foreach (string[] pet in pets)
            {
                // Each pet array fills a new row starting at the first non-fixed column. Values
                // past the grid's last column are dropped, and a null list leaves only the
                // customer labels filled.
                int line = this.c1fg_fvr_pet_list.Rows.Count;
                this.c1fg_fvr_pet_list.Rows.Count = line + 1;
                for (int col = 0; col < pet.Length && col + this.c1fg_fvr_pet_list.Cols.Fixed < this.c1fg_fvr_pet_list.Cols.Count; col++)
                {
                    this.c1fg_fvr_pet_list[line, col + this.c1fg_fvr_pet_list.Cols.Fixed] = pet[col];
                }
            }
        }

        private void ClearFvrPetList()
        {
            this.c1fg_fvr_pet_list.Rows.Count = this.c1fg_fvr_pet_list.Rows.Fixed;
        }

        private void btn_fvr_add_visit_Click(object sender, EventArgs e)
        {
            // fvr_flag records that the add-to-visit button was used, then the panel closes.
            this.fvr_flag = true;
            this.pnl_firstvisit_reserve.Visible = false;
        }
    }
}
