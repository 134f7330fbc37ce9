/*
 * Modal dialog with five check boxes and OK and Cancel buttons. Each button sets the matching
 * DialogResult and closes the form, so a ShowDialog caller learns which one was pressed and can
 * then read the check boxes through the internal cbx1 to cbx5 properties. The button setters move
 * the Click subscription to whichever button is assigned.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogHospDepositAdd : Form
	{
		private IContainer components;
		private Panel _Panel1;
		private Button _btn_cancel;
		private Button _btn_ok;
		private CheckBox _cbx1;
		private CheckBox _cbx2;
		private CheckBox _cbx3;
		private CheckBox _cbx4;
		private CheckBox _cbx5;

		public DialogHospDepositAdd()
		{
			this.InitializeComponent();
		}

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even if releasing the container throws.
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

		internal virtual Panel Panel1
		{
			get { return this._Panel1; }
			set { this._Panel1 = value; }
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

		internal virtual Button btn_ok
		{
			get { return this._btn_ok; }
			set
			{
				// The old button is unhooked before the new one is hooked, so reassigning never
				// leaves a duplicate subscription.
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

		internal virtual CheckBox cbx1
		{
			get { return this._cbx1; }
			set { this._cbx1 = value; }
		}

		internal virtual CheckBox cbx2
		{
			get { return this._cbx2; }
			set { this._cbx2 = value; }
		}

		internal virtual CheckBox cbx3
		{
			get { return this._cbx3; }
			set { this._cbx3 = value; }
		}

		internal virtual CheckBox cbx4
		{
			get { return this._cbx4; }
			set { this._cbx4 = value; }
		}

		internal virtual CheckBox cbx5
		{
			get { return this._cbx5; }
			set { this._cbx5 = value; }
		}

		private void cance_button_Click(object sender, EventArgs e)
		{
			base.DialogResult = DialogResult.Cancel;
			base.Close();
		}

		private void ok_button_Click(object sender, EventArgs e)
		{
			// OK and Cancel differ only in the result they set. Neither reads the check boxes;
			// reading them is left to the caller after the dialog returns.
			base.DialogResult = DialogResult.OK;
			base.Close();
		}
	}
}
