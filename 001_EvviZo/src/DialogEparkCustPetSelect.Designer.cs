using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using w;
namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogEparkCustPetSelect : Form
	{
		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("Label6")]
		private System.Windows.Forms.Label _Label6;

		[AccessedThroughProperty("Label5")]
		private System.Windows.Forms.Label _Label5;

		[AccessedThroughProperty("btn_cust_pet")]
		private System.Windows.Forms.Button _btn_cust_pet;

		[AccessedThroughProperty("btn_pet")]
		private System.Windows.Forms.Button _btn_pet;

		[AccessedThroughProperty("lbl_msg1")]
		private System.Windows.Forms.Label _lbl_msg1;

		[AccessedThroughProperty("Label2")]
		private System.Windows.Forms.Label _Label2;

		[AccessedThroughProperty("pnl_cust_no_new")]
		private System.Windows.Forms.Panel _pnl_cust_no_new;

		[AccessedThroughProperty("lbl_p2_warn_cust_no_digit")]
		private System.Windows.Forms.Label _lbl_p2_warn_cust_no_digit;

		[AccessedThroughProperty("lbx_p2_blank_customer_no")]
		private System.Windows.Forms.ListBox _lbx_p2_blank_customer_no;

		[AccessedThroughProperty("Label22")]
		private System.Windows.Forms.Label _Label22;

		[AccessedThroughProperty("btn_rangesave")]
		private System.Windows.Forms.Button _btn_rangesave;

		[AccessedThroughProperty("btn_searchagain")]
		private System.Windows.Forms.Button _btn_searchagain;

		[AccessedThroughProperty("tbx_p2_blank_no_start")]
		private System.Windows.Forms.TextBox _tbx_p2_blank_no_start;

		[AccessedThroughProperty("Label21")]
		private System.Windows.Forms.Label _Label21;

		[AccessedThroughProperty("btn_p2_next_cust_no")]
		private System.Windows.Forms.Button _btn_p2_next_cust_no;

		[AccessedThroughProperty("tbx_p2_cust_no")]
		private System.Windows.Forms.TextBox _tbx_p2_cust_no;

		[AccessedThroughProperty("lbl_next_cust_no")]
		private System.Windows.Forms.Label _lbl_next_cust_no;

		[AccessedThroughProperty("Label9")]
		private System.Windows.Forms.Label _Label9;

		[AccessedThroughProperty("lbl_p3_warn_cust_no_notexist")]
		private System.Windows.Forms.Label _lbl_p3_warn_cust_no_notexist;

		[AccessedThroughProperty("Label4")]
		private System.Windows.Forms.Label _Label4;

		[AccessedThroughProperty("tbx_p3_cust_no")]
		private System.Windows.Forms.TextBox _tbx_p3_cust_no;

		[AccessedThroughProperty("pnl_custpet_name")]
		private System.Windows.Forms.Panel _pnl_custpet_name;

		[AccessedThroughProperty("tbx_p2_cust_first_name")]
		private System.Windows.Forms.TextBox _tbx_p2_cust_first_name;

		[AccessedThroughProperty("tbx_p2_cust_family_name")]
		private System.Windows.Forms.TextBox _tbx_p2_cust_family_name;

		[AccessedThroughProperty("lbl_p3_cust_name")]
		private System.Windows.Forms.Label _lbl_p3_cust_name;

		[AccessedThroughProperty("lbl_p2_warn_petnamesize")]
		private System.Windows.Forms.Label _lbl_p2_warn_petnamesize;

		[AccessedThroughProperty("lbl_warn_custnamesize")]
		private System.Windows.Forms.Label _lbl_warn_custnamesize;

		[AccessedThroughProperty("tbx_p2_pet_name")]
		private System.Windows.Forms.TextBox _tbx_p2_pet_name;

		[AccessedThroughProperty("Label14")]
		private System.Windows.Forms.Label _Label14;

		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;

		[AccessedThroughProperty("btn_p2_ok")]
		private System.Windows.Forms.Button _btn_p2_ok;

		[AccessedThroughProperty("btn_p2_cancel")]
		private System.Windows.Forms.Button _btn_p2_cancel;

		[AccessedThroughProperty("btn_dummy")]
		private System.Windows.Forms.Button _btn_dummy;

		[AccessedThroughProperty("Label10")]
		private System.Windows.Forms.Label _Label10;

		[AccessedThroughProperty("Label8")]
		private System.Windows.Forms.Label _Label8;

		[AccessedThroughProperty("tbx_p2_pet_birthday")]
		private System.Windows.Forms.TextBox _tbx_p2_pet_birthday;

		[AccessedThroughProperty("btn_p2_pet_calender")]
		private System.Windows.Forms.Button _btn_p2_pet_calender;

		[AccessedThroughProperty("tbx_p2_pet_age")]
		private System.Windows.Forms.TextBox _tbx_p2_pet_age;

		[AccessedThroughProperty("cbbx_p2_pet_sex")]
		private System.Windows.Forms.ComboBox _cbbx_p2_pet_sex;

		[AccessedThroughProperty("cbbx_p2_pet_kind")]
		private System.Windows.Forms.ComboBox _cbbx_p2_pet_kind;

		[AccessedThroughProperty("Label55")]
		private System.Windows.Forms.Label _Label55;

		[AccessedThroughProperty("Label16")]
		private System.Windows.Forms.Label _Label16;

		[AccessedThroughProperty("Label31")]
		private System.Windows.Forms.Label _Label31;

		[AccessedThroughProperty("Label36")]
		private System.Windows.Forms.Label _Label36;

		[AccessedThroughProperty("tbx_p2_cust_email")]
		private System.Windows.Forms.TextBox _tbx_p2_cust_email;

		[AccessedThroughProperty("GroupBox2")]
		private System.Windows.Forms.GroupBox _GroupBox2;

		[AccessedThroughProperty("tbx_p2_cust_tel")]
		private System.Windows.Forms.TextBox _tbx_p2_cust_tel;

		[AccessedThroughProperty("gbx_p2_pet")]
		private System.Windows.Forms.GroupBox _gbx_p2_pet;

		[AccessedThroughProperty("TabControl1")]
		private System.Windows.Forms.TabControl _TabControl1;

		[AccessedThroughProperty("TabPage1")]
		private System.Windows.Forms.TabPage _TabPage1;

		[AccessedThroughProperty("TabPage2")]
		private System.Windows.Forms.TabPage _TabPage2;

		[AccessedThroughProperty("TabPage3")]
		private System.Windows.Forms.TabPage _TabPage3;

		[AccessedThroughProperty("Panel2")]
		private System.Windows.Forms.Panel _Panel2;

		[AccessedThroughProperty("Button2")]
		private System.Windows.Forms.Button _Button2;

		[AccessedThroughProperty("Label7")]
		private System.Windows.Forms.Label _Label7;

		[AccessedThroughProperty("c1fg_p3_petlist")]
		private C1FlexGrid _c1fg_p3_petlist;

		[AccessedThroughProperty("Panel3")]
		private System.Windows.Forms.Panel _Panel3;

		[AccessedThroughProperty("btn_p3_ok")]
		private System.Windows.Forms.Button _btn_p3_ok;

		[AccessedThroughProperty("btn_p3_cancel")]
		private System.Windows.Forms.Button _btn_p3_cancel;

		[AccessedThroughProperty("btn_p3_pet_add")]
		private System.Windows.Forms.Button _btn_p3_pet_add;

		[AccessedThroughProperty("Label11")]
		private System.Windows.Forms.Label _Label11;

		[AccessedThroughProperty("Label12")]
		private System.Windows.Forms.Label _Label12;

		[AccessedThroughProperty("Label13")]
		private System.Windows.Forms.Label _Label13;

		[AccessedThroughProperty("Label18")]
		private System.Windows.Forms.Label _Label18;

		[AccessedThroughProperty("Panel4")]
		private System.Windows.Forms.Panel _Panel4;

		[AccessedThroughProperty("Panel5")]
		private System.Windows.Forms.Panel _Panel5;

		[AccessedThroughProperty("Label3")]
		private System.Windows.Forms.Label _Label3;

		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;

		private DataRow g_objMember;

		private bool mFlgIsEparkCustPetST_Comp;

		private string petst_EparkCustPetSTName;

		private DataTable dtPetList;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		internal virtual System.Windows.Forms.Label Label6
		{
			get{ return  this._Label6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label6 = value; }
		}

		internal virtual System.Windows.Forms.Label Label5
		{
			get{ return  this._Label5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label5 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_cust_pet
		{
			get{ return  this._btn_cust_pet; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bM);
				if (this._btn_cust_pet != null)
				{
					this._btn_cust_pet.Click -= eventHandler;
				}
				this._btn_cust_pet = value;
				if (this._btn_cust_pet != null)
				{
					this._btn_cust_pet.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_pet
		{
			get{ return  this._btn_pet; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bE);
				if (this._btn_pet != null)
				{
					this._btn_pet.Click -= eventHandler;
				}
				this._btn_pet = value;
				if (this._btn_pet != null)
				{
					this._btn_pet.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_msg1
		{
			get{ return  this._lbl_msg1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_msg1 = value; }
		}

		internal virtual System.Windows.Forms.Label Label2
		{
			get{ return  this._Label2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label2 = value; }
		}

		internal virtual System.Windows.Forms.Panel pnl_cust_no_new
		{
			get{ return  this._pnl_cust_no_new; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._pnl_cust_no_new = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_p2_warn_cust_no_digit
		{
			get{ return  this._lbl_p2_warn_cust_no_digit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_p2_warn_cust_no_digit = value; }
		}

		internal virtual System.Windows.Forms.ListBox lbx_p2_blank_customer_no
		{
			get{ return  this._lbx_p2_blank_customer_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.lbx_p2_blank_customer_no_DoubleClick);
				EventHandler eventHandler2 = new EventHandler(this.bA);
				if (this._lbx_p2_blank_customer_no != null)
				{
					this._lbx_p2_blank_customer_no.DoubleClick -= eventHandler;
					this._lbx_p2_blank_customer_no.SelectedIndexChanged -= eventHandler2;
				}
				this._lbx_p2_blank_customer_no = value;
				if (this._lbx_p2_blank_customer_no != null)
				{
					this._lbx_p2_blank_customer_no.DoubleClick += eventHandler;
					this._lbx_p2_blank_customer_no.SelectedIndexChanged += eventHandler2;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label22
		{
			get{ return  this._Label22; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label22 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_rangesave
		{
			get{ return  this._btn_rangesave; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.wX);
				if (this._btn_rangesave != null)
				{
					this._btn_rangesave.Click -= eventHandler;
				}
				this._btn_rangesave = value;
				if (this._btn_rangesave != null)
				{
					this._btn_rangesave.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_searchagain
		{
			get{ return  this._btn_searchagain; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.w2);
				if (this._btn_searchagain != null)
				{
					this._btn_searchagain.Click -= eventHandler;
				}
				this._btn_searchagain = value;
				if (this._btn_searchagain != null)
				{
					this._btn_searchagain.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_blank_no_start
		{
			get{ return  this._tbx_p2_blank_no_start; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler keyEventHandler = new KeyEventHandler(this.tbx_p2_cust_no_KeyUp);
				if (this._tbx_p2_blank_no_start != null)
				{
					this._tbx_p2_blank_no_start.KeyUp -= keyEventHandler;
				}
				this._tbx_p2_blank_no_start = value;
				if (this._tbx_p2_blank_no_start != null)
				{
					this._tbx_p2_blank_no_start.KeyUp += keyEventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label21
		{
			get{ return  this._Label21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label21 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_p2_next_cust_no
		{
			get{ return  this._btn_p2_next_cust_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bN);
				if (this._btn_p2_next_cust_no != null)
				{
					this._btn_p2_next_cust_no.Click -= eventHandler;
				}
				this._btn_p2_next_cust_no = value;
				if (this._btn_p2_next_cust_no != null)
				{
					this._btn_p2_next_cust_no.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_cust_no
		{
			get{ return  this._tbx_p2_cust_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler keyEventHandler = new KeyEventHandler(this.tbx_p2_cust_no_KeyUp);
				EventHandler eventHandler = new EventHandler(this.b0);
				KeyEventHandler keyEventHandler2 = new KeyEventHandler(this.g);
				if (this._tbx_p2_cust_no != null)
				{
					this._tbx_p2_cust_no.KeyUp -= keyEventHandler;
					this._tbx_p2_cust_no.TextChanged -= eventHandler;
					this._tbx_p2_cust_no.KeyUp -= keyEventHandler2;
				}
				this._tbx_p2_cust_no = value;
				if (this._tbx_p2_cust_no != null)
				{
					this._tbx_p2_cust_no.KeyUp += keyEventHandler;
					this._tbx_p2_cust_no.TextChanged += eventHandler;
					this._tbx_p2_cust_no.KeyUp += keyEventHandler2;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_next_cust_no
		{
			get{ return  this._lbl_next_cust_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_next_cust_no = value; }
		}

		internal virtual System.Windows.Forms.Label Label9
		{
			get{ return  this._Label9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label9 = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_p3_warn_cust_no_notexist
		{
			get{ return  this._lbl_p3_warn_cust_no_notexist; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_p3_warn_cust_no_notexist = value; }
		}

		internal virtual System.Windows.Forms.Label Label4
		{
			get{ return  this._Label4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label4 = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p3_cust_no
		{
			get{ return  this._tbx_p3_cust_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bR);
				EventHandler eventHandler2 = new EventHandler(this.tbx_p3_cust_no_Leave);
				if (this._tbx_p3_cust_no != null)
				{
					this._tbx_p3_cust_no.TextChanged -= eventHandler;
					this._tbx_p3_cust_no.Leave -= eventHandler2;
				}
				this._tbx_p3_cust_no = value;
				if (this._tbx_p3_cust_no != null)
				{
					this._tbx_p3_cust_no.TextChanged += eventHandler;
					this._tbx_p3_cust_no.Leave += eventHandler2;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel pnl_custpet_name
		{
			get{ return  this._pnl_custpet_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._pnl_custpet_name = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_cust_first_name
		{
			get{ return  this._tbx_p2_cust_first_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.b2);
				if (this._tbx_p2_cust_first_name != null)
				{
					this._tbx_p2_cust_first_name.TextChanged -= eventHandler;
				}
				this._tbx_p2_cust_first_name = value;
				if (this._tbx_p2_cust_first_name != null)
				{
					this._tbx_p2_cust_first_name.TextChanged += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_cust_family_name
		{
			get{ return  this._tbx_p2_cust_family_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.b2);
				if (this._tbx_p2_cust_family_name != null)
				{
					this._tbx_p2_cust_family_name.TextChanged -= eventHandler;
				}
				this._tbx_p2_cust_family_name = value;
				if (this._tbx_p2_cust_family_name != null)
				{
					this._tbx_p2_cust_family_name.TextChanged += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_p3_cust_name
		{
			get{ return  this._lbl_p3_cust_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_p3_cust_name = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_p2_warn_petnamesize
		{
			get{ return  this._lbl_p2_warn_petnamesize; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_p2_warn_petnamesize = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_warn_custnamesize
		{
			get{ return  this._lbl_warn_custnamesize; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._lbl_warn_custnamesize = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_pet_name
		{
			get{ return  this._tbx_p2_pet_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bX);
				if (this._tbx_p2_pet_name != null)
				{
					this._tbx_p2_pet_name.TextChanged -= eventHandler;
				}
				this._tbx_p2_pet_name = value;
				if (this._tbx_p2_pet_name != null)
				{
					this._tbx_p2_pet_name.TextChanged += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label14
		{
			get{ return  this._Label14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label14 = value; }
		}

		internal virtual System.Windows.Forms.Panel Panel1
		{
			get{ return  this._Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Panel1 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_p2_ok
		{
			get{ return  this._btn_p2_ok; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bS);
				if (this._btn_p2_ok != null)
				{
					this._btn_p2_ok.Click -= eventHandler;
				}
				this._btn_p2_ok = value;
				if (this._btn_p2_ok != null)
				{
					this._btn_p2_ok.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_p2_cancel
		{
			get{ return  this._btn_p2_cancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._btn_p2_cancel = value; }
		}

		internal virtual System.Windows.Forms.Button btn_dummy
		{
			get{ return  this._btn_dummy; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._btn_dummy = value; }
		}

		internal virtual System.Windows.Forms.Label Label10
		{
			get{ return  this._Label10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label10 = value; }
		}

		internal virtual System.Windows.Forms.Label Label8
		{
			get{ return  this._Label8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label8 = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_pet_birthday
		{
			get{ return  this._tbx_p2_pet_birthday; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bD);
				EventHandler eventHandler2 = new EventHandler(this.bV);
				EventHandler eventHandler3 = new EventHandler(this.tbx_p2_pet_birthday_TextChanged);
				if (this._tbx_p2_pet_birthday != null)
				{
					this._tbx_p2_pet_birthday.Leave -= eventHandler;
					this._tbx_p2_pet_birthday.Enter -= eventHandler2;
					this._tbx_p2_pet_birthday.TextChanged -= eventHandler3;
				}
				this._tbx_p2_pet_birthday = value;
				if (this._tbx_p2_pet_birthday != null)
				{
					this._tbx_p2_pet_birthday.Leave += eventHandler;
					this._tbx_p2_pet_birthday.Enter += eventHandler2;
					this._tbx_p2_pet_birthday.TextChanged += eventHandler3;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_p2_pet_calender
		{
			get{ return  this._btn_p2_pet_calender; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.b3);
				if (this._btn_p2_pet_calender != null)
				{
					this._btn_p2_pet_calender.Click -= eventHandler;
				}
				this._btn_p2_pet_calender = value;
				if (this._btn_p2_pet_calender != null)
				{
					this._btn_p2_pet_calender.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_pet_age
		{
			get{ return  this._tbx_p2_pet_age; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._tbx_p2_pet_age = value; }
		}

		internal virtual System.Windows.Forms.ComboBox cbbx_p2_pet_sex
		{
			get{ return  this._cbbx_p2_pet_sex; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._cbbx_p2_pet_sex = value; }
		}

		internal virtual System.Windows.Forms.ComboBox cbbx_p2_pet_kind
		{
			get{ return  this._cbbx_p2_pet_kind; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._cbbx_p2_pet_kind = value; }
		}

		internal virtual System.Windows.Forms.Label Label55
		{
			get{ return  this._Label55; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label55 = value; }
		}

		internal virtual System.Windows.Forms.Label Label16
		{
			get{ return  this._Label16; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label16 = value; }
		}

		internal virtual System.Windows.Forms.Label Label31
		{
			get{ return  this._Label31; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label31 = value; }
		}

		internal virtual System.Windows.Forms.Label Label36
		{
			get{ return  this._Label36; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label36 = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_cust_email
		{
			get{ return  this._tbx_p2_cust_email; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._tbx_p2_cust_email = value; }
		}

		internal virtual System.Windows.Forms.GroupBox GroupBox2
		{
			get{ return  this._GroupBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._GroupBox2 = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_p2_cust_tel
		{
			get{ return  this._tbx_p2_cust_tel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._tbx_p2_cust_tel = value; }
		}

		internal virtual System.Windows.Forms.GroupBox gbx_p2_pet
		{
			get{ return  this._gbx_p2_pet; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._gbx_p2_pet = value; }
		}

		internal virtual System.Windows.Forms.TabControl TabControl1
		{
			get{ return  this._TabControl1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				TabControlCancelEventHandler tabControlCancelEventHandler = new TabControlCancelEventHandler(this.TabControl1_Selecting);
				if (this._TabControl1 != null)
				{
					this._TabControl1.Selecting -= tabControlCancelEventHandler;
				}
				this._TabControl1 = value;
				if (this._TabControl1 != null)
				{
					this._TabControl1.Selecting += tabControlCancelEventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.TabPage TabPage1
		{
			get{ return  this._TabPage1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._TabPage1 = value; }
		}

		internal virtual System.Windows.Forms.TabPage TabPage2
		{
			get{ return  this._TabPage2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._TabPage2 = value; }
		}

		internal virtual System.Windows.Forms.TabPage TabPage3
		{
			get{ return  this._TabPage3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._TabPage3 = value; }
		}

		internal virtual System.Windows.Forms.Panel Panel2
		{
			get{ return  this._Panel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Panel2 = value; }
		}

		internal virtual System.Windows.Forms.Button Button2
		{
			get{ return  this._Button2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Button2 = value; }
		}

		internal virtual System.Windows.Forms.Label Label7
		{
			get{ return  this._Label7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label7 = value; }
		}

		internal virtual C1FlexGrid c1fg_p3_petlist
		{
			get{ return  this._c1fg_p3_petlist; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				RowColEventHandler rowColEventHandler = new RowColEventHandler(this.c1fg_p3_petlist_CellChecked);
				BeforeMouseDownEventHandler beforeMouseDownEventHandler = new BeforeMouseDownEventHandler(this.c1fg_p3_petlist_BeforeMouseDown);
				if (this._c1fg_p3_petlist != null)
				{
					this._c1fg_p3_petlist.CellChecked -= rowColEventHandler;
					this._c1fg_p3_petlist.BeforeDoubleClick -= beforeMouseDownEventHandler;
				}
				this._c1fg_p3_petlist = value;
				if (this._c1fg_p3_petlist != null)
				{
					this._c1fg_p3_petlist.CellChecked += rowColEventHandler;
					this._c1fg_p3_petlist.BeforeDoubleClick += beforeMouseDownEventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel Panel3
		{
			get{ return  this._Panel3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Panel3 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_p3_ok
		{
			get{ return  this._btn_p3_ok; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bO);
				if (this._btn_p3_ok != null)
				{
					this._btn_p3_ok.Click -= eventHandler;
				}
				this._btn_p3_ok = value;
				if (this._btn_p3_ok != null)
				{
					this._btn_p3_ok.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_p3_cancel
		{
			get{ return  this._btn_p3_cancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._btn_p3_cancel = value; }
		}

		internal virtual System.Windows.Forms.Button btn_p3_pet_add
		{
			get{ return  this._btn_p3_pet_add; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = new EventHandler(this.bT);
				if (this._btn_p3_pet_add != null)
				{
					this._btn_p3_pet_add.Click -= eventHandler;
				}
				this._btn_p3_pet_add = value;
				if (this._btn_p3_pet_add != null)
				{
					this._btn_p3_pet_add.Click += eventHandler;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label11
		{
			get{ return  this._Label11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label11 = value; }
		}

		internal virtual System.Windows.Forms.Label Label12
		{
			get{ return  this._Label12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label12 = value; }
		}

		internal virtual System.Windows.Forms.Label Label13
		{
			get{ return  this._Label13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label13 = value; }
		}

		internal virtual System.Windows.Forms.Label Label18
		{
			get{ return  this._Label18; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label18 = value; }
		}

		internal virtual System.Windows.Forms.Panel Panel4
		{
			get{ return  this._Panel4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Panel4 = value; }
		}

		internal virtual System.Windows.Forms.Panel Panel5
		{
			get{ return  this._Panel5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Panel5 = value; }
		}

		internal virtual System.Windows.Forms.Label Label3
		{
			get{ return  this._Label3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label3 = value; }
		}

		internal virtual System.Windows.Forms.Label Label1
		{
			get{ return  this._Label1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ this._Label1 = value; }
		}

		internal DialogEparkCustPetSelect(DataRow vMember)
		{
			base.Load += new EventHandler(this.b1);
			base.Shown += new EventHandler(this.bt);
			this.g_objMember = null;
			this.mFlgIsEparkCustPetST_Comp = false;
			this.petst_EparkCustPetSTName = "";
			this.dtPetList = null;
			this.wde();
			this.g_objMember = vMember;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}

		private void TabControl1_Selecting(object sender, TabControlCancelEventArgs e)
		{
			if (!this.mFlgIsEparkCustPetST_Comp)
			{
				e.Cancel = true;
			}
		}

		private static string EscapeSql(string value)
		{
			return value == null ? null : value.Replace("'", "''");
		}

		private bool checkCustNoDiffer(string pStrCustNo)
		{
			bool flag = false;
			SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
			try
			{
				try
				{
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					string[] strArray = new string[] { (string)kk.yxz(), ac.TBL_CUSTDATA, (string)kk.aaqe(), EscapeSql(pStrCustNo), (string)kk.aapp() };
					sqlCommand.CommandText = string.Concat(strArray);
					sqlConnection.Open();
					flag = Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0;
				}
				catch (Exception exception1)
				{
					ProjectData.SetProjectError(exception1);
					ProjectData.ClearProjectError();
				}
			}
			finally
			{
				if (sqlConnection != null)
				{
					sqlConnection.Dispose();
				}
			}
			bool flag3 = flag;
			return flag3;
		}

		private void lbx_p2_blank_customer_no_DoubleClick(object sender, EventArgs e)
		{
		}

		private void tbx_p2_cust_no_KeyUp(object sender, KeyEventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			if (ClinicSettings.GetCustNoDigit() == 5)
			{
				if (Operators.CompareString(textBox.Text, (string)kk.agye(), false) == 0)
				{
					textBox.Text = (string)kk.akab();
					textBox.SelectionStart = textBox.Text.Length;
				}
			}
			else if (Operators.CompareString(textBox.Text, (string)kk.atcb(), false) == 0)
			{
				textBox.Text = (string)kk.ajqb();
				textBox.SelectionStart = textBox.Text.Length;
			}
		}

		private string createInsertSQLofCust(string pCustNo, string pFamilyName, string pFirstName, string pEmail, string pTel)
		{
			StringBuilder stringBuilder = new StringBuilder();
			int clinicNo = global::w.EtcFunction.GetClinicNo();
			stringBuilder.Append((string)kk.zej() + ac.TBL_CUSTDATA);
			stringBuilder.Append((string)kk.aarv());
			stringBuilder.Append((string)kk.zgb());
			stringBuilder.Append((string)kk.aarw());
			stringBuilder.Append((string)kk.aarx());
			stringBuilder.Append((string)kk.aary());
			stringBuilder.Append((string)kk.aarz());
			stringBuilder.Append((string)kk.aasa());
			stringBuilder.Append((string)kk.aasb());
			stringBuilder.Append((string)kk.aasc());
			stringBuilder.Append((string)kk.aasd());
			stringBuilder.Append((string)kk.aase());
			stringBuilder.Append((string)kk.aasf());
			stringBuilder.Append((string)kk.aasg());
			stringBuilder.Append((string)kk.aash());
			stringBuilder.Append((string)kk.aasi());
			stringBuilder.Append((string)kk.aasj());
			stringBuilder.Append((string)kk.aask());
			stringBuilder.Append((string)kk.aasl());
			stringBuilder.Append((string)kk.aasm());
			stringBuilder.Append((string)kk.aasn());
			stringBuilder.Append((string)kk.aaso());
			stringBuilder.Append((string)kk.aasp());
			stringBuilder.Append((string)kk.aasq());
			stringBuilder.Append((string)kk.aasr());
			stringBuilder.Append((string)kk.aass());
			stringBuilder.Append((string)kk.aast());
			stringBuilder.Append((string)kk.aasu());
			stringBuilder.Append((string)kk.aasv());
			stringBuilder.Append((string)kk.aasw());
			stringBuilder.Append((string)kk.aasx());
			stringBuilder.Append((string)kk.aasy());
			stringBuilder.Append((string)kk.aasz());
			stringBuilder.Append((string)kk.aata());
			stringBuilder.Append((string)kk.aatb());
			stringBuilder.Append((string)kk.aatc());
			stringBuilder.Append((string)kk.zfh());
			stringBuilder.Append(clinicNo);
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pCustNo), (string)kk.ydw()));
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pFamilyName), (string)kk.ydw()));
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pFirstName), (string)kk.ydw()));
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pEmail), (string)kk.ydw()));
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pEmail.Replace((string)kk.yif(), "")), (string)kk.ydw()));
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append((string)kk.zhq());
			stringBuilder.Append(string.Concat((string)kk.zfi(), EscapeSql(pTel), (string)kk.ydw()));
			StringBuilder stringBuilder2 = stringBuilder;
			string text = (string)kk.zfi();
			DateTime now = DateAndTime.Now;
			stringBuilder2.Append(string.Concat(text, now.ToString((string)kk.zfl()), (string)kk.ydw()));
			stringBuilder.Append((string)kk.ytg());
			stringBuilder.Append(string.Concat((string)kk.agrg(), ac.TBL_CUSTDATA, (string)kk.agrh()));
			string text2 = stringBuilder.ToString();
			return text2;
		}

		private string makeInateInsertSQL(int pCustno, string pPetName, string pPetKind, int pAge, string pSex, string pBirthday)
		{
			DateTime now = DateAndTime.Now;
			string text = now.ToString((string)kk.zfl());
			string text2 = pPetName;
			char[] array = new char[1] { '-' };
			string text3 = text2.Split(array)[0];
			string text4 = (string)kk.zej() + ac.TBL_PETDATA;
			text4 = text4 + (string)kk.aarr();
			text4 = text4 + (string)kk.zgb();
			text4 = text4 + (string)kk.zge();
			text4 = text4 + (string)kk.zgf();
			text4 = text4 + (string)kk.aekw();
			text4 = text4 + (string)kk.aeku();
			text4 = text4 + (string)kk.zgg();
			text4 = text4 + (string)kk.aaru();
			text4 = text4 + (string)kk.zfh();
			text4 = text4 + Conversions.ToString(pCustno);
			text4 = string.Concat(text4, (string)kk.zfi(), EscapeSql(text3), (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.zfi(), EscapeSql(pPetName), (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.zfi(), EscapeSql(pPetKind), (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.ypo(), Conversions.ToString(pAge));
			text4 = string.Concat(text4, (string)kk.zfi(), EscapeSql(pSex), (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.zfi(), EscapeSql(pBirthday), (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.zfi(), text, (string)kk.ydw());
			text4 = string.Concat(text4, (string)kk.ytg());
			text4 = string.Concat(text4, (string)kk.agrg(), ac.TBL_PETDATA, (string)kk.agrh());
			string petst_EparkCustPetSTName = text4;
			return petst_EparkCustPetSTName;
		}

		private void tbx_p2_pet_birthday_TextChanged(object sender, EventArgs e)
		{
			this.ShowPetAge();
		}

		private bool showDate(TextBox pobjTargetTextBox, string pStrBeforeVal)
		{
			if (Operators.CompareString(pobjTargetTextBox.Text, "", false) == 0)
			{
				return true;
			}
			string text = pobjTargetTextBox.Text;
			bool flag2 = false;
			string[] array = Strings.Split(text, (string)kk.xpw(), -1, CompareMethod.Binary);
			switch (array.Length - 1)
			{
				case 0:
					if (Versioned.IsNumeric(array[0]) && array[0].Length < 10)
					{
						int num = Conversions.ToInteger(array[0]);
						if (num >= 1950 && num <= 2050)
						{
							pobjTargetTextBox.Text = num.ToString((string)kk.aawc());
						}
						else
						{
							DialogDefault dialogDefault = new DialogDefault((string)kk.abmy(), (string)kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
							dialogDefault.ShowDialog(this);
							pobjTargetTextBox.Focus();
							pobjTargetTextBox.Text = pStrBeforeVal;
							if (Operators.CompareString(pStrBeforeVal, "", false) != 0)
							{
								pobjTargetTextBox.SelectionStart = pobjTargetTextBox.Text.Length;
							}
							return false;
						}
					}
					else
					{
						flag2 = true;
					}
					break;
				case 1:
				case 2:
					if (Versioned.IsNumeric(array[0]) && array[0].Length < 10)
					{
						int num3 = Conversions.ToInteger(array[0]);
						if (num3 >= 1950 && num3 <= 2050)
						{
							if (Information.IsDate(text))
							{
								if (array.Length == 2)
								{
									pobjTargetTextBox.Text = Conversions.ToDate(text).ToString((string)kk.abna());
								}
								else
								{
									pobjTargetTextBox.Text = Conversions.ToDate(text).ToString((string)kk.ydn());
								}
							}
							else
							{
								flag2 = true;
							}
						}
						else
						{
							DialogDefault dialogDefault2 = new DialogDefault((string)kk.abmy(), (string)kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
							dialogDefault2.ShowDialog(this);
							pobjTargetTextBox.Focus();
							pobjTargetTextBox.Text = pStrBeforeVal;
							if (Operators.CompareString(pStrBeforeVal, "", false) != 0)
							{
								pobjTargetTextBox.SelectionStart = pobjTargetTextBox.Text.Length;
							}
							return false;
						}
					}
					else
					{
						flag2 = true;
					}
					break;
				default:
					flag2 = true;
					break;
			}
			if (flag2)
			{
				string text2 = (string)kk.avlk() + DateAndTime.Today.ToString((string)kk.aldw()) + (string)kk.avll() + DateAndTime.Today.ToString((string)kk.abna()) + (string)kk.avll() + DateAndTime.Today.ToString((string)kk.ydn()) + (string)kk.avlm() + DateAndTime.Today.ToString((string)kk.abgt()) + (string)kk.abnc();
				MessageBox.Show(text2, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				pobjTargetTextBox.Focus();
				pobjTargetTextBox.Text = pStrBeforeVal;
				if (Operators.CompareString(pStrBeforeVal, "", false) != 0)
				{
					pobjTargetTextBox.SelectionStart = pobjTargetTextBox.Text.Length;
				}
			}
			return !flag2;
		}

		private void tbx_p3_cust_no_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0 && Versioned.IsNumeric(textBox.Text))
			{
				TextBox textBox2 = textBox;
				int num = Conversions.ToInteger(textBox.Text);
				textBox2.Text = num.ToString((string)kk.abml() + Conversions.ToString(ClinicSettings.GetCustNoDigit()));
			}
		}

		public string[] GetAgeAndMonth(DateTime birthday)
		{
			DateTime now = DateTime.Now;
			int age = now.Year - birthday.Year;
			now = DateTime.Now;
			int month = now.Month - birthday.Month;
			now = DateTime.Now;
			int day = now.Day - birthday.Day;
			if (day < 0)
			{
				month--;
			}
			if (month < 0)
			{
				age--;
				month += 12;
			}
			return new string[]
			{
				age.ToString(),
				month.ToString()
			};
		}

		private void c1fg_p3_petlist_BeforeMouseDown(object sender, BeforeMouseDownEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			bool flag;
			if (c1FlexGrid.MouseRow >= c1FlexGrid.Rows.Fixed && c1FlexGrid.MouseCol != c1FlexGrid.Cols[(string)kk.ajqd()].Index && bool.TryParse(Conversions.ToString(c1FlexGrid[c1FlexGrid.MouseRow, (string)kk.ajqd()]), out flag))
			{
				c1FlexGrid[c1FlexGrid.MouseRow, (string)kk.ajqd()] = !flag;
				this.c1fg_p3_petlist_CellChecked(c1FlexGrid, new RowColEventArgs(c1FlexGrid.MouseRow, c1FlexGrid.Cols.IndexOf((string)kk.ajqd())));
			}
		}

		private void c1fg_p3_petlist_CellChecked(object sender, RowColEventArgs e)
		{
			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			if (Conversions.ToBoolean(c1FlexGrid[e.Row, (string)kk.ajqd()]))
			{
				c1FlexGrid.CellChecked -= new RowColEventHandler(this.c1fg_p3_petlist_CellChecked);
				int num = c1FlexGrid.Rows.Fixed;
				int num2 = c1FlexGrid.Rows.Count - 1;
				for (int i = num; i <= num2; i = checked(i + 1))
				{
					if (i != e.Row && Conversions.ToBoolean(c1FlexGrid[i, (string)kk.ajqd()]))
					{
						c1FlexGrid[i, (string)kk.ajqd()] = false;
					}
				}
				c1FlexGrid.CellChecked += new RowColEventHandler(this.c1fg_p3_petlist_CellChecked);
			}
		}

		private bool createInsertEparkCustPetST(int pSendIdx)
		{
			DataRow dataRow = this.dtPetList.Select((string)kk.agra() + Conversions.ToString(pSendIdx))[0];
			int num = Conversions.ToInteger(dataRow[(string)kk.abrv()]);
			string text = Conversions.ToString(dataRow[(string)kk.yhm()]);
			string text2;
			if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)kk.zqk()])))
			{
				text2 = Conversions.ToString(dataRow[(string)kk.zqk()]);
			}
			else
			{
				text2 = "";
			}
			string text3 = text2;
			string text4;
			if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataRow[(string)kk.zql()])))
			{
				text4 = Conversions.ToString(dataRow[(string)kk.zql()]);
			}
			else
			{
				text4 = "";
			}
			string text5 = text4;
			string text6 = text3 + (string)kk.xtr() + text5;
			string text7 = Conversions.ToString(dataRow[(string)kk.yhn()]);
			string text8 = Conversions.ToString(dataRow[(string)kk.yku()]);
			int num2 = Conversions.ToInteger(this.g_objMember[(string)kk.agna()]);
			StringBuilder stringBuilder = new StringBuilder();
			stringBuilder.Append((string)kk.yyj() + ac.TBL_VISITOR + (string)kk.abpf());
			stringBuilder.Append((string)kk.axwg() + Conversions.ToString(num));
			stringBuilder.Append((string)kk.axwh() + Conversions.ToString(pSendIdx));
			stringBuilder.Append((string)kk.agjs() + EscapeSql(text) + (string)kk.ydw());
			stringBuilder.Append((string)kk.axwi() + EscapeSql(text6) + (string)kk.ydw());
			stringBuilder.Append((string)kk.axwj() + EscapeSql(text7) + (string)kk.ydw());
			stringBuilder.Append((string)kk.alce() + EscapeSql(text8) + (string)kk.ydw());
			stringBuilder.Append((string)kk.agnw() + Conversions.ToString(num2));
			stringBuilder.Append((string)kk.yqa());
			SqlConnection sqlConnection = new SqlConnection(ac.ConnectionString1);
			try
			{
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					sqlCommand.CommandText = stringBuilder.ToString();
					sqlCommand.ExecuteNonQuery();
				}
				catch (Exception exception1)
				{
					ProjectData.SetProjectError(exception1);
					Exception ex = exception1;
					MessageBox.Show((string)kk.axxe() + ex.Message, (string)kk.axxf(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
			}
			finally
			{
				if (sqlConnection != null)
				{
					sqlConnection.Dispose();
				}
			}
			return true;
		}
	}
}
