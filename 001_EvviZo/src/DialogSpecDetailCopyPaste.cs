/*
 * A dialog form set up from a mode and a detail count, and optionally from a karte number,
 * customer and pet names, a diagnosis array and a same-karte flag. Each constructor first puts
 * default values in the fields, runs InitializeComponent, and then stores the caller's arguments.
 * The No button sets DialogResult.No and closes the form.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogSpecDetailCopyPaste : Form
	{
		/// <summary>
		/// Constants to compare the mode field with; the constructors store whatever int they are
		/// given without checking it against these values.
		/// </summary>
		private static readonly int MODE_COPY = 0;
		private static readonly int MODE_PASTE = 1;
		private static readonly int MODE_OTHER = -1;
		private int mode;
		private int detail_count;
		private string karte_no;
		private string custname;
		private string petname;
		/// <summary>
		/// Stays null when the two-argument constructor is used; only the seven-argument
		/// constructor assigns it.
		/// </summary>
		private string[] diagnosises;
		private bool is_same_karte_no;
		private Icon icon;
		private string message;
		public DialogSpecDetailCopyPaste(int mode, int detail_count) : base()
		{
			this.Load += DialogSpecDetailCopyPaste_Load;
			this.mode = 0;
			karte_no = "";
			custname = "";
			petname = "";
			is_same_karte_no = false;
			icon = SystemIcons.Asterisk;
			message = "";
			InitializeComponent();
			// Caller values are stored only after InitializeComponent returns, so while it runs
			// the fields still hold the defaults set above, such as mode 0.
			this.mode = mode;
			this.detail_count = detail_count;
		}

		public DialogSpecDetailCopyPaste(int mode, int detail_count, string karte_no, string custname, string petname, string[] diagnosises, bool is_same_karte_no) : base()
		{
			this.Load += DialogSpecDetailCopyPaste_Load;
			this.mode = 0;
			this.karte_no = "";
			this.custname = "";
			this.petname = "";
			this.is_same_karte_no = false;
			icon = SystemIcons.Asterisk;
			message = "";
			InitializeComponent();
			this.mode = mode;
			this.detail_count = detail_count;
			this.karte_no = karte_no;
			this.custname = custname;
			this.petname = petname;
			this.diagnosises = diagnosises;
			this.is_same_karte_no = is_same_karte_no;
		}

		private void btn_no_Click(object eventSender, EventArgs eventArgs)
		{
			{
				// 「いいえ」ボタン
				this.DialogResult = System.Windows.Forms.DialogResult.No;
				this.Close();
				// フォームを閉じる
			}
		}
	}
}
