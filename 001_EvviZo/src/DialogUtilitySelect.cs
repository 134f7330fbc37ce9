/*
 * A dialog that, once loaded, checks for a comma-separated utility list and then runs its
 * DialogUtilitySelect_Contract and DialogUtilitySelect_Load steps. It also launches an updater and
 * an update checker, and opens two folders beside the application's directory. The three
 * C1FlexGrid lists share one owner-draw handler. That handler marks the current row with a small
 * tick in one named column. Launching the updater, or a checker run that exits with code 1, ends
 * by closing MDIParentStart after setting StartCloseWithoutConfirm on it.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Text;
using System.Windows.Forms;
using AppPaths = global::w.ac;

namespace EvviZo
{
    public partial class DialogUtilitySelect : Form
    {
        public DialogUtilitySelect()
        {
            // Shown and Load fire only when the form is displayed, so subscribing before
            // InitializeComponent still catches them; InitializeComponent's property setters wire
            // the control handlers.
            this.Shown += new EventHandler(this.DialogUtilitySelect_Shown);
            this.Load += new EventHandler(this.DialogUtilitySelect_OnLoad);
            this.InitializeComponent();
        }

        private void DialogUtilitySelect_OnLoad(object fwm, EventArgs fwh)
        {
            // The path is made absolute against the current working directory so the warning shows
            // the full location that was checked.
            string text = System.IO.Path.GetFullPath(AppPaths.UtilityListPath);
            if (!System.IO.File.Exists(text))
            {
                string text2 = AppStrings.atow() + text + AppStrings.atox();
                System.Windows.Forms.MessageBox.Show(text2, AppStrings.atoy(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                this.Close();
                // Returning right after Close keeps the contract and load steps from running on a
                // form that is already closing.
                return;
            }
            this.DialogUtilitySelect_Contract();
            this.DialogUtilitySelect_Load();
        }

        /// <summary>
        /// Returns one string array per line of the utility list, or an empty list (never null)
        /// when the file is missing. Splitting is on every comma with no quote handling, so
        /// "a,b,c,d" has four fields and is dropped, while "a,b,c,d,e,f" is kept with six entries.
        /// </summary>
        private List<string[]> DialogUtilitySelect_LoadCSV()
        {
            List<string[]> list = new List<string[]>();
            if (System.IO.File.Exists(AppPaths.UtilityListPath))
            {
                System.IO.StreamReader streamReader = new System.IO.StreamReader(AppPaths.UtilityListPath, System.Text.Encoding.GetEncoding(AppStrings.zzp()));
                try
                {
                    while (streamReader.Peek() > 0)
                    {
                        string text = streamReader.ReadLine();
                        string[] array = text.Split(new char[]
                        {
                            ','
                        });
                        if (array.Length >= 5)
                        {
                            list.Add(array);
                        }
                    }
                }
                finally
                {
                    if (streamReader != null)
                    {
                        ((IDisposable)streamReader).Dispose();
                    }
                }
            }
            else
            {
                System.Windows.Forms.MessageBox.Show(AppStrings.atou(), AppStrings.atov(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
            }
            return list;
        }

        private void DialogUtilitySelect_Close(object fwm, System.EventArgs fwh)
        {
            this.Close();
        }

        private void DialogUtilitySelect_OwnerDrawCell_Arrow(C1.Win.C1FlexGrid.OwnerDrawCellEventArgs arrow)
        {
            // Worked example: with bounds Left 10, Right 50, Top 0 and Bottom 30, the vertex is X
            // = round(10 + 40/2 - 1) = 29 and Y = round(30 - 30/3) = 20. The polyline then runs
            // (26,17), (29,20), (32,12): a short stroke down and a longer one up, forming a tick.
            System.Drawing.Pen pen = new System.Drawing.Pen(System.Drawing.Color.FromArgb(64, 64, 96), 2f);
            System.Drawing.Point[] array = new System.Drawing.Point[3];
            Rectangle bounds = arrow.Bounds;
            double num = (double)bounds.Left;
            Rectangle bounds2 = arrow.Bounds;
            int right = bounds2.Right;
            Rectangle bounds3 = arrow.Bounds;
            // The checked blocks throw OverflowException instead of wrapping if a coordinate
            // leaves the int range.
            int num2 = System.Convert.ToInt32(System.Math.Round(num + checked((double)(right - bounds3.Left)) / 2.0 - 1.0));
            Rectangle bounds4 = arrow.Bounds;
            double num3 = (double)bounds4.Bottom;
            Rectangle bounds5 = arrow.Bounds;
            int bottom = bounds5.Bottom;
            Rectangle bounds6 = arrow.Bounds;
            System.Drawing.Point location = new System.Drawing.Point(num2, System.Convert.ToInt32(System.Math.Round(num3 - checked((double)(bottom - bounds6.Top)) / 3.0)));
            array[0] = new System.Drawing.Point(checked(location.X - 3), checked(location.Y - 3));
            array[1] = location;
            array[2] = new System.Drawing.Point(checked(location.X + 3), checked(location.Y - 8));
            arrow.Graphics.DrawLines(pen, array);
            pen.Dispose();
        }

        private void DialogUtilitySelect_btn_updater(object fwm, EventArgs fwh)
        {
            // The question defaults to No (Button2), so pressing Enter cancels without launching
            // anything.
            if (System.Windows.Forms.MessageBox.Show(AppStrings.atok(), AppStrings.atol(), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk, System.Windows.Forms.MessageBoxDefaultButton.Button2) != System.Windows.Forms.DialogResult.Yes)
            {
                return;
            }
            string fullPath = System.IO.Path.GetFullPath(AppStrings.atom());
            if (!System.IO.File.Exists(fullPath))
            {
                System.Windows.Forms.MessageBox.Show(AppStrings.aton() + fullPath + AppStrings.aeoy(), AppStrings.aiiw(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return;
            }
            System.Diagnostics.Process process = new System.Diagnostics.Process();
            process.StartInfo.FileName = fullPath;
            process.Start();
            // WaitForInputIdle blocks until the launched program's UI can take input. Close then
            // releases only the handle and leaves that process running.
            process.WaitForInputIdle();
            process.Close();
            // The flag is set before the parent is hidden and closed, so the parent sees it during
            // its own closing.
            My.MyProject.Forms.MDIParentStart.StartCloseWithoutConfirm = true;
            My.MyProject.Forms.MDIParentStart.Visible = false;
            My.MyProject.Forms.MDIParentStart.Close();
        }

        private void DialogUtilitySelect_btn_update_check(object fwm, EventArgs fwh)
        {
            // The checker runs with a fixed argument while this dialog is hidden, and WaitForExit
            // blocks the UI thread until it ends. Exit code 1 is the only case that leads on to
            // RunExternal; any other code shows the dialog again. Any exception is recorded and
            // cleared without a message.
            CommonModule.PrepareExternalRun();
            try
            {
                string fullPath = System.IO.Path.GetFullPath(AppStrings.aawj());
                if (System.IO.File.Exists(fullPath))
                {
                    System.Diagnostics.Process process = new System.Diagnostics.Process();
                    process.StartInfo.FileName = fullPath;
                    process.StartInfo.Arguments = AppStrings.atoh();
                    process.Start();
                    base.Visible = false;
                    process.WaitForExit();
                    if (process.ExitCode == 1)
                    {
                        My.MyProject.Forms.MDIParentStart.StartCloseWithoutConfirm = true;
                        My.MyProject.Forms.MDIParentStart.Visible = false;
                        if (!CommonModule.RunExternal(AppStrings.atoi()))
                        {
                            // If RunExternal reports failure, the flag and the parent's visibility
                            // are restored so the application keeps running.
                            My.MyProject.Forms.MDIParentStart.StartCloseWithoutConfirm = false;
                            My.MyProject.Forms.MDIParentStart.Visible = true;
                        }
                        else
                        {
                            // The 1000 ms pause comes between a successful RunExternal call and
                            // closing the parent.
                            CommonModule.Sleep(1000L);
                            My.MyProject.Forms.MDIParentStart.Close();
                        }
                    }
                    else
                    {
                        base.Visible = true;
                    }
                }
                else
                {
                    System.Windows.Forms.MessageBox.Show(AppStrings.atoj() + fullPath + AppStrings.aatt(), AppStrings.aaye(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                }
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        private void DialogUtilitySelect_FlexSetting(C1.Win.C1FlexGrid.C1FlexGrid gxm)
        {
            // Setting Row to -1 first removes the current selection. The loop then calls
            // RemoveItem once per existing row; with 3 rows, i runs from 0 to 2, giving three
            // removals and an empty grid.
            gxm.Row = -1;
            int num = checked(gxm.Rows.Count - 1);
            for (int i = 0; i <= num; i = checked(i + 1))
            {
                gxm.RemoveItem();
            }
            // With no fixed rows, every row is a data row, and row-wise selection highlights whole
            // lines.
            gxm.Rows.Fixed = 0;
            gxm.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None;
            gxm.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row;
            // Indexes 2 to 4 must already exist, so the grid needs at least five columns.
            gxm.Cols[2].Visible = false;
            gxm.Cols[3].Visible = false;
            gxm.Cols[4].Visible = false;
            gxm.ExtendLastCol = true;
        }

        private void DialogUtilitySelect_OwnerDrawCell(object fwm, C1.Win.C1FlexGrid.OwnerDrawCellEventArgs fwh)
        {
            // The default cell is painted first so the tick is drawn over it. Fixed cells stop
            // after that default painting.
            fwh.DrawCell();
            C1.Win.C1FlexGrid.C1FlexGrid c1FlexGrid = (C1.Win.C1FlexGrid.C1FlexGrid)fwm;
            if (fwh.Row < c1FlexGrid.Rows.Fixed || fwh.Col < c1FlexGrid.Cols.Fixed)
            {
                return;
            }
            // The false argument makes this a binary, case-sensitive name match. Only the grid's
            // current row gets the tick.
            if (Operators.CompareString(c1FlexGrid.Cols[fwh.Col].Name, AppStrings.atoe(), false) == 0 && c1FlexGrid.Row == fwh.Row)
            {
                this.DialogUtilitySelect_OwnerDrawCell_Arrow(fwh);
            }
            // Handled tells the grid not to repaint the cell itself, which would cover the tick.
            fwh.Handled = true;
        }

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining | System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)]
        private void DialogUtilitySelect_btn_open_folder_pck7(object fwm, EventArgs fwh)
        {
            try
            {
                // GetDirectoryName of the application directory gives its parent, and the suffix
                // is appended to that. Process.Start on a directory opens it in the shell, and any
                // failure is reported with the exception's message.
                string path = System.IO.Path.GetDirectoryName(My.MyProject.Application.Info.DirectoryPath) + AppStrings.xpx();
                System.Diagnostics.Process.Start(path);
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                System.Windows.Forms.MessageBox.Show(AppStrings.atoc() + ex2.Message, AppStrings.atod(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining | System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)]
        private void DialogUtilitySelect_btn_open_folder_log(object fwm, EventArgs fwh)
        {
            try
            {
                string text = System.IO.Path.GetDirectoryName(My.MyProject.Application.Info.DirectoryPath) + AppStrings.aaql();
                // The folder is created first when missing, so Process.Start has a directory to
                // open instead of failing.
                if (!System.IO.Directory.Exists(text))
                {
                    System.IO.Directory.CreateDirectory(text);
                }
                System.Diagnostics.Process.Start(text);
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                System.Exception ex2 = ex;
                System.Windows.Forms.MessageBox.Show(AppStrings.atoc() + ex2.Message, AppStrings.atod(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }
    }
}
