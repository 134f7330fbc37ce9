/*
 * Shows a modal prompt built from a current version string, a new version string and a list of
 * change lines passed to the constructor, and reports the user's choice as DialogResult.OK or
 * Cancel. The constructor subscribes Load and Shown before storing those values. Both events fire
 * only after construction has finished, so their handlers run after the values are in place.
 * Clicking the update-contents label hands a path from w.ac to Process.Start without closing the
 * dialog. Control properties re-attach Click or MouseClick handlers whenever a button or that
 * label is replaced.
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
using mcs = global::w.ac;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogUpdateFileInfo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Holds non-control designer components and is disposed with the form when present.
		/// </summary>
		private IContainer components;
		private System.Windows.Forms.Panel _pnl_btns;
		private System.Windows.Forms.Button _btn_cancel;
		private System.Windows.Forms.Button _btn_ok;
		private System.Windows.Forms.Label _lbl_ver_cap;
		private System.Windows.Forms.Label _lbl_ver;
		private System.Windows.Forms.Label _lbl_msg;
		private System.Windows.Forms.PictureBox _pbx_icon;
		/// <summary>
		/// Unlike the OK and Cancel buttons, its setter attaches no handler, so clicks on it reach
		/// no code in this form.
		/// </summary>
		private System.Windows.Forms.Button _btn_dummy;
		private System.Windows.Forms.Label _Label2;
		private System.Windows.Forms.Label _Label3;
		private System.Windows.Forms.Label _Label4;
		private System.Windows.Forms.Label _Label5;
		private System.Windows.Forms.Label _Label6;
		private System.Windows.Forms.GroupBox _GroupBox1;
		private System.Windows.Forms.Panel _pnl_changes;
		private System.Windows.Forms.Label _lbl_line4;
		private System.Windows.Forms.Label _lbl_line3;
		private System.Windows.Forms.Label _lbl_line2;
		private System.Windows.Forms.Label _lbl_line1;
		private System.Windows.Forms.Label _Label1;
		private System.Windows.Forms.Label _Label7;
		private System.Windows.Forms.Label _lbl_disp_update_contents;
		private System.Windows.Forms.Panel _pnl_msg_btn_info;
		private System.Windows.Forms.Label _Label9;
		private System.Windows.Forms.Label _Label8;
		/// <summary>
		/// These start as empty strings and are then overwritten with the constructor arguments; a
		/// null argument replaces the empty default with null.
		/// </summary>
		private string _cur_version;
		private string _new_version;
		/// <summary>
		/// Holds the caller's list object itself, so changes the caller makes after construction
		/// are visible here; a null list is accepted without a check.
		/// </summary>
		private List<string> _update_chg_ls;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// The finally block guarantees base.Dispose runs even if the container's Dispose
			// throws.
			try
			{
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

		public DialogUpdateFileInfo(string ver_cur, string ver_new, List<string> chg_ls)
		{
			this.Load += new System.EventHandler(this.DialogUpdateFileInfo_Load);
			this.Shown += new System.EventHandler(this.DialogUpdateFileInfo_Shown);
			// These are set before InitializeComponent and overwritten only after it, so any code
			// reached during InitializeComponent sees empty strings, not the caller's versions.
			this._cur_version = "";
			this._new_version = "";
			this.InitializeComponent();
			this._cur_version = ver_cur;
			this._new_version = ver_new;
			// The change list is stored last; until this line the field is null.
			this._update_chg_ls = chg_ls;
		}

		internal virtual System.Windows.Forms.Panel pnl_btns
		{
			get
			{
				return this._pnl_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_btns = value;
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
				// A delegate to the same method compares equal, so removing it from the old button
				// undoes the subscription made by an earlier assignment.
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

		internal virtual System.Windows.Forms.Button btn_ok
		{
			get
			{
				return this._btn_ok;
			}
			// Synchronized locks the form instance for the setter, so the detach-and-attach
			// sequence is not interleaved with another assignment.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new System.EventHandler(this.btn_ok_Click);
				System.Windows.Forms.Button expr_18 = this._btn_ok;
				if (expr_18 != null)
				{
					expr_18.Click -= value2;
				}
				// Assigning null detaches from the previous button and leaves nothing attached.
				this._btn_ok = value;
				expr_18 = this._btn_ok;
				if (expr_18 != null)
				{
					expr_18.Click += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.Label lbl_ver_cap
		{
			get
			{
				return this._lbl_ver_cap;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_ver_cap = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_ver
		{
			get
			{
				return this._lbl_ver;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_ver = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_msg
		{
			get
			{
				return this._lbl_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg = value;
			}

		}

		internal virtual System.Windows.Forms.PictureBox pbx_icon
		{
			get
			{
				return this._pbx_icon;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pbx_icon = value;
			}

		}

		internal virtual System.Windows.Forms.Button btn_dummy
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

		internal virtual System.Windows.Forms.Label Label5
		{
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}

		}

		internal virtual System.Windows.Forms.Label Label6
		{
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}

		}

		internal virtual System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				return this._GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}

		}

		internal virtual System.Windows.Forms.Panel pnl_changes
		{
			get
			{
				return this._pnl_changes;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_changes = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_line4
		{
			get
			{
				return this._lbl_line4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_line4 = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_line3
		{
			get
			{
				return this._lbl_line3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_line3 = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_line2
		{
			get
			{
				return this._lbl_line2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_line2 = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_line1
		{
			get
			{
				return this._lbl_line1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_line1 = value;
			}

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

		internal virtual System.Windows.Forms.Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}

		}

		internal virtual System.Windows.Forms.Label lbl_disp_update_contents
		{
			get
			{
				return this._lbl_disp_update_contents;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The label uses MouseClick rather than Click, so the handler receives
				// MouseEventArgs, which carry the button and position.
				MouseEventHandler value2 = new System.Windows.Forms.MouseEventHandler(this.lbl_disp_update_contents_MouseClick);
				System.Windows.Forms.Label expr_18 = this._lbl_disp_update_contents;
				if (expr_18 != null)
				{
					expr_18.MouseClick -= value2;
				}
				// The swap order matches the buttons: detach from the old label, store the new
				// one, then attach if it is not null.
				this._lbl_disp_update_contents = value;
				expr_18 = this._lbl_disp_update_contents;
				if (expr_18 != null)
				{
					expr_18.MouseClick += value2;
				}
			}

		}

		internal virtual System.Windows.Forms.Panel pnl_msg_btn_info
		{
			get
			{
				return this._pnl_msg_btn_info;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_msg_btn_info = value;
			}

		}

		internal virtual System.Windows.Forms.Label Label9
		{
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}

		}

		internal virtual System.Windows.Forms.Label Label8
		{
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}

		}

		/// <summary>
		/// Setting DialogResult before Close makes ShowDialog return OK.
		/// </summary>
		private void btn_ok_Click(object sender, System.EventArgs e)
		{
			base.DialogResult = System.Windows.Forms.DialogResult.OK;
			base.Close();
		}

		private void btn_cancel_Click(object sender, System.EventArgs e)
		{
			// Cancel is the result ShowDialog returns when this button is used.
			base.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			base.Close();
		}

		private void lbl_disp_update_contents_MouseClick(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// The click neither closes the dialog nor sets DialogResult, so OK or Cancel can still
			// be chosen afterwards. Any exception from Process.Start, such as Win32Exception when
			// the path cannot be opened, propagates out of this handler.
			Process.Start(mcs.PERTABLE_INSTALLER_RDS_PATH);
		}
	}
}
