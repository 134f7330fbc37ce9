/*
 * Defines a settings dialog that gathers the printing choices for five kinds of certificate before
 * a certificate is printed or previewed. Each of the five tab pages holds its own copy of a
 * control set, told apart by the suffixes _va, _fi, _ky, _fk and _nk. Each control sits in a
 * private field behind a property, and the property's setter moves the control's event handlers
 * when the control is replaced. One of two constructors stores the customer, the pet and the staff
 * names, either from plain arguments or from a DataRow. After that, helper methods fill the
 * representative-name lists, format the pet's birth date or age into labels, save the printer
 * choices to the registry, cycle a progress message and draw custom button captions.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{

	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class FormPrintSettingCertificate : Form
	{
		/// <summary>
		/// Designer container for non-control components. Dispose releases it only when disposing
		/// is true, so a finalizer call never touches these managed objects.
		/// </summary>
		private IContainer components;
		/// <summary>
		/// Backing fields for the controls. Each field is set through its same-named property
		/// below, and the properties that carry handlers rewire those handlers whenever the field
		/// changes. Assigning a field directly would skip that rewiring.
		/// </summary>
		private Button _btn_next;
		private Button _btn_cancel;
		private TabControl _TabControl1;
		private TabPage _TabPage1;
		private TabPage _TabPage2;
		private Panel _pnl_va;
		private TabPage _TabPage3;
		private TabPage _TabPage4;
		private TabPage _TabPage5;
		private Panel _pnl_nk;
		private Panel _Panel2;
		private Panel _pnl_fk;
		/// <summary>
		/// The per-tab groups (representative name list, director/attending radio pair, job-title
		/// checkbox) appear once for each of the five suffixes, so a wiring change made for one tab
		/// normally needs the same change on the other four. The ky tab has no pet group and no
		/// print_dupe checkbox.
		/// </summary>
		private ComboBox _cbbx_repname_va;
		private GroupBox _gbx_rep_va;
		private RadioButton _rbtn_attending_va;
		private RadioButton _rbtn_director_va;
		private CheckBox _cbx_license_no_ky;
		private CheckBox _cbx_injection_no_ky;
		private CheckBox _cbx_comment_fk;
		private CheckBox _cbx_comment_nk;
		private Panel _pnl_fi;
		private GroupBox _gbx_rep_fi;
		private RadioButton _rbtn_attending_fi;
		private RadioButton _rbtn_director_fi;
		private ComboBox _cbbx_repname_fi;
		private Panel _pnl_ky;
		private GroupBox _gbx_rep_ky;
		private RadioButton _rbtn_attending_ky;
		private RadioButton _rbtn_director_ky;
		private ComboBox _cbbx_repname_ky;
		private GroupBox _gbx_rep_nk;
		private RadioButton _rbtn_attending_nk;
		private RadioButton _rbtn_director_nk;
		private ComboBox _cbbx_repname_nk;
		private GroupBox _gbx_rep_fk;
		private RadioButton _rbtn_attending_fk;
		private RadioButton _rbtn_director_fk;
		private ComboBox _cbbx_repname_fk;
		private GroupBox _gbx_interval;
		private RadioButton _rbtn_1month;
		private RadioButton _rbtn_12month;
		private RadioButton _rbtn_6month;
		private Panel _pnl_comment_nk;
		private Label _lbl_comment_nk;
		private ComboBox _cbbx_comment_nk;
		private CheckBox _cbx_job_title_va;
		private CheckBox _cbx_job_title_fi;
		private CheckBox _cbx_job_title_ky;
		private CheckBox _cbx_job_title_fk;
		private CheckBox _cbx_job_title_nk;
		private Panel _pnl_ky_number;
		private TextBox _tbx_ky_number;
		private Label _lbl_ky_number_cap;
		private Label _lbl_ky_number_msg;
		private Label _Label3;
		private ComboBox _cbbx_co_hc;
		private Label _Label4;
		private GroupBox _gbx_pet_va;
		private RadioButton _rbtn_pet_age_va;
		private Label _lbl_pet_va;
		private CheckBox _cbx_pet_chan_va;
		private RadioButton _rbtn_pet_birth_va;
		private GroupBox _gbx_pet_fi;
		private RadioButton _rbtn_pet_age_fi;
		private Label _lbl_pet_fi;
		private CheckBox _cbx_pet_chan_fi;
		private RadioButton _rbtn_pet_birth_fi;
		private GroupBox _gbx_pet_fk;
		private RadioButton _rbtn_pet_age_fk;
		private Label _lbl_pet_fk;
		private CheckBox _cbx_pet_chan_fk;
		private RadioButton _rbtn_pet_birth_fk;
		private GroupBox _gbx_pet_nk;
		private RadioButton _rbtn_pet_age_nk;
		private Label _lbl_pet_nk;
		private CheckBox _cbx_pet_chan_nk;
		private RadioButton _rbtn_pet_birth_nk;
		private CheckBox _cbx_print_dupe_va;
		private CheckBox _cbx_print_dupe_fi;
		private CheckBox _cbx_print_dupe_fk;
		private CheckBox _cbx_print_dupe_nk;
		private Panel _pnl_comment_fk;
		private Label _lbl_comment_fk;
		private ComboBox _cbbx_comment_fk;
		private CheckBox _cbx_disp_owner;
		private GroupBox _gbx_owner;
		private Label _Label12;
		private Label _Label11;
		private Label _Label10;
		private Label _Label9;
		private Label _Label8;
		private Label _Label7;
		private Label _Label6;
		private Label _lbl_owner_tel;
		private Label _lbl_owner_addr;
		private Label _lbl_owner_name_kana;
		private Label _lbl_owner_name;
		private Label _Label5;
		private GroupBox _gbx_prt_setting;
		private Label _lbl_land;
		private Button _btn_prt_setting;
		private Label _lbl_paper_name;
		private Label _lbl_prt_name;
		private Label _Label13;
		private Label _Label14;
		private Label _Label15;
		private Label _lbl_msg_prtset_load;
		private GroupBox _gbx_msg;
		private Label _lbl_msg;
		private Panel _pnl_print;
		private Button _btn_preview;
		private Timer _Timer1;
		private CheckBox _cbx_print_ky_clinic;
		private CheckBox _cbx_print_ky_deputy;
		private CheckBox _cbx_print_ky_cust;
		private Panel _pnl_ky_co_hc;
		private GroupBox _gbx_ky_number;
		private RadioButton _rbtn_ky_number_none;
		private RadioButton _rbtn_ky_number_inject;
		private RadioButton _rbtn_ky_number_serial;
		private Button _btn_ky_print_deputy_setting;
		private ComboBox _cbbx_ky_print_deputy_setting;
		private Panel _pnl_print_ky_deputy;
		private TextBox _tbx_comment_va_abt;
		private CheckBox _cbx_comment_va_abt;
		private Panel _pnl_comment_va_abt;
		private ComboBox _cbbx_comment_va_abt;
		private TextBox _tbx_comment_nk;
		private TextBox _tbx_comment_fk;
		private CheckBox _cbx_ky_print_another_format;
		private Label _lbl_ky_print_another_format_msg;
		private Button _btn_ky_print_another_format;

		/// <summary>
		/// Releases the designer container and then the form itself. The try/finally makes
		/// base.Dispose run even when components.Dispose throws, so the window handle and the child
		/// controls are still released.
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
		/// Every handler-bearing property follows this shape: the setter removes btn_next_Click
		/// from the button it is replacing, stores the new button, and attaches the handler to the
		/// new one. Reassigning therefore never leaves the handler on two buttons or attaches it
		/// twice. MethodImplOptions.Synchronized locks the form instance for the whole swap.
		/// </summary>
		internal virtual Button btn_next
		{
			get
			{
				return _btn_next;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The delegate is built once and used for both -= and +=. Delegates compare equal
				// by target and method, so removal from the old button matches the subscription
				// made earlier.
				EventHandler eventHandler = btn_next_Click;
				if (_btn_next != null)
				{
					_btn_next.Click -= eventHandler;
				}
				_btn_next = value;
				if (_btn_next != null)
				{
					_btn_next.Click += eventHandler;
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
				// Same swap pattern as btn_next. The caller learns of a cancel only through
				// DialogResult, which btn_cancel_Click sets.
				EventHandler eventHandler = this.btn_cancel_Click;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= eventHandler;
				}
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += eventHandler;
				}
			}
		}
		/// <summary>
		/// Properties for controls without handlers only store the field. The setter still carries
		/// the Synchronized attribute, so it takes the same instance lock as the handler-bearing
		/// setters.
		/// </summary>
		internal virtual TabControl TabControl1
		{
			get
			{
				return _TabControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabControl1 = value;
			}
		}
		internal virtual TabPage TabPage1
		{
			get
			{
				return _TabPage1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage1 = value;
			}
		}
		internal virtual TabPage TabPage2
		{
			get
			{
				return _TabPage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage2 = value;
			}
		}
		internal virtual Panel pnl_va
		{
			get
			{
				return _pnl_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_va = value;
			}
		}
		internal virtual TabPage TabPage3
		{
			get
			{
				return _TabPage3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage3 = value;
			}
		}
		internal virtual TabPage TabPage4
		{
			get
			{
				return _TabPage4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage4 = value;
			}
		}
		internal virtual TabPage TabPage5
		{
			get
			{
				return _TabPage5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPage5 = value;
			}
		}
		internal virtual Panel pnl_nk
		{
			get
			{
				return _pnl_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nk = value;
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
		internal virtual Panel pnl_fk
		{
			get
			{
				return _pnl_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_fk = value;
			}
		}
		internal virtual ComboBox cbbx_repname_va
		{
			get
			{
				return _cbbx_repname_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_repname_va = value;
			}
		}
		internal virtual GroupBox gbx_rep_va
		{
			get
			{
				return _gbx_rep_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_rep_va = value;
			}
		}
		/// <summary>
		/// The five attending buttons and the five director buttons each get their own
		/// CheckedChanged handler. Every one of them forwards to a shared routine and passes the
		/// original sender, so the shared code can tell which tab raised the event.
		/// </summary>
		internal virtual RadioButton rbtn_attending_va
		{
			get
			{
				return _rbtn_attending_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_attending_va_CheckedChanged;
				if (_rbtn_attending_va != null)
				{
					_rbtn_attending_va.CheckedChanged -= eventHandler;
				}
				_rbtn_attending_va = value;
				if (_rbtn_attending_va != null)
				{
					_rbtn_attending_va.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_director_va
		{
			get
			{
				return _rbtn_director_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_director_va_CheckedChanged;
				if (_rbtn_director_va != null)
				{
					_rbtn_director_va.CheckedChanged -= eventHandler;
				}
				_rbtn_director_va = value;
				if (_rbtn_director_va != null)
				{
					_rbtn_director_va.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_license_no_ky
		{
			get
			{
				return _cbx_license_no_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_license_no_ky = value;
			}
		}
		internal virtual CheckBox cbx_injection_no_ky
		{
			get
			{
				return _cbx_injection_no_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_injection_no_ky = value;
			}
		}
		internal virtual CheckBox cbx_comment_fk
		{
			get
			{
				return _cbx_comment_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The fk and nk comment checkboxes get CheckedChanged handlers. The same tabs'
				// comment combo boxes, wired at cbbx_comment_nk and cbbx_comment_fk, get
				// SelectedIndexChanged handlers.
				EventHandler eventHandler = cbx_comment_fk_CheckedChanged;
				if (_cbx_comment_fk != null)
				{
					_cbx_comment_fk.CheckedChanged -= eventHandler;
				}
				_cbx_comment_fk = value;
				if (_cbx_comment_fk != null)
				{
					_cbx_comment_fk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_comment_nk
		{
			get
			{
				return _cbx_comment_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = cbx_comment_nk_CheckedChanged;
				if (_cbx_comment_nk != null)
				{
					_cbx_comment_nk.CheckedChanged -= eventHandler;
				}
				_cbx_comment_nk = value;
				if (_cbx_comment_nk != null)
				{
					_cbx_comment_nk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Panel pnl_fi
		{
			get
			{
				return _pnl_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_fi = value;
			}
		}
		internal virtual GroupBox gbx_rep_fi
		{
			get
			{
				return _gbx_rep_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_rep_fi = value;
			}
		}
		internal virtual RadioButton rbtn_attending_fi
		{
			get
			{
				return _rbtn_attending_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_attending_fi_CheckedChanged;
				if (_rbtn_attending_fi != null)
				{
					_rbtn_attending_fi.CheckedChanged -= eventHandler;
				}
				_rbtn_attending_fi = value;
				if (_rbtn_attending_fi != null)
				{
					_rbtn_attending_fi.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_director_fi
		{
			get
			{
				return _rbtn_director_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_director_fi_CheckedChanged;
				if (_rbtn_director_fi != null)
				{
					_rbtn_director_fi.CheckedChanged -= eventHandler;
				}
				_rbtn_director_fi = value;
				if (_rbtn_director_fi != null)
				{
					_rbtn_director_fi.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual ComboBox cbbx_repname_fi
		{
			get
			{
				return _cbbx_repname_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_repname_fi = value;
			}
		}
		internal virtual Panel pnl_ky
		{
			get
			{
				return _pnl_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_ky = value;
			}
		}
		internal virtual GroupBox gbx_rep_ky
		{
			get
			{
				return _gbx_rep_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_rep_ky = value;
			}
		}
		internal virtual RadioButton rbtn_attending_ky
		{
			get
			{
				return _rbtn_attending_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_attending_ky_CheckedChanged;
				if (_rbtn_attending_ky != null)
				{
					_rbtn_attending_ky.CheckedChanged -= eventHandler;
				}
				_rbtn_attending_ky = value;
				if (_rbtn_attending_ky != null)
				{
					_rbtn_attending_ky.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_director_ky
		{
			get
			{
				return _rbtn_director_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_director_ky_CheckedChanged;
				if (_rbtn_director_ky != null)
				{
					_rbtn_director_ky.CheckedChanged -= eventHandler;
				}
				_rbtn_director_ky = value;
				if (_rbtn_director_ky != null)
				{
					_rbtn_director_ky.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual ComboBox cbbx_repname_ky
		{
			get
			{
				return _cbbx_repname_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_repname_ky = value;
			}
		}
		internal virtual GroupBox gbx_rep_nk
		{
			get
			{
				return _gbx_rep_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_rep_nk = value;
			}
		}
		internal virtual RadioButton rbtn_attending_nk
		{
			get
			{
				return _rbtn_attending_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_attending_nk_CheckedChanged;
				if (_rbtn_attending_nk != null)
				{
					_rbtn_attending_nk.CheckedChanged -= eventHandler;
				}
				_rbtn_attending_nk = value;
				if (_rbtn_attending_nk != null)
				{
					_rbtn_attending_nk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_director_nk
		{
			get
			{
				return _rbtn_director_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_director_nk_CheckedChanged;
				if (_rbtn_director_nk != null)
				{
					_rbtn_director_nk.CheckedChanged -= eventHandler;
				}
				_rbtn_director_nk = value;
				if (_rbtn_director_nk != null)
				{
					_rbtn_director_nk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual ComboBox cbbx_repname_nk
		{
			get
			{
				return _cbbx_repname_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_repname_nk = value;
			}
		}
		internal virtual GroupBox gbx_rep_fk
		{
			get
			{
				return _gbx_rep_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_rep_fk = value;
			}
		}
		internal virtual RadioButton rbtn_attending_fk
		{
			get
			{
				return _rbtn_attending_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_attending_fk_CheckedChanged;
				if (_rbtn_attending_fk != null)
				{
					_rbtn_attending_fk.CheckedChanged -= eventHandler;
				}
				_rbtn_attending_fk = value;
				if (_rbtn_attending_fk != null)
				{
					_rbtn_attending_fk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_director_fk
		{
			get
			{
				return _rbtn_director_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_director_fk_CheckedChanged;
				if (_rbtn_director_fk != null)
				{
					_rbtn_director_fk.CheckedChanged -= eventHandler;
				}
				_rbtn_director_fk = value;
				if (_rbtn_director_fk != null)
				{
					_rbtn_director_fk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual ComboBox cbbx_repname_fk
		{
			get
			{
				return _cbbx_repname_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_repname_fk = value;
			}
		}
		internal virtual GroupBox gbx_interval
		{
			get
			{
				return _gbx_interval;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_interval = value;
			}
		}
		internal virtual RadioButton rbtn_1month
		{
			get
			{
				return _rbtn_1month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_1month = value;
			}
		}
		internal virtual RadioButton rbtn_12month
		{
			get
			{
				return _rbtn_12month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_12month = value;
			}
		}
		internal virtual RadioButton rbtn_6month
		{
			get
			{
				return _rbtn_6month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_6month = value;
			}
		}
		internal virtual Panel pnl_comment_nk
		{
			get
			{
				return _pnl_comment_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_comment_nk = value;
			}
		}
		internal virtual Label lbl_comment_nk
		{
			get
			{
				return _lbl_comment_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_comment_nk = value;
			}
		}
		internal virtual ComboBox cbbx_comment_nk
		{
			get
			{
				return _cbbx_comment_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// SelectedIndexChanged fires for changes made in code as well as for user
				// selections. Setting SelectedIndex while the form loads will therefore run
				// cbbx_comment_nk_SelectedIndexChanged.
				EventHandler eventHandler = cbbx_comment_nk_SelectedIndexChanged;
				if (_cbbx_comment_nk != null)
				{
					_cbbx_comment_nk.SelectedIndexChanged -= eventHandler;
				}
				_cbbx_comment_nk = value;
				if (_cbbx_comment_nk != null)
				{
					_cbbx_comment_nk.SelectedIndexChanged += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_job_title_va
		{
			get
			{
				return _cbx_job_title_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_job_title_va = value;
			}
		}
		internal virtual CheckBox cbx_job_title_fi
		{
			get
			{
				return _cbx_job_title_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_job_title_fi = value;
			}
		}
		internal virtual CheckBox cbx_job_title_ky
		{
			get
			{
				return _cbx_job_title_ky;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_job_title_ky = value;
			}
		}
		internal virtual CheckBox cbx_job_title_fk
		{
			get
			{
				return _cbx_job_title_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_job_title_fk = value;
			}
		}
		internal virtual CheckBox cbx_job_title_nk
		{
			get
			{
				return _cbx_job_title_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_job_title_nk = value;
			}
		}
		internal virtual Panel pnl_ky_number
		{
			get
			{
				return _pnl_ky_number;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_ky_number = value;
			}
		}
		internal virtual TextBox tbx_ky_number
		{
			get
			{
				return _tbx_ky_number;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The number text box is handled on Leave, not TextChanged. Its handler runs once
				// when focus moves away, not on every keystroke, so partly typed input is seen
				// only after the user leaves the field.
				EventHandler eventHandler = tbx_ky_number_Leave;
				if (_tbx_ky_number != null)
				{
					_tbx_ky_number.Leave -= eventHandler;
				}
				_tbx_ky_number = value;
				if (_tbx_ky_number != null)
				{
					_tbx_ky_number.Leave += eventHandler;
				}
			}
		}
		internal virtual Label lbl_ky_number_cap
		{
			get
			{
				return _lbl_ky_number_cap;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ky_number_cap = value;
			}
		}
		internal virtual Label lbl_ky_number_msg
		{
			get
			{
				return _lbl_ky_number_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ky_number_msg = value;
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
		internal virtual ComboBox cbbx_co_hc
		{
			get
			{
				return _cbbx_co_hc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbbx_co_hc = value;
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
		internal virtual GroupBox gbx_pet_va
		{
			get
			{
				return _gbx_pet_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_pet_va = value;
			}
		}
		internal virtual RadioButton rbtn_pet_age_va
		{
			get
			{
				return _rbtn_pet_age_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The age and birth radio buttons of each pet group both have handlers, and they
				// fire in pairs. Checking one button of a pair unchecks the other, so
				// CheckedChanged runs for both buttons.
				EventHandler eventHandler = rbtn_pet_age_va_CheckedChanged;
				if (_rbtn_pet_age_va != null)
				{
					_rbtn_pet_age_va.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_age_va = value;
				if (_rbtn_pet_age_va != null)
				{
					_rbtn_pet_age_va.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Label lbl_pet_va
		{
			get
			{
				return _lbl_pet_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet_va = value;
			}
		}
		internal virtual CheckBox cbx_pet_chan_va
		{
			get
			{
				return _cbx_pet_chan_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_pet_chan_va = value;
			}
		}
		internal virtual RadioButton rbtn_pet_birth_va
		{
			get
			{
				return _rbtn_pet_birth_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_birth_va_CheckedChanged;
				if (_rbtn_pet_birth_va != null)
				{
					_rbtn_pet_birth_va.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_birth_va = value;
				if (_rbtn_pet_birth_va != null)
				{
					_rbtn_pet_birth_va.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual GroupBox gbx_pet_fi
		{
			get
			{
				return _gbx_pet_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_pet_fi = value;
			}
		}
		internal virtual RadioButton rbtn_pet_age_fi
		{
			get
			{
				return _rbtn_pet_age_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_pet_age_fi_CheckedChanged;
				if (_rbtn_pet_age_fi != null)
				{
					_rbtn_pet_age_fi.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_age_fi = value;
				if (_rbtn_pet_age_fi != null)
				{
					_rbtn_pet_age_fi.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Label lbl_pet_fi
		{
			get
			{
				return _lbl_pet_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet_fi = value;
			}
		}
		internal virtual CheckBox cbx_pet_chan_fi
		{
			get
			{
				return _cbx_pet_chan_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_pet_chan_fi = value;
			}
		}
		internal virtual RadioButton rbtn_pet_birth_fi
		{
			get
			{
				return _rbtn_pet_birth_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = this.rbtn_pet_birth_fi_CheckedChanged;
				if (_rbtn_pet_birth_fi != null)
				{
					_rbtn_pet_birth_fi.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_birth_fi = value;
				if (_rbtn_pet_birth_fi != null)
				{
					_rbtn_pet_birth_fi.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual GroupBox gbx_pet_fk
		{
			get
			{
				return _gbx_pet_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_pet_fk = value;
			}
		}
		internal virtual RadioButton rbtn_pet_age_fk
		{
			get
			{
				return _rbtn_pet_age_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_age_fk_CheckedChanged;
				if (_rbtn_pet_age_fk != null)
				{
					_rbtn_pet_age_fk.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_age_fk = value;
				if (_rbtn_pet_age_fk != null)
				{
					_rbtn_pet_age_fk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Label lbl_pet_fk
		{
			get
			{
				return _lbl_pet_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet_fk = value;
			}
		}
		internal virtual CheckBox cbx_pet_chan_fk
		{
			get
			{
				return _cbx_pet_chan_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_pet_chan_fk = value;
			}
		}
		internal virtual RadioButton rbtn_pet_birth_fk
		{
			get
			{
				return _rbtn_pet_birth_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_birth_fk_CheckedChanged;
				if (_rbtn_pet_birth_fk != null)
				{
					_rbtn_pet_birth_fk.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_birth_fk = value;
				if (_rbtn_pet_birth_fk != null)
				{
					_rbtn_pet_birth_fk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual GroupBox gbx_pet_nk
		{
			get
			{
				return _gbx_pet_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_pet_nk = value;
			}
		}
		internal virtual RadioButton rbtn_pet_age_nk
		{
			get
			{
				return _rbtn_pet_age_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_age_nk_CheckedChanged;
				if (_rbtn_pet_age_nk != null)
				{
					_rbtn_pet_age_nk.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_age_nk = value;
				if (_rbtn_pet_age_nk != null)
				{
					_rbtn_pet_age_nk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Label lbl_pet_nk
		{
			get
			{
				return _lbl_pet_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet_nk = value;
			}
		}
		internal virtual CheckBox cbx_pet_chan_nk
		{
			get
			{
				return _cbx_pet_chan_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_pet_chan_nk = value;
			}
		}
		internal virtual RadioButton rbtn_pet_birth_nk
		{
			get
			{
				return _rbtn_pet_birth_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_birth_nk_CheckedChanged;
				if (_rbtn_pet_birth_nk != null)
				{
					_rbtn_pet_birth_nk.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_birth_nk = value;
				if (_rbtn_pet_birth_nk != null)
				{
					_rbtn_pet_birth_nk.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_print_dupe_va
		{
			get
			{
				return _cbx_print_dupe_va;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_dupe_va = value;
			}
		}
		internal virtual CheckBox cbx_print_dupe_fi
		{
			get
			{
				return _cbx_print_dupe_fi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_dupe_fi = value;
			}
		}
		internal virtual CheckBox cbx_print_dupe_fk
		{
			get
			{
				return _cbx_print_dupe_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_dupe_fk = value;
			}
		}
		internal virtual CheckBox cbx_print_dupe_nk
		{
			get
			{
				return _cbx_print_dupe_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_dupe_nk = value;
			}
		}
		internal virtual Panel pnl_comment_fk
		{
			get
			{
				return _pnl_comment_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_comment_fk = value;
			}
		}
		internal virtual Label lbl_comment_fk
		{
			get
			{
				return _lbl_comment_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_comment_fk = value;
			}
		}
		internal virtual ComboBox cbbx_comment_fk
		{
			get
			{
				return _cbbx_comment_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = cbbx_comment_fk_SelectedIndexChanged;
				if (_cbbx_comment_fk != null)
				{
					_cbbx_comment_fk.SelectedIndexChanged -= eventHandler;
				}
				_cbbx_comment_fk = value;
				if (_cbbx_comment_fk != null)
				{
					_cbbx_comment_fk.SelectedIndexChanged += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_disp_owner
		{
			get
			{
				return _cbx_disp_owner;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// cbx_disp_owner is the only owner-related control wired to a handler. The owner
				// labels in gbx_owner are plain storage.
				EventHandler eventHandler = cbx_disp_owner_CheckedChanged;
				if (_cbx_disp_owner != null)
				{
					_cbx_disp_owner.CheckedChanged -= eventHandler;
				}
				_cbx_disp_owner = value;
				if (_cbx_disp_owner != null)
				{
					_cbx_disp_owner.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual GroupBox gbx_owner
		{
			get
			{
				return _gbx_owner;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_owner = value;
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
		internal virtual Label lbl_owner_tel
		{
			get
			{
				return _lbl_owner_tel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_owner_tel = value;
			}
		}
		internal virtual Label lbl_owner_addr
		{
			get
			{
				return _lbl_owner_addr;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_owner_addr = value;
			}
		}
		internal virtual Label lbl_owner_name_kana
		{
			get
			{
				return _lbl_owner_name_kana;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_owner_name_kana = value;
			}
		}
		internal virtual Label lbl_owner_name
		{
			get
			{
				return _lbl_owner_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_owner_name = value;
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
		internal virtual GroupBox gbx_prt_setting
		{
			get
			{
				return _gbx_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_prt_setting = value;
			}
		}
		internal virtual Label lbl_land
		{
			get
			{
				return _lbl_land;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_land = value;
			}
		}
		internal virtual Button btn_prt_setting
		{
			get
			{
				return _btn_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The printer-setting button opens the printer choice through
				// btn_prt_setting_Click. The chosen values end up in the printer_name, paper_name
				// and related fields that SavePrintSettings writes out.
				EventHandler eventHandler = btn_prt_setting_Click;
				if (_btn_prt_setting != null)
				{
					_btn_prt_setting.Click -= eventHandler;
				}
				_btn_prt_setting = value;
				if (_btn_prt_setting != null)
				{
					_btn_prt_setting.Click += eventHandler;
				}
			}
		}
		internal virtual Label lbl_paper_name
		{
			get
			{
				return _lbl_paper_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_paper_name = value;
			}
		}
		internal virtual Label lbl_prt_name
		{
			get
			{
				return _lbl_prt_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_prt_name = value;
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
		internal virtual Label lbl_msg_prtset_load
		{
			get
			{
				return _lbl_msg_prtset_load;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_prtset_load = value;
			}
		}
		internal virtual GroupBox gbx_msg
		{
			get
			{
				return _gbx_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_msg = value;
			}
		}
		internal virtual Label lbl_msg
		{
			get
			{
				return _lbl_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg = value;
			}
		}
		internal virtual Panel pnl_print
		{
			get
			{
				return _pnl_print;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_print = value;
			}
		}
		internal virtual Button btn_preview
		{
			get
			{
				return _btn_preview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// btn_preview_Click is attached here. The preview form it shows is kept in
				// m_frmpreview, whose setter wires that form's Shown event.
				EventHandler eventHandler = btn_preview_Click;
				if (_btn_preview != null)
				{
					_btn_preview.Click -= eventHandler;
				}
				_btn_preview = value;
				if (_btn_preview != null)
				{
					_btn_preview.Click += eventHandler;
				}
			}
		}
		internal virtual Timer Timer1
		{
			get
			{
				return _Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Timer1 = value;
			}
		}
		internal virtual CheckBox cbx_print_ky_clinic
		{
			get
			{
				return _cbx_print_ky_clinic;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_ky_clinic = value;
			}
		}
		internal virtual CheckBox cbx_print_ky_deputy
		{
			get
			{
				return _cbx_print_ky_deputy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_ky_deputy = value;
			}
		}
		internal virtual CheckBox cbx_print_ky_cust
		{
			get
			{
				return _cbx_print_ky_cust;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_ky_cust = value;
			}
		}
		internal virtual Panel pnl_ky_co_hc
		{
			get
			{
				return _pnl_ky_co_hc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_ky_co_hc = value;
			}
		}
		internal virtual GroupBox gbx_ky_number
		{
			get
			{
				return _gbx_ky_number;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_ky_number = value;
			}
		}
		internal virtual RadioButton rbtn_ky_number_none
		{
			get
			{
				return _rbtn_ky_number_none;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The three number-mode radio buttons each report CheckedChanged. Switching from
				// one mode to another raises the event on both the button being unchecked and the
				// one being checked.
				EventHandler eventHandler = rbtn_ky_number_none_CheckedChanged;
				if (_rbtn_ky_number_none != null)
				{
					_rbtn_ky_number_none.CheckedChanged -= eventHandler;
				}
				_rbtn_ky_number_none = value;
				if (_rbtn_ky_number_none != null)
				{
					_rbtn_ky_number_none.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_ky_number_inject
		{
			get
			{
				return _rbtn_ky_number_inject;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_ky_number_inject_CheckedChanged;
				if (_rbtn_ky_number_inject != null)
				{
					_rbtn_ky_number_inject.CheckedChanged -= eventHandler;
				}
				_rbtn_ky_number_inject = value;
				if (_rbtn_ky_number_inject != null)
				{
					_rbtn_ky_number_inject.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual RadioButton rbtn_ky_number_serial
		{
			get
			{
				return _rbtn_ky_number_serial;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_ky_number_serial_CheckedChanged;
				if (_rbtn_ky_number_serial != null)
				{
					_rbtn_ky_number_serial.CheckedChanged -= eventHandler;
				}
				_rbtn_ky_number_serial = value;
				if (_rbtn_ky_number_serial != null)
				{
					_rbtn_ky_number_serial.CheckedChanged += eventHandler;
				}
			}
		}
		/// <summary>
		/// This button carries two handlers, a Paint handler that draws a custom two-line caption
		/// and a Click handler. Both are removed from the old button before both are added to the
		/// new one, so neither is left behind or doubled.
		/// </summary>
		internal virtual Button btn_ky_print_deputy_setting
		{
			get
			{
				return _btn_ky_print_deputy_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PaintEventHandler eventHandler = btn_ky_print_deputy_setting_Paint;
				EventHandler eventHandler2 = btn_ky_print_deputy_setting_Click;
				if (_btn_ky_print_deputy_setting != null)
				{
					_btn_ky_print_deputy_setting.Paint -= eventHandler;
					_btn_ky_print_deputy_setting.Click -= eventHandler2;
				}
				_btn_ky_print_deputy_setting = value;
				if (_btn_ky_print_deputy_setting != null)
				{
					_btn_ky_print_deputy_setting.Paint += eventHandler;
					_btn_ky_print_deputy_setting.Click += eventHandler2;
				}
			}
		}
		internal virtual ComboBox cbbx_ky_print_deputy_setting
		{
			get
			{
				return _cbbx_ky_print_deputy_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Selecting a deputy print setting runs
				// cbbx_ky_print_deputy_setting_SelectedIndexChanged. Like every
				// SelectedIndexChanged handler, it also fires when the index is set in code.
				EventHandler eventHandler = cbbx_ky_print_deputy_setting_SelectedIndexChanged;
				if (_cbbx_ky_print_deputy_setting != null)
				{
					_cbbx_ky_print_deputy_setting.SelectedIndexChanged -= eventHandler;
				}
				_cbbx_ky_print_deputy_setting = value;
				if (_cbbx_ky_print_deputy_setting != null)
				{
					_cbbx_ky_print_deputy_setting.SelectedIndexChanged += eventHandler;
				}
			}
		}
		internal virtual Panel pnl_print_ky_deputy
		{
			get
			{
				return _pnl_print_ky_deputy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_print_ky_deputy = value;
			}
		}
		internal virtual TextBox tbx_comment_va_abt
		{
			get
			{
				return _tbx_comment_va_abt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_comment_va_abt = value;
			}
		}
		internal virtual CheckBox cbx_comment_va_abt
		{
			get
			{
				return _cbx_comment_va_abt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The va comment checkbox and its combo box are wired separately, so toggling the
				// box and picking an entry each run their own handler.
				EventHandler eventHandler = cbx_comment_va_abt_CheckedChanged;
				if (_cbx_comment_va_abt != null)
				{
					_cbx_comment_va_abt.CheckedChanged -= eventHandler;
				}
				_cbx_comment_va_abt = value;
				if (_cbx_comment_va_abt != null)
				{
					_cbx_comment_va_abt.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Panel pnl_comment_va_abt
		{
			get
			{
				return _pnl_comment_va_abt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_comment_va_abt = value;
			}
		}
		internal virtual ComboBox cbbx_comment_va_abt
		{
			get
			{
				return _cbbx_comment_va_abt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = cbbx_comment_va_abt_SelectedIndexChanged;
				if (_cbbx_comment_va_abt != null)
				{
					_cbbx_comment_va_abt.SelectedIndexChanged -= eventHandler;
				}
				_cbbx_comment_va_abt = value;
				if (_cbbx_comment_va_abt != null)
				{
					_cbbx_comment_va_abt.SelectedIndexChanged += eventHandler;
				}
			}
		}
		internal virtual TextBox tbx_comment_nk
		{
			get
			{
				return _tbx_comment_nk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_comment_nk = value;
			}
		}
		internal virtual TextBox tbx_comment_fk
		{
			get
			{
				return _tbx_comment_fk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_comment_fk = value;
			}
		}
		internal virtual CheckBox cbx_ky_print_another_format
		{
			get
			{
				return _cbx_ky_print_another_format;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The checkbox is watched for both TextChanged and CheckedChanged, so changing its
				// caption in code also runs a handler, not only toggling it.
				EventHandler eventHandler = cbx_ky_print_another_format_TextChanged;
				EventHandler eventHandler2 = cbx_ky_print_another_format_CheckedChanged;
				if (_cbx_ky_print_another_format != null)
				{
					_cbx_ky_print_another_format.TextChanged -= eventHandler;
					_cbx_ky_print_another_format.CheckedChanged -= eventHandler2;
				}
				_cbx_ky_print_another_format = value;
				if (_cbx_ky_print_another_format != null)
				{
					_cbx_ky_print_another_format.TextChanged += eventHandler;
					_cbx_ky_print_another_format.CheckedChanged += eventHandler2;
				}
			}
		}
		internal virtual Label lbl_ky_print_another_format_msg
		{
			get
			{
				return _lbl_ky_print_another_format_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ky_print_another_format_msg = value;
			}
		}
		internal virtual Button btn_ky_print_another_format
		{
			get
			{
				return _btn_ky_print_another_format;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Print_PaintEvent is the Paint handler here. It draws a ▼ glyph over the button's
				// normal face, while the Click handler does the button's work.
				PaintEventHandler eventHandler = Print_PaintEvent;
				EventHandler eventHandler2 = btn_ky_print_another_format_Click;
				if (_btn_ky_print_another_format != null)
				{
					_btn_ky_print_another_format.Paint -= eventHandler;
					_btn_ky_print_another_format.Click -= eventHandler2;
				}
				_btn_ky_print_another_format = value;
				if (_btn_ky_print_another_format != null)
				{
					_btn_ky_print_another_format.Paint += eventHandler;
					_btn_ky_print_another_format.Click += eventHandler2;
				}
			}
		}
		/// <summary>
		/// Five distinct integers, 0 through 4, assigned in the static constructor. Because they
		/// are static readonly, not const, other code reads them at run time and does not copy them
		/// in at compile time.
		/// </summary>
		public static readonly int VACCINE;
		public static readonly int FILARIA;
        public static readonly int KYOKEN;
        public static readonly int FILAKENSA;
        public static readonly int NEKOKENSA;

        /// <summary>
        /// Two path strings, each filled once in the static constructor from a g.kk call, and
        /// read-only afterwards.
        /// </summary>
        private static readonly string INSTALLPATH;
        private static readonly string BACKUPPATH;

        /// <summary>
        /// Holds -1 until a constructor stores its job_title argument. Neither constructor accepts
        /// -1 specially, so any value passed in replaces it.
        /// </summary>
        private int prefAprinttype;

        /// <summary>
        /// Name added to the representative lists by SetRepNameItems when it is non-empty and not
        /// already listed. The first constructor takes it from strDir, the second from the
        /// DataRow's "代診者" column.
        /// </summary>
        private string deputy_name;

        /// <summary>
        /// Declared without an initializer, so it stays null until something assigns it.
        /// </summary>
        private string[] print_company_name;

        public int interval_fk;

        /// <summary>
        /// Data tables and lookup collections created empty in both constructors, so code that
        /// reads them never sees null even before they are filled.
        /// </summary>
        private DataTable dtPdfPath;
		private DataTable dtKyuseki;
		private Hashtable ky_another_file_path;
		private List<string> ky_another_formats;
		private string StrRepDirector;
		internal bool CanDelete;
		/// <summary>
		/// The customer and pet records passed to the constructor. Both start null and are assigned
		/// before the constructor returns.
		/// </summary>
		private w.CustomerRecord DrCustomer;
		private w.PetRecord DrPet;
		/// <summary>
		/// True when the pet record's F value is null or empty, because VB's CompareString treats
		/// Nothing as "". It is computed once, in the constructor.
		/// </summary>
		private bool flg_dukan;
		internal bool flg_fk;
		/// <summary>
		/// Only the DataRow constructor can set this to true. When it does, the three vaccinated_*
		/// strings are filled from the row and the form height drops to 420.
		/// </summary>
		internal bool flg_vaccinated;
		internal string vaccinated_clinic;
		internal string vaccinated_doctor;
		internal string vaccinated_addr;
		/// <summary>
		/// Start at 2 and 1 in both constructors. post_job_title_fk is internal, so it can be read
		/// back after the dialog closes.
		/// </summary>
		private int pre_job_title_fk;
		internal int post_job_title_fk;
		private bool flg_ky_number;
		private DataTable dtRetval;
		/// <summary>
		/// Printer choices persisted by SavePrintSettings. print_landscape starts as "0" and
		/// print_color starts from a g.kk value, both as strings because they are written to the
		/// registry as text.
		/// </summary>
		private string printer_name;
		internal string paper_name;
		internal string print_landscape;
		internal string print_color;
		internal string print_msource;
		/// <summary>
		/// Printer offsets that SavePrintSettings stores as a single string joined by a separator.
		/// Both start at 0.
		/// </summary>
		private int offset_x;
		private int offset_y;
		private FormPrintPreview _m_frmpreview;
		/// <summary>
		/// Step counter for ShowProgress. It starts at 0, and after each pass it runs from 1 to 4
		/// before it is reset.
		/// </summary>
		private int progress_count;

		/// <summary>
		/// Runs once before first use of the class and fixes the five certificate constants and the
		/// two path strings.
		/// </summary>
		static FormPrintSettingCertificate()
		{
			VACCINE = 0;
			FILARIA = 1;
			KYOKEN = 2;
			FILAKENSA = 3;
			NEKOKENSA = 4;
			INSTALLPATH = (string)global::g.kk.aheu();
			BACKUPPATH = (string)global::g.kk.ahev();
		}

		/// <summary>
		/// Builds the dialog from plain arguments: the job title, the deputy name, the
		/// representative name, a flag stored in CanDelete, and the customer and pet. This path
		/// never sets flg_vaccinated, so the height stays at 600.
		/// </summary>
		internal FormPrintSettingCertificate(int job_title, string strDir, string instrRepDr, bool flg_injection_no, w.CustomerRecord customer, w.PetRecord pet)
		{
			// Load and Shown are subscribed before InitializeComponent, so both are in place well
			// before the form is shown.
			Load += FormPrintSettingCertificate_Load;
			Shown += FormPrintSettingCertificate_Shown;
			prefAprinttype = -1;
			deputy_name = "";
			dtPdfPath = new DataTable();
			dtKyuseki = new DataTable();
			ky_another_file_path = new Hashtable();
			ky_another_formats = new List<string>();
			StrRepDirector = "";
			CanDelete = false;
			DrCustomer = null;
			DrPet = null;
			flg_dukan = false;
			flg_fk = false;
			flg_vaccinated = false;
			vaccinated_clinic = "";
			vaccinated_doctor = "";
			vaccinated_addr = "";
			pre_job_title_fk = 2;
			post_job_title_fk = 1;
			flg_ky_number = false;
			dtRetval = new DataTable();
			printer_name = "";
			paper_name = "";
			print_landscape = "0";
			print_color = (string)global::g.kk.abpn();
			print_msource = "";
			offset_x = 0;
			offset_y = 0;
			// The designer layout is built after the field defaults are set. Height is assigned
			// afterwards so that it overrides the designer's height.
			InitializeComponent();
			Height = 600;
			prefAprinttype = job_title;
			deputy_name = strDir;
			StrRepDirector = instrRepDr;
			CanDelete = flg_injection_no;
			DrCustomer = customer;
			DrPet = pet;
			// pet is dereferenced here without a null check, so a null pet makes the constructor
			// throw after InitializeComponent has already run.
			flg_dukan = (Operators.CompareString(pet.F, "", false) == 0);
		}

		/// <summary>
		/// Builds the dialog from a DataRow. The names, the reason flag and the vaccinated details
		/// come from named columns instead of arguments, and the height shrinks to 420 when the row
		/// marks the pet as already vaccinated.
		/// </summary>
		internal FormPrintSettingCertificate(int job_title, w.CustomerRecord customer, w.PetRecord pet, DataRow dr_card)
		{
			Load += FormPrintSettingCertificate_Load;
			Shown += FormPrintSettingCertificate_Shown;
			prefAprinttype = -1;
			deputy_name = "";
			dtPdfPath = new DataTable();
			dtKyuseki = new DataTable();
			ky_another_file_path = new Hashtable();
			ky_another_formats = new List<string>();
			StrRepDirector = "";
			CanDelete = false;
			DrCustomer = null;
			DrPet = null;
			flg_dukan = false;
			flg_fk = false;
			flg_vaccinated = false;
			vaccinated_clinic = "";
			vaccinated_doctor = "";
			vaccinated_addr = "";
			pre_job_title_fk = 2;
			post_job_title_fk = 1;
			flg_ky_number = false;
			dtRetval = new DataTable();
			printer_name = "";
			paper_name = "";
			print_landscape = "0";
			print_color = (string)global::g.kk.abpn();
			print_msource = "";
			offset_x = 0;
			offset_y = 0;
			InitializeComponent();
			Height = 600;
			prefAprinttype = job_title;
			DrCustomer = customer;
			DrPet = pet;
			// The two name columns fall back to "" on DBNull, so deputy_name and StrRepDirector
			// are never null.
			deputy_name = (Information.IsDBNull(dr_card["代診者"]) ? "" : Conversions.ToString(dr_card["代診者"]));
			StrRepDirector = (Information.IsDBNull(dr_card["担当者"]) ? "" : Conversions.ToString(dr_card["担当者"]));
			// "担当理由" and "予防済" are converted without a DBNull check, so the row must hold a value
			// in each that Conversions.ToBoolean accepts.
			CanDelete = Conversions.ToBoolean(dr_card["担当理由"]);
			flg_dukan = (Operators.CompareString(pet.F, "", false) == 0);
			flg_vaccinated = Conversions.ToBoolean(dr_card["予防済"]);
			// When the row marks the pet as vaccinated, the form is shortened to 420 and the three
			// vaccinated columns are read, each falling back to "" on DBNull. Otherwise the three
			// strings keep their "" defaults.
			if (flg_vaccinated)
			{
				Height = 420;
				vaccinated_clinic = (Information.IsDBNull(dr_card["予防済クリニック"]) ? "" : Conversions.ToString(dr_card["予防済クリニック"]));
				vaccinated_doctor = (Information.IsDBNull(dr_card["予防済医師"]) ? "" : Conversions.ToString(dr_card["予防済医師"]));
				vaccinated_addr = (Information.IsDBNull(dr_card["予防済住所"]) ? "" : Conversions.ToString(dr_card["予防済住所"]));
			}
		}

		/// <summary>
		/// Refills a representative-name combo box. With all_staff set it lists every staff name;
		/// otherwise it lists the director first, then the veterinarians. Either way the deputy is
		/// appended when needed.
		/// </summary>
		private void SetRepNameItems(ComboBox cbbx, bool all_staff = false)
		{
			// Clearing first lets the method be called again on the same box without stacking
			// duplicate entries.
			cbbx.Items.Clear();
			if (all_staff)
			{
				cbbx.Items.AddRange(global::w.ClinicSettings.GetStaffs());
			}
			else
			{
				cbbx.Items.Add(global::w.ClinicSettings.GetDirector());
				cbbx.Items.AddRange(global::w.ClinicSettings.GetVeterinarys());
			}
			// The deputy name is added only when it is non-empty and not already in the list. For
			// example, if the deputy is also one of the veterinarians, the name appears once, not
			// twice.
			if (Operators.CompareString(deputy_name, "", false) != 0 && !cbbx.Items.Contains(deputy_name))
			{
				cbbx.Items.Add(deputy_name);
			}
		}

		/// <summary>
		/// Sets DialogResult to Cancel before closing, so a caller that used ShowDialog sees
		/// Cancel, not the result of any other button.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		/// <summary>
		/// Per-tab forwarders that let each radio button keep its own handler while the logic stays
		/// in rbtn_director_CheckedChanged. The sender is passed through unchanged.
		/// </summary>
		private void rbtn_director_va_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_director_CheckedChanged(sender, e);
		}

		private void rbtn_director_fi_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_director_CheckedChanged(sender, e);
		}

		private void rbtn_director_ky_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_director_CheckedChanged(sender, e);
		}

		private void rbtn_director_fk_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_director_CheckedChanged(sender, e);
		}

		private void rbtn_director_nk_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_director_CheckedChanged(sender, e);
		}

		/// <summary>
		/// Same forwarding for the attending buttons, which go to rbtn_attending_CheckedChanged.
		/// </summary>
		private void rbtn_attending_va_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_attending_CheckedChanged(sender, e);
		}

		private void rbtn_attending_fi_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_attending_CheckedChanged(sender, e);
		}

		private void rbtn_attending_ky_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_attending_CheckedChanged(sender, e);
		}

		private void rbtn_attending_fk_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_attending_CheckedChanged(sender, e);
		}

		private void rbtn_attending_nk_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_attending_CheckedChanged(sender, e);
		}

		/// <summary>
		/// Used as a TabControl Selecting handler, this cancels every tab change, whether it comes
		/// from a click or from a keyboard shortcut.
		/// </summary>
		private void CancelTabSelecting(object sender, TabControlCancelEventArgs e)
		{
			e.Cancel = true;
		}

		/// <summary>
		/// Fills lbl with a formatted birth value from the current record's F string. The format
		/// depends on how many separators the string contains. Any value that is empty, unparsable
		/// or has more than two separators blanks the label.
		/// </summary>
		private void SetBirthText(Label lbl)
		{
			// Read through the MDI parent's consult-history child each call, so that form and its
			// CurrentKarte must exist when the method runs.
			string birth = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte.F;
			if (Operators.CompareString(birth, "", false) != 0)
			{
				// Splits on a g.kk separator. The number of separators, parts.Length - 1, picks
				// the case below: for example, a value with two separators gives three parts and
				// takes case 2.
				string[] parts = Strings.Split(birth, (string)global::g.kk.xpw(), -1, CompareMethod.Binary);
				DateTime date;
				// Case 0 is a single field, case 1 two fields, and case 2 three fields. Any other
				// count blanks the label.
				switch (parts.Length - 1)
				{
					case 0:
						// With no separator, the value is used only when it is numeric, and a g.kk
						// suffix is appended to it. Non-numeric text blanks the label.
						if (Information.IsNumeric(parts[0]))
						{
							lbl.Text = parts[0] + (string)global::g.kk.ahds();
						}
						else
						{
							lbl.Text = "";
						}
						break;
					case 1:
						// With one separator, the whole string must parse as a date. It is then
						// reformatted with its own g.kk format string, which differs from the
						// three-field format.
						if (!Information.IsDate(birth))
						{
							lbl.Text = "";
						}
						else
						{
							date = Conversions.ToDate(birth);
							lbl.Text = date.ToString((string)global::g.kk.ahdt());
						}
						break;
					case 2:
						// With two separators, a full date is expected. It is parsed and
						// reformatted with the three-field format string.
						if (!Information.IsDate(birth))
						{
							lbl.Text = "";
						}
						else
						{
							date = Conversions.ToDate(birth);
							lbl.Text = date.ToString((string)global::g.kk.ahdu());
						}
						break;
					default:
						lbl.Text = "";
						break;
				}
			}
			else
			{
				lbl.Text = "";
			}
		}

		/// <summary>
		/// Writes the pet's age into lbl. The stored birth value is first completed to a full date,
		/// then its age is computed and shown as years and months, or as months alone.
		/// </summary>
		private void SetAgeText(Label lbl)
		{
			string birth = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte.F;
			if (Operators.CompareString(birth, "", false) != 0)
			{
				// The value is split on the same separator SetBirthText uses, so the two methods
				// agree on how many fields a value has.
				string[] parts = Strings.Split(birth, (string)global::g.kk.xpw(), -1, CompareMethod.Binary);
				switch (parts.Length - 1)
				{
					case 0:
						// A single field gets a g.kk suffix appended so it can parse as a full
						// date.
						birth = parts[0] + (string)global::g.kk.ylg();
						break;
					case 1:
						// Two fields are rejoined with the separator and get another g.kk suffix,
						// which also completes them to a full date.
						birth = parts[0] + (string)global::g.kk.xpw() + parts[1] + (string)global::g.kk.aeha();
						break;
					// Three fields are used as they are. Four or more parts blank the label and
					// return before any date parsing.
					case 2:
						break;
					default:
						lbl.Text = "";
						return;
				}
				// The completed string must parse as a date. Otherwise the label is cleared and no
				// age is computed.
				if (!Information.IsDate(birth))
				{
					lbl.Text = "";
					return;
				}
				// GetAgeAndMonth returns a string array. Index 0 is read as the leading part and
				// index 1 as the trailing part of the age text.
				string[] age = global::w.EtcFunction.GetAgeAndMonth(Conversions.ToDate(birth));
				// When age[0] equals a g.kk value, only age[1] and a suffix are shown. Otherwise
				// both parts are joined with a g.kk separator and the same suffix.
				if (Operators.CompareString(age[0], (string)global::g.kk.ylh(), false) == 0)
				{
					lbl.Text = age[1] + (string)global::g.kk.ahdr();
				}
				else
				{
					lbl.Text = age[0] + (string)global::g.kk.ylj() + age[1] + (string)global::g.kk.ahdr();
				}
			}
			else
			{
				lbl.Text = "";
			}
		}

		/// <summary>
		/// Paint handler that draws the two-line caption "代診者" over "印刷設定" in the button's own font
		/// and ForeColor. It runs after the button has painted itself, so the text lies on top of
		/// the button face.
		/// </summary>
		private void btn_ky_print_deputy_setting_Paint(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			// A new brush is created on every paint and disposed in finally, so repeated repaints
			// do not pile up GDI handles even when DrawString throws.
			Brush brush = new SolidBrush(button.ForeColor);
			try
			{
				e.Graphics.DrawString(("代診者" + System.Environment.NewLine + "印刷設定"), button.Font, brush, new Point(1, 2));
			}
			finally
			{
				if (brush != null)
				{
					((IDisposable)brush).Dispose();
				}
			}
		}

		/// <summary>
		/// Writes the six current printer choices under the w.ac.pm registry key. Each value is
		/// stored as a string and is overwritten on every call.
		/// </summary>
		private void SavePrintSettings()
		{
			string key = global::w.ac.pm;
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.REG_NAME_PRINTERNAME, printer_name);
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.REG_NAME_PAPERNAME, paper_name);
			// The two offsets are stored as one string joined by a g.kk separator. For example,
			// offset_x 5 and offset_y -3 become "5", the separator, then "-3".
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.wO, Conversions.ToString(offset_x) + (string)global::g.kk.zae() + Conversions.ToString(offset_y));
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.REG_NAME_LANDSCAPE, print_landscape);
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.REG_NAME_SOURCENAME, print_msource);
			global::w.EtcFunction.SetRegistrySetting(key, global::w.ac.REG_NAME_COLOR, print_color);
		}

		/// <summary>
		/// Holds the preview form. The setter moves m_frmpreview_Shown from the old preview to the
		/// new one, so assigning a new preview never leaves the handler on the previous form.
		/// </summary>
		private FormPrintPreview m_frmpreview
		{
			get
			{
				return _m_frmpreview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = m_frmpreview_Shown;
				if (_m_frmpreview != null)
				{
					_m_frmpreview.Shown -= eventHandler;
				}
				_m_frmpreview = value;
				if (_m_frmpreview != null)
				{
					_m_frmpreview.Shown += eventHandler;
				}
			}
		}

		/// <summary>
		/// Writes a base message from g.kk followed by progress_count copies of a g.kk suffix into
		/// lbl_msg, so repeated calls make the message grow and then reset.
		/// </summary>
		private void ShowProgress(object sender, EventArgs e)
		{
			// The label is made visible only from the third call on. Calls one and two run with
			// the count at 0 and 1, so a quick task never shows the message.
			if (progress_count > 1)
			{
				lbl_msg.Visible = true;
			}
			// Wraps the count back to 1 once it reaches 4. Starting from 0, successive calls
			// append 0, 1, 2, 3, then 1, 2, 3, 1 … suffixes.
			if (progress_count >= 4)
			{
				progress_count = 1;
			}
			string text = (string)global::g.kk.agum();
			// Appends one suffix per step. For example, when progress_count is 3 the loop runs for
			// i = 0, 1, 2 and adds three suffixes.
			for (int i = 0; i <= progress_count - 1; i++)
			{
				text = text + (string)global::g.kk.aavz();
			}
			progress_count++;
			lbl_msg.Text = text;
			// Update repaints the label at once, so the new text appears even while the UI thread
			// is busy and cannot handle paint messages.
			lbl_msg.Update();
		}

		/// <summary>
		/// Renames every file matching a g.kk pattern under a subfolder of the application's
		/// startup path, searching all subdirectories, by replacing one substring of each path with
		/// another.
		/// </summary>
		private void RenameStartupFiles()
		{
			// Any exception ends the method silently. For example, File.Move throws when the
			// destination already exists, so the files not yet processed at that point keep their
			// old names.
			try
			{
				string dir = Path.Combine(Application.StartupPath, (string)global::g.kk.abea());
				if (Directory.Exists(dir))
				{
					// AllDirectories includes nested folders, and the file list is fetched in full
					// before any file is moved.
					string[] files = Directory.GetFiles(dir, (string)global::g.kk.ahcv(), SearchOption.AllDirectories);
					foreach (string file in files)
					{
						// Replace acts on the full path, not just the file name, so a matching
						// substring in a folder name is changed too. The destination folder must
						// already exist for the move to succeed.
						string dest = file.Replace((string)global::g.kk.ahcw(), (string)global::g.kk.ahcx());
						File.Move(file, dest);
					}
				}
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// Paint handler that draws a black ▼ at (1, 3) over the button's normal face, with a font
		/// derived from the button's own.
		/// </summary>
		private void Print_PaintEvent(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			// The glyph uses the button's font size when MDIParentStart.APPSIZE is exactly 1 and
			// one point less otherwise. For example, a 9-point button font gives an 8-point glyph
			// at any other scale. The font is disposed in finally after drawing.
			Font font = new Font(button.Font.FontFamily, (MDIParentStart.APPSIZE == 1f) ? button.Font.Size : (button.Font.Size - 1f));
			try
			{
				e.Graphics.DrawString("▼", font, Brushes.Black, 1f, 3f);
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
