/*
 * Fills a two-column grid with the manual files in the manual folder and its direct sub-folders,
 * and opens the selected one. Load lists the root folder's own files first, then, for each
 * sub-folder, adds a heading row and records its index in localvdi before that folder's files.
 * Shown, mouse-down and SelectedManual all check localvdi, so a heading row is never selected or
 * returned. The open button, double-click and Enter each pass SelectedManual's relative path to
 * openManual.
 */
using System;
using System.IO;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	public partial class DialogManual
	{
		// The manuals in the manual folder, one row each (column 1 holds the file's path below the
		// folder); each sub-folder opens with a heading row that cannot be selected (localvdi).
		private void DialogManual_Load(object sender, EventArgs e)
		{
			// The warning label shows whenever IsExistPdf returns false, even when the folder
			// exists.
			lbl_warn_none_pdf.Visible = !global::w.EtcFunction.IsExistPdf();
			c1fg.Cols.Count = 2;
			c1fg.Cols.Fixed = 0;
			c1fg.Rows.Count = 1;
			c1fg.Rows.Fixed = 1;
			c1fg.Cols[0].Width = c1fg.Width - 4;
			// Only column 0 is shown; hidden column 1 carries the relative path that
			// SelectedManual returns.
			c1fg.Cols[1].Visible = false;
			c1fg.AllowEditing = false;
			// localvdi holds row indices, so stale ones from an earlier load would mark file rows
			// as headings.
			localvdi.Clear();
			string root = global::w.ac.PATH_MANUAL_DIR;
			if (!Directory.Exists(root))
			{
				// With no folder the grid keeps only its fixed header row, and Shown selects
				// nothing.
				return;
			}
			AddManualRows(root, "");
			foreach (string dir in Directory.GetDirectories(root))
			{
				string name = Path.GetFileName(dir);
				Row heading = c1fg.AddItem(new object[] { name, "" });
				localvdi.Add(heading.Index);
				// A file a.pdf in sub-folder Setup gets the path Setup\a.pdf on Windows; deeper
				// folders are not listed.
				AddManualRows(dir, name + Path.DirectorySeparatorChar);
			}
		}

		private void AddManualRows(string dir, string prefix)
		{
			string[] files = Directory.GetFiles(dir);
			// All files sit in one folder, so sorting full paths orders them by file name.
			Array.Sort(files);
			foreach (string file in files)
			{
				c1fg.AddItem(new object[] { Path.GetFileNameWithoutExtension(file), prefix + Path.GetFileName(file) });
			}
		}

		private void DialogManual_Shown(object sender, EventArgs e)
		{
			// Stops at the first row that is not a heading; if every row is a heading, none is
			// selected.
			for (int row = c1fg.Rows.Fixed; row < c1fg.Rows.Count; row++)
			{
				if (!localvdi.Contains(row))
				{
					c1fg.Select(row, 0);
					break;
				}
			}
			c1fg.Focus();
		}

		private string SelectedManual()
		{
			int row = c1fg.Row;
			// A current row below Rows.Fixed means no data row is current.
			if (row < c1fg.Rows.Fixed || localvdi.Contains(row))
			{
				return "";
			}
			return Convert.ToString(c1fg[row, 1]);
		}

		private void btn_open_Click(object sender, EventArgs e)
		{
			openManual(SelectedManual());
		}

		private void c1fg_BeforeDoubleClick(object sender, BeforeMouseDownEventArgs e)
		{
			openManual(SelectedManual());
		}

		// Clicks on a heading row are ignored.
		private void c1fg_BeforeMouseDown(object sender, BeforeMouseDownEventArgs e)
		{
			HitTestInfo hit = c1fg.HitTest(new System.Drawing.Point(e.X, e.Y));
			// Header or outside hits never match, because localvdi only holds data-row indices.
			if (localvdi.Contains(hit.Row))
			{
				e.Cancel = true;
			}
		}

		private void c1fg_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Return)
			{
				// Marking the key handled keeps the grid from also acting on Enter.
				e.Handled = true;
				openManual(SelectedManual());
			}
		}
	}
}
