/*
 * A dialog for an inquiry on one pet. The constructor takes a pet id and a DataRow and stores both
 * for the load handler. The add, edit, template and cancel buttons get their Click handlers
 * through their properties, and the template button also draws extra text over itself in a Paint
 * handler. On Shown, focus goes to an unused button, and Cancel only sets DialogResult.
 */
namespace EvviZo
{
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
	using System;
	using System.ComponentModel;
	using System.Data;
	using System.Diagnostics;
	using System.Drawing;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;

	[DesignerGenerated()]
	public partial class DialogEkarteInquiry : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;
		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;
		[AccessedThroughProperty("btn_edit")]
		private Button _btn_edit;
		[AccessedThroughProperty("tbx_inquiry")]
		private TextBox _tbx_inquiry;
		[AccessedThroughProperty("Label4")]
		private Label _Label4;
		[AccessedThroughProperty("btn_add")]
		private Button _btn_add;
		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;
		[AccessedThroughProperty("btn_template")]
		private Button _btn_template;
		/// <summary>
		/// Set to -1 first, then replaced by the constructor argument.
		/// </summary>
		private int pet_id;
		/// <summary>
		/// Keeps the caller's DataRow reference, not a copy.
		/// </summary>
		private DataRow inquiry_row;

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// base.Dispose runs in finally, so the form is still released if disposing the
			// components container throws.
			try
			{
				if (disposing && (this.components != null))
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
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

		internal virtual Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Detaches the handler from the old button before attaching to the new one, so
				// Click is never doubled; add and edit follow the same pattern.
				EventHandler handler = new EventHandler(this.btn_cancel_Click);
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

		internal virtual Button btn_edit
		{
			get
			{
				return this._btn_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_edit_Click);
				if (this._btn_edit != null)
				{
					this._btn_edit.Click -= handler;
				}
				this._btn_edit = value;
				if (this._btn_edit != null)
				{
					this._btn_edit.Click += handler;
				}
			}
		}

		internal virtual TextBox tbx_inquiry
		{
			get
			{
				return this._tbx_inquiry;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_inquiry = value;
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

		internal virtual Button btn_add
		{
			get
			{
				return this._btn_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_add_Click);
				if (this._btn_add != null)
				{
					this._btn_add.Click -= handler;
				}
				this._btn_add = value;
				if (this._btn_add != null)
				{
					this._btn_add.Click += handler;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				return this._btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}

		internal virtual Button btn_template
		{
			get
			{
				return this._btn_template;
			}
			// The template button's Paint handler moves with the control together with Click, so
			// the drawn text always follows the assigned button.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_template_Click);
				PaintEventHandler paintHandler = new PaintEventHandler(this.btn_template_Paint);
				if (this._btn_template != null)
				{
					this._btn_template.Click -= handler;
					this._btn_template.Paint -= paintHandler;
				}
				this._btn_template = value;
				if (this._btn_template != null)
				{
					this._btn_template.Click += handler;
					this._btn_template.Paint += paintHandler;
				}
			}
		}

		/// <summary>
		/// Field defaults are set before InitializeComponent and replaced by the arguments
		/// afterward.
		/// </summary>
		public DialogEkarteInquiry(int pet_id, DataRow row)
		{
			this.Load += new EventHandler(this.DialogEkarteInquiry_Load);
			this.Shown += new EventHandler(this.DialogEkarteInquiry_Shown);
			this.pet_id = -1;
			this.inquiry_row = null;
			InitializeComponent();
			this.pet_id = pet_id;
			this.inquiry_row = row;
		}

		private void DialogEkarteInquiry_Shown(object sender, EventArgs e)
		{
			// Putting focus on btn_dummy leaves the text box and real buttons unfocused when the
			// dialog opens.
			this.btn_dummy.Focus();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			// When the form is shown with ShowDialog, setting DialogResult is enough to close it;
			// no Close call is made.
			base.DialogResult = DialogResult.Cancel;
		}

		private void btn_template_Paint(object sender, PaintEventArgs e)
		{
			// Runs after the button paints itself, so this black text in the button's font is
			// drawn at (3,2) on top of the normal face and any Text the button has.
			e.Graphics.DrawString((string)global::g.kk.ayxd(), this.btn_template.Font, Brushes.Black, new Point(3, 2));
		}
	}

}
