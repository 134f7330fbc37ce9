using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogEkarteLock : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_close")]
		private Button _btn_close;

		[AccessedThroughProperty("lbl_msg2")]
		private Label _lbl_msg2;

		[AccessedThroughProperty("lbl_msg1")]
		private Label _lbl_msg1;

		[AccessedThroughProperty("pbx_icon")]
		private PictureBox _pbx_icon;

		[AccessedThroughProperty("pnl_closed")]
		private Panel _pnl_closed;

		[AccessedThroughProperty("lbl_open")]
		private LabelEx _lbl_open;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("pnl_opened")]
		private Panel _pnl_opened;

		[AccessedThroughProperty("lbl_close")]
		private LabelEx _lbl_close;

		[AccessedThroughProperty("gbx_deposit")]
		private GroupBox _gbx_deposit;

		[AccessedThroughProperty("btn_unlock")]
		private Button _btn_unlock;

		[AccessedThroughProperty("lbl_warn")]
		private Label _lbl_warn;

		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;

		private string _pcNickname;

		private string _petName;

		internal bool Unlocked;
		[DebuggerNonUserCode()]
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

		internal virtual Panel Panel1
		{
			get
			{
				Panel panel = this._Panel1;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		internal virtual Button btn_close
		{
			get
			{
				Button button = this._btn_close;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_close_Click);
				if (this._btn_close != null)
				{
					this._btn_close.Click -= handler;
				}
				this._btn_close = value;
				if (this._btn_close != null)
				{
					this._btn_close.Click += handler;
				}
			}
		}

		internal virtual Label lbl_msg2
		{
			get
			{
				Label label = this._lbl_msg2;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg2 = value;
			}
		}

		internal virtual Label lbl_msg1
		{
			get
			{
				Label label = this._lbl_msg1;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg1 = value;
			}
		}

		internal virtual PictureBox pbx_icon
		{
			get
			{
				PictureBox pictureBox = this._pbx_icon;
				return pictureBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pbx_icon = value;
			}
		}

		internal virtual Panel pnl_closed
		{
			get
			{
				Panel panel = this._pnl_closed;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_closed = value;
			}
		}

		internal virtual LabelEx lbl_open
		{
			get
			{
				LabelEx label = this._lbl_open;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.lbl_open_Click);
				if (this._lbl_open != null)
				{
					this._lbl_open.Click -= handler;
				}
				this._lbl_open = value;
				if (this._lbl_open != null)
				{
					this._lbl_open.Click += handler;
				}
			}
		}

		internal virtual Label Label2
		{
			get
			{
				Label label = this._Label2;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				GroupBox groupBox = this._GroupBox1;
				return groupBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}
		}

		internal virtual Panel pnl_opened
		{
			get
			{
				Panel panel = this._pnl_opened;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_opened = value;
			}
		}

		internal virtual LabelEx lbl_close
		{
			get
			{
				LabelEx label = this._lbl_close;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.lbl_close_Click);
				if (this._lbl_close != null)
				{
					this._lbl_close.Click -= handler;
				}
				this._lbl_close = value;
				if (this._lbl_close != null)
				{
					this._lbl_close.Click += handler;
				}
			}
		}

		internal virtual GroupBox gbx_deposit
		{
			get
			{
				GroupBox groupBox = this._gbx_deposit;
				return groupBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_deposit = value;
			}
		}

		internal virtual Button btn_unlock
		{
			get
			{
				Button button = this._btn_unlock;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_unlock_Click);
				if (this._btn_unlock != null)
				{
					this._btn_unlock.Click -= handler;
				}
				this._btn_unlock = value;
				if (this._btn_unlock != null)
				{
					this._btn_unlock.Click += handler;
				}
			}
		}

		internal virtual Label lbl_warn
		{
			get
			{
				Label label = this._lbl_warn;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_warn = value;
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				Button button = this._btn_dummy;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}

		public DialogEkarteLock(string pc_nickname, string pet_name)
		{
			base.Load += new EventHandler(DialogEkarteLock_Load);
			base.Shown += new EventHandler(DialogEkarteLock_Shown);
			Unlocked = false;
			this.InitializeComponent();
			_pcNickname = pc_nickname;
			_petName = pet_name;
			Height = 256;
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void btn_unlock_Click(object sender, EventArgs e)
		{
			if (MessageBox.Show("まだ未保存のデータがある場合は先に保存をしてください。お取り置きを継続する場合は、未保存データは破棄されます。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
			{
				Unlocked = true;
				Close();
			}
		}
	}
}
