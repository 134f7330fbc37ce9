/*
 * Shows a dialog built around one sales DataRow supplied by the caller, and reacts to its close
 * and PDF buttons. The constructor attaches the Load and Shown handlers, builds the controls, then
 * stores the row. The PDF helper checks that a viewer is configured, that a name was given and
 * that the file exists before launching it. GetPartsCost uses the stored row to build a query that
 * sums price times kosu over matching sales rows, returning 0 when nothing matches or anything
 * fails.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogSalesEditCerti : Form
	{
		private IContainer components;

		private Panel _pnl_edit;

		private FlowLayoutPanel _FlowLayoutPanel1;

		private Panel _pnl_unpaid;

		private Label _lbl_msg_unpaid2;

		private Label _lbl_msg_unpaid1;

		private Panel _pnl_ins;

		private Button _btn_pdf;

		private Label _lbl_msg_ins2;

		private Label _lbl_msg_ins1;

		private Panel _pnl_pt;

		private GroupBox _GroupBox1;

		private Panel _Panel8;

		private Label _Label14;

		private Label _Label10;

		private Label _lbl_pt_total_op_symbol;

		private Label _lbl_pt_total_val;

		private Panel _Panel7;

		private Label _Label9;

		private Label _Label13;

		private Label _lbl_pt_use_val;

		private Panel _Panel6;

		private Label _Label8;

		private Label _Label12;

		private Label _lbl_pt_service_val;

		private Panel _Panel5;

		private Label _Label7;

		private Label _Label11;

		private Label _lbl_pt_add_val;

		private Label _Label6;

		private Label _lbl_msg_pt2;

		private Label _lbl_msg_pt1;

		private Panel _pnl_spread1;

		private Label _Label15;

		private Label _Label16;

		private Label _lbl_msg;

		private PictureBox _pbx_icon;

		private Panel _Panel1;

		private Button _btn_close;

		private Button _btn_dummy;

		private Panel _pnl_selfreg;

		private Label _Label1;

		private Label _Label2;

		private Label _Label3;

		private static readonly string CLASS_BASE_NAME;

		/// <summary>
		/// Button captions, assigned once in the static constructor; PAINT_TEXT_PDF draws the PDF
		/// caption.
		/// </summary>
		private static readonly string BUTTUN_NAME_PDF;

		private static readonly string BUTTUN_NAME_CLOSE;

		/// <summary>
		/// The caller's row. GetPartsCost reads its SALESNO1, SALESNO2 and PCNO columns through the
		/// names held by ACVraiables.Instance.
		/// </summary>
		private DataRow ws_Row1;

		[DebuggerNonUserCode]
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

		static DialogSalesEditCerti()
		{
			DialogSalesEditCerti.CLASS_BASE_NAME = Conversions.ToString(ControlChars.CrLf);
			DialogSalesEditCerti.BUTTUN_NAME_PDF = Conversions.ToString("PDF뷰어");
			DialogSalesEditCerti.BUTTUN_NAME_CLOSE = Conversions.ToString("닫기");
		}

		/// <summary>
		/// The row is assigned only after InitializeComponent, so ws_Row1 is still null while the
		/// controls are being built.
		/// </summary>
		internal DialogSalesEditCerti(DataRow argRow)
		{
			base.Load += new EventHandler(this.DialogSalesCertiShow_Load);
			base.Shown += new EventHandler(this.DialogSalesCertiShow_Shown);
			this.ws_Row1 = null;
			this.InitializeComponent();
			this.ws_Row1 = argRow;
		}

		private void btnClose_Click(object sender, EventArgs e)
		{
			this.Close();
		}

		/// <summary>
		/// The viewer check comes first, so an empty name still triggers the setup message when no
		/// viewer is configured. Otherwise an empty name returns without any message.
		/// </summary>
		private void btnOpenPdf_Click(string argPdfName)
		{
			if (!ACCOMMON.IsExistPdf())
			{
				MessageBox.Show("PDF뷰어 設定が 無いので\r\nPDF閲覧機能は 使用できませぬ。\r\nPDF閲覧機能を 使用する場合は\r\nシステム管理メニューで\r\nPDF뷰어の 実行パスを\r\n設定しておくれンせませね。");
				return;
			}
			if (Operators.CompareString(argPdfName, "", false) == 0)
			{
				return;
			}
			// The directory and name are joined by plain concatenation, so PATH_MANUAL_DIR needs a
			// trailing separator or the name merges into its last folder.
			string fullPath = Path.GetFullPath(ACFUNC.PATH_MANUAL_DIR + argPdfName);
			if (!File.Exists(fullPath))
			{
				string[] array = new string[5]
				{
					"PDF閲覧機能です。\r\nPDFファイルが\r\n\"",
					fullPath,
					"\"\r\nPDFファイル\"",
					argPdfName,
					"\"\r\nが見つからないので\r\n処理を中断いたします。"
				};
				MessageBox.Show(string.Concat(array), "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			// The wait cursor covers the launch plus a 100 ms pause, then reverts whether or not
			// the viewer has appeared.
			this.Cursor = Cursors.WaitCursor;
			Process.Start(fullPath);
			Thread.Sleep(100);
			this.Cursor = Cursors.Default;
		}

		/// <summary>
		/// The caption is drawn at (4,4) in black with the button's own font. The sender must be a
		/// Button, or the cast throws.
		/// </summary>
		private static void PAINT_TEXT_PDF(object sender, PaintEventArgs ev)
		{
			ev.Graphics.DrawString(DialogSalesEditCerti.BUTTUN_NAME_PDF, ((Button)sender).Font, Brushes.Black, 4f, 4f);
		}

		/// <summary>
		/// Example: two matching rows with price 100 × kosu 2 and price 50 × kosu 3 give 350. With
		/// no matching rows, ISNULL turns the null SUM into 0.
		/// </summary>
		private decimal GetPartsCost()
		{
			decimal result = 0m;
			try
			{
				int num = Conversions.ToInteger(this.ws_Row1[ACVraiables.Instance.ut_SALES_SALESNO1]);
				int num2 = Conversions.ToInteger(this.ws_Row1[ACVraiables.Instance.ut_SALES_SALESNO2]);
				string text = Conversions.ToString(this.ws_Row1[ACVraiables.Instance.ut_SALES_PCNO]);
				SqlConnection sqlConnection = new SqlConnection(ACFUNC.CN);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					StringBuilder stringBuilder = new StringBuilder();
					stringBuilder.Append("SELECT ISNULL(SUM(price*kosu),0) as 価格計 from ");
					stringBuilder.Append(ACFUNC.TBL_SALES);
					stringBuilder.Append(" where salesno1=" + Conversions.ToString(num));
					// Rows with a blank PCNO count toward every PC as well as the row's own.
					stringBuilder.Append(" AND (PCNO=@PCNO OR PCNO='')");
					// clscode is compared with the row's SALESNO2 value.
					stringBuilder.Append(" AND (clscode=" + Conversions.ToString(num2) + ")");
					stringBuilder.Append(" AND utime > 0");
					sqlCommand.CommandText = stringBuilder.ToString();
					sqlCommand.Parameters.AddWithValue("@PCNO", text);
					result = Conversions.ToDecimal(sqlCommand.ExecuteScalar());
				}
				finally
				{
					// Disposal runs even when the query throws, before the outer catch sees the
					// exception.
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				// The exception is discarded and result keeps its initial 0. Callers therefore
				// cannot tell a failure from a zero total.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
			return result;
		}
	}
}
