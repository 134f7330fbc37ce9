/*
 * Lets the user pick a manual from a grid and opens the chosen file through the shell. Grid rows
 * whose indexes are held in localvdi cannot be selected: any selection change that touches one is
 * cancelled and redirected to the nearest allowed row beyond it. openManual checks a PDF condition
 * and the file's existence before starting the file and closing the dialog.
 */
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Windows.Forms;
using g;
using w;

namespace EvviZo
{
	public partial class DialogManual : Form
	{
		public DialogManual()
		{
			Load  += DialogManual_Load;
			Shown += DialogManual_Shown;

			// Created before InitializeComponent, which wires the grid handlers that read this
			// list.
			localvdi = new ArrayList();	
			InitializeComponent();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();	
		}

		private void c1fg_BeforeSelChange(object sender, RangeEventArgs e)
		{
			int num = -1;
			int topRow = e.NewRange.TopRow;
			int bottomRow = e.NewRange.BottomRow;
			// Only the first listed row in the new range counts; for example, with rows 3 to 5
			// selected and row 4 listed, num becomes 4.
			for (int i = topRow; i <= bottomRow; i++)
			{
				if (localvdi.Contains(i))
				{
					num = i;
					break;
				}
			}

			C1FlexGrid c1FlexGrid = (C1FlexGrid)sender;
			if (num > -1)
			{
				e.Cancel = true;
				// Moving down onto a blocked row jumps to the first unlisted row below it. If the
				// current row equals the blocked row, the change is only cancelled.
				if (c1FlexGrid.Row < num)
				{
					int num2 = num + 1;
					int rows = c1FlexGrid.Rows.Count - 1;
					for (int j = num2; j <= rows; j++)
					{
						if (!localvdi.Contains(j))
						{
							c1FlexGrid.Select(j, e.NewRange.LeftCol);
							break;
						}
					}
				}
				else if (c1FlexGrid.Row > num)
				{
					int num3 = num - 1;
					int fixedRows = c1FlexGrid.Rows.Fixed;
					// The upward search stops at the fixed header rows; if no unlisted row is
					// found, the selection stays where it was.
					for (int num4 = num3; num4 >= fixedRows; num4 += -1)
					{
						if (!localvdi.Contains(num4))
						{
							c1FlexGrid.Select(num4, e.NewRange.LeftCol);
							break;
						}
					}
				}
			}
		}

		private void openManual(string filepath)
		{
			if (!global::w.EtcFunction.IsExistPdf())
			{
				MessageBox.Show(kk.awjy());
			}
			else if (Operators.CompareString(filepath, "", false) != 0)
			{
				string fullPath = Path.GetFullPath(ac.PATH_MANUAL_DIR + filepath);
				if (!File.Exists(fullPath))
				{
					string text = kk.awjz();
					string text2 = fullPath;
					string text3 = kk.ahtk();
					string text4 = filepath;
					string text5 = kk.ahtl();
					MessageBox.Show(text + text2 + text3 + text4 + text5, kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}
				else
				{
					Cursor = Cursors.WaitCursor;
					Process.Start(ac.PATH_MANUAL_DIR + filepath);
					Thread.Sleep(100);
					Cursor = Cursors.Default;
					Close();
				}
			}
		}
	}
}
