/*
 * Collects the details of a pet insurance claim and hands them back to an account form: treatment
 * dates for outpatient, inpatient, discharge, operation and onset, exemption checkboxes, and an
 * approval number. Each control lives in a backing field behind a property whose setter moves this
 * form's event handlers from the old control to the new one. Both constructors reset every field,
 * run InitializeComponent, and then store their arguments, including the readonly date range that
 * check_date_range tests against. Every date text box shares text_before_edit: Enter saves the
 * text, and Leave either rewrites it in a fixed format or restores it. A web approval result
 * arrives as a file next to the executable, which on_application_idle reads once and then
 * unsubscribes.
 */
using System;
using System.Data;
using System.Drawing;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using System.IO;
using System.Linq;
using System.Text;
using System.Reflection;
using System.Threading;
using DataSet_SpecIns = global::w.ac.DataSet_SpecIns;
using g;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogInsAnicom : Form
	{
		/// <summary>
		/// Holds components created by the designer; Dispose releases them only when disposing is
		/// true.
		/// </summary>
		private IContainer components;
		/// <summary>
		/// Backing fields for the controls. Each one is reached through the property of the same
		/// name without the leading underscore, and that property's setter is where event handlers
		/// are attached.
		/// </summary>
		private Panel _pnl_btns;
		private Button _btn_ok;
		private Label _lbl_url_yahoo;
		private Label _lbl_url_anicom;
		private Label _lbl_msg_err;
		private Button _btn_cancel;
		private Button _btn_close;
		private Label _lbl_insurance_corp_plan;
		private Panel _pnl_page1;
		private Panel _pnl_date_exempt;
		private Label _lbl_info_op;
		private Button _btn_today;
		private Button _btn_yesterday;
		private Button _btn_lastweek;
		private Button _btn_lastmonth;
		private Label _Label17;
		private Label _Label18;
		private Panel _Panel1;
		private Label _lbl_info_outpatient;
		private RadioButton _rbtn_inpatient;
		private RadioButton _rbtn_outpatient;
		private Button _btn_discharge_date;
		private Label _lbl_cap_outpatient_date;
		private Button _btn_inpatient_date;
		private TextBox _tbx_outpatient_date;
		private TextBox _tbx_discharge_date;
		private Label _lbl_cap_inpatient_date;
		private Button _btn_outpatient_date;
		private Label _lbl_info_inpatient;
		private Label _lbl_cap_discharge_date;
		private TextBox _tbx_inpatient_date;
		private Label _lbl_outpatient_back;
		private Label _lbl_inpatient_back;
		private TextBox _tbx_onset_date;
		private Label _lbl_exempt_cap;
		private Label _lbl_onsetdate_cap;
		private CheckBox _cbx_op;
		private Button _btn_occur_date;
		private Button _btn_op_date;
		private Label _lbl_cap_op_date;
		private TextBox _tbx_op_date;
		private GroupBox _gbx_exempt;
		private TextBox _tbx_exempt8;
		private CheckBox _cbx_exempt8;
		private CheckBox _cbx_exempt4;
		private CheckBox _cbx_exempt7;
		private CheckBox _cbx_exempt3;
		private CheckBox _cbx_exempt6;
		private CheckBox _cbx_exempt2;
		private CheckBox _cbx_exempt5;
		private CheckBox _cbx_exempt1;
		private Label _lbl_op_back;
		private Label _lbl_insurance_no;
		private Label _lbl_code;
		private Label _Label23;
		private Label _Label24;
		private PanelEx _pnl_approval_no;
		private Label _Label4;
		private TextBox _tbx_approval_no;
		private Button _btn_get_approval_no;
		private Panel _pnl_web_msg;
		private Panel _pnl_msg1;
		private Label _Label5;
		private Label _lbl_msg1;
		private Panel _pnl_msg2;
		private Label _lbl_msg2;
		private Label _Label6;
		private Panel _pnl_msg3;
		private Label _lbl_msg3_cap;
		private Label _lbl_msg3;
		private PanelEx _pnl_coverage_rate_fromweb;
		private Label _lbl_coverage_rate_fromweb;
		private Label _Label13;
		private Label _lbl_none_approval_no;
		private Label _Label1;
		private Label _Label2;
		private Panel _pnl_info;
		private Label _lbl_info1;
		private Label _lbl_info2;
		private PictureBox _PictureBox1;
		private Button _btn_do_last_sales;
		private Panel _pnl_outpatient;
		private Panel _pnl_inpatient;
		private Panel _pnl_op;
		private Panel _pnl_sales_edit;
		private Label _Label3;
		private Label _Label8;
		private Label _Label7;
		private Label _Label9;
		private Label _Label11;
		private Label _Label10;
		private Label _lbl_approval_no_SalesEdit;

		/// <summary>
		/// Disposes the designer components only on an explicit dispose, not from a finalizer.
		/// base.Dispose sits in finally, so the form's own handle is still released if a component
		/// throws while being disposed.
		/// </summary>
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
		/// <summary>
		/// Properties like this one only store the control. MethodImplOptions.Synchronized makes
		/// the setter lock on the form instance, so two threads cannot swap the same control at
		/// once.
		/// </summary>
		internal virtual Panel pnl_btns
		{
			get
			{
				return _pnl_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_btns = value;
			}
		}
		/// <summary>
		/// Setters that wire events follow one pattern: detach the handler from the old control,
		/// store the new one, then attach to it. A null value clears the field and leaves nothing
		/// attached.
		/// </summary>
		internal virtual Button btn_ok
		{
			get
			{
				return _btn_ok;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A fresh delegate works for removal because delegates compare equal by target and
				// method. Without the -= the old button would keep calling this form after being
				// replaced.
				EventHandler value2 = new EventHandler(dxl);
				if (_btn_ok != null)
				{
					_btn_ok.Click -= value2;
				}

				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += value2;
				}
			}
		}
		internal virtual Label lbl_url_yahoo
		{
			get
			{
				return _lbl_url_yahoo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyu);
				if (_lbl_url_yahoo != null)
				{
					_lbl_url_yahoo.Click -= value2;
				}

				_lbl_url_yahoo = value;
				if (_lbl_url_yahoo != null)
				{
					_lbl_url_yahoo.Click += value2;
				}
			}
		}
		internal virtual Label lbl_url_anicom
		{
			get
			{
				return _lbl_url_anicom;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyt);
				if (_lbl_url_anicom != null)
				{
					_lbl_url_anicom.Click -= value2;
				}

				_lbl_url_anicom = value;
				if (_lbl_url_anicom != null)
				{
					_lbl_url_anicom.Click += value2;
				}
			}
		}
		internal virtual Label lbl_msg_err
		{
			get
			{
				return _lbl_msg_err;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_err = value;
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
				EventHandler value2 = new EventHandler(btn_cancel_Click);
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= value2;
				}

				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += value2;
				}
			}
		}
		internal virtual Button btn_close
		{
			get
			{
				return _btn_close;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_close_Click);
				if (_btn_close != null)
				{
					_btn_close.Click -= value2;
				}

				_btn_close = value;
				if (_btn_close != null)
				{
					_btn_close.Click += value2;
				}
			}
		}
		internal virtual Label lbl_insurance_corp_plan
		{
			get
			{
				return _lbl_insurance_corp_plan;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_insurance_corp_plan = value;
			}
		}
		internal virtual Panel pnl_page1
		{
			get
			{
				return _pnl_page1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_page1 = value;
			}
		}
		internal virtual Panel pnl_date_exempt
		{
			get
			{
				return _pnl_date_exempt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_date_exempt = value;
			}
		}
		internal virtual Label lbl_info_op
		{
			get
			{
				return _lbl_info_op;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_info_op = value;
			}
		}
		/// <summary>
		/// btn_today, btn_yesterday, btn_lastweek and btn_lastmonth each send Click to a handler of
		/// their own.
		/// </summary>
		internal virtual Button btn_today
		{
			get
			{
				return _btn_today;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(e);
				if (_btn_today != null)
				{
					_btn_today.Click -= value2;
				}

				_btn_today = value;
				if (_btn_today != null)
				{
					_btn_today.Click += value2;
				}
			}
		}
		internal virtual Button btn_yesterday
		{
			get
			{
				return _btn_yesterday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyj);
				if (_btn_yesterday != null)
				{
					_btn_yesterday.Click -= value2;
				}

				_btn_yesterday = value;
				if (_btn_yesterday != null)
				{
					_btn_yesterday.Click += value2;
				}
			}
		}
		internal virtual Button btn_lastweek
		{
			get
			{
				return _btn_lastweek;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyi);
				if (_btn_lastweek != null)
				{
					_btn_lastweek.Click -= value2;
				}

				_btn_lastweek = value;
				if (_btn_lastweek != null)
				{
					_btn_lastweek.Click += value2;
				}
			}
		}
		internal virtual Button btn_lastmonth
		{
			get
			{
				return _btn_lastmonth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyh);
				if (_btn_lastmonth != null)
				{
					_btn_lastmonth.Click -= value2;
				}

				_btn_lastmonth = value;
				if (_btn_lastmonth != null)
				{
					_btn_lastmonth.Click += value2;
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
		internal virtual Label Label18
		{
			get
			{
				return _Label18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label18 = value;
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
		internal virtual Label lbl_info_outpatient
		{
			get
			{
				return _lbl_info_outpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_info_outpatient = value;
			}
		}
		/// <summary>
		/// Both patient-type radio buttons report CheckedChanged, each to its own handler.
		/// </summary>
		internal virtual RadioButton rbtn_inpatient
		{
			get
			{
				return _rbtn_inpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxs);
				if (_rbtn_inpatient != null)
				{
					_rbtn_inpatient.CheckedChanged -= value2;
				}

				_rbtn_inpatient = value;
				if (_rbtn_inpatient != null)
				{
					_rbtn_inpatient.CheckedChanged += value2;
				}
			}
		}
		internal virtual RadioButton rbtn_outpatient
		{
			get
			{
				return _rbtn_outpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxq);
				if (_rbtn_outpatient != null)
				{
					_rbtn_outpatient.CheckedChanged -= value2;
				}

				_rbtn_outpatient = value;
				if (_rbtn_outpatient != null)
				{
					_rbtn_outpatient.CheckedChanged += value2;
				}
			}
		}
		internal virtual Button btn_discharge_date
		{
			get
			{
				return _btn_discharge_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyp);
				if (_btn_discharge_date != null)
				{
					_btn_discharge_date.Click -= value2;
				}

				_btn_discharge_date = value;
				if (_btn_discharge_date != null)
				{
					_btn_discharge_date.Click += value2;
				}
			}
		}
		internal virtual Label lbl_cap_outpatient_date
		{
			get
			{
				return _lbl_cap_outpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cap_outpatient_date = value;
			}
		}
		internal virtual Button btn_inpatient_date
		{
			get
			{
				return _btn_inpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyo);
				if (_btn_inpatient_date != null)
				{
					_btn_inpatient_date.Click -= value2;
				}

				_btn_inpatient_date = value;
				if (_btn_inpatient_date != null)
				{
					_btn_inpatient_date.Click += value2;
				}
			}
		}
		/// <summary>
		/// Wires three events on one box. Enter saves the current text and Leave reads it back on a
		/// parse failure, so the two must stay on the same control. TextChanged goes to a separate
		/// handler.
		/// </summary>
		internal virtual TextBox tbx_outpatient_date
		{
			get
			{
				return _tbx_outpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxr);
				EventHandler value3 = new EventHandler(tbx_outpatient_date_Leave);
				EventHandler value4 = new EventHandler(tbx_outpatient_date_Enter);
				if (_tbx_outpatient_date != null)
				{
					_tbx_outpatient_date.TextChanged -= value2;
					_tbx_outpatient_date.Leave -= value3;
					_tbx_outpatient_date.Enter -= value4;
				}

				_tbx_outpatient_date = value;
				if (_tbx_outpatient_date != null)
				{
					_tbx_outpatient_date.TextChanged += value2;
					_tbx_outpatient_date.Leave += value3;
					_tbx_outpatient_date.Enter += value4;
				}
			}
		}
		/// <summary>
		/// Same three-event wiring as the outpatient box, with the discharge handlers.
		/// </summary>
		internal virtual TextBox tbx_discharge_date
		{
			get
			{
				return _tbx_discharge_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(tbx_discharge_date_Leave);
				EventHandler value3 = new EventHandler(tbx_discharge_date_Enter);
				EventHandler value4 = new EventHandler(dxu);
				if (_tbx_discharge_date != null)
				{
					_tbx_discharge_date.Leave -= value2;
					_tbx_discharge_date.Enter -= value3;
					_tbx_discharge_date.TextChanged -= value4;
				}

				_tbx_discharge_date = value;
				if (_tbx_discharge_date != null)
				{
					_tbx_discharge_date.Leave += value2;
					_tbx_discharge_date.Enter += value3;
					_tbx_discharge_date.TextChanged += value4;
				}
			}
		}
		internal virtual Label lbl_cap_inpatient_date
		{
			get
			{
				return _lbl_cap_inpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cap_inpatient_date = value;
			}
		}
		internal virtual Button btn_outpatient_date
		{
			get
			{
				return _btn_outpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyn);
				if (_btn_outpatient_date != null)
				{
					_btn_outpatient_date.Click -= value2;
				}

				_btn_outpatient_date = value;
				if (_btn_outpatient_date != null)
				{
					_btn_outpatient_date.Click += value2;
				}
			}
		}
		internal virtual Label lbl_info_inpatient
		{
			get
			{
				return _lbl_info_inpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_info_inpatient = value;
			}
		}
		internal virtual Label lbl_cap_discharge_date
		{
			get
			{
				return _lbl_cap_discharge_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cap_discharge_date = value;
			}
		}
		/// <summary>
		/// Same three-event wiring again, for the inpatient date box.
		/// </summary>
		internal virtual TextBox tbx_inpatient_date
		{
			get
			{
				return _tbx_inpatient_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxt);
				EventHandler value3 = new EventHandler(tbx_inpatient_date_Leave);
				EventHandler value4 = new EventHandler(tbx_inpatient_date_Enter);
				if (_tbx_inpatient_date != null)
				{
					_tbx_inpatient_date.TextChanged -= value2;
					_tbx_inpatient_date.Leave -= value3;
					_tbx_inpatient_date.Enter -= value4;
				}

				_tbx_inpatient_date = value;
				if (_tbx_inpatient_date != null)
				{
					_tbx_inpatient_date.TextChanged += value2;
					_tbx_inpatient_date.Leave += value3;
					_tbx_inpatient_date.Enter += value4;
				}
			}
		}
		internal virtual Label lbl_outpatient_back
		{
			get
			{
				return _lbl_outpatient_back;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_outpatient_back = value;
			}
		}
		internal virtual Label lbl_inpatient_back
		{
			get
			{
				return _lbl_inpatient_back;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_inpatient_back = value;
			}
		}
		/// <summary>
		/// The onset box uses the same Enter handler as the other date boxes, but its Leave handler
		/// accepts a shorter date form, described there.
		/// </summary>
		internal virtual TextBox tbx_onset_date
		{
			get
			{
				return _tbx_onset_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(tbx_onset_date_Leave);
				EventHandler value3 = new EventHandler(tbx_onset_date_Enter);
				EventHandler value4 = new EventHandler(dyg);
				if (_tbx_onset_date != null)
				{
					_tbx_onset_date.Leave -= value2;
					_tbx_onset_date.Enter -= value3;
					_tbx_onset_date.TextChanged -= value4;
				}

				_tbx_onset_date = value;
				if (_tbx_onset_date != null)
				{
					_tbx_onset_date.Leave += value2;
					_tbx_onset_date.Enter += value3;
					_tbx_onset_date.TextChanged += value4;
				}
			}
		}
		internal virtual Label lbl_exempt_cap
		{
			get
			{
				return _lbl_exempt_cap;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_exempt_cap = value;
			}
		}
		internal virtual Label lbl_onsetdate_cap
		{
			get
			{
				return _lbl_onsetdate_cap;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_onsetdate_cap = value;
			}
		}
		/// <summary>
		/// Checking or unchecking cbx_op is reported through CheckedChanged.
		/// </summary>
		internal virtual CheckBox cbx_op
		{
			get
			{
				return _cbx_op;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxv);
				if (_cbx_op != null)
				{
					_cbx_op.CheckedChanged -= value2;
				}

				_cbx_op = value;
				if (_cbx_op != null)
				{
					_cbx_op.CheckedChanged += value2;
				}
			}
		}
		internal virtual Button btn_occur_date
		{
			get
			{
				return _btn_occur_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyr);
				if (_btn_occur_date != null)
				{
					_btn_occur_date.Click -= value2;
				}

				_btn_occur_date = value;
				if (_btn_occur_date != null)
				{
					_btn_occur_date.Click += value2;
				}
			}
		}
		internal virtual Button btn_op_date
		{
			get
			{
				return _btn_op_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dyq);
				if (_btn_op_date != null)
				{
					_btn_op_date.Click -= value2;
				}

				_btn_op_date = value;
				if (_btn_op_date != null)
				{
					_btn_op_date.Click += value2;
				}
			}
		}
		internal virtual Label lbl_cap_op_date
		{
			get
			{
				return _lbl_cap_op_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cap_op_date = value;
			}
		}
		/// <summary>
		/// The operation date box follows the same Enter, Leave and TextChanged wiring as the other
		/// date boxes.
		/// </summary>
		internal virtual TextBox tbx_op_date
		{
			get
			{
				return _tbx_op_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(tbx_op_date_Leave);
				EventHandler value3 = new EventHandler(tbx_op_date_Enter);
				EventHandler value4 = new EventHandler(dxw);
				if (_tbx_op_date != null)
				{
					_tbx_op_date.Leave -= value2;
					_tbx_op_date.Enter -= value3;
					_tbx_op_date.TextChanged -= value4;
				}

				_tbx_op_date = value;
				if (_tbx_op_date != null)
				{
					_tbx_op_date.Leave += value2;
					_tbx_op_date.Enter += value3;
					_tbx_op_date.TextChanged += value4;
				}
			}
		}
		internal virtual GroupBox gbx_exempt
		{
			get
			{
				return _gbx_exempt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_exempt = value;
			}
		}
		/// <summary>
		/// dxp handles tbx_exempt8's TextChanged and also CheckedChanged on cbx_exempt1 through
		/// cbx_exempt7, so one handler covers all of them. cbx_exempt8 alone uses dxo.
		/// </summary>
		internal virtual TextBox tbx_exempt8
		{
			get
			{
				return _tbx_exempt8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_tbx_exempt8 != null)
				{
					_tbx_exempt8.TextChanged -= value2;
				}

				_tbx_exempt8 = value;
				if (_tbx_exempt8 != null)
				{
					_tbx_exempt8.TextChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt8
		{
			get
			{
				return _cbx_exempt8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxo);
				if (_cbx_exempt8 != null)
				{
					_cbx_exempt8.CheckedChanged -= value2;
				}

				_cbx_exempt8 = value;
				if (_cbx_exempt8 != null)
				{
					_cbx_exempt8.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt4
		{
			get
			{
				return _cbx_exempt4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt4 != null)
				{
					_cbx_exempt4.CheckedChanged -= value2;
				}

				_cbx_exempt4 = value;
				if (_cbx_exempt4 != null)
				{
					_cbx_exempt4.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt7
		{
			get
			{
				return _cbx_exempt7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt7 != null)
				{
					_cbx_exempt7.CheckedChanged -= value2;
				}

				_cbx_exempt7 = value;
				if (_cbx_exempt7 != null)
				{
					_cbx_exempt7.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt3
		{
			get
			{
				return _cbx_exempt3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt3 != null)
				{
					_cbx_exempt3.CheckedChanged -= value2;
				}

				_cbx_exempt3 = value;
				if (_cbx_exempt3 != null)
				{
					_cbx_exempt3.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt6
		{
			get
			{
				return _cbx_exempt6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt6 != null)
				{
					_cbx_exempt6.CheckedChanged -= value2;
				}

				_cbx_exempt6 = value;
				if (_cbx_exempt6 != null)
				{
					_cbx_exempt6.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt2
		{
			get
			{
				return _cbx_exempt2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt2 != null)
				{
					_cbx_exempt2.CheckedChanged -= value2;
				}

				_cbx_exempt2 = value;
				if (_cbx_exempt2 != null)
				{
					_cbx_exempt2.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt5
		{
			get
			{
				return _cbx_exempt5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt5 != null)
				{
					_cbx_exempt5.CheckedChanged -= value2;
				}

				_cbx_exempt5 = value;
				if (_cbx_exempt5 != null)
				{
					_cbx_exempt5.CheckedChanged += value2;
				}
			}
		}
		internal virtual CheckBox cbx_exempt1
		{
			get
			{
				return _cbx_exempt1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dxp);
				if (_cbx_exempt1 != null)
				{
					_cbx_exempt1.CheckedChanged -= value2;
				}

				_cbx_exempt1 = value;
				if (_cbx_exempt1 != null)
				{
					_cbx_exempt1.CheckedChanged += value2;
				}
			}
		}
		internal virtual Label lbl_op_back
		{
			get
			{
				return _lbl_op_back;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_op_back = value;
			}
		}
		internal virtual Label lbl_insurance_no
		{
			get
			{
				return _lbl_insurance_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_insurance_no = value;
			}
		}
		internal virtual Label lbl_code
		{
			get
			{
				return _lbl_code;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_code = value;
			}
		}
		internal virtual Label Label23
		{
			get
			{
				return _Label23;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label23 = value;
			}
		}
		internal virtual Label Label24
		{
			get
			{
				return _Label24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label24 = value;
			}
		}
		internal virtual PanelEx pnl_approval_no
		{
			get
			{
				return _pnl_approval_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_approval_no = value;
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
		/// <summary>
		/// KeyPress runs before a character reaches Text, so tbx_approval_no_KeyPress can block or
		/// rewrite a keystroke before TextChanged fires.
		/// </summary>
		internal virtual TextBox tbx_approval_no
		{
			get
			{
				return _tbx_approval_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(tbx_approval_no_KeyPress);
				EventHandler value3 = new EventHandler(dxm);
				if (_tbx_approval_no != null)
				{
					_tbx_approval_no.KeyPress -= value2;
					_tbx_approval_no.TextChanged -= value3;
				}

				_tbx_approval_no = value;
				if (_tbx_approval_no != null)
				{
					_tbx_approval_no.KeyPress += value2;
					_tbx_approval_no.TextChanged += value3;
				}
			}
		}
		/// <summary>
		/// The get-approval-number button sends Click to the handler A.
		/// </summary>
		internal virtual Button btn_get_approval_no
		{
			get
			{
				return _btn_get_approval_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(A);
				if (_btn_get_approval_no != null)
				{
					_btn_get_approval_no.Click -= value2;
				}

				_btn_get_approval_no = value;
				if (_btn_get_approval_no != null)
				{
					_btn_get_approval_no.Click += value2;
				}
			}
		}
		internal virtual Panel pnl_web_msg
		{
			get
			{
				return _pnl_web_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_web_msg = value;
			}
		}
		internal virtual Panel pnl_msg1
		{
			get
			{
				return _pnl_msg1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_msg1 = value;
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
		internal virtual Label lbl_msg1
		{
			get
			{
				return _lbl_msg1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg1 = value;
			}
		}
		internal virtual Panel pnl_msg2
		{
			get
			{
				return _pnl_msg2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_msg2 = value;
			}
		}
		internal virtual Label lbl_msg2
		{
			get
			{
				return _lbl_msg2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg2 = value;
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
		internal virtual Panel pnl_msg3
		{
			get
			{
				return _pnl_msg3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_msg3 = value;
			}
		}
		internal virtual Label lbl_msg3_cap
		{
			get
			{
				return _lbl_msg3_cap;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg3_cap = value;
			}
		}
		internal virtual Label lbl_msg3
		{
			get
			{
				return _lbl_msg3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg3 = value;
			}
		}
		internal virtual PanelEx pnl_coverage_rate_fromweb
		{
			get
			{
				return _pnl_coverage_rate_fromweb;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_coverage_rate_fromweb = value;
			}
		}
		internal virtual Label lbl_coverage_rate_fromweb
		{
			get
			{
				return _lbl_coverage_rate_fromweb;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_coverage_rate_fromweb = value;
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
		internal virtual Label lbl_none_approval_no
		{
			get
			{
				return _lbl_none_approval_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_none_approval_no = value;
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
		internal virtual Panel pnl_info
		{
			get
			{
				return _pnl_info;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_info = value;
			}
		}
		internal virtual Label lbl_info1
		{
			get
			{
				return _lbl_info1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_info1 = value;
			}
		}
		internal virtual Label lbl_info2
		{
			get
			{
				return _lbl_info2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_info2 = value;
			}
		}
		internal virtual PictureBox PictureBox1
		{
			get
			{
				return _PictureBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox1 = value;
			}
		}
		/// <summary>
		/// btn_do_last_sales sends Click to its own handler.
		/// </summary>
		internal virtual Button btn_do_last_sales
		{
			get
			{
				return _btn_do_last_sales;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(dym);
				if (_btn_do_last_sales != null)
				{
					_btn_do_last_sales.Click -= value2;
				}

				_btn_do_last_sales = value;
				if (_btn_do_last_sales != null)
				{
					_btn_do_last_sales.Click += value2;
				}
			}
		}
		internal virtual Panel pnl_outpatient
		{
			get
			{
				return _pnl_outpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_outpatient = value;
			}
		}
		internal virtual Panel pnl_inpatient
		{
			get
			{
				return _pnl_inpatient;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_inpatient = value;
			}
		}
		internal virtual Panel pnl_op
		{
			get
			{
				return _pnl_op;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_op = value;
			}
		}
		internal virtual Panel pnl_sales_edit
		{
			get
			{
				return _pnl_sales_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_sales_edit = value;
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
		internal virtual Label lbl_approval_no_SalesEdit
		{
			get
			{
				return _lbl_approval_no_SalesEdit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_approval_no_SalesEdit = value;
			}
		}
		/// <summary>
		/// Claim data given to the first constructor and passed on by send_to_account. The second
		/// constructor leaves it at its default value.
		/// </summary>
		internal DataSet_SpecIns spec_ins;
		/// <summary>
		/// Set to true only by btn_close_Click, after the data has been sent, and to false by
		/// cancel. It can be read once the form has closed.
		/// </summary>
		public bool is_registered;
		private global::w.PetRecord account_info;
		/// <summary>
		/// The three from-date strings all begin as the constructor's from_date, so they differ
		/// only if later code changes one of them.
		/// </summary>
		private string date_from_str;
		private string date_from_str2;
		private string date_to_str;
		private string date_base_str;
		private bool is_sales_edit;
		/// <summary>
		/// Readonly, so only the constructors can set date_from and date_to. Conversions.ToDate
		/// throws on text it cannot convert, which makes a bad range fail at construction rather
		/// than later.
		/// </summary>
		private readonly System.DateTime date_from;
		private readonly System.DateTime date_to;
		private Process proc;
		private bool is_web_ok;
		/// <summary>
		/// Only the DataRow constructor sets this; the other constructor leaves it null.
		/// </summary>
		private DataRow sales_row;
		/// <summary>
		/// One buffer serves all five date boxes. This works only because one box has focus at a
		/// time and each Enter overwrites the value before the matching Leave reads it.
		/// </summary>
		private string text_before_edit;
		private FormCalendar _frm_calendar;
		/// <summary>
		/// The setter hooks FormClosed on each new calendar so it is disposed when it closes.
		/// Replacing the calendar removes that hook from the previous instance.
		/// </summary>
		private FormCalendar frm_calendar
		{
			get
			{
				return _frm_calendar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				FormClosedEventHandler value2 = new FormClosedEventHandler(frm_calendar_FormClosed);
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

		/// <summary>
		/// Lookup keys for values in response_text, read once in the constructor.
		/// on_application_idle uses key_01 and key_02.
		/// </summary>
		private readonly string key_01;
		private readonly string key_02;
		private readonly string key_03;
		private readonly string key_04;
		private readonly string key_05;
		private readonly string key_06;
		private readonly string key_07;
		private readonly string key_08;
		private readonly string key_09;
		private readonly string key_10;
		private readonly string key_11;
		/// <summary>
		/// Text of the last response file, set to empty at the start of each read_response_file
		/// call.
		/// </summary>
		private string response_text;
		/// <summary>
		/// Result fields start empty or zero, except result_str8, which takes its initial value
		/// from kk.
		/// </summary>
		internal string result_str1;
		internal string result_str2;
		internal string result_str3;
		internal string result_str4;
		internal string result_str5;
		internal string result_str6;
		internal int result_num1;
		internal int result_num2;
		internal int result_num3;
		internal string result_str7;
		internal string result_str8;
		internal string result_str9;
		/// <summary>
		/// The order matters here. Field defaults are set first, then InitializeComponent builds
		/// the controls and runs the property setters that attach handlers, and only then are the
		/// arguments stored. The readonly date fields can be assigned nowhere else.
		/// </summary>
		internal DialogInsAnicom(DataSet_SpecIns spec_ins_data, global::w.PetRecord account, string from_date, string to_date, bool sales_edit)
		{
			Load += new EventHandler(dxk);
			spec_ins = default(DataSet_SpecIns);
			is_registered = false;
			date_from_str = "";
			date_from_str2 = "";
			date_to_str = "";
			date_base_str = "";
			is_sales_edit = false;
			proc = new Process();
			is_web_ok = false;
			sales_row = null;
			text_before_edit = "";
			frm_calendar = null;
			key_01 = (string)kk.awvn();
			key_02 = (string)kk.awvo();
			key_03 = (string)kk.awvp();
			key_04 = (string)kk.aeeu();
			key_05 = (string)kk.axdp();
			key_06 = (string)kk.axdq();
			key_07 = (string)kk.asjp();
			key_08 = (string)kk.axdr();
			key_09 = (string)kk.axds();
			key_10 = (string)kk.axdt();
			key_11 = (string)kk.axdu();
			response_text = "";
			result_str1 = "";
			result_str2 = "";
			result_str3 = "";
			result_str4 = "";
			result_str5 = "";
			result_str6 = "";
			result_num1 = 0;
			result_num2 = 0;
			result_num3 = 0;
			result_str7 = "";
			result_str8 = (string)kk.asbe();
			result_str9 = "";
			InitializeComponent();
			spec_ins = spec_ins_data;
			account_info = account;
			date_from = Conversions.ToDate(from_date);
			date_to = Conversions.ToDate(to_date);
			date_from_str = from_date;
			date_from_str2 = from_date;
			date_base_str = from_date;
			date_to_str = to_date;
			is_sales_edit = sales_edit;
		}
		/// <summary>
		/// Same set-up as the other constructor, but it takes a DataRow in place of the claim data
		/// and account record, so spec_ins and account_info keep their defaults.
		/// </summary>
		internal DialogInsAnicom(DataRow row, string from_date, string to_date, bool sales_edit)
		{
			Load += new EventHandler(dxk);
			spec_ins = default(DataSet_SpecIns);
			is_registered = false;
			date_from_str = "";
			date_from_str2 = "";
			date_to_str = "";
			date_base_str = "";
			is_sales_edit = false;
			proc = new Process();
			is_web_ok = false;
			sales_row = null;
			text_before_edit = "";
			frm_calendar = null;
			key_01 = (string)kk.awvn();
			key_02 = (string)kk.awvo();
			key_03 = (string)kk.awvp();
			key_04 = (string)kk.aeeu();
			key_05 = (string)kk.axdp();
			key_06 = (string)kk.axdq();
			key_07 = (string)kk.asjp();
			key_08 = (string)kk.axdr();
			key_09 = (string)kk.axds();
			key_10 = (string)kk.axdt();
			key_11 = (string)kk.axdu();
			response_text = "";
			result_str1 = "";
			result_str2 = "";
			result_str3 = "";
			result_str4 = "";
			result_str5 = "";
			result_str6 = "";
			result_num1 = 0;
			result_num2 = 0;
			result_num3 = 0;
			result_str7 = "";
			result_str8 = (string)kk.asbe();
			result_str9 = "";
			InitializeComponent();
			sales_row = row;
			date_from = Conversions.ToDate(from_date);
			date_to = Conversions.ToDate(to_date);
			date_from_str = from_date;
			date_from_str2 = from_date;
			date_base_str = from_date;
			date_to_str = to_date;
			is_sales_edit = sales_edit;
		}
		/// <summary>
		/// Accepts a code only if its first '-' is at index 1 and the remaining characters parse as
		/// an int. For example, "1-2345" becomes "12345" and passes, "12-345" fails the index test,
		/// and "1-23-4" becomes "123-4" and fails TryParse. Empty text fails on IndexOf. Digit runs
		/// too long for an int also fail.
		/// </summary>
		private bool is_valid_code(string code)
		{
			bool result;
			if (code.IndexOf('-') != 1)
			{
				result = false;
			}
			else
			{
				int num;
				if (!int.TryParse(string.Concat(code.Substring(0, 1), code.Substring(2)), out num))
				{
					result = false;
				}
				else
				{
					result = true;
				}
			}

			return result;
		}
		/// <summary>
		/// Marks the dialog as not registered before closing, so the flag is set by the time Close
		/// returns.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs args)
		{
			is_registered = false;
			Close();
		}
		/// <summary>
		/// send_to_account runs before the flag is set and the form closes, so the account form has
		/// the data before this dialog goes away.
		/// </summary>
		private void btn_close_Click(object sender, EventArgs args)
		{
			send_to_account();
			is_registered = true;
			Close();
		}
		/// <summary>
		/// Allows only digits, backspace and Enter through. A digit typed into an empty box, or
		/// over a fully selected one, replaces the text with that digit plus the kk.yif() suffix.
		/// Other digits are inserted normally. Every digit keystroke also sets spec_ins.method.
		/// </summary>
		private void tbx_approval_no_KeyPress(object sender, KeyPressEventArgs args)
		{
			// Any key outside '0' to '9' other than backspace (8) or carriage return is swallowed
			// here, before the later branches run.
			if ((args.KeyChar < '0') || (args.KeyChar > '9'))
			{
				if ((args.KeyChar != (char)8) && (args.KeyChar != '\r'))
				{
					args.Handled = true;
					return;
				}
			}

			TextBox textBox = (TextBox)sender;
			if (args.KeyChar == (char)8)
			{
				// Backspacing directly after the suffix string clears the whole box rather than
				// deleting one character. The SelectionStart != 0 check keeps Substring from
				// reading before index 0.
				if ((textBox.SelectionStart != 0) && textBox.Text.Substring(textBox.SelectionStart - 1, 1).Equals((string)kk.yif()))
				{
					textBox.Clear();
					args.Handled = true;
				}
				return;
			}
			if ((args.KeyChar >= '0') & (args.KeyChar <= '9'))
			{
				if ((textBox.Text.Length == 0) || (textBox.SelectedText.Length == textBox.Text.Length))
				{
					// Handled must be true after this rewrite, or the typed digit would be
					// inserted a second time after the suffix.
					textBox.Text = args.KeyChar + (string)kk.yif();
					textBox.SelectionStart = textBox.Text.Length;
					args.Handled = true;
				}

				spec_ins.method = (string)kk.arzs();
				return;
			}
			else if (args.KeyChar == '\r')
			{
				// The Enter key is swallowed and replaced by the keys kk.abos() yields, so no
				// carriage return reaches the box.
				args.Handled = true;
				SendKeys.Send((string)kk.abos());
				return;
			}
			else
			{
				args.Handled = true;
				return;
			}
		}
		/// <summary>
		/// Runs check_input only for its bool, passing an empty message by ref and discarding
		/// whatever check_input writes back.
		/// </summary>
		private bool is_input_valid()
		{
			string text = "";
			return check_input(ref text);
		}
		/// <summary>
		/// Saves the text so the Leave handler can restore it if the edit does not parse.
		/// </summary>
		private void tbx_outpatient_date_Enter(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			text_before_edit = textBox.Text;
		}
		/// <summary>
		/// Leaves an empty box empty. Text that DateTime.TryParse accepts under the current culture
		/// is rewritten in the kk.ydn() format. Other text brings up a warning and restores the
		/// text saved on Enter.
		/// </summary>
		private void tbx_outpatient_date_Leave(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0)
			{
				if (!System.DateTime.TryParse(textBox.Text, out System.DateTime d))
				{
					// The warning is built from kk fragments with the current moment in two
					// formats, so it shows how today's date would be written.
					string message = string.Concat(
						(string)kk.abmz(),
						System.DateTime.Now.ToString((string)kk.ydn()),
						(string)kk.afua(),
						System.DateTime.Now.ToString((string)kk.abgt()),
						(string)kk.abnc());
					MessageBox.Show(message, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					textBox.Text = text_before_edit;
				}
				else
				{
					textBox.Text = d.ToString((string)kk.ydn());
				}
			}
		}
		/// <summary>
		/// Works the same way as the outpatient Enter and Leave pair, for the inpatient box.
		/// </summary>
		private void tbx_inpatient_date_Enter(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			text_before_edit = textBox.Text;
		}
		private void tbx_inpatient_date_Leave(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0)
			{
				if (!System.DateTime.TryParse(textBox.Text, out System.DateTime d))
				{
					string message = string.Concat(
						(string)kk.abmz(),
						System.DateTime.Now.ToString((string)kk.ydn()),
						(string)kk.afua(),
						System.DateTime.Now.ToString((string)kk.abgt()),
						(string)kk.abnc());
					MessageBox.Show(message, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					textBox.Text = text_before_edit;
				}
				else
				{
					textBox.Text = d.ToString((string)kk.ydn());
				}
			}
		}
		/// <summary>
		/// Works the same way as the outpatient Enter and Leave pair, for the discharge box.
		/// </summary>
		private void tbx_discharge_date_Enter(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			text_before_edit = textBox.Text;
		}
		private void tbx_discharge_date_Leave(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0)
			{
				if (!System.DateTime.TryParse(textBox.Text, out System.DateTime d))
				{
					string message = string.Concat(
						(string)kk.abmz(),
						System.DateTime.Now.ToString((string)kk.ydn()),
						(string)kk.afua(),
						System.DateTime.Now.ToString((string)kk.abgt()),
						(string)kk.abnc());
					MessageBox.Show(message, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					textBox.Text = text_before_edit;
				}
				else
				{
					textBox.Text = d.ToString((string)kk.ydn());
				}
			}
		}
		/// <summary>
		/// Works the same way as the outpatient Enter and Leave pair, for the operation date box.
		/// </summary>
		private void tbx_op_date_Enter(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			text_before_edit = textBox.Text;
		}
		private void tbx_op_date_Leave(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0)
			{
				if (!System.DateTime.TryParse(textBox.Text, out System.DateTime d))
				{
					string message = string.Concat(
						(string)kk.abmz(),
						System.DateTime.Now.ToString((string)kk.ydn()),
						(string)kk.afua(),
						System.DateTime.Now.ToString((string)kk.abgt()),
						(string)kk.abnc());
					MessageBox.Show(message, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					textBox.Text = text_before_edit;
				}
				else
				{
					textBox.Text = d.ToString((string)kk.ydn());
				}
			}
		}
		private void tbx_onset_date_Enter(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			text_before_edit = textBox.Text;
		}
		/// <summary>
		/// Strips the kk.axdg() marker before testing the date. Text with exactly two '/' parts,
		/// such as year and month, is rewritten in the kk.abna() format with the marker added back.
		/// Anything else valid is rewritten as a full kk.ydn() date. Invalid text is warned about
		/// and restored.
		/// </summary>
		private void tbx_onset_date_Leave(object sender, EventArgs args)
		{
			TextBox textBox = (TextBox)sender;
			if (Operators.CompareString(textBox.Text, "", false) != 0)
			{
				if (Information.IsDate(textBox.Text.Replace((string)kk.axdg(), "")))
				{
					string[] array = textBox.Text.Replace((string)kk.axdg(), "").Split(new char[] { '/' });
					// Split runs on the stripped text, so a marker already present does not change
					// the part count.
					if (array.Length == 2)
					{
						textBox.Text = Conversions.ToDate(textBox.Text.Replace((string)kk.axdg(), "")).ToString((string)kk.abna()) + ((string)kk.axdg());
					}
					else
					{
						// This branch converts the stripped text, so a full date with the marker
						// attached converts the same way it passed IsDate.
						textBox.Text = Conversions.ToDate(textBox.Text.Replace((string)kk.axdg(), "")).ToString((string)kk.ydn());
					}
				}
				else
				{
					// Unlike the other date warnings, this one uses Today and both the full and
					// the shorter formats, matching the two forms the onset box accepts.
					string message = string.Concat(
						(string)kk.axdh(),
						System.DateTime.Today.ToString((string)kk.ydn()),
						(string)kk.axcw(),
						System.DateTime.Today.ToString((string)kk.abna()),
						(string)kk.axcx());
					MessageBox.Show(message, (string)kk.yxp(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					textBox.Text = text_before_edit;
				}
			}
		}
		/// <summary>
		/// Opens a non-modal calendar owned by this form. Its screen position is one pixel left of
		/// the box and two pixels above the box's bottom edge, so the popup overlaps the box
		/// slightly. Text that does not parse starts the calendar on today.
		/// </summary>
		private void show_calendar(TextBox target)
		{
			Point location = target.PointToScreen(new Point(-1, target.Height - 2));
			if (!System.DateTime.TryParse(target.Text, out System.DateTime d))
			{
				d = System.DateTime.Today;
			}

			// Assigning through the frm_calendar property attaches the FormClosed hook before
			// Show. target is passed by ref to FormCalendar.
			frm_calendar = new FormCalendar(location, ref target, d);
			frm_calendar.Show((IWin32Window)this);
			Cursor = Cursors.Default;
		}
		/// <summary>
		/// Disposes whichever calendar the property currently holds once it closes, so closed
		/// popups do not accumulate.
		/// </summary>
		private void frm_calendar_FormClosed(object sender, FormClosedEventArgs args)
		{
			frm_calendar.Dispose();
		}
		/// <summary>
		/// Asks for confirmation before requesting a new approval number only when all four
		/// conditions hold: a number already exists, its date part is non-empty, that date equals
		/// today in the kk.ydn() format, and method equals kk.yhw(). In every other case the
		/// request is sent at once. Either way clear_web_msg runs only after request_approval_no.
		/// </summary>
		private void check_and_request_approval()
		{
			// Takes the date as the text before the first space, so approval_dtime must use the
			// kk.ydn() date format for the today comparison to match.
			string[] array = spec_ins.approval_dtime.Split(new char[] { ' ' });
			string text = array[0];
			if (Operators.CompareString(spec_ins.approval_no, "", false) != 0 && Operators.CompareString(text, "", false) != 0 && Operators.CompareString(text, System.DateTime.Today.ToString((string)kk.ydn()), false) == 0 && Operators.CompareString(spec_ins.method, (string)kk.yhw(), false) == 0)
			{
				// Hour and minute come from the part after the space split on ':', and are placed
				// in the confirmation text.
				string[] array2 = spec_ins.approval_dtime.Split(new char[] { ' ' })[1].Split(new char[] { ':' });
				string text2 = 
					(string)kk.awuz() + 
					array2[0] + 
					(string)kk.auqr() + 
					array2[1] + 
					(string)kk.awva();
				DialogResult dialogResult = MessageBox.Show(text2, (string)kk.awvb(), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation);
				// Choosing No makes no request and leaves the web messages untouched.
				if (dialogResult == DialogResult.Yes)
				{
					request_approval_no();
					clear_web_msg();
				}
			}
			else
			{
				request_approval_no();
				clear_web_msg();
			}
		}
		/// <summary>
		/// Blinks for about 600 ms by toggling mark_label three times, with back_label alternating
		/// Orange and Olive. Update forces a repaint because Thread.Sleep blocks the UI thread and
		/// no paint messages run meanwhile. It always ends on Olive with the mark visible. For
		/// example, starting visible it goes hidden, visible, hidden, then is forced visible.
		/// </summary>
		private void blink_label(Label back_label, Label mark_label)
		{
			back_label.BackColor = Color.Orange;
			mark_label.Visible = !mark_label.Visible;
			Update();
			Thread.Sleep(200);
			back_label.BackColor = Color.Olive;
			mark_label.Visible = !mark_label.Visible;
			Update();
			Thread.Sleep(200);
			back_label.BackColor = Color.Orange;
			mark_label.Visible = !mark_label.Visible;
			Update();
			Thread.Sleep(200);
			back_label.BackColor = Color.Olive;
			// The final state is set without Update, so it appears at the next normal paint.
			mark_label.Visible = true;
		}
		/// <summary>
		/// Passes the claim data to the account form reached through the MDI parent's default
		/// instance. btn_close_Click calls this before closing.
		/// </summary>
		private void send_to_account()
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormAccount.SetSpecInsurance(spec_ins);
		}
		/// <summary>
		/// Returns -1 when the text is a date before date_from, 1 when it is after date_to, and 0
		/// otherwise. For example, a day before date_from gives a negative DateDiff and returns -1,
		/// and date_to itself gives 0. Text that does not parse also returns 0, so callers cannot
		/// tell it apart from a date in range.
		/// </summary>
		private int check_date_range(string date_text)
		{
			int num;
			if (System.DateTime.TryParse(date_text, out System.DateTime d))
			{
				if (checked(DateAndTime.DateDiff(DateInterval.Day, date_from, d, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) < 0L)
				{
					num = -1;
				}
				else if (checked(DateAndTime.DateDiff(DateInterval.Day, d, date_to, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) < 0L)
				{
					num = 1;
				}
				else
				{
					num = 0;
				}
			}
			else
			{
				num = 0;
			}

			return num;
		}
		/// <summary>
		/// Handles the web response. It re-enables the form, reads and deletes the response file,
		/// and then branches on it. When the key_01 value equals kk.adtb(), the key_02 value
		/// selects approval or refusal. Any other key_01 value clears is_web_ok and switches to
		/// manual input. Any exception is recorded in the VB error state and cleared at once, which
		/// silently skips the remaining steps.
		/// </summary>
		private void on_application_idle(object sender, EventArgs args)
		{
			try
			{
				Enabled = true;
				Cursor = Cursors.Default;
				read_response_file();
				// A missing file leaves response_text empty, and that case is handled by the
				// branch lookups on response_text.
				if (Operators.CompareString(global::w.EtcFunction.GetResultValue(response_text, key_01), (string)kk.adtb(), false) == 0)
				{
					if (Operators.CompareString(global::w.EtcFunction.GetResultValue(response_text, key_02), (string)kk.adtb(), false) == 0)
					{
						receive_approval();
					}
					else
					{
						receive_refusal();
					}
				}
				else
				{
					is_web_ok = false;
					set_manual_input();
				}
				// show_web_result runs on every path that did not throw, after the state has been
				// updated by one of the three branches.
				show_web_result();
				Activate();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			finally
			{
				// Unsubscribing in finally makes each subscription run at most once, even after an
				// exception, and stops it repeating on every idle cycle.
				Application.Idle -= new EventHandler(on_application_idle);
			}
		}
		/// <summary>
		/// Reads the response file from a path built from the assembly's directory, kk.xpx() and
		/// w.ac.G, using the encoding named by kk.zzp(), and then deletes it. response_text is
		/// cleared first, so a missing or unreadable file leaves it empty rather than holding the
		/// previous response.
		/// </summary>
		private void read_response_file()
		{
			response_text = "";
			try
			{
				string fullPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + (string)kk.xpx();
				string path = fullPath + global::w.ac.G;
				if (System.IO.File.Exists(path))
				{
					StreamReader streamReader = new StreamReader(path, Encoding.GetEncoding((string)kk.zzp()));
					try
					{
						response_text = streamReader.ReadToEnd();
					}
					finally
					{
						// The reader is disposed before File.Delete, because on Windows deleting a
						// file that is still open fails.
						if (streamReader != null)
						{
							((IDisposable)streamReader).Dispose();
						}
					}
					// Deleting after a successful read means a later call cannot pick up the same
					// response twice.
					System.IO.File.Delete(path);
				}
			}
			catch (Exception ex)
			{
				// Any read or delete error is swallowed. If ReadToEnd threw, response_text is
				// still empty; if only Delete failed, the text already read is kept.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
	}
}
