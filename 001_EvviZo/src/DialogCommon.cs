/*
 * A message dialog that shows a caller's message and caption along with a customer name, karte
 * number and pet name, and closes with Yes, No or OK as its DialogResult. Each of the four
 * constructors first sets the Asterisk icon and YesNo buttons as defaults and builds the controls.
 * It then stores the three identifying strings and replaces the icon or button set when that
 * overload takes one. The Load handler is hooked before the controls exist, but Load fires only
 * after construction, so it sees the final m_icon and m_buttons. Each button click records its
 * result and closes the form, so a caller using ShowDialog gets the answer as the return value.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogCommon : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Releases the designer's component container only on an explicit dispose; when the
		/// finalizer calls with disposing false, components is left alone. base.Dispose sits in
		/// finally so the form itself is still released if a component throws while disposing.
		/// </summary>
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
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

		/// <summary>
		/// Plain label accessor. Like every control setter here, it carries
		/// MethodImplOptions.Synchronized, which locks on this instance. Labels need no event
		/// wiring, so the setter only stores the control.
		/// </summary>
		internal virtual global::System.Windows.Forms.Label Label3
		{
			get
			{
				return this._Label3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label2
		{
			get
			{
				return this._Label2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		/// <summary>
		/// lbl_petname, lbl_custname and lbl_karte_no correspond to the three identifying strings,
		/// but the constructors only keep those strings in fields and write none of them into these
		/// labels.
		/// </summary>
		internal virtual global::System.Windows.Forms.Label lbl_petname
		{
			get
			{
				return this._lbl_petname;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_petname = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label lbl_custname
		{
			get
			{
				return this._lbl_custname;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_custname = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label lbl_karte_no
		{
			get
			{
				return this._lbl_karte_no;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_karte_no = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label4
		{
			get
			{
				return this._Label4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Panel Panel1
		{
			get
			{
				return this._Panel1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		internal virtual global::System.Windows.Forms.PictureBox pbx_icon
		{
			get
			{
				return this._pbx_icon;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._pbx_icon = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label lbl_msg
		{
			get
			{
				return this._lbl_msg;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg = value;
			}
		}

		/// <summary>
		/// Swaps the control while keeping a single Click subscription: the handler is removed from
		/// the old button and added to the new one. A freshly made delegate can remove the earlier
		/// one because delegates compare equal by target and method. Assigning null just unhooks
		/// the old button.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button btn_no
		{
			get
			{
				return this._btn_no;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_no_Click);
				if (this._btn_no != null)
				{
					this._btn_no.Click -= value2;
				}
				this._btn_no = value;
				if (this._btn_no != null)
				{
					this._btn_no.Click += value2;
				}
			}
		}

		/// <summary>
		/// Same swap pattern as btn_no, routing clicks to btn_ok_Click.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button btn_ok
		{
			get
			{
				return this._btn_ok;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_ok_Click);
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

		internal virtual global::System.Windows.Forms.Button btn_yes
		{
			get
			{
				return this._btn_yes;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_yes_Click);
				if (this._btn_yes != null)
				{
					this._btn_yes.Click -= value2;
				}
				this._btn_yes = value;
				if (this._btn_yes != null)
				{
					this._btn_yes.Click += value2;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label1
		{
			get
			{
				return this._Label1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label5
		{
			get
			{
				return this._Label5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label6
		{
			get
			{
				return this._Label6;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}

		/// <summary>
		/// Defaults are set before InitializeComponent, and lbl_msg.Text after it, because lbl_msg
		/// is null until InitializeComponent assigns it. With this overload the dialog keeps the
		/// Asterisk icon and YesNo buttons.
		/// </summary>
		public DialogCommon(string custname, string karte_no, string petname, string msg, string caption)
		{
			base.Load += new global::System.EventHandler(this.DialogCommon_Load);
			this.m_icon = global::System.Drawing.SystemIcons.Asterisk;
			this.m_buttons = global::System.Windows.Forms.MessageBoxButtons.YesNo;
			this.InitializeComponent();
			this.m_custname = custname;
			this.m_karte_no = karte_no;
			this.m_petname = petname;
			this.lbl_msg.Text = msg;
			this.Text = caption;
		}

		/// <summary>
		/// Same steps as the first overload, then the YesNo default is replaced with mbxbtns. For
		/// example, passing MessageBoxButtons.OK leaves m_buttons at OK while m_icon stays
		/// Asterisk.
		/// </summary>
		public DialogCommon(string custname, string karte_no, string petname, string msg, string caption, global::System.Windows.Forms.MessageBoxButtons mbxbtns)
		{
			base.Load += new global::System.EventHandler(this.DialogCommon_Load);
			this.m_icon = global::System.Drawing.SystemIcons.Asterisk;
			this.m_buttons = global::System.Windows.Forms.MessageBoxButtons.YesNo;
			this.InitializeComponent();
			this.m_custname = custname;
			this.m_karte_no = karte_no;
			this.m_petname = petname;
			this.lbl_msg.Text = msg;
			this.Text = caption;
			this.m_buttons = mbxbtns;
		}

		/// <summary>
		/// Keeps YesNo buttons and replaces the Asterisk default with ic, stored exactly as given
		/// with no null check.
		/// </summary>
		public DialogCommon(string custname, string karte_no, string petname, string msg, string caption, global::System.Drawing.Icon ic)
		{
			base.Load += new global::System.EventHandler(this.DialogCommon_Load);
			this.m_icon = global::System.Drawing.SystemIcons.Asterisk;
			this.m_buttons = global::System.Windows.Forms.MessageBoxButtons.YesNo;
			this.InitializeComponent();
			this.m_custname = custname;
			this.m_karte_no = karte_no;
			this.m_petname = petname;
			this.lbl_msg.Text = msg;
			this.Text = caption;
			this.m_icon = ic;
		}

		/// <summary>
		/// Overrides both defaults; these later assignments win over the ones made before
		/// InitializeComponent.
		/// </summary>
		public DialogCommon(string custname, string karte_no, string petname, string msg, string caption, global::System.Windows.Forms.MessageBoxButtons mbxbtns, global::System.Drawing.Icon ic)
		{
			base.Load += new global::System.EventHandler(this.DialogCommon_Load);
			this.m_icon = global::System.Drawing.SystemIcons.Asterisk;
			this.m_buttons = global::System.Windows.Forms.MessageBoxButtons.YesNo;
			this.InitializeComponent();
			this.m_custname = custname;
			this.m_karte_no = karte_no;
			this.m_petname = petname;
			this.lbl_msg.Text = msg;
			this.Text = caption;
			this.m_buttons = mbxbtns;
			this.m_icon = ic;
		}

		/// <summary>
		/// Records Yes as the result and closes; a ShowDialog call on this form then returns Yes.
		/// The No and OK handlers below follow the same pattern.
		/// </summary>
		private void btn_yes_Click(object d, global::System.EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.Yes;
			this.Close();
		}

		private void btn_no_Click(object d, global::System.EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.No;
			this.Close();
		}

		private void btn_ok_Click(object d, global::System.EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.OK;
			this.Close();
		}

		private global::System.ComponentModel.IContainer components;

		private global::System.Windows.Forms.Label _Label3;

		private global::System.Windows.Forms.Label _Label2;

		private global::System.Windows.Forms.Label _lbl_petname;

		private global::System.Windows.Forms.Label _lbl_custname;

		private global::System.Windows.Forms.Label _lbl_karte_no;

		private global::System.Windows.Forms.Label _Label4;

		private global::System.Windows.Forms.Panel _Panel1;

		private global::System.Windows.Forms.PictureBox _pbx_icon;

		private global::System.Windows.Forms.Label _lbl_msg;

		private global::System.Windows.Forms.Button _btn_no;

		private global::System.Windows.Forms.Button _btn_ok;

		private global::System.Windows.Forms.Button _btn_yes;

		private global::System.Windows.Forms.Label _Label1;

		private global::System.Windows.Forms.Label _Label5;

		private global::System.Windows.Forms.Label _Label6;

		/// <summary>
		/// The three identifying strings exactly as passed to the constructor, null included.
		/// </summary>
		private string m_custname;

		private string m_karte_no;

		private string m_petname;

		/// <summary>
		/// Icon and button set chosen at construction. They start as Asterisk and YesNo and change
		/// only through the constructor overloads.
		/// </summary>
		private global::System.Drawing.Icon m_icon;

		private global::System.Windows.Forms.MessageBoxButtons m_buttons;
	}
}
