/*
 * Provides a modal print-settings dialog: it holds the form's controls, finds printer paper, saves
 * printer choices to the registry, and looks up the next due date from the database. Each control
 * is held in a backing field behind a property, and the property setter moves that control's event
 * handlers onto whichever instance is assigned. The constructors store a KarteButton, a visit row
 * and the caller's credentials, and they give every working field a default before
 * InitializeComponent runs. SetDefaultPaper fills the printer, paper, orientation, source and
 * colour fields, and SavePrinterSetting then writes those same fields to the registry section that
 * matches the paper type. GetNearestNextDate and GetStaffNames each open their own SqlConnection,
 * gather rows, and return plain strings.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1Input;
using SpecSheetData = w.SpecSheetData;
using VisitRow = System.Data.DataRow;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class FormPrintSettingSpecSheet : Form
	{
		/// <summary>
		/// Frees the designer's component container and then the form itself. The base call sits in
		/// finally, so the Form's own cleanup still runs if disposing the container throws.
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				// components stays null when the designer created nothing that needs this
				// container, so the check keeps Dispose(true) from throwing.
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

		/// <summary>
		/// A plain wrapper over _pnl_spec. No handlers are attached, so the setter only stores the
		/// reference.
		/// </summary>
		internal virtual Panel pnl_spec
		{
			get
			{
				Panel result = this._pnl_spec;
				return result;
			}
			// With MethodImplOptions.Synchronized on an instance member, the setter locks on the
			// form itself, so two threads cannot swap the control at the same moment.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_spec = value;
			}
		}

		internal virtual Button btn_print
		{
			get
			{
				Button result = this._btn_print;
				return result;
			}
			// The setter detaches Click from the old button before storing the new one and
			// attaching it there. Reassigning the property therefore never leaves the handler on
			// two buttons, and never adds it twice to one button.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new delegate is built on every call, yet -= still removes the one added
				// earlier, because delegates for the same target and method compare equal.
				EventHandler value2 = new EventHandler(this.btn_print_Click);
				if (this._btn_print != null)
				{
					this._btn_print.Click -= value2;
				}
				this._btn_print = value;
				if (this._btn_print != null)
				{
					this._btn_print.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				Button result = this._btn_cancel;
				return result;
			}
			// Click is routed to btn_cancel_Click, which closes the dialog with a Cancel result.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_cancel_Click);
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

		internal virtual GroupBox gbx_comment
		{
			get
			{
				GroupBox result = this._gbx_comment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_comment = value;
			}
		}

		internal virtual ComboBox cbbx_comment_title
		{
			get
			{
				ComboBox result = this._cbbx_comment_title;
				return result;
			}
			// Selection changes in the comment-title box go to
			// cbbx_comment_title_SelectedIndexChanged. The handler follows the combo box when the
			// property is reassigned.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbbx_comment_title_SelectedIndexChanged);
				if (this._cbbx_comment_title != null)
				{
					this._cbbx_comment_title.SelectedIndexChanged -= value2;
				}
				this._cbbx_comment_title = value;
				if (this._cbbx_comment_title != null)
				{
					this._cbbx_comment_title.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual CheckBox cbx_print_comment
		{
			get
			{
				CheckBox result = this._cbx_print_comment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_print_comment = value;
			}
		}

		internal virtual TextBox tbx_comment
		{
			get
			{
				TextBox result = this._tbx_comment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_comment = value;
			}
		}

		internal virtual CheckBox cbx_print_dupe
		{
			get
			{
				CheckBox result = this._cbx_print_dupe;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_print_dupe = value;
			}
		}

		internal virtual CheckBox cbx_print_diagnosis
		{
			get
			{
				CheckBox result = this._cbx_print_diagnosis;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_print_diagnosis = value;
			}
		}

		internal virtual ComboBox cbbx_sheettype
		{
			get
			{
				ComboBox result = this._cbbx_sheettype;
				return result;
			}
			// Selection changes in cbbx_sheettype go to cbbx_sheettype_SelectedIndexChanged, using
			// the same detach-then-attach order as the other wired controls.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbbx_sheettype_SelectedIndexChanged);
				if (this._cbbx_sheettype != null)
				{
					this._cbbx_sheettype.SelectedIndexChanged -= value2;
				}
				this._cbbx_sheettype = value;
				if (this._cbbx_sheettype != null)
				{
					this._cbbx_sheettype.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual GroupBox gbx_visit
		{
			get
			{
				GroupBox result = this._gbx_visit;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_visit = value;
			}
		}

		internal virtual TextBox tbx_nextdate
		{
			get
			{
				TextBox result = this._tbx_nextdate;
				return result;
			}
			// The next-date text box carries three handlers that work as a pair plus one. Enter
			// saves the current text, Leave validates it against that saved copy, and KeyPress
			// handles typed keys.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.tbx_nextdate_Leave);
				EventHandler value3 = new EventHandler(this.tbx_nextdate_Enter);
				// KeyPress needs a KeyPressEventHandler rather than an EventHandler, so it gets
				// its own delegate. It is removed and added alongside the other two.
				KeyPressEventHandler value4 = new KeyPressEventHandler(this.tbx_nextdate_KeyPress);
				if (this._tbx_nextdate != null)
				{
					this._tbx_nextdate.Leave -= value2;
					this._tbx_nextdate.Enter -= value3;
					this._tbx_nextdate.KeyPress -= value4;
				}
				this._tbx_nextdate = value;
				if (this._tbx_nextdate != null)
				{
					this._tbx_nextdate.Leave += value2;
					this._tbx_nextdate.Enter += value3;
					this._tbx_nextdate.KeyPress += value4;
				}
			}
		}

		internal virtual CheckBox cbx_print_nextdate
		{
			get
			{
				CheckBox result = this._cbx_print_nextdate;
				return result;
			}
			// Checking or unchecking cbx_print_nextdate raises cbx_print_nextdate_CheckedChanged.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_print_nextdate_CheckedChanged);
				if (this._cbx_print_nextdate != null)
				{
					this._cbx_print_nextdate.CheckedChanged -= value2;
				}
				this._cbx_print_nextdate = value;
				if (this._cbx_print_nextdate != null)
				{
					this._cbx_print_nextdate.CheckedChanged += value2;
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				Label result = this._Label4;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}

		internal virtual ComboBox cbbx_nextdate_reason
		{
			get
			{
				ComboBox result = this._cbbx_nextdate_reason;
				return result;
			}
			// Only KeyPress is wired for the reason box. Its selection changes raise nothing in
			// this form.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.cbbx_nextdate_reason_KeyPress);
				if (this._cbbx_nextdate_reason != null)
				{
					this._cbbx_nextdate_reason.KeyPress -= value2;
				}
				this._cbbx_nextdate_reason = value;
				if (this._cbbx_nextdate_reason != null)
				{
					this._cbbx_nextdate_reason.KeyPress += value2;
				}
			}
		}

		internal virtual Button btn_nextvisit_calendar
		{
			get
			{
				Button result = this._btn_nextvisit_calendar;
				return result;
			}
			// The calendar button's Click goes to btn_nextvisit_calendar_Click.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_nextvisit_calendar_Click);
				if (this._btn_nextvisit_calendar != null)
				{
					this._btn_nextvisit_calendar.Click -= value2;
				}
				this._btn_nextvisit_calendar = value;
				if (this._btn_nextvisit_calendar != null)
				{
					this._btn_nextvisit_calendar.Click += value2;
				}
			}
		}

		internal virtual RadioButton rbtn_nextdate_input
		{
			get
			{
				RadioButton result = this._rbtn_nextdate_input;
				return result;
			}
			// Both next-date radio buttons are wired the same way. rbtn_nextdate_input goes to its
			// own CheckedChanged handler.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_nextdate_input_CheckedChanged);
				if (this._rbtn_nextdate_input != null)
				{
					this._rbtn_nextdate_input.CheckedChanged -= value2;
				}
				this._rbtn_nextdate_input = value;
				if (this._rbtn_nextdate_input != null)
				{
					this._rbtn_nextdate_input.CheckedChanged += value2;
				}
			}
		}

		internal virtual RadioButton rbtn_nextdate_near
		{
			get
			{
				RadioButton result = this._rbtn_nextdate_near;
				return result;
			}
			// rbtn_nextdate_near raises rbtn_nextdate_near_CheckedChanged whenever its Checked
			// state flips, in either direction.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.rbtn_nextdate_near_CheckedChanged);
				if (this._rbtn_nextdate_near != null)
				{
					this._rbtn_nextdate_near.CheckedChanged -= value2;
				}
				this._rbtn_nextdate_near = value;
				if (this._rbtn_nextdate_near != null)
				{
					this._rbtn_nextdate_near.CheckedChanged += value2;
				}
			}
		}

		internal virtual Panel pnl_nextdate_near
		{
			get
			{
				Panel result = this._pnl_nextdate_near;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_nextdate_near = value;
			}
		}

		internal virtual Label lbl_nextdate_reason
		{
			get
			{
				Label result = this._lbl_nextdate_reason;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_nextdate_reason = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				Label result = this._Label1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Panel pnl_nextdate_input
		{
			get
			{
				Panel result = this._pnl_nextdate_input;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_nextdate_input = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				Label result = this._Label6;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}

		internal virtual Panel pnl_nextdate
		{
			get
			{
				Panel result = this._pnl_nextdate;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_nextdate = value;
			}
		}

		internal virtual CheckBox cbx_add_rsrv
		{
			get
			{
				CheckBox result = this._cbx_add_rsrv;
				return result;
			}
			// cbx_add_rsrv handles only KeyPress. Its checked state is read elsewhere rather than
			// reacted to here.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.cbx_add_rsrv_KeyPress);
				if (this._cbx_add_rsrv != null)
				{
					this._cbx_add_rsrv.KeyPress -= value2;
				}
				this._cbx_add_rsrv = value;
				if (this._cbx_add_rsrv != null)
				{
					this._cbx_add_rsrv.KeyPress += value2;
				}
			}
		}

		internal virtual Label lbl_nextdate
		{
			get
			{
				Label result = this._lbl_nextdate;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_nextdate = value;
			}
		}

		internal virtual Label lbl_reprint_info
		{
			get
			{
				Label result = this._lbl_reprint_info;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_reprint_info = value;
			}
		}

		internal virtual Button btn_prt_setting
		{
			get
			{
				Button result = this._btn_prt_setting;
				return result;
			}
			// btn_prt_setting's Click opens the printer-setting flow through
			// btn_prt_setting_Click.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_prt_setting_Click);
				if (this._btn_prt_setting != null)
				{
					this._btn_prt_setting.Click -= value2;
				}
				this._btn_prt_setting = value;
				if (this._btn_prt_setting != null)
				{
					this._btn_prt_setting.Click += value2;
				}
			}
		}

		internal virtual GroupBox gbx_prt_setting
		{
			get
			{
				GroupBox result = this._gbx_prt_setting;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_prt_setting = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				Label result = this._Label5;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				Label result = this._Label3;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				Label result = this._Label2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual Label lbl_land
		{
			get
			{
				Label result = this._lbl_land;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_land = value;
			}
		}

		internal virtual Label lbl_paper_name
		{
			get
			{
				Label result = this._lbl_paper_name;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_paper_name = value;
			}
		}

		internal virtual Label lbl_prt_name
		{
			get
			{
				Label result = this._lbl_prt_name;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_prt_name = value;
			}
		}

		internal virtual GroupBox gbx_msg
		{
			get
			{
				GroupBox result = this._gbx_msg;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_msg = value;
			}
		}

		internal virtual Label lbl_msg
		{
			get
			{
				Label result = this._lbl_msg;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg = value;
			}
		}

		internal virtual Button btn_preview
		{
			get
			{
				Button result = this._btn_preview;
				return result;
			}
			// btn_preview's Click is handled by btn_preview_Click.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_preview_Click);
				if (this._btn_preview != null)
				{
					this._btn_preview.Click -= value2;
				}
				this._btn_preview = value;
				if (this._btn_preview != null)
				{
					this._btn_preview.Click += value2;
				}
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				Panel result = this._Panel1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				Button result = this._btn_dummy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}

		internal virtual Label lbl_msg_prtset_load
		{
			get
			{
				Label result = this._lbl_msg_prtset_load;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg_prtset_load = value;
			}
		}

		internal virtual Timer Timer1
		{
			get
			{
				Timer result = this._Timer1;
				return result;
			}
			// Each Tick of Timer1 runs Timer1_Tick, which redraws the progress text in lbl_msg.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Timer1_Tick);
				if (this._Timer1 != null)
				{
					this._Timer1.Tick -= value2;
				}
				this._Timer1 = value;
				if (this._Timer1 != null)
				{
					this._Timer1.Tick += value2;
				}
			}
		}

		internal virtual C1TextBox c1tbx_time
		{
			get
			{
				C1TextBox result = this._c1tbx_time;
				return result;
			}
			// The C1TextBox for the time carries KeyPress, Leave and Enter handlers. They are
			// removed in the same order they are added, so a swapped control ends up with exactly
			// one of each.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.c1tbx_time_KeyPress);
				EventHandler value3 = new EventHandler(this.c1tbx_time_Leave);
				EventHandler value4 = new EventHandler(this.c1tbx_time_Enter);
				if (this._c1tbx_time != null)
				{
					this._c1tbx_time.KeyPress -= value2;
					this._c1tbx_time.Leave -= value3;
					this._c1tbx_time.Enter -= value4;
				}
				this._c1tbx_time = value;
				if (this._c1tbx_time != null)
				{
					this._c1tbx_time.KeyPress += value2;
					this._c1tbx_time.Leave += value3;
					this._c1tbx_time.Enter += value4;
				}
			}
		}

		internal virtual Label Label7
		{
			get
			{
				Label result = this._Label7;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}

		internal virtual Label lbl_next_time
		{
			get
			{
				Label result = this._lbl_next_time;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_next_time = value;
			}
		}

		internal virtual GroupBox gbx_multi
		{
			get
			{
				GroupBox result = this._gbx_multi;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_multi = value;
			}
		}

		internal virtual RadioButton rbtn_multi_print_separate
		{
			get
			{
				RadioButton result = this._rbtn_multi_print_separate;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._rbtn_multi_print_separate = value;
			}
		}

		internal virtual RadioButton rbtn_multi_print_merge
		{
			get
			{
				RadioButton result = this._rbtn_multi_print_merge;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._rbtn_multi_print_merge = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				Label result = this._Label8;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}
		}

		internal virtual Button btn_save
		{
			get
			{
				Button result = this._btn_save;
				return result;
			}
			// btn_save's Click is routed to btn_save_Click.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_save_Click);
				if (this._btn_save != null)
				{
					this._btn_save.Click -= value2;
				}
				this._btn_save = value;
				if (this._btn_save != null)
				{
					this._btn_save.Click += value2;
				}
			}
		}

		internal virtual ComboBox cbbx_sheettype_disp
		{
			get
			{
				ComboBox result = this._cbbx_sheettype_disp;
				return result;
			}
			// Selection changes in cbbx_sheettype_disp go to
			// cbbx_sheettype_disp_SelectedIndexChanged.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.cbbx_sheettype_disp_SelectedIndexChanged);
				if (this._cbbx_sheettype_disp != null)
				{
					this._cbbx_sheettype_disp.SelectedIndexChanged -= value2;
				}
				this._cbbx_sheettype_disp = value;
				if (this._cbbx_sheettype_disp != null)
				{
					this._cbbx_sheettype_disp.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual Button btn_cashier_default
		{
			get
			{
				Button result = this._btn_cashier_default;
				return result;
			}
			// This button has two handlers. Click runs BtnCashierDefaultClick, and Paint runs
			// BtnCashierDefaultPaint, which draws extra text on top of the button each time it
			// repaints.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.BtnCashierDefaultClick);
				PaintEventHandler value3 = new PaintEventHandler(this.BtnCashierDefaultPaint);
				if (this._btn_cashier_default != null)
				{
					this._btn_cashier_default.Click -= value2;
					this._btn_cashier_default.Paint -= value3;
				}
				this._btn_cashier_default = value;
				if (this._btn_cashier_default != null)
				{
					this._btn_cashier_default.Click += value2;
					this._btn_cashier_default.Paint += value3;
				}
			}
		}

		internal virtual Label Label9
		{
			get
			{
				Label result = this._Label9;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}
		}

		internal virtual CheckBox cbx_print_attending
		{
			get
			{
				CheckBox result = this._cbx_print_attending;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_print_attending = value;
			}
		}

		/// <summary>
		/// Runs once, before the type is first used. s_defaultText is static readonly, so this is
		/// the only place it can be assigned.
		/// </summary>
		static FormPrintSettingSpecSheet()
		{
			FormPrintSettingSpecSheet.s_defaultText = (string)global::g.kk.agvg();
		}

		/// <summary>
		/// Fields are given their defaults first, then InitializeComponent builds the controls, and
		/// only after that are the arguments stored. m_landscape and m_color start with the same
		/// values that SetDefaultPaper sets for A4 paper. This overload always leaves m_isCancel
		/// false.
		/// </summary>
		internal FormPrintSettingSpecSheet(KarteButton btn, VisitRow dr, string user_id, string password)
		{
			this.Load += new EventHandler(this.FormPrintSetting_Load);
			this.Shown += new EventHandler(this.form_Shown);
			this.m_state = 0;
			this.m_printData = new SpecSheetPrintData();
			this.m_isCancel = false;
			this.m_items = new List<string>();
			this.m_userId = "";
			this.m_password = "";
			this.m_prevNextDate = "";
			this.m_printerName = "";
			this.m_paperName = "";
			this.m_landscape = (string)global::g.kk.agun();
			this.m_color = (string)global::g.kk.abpn();
			this.m_sourceName = "";
			this.m_paperWidth = 0;
			this.m_paperHeight = 0;
			this.m_specItems = null;
			this.m_amount = 0m;
			this.m_result = false;
			this.m_initialized = false;
			this.InitializeComponent();
			this.m_karte = btn;
			this.m_row = dr;
			this.m_isCancel = false;
			this.m_userId = user_id;
			this.m_password = password;
		}

		/// <summary>
		/// Same setup as the other constructor. The only difference is that m_isCancel is assigned
		/// twice, and its final value comes from is_cancel.
		/// </summary>
		internal FormPrintSettingSpecSheet(KarteButton btn, VisitRow dr, bool is_cancel, string user_id, string password)
		{
			this.Load += new EventHandler(this.FormPrintSetting_Load);
			this.Shown += new EventHandler(this.form_Shown);
			this.m_state = 0;
			this.m_printData = new SpecSheetPrintData();
			this.m_isCancel = false;
			this.m_items = new List<string>();
			this.m_userId = "";
			this.m_password = "";
			this.m_prevNextDate = "";
			this.m_printerName = "";
			this.m_paperName = "";
			this.m_landscape = (string)global::g.kk.agun();
			this.m_color = (string)global::g.kk.abpn();
			this.m_sourceName = "";
			this.m_paperWidth = 0;
			this.m_paperHeight = 0;
			this.m_specItems = null;
			this.m_amount = 0m;
			this.m_result = false;
			this.m_initialized = false;
			this.InitializeComponent();
			this.m_karte = btn;
			this.m_row = dr;
			this.m_isCancel = is_cancel;
			this.m_userId = user_id;
			this.m_password = password;
		}

		/// <summary>
		/// Sets the Cancel result before closing, so a caller using ShowDialog sees Cancel rather
		/// than None.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}

		/// <summary>
		/// Saves the box's text when focus arrives, so tbx_nextdate_Leave can put it back if the
		/// edited value is not a date.
		/// </summary>
		private void tbx_nextdate_Enter(object sender, EventArgs e)
		{
			this.m_prevNextDate = ((TextBox)sender).Text;
		}

		/// <summary>
		/// Input that Information.IsDate accepts is rewritten as a four-digit year, two-digit month
		/// and two-digit day joined by slashes. Anything else, including an empty box, shows a
		/// warning and restores the text saved on Enter.
		/// </summary>
		private void tbx_nextdate_Leave(object sender, EventArgs e)
		{
			TextBox textBox = (TextBox)sender;
			if (Information.IsDate(textBox.Text))
			{
				textBox.Text = Conversions.ToDate(textBox.Text).ToString("yyyy/MM/dd");
			}
			else
			{
				// The warning shows today's date twice, once with slashes and once as eight
				// digits, as examples of input that is accepted.
				string message = (string)global::g.kk.abmz()
					+ DateAndTime.Today.ToString("yyyy/MM/dd")
					+ (string)global::g.kk.abnb()
					+ DateAndTime.Today.ToString("yyyyMMdd")
					+ (string)global::g.kk.abnc();
				DialogDefault dialog = new DialogDefault(message, (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
				dialog.ShowDialog(this);
				// Focus is returned to the box before the old text is restored, so the user stays
				// on the field with its last good value.
				textBox.Focus();
				textBox.Text = this.m_prevNextDate;
			}
		}

		/// <summary>
		/// Maps the paper type to a registry section and writes the six stored printer fields
		/// there. A type other than the three known ones returns without writing anything, so
		/// earlier registry values stay as they were.
		/// </summary>
		private void SavePrinterSetting(string chk_PaperType)
		{
			string sectionName;
			if (Operators.CompareString(chk_PaperType, Constants.A4PORT, false) == 0)
			{
				sectionName = Constants.SECTION_A4PORT;
			}
			else if (Operators.CompareString(chk_PaperType, Constants.B5PORT, false) == 0)
			{
				sectionName = Constants.SECTION_B5PORT;
			}
			else if (Operators.CompareString(chk_PaperType, Constants.B6LAND, false) == 0)
			{
				sectionName = Constants.SECTION_B6LAND;
			}
			else
			{
				return;
			}
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_PRINTERNAME, this.m_printerName);
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_PAPERNAME, this.m_paperName);
			// The paper size is written as one value: the width, then the separator string, then
			// the height. For example, a width of 827 and a height of 1169 are written as 827, the
			// separator, then 1169.
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_PAPERSIZE, Conversions.ToString(this.m_paperWidth) + (string)global::g.kk.zae() + Conversions.ToString(this.m_paperHeight));
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_LANDSCAPE, this.m_landscape);
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_SOURCENAME, this.m_sourceName);
			RegUtil.WriteRegInfo(sectionName, Constants.REG_NAME_COLOR, this.m_color);
		}

		private FormPrintPreview m_frmpreview
		{
			get
			{
				FormPrintPreview result = this._m_frmpreview;
				return result;
			}
			// The preview form's Shown event is wired to m_frmpreview_Shown. Assigning a new
			// preview form moves the handler, and assigning null simply drops it.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.m_frmpreview_Shown);
				if (this._m_frmpreview != null)
				{
					this._m_frmpreview.Shown -= value2;
				}
				this._m_frmpreview = value;
				if (this._m_frmpreview != null)
				{
					this._m_frmpreview.Shown += value2;
				}
			}
		}

		/// <summary>
		/// Builds a PrintDocument for the named printer and picks a paper size from that printer's
		/// list according to the paper type. It then copies the chosen size into the fields and
		/// labels. The paper source and colour are reset afterwards, whichever type was asked for.
		/// </summary>
		private void SetDefaultPaper(string chk_PrinterName, string arg_PaperType)
		{
			PrintDocument printDocument = new PrintDocument();
			printDocument.PrinterSettings.PrinterName = chk_PrinterName;
			// For A4, the first entry of kind A4 is taken. If the printer lists none, the paper
			// fields and label keep their earlier values.
			if (Operators.CompareString(arg_PaperType, Constants.A4PORT, false) == 0)
			{
				this.m_landscape = (string)global::g.kk.agun();
				this.lbl_land.Text = (string)global::g.kk.aguo();
				foreach (PaperSize paperSize in printDocument.PrinterSettings.PaperSizes)
				{
					if (paperSize.Kind == PaperKind.A4)
					{
						this.m_paperName = paperSize.PaperName;
						this.lbl_paper_name.Text = this.m_paperName;
						// The size is assigned to DefaultPageSettings and then read back. Width
						// and Height are in hundredths of an inch, and they are the numbers later
						// saved by SavePrinterSetting.
						printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
						this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
						this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
						break;
					}
				}
			}
			else if (Operators.CompareString(arg_PaperType, Constants.B5PORT, false) == 0)
			{
				bool found = false;
				this.m_landscape = (string)global::g.kk.agun();
				this.lbl_land.Text = (string)global::g.kk.aguo();
				foreach (PaperSize paperSize in printDocument.PrinterSettings.PaperSizes)
				{
					if (paperSize.Kind == PaperKind.B5)
					{
						this.m_paperName = paperSize.PaperName;
						this.lbl_paper_name.Text = this.m_paperName;
						printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
						this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
						this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
						found = true;
						break;
					}
				}
				// If the printer has no B5 entry, the first A4 entry is used instead, with the
				// same orientation values as the B5 case.
				if (!found)
				{
					foreach (PaperSize paperSize in printDocument.PrinterSettings.PaperSizes)
					{
						if (paperSize.Kind == PaperKind.A4)
						{
							this.m_paperName = paperSize.PaperName;
							this.lbl_paper_name.Text = this.m_paperName;
							printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
							this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
							this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
							break;
						}
					}
				}
			}
			else if (Operators.CompareString(arg_PaperType, Constants.B6LAND, false) == 0)
			{
				bool found = false;
				// list and list2 are filled in the same order, so an index found in the kinds list
				// points at the matching PaperSize in the sizes list.
				List<PaperSize> list = new List<PaperSize>();
				List<PaperKind> list2 = new List<PaperKind>();
				foreach (PaperSize item in printDocument.PrinterSettings.PaperSizes)
				{
					list.Add(item);
					list2.Add(item.Kind);
				}
				// B6Jis is preferred and gets the abpn/agup orientation pair. B6JisRotated is only
				// tried when B6Jis is absent, and it gets the same agun/aguo pair as A4.
				if (list2.Contains(PaperKind.B6Jis))
				{
					PaperSize paperSize = list[list2.IndexOf(PaperKind.B6Jis)];
					this.m_paperName = paperSize.PaperName;
					this.lbl_paper_name.Text = this.m_paperName;
					this.m_landscape = (string)global::g.kk.abpn();
					this.lbl_land.Text = (string)global::g.kk.agup();
					printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
					this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
					this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
					found = true;
				}
				else if (list2.Contains(PaperKind.B6JisRotated))
				{
					PaperSize paperSize = list[list2.IndexOf(PaperKind.B6JisRotated)];
					this.m_paperName = paperSize.PaperName;
					this.lbl_paper_name.Text = this.m_paperName;
					this.m_landscape = (string)global::g.kk.agun();
					this.lbl_land.Text = (string)global::g.kk.aguo();
					printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
					this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
					this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
					found = true;
				}
				if (!found)
				{
					// Searching by dimensions walks the list backwards, so when several entries
					// match, the one latest in the printer's list wins.
					for (int index = list.Count - 1; index >= 0; index--)
					{
						PaperSize paperSize = list[index];
						// A size 507 wide and 717 high passes this test and gets the abpn/agup
						// pair. A size 717 wide and 507 high fails it and falls to the next test,
						// which uses the agun/aguo pair. Width 500 with height 700 or 701 matches
						// the third test.
						if (paperSize.Height == 717 && paperSize.Width >= 504 && paperSize.Width <= 512)
						{
							this.m_paperName = paperSize.PaperName;
							this.lbl_paper_name.Text = this.m_paperName;
							this.m_landscape = (string)global::g.kk.abpn();
							this.lbl_land.Text = (string)global::g.kk.agup();
							printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
							this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
							this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
							found = true;
							break;
						}
						if (paperSize.Width == 717 && paperSize.Height >= 504 && paperSize.Height <= 512)
						{
							this.m_paperName = paperSize.PaperName;
							this.lbl_paper_name.Text = this.m_paperName;
							this.m_landscape = (string)global::g.kk.agun();
							this.lbl_land.Text = (string)global::g.kk.aguo();
							printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
							this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
							this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
							found = true;
							break;
						}
						if ((paperSize.Height == 700 || paperSize.Height == 701) && paperSize.Width == 500)
						{
							this.m_paperName = paperSize.PaperName;
							this.lbl_paper_name.Text = this.m_paperName;
							this.m_landscape = (string)global::g.kk.abpn();
							this.lbl_land.Text = (string)global::g.kk.agup();
							printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
							this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
							this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
							found = true;
							break;
						}
					}
					if (!found)
					{
						// When no dimension matches either, the first A4 entry becomes the
						// fallback.
						PaperSize paperSize = list[list2.IndexOf(PaperKind.A4)];
						this.m_paperName = paperSize.PaperName;
						this.lbl_paper_name.Text = this.m_paperName;
						this.m_landscape = (string)global::g.kk.agun();
						this.lbl_land.Text = (string)global::g.kk.aguo();
						printDocument.PrinterSettings.DefaultPageSettings.PaperSize = paperSize;
						this.m_paperHeight = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Height;
						this.m_paperWidth = printDocument.PrinterSettings.DefaultPageSettings.PaperSize.Width;
					}
				}
			}
			PrinterSettings.PaperSourceCollection paperSources = printDocument.PrinterSettings.PaperSources;
			// The first paper source the printer reports is used. When the printer reports none,
			// the source name is stored as empty.
			this.m_sourceName = (paperSources.Count != 0) ? paperSources[0].SourceName : "";
			this.m_color = (string)global::g.kk.abpn();
		}

		/// <summary>
		/// Cycles the message text from the agum prefix plus 1, 2 or 3 copies of the aavz string.
		/// m_dotCount starts at 0, so the first ticks append 0, 1, 2 and then 3 copies. The label
		/// is first made visible on the third tick, and after that the count wraps from 4 back to
		/// 1.
		/// </summary>
		private void Timer1_Tick(object sender, EventArgs e)
		{
			if (this.m_dotCount > 1)
			{
				this.lbl_msg.Visible = true;
			}
			if (this.m_dotCount >= 4)
			{
				this.m_dotCount = 1;
			}
			string text = (string)global::g.kk.agum();
			for (int i = 0; i <= this.m_dotCount - 1; i++)
			{
				text += (string)global::g.kk.aavz();
			}
			this.m_dotCount = this.m_dotCount + 1;
			this.lbl_msg.Text = text;
			// Update repaints the label straight away rather than waiting for the next paint
			// message.
			this.lbl_msg.Update();
		}

		/// <summary>
		/// Raised by the RaiseShownPreview methods, always with this form as the sender.
		/// </summary>
		internal event FormPrintSettingSpecSheet.ShownPreviewEventHandler ShownPreview;

		/// <summary>
		/// prtsetting.xml must exist in the resource directory before the multi-sheet preview
		/// opens. If it is missing, a warning showing the resolved full path is displayed instead.
		/// </summary>
		private void OnPreviewList()
		{
			// GetFullPath resolves the resource path against the current directory, so the message
			// shows the exact location that was checked.
			string path = Path.GetFullPath(Constants.PATH_RESOURCE_DIR + "prtsetting.xml");
			if (!File.Exists(path))
			{
				string text = (string)global::g.kk.aemc() + path + (string)global::g.kk.aemd();
				MessageBox.Show(text, (string)global::g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			else
			{
				// The preview dialog receives m_specItems as it currently stands. Focus is taken
				// back to this form once the modal dialog closes.
				DialogPrintPreview_MultiSpec dialogPrintPreview_MultiSpec = new DialogPrintPreview_MultiSpec(this.m_specItems);
				dialogPrintPreview_MultiSpec.ShowDialog(this);
				this.Focus();
			}
		}

		/// <summary>
		/// Returns "date", separator, "time", separator, "reason", where the separator is the ypl
		/// string. The date is the earliest candidate found across bookings, vaccines, filaria and
		/// the nomi table for every pet of this karte. When nothing is found, the result is just
		/// the two separators.
		/// </summary>
		private string GetNearestNextDate()
		{
			string nextDate = "";
			string nextTime = "";
			string nextReason = "";
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(Constants.ConnectionString))
				{
					sqlConnection.Open();
					// One command object is reused for every query. Its CommandText is replaced
					// before each ExecuteReader.
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					List<int> petIds = new List<int>();
					List<string> petCodes = new List<string>();
					using (DataTable dataTable = new DataTable())
					{
						sqlCommand.CommandText = (string)global::g.kk.aeay()
							+ Constants.TBL_PETDATA
							+ (string)global::g.kk.aaqf()
							+ Conversions.ToString(this.m_karte.KarteNo)
							+ (string)global::g.kk.agul();
						dataTable.Load(sqlCommand.ExecuteReader());
						foreach (DataRow dataRow in dataTable.Rows)
						{
							// Pet ids and pet codes are added in the same row order. Bookings are
							// searched by code, and the other tables by id.
							petIds.Add(Conversions.ToInteger(dataRow[(string)global::g.kk.yha()]));
							petCodes.Add(Conversions.ToString(dataRow[(string)global::g.kk.yhm()]));
						}
					}
					// Booking rows are checked first. A later pet's booking replaces the held
					// one only when its date is strictly earlier, as with the later vaccine,
					// filaria and other checks.
					foreach (string petCode in petCodes)
					{
						// Only the first booking row is considered. While no date is held yet,
						// that row's date is taken even without an IsDate check.
						using (DataTable reserveTable = new DataTable())
						{
							StringBuilder stringBuilder = new StringBuilder();
							stringBuilder.Append((string)global::g.kk.ypv() + Constants.TBL_RESERVE);
							stringBuilder.Append((string)global::g.kk.aate() + petCode + (string)global::g.kk.ydw());
							stringBuilder.Append((string)global::g.kk.abbv() + DateAndTime.Today.ToString("yyyy/MM/dd") + (string)global::g.kk.ydw());
							stringBuilder.Append((string)global::g.kk.abbx());
							sqlCommand.CommandText = stringBuilder.ToString();
							reserveTable.Load(sqlCommand.ExecuteReader());
							// DateDiff counts days from the held date to the candidate's date. A
							// candidate one day earlier gives -1 and replaces the held values. The
							// same day gives 0 and keeps them, so on a tie the source found first
							// is kept.
							if (reserveTable.Rows.Count > 0 && (Operators.CompareString(nextDate, "", false) == 0 || (Information.IsDate(reserveTable.Rows[0][(string)global::g.kk.zqn()]) && DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(reserveTable.Rows[0][(string)global::g.kk.zqn()]), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L)))
							{
								nextDate = Conversions.ToString(reserveTable.Rows[0][(string)global::g.kk.zqn()]);
								// Bookings are the only source that supplies a time and a reason
								// from the row. A DBNull in either column becomes an empty string.
								nextTime = Information.IsDBNull(reserveTable.Rows[0][(string)global::g.kk.zqi()]) ? "" : Conversions.ToString(reserveTable.Rows[0][(string)global::g.kk.zqi()]);
								nextReason = Information.IsDBNull(reserveTable.Rows[0][(string)global::g.kk.abby()]) ? "" : Conversions.ToString(reserveTable.Rows[0][(string)global::g.kk.abby()]);
							}
						}
					}
					foreach (int petId in petIds)
					{
						using (DataTable vaccineTable = new DataTable())
						{
							StringBuilder stringBuilder = new StringBuilder();
							stringBuilder.Append((string)global::g.kk.abbz() + Constants.TBL_VACCINE);
							stringBuilder.Append((string)global::g.kk.ypz() + Conversions.ToString(petId));
							stringBuilder.Append((string)global::g.kk.abca() + DateAndTime.Today.ToString("yyyy/MM/dd") + (string)global::g.kk.ydw());
							stringBuilder.Append((string)global::g.kk.abcc());
							sqlCommand.CommandText = stringBuilder.ToString();
							vaccineTable.Load(sqlCommand.ExecuteReader());
							// Three filters are applied to the same vaccine rows, and only the
							// first row of each result is examined. The first two set reason abcf,
							// and the one built with VACCINE_KIND sets reason abci.
							DataRow[] rows1 = vaccineTable.Select((string)global::g.kk.abcd());
							if (rows1.Length > 0)
							{
								string date1 = Conversions.ToString(rows1[0][(string)global::g.kk.abce()]);
								if (Information.IsDate(date1) && (Operators.CompareString(nextDate, "", false) == 0 || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(date1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L))
								{
									nextDate = date1;
									// Vaccine, filaria and nomi candidates carry no time, so a
									// booking's time is cleared whenever one of them becomes the
									// earliest.
									nextTime = "";
									nextReason = (string)global::g.kk.abcf();
								}
							}
							DataRow[] rows2 = vaccineTable.Select((string)global::g.kk.abcg());
							if (rows2.Length > 0)
							{
								string date2 = Conversions.ToString(rows2[0][(string)global::g.kk.abce()]);
								if (Information.IsDate(date2) && (Operators.CompareString(nextDate, "", false) == 0 || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(date2), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L))
								{
									nextDate = date2;
									nextTime = "";
									nextReason = (string)global::g.kk.abcf();
								}
							}
							DataRow[] rows3 = vaccineTable.Select((string)global::g.kk.abch() + Conversions.ToString(Constants.VACCINE_KIND));
							if (rows3.Length > 0)
							{
								string date3 = Conversions.ToString(rows3[0][(string)global::g.kk.abce()]);
								if (Information.IsDate(date3) && (Operators.CompareString(nextDate, "", false) == 0 || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(date3), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L))
								{
									nextDate = date3;
									nextTime = "";
									nextReason = (string)global::g.kk.abci();
								}
							}
						}
						// Filaria rows follow the same earliest-date rule as the vaccine rows,
						// using the abcn column and reason abco.
						using (DataTable filariaTable = new DataTable())
						{
							StringBuilder stringBuilder = new StringBuilder();
							stringBuilder.Append((string)global::g.kk.abcj() + Constants.TBL_FILARIA);
							stringBuilder.Append((string)global::g.kk.ypz() + Conversions.ToString(petId));
							stringBuilder.Append((string)global::g.kk.abck() + DateAndTime.Today.ToString("yyyy/MM/dd") + (string)global::g.kk.ydw());
							stringBuilder.Append((string)global::g.kk.abcm());
							sqlCommand.CommandText = stringBuilder.ToString();
							filariaTable.Load(sqlCommand.ExecuteReader());
							if (filariaTable.Rows.Count > 0)
							{
								string date4 = Conversions.ToString(filariaTable.Rows[0][(string)global::g.kk.abcn()]);
								if (Information.IsDate(date4) && (Operators.CompareString(nextDate, "", false) == 0 || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(date4), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L))
								{
									nextDate = date4;
									nextTime = "";
									nextReason = (string)global::g.kk.abco();
								}
							}
						}
						using (DataTable nomiTable = new DataTable())
						{
							StringBuilder stringBuilder = new StringBuilder();
							stringBuilder.Append((string)global::g.kk.abcp() + Constants.TBL_NOMI);
							stringBuilder.Append((string)global::g.kk.ypz() + Conversions.ToString(petId));
							stringBuilder.Append((string)global::g.kk.abcq() + DateAndTime.Today.ToString("yyyy/MM/dd") + (string)global::g.kk.ydw());
							stringBuilder.Append((string)global::g.kk.abcs());
							sqlCommand.CommandText = stringBuilder.ToString();
							nomiTable.Load(sqlCommand.ExecuteReader());
							// Count >= 1 is the same test as the > 0 used above. The abct column
							// gives the date and abcu the reason.
							if (nomiTable.Rows.Count >= 1)
							{
								string date5 = Conversions.ToString(nomiTable.Rows[0][(string)global::g.kk.abct()]);
								if (Information.IsDate(date5) && (Operators.CompareString(nextDate, "", false) == 0 || DateAndTime.DateDiff(DateInterval.Day, Conversions.ToDate(nextDate), Conversions.ToDate(date5), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0L))
								{
									nextDate = date5;
									nextTime = "";
									nextReason = (string)global::g.kk.abcu();
								}
							}
						}
					}
				}
			}
			catch (Exception)
			{
			}
			// Any exception raised above is caught with no message. The result then holds whatever
			// values were set before the failure.
			return nextDate + (string)global::g.kk.ypl() + nextTime + (string)global::g.kk.ypl() + nextReason;
		}

		/// <summary>
		/// Draws the aguj text in black at (1,1) in the button's own font, on top of the normal
		/// button drawing. Any drawing exception is swallowed, so the paint handler itself never
		/// throws.
		/// </summary>
		private void BtnCashierDefaultPaint(object sender, PaintEventArgs e)
		{
			try
			{
				Graphics graphics = e.Graphics;
				string s = (string)global::g.kk.aguj();
				Font font = ((Button)sender).Font;
				Brush black = Brushes.Black;
				graphics.DrawString(s, font, black, new PointF(1f, 1f));
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Builds a name list: the clinic name from the first MST_CLINIC row, then vet names, then
		/// staff names. Vet and staff names equal to the clinic name are left out, but a name
		/// present in both the vet and staff lists appears twice. For example, clinic "A" with vets
		/// "A" and "B" gives ["A", "B"].
		/// </summary>
		private string[] GetStaffNames()
		{
			List<string> list = new List<string>();
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(Constants.PKarte7MainDB))
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					string clinicName = "";
					sqlCommand.CommandText = (string)global::g.kk.ypv() + Constants.MST_CLINIC + (string)global::g.kk.yqa();
					using (DataTable dataTable = new DataTable())
					{
						dataTable.Load(sqlCommand.ExecuteReader());
						if (dataTable.Rows.Count > 0)
						{
							clinicName = Conversions.ToString(dataTable.Rows[0][(string)global::g.kk.zde()]);
							list.Add(clinicName);
						}
					}
					sqlCommand.CommandText = (string)global::g.kk.ypv() + Constants.MST_VET + (string)global::g.kk.zdd();
					using (DataTable dataTable2 = new DataTable())
					{
						dataTable2.Load(sqlCommand.ExecuteReader());
						foreach (DataRow dataRow in dataTable2.Rows)
						{
							string vetName = Conversions.ToString(dataRow[(string)global::g.kk.aana()]);
							// CompareString with TextCompare false compares ordinally, so names
							// that differ only in case both stay in the list.
							if (Operators.CompareString(vetName, clinicName, false) != 0)
							{
								list.Add(vetName);
							}
						}
					}
					sqlCommand.CommandText = (string)global::g.kk.ypv() + Constants.MST_STAFF + (string)global::g.kk.aamy();
					using (DataTable dataTable3 = new DataTable())
					{
						dataTable3.Load(sqlCommand.ExecuteReader());
						foreach (DataRow dataRow2 in dataTable3.Rows)
						{
							string staffName = Conversions.ToString(dataRow2[(string)global::g.kk.aamx()]);
							if (Operators.CompareString(staffName, clinicName, false) != 0)
							{
								list.Add(staffName);
							}
						}
					}
				}
			}
			catch (Exception ex)
			{
				// On any failure a message shows the exception text. The method still returns the
				// names collected before the failure.
				MessageBox.Show((string)global::g.kk.aguh() + ex.Message, (string)global::g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			return list.ToArray();
		}

		/// <summary>
		/// The event field is copied to a local before the null check, so a subscriber removing
		/// itself between the check and the call cannot cause a null call. The three
		/// RaiseShownPreview methods are identical: each ignores its own arguments and passes this
		/// form with a new EventArgs.
		/// </summary>
		private void RaiseShownPreview1(object sender, EventArgs e)
		{
			FormPrintSettingSpecSheet.ShownPreviewEventHandler handler = this.ShownPreview;
			if (handler != null)
			{
				handler(this, new EventArgs());
			}
		}

		private void RaiseShownPreview2(object sender, EventArgs e)
		{
			FormPrintSettingSpecSheet.ShownPreviewEventHandler handler = this.ShownPreview;
			if (handler != null)
			{
				handler(this, new EventArgs());
			}
		}

		private void RaiseShownPreview3(object sender, EventArgs e)
		{
			FormPrintSettingSpecSheet.ShownPreviewEventHandler handler = this.ShownPreview;
			if (handler != null)
			{
				handler(this, new EventArgs());
			}
		}

		/// <summary>
		/// Container for designer-created components. It is disposed in Dispose when disposing is
		/// true.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// AccessedThroughProperty links each backing field to the property that wraps it. Assign
		/// controls through the property, otherwise the event handlers are not moved onto the new
		/// control.
		/// </summary>
		[AccessedThroughProperty("pnl_spec")]
		private Panel _pnl_spec;

		[AccessedThroughProperty("btn_print")]
		private Button _btn_print;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("gbx_comment")]
		private GroupBox _gbx_comment;

		[AccessedThroughProperty("cbbx_comment_title")]
		private ComboBox _cbbx_comment_title;

		[AccessedThroughProperty("cbx_print_comment")]
		private CheckBox _cbx_print_comment;

		[AccessedThroughProperty("tbx_comment")]
		private TextBox _tbx_comment;

		[AccessedThroughProperty("cbx_print_dupe")]
		private CheckBox _cbx_print_dupe;

		[AccessedThroughProperty("cbx_print_diagnosis")]
		private CheckBox _cbx_print_diagnosis;

		[AccessedThroughProperty("cbbx_sheettype")]
		private ComboBox _cbbx_sheettype;

		[AccessedThroughProperty("gbx_visit")]
		private GroupBox _gbx_visit;

		[AccessedThroughProperty("tbx_nextdate")]
		private TextBox _tbx_nextdate;

		[AccessedThroughProperty("cbx_print_nextdate")]
		private CheckBox _cbx_print_nextdate;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("cbbx_nextdate_reason")]
		private ComboBox _cbbx_nextdate_reason;

		[AccessedThroughProperty("btn_nextvisit_calendar")]
		private Button _btn_nextvisit_calendar;

		[AccessedThroughProperty("rbtn_nextdate_input")]
		private RadioButton _rbtn_nextdate_input;

		[AccessedThroughProperty("rbtn_nextdate_near")]
		private RadioButton _rbtn_nextdate_near;

		[AccessedThroughProperty("pnl_nextdate_near")]
		private Panel _pnl_nextdate_near;

		[AccessedThroughProperty("lbl_nextdate_reason")]
		private Label _lbl_nextdate_reason;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("pnl_nextdate_input")]
		private Panel _pnl_nextdate_input;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("pnl_nextdate")]
		private Panel _pnl_nextdate;

		[AccessedThroughProperty("cbx_add_rsrv")]
		private CheckBox _cbx_add_rsrv;

		[AccessedThroughProperty("lbl_nextdate")]
		private Label _lbl_nextdate;

		[AccessedThroughProperty("lbl_reprint_info")]
		private Label _lbl_reprint_info;

		[AccessedThroughProperty("btn_prt_setting")]
		private Button _btn_prt_setting;

		[AccessedThroughProperty("gbx_prt_setting")]
		private GroupBox _gbx_prt_setting;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("lbl_land")]
		private Label _lbl_land;

		[AccessedThroughProperty("lbl_paper_name")]
		private Label _lbl_paper_name;

		[AccessedThroughProperty("lbl_prt_name")]
		private Label _lbl_prt_name;

		[AccessedThroughProperty("gbx_msg")]
		private GroupBox _gbx_msg;

		[AccessedThroughProperty("lbl_msg")]
		private Label _lbl_msg;

		[AccessedThroughProperty("btn_preview")]
		private Button _btn_preview;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;

		[AccessedThroughProperty("lbl_msg_prtset_load")]
		private Label _lbl_msg_prtset_load;

		[AccessedThroughProperty("Timer1")]
		private Timer _Timer1;

		[AccessedThroughProperty("c1tbx_time")]
		private C1TextBox _c1tbx_time;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("lbl_next_time")]
		private Label _lbl_next_time;

		[AccessedThroughProperty("gbx_multi")]
		private GroupBox _gbx_multi;

		[AccessedThroughProperty("rbtn_multi_print_separate")]
		private RadioButton _rbtn_multi_print_separate;

		[AccessedThroughProperty("rbtn_multi_print_merge")]
		private RadioButton _rbtn_multi_print_merge;

		[AccessedThroughProperty("Label8")]
		private Label _Label8;

		[AccessedThroughProperty("btn_save")]
		private Button _btn_save;

		[AccessedThroughProperty("cbbx_sheettype_disp")]
		private ComboBox _cbbx_sheettype_disp;

		[AccessedThroughProperty("btn_cashier_default")]
		private Button _btn_cashier_default;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("cbx_print_attending")]
		private CheckBox _cbx_print_attending;

		/// <summary>
		/// Supplies KarteNo for the pet query in GetNearestNextDate.
		/// </summary>
		private KarteButton m_karte;

		private VisitRow m_row;

		/// <summary>
		/// Starts at 0 in both constructors.
		/// </summary>
		private int m_state;

		/// <summary>
		/// A new SpecSheetPrintData is created for each form instance, and it is reachable from
		/// within the assembly.
		/// </summary>
		internal SpecSheetPrintData m_printData;

		/// <summary>
		/// False unless the five-argument constructor is given true.
		/// </summary>
		private bool m_isCancel;

		/// <summary>
		/// Assigned once, by the static constructor.
		/// </summary>
		private static readonly string s_defaultText;

		private List<string> m_items;

		private string m_userId;

		private string m_password;

		/// <summary>
		/// Holds the next-date text saved on Enter. tbx_nextdate_Leave writes it back when the new
		/// text is not a date.
		/// </summary>
		private string m_prevNextDate;

		/// <summary>
		/// m_printerName is written to the registry by SavePrinterSetting. It starts empty, and it
		/// is not set by SetDefaultPaper.
		/// </summary>
		private string m_printerName;

		internal string m_paperName;

		/// <summary>
		/// Holds one of the two orientation values set by SetDefaultPaper, and is saved under
		/// REG_NAME_LANDSCAPE.
		/// </summary>
		internal string m_landscape;

		internal string m_color;

		/// <summary>
		/// The first paper source name of the selected printer, or empty when the printer reports
		/// none.
		/// </summary>
		internal string m_sourceName;

		/// <summary>
		/// Paper width and height in hundredths of an inch, as read back from the chosen PaperSize.
		/// Both are 0 until a size is found.
		/// </summary>
		private int m_paperWidth;

		private int m_paperHeight;

		[AccessedThroughProperty("m_frmpreview")]
		private FormPrintPreview _m_frmpreview;

		/// <summary>
		/// Null after construction. It is handed as-is to DialogPrintPreview_MultiSpec by
		/// OnPreviewList.
		/// </summary>
		internal List<SpecSheetData> m_specItems;

		internal decimal m_amount;

		/// <summary>
		/// Starts false in both constructors.
		/// </summary>
		internal bool m_result;

		private bool m_initialized;

		/// <summary>
		/// Not set by either constructor, so it begins at 0 and Timer1_Tick's first pass appends no
		/// copies.
		/// </summary>
		private int m_dotCount;

		/// <summary>
		/// Has the same shape as EventHandler, so handlers written for ordinary form events fit
		/// this event too.
		/// </summary>
		internal delegate void ShownPreviewEventHandler(object sender, EventArgs e);
	}
}
