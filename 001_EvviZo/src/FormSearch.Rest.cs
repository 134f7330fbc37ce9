/*
 * Event handlers of the search screen build a SQL WHERE phrase from the simple search word, the
 * visible condition panels or the pet first-visit date. RunSearch fills dtReferenceResult with the
 * query result, and ShowResult copies that table into C1FlexGrid2. Each search calls ClearResult
 * first. The condition panels share state through two properties: a panel takes part only while it
 * is visible and its Tag holds a SpecifiedItemIdx as an integer, and restoring, deleting and
 * saving conditions all read or set that pair. The listed table can be written to a CSV file, and
 * the mode buttons store a new mode on MDIParentStart before ReturnToMain raises FormHidingEvent.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSearch
	{
		/// <summary>
		/// Hands control back to the main window, which shows the screen of the mode just set.
		/// </summary>
		private void ReturnToMain(object sender, EventArgs e)
		{
			// The null-conditional invoke does nothing when no handler is subscribed, so the mode
			// set by the caller is then not acted on.
			FormHidingEvent?.Invoke(sender, e);
		}

		private void FormSearch_Activated(object sender, EventArgs e)
		{
			// Focus goes back to the simple search word each time the form is activated, and again
			// when it is first shown, so typing can start at once.
			this.TextBoxSearchWord_Simple.Focus();
		}

		private void FormMdiChildForSearch_Load(object sender, EventArgs e)
		{
			// With KeyPreview set, the form's KeyDown fires before the focused control handles the
			// key, so the FormSearch_KeyDown handler attached next also sees keys typed in the
			// text boxes.
			this.KeyPreview = true;
			this.KeyDown += (s, a) => FormSearch_KeyDown(s, a);
			// The check box panel starts enabled or disabled from bEnableCheckboxes, which
			// ButtonEnablecheckboxes_Click toggles.
			this.PanelCheckboxes.Enabled = bEnableCheckboxes;
			this.LabelSearchCount.Text = "";
			try
			{
				// Any exception from SetCondSpecifiedMaker is recorded and cleared through
				// ProjectData, so loading continues.
				SetCondSpecifiedMaker();
			}
			catch (Exception ex)
			{
				// No saved condition row yet: the specified search works without the suffix.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		private void FormMdiChildForSearch_Shown(object sender, EventArgs e)
		{
			this.TextBoxSearchWord_Simple.Focus();
		}

		/// <summary>
		/// The simple search word as typed, without surrounding blanks.
		/// </summary>
		private string GetSearchWord()
		{
			return this.TextBoxSearchWord_Simple.Text.Trim();
		}

		/// <summary>
		/// The number searched for: the simple search word when it is a number (wildcards allowed).
		/// </summary>
		private string GetSearchNo()
		{
			string word = GetSearchWord();
			// Only digits, '-', '*' and '%' may appear, and any other character returns an empty
			// string: "03-12*" comes back as is, "A12" gives "". An empty word passes the loop and
			// also returns "".
			foreach (char c in word)
			{
				if (!char.IsDigit(c) && c != '-' && c != '*' && c != '%')
				{
					return "";
				}
			}
			return word;
		}

		/// <summary>
		/// Removes every button hosted on the result grid.
		/// </summary>
		private void RemoveButtonInstanceAll()
		{
			// RemoveHostedButton is called on every entry before the list is cleared; clearing
			// only after the loop keeps the collection unchanged while it is enumerated.
			foreach (HostedButtonControl hosted in this.arrHostedBtnCtrlsOnFlexGrid)
			{
				hosted.RemoveHostedButton();
			}
			this.arrHostedBtnCtrlsOnFlexGrid.Clear();
		}

		/// <summary>
		/// Simple search: the customers whose fields match the keyword phrase (a number uses the
		/// equality phrase), listed in the result grid.
		/// </summary>
		private void ButtonSearch_Simple_Click(object sender, EventArgs e)
		{
			ClearResult();
			// The equality phrase is tried first and the LIKE phrase only when that is empty; when
			// both are empty no query runs.
			string phrase = GetSearchWord_equal();
			if (phrase.Length == 0)
			{
				phrase = GetSearchWord_like();
			}
			if (phrase.Length == 0)
			{
				return;
			}
			// The phrase is appended after WHERE as it stands, so it must be a complete condition.
			RunSearch("SELECT * FROM " + global::w.ac.TBL_CUSTDATA + " WHERE " + phrase);
		}

		private void RunSearch(string sql)
		{
			try
			{
				// The adapter opens the shared connection for the fill when it is closed and
				// closes it again, and it is disposed afterwards.
				using (SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.sqlConnection))
				{
					adapter.Fill(this.dtReferenceResult);
				}
			}
			catch (Exception ex)
			{
				// On any failure the message is shown and ShowResult is skipped, so the grid is
				// left as it was.
				ProjectData.SetProjectError(ex);
				MessageBox.Show(ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
				return;
			}
			ShowResult(this.dtReferenceResult);
		}

		private void ShowResult(DataTable table)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = this.C1FlexGrid2;
			// The grid size is the fixed header rows and columns plus the table's: with one fixed
			// column and one fixed row, a 5-column, 12-row table gives 6 columns and 13 rows.
			grid.Cols.Count = table.Columns.Count + grid.Cols.Fixed;
			grid.Rows.Count = grid.Rows.Fixed + table.Rows.Count;
			for (int c = 0; c < table.Columns.Count; c++)
			{
				grid.Cols[c + grid.Cols.Fixed].Name = table.Columns[c].ColumnName;
				grid.Cols[c + grid.Cols.Fixed].Caption = table.Columns[c].ColumnName;
			}
			for (int r = 0; r < table.Rows.Count; r++)
			{
				for (int c = 0; c < table.Columns.Count; c++)
				{
					// Table cell (r, c) goes to the grid cell offset by the fixed rows and
					// columns.
					grid[r + grid.Rows.Fixed, c + grid.Cols.Fixed] = table.Rows[r][c];
				}
			}
			// bListedResultOnce records that a result has been listed; the count label shows the
			// table's row count.
			this.bListedResultOnce = true;
			this.LabelSearchCount.Text = table.Rows.Count.ToString();
		}

		/// <summary>
		/// Specified search: every visible condition panel adds its captioned condition.
		/// </summary>
		private void ButtonSearchSpecified_Click(object sender, EventArgs e)
		{
			ClearResult();
			StringBuilder where = new StringBuilder();
			// The four panels pair by position with the four text boxes, so panel i takes its
			// value from boxes[i].
			Panel[] panels = { this.Panelspecified_1, this.Panelspecified_2, this.Panelspecified_3, this.Panelspecified_4 };
			TextBox[] boxes = { this.TextBoxSearchWord_Specified, this.TextBox8, this.TextBox11, this.TextBox13 };
			for (int i = 0; i < panels.Length; i++)
			{
				// A panel counts only when it is visible, carries an item index in Tag and has
				// non-blank text.
				if (!panels[i].Visible || panels[i].Tag == null || boxes[i].Text.Trim().Length == 0)
				{
					continue;
				}
				// Tag holds the SpecifiedItemIdx as an integer, the form RestoreSpecifieds stores.
				string cond = GetCaptionedCondition((SpecifiedItemIdx)Conversions.ToInteger(panels[i].Tag), boxes[i]);
				// AND is put only between conditions, so two conditions give "A AND B".
				if (cond.Length > 0)
				{
					where.Append(where.Length > 0 ? " AND " : "").Append(cond);
				}
			}
			if (where.Length == 0)
			{
				return;
			}
			RunSearch("SELECT * FROM " + global::w.ac.TBL_CUSTDATA + " WHERE " + where.ToString());
		}

		private void ButtonClearSpecified_Click(object sender, EventArgs e)
		{
			this.TextBoxSearchWord_Specified.Text = "";
			this.TextBox8.Text = "";
			this.TextBox11.Text = "";
			this.TextBox13.Text = "";
			ClearResult();
		}

		private void TextBoxSearchWord_Simple_TextChanged(object sender, EventArgs e)
		{
			// The search button is usable only while the word has non-blank text.
			this.ButtonSearch_Simple.Enabled = this.TextBoxSearchWord_Simple.Text.Trim().Length > 0;
		}

		private void TextBoxSearchWord_Specified_TextChanged(object sender, EventArgs e)
		{
			this.ButtonSearchSpecified.Enabled = this.TextBoxSearchWord_Specified.Text.Trim().Length > 0;
		}

		/// <summary>
		/// The check boxes choose the items the simple search looks in; at least one stays on.
		/// </summary>
		private void CheckboxesChanged(object sender, EventArgs e)
		{
			if (bEnabling)
			{
				return;
			}
			// Only CheckBox controls in the panel are counted. When none is left checked, the box
			// that raised the event is checked again, so unchecking the last box has no effect.
			bool any = false;
			foreach (Control c in this.PanelCheckboxes.Controls)
			{
				CheckBox cb = c as CheckBox;
				any |= cb != null && cb.Checked;
			}
			if (!any && sender is CheckBox)
			{
				((CheckBox)sender).Checked = true;
			}
		}

		private void CheckboxTels_CheckedChanged(object sender, EventArgs e)
		{
			// The no-hyphen option for telephone numbers can be changed only while the telephone
			// box is checked.
			this.GetWithoutHyphonTels.Enabled = this.CheckboxTel.Checked;
		}

		private void ButtonEnablecheckboxes_Click(object sender, EventArgs e)
		{
			bEnableCheckboxes = !bEnableCheckboxes;
			this.PanelCheckboxes.Enabled = bEnableCheckboxes;
		}

		private void Label1_Click(object sender, EventArgs e)
		{
			// Clicking the label flips the no-hyphen option, as a click on its own box would.
			this.GetWithoutHyphonTels.Checked = !this.GetWithoutHyphonTels.Checked;
		}

		private void LefttabArea_Custinfo_Click(object sender, EventArgs e)
		{
			// BeforeModeChange runs, then the new mode is stored on MDIParentStart before
			// ReturnToMain, so the handler sees the mode already set.
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void ButtonBack_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.BeforeModeChange();
			// Back sets the mode to MDIParentStart's mode_prev.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = global::EvviZo.My.MyProject.Forms.MDIParentStart.mode_prev;
			ReturnToMain(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void ButtonClearForTabPage3_Click(object sender, EventArgs e)
		{
			this.TextBox1.Text = "";
			this.TextBox2.Text = "";
			this.TextBox3.Text = "";
			this.TextBox4.Text = "";
			this.TextBoxCustLastVisit.Text = "";
			this.TextBoxPetFirstVisit.Text = "";
			this.TextBoxCustType.Text = "";
			ClearResult();
		}

		/// <summary>
		/// Tab 3 searches by visit dates: the first-visit condition of the pets.
		/// </summary>
		private void ButtonSearchForTabPage3_Click(object sender, EventArgs e)
		{
			ClearResult();
			// The pet first-visit text is passed with an empty second argument; an empty condition
			// means no query, and otherwise pet rows, not customer rows, are listed.
			string cond = get_conditionPetFirstVisitDateBetweenSimpleOrSpecified(this.TextBoxPetFirstVisit.Text, "");
			if (cond.Length == 0)
			{
				return;
			}
			RunSearch("SELECT * FROM " + global::w.ac.TBL_PETDATA + " WHERE " + cond);
		}

		/// <summary>
		/// Leaving a tab drops the result of the tab left.
		/// </summary>
		private void ChangingTab(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			// Every tab change clears the result, and the change is never cancelled here.
			ClearResult();
		}

		private void C1SuperTooltip1_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			// The tooltip pops up only while LabelXlsWarnToolTip is visible; otherwise Cancel
			// stops it.
			e.Cancel = !this.LabelXlsWarnToolTip.Visible;
		}

		private void RadiobuttonCsv_CheckedChanged(object sender, EventArgs e)
		{
			// The XLS warning is shown whenever the CSV option is not chosen.
			this.LabelXlsWarning.Visible = !this.RadiobuttonCsv.Checked;
		}

		private void RadiobuttonXls_CheckedChanged(object sender, EventArgs e)
		{
			this.LabelXlsWarning.Visible = this.rbtn_fileoutput_xls.Checked;
		}

		/// <summary>
		/// Writes the listed result to a CSV file the user picks.
		/// </summary>
		private void ButtonFileoutput_Click(object sender, EventArgs e)
		{
			// An empty result opens no dialog.
			if (this.dtReferenceResult.Rows.Count == 0)
			{
				return;
			}
			using (SaveFileDialog dlg = new SaveFileDialog())
			{
				dlg.Filter = "CSV (*.csv)|*.csv";
				if (dlg.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				WriteCsv(dlg.FileName, this.dtReferenceResult);
				// The path is kept only after the file was written; if WriteCsv throws, the
				// previous path stays.
				strSearchResultDatafilePath = dlg.FileName;
			}
		}

		private static void WriteCsv(string path, DataTable table)
		{
			// The file is overwritten rather than appended to, and it is written as UTF-8 with the
			// byte-order mark of Encoding.UTF8.
			using (StreamWriter writer = new StreamWriter(path, false, Encoding.UTF8))
			{
				List<string> cells = new List<string>();
				foreach (DataColumn col in table.Columns)
				{
					// Every header and value is quoted and inner quotes are doubled, so a value
					// 5"2 is written as "5""2".
					cells.Add("\"" + col.ColumnName.Replace("\"", "\"\"") + "\"");
				}
				writer.WriteLine(string.Join(",", cells));
				foreach (DataRow row in table.Rows)
				{
					cells.Clear();
					foreach (object v in row.ItemArray)
					{
						// Convert.ToString turns DBNull into an empty string, so null cells are
						// written as "".
						cells.Add("\"" + Convert.ToString(v).Replace("\"", "\"\"") + "\"");
					}
					writer.WriteLine(string.Join(",", cells));
				}
			}
		}

		private void BeforeFlexGridScroll(object sender, C1.Win.C1FlexGrid.RangeEventArgs e)
		{
			// The whole grid is invalidated before each scroll so that it is repainted at the new
			// position.
			this.C1FlexGrid2.Invalidate();
		}

		private void FlexGridExitCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			this.C1FlexGrid2.Cursor = Cursors.Default;
		}

		private void FlexGridEnterCell(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
		{
			// The hand cursor shows only over data rows, not over the fixed header rows.
			this.C1FlexGrid2.Cursor = e.Row >= this.C1FlexGrid2.Rows.Fixed ? Cursors.Hand : Cursors.Default;
		}

		/// <summary>
		/// Removes the condition panel of the pressed delete button.
		/// </summary>
		private void ButtonDelCond_Click(object sender, EventArgs e)
		{
			// The delete button's Parent is taken as its condition panel. Clearing Tag as well as
			// hiding it drops the panel from the specified search and from saving.
			Control pnl = ((Control)sender).Parent;
			if (pnl != null)
			{
				pnl.Visible = false;
				pnl.Tag = null;
			}
		}

		private void LabelSpecifiedOpen_Click(object sender, EventArgs e)
		{
			this.PanelSpecifiedAdder.Visible = !this.PanelSpecifiedAdder.Visible;
		}

		// The two frequent-condition buttons restore a saved set of specified items.
		private void Button19_Click(object sender, EventArgs e)
		{
			RestoreSpecifieds(this.listToRestorSpecifieds);
		}

		private void Button20_Click(object sender, EventArgs e)
		{
			// ButtonRegisterCondition_Click replaces this list with the items it saved.
			RestoreSpecifieds(this.arrSpecifiedItemIndexList);
		}

		private void RestoreSpecifieds(List<SpecifiedItemIdx> items)
		{
			Panel[] panels = { this.Panelspecified_1, this.Panelspecified_2, this.Panelspecified_3, this.Panelspecified_4 };
			for (int i = 0; i < panels.Length; i++)
			{
				// The first items.Count panels are shown in order and tagged, the rest are hidden
				// with no Tag, and items past the fourth are ignored. For example, two items show
				// panels 1 and 2 and hide panels 3 and 4.
				panels[i].Visible = i < items.Count;
				panels[i].Tag = i < items.Count ? (object)(int)items[i] : null;
			}
		}

		/// <summary>
		/// Saves the specified items in a slot chosen in DialogSearchCondRegist.
		/// </summary>
		private void ButtonRegisterCondition_Click(object sender, EventArgs e)
		{
			List<string> conds = new List<string>();
			List<SpecifiedItemIdx> items = new List<SpecifiedItemIdx>();
			Panel[] panels = { this.Panelspecified_1, this.Panelspecified_2, this.Panelspecified_3, this.Panelspecified_4 };
			for (int i = 0; i < panels.Length; i++)
			{
				if (panels[i].Visible && panels[i].Tag != null)
				{
					// Items and names are collected for the same panels in the same order, so
					// conds[i] names items[i].
					items.Add((SpecifiedItemIdx)Conversions.ToInteger(panels[i].Tag));
					conds.Add(GetSpecifiedItemName_FormIndex(Conversions.ToInteger(panels[i].Tag)));
				}
			}
			DialogSearchCondRegist dlg = new DialogSearchCondRegist(conds);
			// Cancelling, or closing with no slot chosen, saves nothing.
			if (dlg.ShowDialog(this) != DialogResult.OK || dlg.btn_select == null)
			{
				return;
			}
			// The slot is 1 when btn_freq1 was chosen and 2 otherwise. After saving, the items
			// become arrSpecifiedItemIndexList and the change message is shown.
			SaveCondition(dlg.btn_select == dlg.btn_freq1 ? 1 : 2, items);
			this.arrSpecifiedItemIndexList = items;
			this.LabelMsgCondChange.Visible = true;
		}
	}
}
