/*
 * A confirmation dialog for deleting a consultation history entry, built around the consult date
 * passed to its constructor. Its yes and cancel buttons only set DialogResult to Yes or Cancel.
 * When the form is shown with ShowDialog, setting that property hides the form and makes
 * ShowDialog return the value, so no Close call is needed.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogConsultHistoryDelete : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Releases components only on an explicit dispose, and calls base.Dispose in finally so it
		/// runs even if that step throws.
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

		/// <summary>
		/// Moves the Click subscription to the new button: the old one is unhooked first, so a
		/// button is never wired twice, and assigning null simply detaches it.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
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

		/// <summary>
		/// m_consult_date starts as an empty string and is overwritten after InitializeComponent
		/// with the given value, null included. Load is hooked beforehand and fires only once the
		/// form is shown.
		/// </summary>
		public DialogConsultHistoryDelete(string consult_date)
		{
			base.Load += new global::System.EventHandler(this.DialogConsultHistoryDelete_Load);
			this.m_consult_date = "";
			this.InitializeComponent();
			this.m_consult_date = consult_date;
		}

		/// <summary>
		/// Unlike DialogCommon, this handler does not close the form; setting the result alone ends
		/// a modal session.
		/// </summary>
		private void btn_yes_Click(object b, global::System.EventArgs d)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.Yes;
		}

		/// <summary>
		/// Cancel is set explicitly; it is also the result a modal form returns when its window is
		/// closed some other way.
		/// </summary>
		private void btn_cancel_Click(object b, global::System.EventArgs d)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
		}

		private global::System.ComponentModel.IContainer components;

		/// <summary>
		/// The date this dialog asks about, exactly as passed in.
		/// </summary>
		private string m_consult_date;

		private global::System.Windows.Forms.Panel _Panel1;

		private global::System.Windows.Forms.Button _btn_cancel;

		private global::System.Windows.Forms.Button _btn_yes;

		private global::System.Windows.Forms.PictureBox _pbx_icon;

		private global::System.Windows.Forms.Label _lbl_msg;

		private global::System.Windows.Forms.Label _Label1;
	}
}
