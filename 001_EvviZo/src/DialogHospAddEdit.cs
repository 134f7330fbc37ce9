/*
 * Dialog form for entering or editing one hospitalization record, which is carried in the nested
 * HospDataSet object handed to the constructor. Each control sits behind an internal property. For
 * the buttons and the two date boxes, the property setter moves the event subscription from the
 * old control to the new one, so each handler follows whatever control is assigned. The
 * constructors subscribe Form_Load, run InitializeComponent, then keep the data object and the
 * edit flag in fields for later handlers. Double-clicking either date box fills it with today's
 * date, and Cancel closes the form with DialogResult.Cancel.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogHospAddEdit : Form
	{
		/// <summary>
		/// Container released in Dispose only when disposing is true; it may stay null, which
		/// Dispose checks before use.
		/// </summary>
		private IContainer components;
		private Label _lbl_karte_no;
		private Label _lbl_cust_name;
		private Label _lbl_pet_name;
		private Label _lbl_pet_kind;
		private Label _Label5;
		private TextBox _tbx_calendar_hosp;
		private Button _btn_calendar_hosp;
		private Label _Label6;
		private TextBox _tbx_calendar_dischg;
		private Button _btn_calendar_discharge;
		private ComboBox _cbbx_hosp_type;
		private Label _Label7;
		private Label _Label8;
		private ComboBox _cbbx_cage_no;
		private Label _Label9;
		private TextBox _tbx_notes;
		private Label _Label10;
		private TextBox _tbx_deposits;
		private Button _btn_add_deposits;
		private CheckBox _cbx_is_plan;
		private Button _btn_ok;
		private Button _btn_cancel;
		private Panel _Panel1;
		private PanelEx _PanelEx1;
		private PanelEx _PanelEx2;
		private PanelEx _PanelEx3;
		private PanelEx _PanelEx4;
		private Button _btn_today;
		private ComboBox _cbbx_attending;
		private Label _Label1;
		/// <summary>
		/// True only when the two-argument constructor gets is_edit true; the one-argument
		/// constructor leaves it false.
		/// </summary>
		private bool edit_or_add_;
		/// <summary>
		/// Holds the caller's own HospDataSet instance, a class and so a reference, so any change
		/// made through this field is seen by the caller.
		/// </summary>
		private DialogHospAddEdit.HospDataSet hosp_data_;
		/// <summary>
		/// Starts as an empty string; tbx_notes_TextChanged overwrites it with the notes box text.
		/// </summary>
		private string debt_calendar_dlg_customer_name;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even if disposing the container throws.
			try
			{
				// Child components are released only on an explicit Dispose call, not when this
				// runs with disposing false.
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

		internal virtual Label lbl_karte_no
		{
			get { return this._lbl_karte_no; }
			set { this._lbl_karte_no = value; }
		}

		internal virtual Label lbl_cust_name
		{
			get { return this._lbl_cust_name; }
			set { this._lbl_cust_name = value; }
		}

		internal virtual Label lbl_pet_name
		{
			get { return this._lbl_pet_name; }
			set { this._lbl_pet_name = value; }
		}

		internal virtual Label lbl_pet_kind
		{
			get { return this._lbl_pet_kind; }
			set { this._lbl_pet_kind = value; }
		}

		internal virtual Label Label5
		{
			get { return this._Label5; }
			set { this._Label5 = value; }
		}

		internal virtual TextBox tbx_calendar_hosp
		{
			get { return this._tbx_calendar_hosp; }
			set
			{
				// A new delegate to the same method on the same form compares equal to the one
				// added earlier, so -= removes it. Unhooking the old box before hooking the new
				// one keeps a reassigned property from leaving two subscriptions.
				MouseEventHandler handler = new MouseEventHandler(this.tbx_MouseDoubleClick);
				if (this._tbx_calendar_hosp != null)
				{
					this._tbx_calendar_hosp.MouseDoubleClick -= handler;
				}
				this._tbx_calendar_hosp = value;
				if (this._tbx_calendar_hosp != null)
				{
					this._tbx_calendar_hosp.MouseDoubleClick += handler;
				}
			}
		}

		internal virtual Button btn_calendar_hosp
		{
			get { return this._btn_calendar_hosp; }
			set
			{
				// Same unhook-then-hook pattern, so the Click handler moves with the assigned
				// button.
				EventHandler handler = new EventHandler(this.btn_calendar_hosp_Click);
				if (this._btn_calendar_hosp != null)
				{
					this._btn_calendar_hosp.Click -= handler;
				}
				this._btn_calendar_hosp = value;
				if (this._btn_calendar_hosp != null)
				{
					this._btn_calendar_hosp.Click += handler;
				}
			}
		}

		internal virtual Label Label6
		{
			get { return this._Label6; }
			set { this._Label6 = value; }
		}

		internal virtual TextBox tbx_calendar_dischg
		{
			get { return this._tbx_calendar_dischg; }
			set
			{
				// Shares tbx_MouseDoubleClick with tbx_calendar_hosp; the handler tells the boxes
				// apart only through sender.
				MouseEventHandler handler = new MouseEventHandler(this.tbx_MouseDoubleClick);
				if (this._tbx_calendar_dischg != null)
				{
					this._tbx_calendar_dischg.MouseDoubleClick -= handler;
				}
				this._tbx_calendar_dischg = value;
				if (this._tbx_calendar_dischg != null)
				{
					this._tbx_calendar_dischg.MouseDoubleClick += handler;
				}
			}
		}

		internal virtual Button btn_calendar_discharge
		{
			get { return this._btn_calendar_discharge; }
			set
			{
				EventHandler handler = new EventHandler(this.btn_calendar_discharge_Click);
				if (this._btn_calendar_discharge != null)
				{
					this._btn_calendar_discharge.Click -= handler;
				}
				this._btn_calendar_discharge = value;
				if (this._btn_calendar_discharge != null)
				{
					this._btn_calendar_discharge.Click += handler;
				}
			}
		}

		internal virtual ComboBox cbbx_hosp_type
		{
			get { return this._cbbx_hosp_type; }
			set { this._cbbx_hosp_type = value; }
		}

		internal virtual Label Label7
		{
			get { return this._Label7; }
			set { this._Label7 = value; }
		}

		internal virtual Label Label8
		{
			get { return this._Label8; }
			set { this._Label8 = value; }
		}

		internal virtual ComboBox cbbx_cage_no
		{
			get { return this._cbbx_cage_no; }
			set { this._cbbx_cage_no = value; }
		}

		internal virtual Label Label9
		{
			get { return this._Label9; }
			set { this._Label9 = value; }
		}

		internal virtual TextBox tbx_notes
		{
			get { return this._tbx_notes; }
			set { this._tbx_notes = value; }
		}

		internal virtual Label Label10
		{
			get { return this._Label10; }
			set { this._Label10 = value; }
		}

		internal virtual TextBox tbx_deposits
		{
			get { return this._tbx_deposits; }
			set { this._tbx_deposits = value; }
		}

		internal virtual Button btn_add_deposits
		{
			get { return this._btn_add_deposits; }
			set
			{
				// Unlike tbx_notes and the combo boxes, whose setters attach nothing, this button
				// gets its Click handler wired here.
				EventHandler handler = new EventHandler(this.btn_add_deposits_Click);
				if (this._btn_add_deposits != null)
				{
					this._btn_add_deposits.Click -= handler;
				}
				this._btn_add_deposits = value;
				if (this._btn_add_deposits != null)
				{
					this._btn_add_deposits.Click += handler;
				}
			}
		}

		internal virtual CheckBox cbx_is_plan
		{
			get { return this._cbx_is_plan; }
			set { this._cbx_is_plan = value; }
		}

		internal virtual Button btn_ok
		{
			get { return this._btn_ok; }
			set
			{
				// OK is routed to ok_button_Click, and Cancel further down to cance_button_Click.
				EventHandler handler = new EventHandler(this.ok_button_Click);
				if (this._btn_ok != null)
				{
					this._btn_ok.Click -= handler;
				}
				this._btn_ok = value;
				if (this._btn_ok != null)
				{
					this._btn_ok.Click += handler;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get { return this._btn_cancel; }
			set
			{
				EventHandler handler = new EventHandler(this.cance_button_Click);
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= handler;
				}
				this._btn_cancel = value;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += handler;
				}
			}
		}

		internal virtual Panel Panel1
		{
			get { return this._Panel1; }
			set { this._Panel1 = value; }
		}

		internal virtual PanelEx PanelEx1
		{
			get { return this._PanelEx1; }
			set { this._PanelEx1 = value; }
		}

		internal virtual PanelEx PanelEx2
		{
			get { return this._PanelEx2; }
			set { this._PanelEx2 = value; }
		}

		internal virtual PanelEx PanelEx3
		{
			get { return this._PanelEx3; }
			set { this._PanelEx3 = value; }
		}

		internal virtual PanelEx PanelEx4
		{
			get { return this._PanelEx4; }
			set { this._PanelEx4 = value; }
		}

		internal virtual Button btn_today
		{
			get { return this._btn_today; }
			set
			{
				EventHandler handler = new EventHandler(this.btn_today_Click);
				if (this._btn_today != null)
				{
					this._btn_today.Click -= handler;
				}
				this._btn_today = value;
				if (this._btn_today != null)
				{
					this._btn_today.Click += handler;
				}
			}
		}

		internal virtual ComboBox cbbx_attending
		{
			get { return this._cbbx_attending; }
			set { this._cbbx_attending = value; }
		}

		internal virtual Label Label1
		{
			get { return this._Label1; }
			set { this._Label1 = value; }
		}

		public DialogHospAddEdit(DialogHospAddEdit.HospDataSet hosp_data)
		{
			// Load is attached first, but it fires only later, when the form is first shown, by
			// which time hosp_data_ and edit_or_add_ have been stored.
			Load += new EventHandler(Form_Load);
			this.edit_or_add_ = false;
			this.debt_calendar_dlg_customer_name = "";
			this.InitializeComponent();
			this.hosp_data_ = hosp_data;
			// Repeats the default, so this constructor behaves like the other one with is_edit
			// false.
			this.edit_or_add_ = false;
		}

		public DialogHospAddEdit(DialogHospAddEdit.HospDataSet hosp_data, bool is_edit)
		{
			Load += new EventHandler(Form_Load);
			this.edit_or_add_ = false;
			this.debt_calendar_dlg_customer_name = "";
			this.InitializeComponent();
			this.hosp_data_ = hosp_data;
			// Overwrites the false default assigned before InitializeComponent.
			this.edit_or_add_ = is_edit;
		}

		private void cance_button_Click(object sender, EventArgs e)
		{
			// Lets a ShowDialog caller receive Cancel as the result.
			base.DialogResult = DialogResult.Cancel;
			base.Close();
		}

		private void tbx_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			// The cast assumes the handler is attached only to TextBox controls, as the two
			// date-box setters do. Any text already there is replaced; for example, a double-click
			// on tbx_calendar_dischg puts today's date there in the Main.date9 format.
			TextBox textBox = (TextBox)sender;
			DateTime today = DateAndTime.Today;
			textBox.Text = today.ToString(Main.date9);
		}

		private void tbx_notes_TextChanged(object sender, EventArgs e)
		{
			this.debt_calendar_dlg_customer_name = ((TextBox)sender).Text;
		}

		/// <summary>
		/// Static, so it touches no form state. Enter, seen as a carriage return, is marked handled
		/// and replaced by Main.send_key_tab sent through SendKeys; every other key passes through
		/// unchanged.
		/// </summary>
		private static void cbx_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send(Main.send_key_tab);
			}
		}

		/// <summary>
		/// Plain data holder passed into the dialog. The constructor sets most string fields to an
		/// empty string, but karte_no, cust_name, pet_name and pet_kind stay null. The ints start
		/// at zero and both flags start false.
		/// </summary>
		public class HospDataSet
		{
			public int hosp_id;
			public int customer_id;
			public int pet_id;
			public string karte_no;
			public string cust_name;
			public string tel;
			public string pet_name;
			public string pet_kind;
			public string hosp_date;
			public string dischg_date;
			public bool is_plan;
			public bool is_dischg;
			public string hosp_type;
			public string cage_no;
			public string notes;
			public string deposits;
			/// <summary>
			/// Internal, so only this assembly reads or writes it, either directly or through the a
			/// property.
			/// </summary>
			internal string disp_order;

			// The name FormReceptionEpark uses for disp_order.
			internal string a
			{
				get { return disp_order; }
				set { disp_order = value; }
			}

			public HospDataSet()
			{
				this.tel = "";
				this.hosp_date = "";
				this.dischg_date = "";
				this.hosp_type = "";
				this.cage_no = "";
				this.notes = "";
				this.deposits = "";
				this.disp_order = "";
			}
		}
	}
}
