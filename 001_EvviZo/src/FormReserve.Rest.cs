using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.Win.C1FlexGrid;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormReserve
    {
        private void FormReserve_Load(object sender, EventArgs e)
        {
            // The calendar's range runs ten years back and ten years forward from today, in the
            // same yyyy/M/d form that MoveMonth and the today button write.
            calendarlarge.StartDate = DateTime.Today.AddYears(-10).ToString("yyyy/M/d");
            calendarlarge.LastDate = DateTime.Today.AddYears(10).ToString("yyyy/M/d");
            btn_back.Visible = false;
            C1DockingTab1.SelectedIndex = (int)TABIDX.IDX_1_CAL;
            lbl_year_month.Text = DateTime.Today.ToString("yyyy/MM");
        }

        private void FormReserve_Shown(object sender, EventArgs e)
        {
            RefreshData();
        }

        private void FormReserve_Activated(object sender, EventArgs e)
        {
            // Each return to the screen reloads everything, so changes made on other screens show
            // up here.
            RefreshData();
        }

        /// <summary>
        /// The calendar's reservations and TODO marks, the reservation list and the day's TODO.
        /// </summary>
        private void RefreshData()
        {
            try
            {
                calendarlarge.SetReserveData();
                calendarlarge.SetToDoData();
            }
            catch (Exception ex)
            {
                // Written to the run log, not shown: a message box here would re-activate the
                // screen and refresh again.
                global::w.EtcFunction.LogError(ex.Message);
            }
            CT4IC_ReserveListReload();
            ShowToDo(calendarlarge.SelectedDay);
        }

        /// <summary>
        /// 予約一覧の再読み込み
        /// </summary>
        private void CT4IC_ReserveListReload()
        {
            // The old hosted buttons are removed before the grid is rebuilt, so none stay on rows
            // that no longer match.
            RemoveHostedButtons();
            ListHostedButtonControls.Clear();
            // A new table is made each time, so a failed Fill leaves an empty table. The grid then
            // keeps only its fixed rows, and the print dialog receives that empty table.
            dt_reserve = new DataTable();
            try
            {
                using (SqlDataAdapter adapter = new SqlDataAdapter(global::w.ac.szCommon4SQLAdapter_s + global::w.ac.TBL_RESERVE + global::w.ac.szOrder4SQLAdapter_ID, global::w.ac.ConnectionString1))
                {
                    adapter.Fill(dt_reserve);
                }
            }
            catch (Exception ex)
            {
                // The error is dropped: the two calls only set and then clear the Visual Basic
                // error state, and the screen shows no message.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            // list_reserve gets the RESERVE_ID of each row in grid order, so entry r belongs to
            // grid row Rows.Fixed + r.
            list_reserve.Clear();
            C1FlexGrid g = c1fg_reserve;
            // There is one grid column for each table column after the fixed columns, and each
            // one's name and caption are both the column name.
            g.Cols.Count = g.Cols.Fixed + dt_reserve.Columns.Count;
            for (int c = 0; c < dt_reserve.Columns.Count; c++)
            {
                g.Cols[g.Cols.Fixed + c].Name = dt_reserve.Columns[c].ColumnName;
                g.Cols[g.Cols.Fixed + c].Caption = dt_reserve.Columns[c].ColumnName;
            }
            // With Rows.Fixed of 1 and three reservations, Rows.Count becomes 4 and reservation r
            // sits on grid row 1 + r.
            g.Rows.Count = g.Rows.Fixed + dt_reserve.Rows.Count;
            for (int r = 0; r < dt_reserve.Rows.Count; r++)
            {
                for (int c = 0; c < dt_reserve.Columns.Count; c++)
                {
                    g[g.Rows.Fixed + r, g.Cols.Fixed + c] = dt_reserve.Rows[r][c];
                }
                // When the table has no RESERVE_ID column, list_reserve stays empty even though
                // the grid is filled.
                if (dt_reserve.Columns.Contains("RESERVE_ID"))
                {
                    list_reserve.Add(Conversions.ToString(dt_reserve.Rows[r]["RESERVE_ID"]));
                }
            }
            // flg_reserve is true only when at least one reservation was loaded.
            flg_reserve = dt_reserve.Rows.Count > 0;
        }

        // The TODO of a day, from the TODO table (TODO_ID, TODO_DATE, TODO_CONTENT).
        private void ShowToDo(string day)
        {
            lbl_todo.Text = day;
            tbx_todo.Text = "";
            tbx_todo.Tag = null;
            DateTime d;
            if (!DateTime.TryParse(day, out d))
            {
                return;
            }
            try
            {
                using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT * FROM " + global::w.ac.TBL_TODO + " WHERE TODO_DATE = @TODO_DATE", global::w.ac.ConnectionString1))
                {
                    // The day is sent as a parameter in yyyy/MM/dd text, the same form the
                    // register path stores. If several rows match, only the first is shown.
                    adapter.SelectCommand.Parameters.AddWithValue("@TODO_DATE", d.ToString("yyyy/MM/dd"));
                    DataTable table = new DataTable();
                    adapter.Fill(table);
                    if (table.Rows.Count > 0)
                    {
                        tbx_todo.Text = Conversions.ToString(table.Rows[0]["TODO_CONTENT"]);
                        tbx_todo.Tag = table.Rows[0]["TODO_ID"];
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            btn_todo_del.Enabled = tbx_todo.Tag != null;
        }

        /// <summary>
        /// TODO削除: the shown day's TODO.
        /// </summary>
        private bool CT4IC_08_TodoDelete()
        {
            if (tbx_todo.Tag == null)
            {
                return false;
            }
            try
            {
                using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    con.Open();
                    SqlCommand command = con.CreateCommand();
                    command.CommandText = "DELETE FROM " + global::w.ac.TBL_TODO + " WHERE TODO_ID = @TODO_ID";
                    command.Parameters.AddWithValue("@TODO_ID", tbx_todo.Tag);
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
                return false;
            }
            RefreshData();
            return true;
        }

        /// <summary>
        /// TODO登録・修正
        /// </summary>
        private void CT4IC_08_btn_todo_register_edit_Click(object sender, EventArgs e)
        {
            DateTime d;
            // When the selected day does not parse, no dialog opens.
            if (!DateTime.TryParse(calendarlarge.SelectedDay, out d))
            {
                return;
            }
            DialogToDoRegisterEdit dlg;
            if (tbx_todo.Tag == null)
            {
                dlg = new DialogToDoRegisterEdit(d.ToString("yyyy/MM/dd"));
            }
            else
            {
                DataSet_ToDo todo = new DataSet_ToDo();
                todo.todo_id = Conversions.ToInteger(tbx_todo.Tag);
                todo.date = d.ToString("yyyy/MM/dd");
                todo.content = tbx_todo.Text;
                dlg = new DialogToDoRegisterEdit(todo);
            }
            DialogToDoRegisterEdit.Result result = dlg.ShowDialog();
            if (result == DialogToDoRegisterEdit.Result.Cancel)
            {
                return;
            }
            try
            {
                using (SqlConnection con = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    con.Open();
                    SqlCommand command = con.CreateCommand();
                    // Registered inserts a row with the dialog's date. Any other result that is
                    // not Cancel updates the content by id and leaves the date as it was.
                    if (result == DialogToDoRegisterEdit.Result.Registered)
                    {
                        command.CommandText = "INSERT INTO " + global::w.ac.TBL_TODO + " (TODO_DATE, TODO_CONTENT) VALUES (@TODO_DATE, @TODO_CONTENT)";
                        command.Parameters.AddWithValue("@TODO_DATE", dlg.DataSet.date);
                    }
                    else
                    {
                        command.CommandText = "UPDATE " + global::w.ac.TBL_TODO + " SET TODO_CONTENT = @TODO_CONTENT WHERE TODO_ID = @TODO_ID";
                        command.Parameters.AddWithValue("@TODO_ID", dlg.DataSet.todo_id);
                    }
                    // Null content is stored as an empty string.
                    command.Parameters.AddWithValue("@TODO_CONTENT", dlg.DataSet.content ?? "");
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                // Unlike the reload paths, a failed save is shown to the user, and the data is
                // still refreshed afterwards.
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
            RefreshData();
        }

        /// <summary>
        /// 予約登録: a new reservation for the selected day.
        /// </summary>
        private void CT4IC_07_btn_reserve_register_Click(object sender, EventArgs e)
        {
            DateTime d;
            // When the calendar's day does not parse, the new reservation is for today.
            string day = DateTime.TryParse(calendarlarge.SelectedDay, out d) ? d.ToString(Program.DATE_FORMATx) : DateTime.Today.ToString(Program.DATE_FORMATx);
            DialogReserveRegistEdit dlg = new DialogReserveRegistEdit(day);
            DialogReserveRegistEdit.Result result = dlg.ShowDialog();
            // Both Registered and RegistAndMove store the reservation; any other result leaves the
            // data untouched.
            if (result == DialogReserveRegistEdit.Result.Registered || result == DialogReserveRegistEdit.Result.RegistAndMove)
            {
                InsertReserve(dlg.ds_reserve);
                RefreshData();
            }
        }

        // RESERVE_ID is the only reserve column the screen names; the rest of the row is kept in
        // the columns the reservation grid lists.
        private void InsertReserve(DialogReserveRegistEdit.DataSet_Reserve ds)
        {
            // The entered data is passed both to the constructor and to Regist, and the helper
            // dialog is disposed when it is done.
            using (DialogReserveAddFromCust regist = new DialogReserveAddFromCust(ds))
            {
                regist.Regist(ds);
            }
        }

        private void CT4_134_calendarlarge_DateDoubleClick(object sender, EventArgs e)
        {
            // A double click on a date opens the same registration as the button, for
            // calendarlarge.SelectedDay.
            CT4IC_07_btn_reserve_register_Click(sender, e);
        }

        private void CT4_133_calendarlarge_DateChanged(object sender, EventArgs e)
        {
            // The small calendar follows the large one, and the month label changes only when the
            // day parses.
            calendarsmall.SelectedDay = calendarlarge.SelectedDay;
            DateTime d;
            if (DateTime.TryParse(calendarlarge.SelectedDay, out d))
            {
                lbl_year_month.Text = d.ToString("yyyy/MM");
            }
            ShowToDo(calendarlarge.SelectedDay);
        }

        private void CT4IC_05_calendarsmall_DateChanged(object sender, EventArgs e)
        {
            // Setting the day only when it differs stops the two DateChanged handlers from setting
            // each other over and over.
            if (calendarsmall.SelectedDay != calendarlarge.SelectedDay)
            {
                calendarlarge.SelectedDay = calendarsmall.SelectedDay;
            }
        }

        private void CT4_135_calendarlarge_ToDoclick(object sender, EventArgs e)
        {
            // The clicked mark's Tag, when present, gives its day. That day is selected before the
            // register or edit handler reads calendarlarge.SelectedDay and tbx_todo.Tag.
            Control lbl = (Control)sender;
            if (lbl.Tag != null)
            {
                calendarlarge.SelectedDay = lbl.Tag.ToString();
            }
            CT4IC_08_btn_todo_register_edit_Click(sender, e);
        }

        // A reservation label selects its day and shows the reservation list.
        private void CT4IC_139_calendarlarge_ReserveLabelClick(object sender, EventArgs e)
        {
            // This only switches tab; the tab's SelectedIndexChanged handler then reloads the
            // reservation list.
            C1DockingTab1.SelectedIndex = (int)TABIDX.IDX_2_RESERVE;
        }

        private void CT4IC_04_btn_reception_lefttab_Click(object sender, EventArgs e)
        {
            // BeforeModeChange runs before the mode is set, in the same order as the other
            // left-tab buttons.
            global::w.EtcFunction.BeforeModeChange();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RECEPTION;
            zR(sender, e);
        }

        private void CT4_137_btn_custinfo_lefttab_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CUSTINFO;
            zR(sender, e);
        }

        private void CT4IC_06_btn_search_lefttab_Click(object sender, EventArgs e)
        {
            global::w.EtcFunction.BeforeModeChange();
            My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SEARCH;
            zR(sender, e);
        }

        private void CT4IC_102_btn_prevmonth_Click(object sender, EventArgs e)
        {
            MoveMonth(-1);
        }

        private void CT4IC_102_btn_nextmonth_Click(object sender, EventArgs e)
        {
            MoveMonth(1);
        }

        /// <summary>
        /// A day that does not parse counts as today. AddMonths clamps the day, so moving 31
        /// forward by one into a 30-day month gives 30.
        /// </summary>
        private void MoveMonth(int months)
        {
            DateTime d;
            if (!DateTime.TryParse(calendarlarge.SelectedDay, out d))
            {
                d = DateTime.Today;
            }
            calendarlarge.SelectedDay = d.AddMonths(months).ToString("yyyy/M/d");
        }

        private void CT4IC_103_btn_today_Click(object sender, EventArgs e)
        {
            calendarlarge.SelectedDay = DateTime.Today.ToString("yyyy/M/d");
        }

        private void CT4IC_140_btn_reserve_print_Click(object sender, EventArgs e)
        {
            // The print settings get the table from the last reload, which is empty if that reload
            // failed.
            using (DialogPrintSettingReserve dlg = new DialogPrintSettingReserve(dt_reserve))
            {
                dlg.ShowDialog(this);
            }
        }

        private void CT4IC_132_Button1_Click(object sender, EventArgs e)
        {
            RefreshData();
        }

        private void CT4IC_131_C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
        {
            // Every tab change about to happen first calls BeforeModeChange.
            global::w.EtcFunction.BeforeModeChange();
        }

        private void CT4IC_131_C1DockingTab1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // The list is read again each time the reservation tab is chosen.
            if (C1DockingTab1.SelectedIndex == (int)TABIDX.IDX_2_RESERVE)
            {
                CT4IC_ReserveListReload();
            }
        }

        private void C1SuperTooltip1_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
        {
            // No tooltip appears over the heading rows.
            e.Cancel = C1FlexGrid1.MouseRow < C1FlexGrid1.Rows.Fixed;
        }

        private void C1FlexGrid1_MouseMove(object sender, MouseEventArgs e)
        {
            // The hand cursor is shown only over data rows.
            C1FlexGrid1.Cursor = C1FlexGrid1.MouseRow >= C1FlexGrid1.Rows.Fixed ? Cursors.Hand : Cursors.Default;
        }

        private void C1FlexGrid1_SelChange(object sender, EventArgs e)
        {
            // The whole grid is repainted when the selection changes.
            C1FlexGrid1.Invalidate();
        }

        private void C1FlexGrid1_MouseEnterCell(object sender, RowColEventArgs e)
        {
            // The whole grid is repainted as the mouse enters a cell.
            C1FlexGrid1.Invalidate();
        }
    }
}
