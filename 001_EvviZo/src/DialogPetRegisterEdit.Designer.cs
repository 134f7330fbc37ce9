using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using C1.Win.C1Sizer;
using VisitorDataSet = EvviZo.FormReceptionEpark.VisitorDataSet;
using global::w;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPetRegisterEdit : Form
	{
		public static readonly int MODE_NEW = 0;

		public static readonly int MODE_ADD = 1;

		public static readonly int MODE_EDIT = 2;

		private static readonly int TAB_PET_REGIST = 0;

		private static readonly int TAB_CONFIRM = 1;

		private static readonly int TAB_CONFIRM_PET = 2;

		public static readonly int MAX_PETNAME = 28;

		private IContainer components;

		[AccessedThroughProperty("Timer1")]
		private System.Windows.Forms.Timer _Timer1;

		[AccessedThroughProperty("TabControl1")]
		private TabControl _TabControl1;

		[AccessedThroughProperty("TabPage3")]
		private TabPage _TabPage3;

		[AccessedThroughProperty("pnl_pet_regist")]
		private Panel _pnl_pet_regist;

		[AccessedThroughProperty("lbl_dead")]
		private Label _lbl_dead;

		[AccessedThroughProperty("grpbox_face")]
		private GroupBox _grpbox_face;

		[AccessedThroughProperty("Label54")]
		private Label _Label54;

		[AccessedThroughProperty("btn_face_cancel")]
		private Button _btn_face_cancel;

		[AccessedThroughProperty("btn_face_regisit")]
		private Button _btn_face_regisit;

		[AccessedThroughProperty("pbx_face")]
		private PictureBox _pbx_face;

		[AccessedThroughProperty("grpbox_deadday")]
		private GroupBox _grpbox_deadday;

		[AccessedThroughProperty("cbbx_dead")]
		private ComboBox _cbbx_dead;

		[AccessedThroughProperty("tbx_deadday")]
		private TextBox _tbx_deadday;

		[AccessedThroughProperty("btn_deadday_calender")]
		private Button _btn_deadday_calender;

		[AccessedThroughProperty("lbl_deadday")]
		private Label _lbl_deadday;

		[AccessedThroughProperty("lbl_isdead")]
		private Label _lbl_isdead;

		[AccessedThroughProperty("tbx_kyoken_date")]
		private TextBox _tbx_kyoken_date;

		[AccessedThroughProperty("tbx_birthday")]
		private TextBox _tbx_birthday;

		[AccessedThroughProperty("tbx_firstvisit")]
		private TextBox _tbx_firstvisit;

		[AccessedThroughProperty("btn_firstvisit_calender")]
		private Button _btn_firstvisit_calender;

		[AccessedThroughProperty("btn_birthday_calender")]
		private Button _btn_birthday_calender;

		[AccessedThroughProperty("btn_rabies_calender")]
		private Button _btn_rabies_calender;

		[AccessedThroughProperty("tbx_age")]
		private TextBox _tbx_age;

		[AccessedThroughProperty("rtbx_pet_memo")]
		private RichTextBox _rtbx_pet_memo;

		[AccessedThroughProperty("lbl_pencolor_pink")]
		private Label _lbl_pencolor_pink;

		[AccessedThroughProperty("lbl_pencolor_blue")]
		private Label _lbl_pencolor_blue;

		[AccessedThroughProperty("lbl_pencolor_green")]
		private Label _lbl_pencolor_green;

		[AccessedThroughProperty("lbl_pencolor_orange")]
		private Label _lbl_pencolor_orange;

		[AccessedThroughProperty("lbl_pencolor_red")]
		private Label _lbl_pencolor_red;

		[AccessedThroughProperty("lbl_pencolor_black")]
		private Label _lbl_pencolor_black;

		[AccessedThroughProperty("Label45")]
		private Label _Label45;

		[AccessedThroughProperty("Label41")]
		private Label _Label41;

		[AccessedThroughProperty("cbbx_dietary")]
		private ComboBox _cbbx_dietary;

		[AccessedThroughProperty("cbbx_likefood")]
		private ComboBox _cbbx_likefood;

		[AccessedThroughProperty("cbbx_feedlot")]
		private ComboBox _cbbx_feedlot;

		[AccessedThroughProperty("cbbx_character")]
		private ComboBox _cbbx_character;

		[AccessedThroughProperty("cbbx_haircolor")]
		private ComboBox _cbbx_haircolor;

		[AccessedThroughProperty("cbbx_breed")]
		private ComboBox _cbbx_breed;

		[AccessedThroughProperty("cbbx_build")]
		private ComboBox _cbbx_build;

		[AccessedThroughProperty("cbbx_sex")]
		private ComboBox _cbbx_sex;

		[AccessedThroughProperty("cbbx_kind")]
		private ComboBox _cbbx_kind;

		[AccessedThroughProperty("tbx_weight")]
		private TextBox _tbx_weight;

		[AccessedThroughProperty("tbx_petname_kana")]
		private TextBox _tbx_petname_kana;

		[AccessedThroughProperty("tbx_kyoken_chipid")]
		private TextBox _tbx_kyoken_chipid;

		[AccessedThroughProperty("tbx_kyoken_no")]
		private TextBox _tbx_kyoken_no;

		[AccessedThroughProperty("tbx_petname")]
		private TextBox _tbx_petname;

		[AccessedThroughProperty("Label55")]
		private Label _Label55;

		[AccessedThroughProperty("Label48")]
		private Label _Label48;

		[AccessedThroughProperty("Label40")]
		private Label _Label40;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("lbl_title_petregist")]
		private Label _lbl_title_petregist;

		[AccessedThroughProperty("LabelEx3")]
		private LabelEx _LabelEx3;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label28")]
		private Label _Label28;

		[AccessedThroughProperty("Label30")]
		private Label _Label30;

		[AccessedThroughProperty("lbl_neuter_date")]
		private Label _lbl_neuter_date;

		[AccessedThroughProperty("Label32")]
		private Label _Label32;

		[AccessedThroughProperty("Label33")]
		private Label _Label33;

		[AccessedThroughProperty("Label39")]
		private Label _Label39;

		[AccessedThroughProperty("Label38")]
		private Label _Label38;

		[AccessedThroughProperty("Label34")]
		private Label _Label34;

		[AccessedThroughProperty("Label44")]
		private Label _Label44;

		[AccessedThroughProperty("Label35")]
		private Label _Label35;

		[AccessedThroughProperty("Label43")]
		private Label _Label43;

		[AccessedThroughProperty("Label42")]
		private Label _Label42;

		[AccessedThroughProperty("Label36")]
		private Label _Label36;

		[AccessedThroughProperty("TabPage4")]
		private TabPage _TabPage4;

		[AccessedThroughProperty("Label57")]
		private Label _Label57;

		[AccessedThroughProperty("Label56")]
		private Label _Label56;

		[AccessedThroughProperty("Label50")]
		private Label _Label50;

		[AccessedThroughProperty("lbl_petname_confilm")]
		private Label _lbl_petname_confilm;

		[AccessedThroughProperty("lbl_type_confilm")]
		private Label _lbl_type_confilm;

		[AccessedThroughProperty("lbl_custname_confilm")]
		private Label _lbl_custname_confilm;

		[AccessedThroughProperty("lbl_kartenumber_confilm")]
		private Label _lbl_kartenumber_confilm;

		[AccessedThroughProperty("lbl_custnumber_confirm")]
		private Label _lbl_custnumber_confirm;

		[AccessedThroughProperty("Label52")]
		private Label _Label52;

		[AccessedThroughProperty("Label49")]
		private Label _Label49;

		[AccessedThroughProperty("Label51")]
		private Label _Label51;

		[AccessedThroughProperty("Label37")]
		private Label _Label37;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("Label46")]
		private Label _Label46;

		[AccessedThroughProperty("LabelEx4")]
		private LabelEx _LabelEx4;

		[AccessedThroughProperty("pnl_confirmbuttons")]
		private PanelEx _pnl_confirmbuttons;

		[AccessedThroughProperty("btn_newcust")]
		private Button _btn_newcust;

		[AccessedThroughProperty("btn_addpet")]
		private Button _btn_addpet;

		[AccessedThroughProperty("btn_complete")]
		private Button _btn_complete;

		[AccessedThroughProperty("TabPage5")]
		private TabPage _TabPage5;

		[AccessedThroughProperty("Label58")]
		private Label _Label58;

		[AccessedThroughProperty("Label59")]
		private Label _Label59;

		[AccessedThroughProperty("Label60")]
		private Label _Label60;

		[AccessedThroughProperty("lbl_petname_confilm_pet")]
		private Label _lbl_petname_confilm_pet;

		[AccessedThroughProperty("lbl_type_confilm_pet")]
		private Label _lbl_type_confilm_pet;

		[AccessedThroughProperty("lbl_custname_confilm_pet")]
		private Label _lbl_custname_confilm_pet;

		[AccessedThroughProperty("lbl_kartenumber_confilm_pet")]
		private Label _lbl_kartenumber_confilm_pet;

		[AccessedThroughProperty("lbl_custnumber_confirm_pet")]
		private Label _lbl_custnumber_confirm_pet;

		[AccessedThroughProperty("Label66")]
		private Label _Label66;

		[AccessedThroughProperty("Label68")]
		private Label _Label68;

		[AccessedThroughProperty("Label69")]
		private Label _Label69;

		[AccessedThroughProperty("Label70")]
		private Label _Label70;

		[AccessedThroughProperty("Panel3")]
		private Panel _Panel3;

		[AccessedThroughProperty("Label47")]
		private Label _Label47;

		[AccessedThroughProperty("LabelEx5")]
		private LabelEx _LabelEx5;

		[AccessedThroughProperty("pnl_confirmbuttons_pet")]
		private PanelEx _pnl_confirmbuttons_pet;

		[AccessedThroughProperty("btn_newcust_pet")]
		private Button _btn_newcust_pet;

		[AccessedThroughProperty("btn_addpet_pet")]
		private Button _btn_addpet_pet;

		[AccessedThroughProperty("btn_complete_pet")]
		private Button _btn_complete_pet;

		[AccessedThroughProperty("cbx_visitregist_pet")]
		private CheckBox _cbx_visitregist_pet;

		[AccessedThroughProperty("Panel4")]
		private Panel _Panel4;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_back")]
		private Button _btn_back;

		[AccessedThroughProperty("lbl_shootdate")]
		private Label _lbl_shootdate;

		[AccessedThroughProperty("lbl_registdate")]
		private Label _lbl_registdate;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("rbtn_discounttype_2")]
		private RadioButton _rbtn_discounttype_2;

		[AccessedThroughProperty("rbtn_discounttype_1")]
		private RadioButton _rbtn_discounttype_1;

		[AccessedThroughProperty("rbtn_discounttype_none")]
		private RadioButton _rbtn_discounttype_none;

		[AccessedThroughProperty("Label61")]
		private Label _Label61;

		[AccessedThroughProperty("tbx_userdef2_date")]
		private TextBox _tbx_userdef2_date;

		[AccessedThroughProperty("tbx_userdef2_name")]
		private TextBox _tbx_userdef2_name;

		[AccessedThroughProperty("tbx_userdef1_date")]
		private TextBox _tbx_userdef1_date;

		[AccessedThroughProperty("tbx_userdef1_name")]
		private TextBox _tbx_userdef1_name;

		[AccessedThroughProperty("lbl_userdef_date2")]
		private Label _lbl_userdef_date2;

		[AccessedThroughProperty("lbl_userdef_item2")]
		private Label _lbl_userdef_item2;

		[AccessedThroughProperty("lbl_userdef_date1")]
		private Label _lbl_userdef_date1;

		[AccessedThroughProperty("lbl_userdef_item1")]
		private Label _lbl_userdef_item1;

		[AccessedThroughProperty("GroupBox3")]
		private GroupBox _GroupBox3;

		[AccessedThroughProperty("GroupBox2")]
		private GroupBox _GroupBox2;

		[AccessedThroughProperty("tbx_ins_limitdate")]
		private TextBox _tbx_ins_limitdate;

		[AccessedThroughProperty("tbx_ins_no")]
		private TextBox _tbx_ins_no;

		[AccessedThroughProperty("Label63")]
		private Label _Label63;

		[AccessedThroughProperty("Label62")]
		private Label _Label62;

		[AccessedThroughProperty("Label73")]
		private Label _Label73;

		[AccessedThroughProperty("Label72")]
		private Label _Label72;

		[AccessedThroughProperty("lbl_warn_petnamekana")]
		private Label _lbl_warn_petnamekana;

		[AccessedThroughProperty("lbl_warn_petnamesize")]
		private Label _lbl_warn_petnamesize;

		[AccessedThroughProperty("gbx_datadocument")]
		private GroupBox _gbx_datadocument;

		[AccessedThroughProperty("pbx_execl")]
		private PictureBox _pbx_execl;

		[AccessedThroughProperty("pbx_word")]
		private PictureBox _pbx_word;

		[AccessedThroughProperty("lbl_execl")]
		private Label _lbl_execl;

		[AccessedThroughProperty("lbl_word")]
		private Label _lbl_word;

		[AccessedThroughProperty("btn_datadoc_regist")]
		private Button _btn_datadoc_regist;

		[AccessedThroughProperty("btn_word_del")]
		private Button _btn_word_del;

		[AccessedThroughProperty("btn_excel_del")]
		private Button _btn_excel_del;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("btn_taboo_regist")]
		private Button _btn_taboo_regist;

		[AccessedThroughProperty("gbx_taboo")]
		private GroupBox _gbx_taboo;

		[AccessedThroughProperty("lbl_taboo5")]
		private Label _lbl_taboo5;

		[AccessedThroughProperty("lbl_taboo4")]
		private Label _lbl_taboo4;

		[AccessedThroughProperty("lbl_taboo3")]
		private Label _lbl_taboo3;

		[AccessedThroughProperty("lbl_taboo2")]
		private Label _lbl_taboo2;

		[AccessedThroughProperty("lbl_taboo")]
		private Label _lbl_taboo;

		[AccessedThroughProperty("PanelEx1")]
		private PanelEx _PanelEx1;

		[AccessedThroughProperty("cbbx_ins_plan")]
		private ComboBox _cbbx_ins_plan;

		[AccessedThroughProperty("cbbx_ins_corp")]
		private ComboBox _cbbx_ins_corp;

		[AccessedThroughProperty("btn_userdef2_date")]
		private Button _btn_userdef2_date;

		[AccessedThroughProperty("btn_userdef1_date")]
		private Button _btn_userdef1_date;

		[AccessedThroughProperty("btn_ins_limitdate")]
		private Button _btn_ins_limitdate;

		[AccessedThroughProperty("btn_firstvisit_today")]
		private Button _btn_firstvisit_today;

		[AccessedThroughProperty("TextBoxDummy")]
		private TextBox _TextBoxDummy;

		[AccessedThroughProperty("pnl_deadday")]
		private Panel _pnl_deadday;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("pnl_kyoken")]
		private Panel _pnl_kyoken;

		[AccessedThroughProperty("btn_deadday_today")]
		private Button _btn_deadday_today;

		[AccessedThroughProperty("tbx_kyoken_features")]
		private TextBox _tbx_kyoken_features;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("cbx_reception")]
		private CheckBox _cbx_reception;

		[AccessedThroughProperty("Panel5")]
		private Panel _Panel5;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("lbl_warn_kyoken_no")]
		private Label _lbl_warn_kyoken_no;

		[AccessedThroughProperty("Panel6")]
		private Panel _Panel6;

		[AccessedThroughProperty("C1SizerLight1")]
		private C1SizerLight _C1SizerLight1;

		[AccessedThroughProperty("pnl_tcard")]
		private Panel _pnl_tcard;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("tbx_tcard_pet_id")]
		private TextBox _tbx_tcard_pet_id;

		[AccessedThroughProperty("lbl_tcard_member_id")]
		private Label _lbl_tcard_member_id;

		[AccessedThroughProperty("lbl_tcard_pet_id_disp")]
		private Label _lbl_tcard_pet_id_disp;

		[AccessedThroughProperty("lbl_tcard_warn_pet_id_dupe")]
		private Label _lbl_tcard_warn_pet_id_dupe;

		[AccessedThroughProperty("Label8")]
		private Label _Label8;

		[AccessedThroughProperty("tbx_neuter_date")]
		private TextBox _tbx_neuter_date;

		[AccessedThroughProperty("btn_neuter_date_calendar")]
		private Button _btn_neuter_date_calendar;

		[AccessedThroughProperty("pnl_neuter_date")]
		private Panel _pnl_neuter_date;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("Label10")]
		private Label _Label10;

		[AccessedThroughProperty("Label11")]
		private Label _Label11;

		[AccessedThroughProperty("Label12")]
		private Label _Label12;

		[AccessedThroughProperty("tbx_microchip_embed_date")]
		private TextBox _tbx_microchip_embed_date;

		[AccessedThroughProperty("btn_embed_date_calendar")]
		private Button _btn_embed_date_calendar;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		public int mode;

		public bool is_registered = false;

		public bool is_edited = false;

		public string lastvisit;

		public string m_karte_no_new;

		internal SpeciesItemRef m_species;

		internal BreedItemRef m_breed;

		internal List<BreedItemRef> m_breed_list;

		private float m_scale;

		private List<string[]> m_item_list1;

		private List<string[]> m_item_list2;

		private List<string[]> m_item_list3;

		private List<string[]> m_item_list4;

		private List<int> m_id_list;

		private int m_selected_index;

		private List<string> m_string_list;

		private VisitorDataSet m_ds_visitor;

		public List<VisitorDataSet> ds_visitor_list;

		private DataTable m_dt_data = null;

		private Point m_location;

		private int m_count = 0;

		internal bool m_flag = false;

		private string m_prev_text = "";

		private string m_prev_firstvisit = "";

		private string m_prev_kyoken_date = "";

		private string m_prev_deadday = "";

		[AccessedThroughProperty("frm_calendar")]
		private FormCalendar _frm_calendar;

		private bool m_is_mousedown;

		private string m_text_value = "";

		public Button lastpush_button = null;

		[AccessedThroughProperty("m_proc")]
		private Process _m_proc;

		private string m_tmpfilename = "";

		public string m_faceimage_filepath = "";

		public bool is_faceimage_registered = false;

		private List<string> m_file_list;

		public bool is_word_registered = false;

		public bool is_excel_registered = false;

		public bool is_word_del = false;

		public bool is_excel_del = false;

		private string m_taboo = "";

		private string m_prev_ins_limitdate = "";

		private Dictionary<int, int> m_index_map;

		private Dictionary<int, string> m_name_map;

		private string m_value;

		private string m_prev_date = "";

		private string m_prev_embed_date = "";

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			checked
			{
				try
				{
					if (disposing && this.components != null)
					{
						this.components.Dispose();
					}
				}
				finally
				{
					base.Dispose(disposing);
				}
			}
		}

		internal virtual System.Windows.Forms.Timer Timer1
		{
			get
			{
				return this._Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Timer1 = value;
			}
		}

		internal virtual TabControl TabControl1
		{
			get
			{
				return this._TabControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler value2 = TabControl1_KeyDown;
				if (this._TabControl1 != null)
				{
					this._TabControl1.KeyDown -= value2;
				}
				this._TabControl1 = value;
				if (this._TabControl1 != null)
				{
					this._TabControl1.KeyDown += value2;
				}
			}
		}

		internal virtual TabPage TabPage3
		{
			get
			{
				return this._TabPage3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TabPage3 = value;
			}
		}

		internal virtual Panel pnl_pet_regist
		{
			get
			{
				return this._pnl_pet_regist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_pet_regist = value;
			}
		}

		internal virtual Label lbl_dead
		{
			get
			{
				return this._lbl_dead;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_dead = value;
			}
		}

		internal virtual GroupBox grpbox_face
		{
			get
			{
				return this._grpbox_face;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._grpbox_face = value;
			}
		}

		internal virtual Label Label54
		{
			get
			{
				return this._Label54;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label54 = value;
			}
		}

		internal virtual Button btn_face_cancel
		{
			get
			{
				return this._btn_face_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_face_cancel_Click;
				if (this._btn_face_cancel != null)
				{
					this._btn_face_cancel.Click -= value2;
				}
				this._btn_face_cancel = value;
				if (this._btn_face_cancel != null)
				{
					this._btn_face_cancel.Click += value2;
				}
			}
		}

		internal virtual Button btn_face_regisit
		{
			get
			{
				return this._btn_face_regisit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_face_regisit_Click;
				if (this._btn_face_regisit != null)
				{
					this._btn_face_regisit.Click -= value2;
				}
				this._btn_face_regisit = value;
				if (this._btn_face_regisit != null)
				{
					this._btn_face_regisit.Click += value2;
				}
			}
		}

		internal virtual PictureBox pbx_face
		{
			get
			{
				return this._pbx_face;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				DragEventHandler value2 = pbx_face_DragDrop;
				DragEventHandler value3 = Form1_DragEnter;
				if (this._pbx_face != null)
				{
					this._pbx_face.DragDrop -= value2;
					this._pbx_face.DragEnter -= value3;
				}
				this._pbx_face = value;
				if (this._pbx_face != null)
				{
					this._pbx_face.DragDrop += value2;
					this._pbx_face.DragEnter += value3;
				}
			}
		}

		internal virtual GroupBox grpbox_deadday
		{
			get
			{
				return this._grpbox_deadday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._grpbox_deadday = value;
			}
		}

		internal virtual ComboBox cbbx_dead
		{
			get
			{
				return this._cbbx_dead;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_dead_SelectedIndexChanged;
				KeyPressEventHandler value3 = cbbx_dead_KeyPress;
				EventHandler value4 = cbbx_dead_Enter;
				if (this._cbbx_dead != null)
				{
					this._cbbx_dead.SelectedIndexChanged -= value2;
					this._cbbx_dead.KeyPress -= value3;
					this._cbbx_dead.Enter -= value4;
				}
				this._cbbx_dead = value;
				if (this._cbbx_dead != null)
				{
					this._cbbx_dead.SelectedIndexChanged += value2;
					this._cbbx_dead.KeyPress += value3;
					this._cbbx_dead.Enter += value4;
				}
			}
		}

		internal virtual TextBox tbx_deadday
		{
			get
			{
				return this._tbx_deadday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = tbx_deadday_MouseClick;
				EventHandler value3 = tbx_deadday_TextChanged;
				KeyPressEventHandler value4 = tbx_deadday_KeyPress;
				EventHandler value5 = tbx_deadday_DoubleClick;
				EventHandler value6 = tbx_deadday_Leave;
				EventHandler value7 = tbx_deadday_Enter;
				MouseEventHandler value8 = tbx_date_MouseUp;
				MouseEventHandler value9 = tbx_date_MouseDown;
				if (this._tbx_deadday != null)
				{
					this._tbx_deadday.MouseClick -= value2;
					this._tbx_deadday.TextChanged -= value3;
					this._tbx_deadday.KeyPress -= value4;
					this._tbx_deadday.DoubleClick -= value5;
					this._tbx_deadday.Leave -= value6;
					this._tbx_deadday.Enter -= value7;
					this._tbx_deadday.MouseUp -= value8;
					this._tbx_deadday.MouseDown -= value9;
				}
				this._tbx_deadday = value;
				if (this._tbx_deadday != null)
				{
					this._tbx_deadday.MouseClick += value2;
					this._tbx_deadday.TextChanged += value3;
					this._tbx_deadday.KeyPress += value4;
					this._tbx_deadday.DoubleClick += value5;
					this._tbx_deadday.Leave += value6;
					this._tbx_deadday.Enter += value7;
					this._tbx_deadday.MouseUp += value8;
					this._tbx_deadday.MouseDown += value9;
				}
			}
		}

		internal virtual Button btn_deadday_calender
		{
			get
			{
				return this._btn_deadday_calender;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_deadday_calender_Click;
				if (this._btn_deadday_calender != null)
				{
					this._btn_deadday_calender.Click -= value2;
				}
				this._btn_deadday_calender = value;
				if (this._btn_deadday_calender != null)
				{
					this._btn_deadday_calender.Click += value2;
				}
			}
		}

		internal virtual Label lbl_deadday
		{
			get
			{
				return this._lbl_deadday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_deadday = value;
			}
		}

		internal virtual Label lbl_isdead
		{
			get
			{
				return this._lbl_isdead;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_isdead = value;
			}
		}

		internal virtual TextBox tbx_kyoken_date
		{
			get
			{
				return this._tbx_kyoken_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = tbx_kyoken_date_MouseClick;
				KeyPressEventHandler value3 = tbx_kyoken_date_KeyPress;
				EventHandler value4 = tbx_kyoken_date_DoubleClick;
				EventHandler value5 = tbx_kyoken_date_Leave;
				EventHandler value6 = tbx_kyoken_date_Enter;
				MouseEventHandler value7 = tbx_date_MouseUp;
				MouseEventHandler value8 = tbx_date_MouseDown;
				if (this._tbx_kyoken_date != null)
				{
					this._tbx_kyoken_date.MouseClick -= value2;
					this._tbx_kyoken_date.KeyPress -= value3;
					this._tbx_kyoken_date.DoubleClick -= value4;
					this._tbx_kyoken_date.Leave -= value5;
					this._tbx_kyoken_date.Enter -= value6;
					this._tbx_kyoken_date.MouseUp -= value7;
					this._tbx_kyoken_date.MouseDown -= value8;
				}
				this._tbx_kyoken_date = value;
				if (this._tbx_kyoken_date != null)
				{
					this._tbx_kyoken_date.MouseClick += value2;
					this._tbx_kyoken_date.KeyPress += value3;
					this._tbx_kyoken_date.DoubleClick += value4;
					this._tbx_kyoken_date.Leave += value5;
					this._tbx_kyoken_date.Enter += value6;
					this._tbx_kyoken_date.MouseUp += value7;
					this._tbx_kyoken_date.MouseDown += value8;
				}
			}
		}

		internal virtual TextBox tbx_birthday
		{
			get
			{
				return this._tbx_birthday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_birthday_TextChanged;
				EventHandler value3 = tbx_birthday_DoubleClick;
				EventHandler value4 = tbx_birthday_Leave;
				MouseEventHandler value5 = tbx_date_MouseUp;
				MouseEventHandler value6 = tbx_birthday_MouseClick;
				MouseEventHandler value7 = tbx_date_MouseDown;
				EventHandler value8 = tbx_birthday_Enter;
				if (this._tbx_birthday != null)
				{
					this._tbx_birthday.TextChanged -= value2;
					this._tbx_birthday.DoubleClick -= value3;
					this._tbx_birthday.Leave -= value4;
					this._tbx_birthday.MouseUp -= value5;
					this._tbx_birthday.MouseClick -= value6;
					this._tbx_birthday.MouseDown -= value7;
					this._tbx_birthday.Enter -= value8;
				}
				this._tbx_birthday = value;
				if (this._tbx_birthday != null)
				{
					this._tbx_birthday.TextChanged += value2;
					this._tbx_birthday.DoubleClick += value3;
					this._tbx_birthday.Leave += value4;
					this._tbx_birthday.MouseUp += value5;
					this._tbx_birthday.MouseClick += value6;
					this._tbx_birthday.MouseDown += value7;
					this._tbx_birthday.Enter += value8;
				}
			}
		}

		internal virtual TextBox tbx_firstvisit
		{
			get
			{
				return this._tbx_firstvisit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_firstvisit_KeyPress;
				EventHandler value3 = tbx_firstvisit_DoubleClick;
				EventHandler value4 = tbx_firstvisit_Leave;
				EventHandler value5 = tbx_firstvisit_Enter;
				MouseEventHandler value6 = tbx_date_MouseUp;
				MouseEventHandler value7 = tbx_date_MouseDown;
				if (this._tbx_firstvisit != null)
				{
					this._tbx_firstvisit.KeyPress -= value2;
					this._tbx_firstvisit.DoubleClick -= value3;
					this._tbx_firstvisit.Leave -= value4;
					this._tbx_firstvisit.Enter -= value5;
					this._tbx_firstvisit.MouseUp -= value6;
					this._tbx_firstvisit.MouseDown -= value7;
				}
				this._tbx_firstvisit = value;
				if (this._tbx_firstvisit != null)
				{
					this._tbx_firstvisit.KeyPress += value2;
					this._tbx_firstvisit.DoubleClick += value3;
					this._tbx_firstvisit.Leave += value4;
					this._tbx_firstvisit.Enter += value5;
					this._tbx_firstvisit.MouseUp += value6;
					this._tbx_firstvisit.MouseDown += value7;
				}
			}
		}

		internal virtual Button btn_firstvisit_calender
		{
			get
			{
				return this._btn_firstvisit_calender;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_firstvisit_calender_Click;
				if (this._btn_firstvisit_calender != null)
				{
					this._btn_firstvisit_calender.Click -= value2;
				}
				this._btn_firstvisit_calender = value;
				if (this._btn_firstvisit_calender != null)
				{
					this._btn_firstvisit_calender.Click += value2;
				}
			}
		}

		internal virtual Button btn_birthday_calender
		{
			get
			{
				return this._btn_birthday_calender;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_birthday_calender_Click;
				if (this._btn_birthday_calender != null)
				{
					this._btn_birthday_calender.Click -= value2;
				}
				this._btn_birthday_calender = value;
				if (this._btn_birthday_calender != null)
				{
					this._btn_birthday_calender.Click += value2;
				}
			}
		}

		internal virtual Button btn_rabies_calender
		{
			get
			{
				return this._btn_rabies_calender;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_rabies_calender_Click;
				if (this._btn_rabies_calender != null)
				{
					this._btn_rabies_calender.Click -= value2;
				}
				this._btn_rabies_calender = value;
				if (this._btn_rabies_calender != null)
				{
					this._btn_rabies_calender.Click += value2;
				}
			}
		}

		internal virtual TextBox tbx_age
		{
			get
			{
				return this._tbx_age;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_age = value;
			}
		}

		internal virtual RichTextBox rtbx_pet_memo
		{
			get
			{
				return this._rtbx_pet_memo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = rtbx_pet_memo_Leave;
				EventHandler value3 = rtbx_pet_memo_Enter;
				if (this._rtbx_pet_memo != null)
				{
					this._rtbx_pet_memo.Leave -= value2;
					this._rtbx_pet_memo.Enter -= value3;
				}
				this._rtbx_pet_memo = value;
				if (this._rtbx_pet_memo != null)
				{
					this._rtbx_pet_memo.Leave += value2;
					this._rtbx_pet_memo.Enter += value3;
				}
			}
		}

		internal virtual Label lbl_pencolor_pink
		{
			get
			{
				return this._lbl_pencolor_pink;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_pink != null)
				{
					this._lbl_pencolor_pink.Click -= value2;
				}
				this._lbl_pencolor_pink = value;
				if (this._lbl_pencolor_pink != null)
				{
					this._lbl_pencolor_pink.Click += value2;
				}
			}
		}

		internal virtual Label lbl_pencolor_blue
		{
			get
			{
				return this._lbl_pencolor_blue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_blue != null)
				{
					this._lbl_pencolor_blue.Click -= value2;
				}
				this._lbl_pencolor_blue = value;
				if (this._lbl_pencolor_blue != null)
				{
					this._lbl_pencolor_blue.Click += value2;
				}
			}
		}

		internal virtual Label lbl_pencolor_green
		{
			get
			{
				return this._lbl_pencolor_green;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_green != null)
				{
					this._lbl_pencolor_green.Click -= value2;
				}
				this._lbl_pencolor_green = value;
				if (this._lbl_pencolor_green != null)
				{
					this._lbl_pencolor_green.Click += value2;
				}
			}
		}

		internal virtual Label lbl_pencolor_orange
		{
			get
			{
				return this._lbl_pencolor_orange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_orange != null)
				{
					this._lbl_pencolor_orange.Click -= value2;
				}
				this._lbl_pencolor_orange = value;
				if (this._lbl_pencolor_orange != null)
				{
					this._lbl_pencolor_orange.Click += value2;
				}
			}
		}

		internal virtual Label lbl_pencolor_red
		{
			get
			{
				return this._lbl_pencolor_red;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_red != null)
				{
					this._lbl_pencolor_red.Click -= value2;
				}
				this._lbl_pencolor_red = value;
				if (this._lbl_pencolor_red != null)
				{
					this._lbl_pencolor_red.Click += value2;
				}
			}
		}

		internal virtual Label lbl_pencolor_black
		{
			get
			{
				return this._lbl_pencolor_black;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = lbl_pencolor_Click;
				if (this._lbl_pencolor_black != null)
				{
					this._lbl_pencolor_black.Click -= value2;
				}
				this._lbl_pencolor_black = value;
				if (this._lbl_pencolor_black != null)
				{
					this._lbl_pencolor_black.Click += value2;
				}
			}
		}

		internal virtual Label Label45
		{
			get
			{
				return this._Label45;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label45 = value;
			}
		}

		internal virtual Label Label41
		{
			get
			{
				return this._Label41;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label41 = value;
			}
		}

		internal virtual ComboBox cbbx_dietary
		{
			get
			{
				return this._cbbx_dietary;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_dietary_KeyPress;
				EventHandler value3 = cbbx_dietary_Leave;
				EventHandler value4 = cbbx_dietary_GotFocus;
				EventHandler value5 = cbbx_dietary_Enter;
				if (this._cbbx_dietary != null)
				{
					this._cbbx_dietary.KeyPress -= value2;
					this._cbbx_dietary.Leave -= value3;
					this._cbbx_dietary.GotFocus -= value4;
					this._cbbx_dietary.Enter -= value5;
				}
				this._cbbx_dietary = value;
				if (this._cbbx_dietary != null)
				{
					this._cbbx_dietary.KeyPress += value2;
					this._cbbx_dietary.Leave += value3;
					this._cbbx_dietary.GotFocus += value4;
					this._cbbx_dietary.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_likefood
		{
			get
			{
				return this._cbbx_likefood;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_likefood_KeyPress;
				EventHandler value3 = cbbx_likefood_Leave;
				EventHandler value4 = cbbx_likefood_GotFocus;
				EventHandler value5 = cbbx_likefood_Enter;
				if (this._cbbx_likefood != null)
				{
					this._cbbx_likefood.KeyPress -= value2;
					this._cbbx_likefood.Leave -= value3;
					this._cbbx_likefood.GotFocus -= value4;
					this._cbbx_likefood.Enter -= value5;
				}
				this._cbbx_likefood = value;
				if (this._cbbx_likefood != null)
				{
					this._cbbx_likefood.KeyPress += value2;
					this._cbbx_likefood.Leave += value3;
					this._cbbx_likefood.GotFocus += value4;
					this._cbbx_likefood.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_feedlot
		{
			get
			{
				return this._cbbx_feedlot;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_feedlot_KeyPress;
				EventHandler value3 = cbbx_feedlot_Leave;
				EventHandler value4 = cbbx_feedlot_GotFocus;
				EventHandler value5 = cbbx_feedlot_Enter;
				if (this._cbbx_feedlot != null)
				{
					this._cbbx_feedlot.KeyPress -= value2;
					this._cbbx_feedlot.Leave -= value3;
					this._cbbx_feedlot.GotFocus -= value4;
					this._cbbx_feedlot.Enter -= value5;
				}
				this._cbbx_feedlot = value;
				if (this._cbbx_feedlot != null)
				{
					this._cbbx_feedlot.KeyPress += value2;
					this._cbbx_feedlot.Leave += value3;
					this._cbbx_feedlot.GotFocus += value4;
					this._cbbx_feedlot.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_character
		{
			get
			{
				return this._cbbx_character;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_character_KeyPress;
				EventHandler value3 = cbbx_character_Leave;
				EventHandler value4 = cbbx_character_GotFocus;
				EventHandler value5 = cbbx_character_Enter;
				if (this._cbbx_character != null)
				{
					this._cbbx_character.KeyPress -= value2;
					this._cbbx_character.Leave -= value3;
					this._cbbx_character.GotFocus -= value4;
					this._cbbx_character.Enter -= value5;
				}
				this._cbbx_character = value;
				if (this._cbbx_character != null)
				{
					this._cbbx_character.KeyPress += value2;
					this._cbbx_character.Leave += value3;
					this._cbbx_character.GotFocus += value4;
					this._cbbx_character.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_haircolor
		{
			get
			{
				return this._cbbx_haircolor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_haircolor_KeyPress;
				EventHandler value3 = cbbx_haircolor_Leave;
				EventHandler value4 = cbbx_haircolor_GotFocus;
				EventHandler value5 = cbbx_haircolor_Enter;
				if (this._cbbx_haircolor != null)
				{
					this._cbbx_haircolor.KeyPress -= value2;
					this._cbbx_haircolor.Leave -= value3;
					this._cbbx_haircolor.GotFocus -= value4;
					this._cbbx_haircolor.Enter -= value5;
				}
				this._cbbx_haircolor = value;
				if (this._cbbx_haircolor != null)
				{
					this._cbbx_haircolor.KeyPress += value2;
					this._cbbx_haircolor.Leave += value3;
					this._cbbx_haircolor.GotFocus += value4;
					this._cbbx_haircolor.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_breed
		{
			get
			{
				return this._cbbx_breed;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_breed_KeyPress;
				EventHandler value3 = cbbx_breed_Leave;
				EventHandler value4 = cbbx_breed_GotFocus;
				EventHandler value5 = cbbx_breed_Enter;
				if (this._cbbx_breed != null)
				{
					this._cbbx_breed.KeyPress -= value2;
					this._cbbx_breed.Leave -= value3;
					this._cbbx_breed.GotFocus -= value4;
					this._cbbx_breed.Enter -= value5;
				}
				this._cbbx_breed = value;
				if (this._cbbx_breed != null)
				{
					this._cbbx_breed.KeyPress += value2;
					this._cbbx_breed.Leave += value3;
					this._cbbx_breed.GotFocus += value4;
					this._cbbx_breed.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_build
		{
			get
			{
				return this._cbbx_build;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = cbbx_build_KeyPress;
				EventHandler value3 = cbbx_build_Leave;
				EventHandler value4 = cbbx_build_GotFocus;
				EventHandler value5 = cbbx_build_Enter;
				if (this._cbbx_build != null)
				{
					this._cbbx_build.KeyPress -= value2;
					this._cbbx_build.Leave -= value3;
					this._cbbx_build.GotFocus -= value4;
					this._cbbx_build.Enter -= value5;
				}
				this._cbbx_build = value;
				if (this._cbbx_build != null)
				{
					this._cbbx_build.KeyPress += value2;
					this._cbbx_build.Leave += value3;
					this._cbbx_build.GotFocus += value4;
					this._cbbx_build.Enter += value5;
				}
			}
		}

		internal virtual ComboBox cbbx_sex
		{
			get
			{
				return this._cbbx_sex;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_sex_SelectedIndexChanged;
				EventHandler value3 = cbbx_sex_Enter;
				if (this._cbbx_sex != null)
				{
					this._cbbx_sex.SelectedIndexChanged -= value2;
					this._cbbx_sex.Enter -= value3;
				}
				this._cbbx_sex = value;
				if (this._cbbx_sex != null)
				{
					this._cbbx_sex.SelectedIndexChanged += value2;
					this._cbbx_sex.Enter += value3;
				}
			}
		}

		internal virtual ComboBox cbbx_kind
		{
			get
			{
				return this._cbbx_kind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_kind_TextChanged;
				KeyPressEventHandler value3 = cbbx_kind_KeyPress;
				EventHandler value4 = cbbx_kind_Leave;
				EventHandler value5 = cbbx_kind_GotFocus;
				EventHandler value6 = cbbx_kind_Enter;
				if (this._cbbx_kind != null)
				{
					this._cbbx_kind.TextChanged -= value2;
					this._cbbx_kind.KeyPress -= value3;
					this._cbbx_kind.Leave -= value4;
					this._cbbx_kind.GotFocus -= value5;
					this._cbbx_kind.Enter -= value6;
				}
				this._cbbx_kind = value;
				if (this._cbbx_kind != null)
				{
					this._cbbx_kind.TextChanged += value2;
					this._cbbx_kind.KeyPress += value3;
					this._cbbx_kind.Leave += value4;
					this._cbbx_kind.GotFocus += value5;
					this._cbbx_kind.Enter += value6;
				}
			}
		}

		internal virtual TextBox tbx_weight
		{
			get
			{
				return this._tbx_weight;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_weight_KeyPress;
				if (this._tbx_weight != null)
				{
					this._tbx_weight.KeyPress -= value2;
				}
				this._tbx_weight = value;
				if (this._tbx_weight != null)
				{
					this._tbx_weight.KeyPress += value2;
				}
			}
		}

		internal virtual TextBox tbx_petname_kana
		{
			get
			{
				return this._tbx_petname_kana;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_petname_kana_TextChanged;
				KeyPressEventHandler value3 = tbx_petname_kana_KeyPress;
				if (this._tbx_petname_kana != null)
				{
					this._tbx_petname_kana.TextChanged -= value2;
					this._tbx_petname_kana.KeyPress -= value3;
				}
				this._tbx_petname_kana = value;
				if (this._tbx_petname_kana != null)
				{
					this._tbx_petname_kana.TextChanged += value2;
					this._tbx_petname_kana.KeyPress += value3;
				}
			}
		}

		internal virtual TextBox tbx_kyoken_chipid
		{
			get
			{
				return this._tbx_kyoken_chipid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_kyoken_chipid_KeyPress;
				if (this._tbx_kyoken_chipid != null)
				{
					this._tbx_kyoken_chipid.KeyPress -= value2;
				}
				this._tbx_kyoken_chipid = value;
				if (this._tbx_kyoken_chipid != null)
				{
					this._tbx_kyoken_chipid.KeyPress += value2;
				}
			}
		}

		internal virtual TextBox tbx_kyoken_no
		{
			get
			{
				return this._tbx_kyoken_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_kyoken_no_TextChanged;
				KeyPressEventHandler value3 = tbx_kyoken_no_KeyPress;
				if (this._tbx_kyoken_no != null)
				{
					this._tbx_kyoken_no.TextChanged -= value2;
					this._tbx_kyoken_no.KeyPress -= value3;
				}
				this._tbx_kyoken_no = value;
				if (this._tbx_kyoken_no != null)
				{
					this._tbx_kyoken_no.TextChanged += value2;
					this._tbx_kyoken_no.KeyPress += value3;
				}
			}
		}

		internal virtual TextBox tbx_petname
		{
			get
			{
				return this._tbx_petname;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler value2 = tbx_petname_KeyDown;
				EventHandler value3 = tbx_petname_TextChanged;
				KeyPressEventHandler value4 = tbx_petname_KeyPress;
				if (this._tbx_petname != null)
				{
					this._tbx_petname.KeyDown -= value2;
					this._tbx_petname.TextChanged -= value3;
					this._tbx_petname.KeyPress -= value4;
				}
				this._tbx_petname = value;
				if (this._tbx_petname != null)
				{
					this._tbx_petname.KeyDown += value2;
					this._tbx_petname.TextChanged += value3;
					this._tbx_petname.KeyPress += value4;
				}
			}
		}

		internal virtual Label Label55
		{
			get
			{
				return this._Label55;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label55 = value;
			}
		}

		internal virtual Label Label48
		{
			get
			{
				return this._Label48;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label48 = value;
			}
		}

		internal virtual Label Label40
		{
			get
			{
				return this._Label40;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label40 = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return this._Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		internal virtual Label lbl_title_petregist
		{
			get
			{
				return this._lbl_title_petregist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_title_petregist = value;
			}
		}

		internal virtual LabelEx LabelEx3
		{
			get
			{
				return this._LabelEx3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx3 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual Label Label28
		{
			get
			{
				return this._Label28;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label28 = value;
			}
		}

		internal virtual Label Label30
		{
			get
			{
				return this._Label30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label30 = value;
			}
		}

		internal virtual Label lbl_neuter_date
		{
			get
			{
				return this._lbl_neuter_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_neuter_date = value;
			}
		}

		internal virtual Label Label32
		{
			get
			{
				return this._Label32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label32 = value;
			}
		}

		internal virtual Label Label33
		{
			get
			{
				return this._Label33;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label33 = value;
			}
		}

		internal virtual Label Label39
		{
			get
			{
				return this._Label39;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label39 = value;
			}
		}

		internal virtual Label Label38
		{
			get
			{
				return this._Label38;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label38 = value;
			}
		}

		internal virtual Label Label34
		{
			get
			{
				return this._Label34;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label34 = value;
			}
		}

		internal virtual Label Label44
		{
			get
			{
				return this._Label44;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label44 = value;
			}
		}

		internal virtual Label Label35
		{
			get
			{
				return this._Label35;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label35 = value;
			}
		}

		internal virtual Label Label43
		{
			get
			{
				return this._Label43;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label43 = value;
			}
		}

		internal virtual Label Label42
		{
			get
			{
				return this._Label42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label42 = value;
			}
		}

		internal virtual Label Label36
		{
			get
			{
				return this._Label36;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label36 = value;
			}
		}

		internal virtual TabPage TabPage4
		{
			get
			{
				return this._TabPage4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TabPage4 = value;
			}
		}

		internal virtual Label Label57
		{
			get
			{
				return this._Label57;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label57 = value;
			}
		}

		internal virtual Label Label56
		{
			get
			{
				return this._Label56;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label56 = value;
			}
		}

		internal virtual Label Label50
		{
			get
			{
				return this._Label50;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label50 = value;
			}
		}

		internal virtual Label lbl_petname_confilm
		{
			get
			{
				return this._lbl_petname_confilm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_petname_confilm = value;
			}
		}

		internal virtual Label lbl_type_confilm
		{
			get
			{
				return this._lbl_type_confilm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_type_confilm = value;
			}
		}

		internal virtual Label lbl_custname_confilm
		{
			get
			{
				return this._lbl_custname_confilm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_custname_confilm = value;
			}
		}

		internal virtual Label lbl_kartenumber_confilm
		{
			get
			{
				return this._lbl_kartenumber_confilm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_kartenumber_confilm = value;
			}
		}

		internal virtual Label lbl_custnumber_confirm
		{
			get
			{
				return this._lbl_custnumber_confirm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_custnumber_confirm = value;
			}
		}

		internal virtual Label Label52
		{
			get
			{
				return this._Label52;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label52 = value;
			}
		}

		internal virtual Label Label49
		{
			get
			{
				return this._Label49;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label49 = value;
			}
		}

		internal virtual Label Label51
		{
			get
			{
				return this._Label51;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label51 = value;
			}
		}

		internal virtual Label Label37
		{
			get
			{
				return this._Label37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label37 = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				return this._Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel2 = value;
			}
		}

		internal virtual Label Label46
		{
			get
			{
				return this._Label46;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label46 = value;
			}
		}

		internal virtual LabelEx LabelEx4
		{
			get
			{
				return this._LabelEx4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx4 = value;
			}
		}

		internal virtual PanelEx pnl_confirmbuttons
		{
			get
			{
				return this._pnl_confirmbuttons;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_confirmbuttons = value;
			}
		}

		internal virtual Button btn_newcust
		{
			get
			{
				return this._btn_newcust;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_Click;
				if (this._btn_newcust != null)
				{
					this._btn_newcust.Click -= value2;
				}
				this._btn_newcust = value;
				if (this._btn_newcust != null)
				{
					this._btn_newcust.Click += value2;
				}
			}
		}

		internal virtual Button btn_addpet
		{
			get
			{
				return this._btn_addpet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_Click;
				if (this._btn_addpet != null)
				{
					this._btn_addpet.Click -= value2;
				}
				this._btn_addpet = value;
				if (this._btn_addpet != null)
				{
					this._btn_addpet.Click += value2;
				}
			}
		}

		internal virtual Button btn_complete
		{
			get
			{
				return this._btn_complete;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_Click;
				if (this._btn_complete != null)
				{
					this._btn_complete.Click -= value2;
				}
				this._btn_complete = value;
				if (this._btn_complete != null)
				{
					this._btn_complete.Click += value2;
				}
			}
		}

		internal virtual TabPage TabPage5
		{
			get
			{
				return this._TabPage5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TabPage5 = value;
			}
		}

		internal virtual Label Label58
		{
			get
			{
				return this._Label58;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label58 = value;
			}
		}

		internal virtual Label Label59
		{
			get
			{
				return this._Label59;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label59 = value;
			}
		}

		internal virtual Label Label60
		{
			get
			{
				return this._Label60;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label60 = value;
			}
		}

		internal virtual Label lbl_petname_confilm_pet
		{
			get
			{
				return this._lbl_petname_confilm_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_petname_confilm_pet = value;
			}
		}

		internal virtual Label lbl_type_confilm_pet
		{
			get
			{
				return this._lbl_type_confilm_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_type_confilm_pet = value;
			}
		}

		internal virtual Label lbl_custname_confilm_pet
		{
			get
			{
				return this._lbl_custname_confilm_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_custname_confilm_pet = value;
			}
		}

		internal virtual Label lbl_kartenumber_confilm_pet
		{
			get
			{
				return this._lbl_kartenumber_confilm_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_kartenumber_confilm_pet = value;
			}
		}

		internal virtual Label lbl_custnumber_confirm_pet
		{
			get
			{
				return this._lbl_custnumber_confirm_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_custnumber_confirm_pet = value;
			}
		}

		internal virtual Label Label66
		{
			get
			{
				return this._Label66;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label66 = value;
			}
		}

		internal virtual Label Label68
		{
			get
			{
				return this._Label68;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label68 = value;
			}
		}

		internal virtual Label Label69
		{
			get
			{
				return this._Label69;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label69 = value;
			}
		}

		internal virtual Label Label70
		{
			get
			{
				return this._Label70;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label70 = value;
			}
		}

		internal virtual Panel Panel3
		{
			get
			{
				return this._Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel3 = value;
			}
		}

		internal virtual Label Label47
		{
			get
			{
				return this._Label47;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label47 = value;
			}
		}

		internal virtual LabelEx LabelEx5
		{
			get
			{
				return this._LabelEx5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx5 = value;
			}
		}

		internal virtual PanelEx pnl_confirmbuttons_pet
		{
			get
			{
				return this._pnl_confirmbuttons_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_confirmbuttons_pet = value;
			}
		}

		internal virtual Button btn_newcust_pet
		{
			get
			{
				return this._btn_newcust_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_newcust_pet_Click;
				if (this._btn_newcust_pet != null)
				{
					this._btn_newcust_pet.Click -= value2;
				}
				this._btn_newcust_pet = value;
				if (this._btn_newcust_pet != null)
				{
					this._btn_newcust_pet.Click += value2;
				}
			}
		}

		internal virtual Button btn_addpet_pet
		{
			get
			{
				return this._btn_addpet_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_newcust_pet_Click;
				if (this._btn_addpet_pet != null)
				{
					this._btn_addpet_pet.Click -= value2;
				}
				this._btn_addpet_pet = value;
				if (this._btn_addpet_pet != null)
				{
					this._btn_addpet_pet.Click += value2;
				}
			}
		}

		internal virtual Button btn_complete_pet
		{
			get
			{
				return this._btn_complete_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_newcust_pet_Click;
				if (this._btn_complete_pet != null)
				{
					this._btn_complete_pet.Click -= value2;
				}
				this._btn_complete_pet = value;
				if (this._btn_complete_pet != null)
				{
					this._btn_complete_pet.Click += value2;
				}
			}
		}

		internal virtual CheckBox cbx_visitregist_pet
		{
			get
			{
				return this._cbx_visitregist_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_visitregist_pet = value;
			}
		}

		internal virtual Panel Panel4
		{
			get
			{
				return this._Panel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel4 = value;
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_cancel_Click;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= value2;
				}
				this._btn_cancel = value;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += value2;
				}
			}
		}

		internal virtual Button btn_ok
		{
			get
			{
				return this._btn_ok;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ok_Click;
				if (this._btn_ok != null)
				{
					this._btn_ok.Click -= value2;
				}
				this._btn_ok = value;
				if (this._btn_ok != null)
				{
					this._btn_ok.Click += value2;
				}
			}
		}

		internal virtual Button btn_back
		{
			get
			{
				return this._btn_back;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_back_Click);
				if (this._btn_back != null)
				{
					this._btn_back.Click -= value2;
				}
				this._btn_back = value;
				if (this._btn_back != null)
				{
					this._btn_back.Click += value2;
				}
			}
		}

		internal virtual Label lbl_shootdate
		{
			get
			{
				return this._lbl_shootdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_shootdate = value;
			}
		}

		internal virtual Label lbl_registdate
		{
			get
			{
				return this._lbl_registdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_registdate = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return this._GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}
		}

		internal virtual RadioButton rbtn_discounttype_2
		{
			get
			{
				return this._rbtn_discounttype_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._rbtn_discounttype_2 = value;
			}
		}

		internal virtual RadioButton rbtn_discounttype_1
		{
			get
			{
				return this._rbtn_discounttype_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._rbtn_discounttype_1 = value;
			}
		}

		internal virtual RadioButton rbtn_discounttype_none
		{
			get
			{
				return this._rbtn_discounttype_none;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._rbtn_discounttype_none = value;
			}
		}

		internal virtual Label Label61
		{
			get
			{
				return this._Label61;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label61 = value;
			}
		}

		internal virtual TextBox tbx_userdef2_date
		{
			get
			{
				return this._tbx_userdef2_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_userdef_date_Leave;
				if (this._tbx_userdef2_date != null)
				{
					this._tbx_userdef2_date.Leave -= value2;
				}
				this._tbx_userdef2_date = value;
				if (this._tbx_userdef2_date != null)
				{
					this._tbx_userdef2_date.Leave += value2;
				}
			}
		}

		internal virtual TextBox tbx_userdef2_name
		{
			get
			{
				return this._tbx_userdef2_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_userdef2_name_KeyPress;
				if (this._tbx_userdef2_name != null)
				{
					this._tbx_userdef2_name.KeyPress -= value2;
				}
				this._tbx_userdef2_name = value;
				if (this._tbx_userdef2_name != null)
				{
					this._tbx_userdef2_name.KeyPress += value2;
				}
			}
		}

		internal virtual TextBox tbx_userdef1_date
		{
			get
			{
				return this._tbx_userdef1_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_userdef_date_Leave;
				if (this._tbx_userdef1_date != null)
				{
					this._tbx_userdef1_date.Leave -= value2;
				}
				this._tbx_userdef1_date = value;
				if (this._tbx_userdef1_date != null)
				{
					this._tbx_userdef1_date.Leave += value2;
				}
			}
		}

		internal virtual TextBox tbx_userdef1_name
		{
			get
			{
				return this._tbx_userdef1_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_userdef1_name_KeyPress;
				if (this._tbx_userdef1_name != null)
				{
					this._tbx_userdef1_name.KeyPress -= value2;
				}
				this._tbx_userdef1_name = value;
				if (this._tbx_userdef1_name != null)
				{
					this._tbx_userdef1_name.KeyPress += value2;
				}
			}
		}

		internal virtual Label lbl_userdef_date2
		{
			get
			{
				return this._lbl_userdef_date2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_userdef_date2 = value;
			}
		}

		internal virtual Label lbl_userdef_item2
		{
			get
			{
				return this._lbl_userdef_item2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_userdef_item2 = value;
			}
		}

		internal virtual Label lbl_userdef_date1
		{
			get
			{
				return this._lbl_userdef_date1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_userdef_date1 = value;
			}
		}

		internal virtual Label lbl_userdef_item1
		{
			get
			{
				return this._lbl_userdef_item1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_userdef_item1 = value;
			}
		}

		internal virtual GroupBox GroupBox3
		{
			get
			{
				return this._GroupBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox3 = value;
			}
		}

		internal virtual GroupBox GroupBox2
		{
			get
			{
				return this._GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox2 = value;
			}
		}

		internal virtual TextBox tbx_ins_limitdate
		{
			get
			{
				return this._tbx_ins_limitdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_ins_limitdate_TextChanged;
				EventHandler value3 = tbx_ins_limitdate_Leave;
				EventHandler value4 = tbx_ins_limitdate_Enter;
				if (this._tbx_ins_limitdate != null)
				{
					this._tbx_ins_limitdate.TextChanged -= value2;
					this._tbx_ins_limitdate.Leave -= value3;
					this._tbx_ins_limitdate.Enter -= value4;
				}
				this._tbx_ins_limitdate = value;
				if (this._tbx_ins_limitdate != null)
				{
					this._tbx_ins_limitdate.TextChanged += value2;
					this._tbx_ins_limitdate.Leave += value3;
					this._tbx_ins_limitdate.Enter += value4;
				}
			}
		}

		internal virtual TextBox tbx_ins_no
		{
			get
			{
				return this._tbx_ins_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_ins_no = value;
			}
		}

		internal virtual Label Label63
		{
			get
			{
				return this._Label63;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label63 = value;
			}
		}

		internal virtual Label Label62
		{
			get
			{
				return this._Label62;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label62 = value;
			}
		}

		internal virtual Label Label73
		{
			get
			{
				return this._Label73;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label73 = value;
			}
		}

		internal virtual Label Label72
		{
			get
			{
				return this._Label72;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label72 = value;
			}
		}

		internal virtual Label lbl_warn_petnamekana
		{
			get
			{
				return this._lbl_warn_petnamekana;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn_petnamekana = value;
			}
		}

		internal virtual Label lbl_warn_petnamesize
		{
			get
			{
				return this._lbl_warn_petnamesize;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn_petnamesize = value;
			}
		}

		internal virtual GroupBox gbx_datadocument
		{
			get
			{
				return this._gbx_datadocument;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_datadocument = value;
			}
		}

		internal virtual PictureBox pbx_execl
		{
			get
			{
				return this._pbx_execl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_execl_Click;
				EventHandler value3 = pbx_execl_MouseLeave;
				EventHandler value4 = pbx_execl_MouseEnter;
				PaintEventHandler value5 = pbx_execl_Paint;
				if (this._pbx_execl != null)
				{
					this._pbx_execl.Click -= value2;
					this._pbx_execl.MouseLeave -= value3;
					this._pbx_execl.MouseEnter -= value4;
					this._pbx_execl.Paint -= value5;
				}
				this._pbx_execl = value;
				if (this._pbx_execl != null)
				{
					this._pbx_execl.Click += value2;
					this._pbx_execl.MouseLeave += value3;
					this._pbx_execl.MouseEnter += value4;
					this._pbx_execl.Paint += value5;
				}
			}
		}

		internal virtual PictureBox pbx_word
		{
			get
			{
				return this._pbx_word;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = pbx_word_Click;
				EventHandler value3 = pbx_word_MouseLeave;
				EventHandler value4 = pbx_word_MouseEnter;
				PaintEventHandler value5 = pbx_word_Paint;
				if (this._pbx_word != null)
				{
					this._pbx_word.Click -= value2;
					this._pbx_word.MouseLeave -= value3;
					this._pbx_word.MouseEnter -= value4;
					this._pbx_word.Paint -= value5;
				}
				this._pbx_word = value;
				if (this._pbx_word != null)
				{
					this._pbx_word.Click += value2;
					this._pbx_word.MouseLeave += value3;
					this._pbx_word.MouseEnter += value4;
					this._pbx_word.Paint += value5;
				}
			}
		}

		internal virtual Label lbl_execl
		{
			get
			{
				return this._lbl_execl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_execl = value;
			}
		}

		internal virtual Label lbl_word
		{
			get
			{
				return this._lbl_word;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_word = value;
			}
		}

		internal virtual Button btn_datadoc_regist
		{
			get
			{
				return this._btn_datadoc_regist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_datadoc_regist_Click;
				if (this._btn_datadoc_regist != null)
				{
					this._btn_datadoc_regist.Click -= value2;
				}
				this._btn_datadoc_regist = value;
				if (this._btn_datadoc_regist != null)
				{
					this._btn_datadoc_regist.Click += value2;
				}
			}
		}

		internal virtual Button btn_word_del
		{
			get
			{
				return this._btn_word_del;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_word_del_Click;
				if (this._btn_word_del != null)
				{
					this._btn_word_del.Click -= value2;
				}
				this._btn_word_del = value;
				if (this._btn_word_del != null)
				{
					this._btn_word_del.Click += value2;
				}
			}
		}

		internal virtual Button btn_excel_del
		{
			get
			{
				return this._btn_excel_del;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_excel_del_Click;
				if (this._btn_excel_del != null)
				{
					this._btn_excel_del.Click -= value2;
				}
				this._btn_excel_del = value;
				if (this._btn_excel_del != null)
				{
					this._btn_excel_del.Click += value2;
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return this._Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}

		internal virtual Button btn_taboo_regist
		{
			get
			{
				return this._btn_taboo_regist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_taboo_regist_Click;
				if (this._btn_taboo_regist != null)
				{
					this._btn_taboo_regist.Click -= value2;
				}
				this._btn_taboo_regist = value;
				if (this._btn_taboo_regist != null)
				{
					this._btn_taboo_regist.Click += value2;
				}
			}
		}

		internal virtual GroupBox gbx_taboo
		{
			get
			{
				return this._gbx_taboo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_taboo = value;
			}
		}

		internal virtual Label lbl_taboo5
		{
			get
			{
				return this._lbl_taboo5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_taboo5 = value;
			}
		}

		internal virtual Label lbl_taboo4
		{
			get
			{
				return this._lbl_taboo4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_taboo4 = value;
			}
		}

		internal virtual Label lbl_taboo3
		{
			get
			{
				return this._lbl_taboo3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_taboo3 = value;
			}
		}

		internal virtual Label lbl_taboo2
		{
			get
			{
				return this._lbl_taboo2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_taboo2 = value;
			}
		}

		internal virtual Label lbl_taboo
		{
			get
			{
				return this._lbl_taboo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_taboo = value;
			}
		}

		internal virtual PanelEx PanelEx1
		{
			get
			{
				return this._PanelEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PanelEx1 = value;
			}
		}

		internal virtual ComboBox cbbx_ins_plan
		{
			get
			{
				return this._cbbx_ins_plan;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_ins_plan_Enter;
				if (this._cbbx_ins_plan != null)
				{
					this._cbbx_ins_plan.Enter -= value2;
				}
				this._cbbx_ins_plan = value;
				if (this._cbbx_ins_plan != null)
				{
					this._cbbx_ins_plan.Enter += value2;
				}
			}
		}

		internal virtual ComboBox cbbx_ins_corp
		{
			get
			{
				return this._cbbx_ins_corp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_ins_corp_SelectedIndexChanged;
				EventHandler value3 = cbbx_ins_corp_Enter;
				if (this._cbbx_ins_corp != null)
				{
					this._cbbx_ins_corp.SelectedIndexChanged -= value2;
					this._cbbx_ins_corp.Enter -= value3;
				}
				this._cbbx_ins_corp = value;
				if (this._cbbx_ins_corp != null)
				{
					this._cbbx_ins_corp.SelectedIndexChanged += value2;
					this._cbbx_ins_corp.Enter += value3;
				}
			}
		}

		internal virtual Button btn_userdef2_date
		{
			get
			{
				return this._btn_userdef2_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_userdef2_date_Click;
				if (this._btn_userdef2_date != null)
				{
					this._btn_userdef2_date.Click -= value2;
				}
				this._btn_userdef2_date = value;
				if (this._btn_userdef2_date != null)
				{
					this._btn_userdef2_date.Click += value2;
				}
			}
		}

		internal virtual Button btn_userdef1_date
		{
			get
			{
				return this._btn_userdef1_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_userdef1_date_Click;
				if (this._btn_userdef1_date != null)
				{
					this._btn_userdef1_date.Click -= value2;
				}
				this._btn_userdef1_date = value;
				if (this._btn_userdef1_date != null)
				{
					this._btn_userdef1_date.Click += value2;
				}
			}
		}

		internal virtual Button btn_ins_limitdate
		{
			get
			{
				return this._btn_ins_limitdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ins_limitdate_Click;
				if (this._btn_ins_limitdate != null)
				{
					this._btn_ins_limitdate.Click -= value2;
				}
				this._btn_ins_limitdate = value;
				if (this._btn_ins_limitdate != null)
				{
					this._btn_ins_limitdate.Click += value2;
				}
			}
		}

		internal virtual Button btn_firstvisit_today
		{
			get
			{
				return this._btn_firstvisit_today;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_firstvisit_today_Click;
				PaintEventHandler value3 = btn_today_Paint;
				if (this._btn_firstvisit_today != null)
				{
					this._btn_firstvisit_today.Click -= value2;
					this._btn_firstvisit_today.Paint -= value3;
				}
				this._btn_firstvisit_today = value;
				if (this._btn_firstvisit_today != null)
				{
					this._btn_firstvisit_today.Click += value2;
					this._btn_firstvisit_today.Paint += value3;
				}
			}
		}

		internal virtual TextBox TextBoxDummy
		{
			get
			{
				return this._TextBoxDummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBoxDummy = value;
			}
		}

		internal virtual Panel pnl_deadday
		{
			get
			{
				return this._pnl_deadday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_deadday = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Panel pnl_kyoken
		{
			get
			{
				return this._pnl_kyoken;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_kyoken = value;
			}
		}

		internal virtual Button btn_deadday_today
		{
			get
			{
				return this._btn_deadday_today;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_deadday_today_Click;
				PaintEventHandler value3 = btn_today_Paint;
				if (this._btn_deadday_today != null)
				{
					this._btn_deadday_today.Click -= value2;
					this._btn_deadday_today.Paint -= value3;
				}
				this._btn_deadday_today = value;
				if (this._btn_deadday_today != null)
				{
					this._btn_deadday_today.Click += value2;
					this._btn_deadday_today.Paint += value3;
				}
			}
		}

		internal virtual TextBox tbx_kyoken_features
		{
			get
			{
				return this._tbx_kyoken_features;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = tbx_kyoken_features_KeyPress;
				if (this._tbx_kyoken_features != null)
				{
					this._tbx_kyoken_features.KeyPress -= value2;
				}
				this._tbx_kyoken_features = value;
				if (this._tbx_kyoken_features != null)
				{
					this._tbx_kyoken_features.KeyPress += value2;
				}
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual CheckBox cbx_reception
		{
			get
			{
				return this._cbx_reception;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_reception = value;
			}
		}

		internal virtual Panel Panel5
		{
			get
			{
				return this._Panel5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel5 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}

		internal virtual Label lbl_warn_kyoken_no
		{
			get
			{
				return this._lbl_warn_kyoken_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn_kyoken_no = value;
			}
		}

		internal virtual Panel Panel6
		{
			get
			{
				return this._Panel6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel6 = value;
			}
		}

		internal virtual C1SizerLight C1SizerLight1
		{
			get
			{
				return this._C1SizerLight1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._C1SizerLight1 = value;
			}
		}

		internal virtual Panel pnl_tcard
		{
			get
			{
				return this._pnl_tcard;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_tcard = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}

		internal virtual TextBox tbx_tcard_pet_id
		{
			get
			{
				return this._tbx_tcard_pet_id;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_tcard_pet_id_Leave;
				EventHandler value3 = tbx_tcard_pet_id_Enter;
				EventHandler value4 = tbx_tcard_pet_id_TextChanged;
				if (this._tbx_tcard_pet_id != null)
				{
					this._tbx_tcard_pet_id.Leave -= value2;
					this._tbx_tcard_pet_id.Enter -= value3;
					this._tbx_tcard_pet_id.TextChanged -= value4;
				}
				this._tbx_tcard_pet_id = value;
				if (this._tbx_tcard_pet_id != null)
				{
					this._tbx_tcard_pet_id.Leave += value2;
					this._tbx_tcard_pet_id.Enter += value3;
					this._tbx_tcard_pet_id.TextChanged += value4;
				}
			}
		}

		internal virtual Label lbl_tcard_member_id
		{
			get
			{
				return this._lbl_tcard_member_id;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_tcard_member_id = value;
			}
		}

		internal virtual Label lbl_tcard_pet_id_disp
		{
			get
			{
				return this._lbl_tcard_pet_id_disp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_tcard_pet_id_disp = value;
			}
		}

		internal virtual Label lbl_tcard_warn_pet_id_dupe
		{
			get
			{
				return this._lbl_tcard_warn_pet_id_dupe;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_tcard_warn_pet_id_dupe = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}
		}

		internal virtual TextBox tbx_neuter_date
		{
			get
			{
				return this._tbx_neuter_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_neuter_date_DoubleClick;
				EventHandler value3 = tbx_neuter_date_Leave;
				EventHandler value4 = tbx_neuter_date_Enter;
				if (this._tbx_neuter_date != null)
				{
					this._tbx_neuter_date.DoubleClick -= value2;
					this._tbx_neuter_date.Leave -= value3;
					this._tbx_neuter_date.Enter -= value4;
				}
				this._tbx_neuter_date = value;
				if (this._tbx_neuter_date != null)
				{
					this._tbx_neuter_date.DoubleClick += value2;
					this._tbx_neuter_date.Leave += value3;
					this._tbx_neuter_date.Enter += value4;
				}
			}
		}

		internal virtual Button btn_neuter_date_calendar
		{
			get
			{
				return this._btn_neuter_date_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_neuter_date_calendar_Click;
				if (this._btn_neuter_date_calendar != null)
				{
					this._btn_neuter_date_calendar.Click -= value2;
				}
				this._btn_neuter_date_calendar = value;
				if (this._btn_neuter_date_calendar != null)
				{
					this._btn_neuter_date_calendar.Click += value2;
				}
			}
		}

		internal virtual Panel pnl_neuter_date
		{
			get
			{
				return this._pnl_neuter_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_neuter_date = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return this._Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label10 = value;
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return this._Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label11 = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return this._Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label12 = value;
			}
		}

		internal virtual TextBox tbx_microchip_embed_date
		{
			get
			{
				return this._tbx_microchip_embed_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = tbx_microchip_embed_date_DoubleClick;
				EventHandler value3 = tbx_microchip_embed_date_Leave;
				EventHandler value4 = tbx_microchip_embed_date_Enter;
				if (this._tbx_microchip_embed_date != null)
				{
					this._tbx_microchip_embed_date.DoubleClick -= value2;
					this._tbx_microchip_embed_date.Leave -= value3;
					this._tbx_microchip_embed_date.Enter -= value4;
				}
				this._tbx_microchip_embed_date = value;
				if (this._tbx_microchip_embed_date != null)
				{
					this._tbx_microchip_embed_date.DoubleClick += value2;
					this._tbx_microchip_embed_date.Leave += value3;
					this._tbx_microchip_embed_date.Enter += value4;
				}
			}
		}

		internal virtual Button btn_embed_date_calendar
		{
			get
			{
				return this._btn_embed_date_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_embed_date_calendar_Click;
				if (this._btn_embed_date_calendar != null)
				{
					this._btn_embed_date_calendar.Click -= value2;
				}
				this._btn_embed_date_calendar = value;
				if (this._btn_embed_date_calendar != null)
				{
					this._btn_embed_date_calendar.Click += value2;
				}
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return this._Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label13 = value;
			}
		}

		[DllImport("user32.dll", EntryPoint = "HideCaret", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern bool HideCaret(IntPtr hWnd);

		[DllImport("user32.dll", EntryPoint = "ShowCaret", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern bool ShowCaret(IntPtr hWnd);

		private string funcNextKarteNo(List<BreedItemRef> breedlist, SpeciesItemRef sp)
		{
			List<string> list = new List<string>();
			foreach (BreedItemRef item in breedlist)
			{
				if (!item.m_id.Substring(0, 1).Equals((string)global::g.kk.yif()))
				{
					list.Add(item.m_id);
				}
			}
			int num;
			if (list.Count != 0)
			{
				list.Sort();
				string text = list[checked(list.Count - 1)];
				char[] separator = new char[1]
				{
					'-'
				};
				num = checked(Conversions.ToInteger(text.Split(separator)[1]) + 1);
			}
			else
			{
				num = 1;
			}
			return string.Format(sp.m_breed_id_scheme + (string)global::g.kk.avol(), num);
		}

		private void tbx_kyoken_no_TextChanged(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(text, "", TextCompare: false) != 0)
			{
				if (Regex.IsMatch(text, (string)global::g.kk.avok()))
				{
					lbl_warn_kyoken_no.Visible = true;
				}
				else
				{
					lbl_warn_kyoken_no.Visible = false;
				}
			}
			else
			{
				lbl_warn_kyoken_no.Visible = false;
			}
		}

		private FormCalendar frm_calendar
		{
			get
			{
				return _frm_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				FormClosedEventHandler value2 = frm_calendar_FormClosed;
				if (_frm_calendar != null)
				{
					_frm_calendar.FormClosed -= value2;
				}
				_frm_calendar = value;
				if (_frm_calendar != null)
				{
					_frm_calendar.FormClosed += value2;
				}
			}
		}

		public string[] GetAgeAndMonth(DateTime birthday)
		{
			return CalcAgeAndMonth(birthday);
		}

		private void Form1_DragEnter(object sender, DragEventArgs e)
		{
			if (e.Data.GetDataPresent(DataFormats.FileDrop))
			{
				e.Effect = DragDropEffects.Copy;
			}
			else
			{
				e.Effect = DragDropEffects.None;
			}
		}

		private void pbx_face_DragDrop(object sender, DragEventArgs e)
		{
			if (m_proc != null)
			{
				return;
			}
			checked
			{
				string[] source = (string[])e.Data.GetData(DataFormats.FileDrop, autoConvert: false);
				string[] array = source.ToArray();
				foreach (string text in array)
				{
					if (!Directory.Exists(text))
					{
						m_proc = new Process();
						m_tmpfilename = Path.GetRandomFileName() + (string)global::g.kk.yae();
						m_proc.StartInfo.Arguments = (string)global::g.kk.xua() + m_tmpfilename + (string)global::g.kk.aatr() + text + (string)global::g.kk.xua();
						m_proc.StartInfo.FileName = global::w.ac.PATH_IMAGEEDITOR;
						Application.Idle += CallWaitProc_Idle;
						Cursor = Cursors.WaitCursor;
						m_proc.Start();
						m_proc.WaitForExit();
						m_proc.Close();
						break;
					}
				}
			}
		}

		private void tbx_petname_kana_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void tbx_deadday_KeyPress(object sender, KeyPressEventArgs e)
		{
			InputDateOnly(ref e);
		}

		private void tbx_birthday_MouseClick(object sender, MouseEventArgs e)
		{
		}

		private void tbx_firstvisit_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(text, "", TextCompare: false) == 0)
			{
				return;
			}
			checked
			{
				if (Information.IsDate(text))
				{
					textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
					return;
				}
				DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmz() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Information);
				dialogDefault.ShowDialog(this);
				textBox.Focus();
				textBox.Text = m_prev_firstvisit;
			}
		}

		private void tbx_firstvisit_KeyPress(object sender, KeyPressEventArgs e)
		{
			InputDateOnly(ref e);
		}

		private void tbx_kyoken_date_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			string text = textBox.Text;
			if (Operators.CompareString(text, "", TextCompare: false) == 0)
			{
				return;
			}
			checked
			{
				if (Information.IsDate(text))
				{
					textBox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
					return;
				}
				DialogDefault dialogDefault = new DialogDefault((string)global::g.kk.abmz() + DateAndTime.Today.ToString((string)global::g.kk.ydn()) + (string)global::g.kk.abnb() + DateAndTime.Today.ToString((string)global::g.kk.abgt()) + (string)global::g.kk.abnc(), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
				dialogDefault.ShowDialog(this);
				textBox.Focus();
				textBox.Text = m_prev_kyoken_date;
			}
		}

		private void tbx_weight_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}

		private void show_calender(TextBox tgttextbox)
		{
			Point location = tgttextbox.PointToScreen(new Point(-1, checked(tgttextbox.Height - 2)));
			if (!DateTime.TryParse(tgttextbox.Text, out var result))
			{
				result = DateTime.Today;
			}
			Point point = PointToClient(location);
			bool buttomUp = false;
			Size getFromSize = FormCalendar.GetFromSize;
			checked
			{
				if (point.X + getFromSize.Width > base.Width)
				{
					location.X = location.X - (getFromSize.Width - tgttextbox.Width) + 24;
				}
				if (point.Y + getFromSize.Height > base.Height)
				{
					location.Y = location.Y - tgttextbox.Height;
					buttomUp = true;
				}
				frm_calendar = new FormCalendar(location, ref tgttextbox, result);
				frm_calendar.SetButtomUp = buttomUp;
				frm_calendar.Show(this);
				Cursor = Cursors.Default;
			}
		}

		private void frm_calendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			frm_calendar.Dispose();
		}

		private string conv_birthyear(string year)
		{
			string result = "";
			checked
			{
				int num;
				if (Versioned.IsNumeric(year))
				{
					num = Conversions.ToInteger(year);
					if (num > 0 && num < 9999)
					{
						result = string.Format((string)global::g.kk.acvw(), num);
					}
				}
				else if (DateTime.TryParse(year, out var result2))
				{
					string[] array = year.Split('/');
					if (array.Length == 2)
					{
						result = array[0] + string.Format((string)global::g.kk.avof(), Conversions.ToInteger(array[1]));
					}
					else if (array.Length == 3)
					{
						result = array[0] + string.Format((string)global::g.kk.avog(), Conversions.ToInteger(array[1]), Conversions.ToInteger(array[2]));
					}
				}
				return result;
			}
		}

		private void InputNumberOnly(ref KeyPressEventArgs e)
		{
			if ((e.KeyChar < '0' || e.KeyChar > '9') && e.KeyChar != '\b')
			{
				e.Handled = true;
			}
		}

		private void InputDateOnly(ref KeyPressEventArgs e)
		{
			if ((e.KeyChar < '0' || e.KeyChar > '9') && e.KeyChar != '\b' && e.KeyChar != '/')
			{
				e.Handled = true;
			}
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
			}
		}
	}
}
