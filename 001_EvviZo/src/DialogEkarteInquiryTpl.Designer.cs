using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using LibGlobal = w.ac;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogEkarteInquiryTpl : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_paste")]
		private Button _btn_paste;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("tbx_tpl")]
		private TextBox _tbx_tpl;

		[AccessedThroughProperty("c1fg_title")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_title;

		[AccessedThroughProperty("lbl_warn")]
		private Label _lbl_warn;

		private System.Data.DataTable _templateTable;

		internal string ResultText;

		private TextBox _displayTextBox;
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

		internal virtual Button btn_paste
		{
			get
			{
				Button button = this._btn_paste;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_paste_Click);
				if (this._btn_paste != null)
				{
					this._btn_paste.Click -= handler;
				}
				this._btn_paste = value;
				if (this._btn_paste != null)
				{
					this._btn_paste.Click += handler;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				Button button = this._btn_cancel;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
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

		internal virtual Panel Panel2
		{
			get
			{
				Panel panel = this._Panel2;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel2 = value;
			}
		}

		internal virtual TextBox tbx_tpl
		{
			get
			{
				TextBox textBox = this._tbx_tpl;
				return textBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_tpl = value;
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_title
		{
			get
			{
				C1.Win.C1FlexGrid.C1FlexGrid grid = this._c1fg_title;
				return grid;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler doubleClickHandler = new EventHandler(this.c1fg_title_DoubleClick);
				EventHandler selChangeHandler = new EventHandler(this.c1fg_title_SelChange);
				if (this._c1fg_title != null)
				{
					this._c1fg_title.DoubleClick -= doubleClickHandler;
					this._c1fg_title.SelChange -= selChangeHandler;
				}
				this._c1fg_title = value;
				if (this._c1fg_title != null)
				{
					this._c1fg_title.DoubleClick += doubleClickHandler;
					this._c1fg_title.SelChange += selChangeHandler;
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

		public DialogEkarteInquiryTpl(TextBox tbx_disp)
		{
			Load += new EventHandler(this.DialogEkarteInquiryTpl_Load);
			Shown += new EventHandler(this.DialogEkarteInquiryTpl_Shown);
			_templateTable = new System.Data.DataTable();
			ResultText = "";
			_displayTextBox = null;
			this.InitializeComponent();
			_displayTextBox = tbx_disp;
		}

		private void DialogEkarteInquiryTpl_Load(object sender, EventArgs e)
		{
			StartPosition = FormStartPosition.Manual;
			DialogEkarteInquiryTpl dialog = this;
			int ownerRight = Owner.Right;
			Point location;
			int left = checked(ownerRight - (Owner.Size.Width - Owner.ClientSize.Width) / 2);
			location = new Point(checked(left - (Size.Width - ClientSize.Width) / 2 + 1), this.Owner.Top);
			dialog.Location = location;
			this.InitializeGrid();
			System.Data.SqlClient.SqlDataAdapter sqlDataAdapter = new System.Data.SqlClient.SqlDataAdapter(("SELECT 'custom_' + cast(id as varchar), cast(name + '(' + comment + ')' as varchar), fixed_phrase, target_sentence FROM m_dic_custom WHERE flag_del = 0 AND word_cat = " + LibGlobal.EformTemplateWordCat + " ORDER BY id"), LibGlobal.SqlConn);
			try
			{
				sqlDataAdapter.Fill(_templateTable);
			}
			finally
			{
				if (sqlDataAdapter != null)
				{
					((IDisposable)sqlDataAdapter).Dispose();
				}
			}
			this.ShowTemplateTitles();
		}

		private void btn_paste_Click(object sender, EventArgs e)
		{
			ResultText = _displayTextBox.Text;
			base.DialogResult = DialogResult.OK;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			base.DialogResult = DialogResult.Cancel;
		}
	}
}
