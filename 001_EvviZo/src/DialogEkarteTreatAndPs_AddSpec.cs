/*
 * A dialog form that takes a consult type, a ryokin number and a ryokin name in its constructor
 * and keeps them in private fields, with spec_count starting at 1. Each control is held in a
 * private field and reached through a property of the same name. The setters for btn_no, btn_yes
 * and cbbx_count move their event handlers from the old control to the new one, so the handlers
 * follow whichever control is assigned. Pressing btn_no closes the dialog with DialogResult.No.
 * Text in cbbx_count is rewritten in place by its TextChanged handler, which suspends itself while
 * it edits the text.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Peaks;
using EvviZo.My;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace EvviZo
{
	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkarteTreatAndPs_AddSpec : System.Windows.Forms.Form
	{
		/// <summary>
		/// Container for non-control components; Dispose releases it only on the disposing path.
		/// </summary>
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The attribute ties each backing field to the property that wraps it, so code that uses
		/// the property name reaches this field.
		/// </summary>
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg1")]
		private System.Windows.Forms.Label _lbl_msg1;
		[System.Runtime.CompilerServices.AccessedThroughProperty("pbx_icon")]
		private System.Windows.Forms.PictureBox _pbx_icon;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Panel2")]
		private System.Windows.Forms.Panel _Panel2;
		[System.Runtime.CompilerServices.AccessedThroughProperty("btn_no")]
		private System.Windows.Forms.Button _btn_no;
		[System.Runtime.CompilerServices.AccessedThroughProperty("btn_yes")]
		private System.Windows.Forms.Button _btn_yes;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
		private System.Windows.Forms.Label _Label2;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label3")]
		private System.Windows.Forms.Label _Label3;
		[System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_count")]
		private System.Windows.Forms.ComboBox _cbbx_count;
		[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_spec_item")]
		private System.Windows.Forms.Panel _pnl_spec_item;
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ryokin_name")]
		private System.Windows.Forms.Label _lbl_ryokin_name;
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ryokin_no")]
		private System.Windows.Forms.Label _lbl_ryokin_no;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label5")]
		private System.Windows.Forms.Label _Label5;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
		private System.Windows.Forms.Label _Label4;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label8")]
		private System.Windows.Forms.Label _Label8;
		[System.Runtime.CompilerServices.AccessedThroughProperty("pnl_spec_set")]
		private System.Windows.Forms.Panel _pnl_spec_set;
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ryokin_set_name")]
		private System.Windows.Forms.Label _lbl_ryokin_set_name;
		[System.Runtime.CompilerServices.AccessedThroughProperty("lbl_ryokin_set_no")]
		private System.Windows.Forms.Label _lbl_ryokin_set_no;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label11")]
		private System.Windows.Forms.Label _Label11;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label12")]
		private System.Windows.Forms.Label _Label12;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label14")]
		private System.Windows.Forms.Label _Label14;
		[System.Runtime.CompilerServices.AccessedThroughProperty("Label15")]
		private System.Windows.Forms.Label _Label15;
		/// <summary>
		/// These three hold the constructor arguments. They are "" while InitializeComponent runs
		/// and get their final values only afterwards.
		/// </summary>
		private string _consult_type;
		private string _ryokin_no;
		private string _ryokin_name;
		/// <summary>
		/// Internal, so other code in the assembly can read or change it; the constructor sets it
		/// to 1.
		/// </summary>
		internal int spec_count;
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even if disposing the components throws.
			try
			{
				// components stays null when nothing was added to it, and it is skipped when
				// called with disposing false.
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
		internal virtual System.Windows.Forms.Label lbl_msg1
		{
			get
			{
				return _lbl_msg1;
			}
			// Synchronized makes the setter lock on the form instance, so two threads cannot
			// assign the field at the same time.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg1 = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox pbx_icon
		{
			get
			{
				return _pbx_icon;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel2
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
		internal virtual System.Windows.Forms.Button btn_no
		{
			get
			{
				return _btn_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new delegate is built on every set. Removing it from the old button still
				// works because delegates compare equal by target and method, not by instance.
				System.EventHandler obj = new System.EventHandler(btn_no_Click);
				// The old button is null on the first assignment, so there is nothing to detach
				// then.
				if (_btn_no != null)
				{
					_btn_no.Click -= obj;
				}
				_btn_no = value;
				if (_btn_no != null)
				{
					// Attaching only when the new value is non-null lets the property be cleared
					// to null without an exception.
					_btn_no.Click += obj;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_yes
		{
			get
			{
				return _btn_yes;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same detach-then-attach pattern as btn_no, using btn_yes_Click.
				System.EventHandler obj = new System.EventHandler(btn_yes_Click);
				if (_btn_yes != null)
				{
					_btn_yes.Click -= obj;
				}
				_btn_yes = value;
				if (_btn_yes != null)
				{
					_btn_yes.Click += obj;
				}
			}
		}
		internal virtual System.Windows.Forms.Label Label1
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
		internal virtual System.Windows.Forms.Label Label2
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
		internal virtual System.Windows.Forms.Label Label3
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
		internal virtual System.Windows.Forms.ComboBox cbbx_count
		{
			get
			{
				return _cbbx_count;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// All three handlers are moved together, so a replaced combo box keeps its
				// TextChanged, KeyPress and Leave behaviour as one set.
				System.EventHandler obj = new System.EventHandler(cbbx_count_TextChanged);
				System.Windows.Forms.KeyPressEventHandler obj2 = new System.Windows.Forms.KeyPressEventHandler(cbbx_count_KeyPress);
				System.EventHandler obj3 = new System.EventHandler(cbbx_count_Leave);
				if (_cbbx_count != null)
				{
					_cbbx_count.TextChanged -= obj;
					_cbbx_count.KeyPress -= obj2;
					_cbbx_count.Leave -= obj3;
				}
				_cbbx_count = value;
				if (_cbbx_count != null)
				{
					_cbbx_count.TextChanged += obj;
					_cbbx_count.KeyPress += obj2;
					_cbbx_count.Leave += obj3;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_spec_item
		{
			get
			{
				return _pnl_spec_item;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_spec_item = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_ryokin_name
		{
			get
			{
				return _lbl_ryokin_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ryokin_name = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_ryokin_no
		{
			get
			{
				return _lbl_ryokin_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ryokin_no = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label5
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
		internal virtual System.Windows.Forms.Label Label4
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
		internal virtual System.Windows.Forms.Label Label8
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
		internal virtual System.Windows.Forms.Panel pnl_spec_set
		{
			get
			{
				return _pnl_spec_set;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_spec_set = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_ryokin_set_name
		{
			get
			{
				return _lbl_ryokin_set_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ryokin_set_name = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_ryokin_set_no
		{
			get
			{
				return _lbl_ryokin_set_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_ryokin_set_no = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label11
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
		internal virtual System.Windows.Forms.Label Label12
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
		internal virtual System.Windows.Forms.Label Label14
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
		internal virtual System.Windows.Forms.Label Label15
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
		/// <summary>
		/// Load and Shown are attached before InitializeComponent runs. The argument values are
		/// stored only after it, so anything InitializeComponent triggers sees the "" defaults.
		/// </summary>
		public DialogEkarteTreatAndPs_AddSpec(string consult_type, string ryokin_no, string ryokin_name)
		{
			Load += new System.EventHandler(DialogEkarteTreatAndPs_AddSpec_Load);
			Shown += new System.EventHandler(DialogEkarteTreatAndPs_AddSpec_Shown);
			_consult_type = "";
			_ryokin_no = "";
			_ryokin_name = "";
			spec_count = 1;
			InitializeComponent();
			_consult_type = consult_type;
			_ryokin_no = ryokin_no;
			_ryokin_name = ryokin_name;
		}
		/// <summary>
		/// DialogResult is set before Close, so a caller using ShowDialog receives No.
		/// </summary>
		private void btn_no_Click(object sender, System.EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.No;
			Close();
		}
		/// <summary>
		/// Rewrites the combo box text in place. It works on sender, so it acts on whichever combo
		/// box raised the event.
		/// </summary>
		private void cbbx_count_TextChanged(object sender, System.EventArgs e)
		{
			System.Windows.Forms.ComboBox obj = (System.Windows.Forms.ComboBox)sender;
			string text = obj.Text;
			// Empty text is left untouched, so clearing the box never triggers a rewrite.
			if (text != "")
			{
				// The regex is built again on each keystroke from the pattern that
				// global::g.kk.aazn() returns. Every match is removed from the text.
				var regex = new System.Text.RegularExpressions.Regex(global::g.kk.aazn());
				if (regex.IsMatch(text))
				{
					text = regex.Replace(text, "");
					// The handler detaches itself before assigning Text; otherwise the assignment
					// would raise TextChanged again and re-enter this method. Setting Text moves
					// the caret, so it is put back at the end.
					obj.TextChanged -= cbbx_count_TextChanged;
					obj.Text = text;
					obj.SelectionStart = obj.Text.Length;
					obj.TextChanged += cbbx_count_TextChanged;
				}
				// This runs on the text after any regex removal. The value must be numeric, at
				// least two characters long and start with the prefix that global::g.kk.ylh()
				// returns.
				if (Versioned.IsNumeric(text) && text.Length >= 2 && text.StartsWith(global::g.kk.ylh()))
				{
					// The text is converted to an integer and back to a string. Fractions are
					// rounded to even, so "2.5" gives "2". A value outside the int range, such as
					// a twelve-digit number, passes IsNumeric but makes ToInteger throw
					// OverflowException.
					text = Conversions.ToString(Conversions.ToInteger(text));
					// Same self-detach as above, so writing the normalized text does not re-run
					// the handler.
					obj.TextChanged -= cbbx_count_TextChanged;
					obj.Text = text;
					obj.SelectionStart = obj.Text.Length;
					obj.TextChanged += cbbx_count_TextChanged;
				}
			}
		}
	}
}
