/*
 * Lets the user edit a text in a rich text box and returns it through result_value. The
 * constructor stores the input text, Load copies it into the box, and OK copies the box back
 * before closing with DialogResult.OK. After Cancel, result_value still holds the input text.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated]
	public class DialogEkarteSchemaTextEdit : Form
	{
		private IContainer components;

		[AccessedThroughProperty("btn_ok")]
		private Button _ok;

		[AccessedThroughProperty("btn_cancel")]
		private Button _cancel;

		[AccessedThroughProperty("rtbx_edittext")]
		private RichTextBox _edittext;

		/// <summary>
		/// Holds the input text until Load, and the edited text once OK is clicked.
		/// </summary>
		internal string result_value;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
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

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			btn_ok = new Button();
			btn_cancel = new Button();
			rtbx_edittext = new RichTextBox();
			SuspendLayout();
			_ok.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
			_ok.Font = new Font("ＭＳ Ｐゴシック", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			_ok.Location = new Point(282, 260);
			_ok.Name = "btn_ok";
			_ok.Size = new Size(67, 23);
			_ok.TabIndex = 0;
			_ok.Text = "OK";
			_cancel.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
			_cancel.DialogResult = DialogResult.Cancel;
			_cancel.Font = new Font("ＭＳ Ｐゴシック", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			_cancel.Location = new Point(355, 260);
			_cancel.Name = "btn_cancel";
			_cancel.Size = new Size(67, 23);
			_cancel.TabIndex = 1;
			_cancel.Text = "キャンセル";
			_edittext.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
			_edittext.ImeMode = ImeMode.Hiragana;
			_edittext.Location = new Point(13, 13);
			_edittext.Name = "rtbx_edittext";
			_edittext.Size = new Size(409, 240);
			_edittext.TabIndex = 2;
			_edittext.Text = "";
			AutoScaleMode = AutoScaleMode.None;
			base.ClientSize = new Size(434, 292);
			Controls.Add(_edittext);
			Controls.Add(_cancel);
			Controls.Add(_ok);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			base.Name = "dialogdiagwait";
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.CenterParent;
			base.Text = "文章ひな型の編集";
			ResumeLayout(false);
		}

		internal virtual Button btn_ok
		{
			get
			{
				return _ok;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Moves the click handler from the old button to the new one, so
				// InitializeComponent's assignment through this property is what wires
				// btn_ok_Click.
				EventHandler value2 = btn_ok_Click;
				if (_ok != null)
				{
					_ok.Click -= value2;
				}
				_ok = value;
				if (_ok != null)
				{
					_ok.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				return _cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_cancel_Click;
				if (_cancel != null)
				{
					_cancel.Click -= value2;
				}
				_cancel = value;
				if (_cancel != null)
				{
					_cancel.Click += value2;
				}
			}
		}

		internal virtual RichTextBox rtbx_edittext
		{
			get
			{
				return _edittext;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_edittext = value;
			}
		}

		public DialogEkarteSchemaTextEdit(string edittxt)
			: base()
		{
			Load += DialogEkarteSchemaTextEdit_Load;
			result_value = "";
			InitializeComponent();
			// The box is filled later, in Load, from this value.
			result_value = edittxt;
		}

		private void DialogEkarteSchemaTextEdit_Load(object sender, EventArgs e)
		{
			rtbx_edittext.Text = result_value;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// Read before DialogResult is set, because setting it closes a modal dialog.
			result_value = rtbx_edittext.Text;
			DialogResult = DialogResult.OK;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}
	}
}
