/*
 * Reads a list file into three grids of external programs, shows the selected row's description,
 * warns when that row's program file is missing, and starts the program on request.
 * DialogUtilitySelect_Contract gives every grid the five columns that the rows added by
 * DialogUtilitySelect_Load fill. Each selection change updates the description and warning labels
 * of its own grid. A double-click, Enter and the execute buttons all end in RunSelected.
 * m_active_grid is set by each grid's Enter event, and the execute handler falls back to it when
 * the click comes from a control other than the three group buttons.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
    public partial class DialogUtilitySelect
    {
        // The helpers this dialog calls CommonModule are w.EtcFunction's (EvviZo.CommonModule is another class).
        private static class CommonModule
        {
            internal static void PrepareExternalRun()
            {
                global::w.EtcFunction.PrepareExternalRun();
            }

            internal static bool RunExternal(string path)
            {
                return global::w.EtcFunction.RunExternal(path);
            }

            internal static void Sleep(long ms)
            {
                global::w.EtcFunction.Sleep(ms);
            }
        }

        // The grid the user last entered; the execute buttons and Enter run its selected row.
        private C1FlexGrid m_active_grid;

        // The three lists share one layout: caption, program, arguments, description (columns 2 to 4
        // hidden, see FlexSetting).
        private void DialogUtilitySelect_Contract()
        {
            // The three grids get the same settings, so a row has the same column meaning in every
            // grid. With Cols.Fixed at 0, column 0, which holds the group, is an ordinary cell.
            foreach (C1FlexGrid grid in new C1FlexGrid[] { c1fg_others, c1fg_file_output, c1fg_another_sys })
            {
                grid.Cols.Count = 5;
                grid.Cols.Fixed = 0;
                grid.AllowEditing = false;
                DialogUtilitySelect_FlexSetting(grid);
                // The caption column takes its name from AppStrings.atoe().
                grid.Cols[1].Name = (string)AppStrings.atoe();
            }
        }

        // Each line of the list file: group, caption, program, arguments, description. Group 1 lists
        // under file output, group 2 under the other systems, any other under the other tools.
        private void DialogUtilitySelect_Load()
        {
            // Each record needs at least five fields; with fewer, the AddItem below throws
            // IndexOutOfRangeException.
            foreach (string[] fields in DialogUtilitySelect_LoadCSV())
            {
                C1FlexGrid grid;
                // The group is trimmed, so " 1" counts as group 1. Any other value, such as "3" or
                // "", goes to the other tools list.
                switch (fields[0].Trim())
                {
                    case "1":
                        grid = c1fg_file_output;
                        break;
                    case "2":
                        grid = c1fg_another_sys;
                        break;
                    default:
                        grid = c1fg_others;
                        break;
                }
                grid.AddItem(new object[] { fields[0], fields[1], fields[2], fields[3], fields[4] });
            }
            foreach (C1FlexGrid grid in new C1FlexGrid[] { c1fg_others, c1fg_file_output, c1fg_another_sys })
            {
                // A Row of -1 leaves nothing selected. The ShowDescription calls below then find
                // the row out of range and blank every label.
                grid.Row = -1;
            }
            ShowDescription(c1fg_others, lbl_others_descript, lbl_others_warn);
            ShowDescription(c1fg_file_output, lbl_file_descript, lbl_file_warn);
            ShowDescription(c1fg_another_sys, lbl_another_sys_descript, lbl_another_sys_warn);
        }

        private void DialogUtilitySelect_Shown(object sender, EventArgs e)
        {
            btn_close.Focus();
        }

        // The selected row's description, and a warning when its program is missing.
        private void ShowDescription(C1FlexGrid grid, Label descript, Label warn)
        {
            int row = grid.Row;
            // With no selection, or with a fixed row selected, both labels are cleared.
            if (row < grid.Rows.Fixed || row >= grid.Rows.Count)
            {
                descript.Text = "";
                warn.Text = "";
                return;
            }
            descript.Text = Convert.ToString(grid[row, 4]);
            string program = Convert.ToString(grid[row, 2]);
            // GetFullPath resolves a relative program against the current directory. An empty
            // program gives no warning. The warning shows the program as the list file wrote it.
            warn.Text = (program != "" && !File.Exists(Path.GetFullPath(program))) ? program : "";
        }

        private void DialogUtilitySelect_c1fg_others_Enter(object sender, EventArgs e)
        {
            m_active_grid = c1fg_others;
        }

        private void DialogUtilitySelect_c1fg_file_output_Enter(object sender, EventArgs e)
        {
            m_active_grid = c1fg_file_output;
        }

        private void DialogUtilitySelect_c1fg_another_sys_Enter(object sender, EventArgs e)
        {
            m_active_grid = c1fg_another_sys;
        }

        private void DialogUtilitySelect_SelChange(object sender, EventArgs e)
        {
            C1FlexGrid grid = (C1FlexGrid)sender;
            if (grid == c1fg_others)
            {
                ShowDescription(grid, lbl_others_descript, lbl_others_warn);
            }
            else if (grid == c1fg_file_output)
            {
                ShowDescription(grid, lbl_file_descript, lbl_file_warn);
            }
            else
            {
                ShowDescription(grid, lbl_another_sys_descript, lbl_another_sys_warn);
            }
            // Repaints the grid after the selection change.
            grid.Invalidate();
        }

        private void DialogUtilitySelect_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            RunSelected((C1FlexGrid)sender);
        }

        private void DialogUtilitySelect_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Return)
            {
                // The key is marked handled before the run, so the Enter press goes no further.
                e.Handled = true;
                RunSelected((C1FlexGrid)sender);
            }
        }

        // The execute button of each group runs the row selected in its list.
        private void DialogUtilitySelect_btn_execute(object sender, EventArgs e)
        {
            if (sender == btn_others)
            {
                RunSelected(c1fg_others);
            }
            else if (sender == btn_file_output)
            {
                RunSelected(c1fg_file_output);
            }
            else if (sender == btn_another_sys)
            {
                RunSelected(c1fg_another_sys);
            }
            else if (m_active_grid != null)
            {
                RunSelected(m_active_grid);
            }
        }

        private void RunSelected(C1FlexGrid grid)
        {
            int row = grid.Row;
            // With no row selected, nothing runs and no message appears.
            if (row < grid.Rows.Fixed || row >= grid.Rows.Count)
            {
                return;
            }
            // The resolved path serves both the existence check and the FileName, so the message
            // names the full path.
            string program = Path.GetFullPath(Convert.ToString(grid[row, 2]));
            if (!File.Exists(program))
            {
                MessageBox.Show(program, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // PrepareExternalRun is called before every start.
            CommonModule.PrepareExternalRun();
            Process process = new Process();
            process.StartInfo.FileName = program;
            // Column 3 is passed unchanged as the whole argument string.
            process.StartInfo.Arguments = Convert.ToString(grid[row, 3]);
            process.Start();
        }
    }
}
