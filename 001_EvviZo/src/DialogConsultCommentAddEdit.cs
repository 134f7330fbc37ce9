/*
 * A dialog for adding or editing a consultation comment for one pet. The first constructor opens
 * it in add mode for a comment date and pet id; the second opens it in edit mode from a
 * DataSet_ConsultCommet and takes the date from it. The add and edit buttons each ask for
 * confirmation, then set is_registered or is_edited, call StoreInput and close; cancel closes with
 * both flags false. UpdateLastDoButton runs a query built from the pet id and comment date and
 * enables tbx_last_do only when it returns a row, keeping the text in m_last_comment. Four text
 * boxes share one set of mouse move, up and down handlers, each with its own click handler.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogConsultCommentAddEdit : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Same disposal order as the other designer forms: components are disposed only when
		/// disposing is true, and base.Dispose always runs in finally.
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
		/// Moves the KeyPress subscription to the new combo box so only the control the property
		/// holds keeps the handler. The delegate built here equals the one added earlier, which is
		/// what lets -= remove it.
		/// </summary>
		internal virtual global::System.Windows.Forms.ComboBox cbbx_subject
		{
			get
			{
				return this._cbbx_subject;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.cbbx_subject_KeyPress);
				if (this._cbbx_subject != null)
				{
					this._cbbx_subject.KeyPress -= value2;
				}
				this._cbbx_subject = value;
				if (this._cbbx_subject != null)
				{
					this._cbbx_subject.KeyPress += value2;
				}
			}
		}

		internal virtual global::System.Windows.Forms.CheckBox cbx_op
		{
			get
			{
				return this._cbx_op;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_op = value;
			}
		}

		internal virtual global::System.Windows.Forms.CheckBox cbx_anesthesia
		{
			get
			{
				return this._cbx_anesthesia;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_anesthesia = value;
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
		/// Same swap, applied to tbx_anamnesis's KeyPress handler.
		/// </summary>
		internal virtual global::System.Windows.Forms.TextBox tbx_anamnesis
		{
			get
			{
				return this._tbx_anamnesis;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.tbx_anamnesis_KeyPress);
				if (this._tbx_anamnesis != null)
				{
					this._tbx_anamnesis.KeyPress -= value2;
				}
				this._tbx_anamnesis = value;
				if (this._tbx_anamnesis != null)
				{
					this._tbx_anamnesis.KeyPress += value2;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox tbx_comment
		{
			get
			{
				return this._tbx_comment;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_comment = value;
			}
		}

		internal virtual global::System.Windows.Forms.CheckBox cbx_update_lastvisit
		{
			get
			{
				return this._cbx_update_lastvisit;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._cbx_update_lastvisit = value;
			}
		}

		/// <summary>
		/// Button setters re-point Click the same way; btn_add, btn_edit and btn_cancel each call
		/// their own handler.
		/// </summary>
		internal virtual global::System.Windows.Forms.Button btn_add
		{
			get
			{
				return this._btn_add;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_add_Click);
				if (this._btn_add != null)
				{
					this._btn_add.Click -= value2;
				}
				this._btn_add = value;
				if (this._btn_add != null)
				{
					this._btn_add.Click += value2;
				}
			}
		}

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

		internal virtual global::System.Windows.Forms.Button btn_edit
		{
			get
			{
				return this._btn_edit;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_edit_Click);
				if (this._btn_edit != null)
				{
					this._btn_edit.Click -= value2;
				}
				this._btn_edit = value;
				if (this._btn_edit != null)
				{
					this._btn_edit.Click += value2;
				}
			}
		}

		internal virtual global::System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				return this._GroupBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}
		}

		/// <summary>
		/// Wires four mouse events. MouseClick goes to this box's own handler, while MouseMove,
		/// MouseUp and MouseDown go to tbx_MouseMove, tbx_MouseUp and tbx_MouseDown, which
		/// tbx_paste, tbx_undo and tbx_last_do share. All four handlers leave the old box before
		/// the new one gets them, so swapping boxes never attaches a handler twice.
		/// </summary>
		internal virtual global::System.Windows.Forms.TextBox tbx_copy
		{
			get
			{
				return this._tbx_copy;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = new MouseEventHandler(this.tbx_copy_MouseClick);
				MouseEventHandler value3 = new MouseEventHandler(this.tbx_MouseMove);
				MouseEventHandler value4 = new MouseEventHandler(this.tbx_MouseUp);
				MouseEventHandler value5 = new MouseEventHandler(this.tbx_MouseDown);
				if (this._tbx_copy != null)
				{
					this._tbx_copy.MouseClick -= value2;
					this._tbx_copy.MouseMove -= value3;
					this._tbx_copy.MouseUp -= value4;
					this._tbx_copy.MouseDown -= value5;
				}
				this._tbx_copy = value;
				if (this._tbx_copy != null)
				{
					this._tbx_copy.MouseClick += value2;
					this._tbx_copy.MouseMove += value3;
					this._tbx_copy.MouseUp += value4;
					this._tbx_copy.MouseDown += value5;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox tbx_paste
		{
			get
			{
				return this._tbx_paste;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = new MouseEventHandler(this.tbx_paste_MouseClick);
				MouseEventHandler value3 = new MouseEventHandler(this.tbx_MouseMove);
				MouseEventHandler value4 = new MouseEventHandler(this.tbx_MouseUp);
				MouseEventHandler value5 = new MouseEventHandler(this.tbx_MouseDown);
				if (this._tbx_paste != null)
				{
					this._tbx_paste.MouseClick -= value2;
					this._tbx_paste.MouseMove -= value3;
					this._tbx_paste.MouseUp -= value4;
					this._tbx_paste.MouseDown -= value5;
				}
				this._tbx_paste = value;
				if (this._tbx_paste != null)
				{
					this._tbx_paste.MouseClick += value2;
					this._tbx_paste.MouseMove += value3;
					this._tbx_paste.MouseUp += value4;
					this._tbx_paste.MouseDown += value5;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox tbx_undo
		{
			get
			{
				return this._tbx_undo;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = new MouseEventHandler(this.tbx_undo_MouseClick);
				MouseEventHandler value3 = new MouseEventHandler(this.tbx_MouseMove);
				MouseEventHandler value4 = new MouseEventHandler(this.tbx_MouseUp);
				MouseEventHandler value5 = new MouseEventHandler(this.tbx_MouseDown);
				if (this._tbx_undo != null)
				{
					this._tbx_undo.MouseClick -= value2;
					this._tbx_undo.MouseMove -= value3;
					this._tbx_undo.MouseUp -= value4;
					this._tbx_undo.MouseDown -= value5;
				}
				this._tbx_undo = value;
				if (this._tbx_undo != null)
				{
					this._tbx_undo.MouseClick += value2;
					this._tbx_undo.MouseMove += value3;
					this._tbx_undo.MouseUp += value4;
					this._tbx_undo.MouseDown += value5;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox tbx_last_do
		{
			get
			{
				return this._tbx_last_do;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = new MouseEventHandler(this.tbx_last_do_MouseClick);
				MouseEventHandler value3 = new MouseEventHandler(this.tbx_MouseMove);
				MouseEventHandler value4 = new MouseEventHandler(this.tbx_MouseUp);
				MouseEventHandler value5 = new MouseEventHandler(this.tbx_MouseDown);
				if (this._tbx_last_do != null)
				{
					this._tbx_last_do.MouseClick -= value2;
					this._tbx_last_do.MouseMove -= value3;
					this._tbx_last_do.MouseUp -= value4;
					this._tbx_last_do.MouseDown -= value5;
				}
				this._tbx_last_do = value;
				if (this._tbx_last_do != null)
				{
					this._tbx_last_do.MouseClick += value2;
					this._tbx_last_do.MouseMove += value3;
					this._tbx_last_do.MouseUp += value4;
					this._tbx_last_do.MouseDown += value5;
				}
			}
		}

		/// <summary>
		/// Field defaults run first, then InitializeComponent, then the add-mode values: m_mode is
		/// set to MODE_ADD twice and m_pet_id goes from -1 to pet_id. Load and Shown are hooked
		/// before the controls exist but fire only once the form is shown. An empty comment_date
		/// later makes UpdateLastDoButton disable tbx_last_do without querying.
		/// </summary>
		public DialogConsultCommentAddEdit(string comment_date, int pet_id)
		{
			base.Load += new EventHandler(this.DialogConsultCommentAddEdit_Load);
			base.Shown += new EventHandler(this.DialogConsultCommentAddEdit_Shown);
			this.is_registered = false;
			this.is_edited = false;
			this.m_comment_date = "";
			this.m_mode = DialogConsultCommentAddEdit.MODE_ADD;
			this.m_pet_id = -1;
			this.m_last_comment = "";
			this.InitializeComponent();
			this.Text = Conversions.ToString(StringTable.CommentAddTitle());
			this.m_comment_date = comment_date;
			this.m_mode = DialogConsultCommentAddEdit.MODE_ADD;
			this.m_pet_id = pet_id;
		}

		/// <summary>
		/// Edit mode keeps the passed dataset in co_ds and reads its comment_date at once. The
		/// title comes from StringTable.CommentEditTitle instead of the add title.
		/// </summary>
		public DialogConsultCommentAddEdit(DataSet_ConsultCommet co_dataset, int pet_id)
		{
			base.Load += new EventHandler(this.DialogConsultCommentAddEdit_Load);
			base.Shown += new EventHandler(this.DialogConsultCommentAddEdit_Shown);
			this.is_registered = false;
			this.is_edited = false;
			this.m_comment_date = "";
			this.m_mode = DialogConsultCommentAddEdit.MODE_ADD;
			this.m_pet_id = -1;
			this.m_last_comment = "";
			this.InitializeComponent();
			this.Text = Conversions.ToString(StringTable.CommentEditTitle());
			this.m_comment_date = co_dataset.comment_date;
			this.co_ds = co_dataset;
			this.m_mode = DialogConsultCommentAddEdit.MODE_EDIT;
			this.m_pet_id = pet_id;
		}

		/// <summary>
		/// Asks first, with Button2 as the default, so pressing Enter answers No; only Yes
		/// continues. co_ds is reset to its default before StoreInput runs, so it no longer holds
		/// an earlier value at that point. is_registered is set before Close, so it is already true
		/// once the dialog returns.
		/// </summary>
		private void btn_add_Click(object b, EventArgs d)
		{
			if (MessageBox.Show(Conversions.ToString(StringTable.CommentAddConfirm()), Conversions.ToString(StringTable.ConfirmCaption()), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
			{
				this.is_registered = true;
				this.co_ds = default(DataSet_ConsultCommet);
				this.StoreInput();
				this.Close();
			}
		}

		/// <summary>
		/// Same confirmation as add, but co_ds still holds the dataset given to the edit
		/// constructor when StoreInput runs. is_edited, not is_registered, marks the outcome.
		/// </summary>
		private void btn_edit_Click(object b, EventArgs d)
		{
			if (MessageBox.Show(Conversions.ToString(StringTable.CommentEditConfirm()), Conversions.ToString(StringTable.ConfirmCaption()), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) == DialogResult.Yes)
			{
				this.is_edited = true;
				this.StoreInput();
				this.Close();
			}
		}

		/// <summary>
		/// Closes without touching either flag, so both remain false for the caller to read.
		/// </summary>
		private void btn_cancel_Click(object b, EventArgs d)
		{
			this.Close();
		}

		private void DialogConsultCommentAddEdit_Shown(object b, EventArgs d)
		{
		}

		/// <summary>
		/// Enables tbx_last_do, with a hand cursor, only when a query for this pet and comment date
		/// returns at least one row; otherwise it is disabled with the default cursor. With no
		/// comment date the method returns early and never touches the database.
		/// </summary>
		private void UpdateLastDoButton()
		{
			if (Operators.CompareString(this.m_comment_date, "", false) == 0)
			{
				this.tbx_last_do.Enabled = false;
				this.tbx_last_do.Cursor = Cursors.Default;
				return;
			}
			DataTable dt = new DataTable();
			try
			{
				// The query text is joined from StringTable fragments, the two table names, the
				// pet id and the date. Single quotes in the date are doubled, so a value a'b goes
				// in as a''b and stays inside its string literal. A pet id of 42 is inserted as
				// the text 42.
				string sql = Conversions.ToString(StringTable.LastCommentSql1()) + DbCommon.TBL_COMMENT + Conversions.ToString(StringTable.LastCommentSql2()) + DbCommon.TBL_CONSULT_HISTORY + Conversions.ToString(StringTable.LastCommentSql3()) + Conversions.ToString(this.m_pet_id) + Conversions.ToString(StringTable.LastCommentSql4()) + this.m_comment_date.Replace("'", "''") + Conversions.ToString(StringTable.LastCommentSql5());
				SqlDataAdapter adapter = new SqlDataAdapter(sql, DbCommon.ConnectionString);
				adapter.Fill(dt);
			}
			catch (Exception ex)
			{
				// Any failure, from connecting to filling, is swallowed: the project error is set
				// and cleared at once. Control then falls through to the row check below, so with
				// no rows tbx_last_do ends disabled, the same as when nothing matched.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			if (dt.Rows.Count > 0)
			{
				this.tbx_last_do.Enabled = true;
				this.tbx_last_do.Cursor = Cursors.Hand;
				// Only the first row is read, so if the query returns several, the query's own
				// ordering decides which comment ends up in m_last_comment.
				this.m_last_comment = Conversions.ToString(dt.Rows[0][Conversions.ToString(StringTable.LastCommentColumn())]);
				return;
			}
			this.tbx_last_do.Enabled = false;
			this.tbx_last_do.Cursor = Cursors.Default;
		}

		private global::System.ComponentModel.IContainer components;

		private global::System.Windows.Forms.Label _Label1;

		private global::System.Windows.Forms.ComboBox _cbbx_subject;

		private global::System.Windows.Forms.CheckBox _cbx_op;

		private global::System.Windows.Forms.CheckBox _cbx_anesthesia;

		private global::System.Windows.Forms.Label _Label2;

		private global::System.Windows.Forms.TextBox _tbx_anamnesis;

		private global::System.Windows.Forms.TextBox _tbx_comment;

		private global::System.Windows.Forms.CheckBox _cbx_update_lastvisit;

		private global::System.Windows.Forms.Button _btn_add;

		private global::System.Windows.Forms.Button _btn_cancel;

		private global::System.Windows.Forms.Button _btn_edit;

		private global::System.Windows.Forms.GroupBox _GroupBox1;

		private global::System.Windows.Forms.TextBox _tbx_copy;

		private global::System.Windows.Forms.TextBox _tbx_paste;

		private global::System.Windows.Forms.TextBox _tbx_undo;

		private global::System.Windows.Forms.TextBox _tbx_last_do;

		/// <summary>
		/// Outcome flags for code holding the form: is_registered after a confirmed add, is_edited
		/// after a confirmed edit, both false after cancel or any other close.
		/// </summary>
		public bool is_registered;

		public bool is_edited;

		/// <summary>
		/// Holds the dataset passed in edit mode; an add resets it to its default value before
		/// StoreInput.
		/// </summary>
		public DataSet_ConsultCommet co_ds;

		private string m_comment_date;

		/// <summary>
		/// MODE_ADD (0) or MODE_EDIT (1), fixed by whichever constructor ran.
		/// </summary>
		private int m_mode;

		private static readonly int MODE_ADD = 0;

		private int m_pet_id;

		private static readonly int MODE_EDIT = 1;

		/// <summary>
		/// Comment text read by UpdateLastDoButton; it stays empty until a query returns a row.
		/// </summary>
		private string m_last_comment;

		/// <summary>
		/// Win32 HideCaret from user32, which hides the text caret of the window with handle hwnd
		/// and returns false on failure. SetLastError lets Marshal.GetLastWin32Error report the
		/// cause.
		/// </summary>
		[global::System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "HideCaret", ExactSpelling = true, CharSet = global::System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
		public static extern bool HideCaret(global::System.IntPtr hwnd);
	}
}
