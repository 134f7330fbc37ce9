/*
 * A Windows Forms dialog that gathers the data for one sale and lets the user answer yes or no.
 * Each constructor fills the private fields with defaults, runs InitializeComponent, and only then
 * stores its arguments. Controls are reached through properties over matching underscore fields.
 * Three of those setters also move an event handler to whichever control is assigned, so clicks
 * and check changes reach this form's methods. The No button ends the dialog with DialogResult.No,
 * and Dispose frees the shared component container before the base Form cleans up.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogSpecDetailLastDo : Form
	{
		/// <summary>
		/// Frees the designer container before the base Form releases its own resources; it does
		/// nothing extra when called from a finalizer (disposing false).
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				// components can be null when no container was created, so this check avoids a
				// NullReferenceException during disposal.
				if (disposing && this.components != null)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				// In a finally block so the base Form is still disposed even if disposing the
				// container throws.
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// A plain wrapper over _pnl_buttons; unlike btn_no and btn_yes, its setter moves no event
		/// handler.
		/// </summary>
		internal virtual Panel pnl_buttons
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pnl_buttons;
			}
			// Synchronized locks on this form instance for the whole setter, so two threads cannot
			// assign the field at once.
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pnl_buttons = value;
			}
		}

		/// <summary>
		/// The setter detaches btn_no_Click from the old button and attaches it to the new one, so
		/// only the current button closes the dialog with No.
		/// </summary>
		internal virtual Button btn_no
		{
			[DebuggerNonUserCode]
			get
			{
				return this._btn_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				// A new delegate is built on each call, but delegates compare equal when target
				// and method match, so the -= below still removes the one added by the earlier
				// assignment.
				EventHandler value2 = new EventHandler(this.btn_no_Click);
				// The first assignment finds a null field, so the unsubscribe is skipped then.
				bool flag = this._btn_no != null;
				if (flag)
				{
					this._btn_no.Click -= value2;
				}
				// Assigning null leaves no button wired, because the subscribe below is skipped.
				this._btn_no = value;
				bool flag2 = this._btn_no != null;
				if (flag2)
				{
					this._btn_no.Click += value2;
				}
			}
		}

		/// <summary>
		/// Same unhook and rehook pattern as btn_no, here routing the current button's Click to
		/// btn_yes_Click.
		/// </summary>
		internal virtual Button btn_yes
		{
			[DebuggerNonUserCode]
			get
			{
				return this._btn_yes;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				// Equality between delegates built from the same method and instance lets this
				// fresh delegate unhook the earlier one.
				EventHandler value2 = new EventHandler(this.btn_yes_Click);
				bool flag = this._btn_yes != null;
				if (flag)
				{
					this._btn_yes.Click -= value2;
				}
				this._btn_yes = value;
				bool flag2 = this._btn_yes != null;
				if (flag2)
				{
					this._btn_yes.Click += value2;
				}
			}
		}

		/// <summary>
		/// Like pnl_do_last below, a plain wrapper; no handlers move with the panel.
		/// </summary>
		internal virtual Panel pnl_not_do_last
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pnl_not_do_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pnl_not_do_last = value;
			}
		}

		internal virtual Label Label9
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label9 = value;
			}
		}

		internal virtual Panel pnl_do_last
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pnl_do_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pnl_do_last = value;
			}
		}

		internal virtual GroupBox gbx_detaildata
		{
			[DebuggerNonUserCode]
			get
			{
				return this._gbx_detaildata;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._gbx_detaildata = value;
			}
		}

		internal virtual Panel Panel5
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Panel5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Panel5 = value;
			}
		}

		internal virtual Panel pnl_diagnosis
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pnl_diagnosis;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pnl_diagnosis = value;
			}
		}

		internal virtual Label Label14
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label14 = value;
			}
		}

		internal virtual Label Label10
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label10 = value;
			}
		}

		/// <summary>
		/// lbl_diagnosis1 and lbl_diagnosis2 are plain wrappers; nothing here writes their Text.
		/// </summary>
		internal virtual Label lbl_diagnosis2
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_diagnosis2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_diagnosis2 = value;
			}
		}

		internal virtual Label lbl_diagnosis1
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_diagnosis1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_diagnosis1 = value;
			}
		}

		internal virtual Label Label16
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label16 = value;
			}
		}

		internal virtual Panel Panel7
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Panel7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Panel7 = value;
			}
		}

		internal virtual Label Label11
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label11 = value;
			}
		}

		internal virtual Label lbl_consultdate
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_consultdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_consultdate = value;
			}
		}

		internal virtual Label Label12
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label12 = value;
			}
		}

		internal virtual Panel Panel8
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Panel8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Panel8 = value;
			}
		}

		internal virtual Label Label13
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label13 = value;
			}
		}

		internal virtual Label lbl_detail_count
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_detail_count;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_detail_count = value;
			}
		}

		internal virtual Label Label15
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label15 = value;
			}
		}

		internal virtual Panel Panel9
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Panel9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Panel9 = value;
			}
		}

		internal virtual Label Label17
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label17 = value;
			}
		}

		internal virtual Label lbl_karte_no
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_karte_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_karte_no = value;
			}
		}

		internal virtual Label Label18
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label18 = value;
			}
		}

		internal virtual Panel Panel10
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Panel10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Panel10 = value;
			}
		}

		internal virtual Label Label19
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label19;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label19 = value;
			}
		}

		internal virtual Label lbl_petname
		{
			[DebuggerNonUserCode]
			get
			{
				return this._lbl_petname;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._lbl_petname = value;
			}
		}

		internal virtual Label Label21
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label21;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label21 = value;
			}
		}

		internal virtual PictureBox pbx_icon1
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pbx_icon1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pbx_icon1 = value;
			}
		}

		internal virtual Label Label22
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label22;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label22 = value;
			}
		}

		/// <summary>
		/// Moves cbx_paste_diagnosis_CheckedChanged from the old check box to the new one, so only
		/// the current box raises it.
		/// </summary>
		internal virtual CheckBox cbx_paste_diagnosis
		{
			[DebuggerNonUserCode]
			get
			{
				return this._cbx_paste_diagnosis;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				// Unhooking before replacing the field keeps a discarded check box from still
				// calling into this form.
				EventHandler value2 = new EventHandler(this.cbx_paste_diagnosis_CheckedChanged);
				bool flag = this._cbx_paste_diagnosis != null;
				if (flag)
				{
					this._cbx_paste_diagnosis.CheckedChanged -= value2;
				}
				this._cbx_paste_diagnosis = value;
				bool flag2 = this._cbx_paste_diagnosis != null;
				if (flag2)
				{
					this._cbx_paste_diagnosis.CheckedChanged += value2;
				}
			}
		}

		internal virtual PictureBox pbx_icon2
		{
			[DebuggerNonUserCode]
			get
			{
				return this._pbx_icon2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._pbx_icon2 = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			[DebuggerNonUserCode]
			get
			{
				return this._GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._GroupBox1 = value;
			}
		}

		internal virtual Label Label1
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Label Label2
		{
			[DebuggerNonUserCode]
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._Label2 = value;
			}
		}

		/// <summary>
		/// rbtn_gear and rbtn_not_gear get no handlers here; their Checked state has to be read
		/// directly from the controls.
		/// </summary>
		internal virtual RadioButton rbtn_gear
		{
			[DebuggerNonUserCode]
			get
			{
				return this._rbtn_gear;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._rbtn_gear = value;
			}
		}

		internal virtual RadioButton rbtn_not_gear
		{
			[DebuggerNonUserCode]
			get
			{
				return this._rbtn_not_gear;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode]
			set
			{
				this._rbtn_not_gear = value;
			}
		}

		/// <summary>
		/// Short form: only sales_id and karte_no come from the caller, so consultdate and petname
		/// stay "", detail_count stays 0 and _diagnosises stays null.
		/// </summary>
		public DialogSpecDetailLastDo(int sales_id, string karte_no)
		{
			// Subscribing before InitializeComponent means the Load handler is already attached
			// when the form is first shown.
			base.Load += this.DialogSpecDetailLastDo_Load;
			this._icon = global::System.Drawing.SystemIcons.Asterisk;
			// -1 is a placeholder that the assignment after InitializeComponent always overwrites
			// by the end of the constructor.
			this._sales_id = -1;
			this._consultdate = "";
			this._karte_no = "";
			this._petname = "";
			this._detail_count = 0;
			// The arguments are stored only after this call, so anything it runs still sees the
			// defaults set above.
			this.InitializeComponent();
			this._sales_id = sales_id;
			this._karte_no = karte_no;
		}

		/// <summary>
		/// Full form: stores every display value passed in. For example (12, "x", "y", "z", 3, arr)
		/// leaves _sales_id 12 and _detail_count 3, with _diagnosises pointing at arr.
		/// </summary>
		public DialogSpecDetailLastDo(int sales_id, string consultdate, string karte_no, string petname, int detail_count, string[] diagnosises)
		{
			base.Load += this.DialogSpecDetailLastDo_Load;
			this._icon = global::System.Drawing.SystemIcons.Asterisk;
			this._sales_id = -1;
			this._consultdate = "";
			this._karte_no = "";
			this._petname = "";
			this._detail_count = 0;
			// As in the short constructor, the fields hold their defaults while
			// InitializeComponent runs.
			this.InitializeComponent();
			this._sales_id = sales_id;
			this._consultdate = consultdate;
			this._karte_no = karte_no;
			this._petname = petname;
			this._detail_count = detail_count;
			// Only the array reference is stored, so later changes the caller makes to the array's
			// elements are seen through _diagnosises, and a null argument stays null.
			this._diagnosises = diagnosises;
		}

		/// <summary>
		/// Sets DialogResult to No before closing, so a caller that used ShowDialog gets
		/// DialogResult.No back.
		/// </summary>
		private void btn_no_Click(object sender, EventArgs e)
		{
			base.DialogResult = DialogResult.No;
			base.Close();
		}

		/// <summary>
		/// Container that Dispose frees when disposing is true; it may be null.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// AccessedThroughProperty links each backing field below to its property, which holds the
		/// handler-wiring logic where there is any.
		/// </summary>
		[AccessedThroughProperty("pnl_buttons")]
		private Panel _pnl_buttons;

		[AccessedThroughProperty("btn_no")]
		private Button _btn_no;

		/// <summary>
		/// Backing field for btn_yes; assign through the property, not this field, or btn_yes_Click
		/// will not be hooked.
		/// </summary>
		[AccessedThroughProperty("btn_yes")]
		private Button _btn_yes;

		[AccessedThroughProperty("pnl_not_do_last")]
		private Panel _pnl_not_do_last;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("pnl_do_last")]
		private Panel _pnl_do_last;

		[AccessedThroughProperty("gbx_detaildata")]
		private GroupBox _gbx_detaildata;

		[AccessedThroughProperty("Panel5")]
		private Panel _Panel5;

		[AccessedThroughProperty("pnl_diagnosis")]
		private Panel _pnl_diagnosis;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("Label10")]
		private Label _Label10;

		[AccessedThroughProperty("lbl_diagnosis2")]
		private Label _lbl_diagnosis2;

		[AccessedThroughProperty("lbl_diagnosis1")]
		private Label _lbl_diagnosis1;

		[AccessedThroughProperty("Label16")]
		private Label _Label16;

		[AccessedThroughProperty("Panel7")]
		private Panel _Panel7;

		[AccessedThroughProperty("Label11")]
		private Label _Label11;

		[AccessedThroughProperty("lbl_consultdate")]
		private Label _lbl_consultdate;

		[AccessedThroughProperty("Label12")]
		private Label _Label12;

		[AccessedThroughProperty("Panel8")]
		private Panel _Panel8;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		[AccessedThroughProperty("lbl_detail_count")]
		private Label _lbl_detail_count;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("Panel9")]
		private Panel _Panel9;

		[AccessedThroughProperty("Label17")]
		private Label _Label17;

		[AccessedThroughProperty("lbl_karte_no")]
		private Label _lbl_karte_no;

		[AccessedThroughProperty("Label18")]
		private Label _Label18;

		[AccessedThroughProperty("Panel10")]
		private Panel _Panel10;

		[AccessedThroughProperty("Label19")]
		private Label _Label19;

		[AccessedThroughProperty("lbl_petname")]
		private Label _lbl_petname;

		[AccessedThroughProperty("Label21")]
		private Label _Label21;

		[AccessedThroughProperty("pbx_icon1")]
		private PictureBox _pbx_icon1;

		[AccessedThroughProperty("Label22")]
		private Label _Label22;

		/// <summary>
		/// Backing field for cbx_paste_diagnosis; writing it directly would skip moving the
		/// CheckedChanged handler.
		/// </summary>
		[AccessedThroughProperty("cbx_paste_diagnosis")]
		private CheckBox _cbx_paste_diagnosis;

		[AccessedThroughProperty("pbx_icon2")]
		private PictureBox _pbx_icon2;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("rbtn_gear")]
		private RadioButton _rbtn_gear;

		[AccessedThroughProperty("rbtn_not_gear")]
		private RadioButton _rbtn_not_gear;

		/// <summary>
		/// Set to the system Asterisk icon in both constructors.
		/// </summary>
		private Icon _icon;

		/// <summary>
		/// After construction this always holds the constructor's sales_id argument; -1 is only
		/// seen while InitializeComponent runs.
		/// </summary>
		private int _sales_id;

		/// <summary>
		/// Empty after the short constructor; the full constructor stores its argument, which may
		/// be null.
		/// </summary>
		private string _consultdate;

		/// <summary>
		/// Set from the karte_no argument by both constructors.
		/// </summary>
		private string _karte_no;

		/// <summary>
		/// Stays "" unless the full constructor supplies a value.
		/// </summary>
		private string _petname;

		/// <summary>
		/// Zero after the short constructor; otherwise the caller's detail_count, stored unchecked,
		/// so negative values are kept.
		/// </summary>
		private int _detail_count;

		/// <summary>
		/// Null after the short constructor; the full constructor stores the caller's array
		/// reference.
		/// </summary>
		private string[] _diagnosises;
	}
}
