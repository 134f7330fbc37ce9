using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogKyokenAddEdit : Form
	{

		//Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
		[DebuggerNonUserCode()]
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

		internal virtual LabelEx LabelEx3
		{
			get
			{
				return _LabelEx3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx3 = value;
			}
		}

		internal virtual Label lbl_rabies_date
		{
			get
			{
				return _lbl_rabies_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_rabies_date = value;
			}
		}

		internal virtual LabelEx LabelEx2
		{
			get
			{
				return _LabelEx2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx2 = value;
			}
		}

		internal virtual Button btn_add
		{
			get
			{
				return _btn_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_additon_Click);
				if (_btn_add != null)
				{
					_btn_add.Click -= handler;
				}
				_btn_add = value;
				if (_btn_add != null)
				{
					_btn_add.Click += handler;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				return _btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_cancel_Click);
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= handler;
				}
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_kyoken_date_last
		{
			get
			{
				return _lbl_kyoken_date_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_date_last = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_area_last
		{
			get
			{
				return _lbl_kyoken_area_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_area_last = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		internal virtual LabelEx LabelEx7
		{
			get
			{
				return _LabelEx7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx7 = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_no_secondlast
		{
			get
			{
				return _lbl_kyoken_no_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_no_secondlast = value;
			}
		}

		internal virtual LabelEx LabelEx1
		{
			get
			{
				return _LabelEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx1 = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_no_last
		{
			get
			{
				return _lbl_kyoken_no_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_no_last = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_date_secondlast
		{
			get
			{
				return _lbl_kyoken_date_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_date_secondlast = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_area_secondlast
		{
			get
			{
				return _lbl_kyoken_area_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_kyoken_area_secondlast = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		internal virtual LabelEx LabelEx8
		{
			get
			{
				return _LabelEx8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx8 = value;
			}
		}

		internal virtual TextBox tbx_injection_no
		{
			get
			{
				return _tbx_injection_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_injection_no = value;
			}
		}

		internal virtual CheckBox cbx_new
		{
			get
			{
				return _cbx_new;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_new = value;
			}
		}

		internal virtual CheckBox cbx_deputy
		{
			get
			{
				return _cbx_deputy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_deputy = value;
			}
		}

		internal virtual ComboBox cbbx_area
		{
			get
			{
				return _cbbx_area;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = new KeyPressEventHandler(cbbx_area_KeyPress);
				EventHandler handler2 = new EventHandler(cbbx_area_TextChanged);
				if (_cbbx_area != null)
				{
					_cbbx_area.KeyPress -= handler;
					_cbbx_area.TextChanged -= handler2;
				}
				_cbbx_area = value;
				if (_cbbx_area != null)
				{
					_cbbx_area.KeyPress += handler;
					_cbbx_area.TextChanged += handler2;
				}
			}
		}

		internal virtual Button btn_edit
		{
			get
			{
				return _btn_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_edit_Click);
				if (_btn_edit != null)
				{
					_btn_edit.Click -= handler;
				}
				_btn_edit = value;
				if (_btn_edit != null)
				{
					_btn_edit.Click += handler;
				}
			}
		}

		internal virtual Label lbl_consulte_date
		{
			get
			{
				return _lbl_consulte_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_consulte_date = value;
			}
		}

		internal virtual Button btn_set_consult_date
		{
			get
			{
				return _btn_set_consult_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_set_consult_date_Click);
				if (_btn_set_consult_date != null)
				{
					_btn_set_consult_date.Click -= handler;
				}
				_btn_set_consult_date = value;
				if (_btn_set_consult_date != null)
				{
					_btn_set_consult_date.Click += handler;
				}
			}
		}

		internal virtual Panel pnl_kyoken_pet_info
		{
			get
			{
				return _pnl_kyoken_pet_info;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_kyoken_pet_info = value;
			}
		}

		internal virtual TextBox tbx_kyoken_features
		{
			get
			{
				return _tbx_kyoken_features;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_kyoken_features = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}

		internal virtual TextBox tbx_kyoken_reg_date
		{
			get
			{
				return _tbx_kyoken_reg_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.tbx_datetime_Leave);
				EventHandler handler2 = new EventHandler(this.tbx_datetime_Enter);
				if (_tbx_kyoken_reg_date != null)
				{
					_tbx_kyoken_reg_date.Leave -= handler;
					_tbx_kyoken_reg_date.Enter -= handler2;
				}
				_tbx_kyoken_reg_date = value;
				if (_tbx_kyoken_reg_date != null)
				{
					_tbx_kyoken_reg_date.Leave += handler;
					_tbx_kyoken_reg_date.Enter += handler2;
				}
			}
		}

		internal virtual Button btn_kyoken_calendar
		{
			get
			{
				return _btn_kyoken_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_kyoken_calendar_Click);
				if (_btn_kyoken_calendar != null)
				{
					_btn_kyoken_calendar.Click -= handler;
				}
				_btn_kyoken_calendar = value;
				if (_btn_kyoken_calendar != null)
				{
					_btn_kyoken_calendar.Click += handler;
				}
			}
		}

		internal virtual TextBox tbx_kyoken_no
		{
			get
			{
				return _tbx_kyoken_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(tbx_kyoken_no_TextChanged);
				if (_tbx_kyoken_no != null)
				{
					_tbx_kyoken_no.TextChanged -= handler;
				}
				_tbx_kyoken_no = value;
				if (_tbx_kyoken_no != null)
				{
					_tbx_kyoken_no.TextChanged += handler;
				}
			}
		}

		internal virtual Label Label43
		{
			get
			{
				return _Label43;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label43 = value;
			}
		}

		internal virtual Label Label42
		{
			get
			{
				return _Label42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label42 = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		internal virtual Panel Panel6
		{
			get
			{
				return _Panel6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel6 = value;
			}
		}

		internal virtual Label lbl_warn_kyoken_no
		{
			get
			{
				return _lbl_warn_kyoken_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_warn_kyoken_no = value;
			}
		}

		internal virtual Label lbl_DEBUG
		{
			get
			{
				return _lbl_DEBUG;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_DEBUG = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}

		internal virtual Panel pnl_postpone_info
		{
			get
			{
				return _pnl_postpone_info;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_postpone_info = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		internal virtual ComboBox cbbx_postpone_reason
		{
			get
			{
				return _cbbx_postpone_reason;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = new KeyPressEventHandler(cbbx_postpone_reason_KeyPress);
				if (_cbbx_postpone_reason != null)
				{
					_cbbx_postpone_reason.KeyPress -= handler;
				}
				_cbbx_postpone_reason = value;
				if (_cbbx_postpone_reason != null)
				{
					_cbbx_postpone_reason.KeyPress += handler;
				}
			}
		}

		internal virtual TextBox tbx_postpone_range
		{
			get
			{
				return _tbx_postpone_range;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_postpone_range = value;
			}
		}

		internal virtual CheckBox cbx_postpone
		{
			get
			{
				return _cbx_postpone;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.cbx_postpone_CheckedChanged);
				if (_cbx_postpone != null)
				{
					_cbx_postpone.CheckedChanged -= handler;
				}
				_cbx_postpone = value;
				if (_cbx_postpone != null)
				{
					_cbx_postpone.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		internal virtual Panel pnl_kyoken_info
		{
			get
			{
				return _pnl_kyoken_info;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_kyoken_info = value;
			}
		}

		internal virtual CheckBox cbx_postpone_fiscal_year
		{
			get
			{
				return _cbx_postpone_fiscal_year;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.cbx_postpone_fiscal_year_CheckedChanged);
				if (_cbx_postpone_fiscal_year != null)
				{
					_cbx_postpone_fiscal_year.CheckedChanged -= handler;
				}
				_cbx_postpone_fiscal_year = value;
				if (_cbx_postpone_fiscal_year != null)
				{
					_cbx_postpone_fiscal_year.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}

		internal virtual TextBox tbx_postpone_regist_no
		{
			get
			{
				return _tbx_postpone_regist_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_postpone_regist_no = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return _Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}

		internal virtual CheckBox CheckBox1
		{
			get
			{
				return _CheckBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox1 = value;
			}
		}

		internal virtual ComboBox ComboBox1
		{
			get
			{
				return _ComboBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox1 = value;
			}
		}

		internal virtual CheckBox cbx_postpone_kyoken_no
		{
			get
			{
				return _cbx_postpone_kyoken_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(cbx_postpone_kyoken_no_CheckedChanged);
				if (_cbx_postpone_kyoken_no != null)
				{
					_cbx_postpone_kyoken_no.CheckedChanged -= handler;
				}
				_cbx_postpone_kyoken_no = value;
				if (_cbx_postpone_kyoken_no != null)
				{
					_cbx_postpone_kyoken_no.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return _Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}

		internal virtual ComboBox cbbx_product_name
		{
			get
			{
				return _cbbx_product_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_product_name = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return _Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label12 = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}

		internal virtual ComboBox cbbx_manufacturer
		{
			get
			{
				return _cbbx_manufacturer;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_manufacturer = value;
			}
		}

		internal virtual TextBox tbx_lot_no
		{
			get
			{
				return _tbx_lot_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_lot_no = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return _Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label15 = value;
			}
		}

		internal virtual NumericUpDown updown_immune_period
		{
			get
			{
				return _updown_immune_period;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_updown_immune_period = value;
			}
		}

		internal virtual Button btn_product_name_default
		{
			get
			{
				return _btn_product_name_default;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_product_name_default_Click);
				if (_btn_product_name_default != null)
				{
					_btn_product_name_default.Click -= handler;
				}
				_btn_product_name_default = value;
				if (_btn_product_name_default != null)
				{
					_btn_product_name_default.Click += handler;
				}
			}
		}

		internal virtual Button btn_manufacturer_default
		{
			get
			{
				return _btn_manufacturer_default;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_manufacturer_default_Click);
				if (_btn_manufacturer_default != null)
				{
					_btn_manufacturer_default.Click -= handler;
				}
				_btn_manufacturer_default = value;
				if (_btn_manufacturer_default != null)
				{
					_btn_manufacturer_default.Click += handler;
				}
			}
		}

		internal virtual Label Label17
		{
			get
			{
				return _Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label17 = value;
			}
		}

		internal virtual Label Label16
		{
			get
			{
				return _Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label16 = value;
			}
		}

		private IContainer components = null;

		[AccessedThroughProperty("LabelEx3")]
		private LabelEx _LabelEx3;
		[AccessedThroughProperty("lbl_rabies_date")]
		private Label _lbl_rabies_date;
		[AccessedThroughProperty("LabelEx2")]
		private LabelEx _LabelEx2;
		[AccessedThroughProperty("btn_add")]
		private Button _btn_add;
		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;
		[AccessedThroughProperty("lbl_kyoken_date_last")]
		private LabelEx _lbl_kyoken_date_last;
		[AccessedThroughProperty("lbl_kyoken_area_last")]
		private LabelEx _lbl_kyoken_area_last;
		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;
		[AccessedThroughProperty("LabelEx7")]
		private LabelEx _LabelEx7;
		[AccessedThroughProperty("lbl_kyoken_no_secondlast")]
		private LabelEx _lbl_kyoken_no_secondlast;
		[AccessedThroughProperty("LabelEx1")]
		private LabelEx _LabelEx1;
		[AccessedThroughProperty("lbl_kyoken_no_last")]
		private LabelEx _lbl_kyoken_no_last;
		[AccessedThroughProperty("lbl_kyoken_date_secondlast")]
		private LabelEx _lbl_kyoken_date_secondlast;
		[AccessedThroughProperty("lbl_kyoken_area_secondlast")]
		private LabelEx _lbl_kyoken_area_secondlast;
		[AccessedThroughProperty("Label2")]
		private Label _Label2;
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		[AccessedThroughProperty("Label3")]
		private Label _Label3;
		[AccessedThroughProperty("LabelEx8")]
		private LabelEx _LabelEx8;
		[AccessedThroughProperty("tbx_injection_no")]
		private TextBox _tbx_injection_no;
		[AccessedThroughProperty("cbx_new")]
		private CheckBox _cbx_new;
		[AccessedThroughProperty("cbx_deputy")]
		private CheckBox _cbx_deputy;
		[AccessedThroughProperty("cbbx_area")]
		private ComboBox _cbbx_area;
		[AccessedThroughProperty("btn_edit")]
		private Button _btn_edit;
		[AccessedThroughProperty("lbl_consulte_date")]
		private Label _lbl_consulte_date;
		[AccessedThroughProperty("btn_set_consult_date")]
		private Button _btn_set_consult_date;
		[AccessedThroughProperty("pnl_kyoken_pet_info")]
		private Panel _pnl_kyoken_pet_info;
		[AccessedThroughProperty("tbx_kyoken_features")]
		private TextBox _tbx_kyoken_features;
		[AccessedThroughProperty("Label5")]
		private Label _Label5;
		[AccessedThroughProperty("tbx_kyoken_reg_date")]
		private TextBox _tbx_kyoken_reg_date;
		[AccessedThroughProperty("btn_kyoken_calendar")]
		private Button _btn_kyoken_calendar;
		[AccessedThroughProperty("tbx_kyoken_no")]
		private TextBox _tbx_kyoken_no;
		[AccessedThroughProperty("Label43")]
		private Label _Label43;
		[AccessedThroughProperty("Label42")]
		private Label _Label42;
		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;
		[AccessedThroughProperty("Panel6")]
		private Panel _Panel6;
		[AccessedThroughProperty("lbl_warn_kyoken_no")]
		private Label _lbl_warn_kyoken_no;
		[AccessedThroughProperty("lbl_DEBUG")]
		private Label _lbl_DEBUG;
		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;
		[AccessedThroughProperty("Label9")]
		private Label _Label9;
		[AccessedThroughProperty("pnl_postpone_info")]
		private Panel _pnl_postpone_info;
		[AccessedThroughProperty("Label7")]
		private Label _Label7;
		[AccessedThroughProperty("Label6")]
		private Label _Label6;
		[AccessedThroughProperty("cbbx_postpone_reason")]
		private ComboBox _cbbx_postpone_reason;
		[AccessedThroughProperty("tbx_postpone_range")]
		private TextBox _tbx_postpone_range;
		[AccessedThroughProperty("cbx_postpone")]
		private CheckBox _cbx_postpone;
		[AccessedThroughProperty("Label4")]
		private Label _Label4;
		[AccessedThroughProperty("pnl_kyoken_info")]
		private Panel _pnl_kyoken_info;
		[AccessedThroughProperty("cbx_postpone_fiscal_year")]
		private CheckBox _cbx_postpone_fiscal_year;
		[AccessedThroughProperty("Label8")]
		private Label _Label8;
		[AccessedThroughProperty("tbx_postpone_regist_no")]
		private TextBox _tbx_postpone_regist_no;
		[AccessedThroughProperty("Label10")]
		private Label _Label10;
		[AccessedThroughProperty("CheckBox1")]
		private CheckBox _CheckBox1;
		[AccessedThroughProperty("ComboBox1")]
		private ComboBox _ComboBox1;
		[AccessedThroughProperty("cbx_postpone_kyoken_no")]
		private CheckBox _cbx_postpone_kyoken_no;
		[AccessedThroughProperty("Label11")]
		private Label _Label11;
		[AccessedThroughProperty("cbbx_product_name")]
		private ComboBox _cbbx_product_name;
		[AccessedThroughProperty("Label12")]
		private Label _Label12;
		[AccessedThroughProperty("Label13")]
		private Label _Label13;
		[AccessedThroughProperty("cbbx_manufacturer")]
		private ComboBox _cbbx_manufacturer;
		[AccessedThroughProperty("tbx_lot_no")]
		private TextBox _tbx_lot_no;
		[AccessedThroughProperty("Label14")]
		private Label _Label14;
		[AccessedThroughProperty("Label15")]
		private Label _Label15;
		[AccessedThroughProperty("updown_immune_period")]
		private NumericUpDown _updown_immune_period;
		[AccessedThroughProperty("btn_product_name_default")]
		private Button _btn_product_name_default;
		[AccessedThroughProperty("btn_manufacturer_default")]
		private Button _btn_manufacturer_default;
		[AccessedThroughProperty("Label17")]
		private Label _Label17;
		[AccessedThroughProperty("Label16")]
		private Label _Label16;

		internal int kyokenSakuseiHoho;
		private int editMode;
		internal bool updateOnlyFlag;
		internal bool isNewRegistration;
		internal string targetKyokenNo;
		internal bool isSameKyokenPerson;
		internal bool editInfoIntegrated;
		internal string targetPetID;
		internal string targetVetCode;
		internal string targetVetNo;
		internal bool doClosingProcess;
		internal string targetVaccinationClosingTimestamp;
		internal string mainPetCode;
		internal string masterPetCode;
		internal bool hasMasterPet;
		internal string mainMasterRelation;
		internal string targetOwnerCode;
		internal string targetFiscalYear;
		internal int kyokenCount;
		private DataRow targetKyokenDataRow;
		private int pastKyokenCount;
		public string m_consult_date;
		private string m_old_datetime;
		private DataTable dtb_kyoken_history;
		internal int currentKyokenVersion;
		internal bool canEditKyoken;
		private DataTable dtb_kyoken_prefectures;
		private DataTable dtb_kyoken_except_products_reason;


		private void btn_cancel_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void tbx_datetime_Leave(object sender, EventArgs e)
		{
			TextBox textbox = (TextBox)sender;
			string text = textbox.Text;
			if (Operators.CompareString(text, "", false) != 0)
			{
				if (Information.IsDate(text))
				{
					textbox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
					return;
				}
				string[] array = new string[5];
				array[0] = (string)global::g.kk.abmz();
				array[1] = DateAndTime.Today.ToString((string)global::g.kk.ydn());
				array[2] = (string)global::g.kk.abnb();
				array[3] = DateAndTime.Today.ToString((string)global::g.kk.abgt());
				array[4] = (string)global::g.kk.abnc();
				DialogDefault dialogDefault = new DialogDefault(string.Concat(array), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
				dialogDefault.ShowDialog(this);
				textbox.Focus();
				textbox.Text = this.m_old_datetime;
			}
		}

		private void GetCboItems()
		{
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString2);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					sqlCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.wV + (string)global::g.kk.awkj();
					this.dtb_kyoken_prefectures.Load(sqlCommand.ExecuteReader());
					sqlCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.wD + (string)global::g.kk.awkk();
					this.dtb_kyoken_except_products_reason.Load(sqlCommand.ExecuteReader());
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		private static void btn_cancel_delegate_PaintHandler(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			Font font = new Font(button.Font.FontFamily, (float)((MDIParentStart.APPSIZE != 1.0) ? ((double)(button.Font.Size - 1f)) : ((double)button.Font.Size)));
			try
			{
				e.Graphics.DrawString((string)global::g.kk.aguj(), font, Brushes.Black, 1f, 3f);
			}
			finally
			{
				if (font != null)
				{
					((IDisposable)font).Dispose();
				}
			}
		}

		private static void btn_additon_delegate_PaintHandler(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			Font font = new Font(button.Font.FontFamily, (float)((MDIParentStart.APPSIZE != 1.0) ? ((double)(button.Font.Size - 1f)) : ((double)button.Font.Size)));
			try
			{
				e.Graphics.DrawString((string)global::g.kk.aguj(), font, Brushes.Black, 1f, 3f);
			}
			finally
			{
				if (font != null)
				{
					((IDisposable)font).Dispose();
				}
			}
		}
	}
}
