/*
 * A WinForms dialog that adds a pet to a customer or edits one of the customer's existing pets,
 * and writes the result to the database. The constructor stores the pet list, the customer and the
 * edit index. InitializeComponent then builds the controls. The Load handler fills the choice
 * lists and either copies the chosen pet into the fields or takes a new karte number. btn_ok_Click
 * validates the name, runs an UPDATE or INSERT with parameters, and closes with OK. The remaining
 * handlers format dates, check the kana field, attach a face picture and documents, and toggle
 * panels that depend on sex and death state.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using VisitorDataSet = EvviZo.FormReceptionEpark.VisitorDataSet;

namespace EvviZo
{
	// The rest of DialogPetRegisterEdit: the constructor FormCustInfo opens it with,
	// InitializeComponent, saving the pet, and the handlers its designer part wires.
	public partial class DialogPetRegisterEdit
	{
		// The customer's pets, the customer and the pet edited (-1: a new pet).
		private List<global::w.PetRecord> m_pets;

		private global::w.CustomerRecord m_cust;

		/// <summary>
		/// An index outside 0..m_pets.Count-1, not only -1, makes both the Load handler and
		/// btn_ok_Click treat the dialog as adding a new pet.
		/// </summary>
		private int m_edit_index;

		/// <summary>
		/// ペットの追加・編集（顧客のペット一覧、顧客、MODE_*、表示位置、編集するペットの番号）
		/// </summary>
		internal DialogPetRegisterEdit(List<global::w.PetRecord> pets, global::w.CustomerRecord cust, int mode, Point location, int index)
		{
			// Substituting empty objects for null lets the loop below, the Load handler and
			// btn_ok_Click read Count and fields without null checks.
			this.m_pets = pets ?? new List<global::w.PetRecord>();
			this.m_cust = cust ?? new global::w.CustomerRecord();
			this.mode = mode;
			this.m_location = location;
			this.m_edit_index = index;
			this.m_species = new SpeciesItemRef();
			// The customer's mf value followed by a hyphen, stored on m_species, which the Load
			// handler passes to funcNextKarteNo.
			this.m_species.m_breed_id_scheme = this.m_cust.mf + "-";
			this.m_breed_list = new List<BreedItemRef>();
			// One entry per existing pet, holding that pet's aao value; the Load handler gives
			// this list to funcNextKarteNo when no existing pet is being edited.
			foreach (global::w.PetRecord pet in this.m_pets)
			{
				BreedItemRef item = new BreedItemRef();
				item.m_id = pet.aao;
				this.m_breed_list.Add(item);
			}
			this.m_breed = new BreedItemRef();
			this.m_file_list = new List<string>();
			this.ds_visitor_list = new List<VisitorDataSet>();
			this.Load += new EventHandler(this.DialogPetRegisterEdit_Load);
			this.InitializeComponent();
		}

		/// <summary>
		/// Builds three tab pages: the pet form, and two confirmation pages that each have
		/// new-customer, add-pet and complete buttons. The cancel/OK/back panel sits outside the
		/// tabs. Layout is suspended on every container before children are added and resumed at
		/// the end, so layout runs once.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.TabControl1 = new System.Windows.Forms.TabControl();
			this.TabPage3 = new System.Windows.Forms.TabPage();
			this.pnl_pet_regist = new System.Windows.Forms.Panel();
			this.lbl_dead = new System.Windows.Forms.Label();
			this.grpbox_face = new System.Windows.Forms.GroupBox();
			this.Label54 = new System.Windows.Forms.Label();
			this.btn_face_cancel = new System.Windows.Forms.Button();
			this.btn_face_regisit = new System.Windows.Forms.Button();
			this.pbx_face = new System.Windows.Forms.PictureBox();
			this.grpbox_deadday = new System.Windows.Forms.GroupBox();
			this.cbbx_dead = new System.Windows.Forms.ComboBox();
			this.tbx_deadday = new System.Windows.Forms.TextBox();
			this.btn_deadday_calender = new System.Windows.Forms.Button();
			this.lbl_deadday = new System.Windows.Forms.Label();
			this.lbl_isdead = new System.Windows.Forms.Label();
			this.tbx_kyoken_date = new System.Windows.Forms.TextBox();
			this.tbx_birthday = new System.Windows.Forms.TextBox();
			this.tbx_firstvisit = new System.Windows.Forms.TextBox();
			this.btn_firstvisit_calender = new System.Windows.Forms.Button();
			this.btn_birthday_calender = new System.Windows.Forms.Button();
			this.btn_rabies_calender = new System.Windows.Forms.Button();
			this.tbx_age = new System.Windows.Forms.TextBox();
			this.rtbx_pet_memo = new System.Windows.Forms.RichTextBox();
			this.lbl_pencolor_pink = new System.Windows.Forms.Label();
			this.lbl_pencolor_blue = new System.Windows.Forms.Label();
			this.lbl_pencolor_green = new System.Windows.Forms.Label();
			this.lbl_pencolor_orange = new System.Windows.Forms.Label();
			this.lbl_pencolor_red = new System.Windows.Forms.Label();
			this.lbl_pencolor_black = new System.Windows.Forms.Label();
			this.Label45 = new System.Windows.Forms.Label();
			this.Label41 = new System.Windows.Forms.Label();
			this.cbbx_dietary = new System.Windows.Forms.ComboBox();
			this.cbbx_likefood = new System.Windows.Forms.ComboBox();
			this.cbbx_feedlot = new System.Windows.Forms.ComboBox();
			this.cbbx_character = new System.Windows.Forms.ComboBox();
			this.cbbx_haircolor = new System.Windows.Forms.ComboBox();
			this.cbbx_breed = new System.Windows.Forms.ComboBox();
			this.cbbx_build = new System.Windows.Forms.ComboBox();
			this.cbbx_sex = new System.Windows.Forms.ComboBox();
			this.cbbx_kind = new System.Windows.Forms.ComboBox();
			this.tbx_weight = new System.Windows.Forms.TextBox();
			this.tbx_petname_kana = new System.Windows.Forms.TextBox();
			this.tbx_kyoken_chipid = new System.Windows.Forms.TextBox();
			this.tbx_kyoken_no = new System.Windows.Forms.TextBox();
			this.tbx_petname = new System.Windows.Forms.TextBox();
			this.Label55 = new System.Windows.Forms.Label();
			this.Label48 = new System.Windows.Forms.Label();
			this.Label40 = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.lbl_title_petregist = new System.Windows.Forms.Label();
			this.LabelEx3 = new LabelEx();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label28 = new System.Windows.Forms.Label();
			this.Label30 = new System.Windows.Forms.Label();
			this.lbl_neuter_date = new System.Windows.Forms.Label();
			this.Label32 = new System.Windows.Forms.Label();
			this.Label33 = new System.Windows.Forms.Label();
			this.Label39 = new System.Windows.Forms.Label();
			this.Label38 = new System.Windows.Forms.Label();
			this.Label34 = new System.Windows.Forms.Label();
			this.Label44 = new System.Windows.Forms.Label();
			this.Label35 = new System.Windows.Forms.Label();
			this.Label43 = new System.Windows.Forms.Label();
			this.Label42 = new System.Windows.Forms.Label();
			this.Label36 = new System.Windows.Forms.Label();
			this.TabPage4 = new System.Windows.Forms.TabPage();
			this.Label57 = new System.Windows.Forms.Label();
			this.Label56 = new System.Windows.Forms.Label();
			this.Label50 = new System.Windows.Forms.Label();
			this.lbl_petname_confilm = new System.Windows.Forms.Label();
			this.lbl_type_confilm = new System.Windows.Forms.Label();
			this.lbl_custname_confilm = new System.Windows.Forms.Label();
			this.lbl_kartenumber_confilm = new System.Windows.Forms.Label();
			this.lbl_custnumber_confirm = new System.Windows.Forms.Label();
			this.Label52 = new System.Windows.Forms.Label();
			this.Label49 = new System.Windows.Forms.Label();
			this.Label51 = new System.Windows.Forms.Label();
			this.Label37 = new System.Windows.Forms.Label();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.Label46 = new System.Windows.Forms.Label();
			this.LabelEx4 = new LabelEx();
			this.pnl_confirmbuttons = new PanelEx();
			this.btn_newcust = new System.Windows.Forms.Button();
			this.btn_addpet = new System.Windows.Forms.Button();
			this.btn_complete = new System.Windows.Forms.Button();
			this.TabPage5 = new System.Windows.Forms.TabPage();
			this.Label58 = new System.Windows.Forms.Label();
			this.Label59 = new System.Windows.Forms.Label();
			this.Label60 = new System.Windows.Forms.Label();
			this.lbl_petname_confilm_pet = new System.Windows.Forms.Label();
			this.lbl_type_confilm_pet = new System.Windows.Forms.Label();
			this.lbl_custname_confilm_pet = new System.Windows.Forms.Label();
			this.lbl_kartenumber_confilm_pet = new System.Windows.Forms.Label();
			this.lbl_custnumber_confirm_pet = new System.Windows.Forms.Label();
			this.Label66 = new System.Windows.Forms.Label();
			this.Label68 = new System.Windows.Forms.Label();
			this.Label69 = new System.Windows.Forms.Label();
			this.Label70 = new System.Windows.Forms.Label();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.Label47 = new System.Windows.Forms.Label();
			this.LabelEx5 = new LabelEx();
			this.pnl_confirmbuttons_pet = new PanelEx();
			this.btn_newcust_pet = new System.Windows.Forms.Button();
			this.btn_addpet_pet = new System.Windows.Forms.Button();
			this.btn_complete_pet = new System.Windows.Forms.Button();
			this.cbx_visitregist_pet = new System.Windows.Forms.CheckBox();
			this.Panel4 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_back = new System.Windows.Forms.Button();
			this.lbl_shootdate = new System.Windows.Forms.Label();
			this.lbl_registdate = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.rbtn_discounttype_2 = new System.Windows.Forms.RadioButton();
			this.rbtn_discounttype_1 = new System.Windows.Forms.RadioButton();
			this.rbtn_discounttype_none = new System.Windows.Forms.RadioButton();
			this.Label61 = new System.Windows.Forms.Label();
			this.tbx_userdef2_date = new System.Windows.Forms.TextBox();
			this.tbx_userdef2_name = new System.Windows.Forms.TextBox();
			this.tbx_userdef1_date = new System.Windows.Forms.TextBox();
			this.tbx_userdef1_name = new System.Windows.Forms.TextBox();
			this.lbl_userdef_date2 = new System.Windows.Forms.Label();
			this.lbl_userdef_item2 = new System.Windows.Forms.Label();
			this.lbl_userdef_date1 = new System.Windows.Forms.Label();
			this.lbl_userdef_item1 = new System.Windows.Forms.Label();
			this.GroupBox3 = new System.Windows.Forms.GroupBox();
			this.GroupBox2 = new System.Windows.Forms.GroupBox();
			this.tbx_ins_limitdate = new System.Windows.Forms.TextBox();
			this.tbx_ins_no = new System.Windows.Forms.TextBox();
			this.Label63 = new System.Windows.Forms.Label();
			this.Label62 = new System.Windows.Forms.Label();
			this.Label73 = new System.Windows.Forms.Label();
			this.Label72 = new System.Windows.Forms.Label();
			this.lbl_warn_petnamekana = new System.Windows.Forms.Label();
			this.lbl_warn_petnamesize = new System.Windows.Forms.Label();
			this.gbx_datadocument = new System.Windows.Forms.GroupBox();
			this.pbx_execl = new System.Windows.Forms.PictureBox();
			this.pbx_word = new System.Windows.Forms.PictureBox();
			this.lbl_execl = new System.Windows.Forms.Label();
			this.lbl_word = new System.Windows.Forms.Label();
			this.btn_datadoc_regist = new System.Windows.Forms.Button();
			this.btn_word_del = new System.Windows.Forms.Button();
			this.btn_excel_del = new System.Windows.Forms.Button();
			this.Label4 = new System.Windows.Forms.Label();
			this.btn_taboo_regist = new System.Windows.Forms.Button();
			this.gbx_taboo = new System.Windows.Forms.GroupBox();
			this.lbl_taboo5 = new System.Windows.Forms.Label();
			this.lbl_taboo4 = new System.Windows.Forms.Label();
			this.lbl_taboo3 = new System.Windows.Forms.Label();
			this.lbl_taboo2 = new System.Windows.Forms.Label();
			this.lbl_taboo = new System.Windows.Forms.Label();
			this.PanelEx1 = new PanelEx();
			this.cbbx_ins_plan = new System.Windows.Forms.ComboBox();
			this.cbbx_ins_corp = new System.Windows.Forms.ComboBox();
			this.btn_userdef2_date = new System.Windows.Forms.Button();
			this.btn_userdef1_date = new System.Windows.Forms.Button();
			this.btn_ins_limitdate = new System.Windows.Forms.Button();
			this.btn_firstvisit_today = new System.Windows.Forms.Button();
			this.TextBoxDummy = new System.Windows.Forms.TextBox();
			this.pnl_deadday = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.pnl_kyoken = new System.Windows.Forms.Panel();
			this.btn_deadday_today = new System.Windows.Forms.Button();
			this.tbx_kyoken_features = new System.Windows.Forms.TextBox();
			this.Label3 = new System.Windows.Forms.Label();
			this.cbx_reception = new System.Windows.Forms.CheckBox();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.lbl_warn_kyoken_no = new System.Windows.Forms.Label();
			this.Panel6 = new System.Windows.Forms.Panel();
			this.C1SizerLight1 = new C1SizerLight(this.components);
			this.pnl_tcard = new System.Windows.Forms.Panel();
			this.Label7 = new System.Windows.Forms.Label();
			this.tbx_tcard_pet_id = new System.Windows.Forms.TextBox();
			this.lbl_tcard_member_id = new System.Windows.Forms.Label();
			this.lbl_tcard_pet_id_disp = new System.Windows.Forms.Label();
			this.lbl_tcard_warn_pet_id_dupe = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.tbx_neuter_date = new System.Windows.Forms.TextBox();
			this.btn_neuter_date_calendar = new System.Windows.Forms.Button();
			this.pnl_neuter_date = new System.Windows.Forms.Panel();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.tbx_microchip_embed_date = new System.Windows.Forms.TextBox();
			this.btn_embed_date_calendar = new System.Windows.Forms.Button();
			this.Label13 = new System.Windows.Forms.Label();
			this.TabControl1.SuspendLayout();
			this.TabPage3.SuspendLayout();
			this.pnl_pet_regist.SuspendLayout();
			this.grpbox_face.SuspendLayout();
			this.grpbox_deadday.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.TabPage4.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_confirmbuttons.SuspendLayout();
			this.TabPage5.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.pnl_confirmbuttons_pet.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.GroupBox3.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			this.gbx_datadocument.SuspendLayout();
			this.gbx_taboo.SuspendLayout();
			this.PanelEx1.SuspendLayout();
			this.pnl_deadday.SuspendLayout();
			this.pnl_kyoken.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.pnl_tcard.SuspendLayout();
			this.pnl_neuter_date.SuspendLayout();
			this.SuspendLayout();
			//
			// Timer1
			//
			this.Timer1.Interval = 100;
			//
			// TabControl1
			//
			this.TabControl1.Controls.Add(this.TabPage3);
			this.TabControl1.Controls.Add(this.TabPage4);
			this.TabControl1.Controls.Add(this.TabPage5);
			this.TabControl1.Location = new System.Drawing.Point(132, 6);
			this.TabControl1.Size = new System.Drawing.Size(620, 2572);
			this.TabControl1.Name = "TabControl1";
			this.TabControl1.TabIndex = 0;
			//
			// TabPage3
			//
			this.TabPage3.Controls.Add(this.pnl_pet_regist);
			this.TabPage3.Name = "TabPage3";
			this.TabPage3.Text = "ペット情報";
			this.TabPage3.TabIndex = 1;
			//
			// pnl_pet_regist
			//
			this.pnl_pet_regist.Controls.Add(this.lbl_dead);
			this.pnl_pet_regist.Controls.Add(this.grpbox_face);
			this.pnl_pet_regist.Controls.Add(this.grpbox_deadday);
			this.pnl_pet_regist.Controls.Add(this.tbx_birthday);
			this.pnl_pet_regist.Controls.Add(this.tbx_firstvisit);
			this.pnl_pet_regist.Controls.Add(this.btn_firstvisit_calender);
			this.pnl_pet_regist.Controls.Add(this.btn_birthday_calender);
			this.pnl_pet_regist.Controls.Add(this.tbx_age);
			this.pnl_pet_regist.Controls.Add(this.rtbx_pet_memo);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_pink);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_blue);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_green);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_orange);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_red);
			this.pnl_pet_regist.Controls.Add(this.lbl_pencolor_black);
			this.pnl_pet_regist.Controls.Add(this.Label45);
			this.pnl_pet_regist.Controls.Add(this.Label41);
			this.pnl_pet_regist.Controls.Add(this.cbbx_dietary);
			this.pnl_pet_regist.Controls.Add(this.cbbx_likefood);
			this.pnl_pet_regist.Controls.Add(this.cbbx_feedlot);
			this.pnl_pet_regist.Controls.Add(this.cbbx_character);
			this.pnl_pet_regist.Controls.Add(this.cbbx_haircolor);
			this.pnl_pet_regist.Controls.Add(this.cbbx_breed);
			this.pnl_pet_regist.Controls.Add(this.cbbx_build);
			this.pnl_pet_regist.Controls.Add(this.cbbx_sex);
			this.pnl_pet_regist.Controls.Add(this.cbbx_kind);
			this.pnl_pet_regist.Controls.Add(this.tbx_weight);
			this.pnl_pet_regist.Controls.Add(this.tbx_petname_kana);
			this.pnl_pet_regist.Controls.Add(this.tbx_petname);
			this.pnl_pet_regist.Controls.Add(this.Label55);
			this.pnl_pet_regist.Controls.Add(this.Label48);
			this.pnl_pet_regist.Controls.Add(this.Label40);
			this.pnl_pet_regist.Controls.Add(this.Panel1);
			this.pnl_pet_regist.Controls.Add(this.Label2);
			this.pnl_pet_regist.Controls.Add(this.Label28);
			this.pnl_pet_regist.Controls.Add(this.Label30);
			this.pnl_pet_regist.Controls.Add(this.lbl_neuter_date);
			this.pnl_pet_regist.Controls.Add(this.Label32);
			this.pnl_pet_regist.Controls.Add(this.Label33);
			this.pnl_pet_regist.Controls.Add(this.Label39);
			this.pnl_pet_regist.Controls.Add(this.Label38);
			this.pnl_pet_regist.Controls.Add(this.Label34);
			this.pnl_pet_regist.Controls.Add(this.Label44);
			this.pnl_pet_regist.Controls.Add(this.Label35);
			this.pnl_pet_regist.Controls.Add(this.Label43);
			this.pnl_pet_regist.Controls.Add(this.Label42);
			this.pnl_pet_regist.Controls.Add(this.Label36);
			this.pnl_pet_regist.Controls.Add(this.lbl_shootdate);
			this.pnl_pet_regist.Controls.Add(this.lbl_registdate);
			this.pnl_pet_regist.Controls.Add(this.GroupBox1);
			this.pnl_pet_regist.Controls.Add(this.Label61);
			this.pnl_pet_regist.Controls.Add(this.GroupBox3);
			this.pnl_pet_regist.Controls.Add(this.GroupBox2);
			this.pnl_pet_regist.Controls.Add(this.Label73);
			this.pnl_pet_regist.Controls.Add(this.Label72);
			this.pnl_pet_regist.Controls.Add(this.lbl_warn_petnamekana);
			this.pnl_pet_regist.Controls.Add(this.lbl_warn_petnamesize);
			this.pnl_pet_regist.Controls.Add(this.gbx_datadocument);
			this.pnl_pet_regist.Controls.Add(this.Label4);
			this.pnl_pet_regist.Controls.Add(this.gbx_taboo);
			this.pnl_pet_regist.Controls.Add(this.PanelEx1);
			this.pnl_pet_regist.Controls.Add(this.btn_firstvisit_today);
			this.pnl_pet_regist.Controls.Add(this.pnl_deadday);
			this.pnl_pet_regist.Controls.Add(this.Label1);
			this.pnl_pet_regist.Controls.Add(this.pnl_kyoken);
			this.pnl_pet_regist.Controls.Add(this.Label3);
			this.pnl_pet_regist.Controls.Add(this.cbx_reception);
			this.pnl_pet_regist.Controls.Add(this.Panel5);
			this.pnl_pet_regist.Controls.Add(this.Label5);
			this.pnl_pet_regist.Controls.Add(this.Label6);
			this.pnl_pet_regist.Controls.Add(this.Panel6);
			this.pnl_pet_regist.Controls.Add(this.pnl_tcard);
			this.pnl_pet_regist.Controls.Add(this.pnl_neuter_date);
			this.pnl_pet_regist.Controls.Add(this.Label9);
			this.pnl_pet_regist.Controls.Add(this.Label10);
			this.pnl_pet_regist.Controls.Add(this.Label11);
			this.pnl_pet_regist.Controls.Add(this.Label12);
			this.pnl_pet_regist.Controls.Add(this.tbx_microchip_embed_date);
			this.pnl_pet_regist.Controls.Add(this.btn_embed_date_calendar);
			this.pnl_pet_regist.Controls.Add(this.Label13);
			this.pnl_pet_regist.Location = new System.Drawing.Point(6, 6);
			this.pnl_pet_regist.Size = new System.Drawing.Size(602, 2484);
			this.pnl_pet_regist.Name = "pnl_pet_regist";
			this.pnl_pet_regist.TabIndex = 2;
			//
			// lbl_dead
			//
			this.lbl_dead.Location = new System.Drawing.Point(6, 6);
			this.lbl_dead.Size = new System.Drawing.Size(120, 23);
			this.lbl_dead.Name = "lbl_dead";
			this.lbl_dead.Text = "";
			this.lbl_dead.TabIndex = 3;
			//
			// grpbox_face
			//
			this.grpbox_face.Controls.Add(this.Label54);
			this.grpbox_face.Controls.Add(this.btn_face_cancel);
			this.grpbox_face.Controls.Add(this.btn_face_regisit);
			this.grpbox_face.Controls.Add(this.pbx_face);
			this.grpbox_face.Location = new System.Drawing.Point(6, 35);
			this.grpbox_face.Size = new System.Drawing.Size(476, 160);
			this.grpbox_face.Name = "grpbox_face";
			this.grpbox_face.Text = "顔写真";
			this.grpbox_face.TabIndex = 4;
			//
			// Label54
			//
			this.Label54.Location = new System.Drawing.Point(6, 6);
			this.Label54.Size = new System.Drawing.Size(120, 23);
			this.Label54.Name = "Label54";
			this.Label54.Text = "";
			this.Label54.TabIndex = 5;
			//
			// btn_face_cancel
			//
			this.btn_face_cancel.Location = new System.Drawing.Point(132, 6);
			this.btn_face_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_face_cancel.Name = "btn_face_cancel";
			this.btn_face_cancel.Text = "キャンセル";
			this.btn_face_cancel.UseVisualStyleBackColor = true;
			this.btn_face_cancel.TabIndex = 6;
			//
			// btn_face_regisit
			//
			this.btn_face_regisit.Location = new System.Drawing.Point(238, 6);
			this.btn_face_regisit.Size = new System.Drawing.Size(100, 30);
			this.btn_face_regisit.Name = "btn_face_regisit";
			this.btn_face_regisit.Text = "写真の登録";
			this.btn_face_regisit.UseVisualStyleBackColor = true;
			this.btn_face_regisit.TabIndex = 7;
			//
			// pbx_face
			//
			this.pbx_face.Location = new System.Drawing.Point(344, 6);
			this.pbx_face.Size = new System.Drawing.Size(120, 120);
			this.pbx_face.Name = "pbx_face";
			this.pbx_face.TabIndex = 8;
			//
			// grpbox_deadday
			//
			this.grpbox_deadday.Controls.Add(this.cbbx_dead);
			this.grpbox_deadday.Controls.Add(this.tbx_deadday);
			this.grpbox_deadday.Controls.Add(this.btn_deadday_calender);
			this.grpbox_deadday.Controls.Add(this.lbl_deadday);
			this.grpbox_deadday.Controls.Add(this.lbl_isdead);
			this.grpbox_deadday.Controls.Add(this.btn_deadday_today);
			this.grpbox_deadday.Location = new System.Drawing.Point(6, 201);
			this.grpbox_deadday.Size = new System.Drawing.Size(496, 106);
			this.grpbox_deadday.Name = "grpbox_deadday";
			this.grpbox_deadday.Text = "死亡";
			this.grpbox_deadday.TabIndex = 9;
			//
			// cbbx_dead
			//
			this.cbbx_dead.Location = new System.Drawing.Point(6, 6);
			this.cbbx_dead.Size = new System.Drawing.Size(120, 23);
			this.cbbx_dead.Name = "cbbx_dead";
			this.cbbx_dead.TabIndex = 10;
			//
			// tbx_deadday
			//
			this.tbx_deadday.Location = new System.Drawing.Point(132, 6);
			this.tbx_deadday.Size = new System.Drawing.Size(120, 23);
			this.tbx_deadday.Name = "tbx_deadday";
			this.tbx_deadday.TabIndex = 11;
			//
			// btn_deadday_calender
			//
			this.btn_deadday_calender.Location = new System.Drawing.Point(258, 6);
			this.btn_deadday_calender.Size = new System.Drawing.Size(100, 30);
			this.btn_deadday_calender.Name = "btn_deadday_calender";
			this.btn_deadday_calender.Text = "...";
			this.btn_deadday_calender.UseVisualStyleBackColor = true;
			this.btn_deadday_calender.TabIndex = 12;
			//
			// lbl_deadday
			//
			this.lbl_deadday.Location = new System.Drawing.Point(364, 6);
			this.lbl_deadday.Size = new System.Drawing.Size(120, 23);
			this.lbl_deadday.Name = "lbl_deadday";
			this.lbl_deadday.Text = "";
			this.lbl_deadday.TabIndex = 13;
			//
			// lbl_isdead
			//
			this.lbl_isdead.Location = new System.Drawing.Point(6, 42);
			this.lbl_isdead.Size = new System.Drawing.Size(120, 23);
			this.lbl_isdead.Name = "lbl_isdead";
			this.lbl_isdead.Text = "";
			this.lbl_isdead.TabIndex = 14;
			//
			// tbx_kyoken_date
			//
			this.tbx_kyoken_date.Location = new System.Drawing.Point(6, 6);
			this.tbx_kyoken_date.Size = new System.Drawing.Size(120, 23);
			this.tbx_kyoken_date.Name = "tbx_kyoken_date";
			this.tbx_kyoken_date.TabIndex = 15;
			//
			// tbx_birthday
			//
			this.tbx_birthday.Location = new System.Drawing.Point(6, 313);
			this.tbx_birthday.Size = new System.Drawing.Size(120, 23);
			this.tbx_birthday.Name = "tbx_birthday";
			this.tbx_birthday.TabIndex = 16;
			//
			// tbx_firstvisit
			//
			this.tbx_firstvisit.Location = new System.Drawing.Point(132, 313);
			this.tbx_firstvisit.Size = new System.Drawing.Size(120, 23);
			this.tbx_firstvisit.Name = "tbx_firstvisit";
			this.tbx_firstvisit.TabIndex = 17;
			//
			// btn_firstvisit_calender
			//
			this.btn_firstvisit_calender.Location = new System.Drawing.Point(258, 313);
			this.btn_firstvisit_calender.Size = new System.Drawing.Size(100, 30);
			this.btn_firstvisit_calender.Name = "btn_firstvisit_calender";
			this.btn_firstvisit_calender.Text = "...";
			this.btn_firstvisit_calender.UseVisualStyleBackColor = true;
			this.btn_firstvisit_calender.TabIndex = 18;
			//
			// btn_birthday_calender
			//
			this.btn_birthday_calender.Location = new System.Drawing.Point(364, 313);
			this.btn_birthday_calender.Size = new System.Drawing.Size(100, 30);
			this.btn_birthday_calender.Name = "btn_birthday_calender";
			this.btn_birthday_calender.Text = "...";
			this.btn_birthday_calender.UseVisualStyleBackColor = true;
			this.btn_birthday_calender.TabIndex = 19;
			//
			// btn_rabies_calender
			//
			this.btn_rabies_calender.Location = new System.Drawing.Point(132, 6);
			this.btn_rabies_calender.Size = new System.Drawing.Size(100, 30);
			this.btn_rabies_calender.Name = "btn_rabies_calender";
			this.btn_rabies_calender.Text = "...";
			this.btn_rabies_calender.UseVisualStyleBackColor = true;
			this.btn_rabies_calender.TabIndex = 20;
			//
			// tbx_age
			//
			this.tbx_age.Location = new System.Drawing.Point(470, 313);
			this.tbx_age.Size = new System.Drawing.Size(120, 23);
			this.tbx_age.Name = "tbx_age";
			this.tbx_age.TabIndex = 21;
			//
			// rtbx_pet_memo
			//
			this.rtbx_pet_memo.Location = new System.Drawing.Point(6, 349);
			this.rtbx_pet_memo.Size = new System.Drawing.Size(400, 200);
			this.rtbx_pet_memo.Name = "rtbx_pet_memo";
			this.rtbx_pet_memo.TabIndex = 22;
			//
			// lbl_pencolor_pink
			//
			this.lbl_pencolor_pink.Location = new System.Drawing.Point(412, 349);
			this.lbl_pencolor_pink.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_pink.Name = "lbl_pencolor_pink";
			this.lbl_pencolor_pink.Text = "";
			this.lbl_pencolor_pink.TabIndex = 23;
			//
			// lbl_pencolor_blue
			//
			this.lbl_pencolor_blue.Location = new System.Drawing.Point(6, 555);
			this.lbl_pencolor_blue.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_blue.Name = "lbl_pencolor_blue";
			this.lbl_pencolor_blue.Text = "";
			this.lbl_pencolor_blue.TabIndex = 24;
			//
			// lbl_pencolor_green
			//
			this.lbl_pencolor_green.Location = new System.Drawing.Point(132, 555);
			this.lbl_pencolor_green.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_green.Name = "lbl_pencolor_green";
			this.lbl_pencolor_green.Text = "";
			this.lbl_pencolor_green.TabIndex = 25;
			//
			// lbl_pencolor_orange
			//
			this.lbl_pencolor_orange.Location = new System.Drawing.Point(258, 555);
			this.lbl_pencolor_orange.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_orange.Name = "lbl_pencolor_orange";
			this.lbl_pencolor_orange.Text = "";
			this.lbl_pencolor_orange.TabIndex = 26;
			//
			// lbl_pencolor_red
			//
			this.lbl_pencolor_red.Location = new System.Drawing.Point(384, 555);
			this.lbl_pencolor_red.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_red.Name = "lbl_pencolor_red";
			this.lbl_pencolor_red.Text = "";
			this.lbl_pencolor_red.TabIndex = 27;
			//
			// lbl_pencolor_black
			//
			this.lbl_pencolor_black.Location = new System.Drawing.Point(6, 584);
			this.lbl_pencolor_black.Size = new System.Drawing.Size(120, 23);
			this.lbl_pencolor_black.Name = "lbl_pencolor_black";
			this.lbl_pencolor_black.Text = "";
			this.lbl_pencolor_black.TabIndex = 28;
			//
			// Label45
			//
			this.Label45.Location = new System.Drawing.Point(132, 584);
			this.Label45.Size = new System.Drawing.Size(120, 23);
			this.Label45.Name = "Label45";
			this.Label45.Text = "";
			this.Label45.TabIndex = 29;
			//
			// Label41
			//
			this.Label41.Location = new System.Drawing.Point(258, 584);
			this.Label41.Size = new System.Drawing.Size(120, 23);
			this.Label41.Name = "Label41";
			this.Label41.Text = "";
			this.Label41.TabIndex = 30;
			//
			// cbbx_dietary
			//
			this.cbbx_dietary.Location = new System.Drawing.Point(384, 584);
			this.cbbx_dietary.Size = new System.Drawing.Size(120, 23);
			this.cbbx_dietary.Name = "cbbx_dietary";
			this.cbbx_dietary.TabIndex = 31;
			//
			// cbbx_likefood
			//
			this.cbbx_likefood.Location = new System.Drawing.Point(6, 613);
			this.cbbx_likefood.Size = new System.Drawing.Size(120, 23);
			this.cbbx_likefood.Name = "cbbx_likefood";
			this.cbbx_likefood.TabIndex = 32;
			//
			// cbbx_feedlot
			//
			this.cbbx_feedlot.Location = new System.Drawing.Point(132, 613);
			this.cbbx_feedlot.Size = new System.Drawing.Size(120, 23);
			this.cbbx_feedlot.Name = "cbbx_feedlot";
			this.cbbx_feedlot.TabIndex = 33;
			//
			// cbbx_character
			//
			this.cbbx_character.Location = new System.Drawing.Point(258, 613);
			this.cbbx_character.Size = new System.Drawing.Size(120, 23);
			this.cbbx_character.Name = "cbbx_character";
			this.cbbx_character.TabIndex = 34;
			//
			// cbbx_haircolor
			//
			this.cbbx_haircolor.Location = new System.Drawing.Point(384, 613);
			this.cbbx_haircolor.Size = new System.Drawing.Size(120, 23);
			this.cbbx_haircolor.Name = "cbbx_haircolor";
			this.cbbx_haircolor.TabIndex = 35;
			//
			// cbbx_breed
			//
			this.cbbx_breed.Location = new System.Drawing.Point(6, 642);
			this.cbbx_breed.Size = new System.Drawing.Size(120, 23);
			this.cbbx_breed.Name = "cbbx_breed";
			this.cbbx_breed.TabIndex = 36;
			//
			// cbbx_build
			//
			this.cbbx_build.Location = new System.Drawing.Point(132, 642);
			this.cbbx_build.Size = new System.Drawing.Size(120, 23);
			this.cbbx_build.Name = "cbbx_build";
			this.cbbx_build.TabIndex = 37;
			//
			// cbbx_sex
			//
			this.cbbx_sex.Location = new System.Drawing.Point(258, 642);
			this.cbbx_sex.Size = new System.Drawing.Size(120, 23);
			this.cbbx_sex.Name = "cbbx_sex";
			this.cbbx_sex.TabIndex = 38;
			//
			// cbbx_kind
			//
			this.cbbx_kind.Location = new System.Drawing.Point(384, 642);
			this.cbbx_kind.Size = new System.Drawing.Size(120, 23);
			this.cbbx_kind.Name = "cbbx_kind";
			this.cbbx_kind.TabIndex = 39;
			//
			// tbx_weight
			//
			this.tbx_weight.Location = new System.Drawing.Point(6, 671);
			this.tbx_weight.Size = new System.Drawing.Size(120, 23);
			this.tbx_weight.Name = "tbx_weight";
			this.tbx_weight.TabIndex = 40;
			//
			// tbx_petname_kana
			//
			this.tbx_petname_kana.Location = new System.Drawing.Point(132, 671);
			this.tbx_petname_kana.Size = new System.Drawing.Size(120, 23);
			this.tbx_petname_kana.Name = "tbx_petname_kana";
			this.tbx_petname_kana.TabIndex = 41;
			//
			// tbx_kyoken_chipid
			//
			this.tbx_kyoken_chipid.Location = new System.Drawing.Point(238, 6);
			this.tbx_kyoken_chipid.Size = new System.Drawing.Size(120, 23);
			this.tbx_kyoken_chipid.Name = "tbx_kyoken_chipid";
			this.tbx_kyoken_chipid.TabIndex = 42;
			//
			// tbx_kyoken_no
			//
			this.tbx_kyoken_no.Location = new System.Drawing.Point(364, 6);
			this.tbx_kyoken_no.Size = new System.Drawing.Size(120, 23);
			this.tbx_kyoken_no.Name = "tbx_kyoken_no";
			this.tbx_kyoken_no.TabIndex = 43;
			//
			// tbx_petname
			//
			this.tbx_petname.Location = new System.Drawing.Point(258, 671);
			this.tbx_petname.Size = new System.Drawing.Size(120, 23);
			this.tbx_petname.Name = "tbx_petname";
			this.tbx_petname.TabIndex = 44;
			//
			// Label55
			//
			this.Label55.Location = new System.Drawing.Point(384, 671);
			this.Label55.Size = new System.Drawing.Size(120, 23);
			this.Label55.Name = "Label55";
			this.Label55.Text = "";
			this.Label55.TabIndex = 45;
			//
			// Label48
			//
			this.Label48.Location = new System.Drawing.Point(6, 700);
			this.Label48.Size = new System.Drawing.Size(120, 23);
			this.Label48.Name = "Label48";
			this.Label48.Text = "";
			this.Label48.TabIndex = 46;
			//
			// Label40
			//
			this.Label40.Location = new System.Drawing.Point(132, 700);
			this.Label40.Size = new System.Drawing.Size(120, 23);
			this.Label40.Name = "Label40";
			this.Label40.Text = "";
			this.Label40.TabIndex = 47;
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.lbl_title_petregist);
			this.Panel1.Controls.Add(this.LabelEx3);
			this.Panel1.Location = new System.Drawing.Point(258, 700);
			this.Panel1.Size = new System.Drawing.Size(264, 41);
			this.Panel1.Name = "Panel1";
			this.Panel1.TabIndex = 48;
			//
			// lbl_title_petregist
			//
			this.lbl_title_petregist.Location = new System.Drawing.Point(6, 6);
			this.lbl_title_petregist.Size = new System.Drawing.Size(120, 23);
			this.lbl_title_petregist.Name = "lbl_title_petregist";
			this.lbl_title_petregist.Text = "ペット情報の登録";
			this.lbl_title_petregist.TabIndex = 49;
			//
			// LabelEx3
			//
			this.LabelEx3.Location = new System.Drawing.Point(132, 6);
			this.LabelEx3.Size = new System.Drawing.Size(120, 23);
			this.LabelEx3.Name = "LabelEx3";
			this.LabelEx3.Text = "";
			this.LabelEx3.TabIndex = 50;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(6, 747);
			this.Label2.Size = new System.Drawing.Size(120, 23);
			this.Label2.Name = "Label2";
			this.Label2.Text = "";
			this.Label2.TabIndex = 51;
			//
			// Label28
			//
			this.Label28.Location = new System.Drawing.Point(132, 747);
			this.Label28.Size = new System.Drawing.Size(120, 23);
			this.Label28.Name = "Label28";
			this.Label28.Text = "";
			this.Label28.TabIndex = 52;
			//
			// Label30
			//
			this.Label30.Location = new System.Drawing.Point(258, 747);
			this.Label30.Size = new System.Drawing.Size(120, 23);
			this.Label30.Name = "Label30";
			this.Label30.Text = "";
			this.Label30.TabIndex = 53;
			//
			// lbl_neuter_date
			//
			this.lbl_neuter_date.Location = new System.Drawing.Point(384, 747);
			this.lbl_neuter_date.Size = new System.Drawing.Size(120, 23);
			this.lbl_neuter_date.Name = "lbl_neuter_date";
			this.lbl_neuter_date.Text = "";
			this.lbl_neuter_date.TabIndex = 54;
			//
			// Label32
			//
			this.Label32.Location = new System.Drawing.Point(6, 776);
			this.Label32.Size = new System.Drawing.Size(120, 23);
			this.Label32.Name = "Label32";
			this.Label32.Text = "";
			this.Label32.TabIndex = 55;
			//
			// Label33
			//
			this.Label33.Location = new System.Drawing.Point(132, 776);
			this.Label33.Size = new System.Drawing.Size(120, 23);
			this.Label33.Name = "Label33";
			this.Label33.Text = "";
			this.Label33.TabIndex = 56;
			//
			// Label39
			//
			this.Label39.Location = new System.Drawing.Point(258, 776);
			this.Label39.Size = new System.Drawing.Size(120, 23);
			this.Label39.Name = "Label39";
			this.Label39.Text = "";
			this.Label39.TabIndex = 57;
			//
			// Label38
			//
			this.Label38.Location = new System.Drawing.Point(384, 776);
			this.Label38.Size = new System.Drawing.Size(120, 23);
			this.Label38.Name = "Label38";
			this.Label38.Text = "";
			this.Label38.TabIndex = 58;
			//
			// Label34
			//
			this.Label34.Location = new System.Drawing.Point(6, 805);
			this.Label34.Size = new System.Drawing.Size(120, 23);
			this.Label34.Name = "Label34";
			this.Label34.Text = "";
			this.Label34.TabIndex = 59;
			//
			// Label44
			//
			this.Label44.Location = new System.Drawing.Point(132, 805);
			this.Label44.Size = new System.Drawing.Size(120, 23);
			this.Label44.Name = "Label44";
			this.Label44.Text = "";
			this.Label44.TabIndex = 60;
			//
			// Label35
			//
			this.Label35.Location = new System.Drawing.Point(258, 805);
			this.Label35.Size = new System.Drawing.Size(120, 23);
			this.Label35.Name = "Label35";
			this.Label35.Text = "";
			this.Label35.TabIndex = 61;
			//
			// Label43
			//
			this.Label43.Location = new System.Drawing.Point(384, 805);
			this.Label43.Size = new System.Drawing.Size(120, 23);
			this.Label43.Name = "Label43";
			this.Label43.Text = "";
			this.Label43.TabIndex = 62;
			//
			// Label42
			//
			this.Label42.Location = new System.Drawing.Point(6, 834);
			this.Label42.Size = new System.Drawing.Size(120, 23);
			this.Label42.Name = "Label42";
			this.Label42.Text = "";
			this.Label42.TabIndex = 63;
			//
			// Label36
			//
			this.Label36.Location = new System.Drawing.Point(132, 834);
			this.Label36.Size = new System.Drawing.Size(120, 23);
			this.Label36.Name = "Label36";
			this.Label36.Text = "";
			this.Label36.TabIndex = 64;
			//
			// TabPage4
			//
			this.TabPage4.Controls.Add(this.Label57);
			this.TabPage4.Controls.Add(this.Label56);
			this.TabPage4.Controls.Add(this.Label50);
			this.TabPage4.Controls.Add(this.lbl_petname_confilm);
			this.TabPage4.Controls.Add(this.lbl_type_confilm);
			this.TabPage4.Controls.Add(this.lbl_custname_confilm);
			this.TabPage4.Controls.Add(this.lbl_kartenumber_confilm);
			this.TabPage4.Controls.Add(this.lbl_custnumber_confirm);
			this.TabPage4.Controls.Add(this.Label52);
			this.TabPage4.Controls.Add(this.Label49);
			this.TabPage4.Controls.Add(this.Label51);
			this.TabPage4.Controls.Add(this.Label37);
			this.TabPage4.Controls.Add(this.Panel2);
			this.TabPage4.Controls.Add(this.pnl_confirmbuttons);
			this.TabPage4.Name = "TabPage4";
			this.TabPage4.Text = "登録の確認";
			this.TabPage4.TabIndex = 65;
			//
			// Label57
			//
			this.Label57.Location = new System.Drawing.Point(6, 6);
			this.Label57.Size = new System.Drawing.Size(120, 23);
			this.Label57.Name = "Label57";
			this.Label57.Text = "";
			this.Label57.TabIndex = 66;
			//
			// Label56
			//
			this.Label56.Location = new System.Drawing.Point(132, 6);
			this.Label56.Size = new System.Drawing.Size(120, 23);
			this.Label56.Name = "Label56";
			this.Label56.Text = "";
			this.Label56.TabIndex = 67;
			//
			// Label50
			//
			this.Label50.Location = new System.Drawing.Point(258, 6);
			this.Label50.Size = new System.Drawing.Size(120, 23);
			this.Label50.Name = "Label50";
			this.Label50.Text = "";
			this.Label50.TabIndex = 68;
			//
			// lbl_petname_confilm
			//
			this.lbl_petname_confilm.Location = new System.Drawing.Point(384, 6);
			this.lbl_petname_confilm.Size = new System.Drawing.Size(120, 23);
			this.lbl_petname_confilm.Name = "lbl_petname_confilm";
			this.lbl_petname_confilm.Text = "";
			this.lbl_petname_confilm.TabIndex = 69;
			//
			// lbl_type_confilm
			//
			this.lbl_type_confilm.Location = new System.Drawing.Point(6, 35);
			this.lbl_type_confilm.Size = new System.Drawing.Size(120, 23);
			this.lbl_type_confilm.Name = "lbl_type_confilm";
			this.lbl_type_confilm.Text = "";
			this.lbl_type_confilm.TabIndex = 70;
			//
			// lbl_custname_confilm
			//
			this.lbl_custname_confilm.Location = new System.Drawing.Point(132, 35);
			this.lbl_custname_confilm.Size = new System.Drawing.Size(120, 23);
			this.lbl_custname_confilm.Name = "lbl_custname_confilm";
			this.lbl_custname_confilm.Text = "";
			this.lbl_custname_confilm.TabIndex = 71;
			//
			// lbl_kartenumber_confilm
			//
			this.lbl_kartenumber_confilm.Location = new System.Drawing.Point(258, 35);
			this.lbl_kartenumber_confilm.Size = new System.Drawing.Size(120, 23);
			this.lbl_kartenumber_confilm.Name = "lbl_kartenumber_confilm";
			this.lbl_kartenumber_confilm.Text = "";
			this.lbl_kartenumber_confilm.TabIndex = 72;
			//
			// lbl_custnumber_confirm
			//
			this.lbl_custnumber_confirm.Location = new System.Drawing.Point(384, 35);
			this.lbl_custnumber_confirm.Size = new System.Drawing.Size(120, 23);
			this.lbl_custnumber_confirm.Name = "lbl_custnumber_confirm";
			this.lbl_custnumber_confirm.Text = "";
			this.lbl_custnumber_confirm.TabIndex = 73;
			//
			// Label52
			//
			this.Label52.Location = new System.Drawing.Point(6, 64);
			this.Label52.Size = new System.Drawing.Size(120, 23);
			this.Label52.Name = "Label52";
			this.Label52.Text = "";
			this.Label52.TabIndex = 74;
			//
			// Label49
			//
			this.Label49.Location = new System.Drawing.Point(132, 64);
			this.Label49.Size = new System.Drawing.Size(120, 23);
			this.Label49.Name = "Label49";
			this.Label49.Text = "";
			this.Label49.TabIndex = 75;
			//
			// Label51
			//
			this.Label51.Location = new System.Drawing.Point(258, 64);
			this.Label51.Size = new System.Drawing.Size(120, 23);
			this.Label51.Name = "Label51";
			this.Label51.Text = "";
			this.Label51.TabIndex = 76;
			//
			// Label37
			//
			this.Label37.Location = new System.Drawing.Point(384, 64);
			this.Label37.Size = new System.Drawing.Size(120, 23);
			this.Label37.Name = "Label37";
			this.Label37.Text = "";
			this.Label37.TabIndex = 77;
			//
			// Panel2
			//
			this.Panel2.Controls.Add(this.Label46);
			this.Panel2.Controls.Add(this.LabelEx4);
			this.Panel2.Location = new System.Drawing.Point(6, 93);
			this.Panel2.Size = new System.Drawing.Size(264, 41);
			this.Panel2.Name = "Panel2";
			this.Panel2.TabIndex = 78;
			//
			// Label46
			//
			this.Label46.Location = new System.Drawing.Point(6, 6);
			this.Label46.Size = new System.Drawing.Size(120, 23);
			this.Label46.Name = "Label46";
			this.Label46.Text = "";
			this.Label46.TabIndex = 79;
			//
			// LabelEx4
			//
			this.LabelEx4.Location = new System.Drawing.Point(132, 6);
			this.LabelEx4.Size = new System.Drawing.Size(120, 23);
			this.LabelEx4.Name = "LabelEx4";
			this.LabelEx4.Text = "";
			this.LabelEx4.TabIndex = 80;
			//
			// pnl_confirmbuttons
			//
			this.pnl_confirmbuttons.Controls.Add(this.btn_newcust);
			this.pnl_confirmbuttons.Controls.Add(this.btn_addpet);
			this.pnl_confirmbuttons.Controls.Add(this.btn_complete);
			this.pnl_confirmbuttons.Location = new System.Drawing.Point(6, 140);
			this.pnl_confirmbuttons.Size = new System.Drawing.Size(330, 48);
			this.pnl_confirmbuttons.Name = "pnl_confirmbuttons";
			this.pnl_confirmbuttons.TabIndex = 81;
			//
			// btn_newcust
			//
			this.btn_newcust.Location = new System.Drawing.Point(6, 6);
			this.btn_newcust.Size = new System.Drawing.Size(100, 30);
			this.btn_newcust.Name = "btn_newcust";
			this.btn_newcust.Text = "新規顧客";
			this.btn_newcust.UseVisualStyleBackColor = true;
			this.btn_newcust.TabIndex = 82;
			//
			// btn_addpet
			//
			this.btn_addpet.Location = new System.Drawing.Point(112, 6);
			this.btn_addpet.Size = new System.Drawing.Size(100, 30);
			this.btn_addpet.Name = "btn_addpet";
			this.btn_addpet.Text = "ペット追加";
			this.btn_addpet.UseVisualStyleBackColor = true;
			this.btn_addpet.TabIndex = 83;
			//
			// btn_complete
			//
			this.btn_complete.Location = new System.Drawing.Point(218, 6);
			this.btn_complete.Size = new System.Drawing.Size(100, 30);
			this.btn_complete.Name = "btn_complete";
			this.btn_complete.Text = "完了";
			this.btn_complete.UseVisualStyleBackColor = true;
			this.btn_complete.TabIndex = 84;
			//
			// TabPage5
			//
			this.TabPage5.Controls.Add(this.Label58);
			this.TabPage5.Controls.Add(this.Label59);
			this.TabPage5.Controls.Add(this.Label60);
			this.TabPage5.Controls.Add(this.lbl_petname_confilm_pet);
			this.TabPage5.Controls.Add(this.lbl_type_confilm_pet);
			this.TabPage5.Controls.Add(this.lbl_custname_confilm_pet);
			this.TabPage5.Controls.Add(this.lbl_kartenumber_confilm_pet);
			this.TabPage5.Controls.Add(this.lbl_custnumber_confirm_pet);
			this.TabPage5.Controls.Add(this.Label66);
			this.TabPage5.Controls.Add(this.Label68);
			this.TabPage5.Controls.Add(this.Label69);
			this.TabPage5.Controls.Add(this.Label70);
			this.TabPage5.Controls.Add(this.Panel3);
			this.TabPage5.Controls.Add(this.pnl_confirmbuttons_pet);
			this.TabPage5.Controls.Add(this.cbx_visitregist_pet);
			this.TabPage5.Name = "TabPage5";
			this.TabPage5.Text = "登録の確認";
			this.TabPage5.TabIndex = 85;
			//
			// Label58
			//
			this.Label58.Location = new System.Drawing.Point(6, 6);
			this.Label58.Size = new System.Drawing.Size(120, 23);
			this.Label58.Name = "Label58";
			this.Label58.Text = "";
			this.Label58.TabIndex = 86;
			//
			// Label59
			//
			this.Label59.Location = new System.Drawing.Point(132, 6);
			this.Label59.Size = new System.Drawing.Size(120, 23);
			this.Label59.Name = "Label59";
			this.Label59.Text = "";
			this.Label59.TabIndex = 87;
			//
			// Label60
			//
			this.Label60.Location = new System.Drawing.Point(258, 6);
			this.Label60.Size = new System.Drawing.Size(120, 23);
			this.Label60.Name = "Label60";
			this.Label60.Text = "";
			this.Label60.TabIndex = 88;
			//
			// lbl_petname_confilm_pet
			//
			this.lbl_petname_confilm_pet.Location = new System.Drawing.Point(384, 6);
			this.lbl_petname_confilm_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_petname_confilm_pet.Name = "lbl_petname_confilm_pet";
			this.lbl_petname_confilm_pet.Text = "";
			this.lbl_petname_confilm_pet.TabIndex = 89;
			//
			// lbl_type_confilm_pet
			//
			this.lbl_type_confilm_pet.Location = new System.Drawing.Point(6, 35);
			this.lbl_type_confilm_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_type_confilm_pet.Name = "lbl_type_confilm_pet";
			this.lbl_type_confilm_pet.Text = "";
			this.lbl_type_confilm_pet.TabIndex = 90;
			//
			// lbl_custname_confilm_pet
			//
			this.lbl_custname_confilm_pet.Location = new System.Drawing.Point(132, 35);
			this.lbl_custname_confilm_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_custname_confilm_pet.Name = "lbl_custname_confilm_pet";
			this.lbl_custname_confilm_pet.Text = "";
			this.lbl_custname_confilm_pet.TabIndex = 91;
			//
			// lbl_kartenumber_confilm_pet
			//
			this.lbl_kartenumber_confilm_pet.Location = new System.Drawing.Point(258, 35);
			this.lbl_kartenumber_confilm_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_kartenumber_confilm_pet.Name = "lbl_kartenumber_confilm_pet";
			this.lbl_kartenumber_confilm_pet.Text = "";
			this.lbl_kartenumber_confilm_pet.TabIndex = 92;
			//
			// lbl_custnumber_confirm_pet
			//
			this.lbl_custnumber_confirm_pet.Location = new System.Drawing.Point(384, 35);
			this.lbl_custnumber_confirm_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_custnumber_confirm_pet.Name = "lbl_custnumber_confirm_pet";
			this.lbl_custnumber_confirm_pet.Text = "";
			this.lbl_custnumber_confirm_pet.TabIndex = 93;
			//
			// Label66
			//
			this.Label66.Location = new System.Drawing.Point(6, 64);
			this.Label66.Size = new System.Drawing.Size(120, 23);
			this.Label66.Name = "Label66";
			this.Label66.Text = "";
			this.Label66.TabIndex = 94;
			//
			// Label68
			//
			this.Label68.Location = new System.Drawing.Point(132, 64);
			this.Label68.Size = new System.Drawing.Size(120, 23);
			this.Label68.Name = "Label68";
			this.Label68.Text = "";
			this.Label68.TabIndex = 95;
			//
			// Label69
			//
			this.Label69.Location = new System.Drawing.Point(258, 64);
			this.Label69.Size = new System.Drawing.Size(120, 23);
			this.Label69.Name = "Label69";
			this.Label69.Text = "";
			this.Label69.TabIndex = 96;
			//
			// Label70
			//
			this.Label70.Location = new System.Drawing.Point(384, 64);
			this.Label70.Size = new System.Drawing.Size(120, 23);
			this.Label70.Name = "Label70";
			this.Label70.Text = "";
			this.Label70.TabIndex = 97;
			//
			// Panel3
			//
			this.Panel3.Controls.Add(this.Label47);
			this.Panel3.Controls.Add(this.LabelEx5);
			this.Panel3.Location = new System.Drawing.Point(6, 93);
			this.Panel3.Size = new System.Drawing.Size(264, 41);
			this.Panel3.Name = "Panel3";
			this.Panel3.TabIndex = 98;
			//
			// Label47
			//
			this.Label47.Location = new System.Drawing.Point(6, 6);
			this.Label47.Size = new System.Drawing.Size(120, 23);
			this.Label47.Name = "Label47";
			this.Label47.Text = "";
			this.Label47.TabIndex = 99;
			//
			// LabelEx5
			//
			this.LabelEx5.Location = new System.Drawing.Point(132, 6);
			this.LabelEx5.Size = new System.Drawing.Size(120, 23);
			this.LabelEx5.Name = "LabelEx5";
			this.LabelEx5.Text = "";
			this.LabelEx5.TabIndex = 100;
			//
			// pnl_confirmbuttons_pet
			//
			this.pnl_confirmbuttons_pet.Controls.Add(this.btn_newcust_pet);
			this.pnl_confirmbuttons_pet.Controls.Add(this.btn_addpet_pet);
			this.pnl_confirmbuttons_pet.Controls.Add(this.btn_complete_pet);
			this.pnl_confirmbuttons_pet.Location = new System.Drawing.Point(6, 140);
			this.pnl_confirmbuttons_pet.Size = new System.Drawing.Size(330, 48);
			this.pnl_confirmbuttons_pet.Name = "pnl_confirmbuttons_pet";
			this.pnl_confirmbuttons_pet.TabIndex = 101;
			//
			// btn_newcust_pet
			//
			this.btn_newcust_pet.Location = new System.Drawing.Point(6, 6);
			this.btn_newcust_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_newcust_pet.Name = "btn_newcust_pet";
			this.btn_newcust_pet.Text = "新規顧客";
			this.btn_newcust_pet.UseVisualStyleBackColor = true;
			this.btn_newcust_pet.TabIndex = 102;
			//
			// btn_addpet_pet
			//
			this.btn_addpet_pet.Location = new System.Drawing.Point(112, 6);
			this.btn_addpet_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_addpet_pet.Name = "btn_addpet_pet";
			this.btn_addpet_pet.Text = "ペット追加";
			this.btn_addpet_pet.UseVisualStyleBackColor = true;
			this.btn_addpet_pet.TabIndex = 103;
			//
			// btn_complete_pet
			//
			this.btn_complete_pet.Location = new System.Drawing.Point(218, 6);
			this.btn_complete_pet.Size = new System.Drawing.Size(100, 30);
			this.btn_complete_pet.Name = "btn_complete_pet";
			this.btn_complete_pet.Text = "完了";
			this.btn_complete_pet.UseVisualStyleBackColor = true;
			this.btn_complete_pet.TabIndex = 104;
			//
			// cbx_visitregist_pet
			//
			this.cbx_visitregist_pet.Location = new System.Drawing.Point(342, 140);
			this.cbx_visitregist_pet.Size = new System.Drawing.Size(120, 23);
			this.cbx_visitregist_pet.Name = "cbx_visitregist_pet";
			this.cbx_visitregist_pet.Text = "受付に登録する";
			this.cbx_visitregist_pet.UseVisualStyleBackColor = true;
			this.cbx_visitregist_pet.TabIndex = 105;
			//
			// Panel4
			//
			this.Panel4.Controls.Add(this.btn_cancel);
			this.Panel4.Controls.Add(this.btn_ok);
			this.Panel4.Controls.Add(this.btn_back);
			this.Panel4.Location = new System.Drawing.Point(758, 6);
			this.Panel4.Size = new System.Drawing.Size(330, 48);
			this.Panel4.Name = "Panel4";
			this.Panel4.TabIndex = 106;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(6, 6);
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.TabIndex = 107;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(112, 6);
			this.btn_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.btn_ok.TabIndex = 108;
			//
			// btn_back
			//
			this.btn_back.Location = new System.Drawing.Point(218, 6);
			this.btn_back.Size = new System.Drawing.Size(100, 30);
			this.btn_back.Name = "btn_back";
			this.btn_back.Text = "戻る";
			this.btn_back.UseVisualStyleBackColor = true;
			this.btn_back.TabIndex = 109;
			//
			// lbl_shootdate
			//
			this.lbl_shootdate.Location = new System.Drawing.Point(258, 834);
			this.lbl_shootdate.Size = new System.Drawing.Size(120, 23);
			this.lbl_shootdate.Name = "lbl_shootdate";
			this.lbl_shootdate.Text = "";
			this.lbl_shootdate.TabIndex = 110;
			//
			// lbl_registdate
			//
			this.lbl_registdate.Location = new System.Drawing.Point(384, 834);
			this.lbl_registdate.Size = new System.Drawing.Size(120, 23);
			this.lbl_registdate.Name = "lbl_registdate";
			this.lbl_registdate.Text = "";
			this.lbl_registdate.TabIndex = 111;
			//
			// GroupBox1
			//
			this.GroupBox1.Controls.Add(this.rbtn_discounttype_2);
			this.GroupBox1.Controls.Add(this.rbtn_discounttype_1);
			this.GroupBox1.Controls.Add(this.rbtn_discounttype_none);
			this.GroupBox1.Location = new System.Drawing.Point(6, 863);
			this.GroupBox1.Size = new System.Drawing.Size(390, 63);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Text = "割引";
			this.GroupBox1.TabIndex = 112;
			//
			// rbtn_discounttype_2
			//
			this.rbtn_discounttype_2.Location = new System.Drawing.Point(6, 6);
			this.rbtn_discounttype_2.Size = new System.Drawing.Size(120, 23);
			this.rbtn_discounttype_2.Name = "rbtn_discounttype_2";
			this.rbtn_discounttype_2.Text = "割引2";
			this.rbtn_discounttype_2.UseVisualStyleBackColor = true;
			this.rbtn_discounttype_2.TabIndex = 113;
			//
			// rbtn_discounttype_1
			//
			this.rbtn_discounttype_1.Location = new System.Drawing.Point(132, 6);
			this.rbtn_discounttype_1.Size = new System.Drawing.Size(120, 23);
			this.rbtn_discounttype_1.Name = "rbtn_discounttype_1";
			this.rbtn_discounttype_1.Text = "割引1";
			this.rbtn_discounttype_1.UseVisualStyleBackColor = true;
			this.rbtn_discounttype_1.TabIndex = 114;
			//
			// rbtn_discounttype_none
			//
			this.rbtn_discounttype_none.Location = new System.Drawing.Point(258, 6);
			this.rbtn_discounttype_none.Size = new System.Drawing.Size(120, 23);
			this.rbtn_discounttype_none.Name = "rbtn_discounttype_none";
			this.rbtn_discounttype_none.Text = "なし";
			this.rbtn_discounttype_none.UseVisualStyleBackColor = true;
			this.rbtn_discounttype_none.TabIndex = 115;
			//
			// Label61
			//
			this.Label61.Location = new System.Drawing.Point(402, 863);
			this.Label61.Size = new System.Drawing.Size(120, 23);
			this.Label61.Name = "Label61";
			this.Label61.Text = "";
			this.Label61.TabIndex = 116;
			//
			// tbx_userdef2_date
			//
			this.tbx_userdef2_date.Location = new System.Drawing.Point(6, 6);
			this.tbx_userdef2_date.Size = new System.Drawing.Size(120, 23);
			this.tbx_userdef2_date.Name = "tbx_userdef2_date";
			this.tbx_userdef2_date.TabIndex = 117;
			//
			// tbx_userdef2_name
			//
			this.tbx_userdef2_name.Location = new System.Drawing.Point(132, 6);
			this.tbx_userdef2_name.Size = new System.Drawing.Size(120, 23);
			this.tbx_userdef2_name.Name = "tbx_userdef2_name";
			this.tbx_userdef2_name.TabIndex = 118;
			//
			// tbx_userdef1_date
			//
			this.tbx_userdef1_date.Location = new System.Drawing.Point(258, 6);
			this.tbx_userdef1_date.Size = new System.Drawing.Size(120, 23);
			this.tbx_userdef1_date.Name = "tbx_userdef1_date";
			this.tbx_userdef1_date.TabIndex = 119;
			//
			// tbx_userdef1_name
			//
			this.tbx_userdef1_name.Location = new System.Drawing.Point(384, 6);
			this.tbx_userdef1_name.Size = new System.Drawing.Size(120, 23);
			this.tbx_userdef1_name.Name = "tbx_userdef1_name";
			this.tbx_userdef1_name.TabIndex = 120;
			//
			// lbl_userdef_date2
			//
			this.lbl_userdef_date2.Location = new System.Drawing.Point(6, 35);
			this.lbl_userdef_date2.Size = new System.Drawing.Size(120, 23);
			this.lbl_userdef_date2.Name = "lbl_userdef_date2";
			this.lbl_userdef_date2.Text = "";
			this.lbl_userdef_date2.TabIndex = 121;
			//
			// lbl_userdef_item2
			//
			this.lbl_userdef_item2.Location = new System.Drawing.Point(132, 35);
			this.lbl_userdef_item2.Size = new System.Drawing.Size(120, 23);
			this.lbl_userdef_item2.Name = "lbl_userdef_item2";
			this.lbl_userdef_item2.Text = "";
			this.lbl_userdef_item2.TabIndex = 122;
			//
			// lbl_userdef_date1
			//
			this.lbl_userdef_date1.Location = new System.Drawing.Point(258, 35);
			this.lbl_userdef_date1.Size = new System.Drawing.Size(120, 23);
			this.lbl_userdef_date1.Name = "lbl_userdef_date1";
			this.lbl_userdef_date1.Text = "";
			this.lbl_userdef_date1.TabIndex = 123;
			//
			// lbl_userdef_item1
			//
			this.lbl_userdef_item1.Location = new System.Drawing.Point(384, 35);
			this.lbl_userdef_item1.Size = new System.Drawing.Size(120, 23);
			this.lbl_userdef_item1.Name = "lbl_userdef_item1";
			this.lbl_userdef_item1.Text = "";
			this.lbl_userdef_item1.TabIndex = 124;
			//
			// GroupBox3
			//
			this.GroupBox3.Controls.Add(this.tbx_userdef2_date);
			this.GroupBox3.Controls.Add(this.tbx_userdef2_name);
			this.GroupBox3.Controls.Add(this.tbx_userdef1_date);
			this.GroupBox3.Controls.Add(this.tbx_userdef1_name);
			this.GroupBox3.Controls.Add(this.lbl_userdef_date2);
			this.GroupBox3.Controls.Add(this.lbl_userdef_item2);
			this.GroupBox3.Controls.Add(this.lbl_userdef_date1);
			this.GroupBox3.Controls.Add(this.lbl_userdef_item1);
			this.GroupBox3.Controls.Add(this.btn_userdef2_date);
			this.GroupBox3.Controls.Add(this.btn_userdef1_date);
			this.GroupBox3.Location = new System.Drawing.Point(6, 932);
			this.GroupBox3.Size = new System.Drawing.Size(516, 128);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Text = "ユーザー定義";
			this.GroupBox3.TabIndex = 125;
			//
			// GroupBox2
			//
			this.GroupBox2.Controls.Add(this.tbx_ins_limitdate);
			this.GroupBox2.Controls.Add(this.tbx_ins_no);
			this.GroupBox2.Controls.Add(this.Label63);
			this.GroupBox2.Controls.Add(this.Label62);
			this.GroupBox2.Controls.Add(this.cbbx_ins_plan);
			this.GroupBox2.Controls.Add(this.cbbx_ins_corp);
			this.GroupBox2.Controls.Add(this.btn_ins_limitdate);
			this.GroupBox2.Location = new System.Drawing.Point(6, 1066);
			this.GroupBox2.Size = new System.Drawing.Size(516, 99);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Text = "保険";
			this.GroupBox2.TabIndex = 126;
			//
			// tbx_ins_limitdate
			//
			this.tbx_ins_limitdate.Location = new System.Drawing.Point(6, 6);
			this.tbx_ins_limitdate.Size = new System.Drawing.Size(120, 23);
			this.tbx_ins_limitdate.Name = "tbx_ins_limitdate";
			this.tbx_ins_limitdate.TabIndex = 127;
			//
			// tbx_ins_no
			//
			this.tbx_ins_no.Location = new System.Drawing.Point(132, 6);
			this.tbx_ins_no.Size = new System.Drawing.Size(120, 23);
			this.tbx_ins_no.Name = "tbx_ins_no";
			this.tbx_ins_no.TabIndex = 128;
			//
			// Label63
			//
			this.Label63.Location = new System.Drawing.Point(258, 6);
			this.Label63.Size = new System.Drawing.Size(120, 23);
			this.Label63.Name = "Label63";
			this.Label63.Text = "";
			this.Label63.TabIndex = 129;
			//
			// Label62
			//
			this.Label62.Location = new System.Drawing.Point(384, 6);
			this.Label62.Size = new System.Drawing.Size(120, 23);
			this.Label62.Name = "Label62";
			this.Label62.Text = "";
			this.Label62.TabIndex = 130;
			//
			// Label73
			//
			this.Label73.Location = new System.Drawing.Point(6, 1171);
			this.Label73.Size = new System.Drawing.Size(120, 23);
			this.Label73.Name = "Label73";
			this.Label73.Text = "";
			this.Label73.TabIndex = 131;
			//
			// Label72
			//
			this.Label72.Location = new System.Drawing.Point(132, 1171);
			this.Label72.Size = new System.Drawing.Size(120, 23);
			this.Label72.Name = "Label72";
			this.Label72.Text = "";
			this.Label72.TabIndex = 132;
			//
			// lbl_warn_petnamekana
			//
			this.lbl_warn_petnamekana.Location = new System.Drawing.Point(258, 1171);
			this.lbl_warn_petnamekana.Size = new System.Drawing.Size(120, 23);
			this.lbl_warn_petnamekana.Name = "lbl_warn_petnamekana";
			this.lbl_warn_petnamekana.Text = "ふりがなに使えない文字があります";
			this.lbl_warn_petnamekana.TabIndex = 133;
			//
			// lbl_warn_petnamesize
			//
			this.lbl_warn_petnamesize.Location = new System.Drawing.Point(384, 1171);
			this.lbl_warn_petnamesize.Size = new System.Drawing.Size(120, 23);
			this.lbl_warn_petnamesize.Name = "lbl_warn_petnamesize";
			this.lbl_warn_petnamesize.Text = "名前が長すぎます";
			this.lbl_warn_petnamesize.TabIndex = 134;
			//
			// gbx_datadocument
			//
			this.gbx_datadocument.Controls.Add(this.pbx_execl);
			this.gbx_datadocument.Controls.Add(this.pbx_word);
			this.gbx_datadocument.Controls.Add(this.lbl_execl);
			this.gbx_datadocument.Controls.Add(this.lbl_word);
			this.gbx_datadocument.Controls.Add(this.btn_datadoc_regist);
			this.gbx_datadocument.Controls.Add(this.btn_word_del);
			this.gbx_datadocument.Controls.Add(this.btn_excel_del);
			this.gbx_datadocument.Location = new System.Drawing.Point(6, 1200);
			this.gbx_datadocument.Size = new System.Drawing.Size(516, 196);
			this.gbx_datadocument.Name = "gbx_datadocument";
			this.gbx_datadocument.Text = "資料";
			this.gbx_datadocument.TabIndex = 135;
			//
			// pbx_execl
			//
			this.pbx_execl.Location = new System.Drawing.Point(6, 6);
			this.pbx_execl.Size = new System.Drawing.Size(120, 120);
			this.pbx_execl.Name = "pbx_execl";
			this.pbx_execl.TabIndex = 136;
			//
			// pbx_word
			//
			this.pbx_word.Location = new System.Drawing.Point(132, 6);
			this.pbx_word.Size = new System.Drawing.Size(120, 120);
			this.pbx_word.Name = "pbx_word";
			this.pbx_word.TabIndex = 137;
			//
			// lbl_execl
			//
			this.lbl_execl.Location = new System.Drawing.Point(258, 6);
			this.lbl_execl.Size = new System.Drawing.Size(120, 23);
			this.lbl_execl.Name = "lbl_execl";
			this.lbl_execl.Text = "";
			this.lbl_execl.TabIndex = 138;
			//
			// lbl_word
			//
			this.lbl_word.Location = new System.Drawing.Point(384, 6);
			this.lbl_word.Size = new System.Drawing.Size(120, 23);
			this.lbl_word.Name = "lbl_word";
			this.lbl_word.Text = "";
			this.lbl_word.TabIndex = 139;
			//
			// btn_datadoc_regist
			//
			this.btn_datadoc_regist.Location = new System.Drawing.Point(6, 132);
			this.btn_datadoc_regist.Size = new System.Drawing.Size(100, 30);
			this.btn_datadoc_regist.Name = "btn_datadoc_regist";
			this.btn_datadoc_regist.Text = "資料の登録";
			this.btn_datadoc_regist.UseVisualStyleBackColor = true;
			this.btn_datadoc_regist.TabIndex = 140;
			//
			// btn_word_del
			//
			this.btn_word_del.Location = new System.Drawing.Point(112, 132);
			this.btn_word_del.Size = new System.Drawing.Size(100, 30);
			this.btn_word_del.Name = "btn_word_del";
			this.btn_word_del.Text = "削除";
			this.btn_word_del.UseVisualStyleBackColor = true;
			this.btn_word_del.TabIndex = 141;
			//
			// btn_excel_del
			//
			this.btn_excel_del.Location = new System.Drawing.Point(218, 132);
			this.btn_excel_del.Size = new System.Drawing.Size(100, 30);
			this.btn_excel_del.Name = "btn_excel_del";
			this.btn_excel_del.Text = "削除";
			this.btn_excel_del.UseVisualStyleBackColor = true;
			this.btn_excel_del.TabIndex = 142;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(6, 1402);
			this.Label4.Size = new System.Drawing.Size(120, 23);
			this.Label4.Name = "Label4";
			this.Label4.Text = "";
			this.Label4.TabIndex = 143;
			//
			// btn_taboo_regist
			//
			this.btn_taboo_regist.Location = new System.Drawing.Point(6, 6);
			this.btn_taboo_regist.Size = new System.Drawing.Size(100, 30);
			this.btn_taboo_regist.Name = "btn_taboo_regist";
			this.btn_taboo_regist.Text = "禁忌の登録";
			this.btn_taboo_regist.UseVisualStyleBackColor = true;
			this.btn_taboo_regist.TabIndex = 144;
			//
			// gbx_taboo
			//
			this.gbx_taboo.Controls.Add(this.btn_taboo_regist);
			this.gbx_taboo.Controls.Add(this.lbl_taboo5);
			this.gbx_taboo.Controls.Add(this.lbl_taboo4);
			this.gbx_taboo.Controls.Add(this.lbl_taboo3);
			this.gbx_taboo.Controls.Add(this.lbl_taboo2);
			this.gbx_taboo.Controls.Add(this.lbl_taboo);
			this.gbx_taboo.Location = new System.Drawing.Point(6, 1431);
			this.gbx_taboo.Size = new System.Drawing.Size(496, 99);
			this.gbx_taboo.Name = "gbx_taboo";
			this.gbx_taboo.Text = "禁忌";
			this.gbx_taboo.TabIndex = 145;
			//
			// lbl_taboo5
			//
			this.lbl_taboo5.Location = new System.Drawing.Point(112, 6);
			this.lbl_taboo5.Size = new System.Drawing.Size(120, 23);
			this.lbl_taboo5.Name = "lbl_taboo5";
			this.lbl_taboo5.Text = "";
			this.lbl_taboo5.TabIndex = 146;
			//
			// lbl_taboo4
			//
			this.lbl_taboo4.Location = new System.Drawing.Point(238, 6);
			this.lbl_taboo4.Size = new System.Drawing.Size(120, 23);
			this.lbl_taboo4.Name = "lbl_taboo4";
			this.lbl_taboo4.Text = "";
			this.lbl_taboo4.TabIndex = 147;
			//
			// lbl_taboo3
			//
			this.lbl_taboo3.Location = new System.Drawing.Point(364, 6);
			this.lbl_taboo3.Size = new System.Drawing.Size(120, 23);
			this.lbl_taboo3.Name = "lbl_taboo3";
			this.lbl_taboo3.Text = "";
			this.lbl_taboo3.TabIndex = 148;
			//
			// lbl_taboo2
			//
			this.lbl_taboo2.Location = new System.Drawing.Point(6, 42);
			this.lbl_taboo2.Size = new System.Drawing.Size(120, 23);
			this.lbl_taboo2.Name = "lbl_taboo2";
			this.lbl_taboo2.Text = "";
			this.lbl_taboo2.TabIndex = 149;
			//
			// lbl_taboo
			//
			this.lbl_taboo.Location = new System.Drawing.Point(132, 42);
			this.lbl_taboo.Size = new System.Drawing.Size(120, 23);
			this.lbl_taboo.Name = "lbl_taboo";
			this.lbl_taboo.Text = "";
			this.lbl_taboo.TabIndex = 150;
			//
			// PanelEx1
			//
			this.PanelEx1.Location = new System.Drawing.Point(6, 1536);
			this.PanelEx1.Size = new System.Drawing.Size(300, 160);
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.TabIndex = 151;
			//
			// cbbx_ins_plan
			//
			this.cbbx_ins_plan.Location = new System.Drawing.Point(6, 35);
			this.cbbx_ins_plan.Size = new System.Drawing.Size(120, 23);
			this.cbbx_ins_plan.Name = "cbbx_ins_plan";
			this.cbbx_ins_plan.TabIndex = 152;
			//
			// cbbx_ins_corp
			//
			this.cbbx_ins_corp.Location = new System.Drawing.Point(132, 35);
			this.cbbx_ins_corp.Size = new System.Drawing.Size(120, 23);
			this.cbbx_ins_corp.Name = "cbbx_ins_corp";
			this.cbbx_ins_corp.TabIndex = 153;
			//
			// btn_userdef2_date
			//
			this.btn_userdef2_date.Location = new System.Drawing.Point(6, 64);
			this.btn_userdef2_date.Size = new System.Drawing.Size(100, 30);
			this.btn_userdef2_date.Name = "btn_userdef2_date";
			this.btn_userdef2_date.Text = "...";
			this.btn_userdef2_date.UseVisualStyleBackColor = true;
			this.btn_userdef2_date.TabIndex = 154;
			//
			// btn_userdef1_date
			//
			this.btn_userdef1_date.Location = new System.Drawing.Point(112, 64);
			this.btn_userdef1_date.Size = new System.Drawing.Size(100, 30);
			this.btn_userdef1_date.Name = "btn_userdef1_date";
			this.btn_userdef1_date.Text = "...";
			this.btn_userdef1_date.UseVisualStyleBackColor = true;
			this.btn_userdef1_date.TabIndex = 155;
			//
			// btn_ins_limitdate
			//
			this.btn_ins_limitdate.Location = new System.Drawing.Point(258, 35);
			this.btn_ins_limitdate.Size = new System.Drawing.Size(100, 30);
			this.btn_ins_limitdate.Name = "btn_ins_limitdate";
			this.btn_ins_limitdate.Text = "...";
			this.btn_ins_limitdate.UseVisualStyleBackColor = true;
			this.btn_ins_limitdate.TabIndex = 156;
			//
			// btn_firstvisit_today
			//
			this.btn_firstvisit_today.Location = new System.Drawing.Point(312, 1536);
			this.btn_firstvisit_today.Size = new System.Drawing.Size(100, 30);
			this.btn_firstvisit_today.Name = "btn_firstvisit_today";
			this.btn_firstvisit_today.Text = "今日";
			this.btn_firstvisit_today.UseVisualStyleBackColor = true;
			this.btn_firstvisit_today.TabIndex = 157;
			//
			// TextBoxDummy
			//
			this.TextBoxDummy.Location = new System.Drawing.Point(1094, 6);
			this.TextBoxDummy.Size = new System.Drawing.Size(120, 23);
			this.TextBoxDummy.Name = "TextBoxDummy";
			this.TextBoxDummy.TabIndex = 158;
			//
			// pnl_deadday
			//
			this.pnl_deadday.Location = new System.Drawing.Point(6, 1702);
			this.pnl_deadday.Size = new System.Drawing.Size(300, 160);
			this.pnl_deadday.Name = "pnl_deadday";
			this.pnl_deadday.TabIndex = 159;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(312, 1702);
			this.Label1.Size = new System.Drawing.Size(120, 23);
			this.Label1.Name = "Label1";
			this.Label1.Text = "";
			this.Label1.TabIndex = 160;
			//
			// pnl_kyoken
			//
			this.pnl_kyoken.Controls.Add(this.tbx_kyoken_date);
			this.pnl_kyoken.Controls.Add(this.btn_rabies_calender);
			this.pnl_kyoken.Controls.Add(this.tbx_kyoken_chipid);
			this.pnl_kyoken.Controls.Add(this.tbx_kyoken_no);
			this.pnl_kyoken.Controls.Add(this.tbx_kyoken_features);
			this.pnl_kyoken.Controls.Add(this.lbl_warn_kyoken_no);
			this.pnl_kyoken.Location = new System.Drawing.Point(6, 1868);
			this.pnl_kyoken.Size = new System.Drawing.Size(496, 77);
			this.pnl_kyoken.Name = "pnl_kyoken";
			this.pnl_kyoken.TabIndex = 161;
			//
			// btn_deadday_today
			//
			this.btn_deadday_today.Location = new System.Drawing.Point(132, 42);
			this.btn_deadday_today.Size = new System.Drawing.Size(100, 30);
			this.btn_deadday_today.Name = "btn_deadday_today";
			this.btn_deadday_today.Text = "今日";
			this.btn_deadday_today.UseVisualStyleBackColor = true;
			this.btn_deadday_today.TabIndex = 162;
			//
			// tbx_kyoken_features
			//
			this.tbx_kyoken_features.Location = new System.Drawing.Point(6, 42);
			this.tbx_kyoken_features.Size = new System.Drawing.Size(120, 23);
			this.tbx_kyoken_features.Name = "tbx_kyoken_features";
			this.tbx_kyoken_features.TabIndex = 163;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(6, 1951);
			this.Label3.Size = new System.Drawing.Size(120, 23);
			this.Label3.Name = "Label3";
			this.Label3.Text = "";
			this.Label3.TabIndex = 164;
			//
			// cbx_reception
			//
			this.cbx_reception.Location = new System.Drawing.Point(132, 1951);
			this.cbx_reception.Size = new System.Drawing.Size(120, 23);
			this.cbx_reception.Name = "cbx_reception";
			this.cbx_reception.Text = "受付に登録する";
			this.cbx_reception.UseVisualStyleBackColor = true;
			this.cbx_reception.TabIndex = 165;
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(258, 1951);
			this.Panel5.Size = new System.Drawing.Size(300, 160);
			this.Panel5.Name = "Panel5";
			this.Panel5.TabIndex = 166;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(6, 2117);
			this.Label5.Size = new System.Drawing.Size(120, 23);
			this.Label5.Name = "Label5";
			this.Label5.Text = "";
			this.Label5.TabIndex = 167;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(132, 2117);
			this.Label6.Size = new System.Drawing.Size(120, 23);
			this.Label6.Name = "Label6";
			this.Label6.Text = "";
			this.Label6.TabIndex = 168;
			//
			// lbl_warn_kyoken_no
			//
			this.lbl_warn_kyoken_no.Location = new System.Drawing.Point(132, 42);
			this.lbl_warn_kyoken_no.Size = new System.Drawing.Size(120, 23);
			this.lbl_warn_kyoken_no.Name = "lbl_warn_kyoken_no";
			this.lbl_warn_kyoken_no.Text = "鑑札番号に使えない文字があります";
			this.lbl_warn_kyoken_no.TabIndex = 169;
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(258, 2117);
			this.Panel6.Size = new System.Drawing.Size(300, 160);
			this.Panel6.Name = "Panel6";
			this.Panel6.TabIndex = 170;
			//
			// C1SizerLight1
			//
			//
			// pnl_tcard
			//
			this.pnl_tcard.Controls.Add(this.Label7);
			this.pnl_tcard.Controls.Add(this.tbx_tcard_pet_id);
			this.pnl_tcard.Controls.Add(this.lbl_tcard_member_id);
			this.pnl_tcard.Controls.Add(this.lbl_tcard_pet_id_disp);
			this.pnl_tcard.Controls.Add(this.lbl_tcard_warn_pet_id_dupe);
			this.pnl_tcard.Location = new System.Drawing.Point(6, 2283);
			this.pnl_tcard.Size = new System.Drawing.Size(516, 70);
			this.pnl_tcard.Name = "pnl_tcard";
			this.pnl_tcard.TabIndex = 171;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(6, 6);
			this.Label7.Size = new System.Drawing.Size(120, 23);
			this.Label7.Name = "Label7";
			this.Label7.Text = "";
			this.Label7.TabIndex = 172;
			//
			// tbx_tcard_pet_id
			//
			this.tbx_tcard_pet_id.Location = new System.Drawing.Point(132, 6);
			this.tbx_tcard_pet_id.Size = new System.Drawing.Size(120, 23);
			this.tbx_tcard_pet_id.Name = "tbx_tcard_pet_id";
			this.tbx_tcard_pet_id.TabIndex = 173;
			//
			// lbl_tcard_member_id
			//
			this.lbl_tcard_member_id.Location = new System.Drawing.Point(258, 6);
			this.lbl_tcard_member_id.Size = new System.Drawing.Size(120, 23);
			this.lbl_tcard_member_id.Name = "lbl_tcard_member_id";
			this.lbl_tcard_member_id.Text = "";
			this.lbl_tcard_member_id.TabIndex = 174;
			//
			// lbl_tcard_pet_id_disp
			//
			this.lbl_tcard_pet_id_disp.Location = new System.Drawing.Point(384, 6);
			this.lbl_tcard_pet_id_disp.Size = new System.Drawing.Size(120, 23);
			this.lbl_tcard_pet_id_disp.Name = "lbl_tcard_pet_id_disp";
			this.lbl_tcard_pet_id_disp.Text = "";
			this.lbl_tcard_pet_id_disp.TabIndex = 175;
			//
			// lbl_tcard_warn_pet_id_dupe
			//
			this.lbl_tcard_warn_pet_id_dupe.Location = new System.Drawing.Point(6, 35);
			this.lbl_tcard_warn_pet_id_dupe.Size = new System.Drawing.Size(120, 23);
			this.lbl_tcard_warn_pet_id_dupe.Name = "lbl_tcard_warn_pet_id_dupe";
			this.lbl_tcard_warn_pet_id_dupe.Text = "";
			this.lbl_tcard_warn_pet_id_dupe.TabIndex = 176;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(6, 6);
			this.Label8.Size = new System.Drawing.Size(120, 23);
			this.Label8.Name = "Label8";
			this.Label8.Text = "";
			this.Label8.TabIndex = 177;
			//
			// tbx_neuter_date
			//
			this.tbx_neuter_date.Location = new System.Drawing.Point(132, 6);
			this.tbx_neuter_date.Size = new System.Drawing.Size(120, 23);
			this.tbx_neuter_date.Name = "tbx_neuter_date";
			this.tbx_neuter_date.TabIndex = 178;
			//
			// btn_neuter_date_calendar
			//
			this.btn_neuter_date_calendar.Location = new System.Drawing.Point(258, 6);
			this.btn_neuter_date_calendar.Size = new System.Drawing.Size(100, 30);
			this.btn_neuter_date_calendar.Name = "btn_neuter_date_calendar";
			this.btn_neuter_date_calendar.Text = "...";
			this.btn_neuter_date_calendar.UseVisualStyleBackColor = true;
			this.btn_neuter_date_calendar.TabIndex = 179;
			//
			// pnl_neuter_date
			//
			this.pnl_neuter_date.Controls.Add(this.Label8);
			this.pnl_neuter_date.Controls.Add(this.tbx_neuter_date);
			this.pnl_neuter_date.Controls.Add(this.btn_neuter_date_calendar);
			this.pnl_neuter_date.Location = new System.Drawing.Point(6, 2359);
			this.pnl_neuter_date.Size = new System.Drawing.Size(370, 48);
			this.pnl_neuter_date.Name = "pnl_neuter_date";
			this.pnl_neuter_date.TabIndex = 180;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(382, 2359);
			this.Label9.Size = new System.Drawing.Size(120, 23);
			this.Label9.Name = "Label9";
			this.Label9.Text = "";
			this.Label9.TabIndex = 181;
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(6, 2413);
			this.Label10.Size = new System.Drawing.Size(120, 23);
			this.Label10.Name = "Label10";
			this.Label10.Text = "";
			this.Label10.TabIndex = 182;
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(132, 2413);
			this.Label11.Size = new System.Drawing.Size(120, 23);
			this.Label11.Name = "Label11";
			this.Label11.Text = "";
			this.Label11.TabIndex = 183;
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(258, 2413);
			this.Label12.Size = new System.Drawing.Size(120, 23);
			this.Label12.Name = "Label12";
			this.Label12.Text = "";
			this.Label12.TabIndex = 184;
			//
			// tbx_microchip_embed_date
			//
			this.tbx_microchip_embed_date.Location = new System.Drawing.Point(384, 2413);
			this.tbx_microchip_embed_date.Size = new System.Drawing.Size(120, 23);
			this.tbx_microchip_embed_date.Name = "tbx_microchip_embed_date";
			this.tbx_microchip_embed_date.TabIndex = 185;
			//
			// btn_embed_date_calendar
			//
			this.btn_embed_date_calendar.Location = new System.Drawing.Point(6, 2442);
			this.btn_embed_date_calendar.Size = new System.Drawing.Size(100, 30);
			this.btn_embed_date_calendar.Name = "btn_embed_date_calendar";
			this.btn_embed_date_calendar.Text = "...";
			this.btn_embed_date_calendar.UseVisualStyleBackColor = true;
			this.btn_embed_date_calendar.TabIndex = 186;
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(112, 2442);
			this.Label13.Size = new System.Drawing.Size(120, 23);
			this.Label13.Name = "Label13";
			this.Label13.Text = "";
			this.Label13.TabIndex = 187;
			//
			// DialogPetRegisterEdit
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new System.Drawing.Size(1226, 720);
			this.AutoScroll = true;
			this.Controls.Add(this.TabControl1);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.TextBoxDummy);
			this.Name = "DialogPetRegisterEdit";
			this.Text = "ペットの登録・編集";
			this.TabControl1.ResumeLayout(false);
			this.TabPage3.ResumeLayout(false);
			this.pnl_pet_regist.ResumeLayout(false);
			this.grpbox_face.ResumeLayout(false);
			this.grpbox_deadday.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.TabPage4.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_confirmbuttons.ResumeLayout(false);
			this.TabPage5.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.pnl_confirmbuttons_pet.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox3.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			this.gbx_datadocument.ResumeLayout(false);
			this.gbx_taboo.ResumeLayout(false);
			this.PanelEx1.ResumeLayout(false);
			this.pnl_deadday.ResumeLayout(false);
			this.pnl_kyoken.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.pnl_tcard.ResumeLayout(false);
			this.pnl_neuter_date.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogPetRegisterEdit_Load(object sender, EventArgs e)
		{
			// A negative X or Y keeps the default start position; only a location where both
			// coordinates are non-negative moves the dialog.
			if (this.m_location.X >= 0 && this.m_location.Y >= 0)
			{
				this.StartPosition = FormStartPosition.Manual;
				this.Location = this.m_location;
			}
			this.grpbox_face.Visible = false;
			this.lbl_warn_petnamekana.Visible = false;
			this.lbl_warn_petnamesize.Visible = false;
			this.lbl_warn_kyoken_no.Visible = false;
			this.lbl_tcard_warn_pet_id_dupe.Visible = false;
			// The order matters: indexes 3 and 4 enable pnl_neuter_date, and the selected index
			// itself is saved as @sex.
			this.cbbx_sex.Items.AddRange(new object[] { "不明", "オス", "メス", "オス（去勢）", "メス（避妊）" });
			// Index 0 is the blank entry for a living pet; cbbx_dead_SelectedIndexChanged treats
			// any index above 0 as dead.
			this.cbbx_dead.Items.AddRange(new object[] { "", "死亡", "行方不明" });
			this.cbbx_kind.Items.AddRange(global::w.ClinicSettings.GetPetKindNameList().ToArray());
			// The same range test as in btn_ok_Click, so both agree on edit versus add.
			if (this.m_edit_index >= 0 && this.m_edit_index < this.m_pets.Count)
			{
				global::w.PetRecord pet = this.m_pets[this.m_edit_index];
				this.m_breed.m_id = pet.aao;
				this.tbx_petname.Text = pet.c;
				this.tbx_petname_kana.Text = pet.g;
				this.tbx_birthday.Text = pet.F;
				this.cbbx_kind.Text = pet.Q;
				this.cbbx_breed.Text = pet.aau;
				// A stored value outside the list falls back to index 0; for example, aat = 7 with
				// five items selects 不明.
				this.cbbx_sex.SelectedIndex = pet.aat >= 0 && pet.aat < this.cbbx_sex.Items.Count ? pet.aat : 0;
				this.m_taboo = pet.abc ?? "";
				this.m_karte_no_new = pet.aao;
			}
			else
			{
				// A new pet gets the next karte number. That number becomes the breed id, is shown
				// on the confirmation page, and is inserted as @karte.
				this.m_karte_no_new = this.funcNextKarteNo(this.m_breed_list, this.m_species);
				this.m_breed.m_id = this.m_karte_no_new;
				this.cbbx_sex.SelectedIndex = 0;
				this.tbx_firstvisit.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
			}
			this.lbl_kartenumber_confilm.Text = this.m_karte_no_new;
			this.lbl_custnumber_confirm.Text = this.m_cust.mf;
			this.lbl_custname_confilm.Text = this.m_cust.x + " " + this.m_cust.mh;
			// Called after tbx_birthday is filled so the age is computed from the loaded birthday.
			this.DispTaboo();
			this.DispAge();
			this.TabControl1.SelectedTab = this.TabPage3;
		}

		// 年齢（歳・か月）
		private string[] CalcAgeAndMonth(DateTime birthday)
		{
			// The age is counted up to the death date when tbx_deadday holds a valid date,
			// otherwise up to today.
			DateTime until = Information.IsDate(this.tbx_deadday.Text) ? Conversions.ToDate(this.tbx_deadday.Text) : DateAndTime.Today;
			// Example: born on the 20th of month 8, counted to the 10th of month 3 eight years
			// later, gives 8*12 + 3 - 8 = 91. The day 10 is before 20, so the next step makes it
			// 90.
			int months = (until.Year - birthday.Year) * 12 + until.Month - birthday.Month;
			if (until.Day < birthday.Day)
			{
				months--;
			}
			// A birthday after the end date would give a negative count, so it is shown as 0 years
			// 0 months.
			if (months < 0)
			{
				months = 0;
			}
			// Whole years and leftover months; 90 months gives "7" and "6".
			return new string[] { Conversions.ToString(months / 12), Conversions.ToString(months % 12) };
		}

		private void DispAge()
		{
			if (!Information.IsDate(this.tbx_birthday.Text))
			{
				this.tbx_age.Text = "";
				return;
			}
			string[] age = this.CalcAgeAndMonth(Conversions.ToDate(this.tbx_birthday.Text));
			this.tbx_age.Text = age[0] + "歳" + age[1] + "か月";
		}

		private bool IsPetNameSizeOk()
		{
			// The limit is on the count GetByteSizeFromString returns, not on characters: 40 or
			// less passes.
			return global::w.EtcFunction.GetByteSizeFromString(this.tbx_petname.Text) <= 40;
		}

		/// <summary>
		/// Clears only the name, kana, birthday, kind, breed and taboo; the other fields keep their
		/// values.
		/// </summary>
		private void ClearEditData()
		{
			this.tbx_petname.Text = "";
			this.tbx_petname_kana.Text = "";
			this.tbx_birthday.Text = "";
			this.cbbx_kind.Text = "";
			this.cbbx_breed.Text = "";
			this.m_taboo = "";
		}

		// 画像編集ソフトが終わったら、書き出された画像を顔写真にする
		private void CallWaitProc_Idle(object sender, EventArgs e)
		{
			// Idle fires repeatedly, so the handler detaches itself first to run once per wait.
			Application.Idle -= this.CallWaitProc_Idle;
			this.Cursor = Cursors.Default;
			this.m_proc = null;
			// If no file exists under m_tmpfilename in the temp folder, the face group and path
			// stay unchanged.
			string path = Path.Combine(Path.GetTempPath(), this.m_tmpfilename);
			if (File.Exists(path))
			{
				this.m_faceimage_filepath = path;
				this.pbx_face.Image = global::w.EtcFunction.CreateImage(path);
				this.grpbox_face.Visible = true;
			}
		}

		// OK：ペットを登録・更新する
		private void btn_ok_Click(object sender, EventArgs e)
		{
			if (this.tbx_petname.Text.Trim().Length == 0)
			{
				MessageBox.Show("ペットの名前を入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				this.tbx_petname.Focus();
				return;
			}
			if (!this.CheckPetName())
			{
				return;
			}
			// Decided with the same range test as the Load handler; the flag picks the SQL and the
			// parameters added below.
			bool editing = this.m_edit_index >= 0 && this.m_edit_index < this.m_pets.Count;
			string sql;
			if (editing)
			{
				// The update matches the record by the edited pet's w value, bound as @id.
				sql = "UPDATE " + global::w.ac.TBL_PETDATA + " SET " + global::g.kk.yhn() + " = @name, " + global::g.kk.yks() + " = @kana, "
					+ global::g.kk.yld() + " = @birthday, " + global::g.kk.ykw() + " = @sex, " + global::g.kk.yku() + " = @kind, "
					+ global::g.kk.ykv() + " = @breed, " + global::g.kk.ykk() + " = @taboo WHERE " + global::g.kk.yha() + " = @id";
			}
			else
			{
				// An insert also stores the customer's w and mf values and the new karte number,
				// which an update never changes.
				sql = "INSERT INTO " + global::w.ac.TBL_PETDATA + " (" + global::g.kk.abrv() + ", " + global::g.kk.aauf() + ", " + global::g.kk.yhm() + ", "
					+ global::g.kk.yhn() + ", " + global::g.kk.yks() + ", " + global::g.kk.yld() + ", " + global::g.kk.ykw() + ", "
					+ global::g.kk.yku() + ", " + global::g.kk.ykv() + ", " + global::g.kk.ykk() + ") VALUES (@cust, @custno, @karte, @name, @kana, @birthday, @sex, @kind, @breed, @taboo)";
			}
			try
			{
				// The using block closes the connection even when the command throws. On failure,
				// the message box and return leave the dialog open and the flags unchanged.
				using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					SqlCommand command = new SqlCommand(sql, connection);
					command.Parameters.AddWithValue("@name", this.tbx_petname.Text.Trim());
					command.Parameters.AddWithValue("@kana", this.tbx_petname_kana.Text.Trim());
					command.Parameters.AddWithValue("@birthday", this.tbx_birthday.Text.Trim());
					// SelectedIndex is -1 when nothing is chosen; Math.Max stores 0 instead.
					command.Parameters.AddWithValue("@sex", Math.Max(0, this.cbbx_sex.SelectedIndex));
					command.Parameters.AddWithValue("@kind", this.cbbx_kind.Text.Trim());
					command.Parameters.AddWithValue("@breed", this.cbbx_breed.Text.Trim());
					command.Parameters.AddWithValue("@taboo", this.m_taboo ?? "");
					if (editing)
					{
						command.Parameters.AddWithValue("@id", this.m_pets[this.m_edit_index].w);
					}
					else
					{
						command.Parameters.AddWithValue("@cust", this.m_cust.w);
						command.Parameters.AddWithValue("@custno", this.m_cust.mf ?? "");
						command.Parameters.AddWithValue("@karte", this.m_karte_no_new ?? "");
					}
					connection.Open();
					command.ExecuteNonQuery();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("ペット情報を保存できませんでした。" + Constants.vbCrLf + ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			// After a successful save exactly one of the two flags is true: registered for an
			// insert, edited for an update.
			this.is_registered = !editing;
			this.is_edited = editing;
			this.lbl_petname_confilm.Text = this.tbx_petname.Text.Trim();
			this.lbl_type_confilm.Text = this.cbbx_kind.Text;
			this.CloseNotice();
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btn_back_Click(object sender, EventArgs e)
		{
			this.TabControl1.SelectedTab = this.TabPage3;
		}

		// 確認ページのボタン（新規顧客・ペット追加・完了）：ここで閉じ、続きは呼び出し元が行う
		private void btn_Click(object sender, EventArgs e)
		{
			// Close is called without setting DialogResult, so a caller can tell these buttons
			// apart only through lastpush_button.
			this.lastpush_button = (Button)sender;
			this.Close();
		}

		/// <summary>
		/// The same steps as btn_Click.
		/// </summary>
		private void btn_newcust_pet_Click(object sender, EventArgs e)
		{
			this.lastpush_button = (Button)sender;
			this.Close();
		}

		private void TabControl1_KeyDown(object sender, KeyEventArgs e)
		{
			// Escape takes the same path as a click on the cancel button, and Handled stops the
			// tab control from processing the key itself.
			if (e.KeyCode == Keys.Escape)
			{
				e.Handled = true;
				this.btn_cancel_Click(sender, EventArgs.Empty);
			}
		}

		private void tbx_petname_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				e.Handled = true;
				// Enter moves focus forward in tab order, wrapping at the end, instead of being
				// typed.
				this.SelectNextControl((Control)sender, true, true, true, true);
			}
		}

		private void tbx_petname_kana_TextChanged(object sender, EventArgs e)
		{
			bool valid = true;
			foreach (char c in this.tbx_petname_kana.Text)
			{
				// The allowed characters are ASCII and full-width spaces, both long-vowel marks,
				// and the hiragana, full-width katakana and half-width katakana ranges. For
				// example, "ぽち" passes while "Pochi" shows the warning, and empty text passes.
				if (!(c == ' ' || c == '　' || c == 'ー' || c == 'ｰ' || (c >= 'ぁ' && c <= 'ゖ') || (c >= 'ァ' && c <= 'ヺ') || (c >= 'ｦ' && c <= 'ﾟ')))
				{
					valid = false;
					break;
				}
			}
			this.lbl_warn_petnamekana.Visible = !valid;
		}

		// 種類が変わったら品種・毛色の一覧を入れ替える
		private void cbbx_kind_TextChanged(object sender, EventArgs e)
		{
			// The breed and hair-colour choices are rebuilt from the kind's text on every change,
			// including each typed character.
			this.cbbx_breed.Items.Clear();
			this.cbbx_breed.Items.AddRange(global::w.ClinicSettings.GetPetBreedList(this.cbbx_kind.Text).ToArray());
			this.cbbx_haircolor.Items.Clear();
			this.cbbx_haircolor.Items.AddRange(global::w.ClinicSettings.GetPetHairColorList(this.cbbx_kind.Text).ToArray());
		}

		private void cbbx_sex_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Only index 3 or 4 enables the neuter date.
			this.pnl_neuter_date.Enabled = this.cbbx_sex.SelectedIndex >= 3;
		}

		private void cbbx_dead_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Choosing the blank entry also clears the death date, so the next age calculation
			// counts to today.
			bool dead = this.cbbx_dead.SelectedIndex > 0;
			this.pnl_deadday.Enabled = dead;
			this.lbl_isdead.Visible = dead;
			if (!dead)
			{
				this.tbx_deadday.Text = "";
			}
		}

		private void cbbx_ins_corp_SelectedIndexChanged(object sender, EventArgs e)
		{
			// A plan chosen for the previous company is cleared when the company changes.
			this.cbbx_ins_plan.Text = "";
		}

		// 日付の入力：カレンダー・今日・ダブルクリック
		private void btn_birthday_calender_Click(object sender, EventArgs e) { this.show_calender(this.tbx_birthday); }
		private void btn_firstvisit_calender_Click(object sender, EventArgs e) { this.show_calender(this.tbx_firstvisit); }
		private void btn_rabies_calender_Click(object sender, EventArgs e) { this.show_calender(this.tbx_kyoken_date); }
		private void btn_deadday_calender_Click(object sender, EventArgs e) { this.show_calender(this.tbx_deadday); }
		private void btn_neuter_date_calendar_Click(object sender, EventArgs e) { this.show_calender(this.tbx_neuter_date); }
		private void btn_embed_date_calendar_Click(object sender, EventArgs e) { this.show_calender(this.tbx_microchip_embed_date); }
		private void btn_ins_limitdate_Click(object sender, EventArgs e) { this.show_calender(this.tbx_ins_limitdate); }
		private void btn_userdef1_date_Click(object sender, EventArgs e) { this.show_calender(this.tbx_userdef1_date); }
		private void btn_userdef2_date_Click(object sender, EventArgs e) { this.show_calender(this.tbx_userdef2_date); }

		/// <summary>
		/// Uses the same format string as ReformatDate, so a date set here passes that check
		/// unchanged.
		/// </summary>
		private void SetToday(TextBox box)
		{
			box.Text = DateAndTime.Today.ToString((string)global::g.kk.ydn());
		}

		private void btn_firstvisit_today_Click(object sender, EventArgs e) { this.SetToday(this.tbx_firstvisit); }
		private void btn_deadday_today_Click(object sender, EventArgs e) { this.SetToday(this.tbx_deadday); }
		private void tbx_birthday_DoubleClick(object sender, EventArgs e) { this.show_calender(this.tbx_birthday); }
		private void tbx_firstvisit_DoubleClick(object sender, EventArgs e) { this.show_calender(this.tbx_firstvisit); }
		private void tbx_kyoken_date_DoubleClick(object sender, EventArgs e) { this.show_calender(this.tbx_kyoken_date); }
		private void tbx_deadday_DoubleClick(object sender, EventArgs e) { this.show_calender(this.tbx_deadday); }
		private void tbx_neuter_date_DoubleClick(object sender, EventArgs e) { this.show_calender(this.tbx_neuter_date); }

		/// <summary>
		/// Each Enter handler saves the text so the matching Leave handler can restore it if the
		/// edit is not a date.
		/// </summary>
		private void tbx_birthday_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_text = this.tbx_birthday.Text; }
		private void tbx_firstvisit_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_firstvisit = this.tbx_firstvisit.Text; }
		private void tbx_kyoken_date_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_kyoken_date = this.tbx_kyoken_date.Text; }
		private void tbx_deadday_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_deadday = this.tbx_deadday.Text; }
		private void tbx_neuter_date_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_date = this.tbx_neuter_date.Text; }
		private void tbx_ins_limitdate_Enter(object sender, EventArgs e) { this.SetEnterColor(sender, e); this.m_prev_ins_limitdate = this.tbx_ins_limitdate.Text; }
		private void tbx_ins_limitdate_TextChanged(object sender, EventArgs e) { }

		// 日付の書式（正しくなければ入力前に戻す）
		private void ReformatDate(TextBox box, string previous)
		{
			// An empty box is allowed and left empty.
			if (box.Text.Length == 0)
			{
				return;
			}
			if (Information.IsDate(box.Text))
			{
				// A valid date is rewritten in one fixed format.
				box.Text = Conversions.ToDate(box.Text).ToString((string)global::g.kk.ydn());
			}
			else
			{
				// An invalid entry, such as "abc", is replaced by the text from before the edit,
				// and focus returns to the box.
				box.Text = previous;
				box.Focus();
			}
		}

		/// <summary>
		/// DispAge runs after ReformatDate so the age uses the normalised or restored birthday.
		/// </summary>
		private void tbx_birthday_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); this.ReformatDate(this.tbx_birthday, this.m_prev_text); this.DispAge(); }
		private void tbx_neuter_date_Leave(object sender, EventArgs e) { this.SetLeaveColor(sender, e); this.ReformatDate(this.tbx_neuter_date, this.m_prev_date); }

		// メモの文字色
		private void lbl_pencolor_Click(object sender, EventArgs e)
		{
			// Each colour label's own ForeColor becomes the colour of the selected memo text.
			this.rtbx_pet_memo.SelectionColor = ((Label)sender).ForeColor;
			this.rtbx_pet_memo.Focus();
		}

		// 顔写真の登録をやめる
		private void btn_face_cancel_Click(object sender, EventArgs e)
		{
			// Clears the path and the registered flag together with the picture, so nothing from
			// the discarded image is kept.
			this.m_faceimage_filepath = "";
			this.is_faceimage_registered = false;
			this.pbx_face.Image = null;
			this.grpbox_face.Visible = false;
		}

		// 資料（Word・Excel）
		private void OpenDocument(string path)
		{
			// A missing file, or the empty Tag left by a delete button, opens nothing.
			if (File.Exists(path))
			{
				System.Diagnostics.Process.Start(path);
			}
		}

		private void pbx_word_Click(object sender, EventArgs e) { this.OpenDocument(Conversions.ToString(this.pbx_word.Tag)); }
		private void pbx_execl_Click(object sender, EventArgs e) { this.OpenDocument(Conversions.ToString(this.pbx_execl.Tag)); }

		private void btn_datadoc_regist_Click(object sender, EventArgs e)
		{
			using (OpenFileDialog dialog = new OpenFileDialog())
			{
				dialog.Filter = "Word/Excel|*.doc;*.docx;*.xls;*.xlsx";
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				// Every chosen file is added to m_file_list, including one that a later choice
				// replaces in the same slot.
				this.m_file_list.Add(dialog.FileName);
				string extension = Path.GetExtension(dialog.FileName).ToLower();
				// Extensions starting with ".doc" cover both .doc and .docx; any other extension,
				// such as .xls or .xlsx, goes to the Excel slot.
				if (extension.StartsWith(".doc"))
				{
					this.pbx_word.Tag = dialog.FileName;
					this.is_word_registered = true;
					this.is_word_del = false;
				}
				else
				{
					this.pbx_execl.Tag = dialog.FileName;
					this.is_excel_registered = true;
					this.is_excel_del = false;
				}
			}
		}

		private void btn_word_del_Click(object sender, EventArgs e)
		{
			// The emptied Tag makes a later click on the picture open nothing.
			this.pbx_word.Tag = "";
			this.is_word_del = true;
			this.is_word_registered = false;
		}

		private void btn_excel_del_Click(object sender, EventArgs e)
		{
			this.pbx_execl.Tag = "";
			this.is_excel_del = true;
			this.is_excel_registered = false;
		}

		// Tカードのペット番号
		private void tbx_tcard_pet_id_Leave(object sender, EventArgs e)
		{
			this.SetLeaveColor(sender, e);
		}

		private void tbx_tcard_pet_id_TextChanged(object sender, EventArgs e)
		{
			// The display label mirrors the typed text, and any duplicate warning is hidden again
			// on each edit.
			this.lbl_tcard_pet_id_disp.Text = this.tbx_tcard_pet_id.Text;
			this.lbl_tcard_warn_pet_id_dupe.Visible = false;
		}
	}
}
