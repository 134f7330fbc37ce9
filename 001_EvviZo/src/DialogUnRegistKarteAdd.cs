/*
 * Collects a pet name, a kind from a combo box and a customer's first and family names in a modal
 * form, and reports the outcome through DialogResult. Edits in either customer-name box refresh a
 * size-warning label from is_validated_custname. The OK handler will not close the form while that
 * label or the pet-name warning label is visible, and blinks the visible ones instead. Control
 * properties detach and re-attach their event handlers whenever a control is assigned, so the
 * handlers follow whichever control the property currently holds.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using w;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogUnRegistKarteAdd : System.Windows.Forms.Form
	{
		/// <summary>
		/// Holds designer components that are not child controls; Dispose releases it only when it
		/// was ever created.
		/// </summary>
		private IContainer components;
		private System.Windows.Forms.Label _Label1;
		private System.Windows.Forms.Button _btn_ok;
		private System.Windows.Forms.Button _btn_cancel;
		private System.Windows.Forms.Label _Label2;
		private System.Windows.Forms.Label _Label3;
		private System.Windows.Forms.Label _Label4;
		private System.Windows.Forms.TextBox _tbx_pet_name;
		private System.Windows.Forms.ComboBox _cbbx_kind;
		private System.Windows.Forms.Panel _Panel1;
		/// <summary>
		/// The Visible state of this label and of lbl_warn_custnamesize is the only validation
		/// state btn_ok_Click reads; no separate flag exists.
		/// </summary>
		private System.Windows.Forms.Label _lbl_warn_petnamesize;
		private System.Windows.Forms.Label _lbl_warn_custnamesize;
		private System.Windows.Forms.TextBox _tbx_custname_first;
		private System.Windows.Forms.TextBox _tbx_custname_family;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// base.Dispose sits in finally so the form's own handle and controls are released even
			// if disposing the container throws.
			try
			{
				// The container is disposed only on an explicit Dispose (disposing true), never
				// from the finalizer path.
				bool flag = disposing && this.components != null;
				if (flag)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		public DialogUnRegistKarteAdd()
		{
			// Load is raised by the form itself, so it is wired here directly rather than through
			// a control property.
			this.Load += new System.EventHandler(this.DialogUnRegistKarteAdd_Load);
			this.InitializeComponent();
		}


		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}

		}

		internal virtual System.Windows.Forms.Button btn_ok
		{
			get
			{
				return this._btn_ok;
			}
			// Synchronized makes the setter lock the form instance, so two concurrent assignments
			// cannot interleave the detach and attach steps.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new delegate for the same target and method compares equal to the one added
				// earlier, so the -= below removes the earlier subscription.
				EventHandler value2 = new System.EventHandler(this.btn_ok_Click);
				System.Windows.Forms.Button expr_18 = this._btn_ok;
				if (expr_18 != null)
				{
					expr_18.Click -= value2;
				}
				// Assigning null detaches from the old button and attaches nothing.
				this._btn_ok = value;
				expr_18 = this._btn_ok;
				if (expr_18 != null)
				{
					expr_18.Click += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new System.EventHandler(this.btn_cancel_Click);
				System.Windows.Forms.Button expr_18 = this._btn_cancel;
				if (expr_18 != null)
				{
					expr_18.Click -= value2;
				}
				this._btn_cancel = value;
				expr_18 = this._btn_cancel;
				if (expr_18 != null)
				{
					expr_18.Click += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}

		}

		internal virtual System.Windows.Forms.Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}

		}

		internal virtual System.Windows.Forms.Label Label4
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

		internal virtual System.Windows.Forms.TextBox tbx_pet_name
		{
			get
			{
				return this._tbx_pet_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The same detach-then-attach pattern means a replaced pet-name box stops raising
				// tbx_pet_name_TextChanged.
				EventHandler value2 = new System.EventHandler(this.tbx_pet_name_TextChanged);
				System.Windows.Forms.TextBox expr_18 = this._tbx_pet_name;
				if (expr_18 != null)
				{
					expr_18.TextChanged -= value2;
				}
				this._tbx_pet_name = value;
				expr_18 = this._tbx_pet_name;
				if (expr_18 != null)
				{
					expr_18.TextChanged += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.ComboBox cbbx_kind
		{
			get
			{
				return this._cbbx_kind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._cbbx_kind = value;
			}

		}

		internal virtual System.Windows.Forms.Panel Panel1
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

		internal virtual System.Windows.Forms.Label lbl_warn_petnamesize
		{
			get
			{
				return this._lbl_warn_petnamesize;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn_petnamesize = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_warn_custnamesize
		{
			get
			{
				return this._lbl_warn_custnamesize;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn_custnamesize = value;
			}

		}

		internal virtual System.Windows.Forms.TextBox tbx_custname_first
		{
			get
			{
				return this._tbx_custname_first;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both customer-name boxes share this handler, so an edit in either one
				// re-evaluates the single customer-name warning.
				EventHandler value2 = new System.EventHandler(this.tbx_custname_TextChanged);
				System.Windows.Forms.TextBox expr_18 = this._tbx_custname_first;
				if (expr_18 != null)
				{
					expr_18.TextChanged -= value2;
				}
				this._tbx_custname_first = value;
				expr_18 = this._tbx_custname_first;
				if (expr_18 != null)
				{
					expr_18.TextChanged += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.TextBox tbx_custname_family
		{
			get
			{
				return this._tbx_custname_family;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new System.EventHandler(this.tbx_custname_TextChanged);
				System.Windows.Forms.TextBox expr_18 = this._tbx_custname_family;
				if (expr_18 != null)
				{
					expr_18.TextChanged -= value2;
				}
				this._tbx_custname_family = value;
				expr_18 = this._tbx_custname_family;
				if (expr_18 != null)
				{
					expr_18.TextChanged += value2;
				}
			}

		}

		private void btn_ok_Click(object sender, System.EventArgs e)
		{
			// Collects every warning label that is currently showing, so that all of the problems
			// can be flagged at once.
			List<Label> list = new List<Label>();
			bool value = this.lbl_warn_custnamesize.Visible;
			if (value)
			{
				list.Add(this.lbl_warn_custnamesize);
			}
			value = this.lbl_warn_petnamesize.Visible;
			if (value)
			{
				list.Add(this.lbl_warn_petnamesize);
			}
			int count = list.Count;
			// With one or more warnings the dialog stays open and DialogResult is left unset; for
			// example, if both warnings show, BlinkLabel receives a two-item list.
			if (count > 0)
			{
				DlgAlertDialog.BlinkLabel(list);
			}
			else
			{
				// Setting DialogResult before Close makes ShowDialog return OK to the caller.
				base.DialogResult = System.Windows.Forms.DialogResult.OK;
				base.Close();
			}
		}

		private void btn_cancel_Click(object sender, System.EventArgs e)
		{
			// Cancel closes without looking at the warning labels, so invalid input never blocks
			// leaving the dialog.
			base.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			base.Close();
		}

		private void tbx_custname_TextChanged(object sender, System.EventArgs e)
		{
			// The label shows exactly when is_validated_custname returns false, and it reflects
			// the latest edit in either name box.
			this.lbl_warn_custnamesize.Visible = !this.is_validated_custname();
		}
	}
}
