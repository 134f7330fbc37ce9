/*
 * A Windows Forms dialog that keeps a DataRow handed in by its caller and closes with OK or Cancel
 * as its result. Each control sits in a private field behind an internal virtual property. The
 * setters of the three button properties move their event handlers from the old control to the new
 * one, so handlers follow whichever button is assigned. The constructor registers the Load
 * handler, runs InitializeComponent and only then stores the row. A manual button paints its own
 * caption, and appOpenPdf opens a named PDF from the manual directory after checking for a PDF
 * reader and for the file.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using Resources = EvviZo.My.Resources.Resources;
using Utility = w.EtcFunction;
using AppCommon = w.ac;
namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogSalesEditCerti_Old : System.Windows.Forms.Form
	{
		/// <summary>
		/// Container for designer components. Dispose releases it only when it is not null.
		/// </summary>
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The attribute ties each field to the property named in it. Code reaches the control
		/// through that property, and any event wiring lives in the property's setter.
		/// </summary>
		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("btn_ok")]
		private System.Windows.Forms.Button _btn_ok;
		[AccessedThroughProperty("pnl_edit")]
		private System.Windows.Forms.Panel _pnl_edit;
		[AccessedThroughProperty("FlowLayoutPanel1")]
		private System.Windows.Forms.FlowLayoutPanel _FlowLayoutPanel1;
		[AccessedThroughProperty("pnl_unpaid")]
		private System.Windows.Forms.Panel _pnl_unpaid;
		[AccessedThroughProperty("lbl_msg_unpaid2")]
		private System.Windows.Forms.Label _lbl_msg_unpaid2;
		[AccessedThroughProperty("lbl_msg_unpaid1")]
		private System.Windows.Forms.Label _lbl_msg_unpaid1;
		[AccessedThroughProperty("pnl_ins")]
		private System.Windows.Forms.Panel _pnl_ins;
		[AccessedThroughProperty("btn_pdf")]
		private System.Windows.Forms.Button _btn_pdf;
		[AccessedThroughProperty("lbl_msg_ins2")]
		private System.Windows.Forms.Label _lbl_msg_ins2;
		[AccessedThroughProperty("lbl_msg_ins1")]
		private System.Windows.Forms.Label _lbl_msg_ins1;
		[AccessedThroughProperty("pnl_pt")]
		private System.Windows.Forms.Panel _pnl_pt;
		[AccessedThroughProperty("GroupBox1")]
		private System.Windows.Forms.GroupBox _GroupBox1;
		[AccessedThroughProperty("Panel8")]
		private System.Windows.Forms.Panel _Panel8;
		[AccessedThroughProperty("Label14")]
		private System.Windows.Forms.Label _Label14;
		[AccessedThroughProperty("Label10")]
		private System.Windows.Forms.Label _Label10;
		[AccessedThroughProperty("lbl_pt_total_op_symbol")]
		private System.Windows.Forms.Label _lbl_pt_total_op_symbol;
		[AccessedThroughProperty("lbl_pt_total_val")]
		private System.Windows.Forms.Label _lbl_pt_total_val;
		[AccessedThroughProperty("Panel7")]
		private System.Windows.Forms.Panel _Panel7;
		[AccessedThroughProperty("Label9")]
		private System.Windows.Forms.Label _Label9;
		[AccessedThroughProperty("Label13")]
		private System.Windows.Forms.Label _Label13;
		[AccessedThroughProperty("lbl_pt_use_val")]
		private System.Windows.Forms.Label _lbl_pt_use_val;
		[AccessedThroughProperty("Panel6")]
		private System.Windows.Forms.Panel _Panel6;
		[AccessedThroughProperty("Label8")]
		private System.Windows.Forms.Label _Label8;
		[AccessedThroughProperty("Label12")]
		private System.Windows.Forms.Label _Label12;
		[AccessedThroughProperty("lbl_pt_service_val")]
		private System.Windows.Forms.Label _lbl_pt_service_val;
		[AccessedThroughProperty("Panel5")]
		private System.Windows.Forms.Panel _Panel5;
		[AccessedThroughProperty("Label7")]
		private System.Windows.Forms.Label _Label7;
		[AccessedThroughProperty("Label11")]
		private System.Windows.Forms.Label _Label11;
		[AccessedThroughProperty("lbl_pt_add_val")]
		private System.Windows.Forms.Label _lbl_pt_add_val;
		[AccessedThroughProperty("Label6")]
		private System.Windows.Forms.Label _Label6;
		[AccessedThroughProperty("lbl_msg_pt2")]
		private System.Windows.Forms.Label _lbl_msg_pt2;
		[AccessedThroughProperty("lbl_msg_pt1")]
		private System.Windows.Forms.Label _lbl_msg_pt1;
		[AccessedThroughProperty("pnl_spread1")]
		private System.Windows.Forms.Panel _pnl_spread1;
		[AccessedThroughProperty("Label15")]
		private System.Windows.Forms.Label _Label15;
		[AccessedThroughProperty("Label16")]
		private System.Windows.Forms.Label _Label16;
		[AccessedThroughProperty("lbl_msg")]
		private System.Windows.Forms.Label _lbl_msg;
		[AccessedThroughProperty("pbx_icon")]
		private System.Windows.Forms.PictureBox _pbx_icon;

		/// <summary>
		/// The row given to the constructor. It stays null until InitializeComponent has returned,
		/// so anything that runs during initialization sees null here.
		/// </summary>
		internal DataRow pRow;

		/// <summary>
		/// Runs only when disposing is true, which means it was called from code rather than the
		/// finalizer, and only if the container exists.
		/// </summary>
		[DebuggerNonUserCode()]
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
				// Placed in finally so the base form still releases its handle and controls even
				// if components.Dispose throws.
				base.Dispose(disposing);
			}
		}

		/// <summary>
		/// A plain pass-through property. Assigning it wires no handlers.
		/// </summary>
		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
				return _Panel1;
			}

			// Synchronized makes the setter take a lock on this form instance for the length of
			// the assignment.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_cancel
		{
			get
			{
				return _btn_cancel;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A fresh delegate is built on every set. Removing it still detaches the handler
				// added earlier, because delegates compare equal when target and method match.
				EventHandler handler = new EventHandler(btn_cancel_Click);
				// On the first assignment there is no old button, so nothing is detached.
				// Assigning null only detaches and leaves no button wired.
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= handler;
				}

				// The field is replaced between detach and attach, so the handler is never left on
				// two buttons at once.
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += handler;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_ok
		{
			get
			{
				return _btn_ok;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same pattern as btn_cancel. The OK handler moves to whatever button is assigned
				// here.
				EventHandler handler = new EventHandler(btn_ok_Click);
				if (_btn_ok != null)
				{
					_btn_ok.Click -= handler;
				}

				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += handler;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel pnl_edit
		{
			get
			{
				return _pnl_edit;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_edit = value;
			}
		}
		internal virtual System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return _FlowLayoutPanel1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_FlowLayoutPanel1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_unpaid
		{
			get
			{
				return _pnl_unpaid;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_unpaid = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg_unpaid2
		{
			get
			{
				return _lbl_msg_unpaid2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_unpaid2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg_unpaid1
		{
			get
			{
				return _lbl_msg_unpaid1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_unpaid1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_ins
		{
			get
			{
				return _pnl_ins;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_ins = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_pdf
		{
			get
			{
				return _btn_pdf;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This button carries two handlers, Paint and Click. Both are detached from the
				// old control and attached to the new one together, so the drawn caption and the
				// click action always move as a pair.
				PaintEventHandler handler = new PaintEventHandler(btn_pdf_Paint);
				EventHandler handler1 = new EventHandler(btn_pdf_Click);
				if (_btn_pdf != null)
				{
					_btn_pdf.Paint -= handler;
					_btn_pdf.Click -= handler1;
				}

				_btn_pdf = value;
				if (_btn_pdf != null)
				{
					_btn_pdf.Paint += handler;
					_btn_pdf.Click += handler1;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_msg_ins2
		{
			get
			{
				return _lbl_msg_ins2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_ins2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg_ins1
		{
			get
			{
				return _lbl_msg_ins1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_ins1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_pt
		{
			get
			{
				return _pnl_pt;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_pt = value;
			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel8
		{
			get
			{
				return _Panel8;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel8 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label14
		{
			get
			{
				return _Label14;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label10
		{
			get
			{
				return _Label10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_pt_total_op_symbol
		{
			get
			{
				return _lbl_pt_total_op_symbol;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt_total_op_symbol = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_pt_total_val
		{
			get
			{
				return _lbl_pt_total_val;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt_total_val = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel7
		{
			get
			{
				return _Panel7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel7 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label9
		{
			get
			{
				return _Label9;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label13
		{
			get
			{
				return _Label13;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_pt_use_val
		{
			get
			{
				return _lbl_pt_use_val;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt_use_val = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel6
		{
			get
			{
				return _Panel6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel6 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label8
		{
			get
			{
				return _Label8;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label12
		{
			get
			{
				return _Label12;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label12 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_pt_service_val
		{
			get
			{
				return _lbl_pt_service_val;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt_service_val = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel5
		{
			get
			{
				return _Panel5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel5 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label7
		{
			get
			{
				return _Label7;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label11
		{
			get
			{
				return _Label11;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_pt_add_val
		{
			get
			{
				return _lbl_pt_add_val;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt_add_val = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label6
		{
			get
			{
				return _Label6;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg_pt2
		{
			get
			{
				return _lbl_msg_pt2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_pt2 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg_pt1
		{
			get
			{
				return _lbl_msg_pt1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_pt1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_spread1
		{
			get
			{
				return _pnl_spread1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_spread1 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label15
		{
			get
			{
				return _Label15;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label15 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label16
		{
			get
			{
				return _Label16;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label16 = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_msg
		{
			get
			{
				return _lbl_msg;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg = value;
			}
		}
		internal virtual System.Windows.Forms.PictureBox pbx_icon
		{
			get
			{
				return _pbx_icon;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon = value;
			}
		}

		/// <summary>
		/// Order matters here. The Load handler is registered first. pRow is set to null, the
		/// designer setup runs, and only afterwards is the caller's row stored.
		/// </summary>
		public DialogSalesEditCerti_Old(DataRow row) : base()
		{
			this.Load += new System.EventHandler(DialogSalesEditCerti_Old_Load);
			pRow = null;
			InitializeComponent();
			pRow = row;
		}


		// OKボタンクリック
		private void btn_ok_Click(object sender, EventArgs e)
		{
			// Setting DialogResult on a form shown with ShowDialog closes it, and ShowDialog then
			// returns OK to the caller. No data is written back from here.
			DialogResult = System.Windows.Forms.DialogResult.OK;
		}

		// キャンセルボタンクリック
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			// Closes the modal dialog with Cancel as the result.
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
		}

		// PDFペイント
		private void btn_pdf_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// The caption is drawn by hand on every paint. It uses the button's own font and a
			// black brush at a fixed offset of 4 by 4 pixels from the top-left corner, whatever
			// the button's Text property holds.
			Graphics g = e.Graphics;

			string label_yes = "マニュアル";
			g.DrawString(label_yes, ((Control)sender).Font, Brushes.Black, new PointF(4f, 4f));
		}

		// 汎用PDF表示
		// ******************************************************************************
		// * IN: PDFファイル名称
		// ******************************************************************************
		private void appOpenPdf(string file_name)
		{

			// ADOBE READERがなければ終了
			if (Utility.IsExistPdf() == false)
			{
				// The method stops here with only this message if no PDF reader is detected, so
				// neither the file name nor the file is checked.
				MessageBox.Show(Resources.ErrPDFGetAdobe);
				return;
			}

			// Operators.CompareString with false compares as binary, which is case-sensitive, and
			// treats null as an empty string. A null or empty name therefore does nothing at all
			// and shows no message.
			if (Operators.CompareString(file_name, "", false) != 0)
			{
				// The directory and the name are joined by plain string concatenation, so the
				// directory value must end with a separator. GetFullPath resolves a relative
				// result against the current working directory. For example, "doc\" + "guide.pdf"
				// becomes the working directory followed by "\doc\guide.pdf".
				string full_path = Path.GetFullPath(AppCommon.PATH_MANUAL_DIR + file_name);

				// 存在しない場合はエラー
				if (File.Exists(full_path) == false)
				{
					// The message is built from resource strings with the resolved full path and
					// the bare file name placed between them. It shows an OK button and the
					// exclamation icon, and then the method returns without launching anything.
					MessageBox.Show(Resources.ErrPDFFileNoExist + full_path + Resources.ErrFileNo2 + file_name + Resources.ErrAppEnd, Resources.ApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					return;
				}

				//カーソルを砂時計にして起動
				this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
				// Passing a document path starts whatever program the system associates with the
				// file and returns without waiting for that program to exit.
				Process.Start(full_path);
				// The UI thread is blocked for 100 milliseconds before the cursor is reset, so the
				// wait cursor stays visible for at least that long.
				System.Threading.Thread.Sleep(100);
				//カーソルを元に戻す
				this.Cursor = System.Windows.Forms.Cursors.Default;
			}
		}
	}
}
