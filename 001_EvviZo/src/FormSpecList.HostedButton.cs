/*
 * Keeps a WinForms Button laid over one cell of a C1FlexGrid. The constructor records the grid,
 * the button and the Row and Column objects of the target cell, then adds the button to the grid's
 * child controls. The form's grid Paint handlers call UpdatePosition to move the button onto the
 * cell's current rectangle or hide it. SelChange handlers call RefreshButton to repaint it, and
 * RemoveButton detaches it from the grid. Once UpdatePosition catches an exception it sets
 * IsBroken, and while that flag is set each later call only hides the button.
 */
using C1.Win.C1FlexGrid;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSpecList
	{
        public class HostedButtonControl
        {
            internal C1FlexGrid Grid;
            internal Button HostedButton;
            /// <summary>
            /// The Row and Column objects are kept instead of fixed indexes, and their Index is
            /// read again on every UpdatePosition call.
            /// </summary>
            internal C1.Win.C1FlexGrid.Row HostRow;
            internal Column HostColumn;
            /// <summary>
            /// Set only in UpdatePosition's catch block. While it is true, UpdatePosition hides the
            /// button and returns false without touching the grid.
            /// </summary>
            internal bool IsBroken;
            /// <summary>
            /// A_3 and A_4 are the row and column indexes. They are looked up outside the try, so
            /// an index that is out of range throws from the constructor before the button is added
            /// to the grid.
            /// </summary>
            internal HostedButtonControl(C1FlexGrid A_1, Button A_2, int A_3, int A_4)
            {
                IsBroken = false;
                Grid = A_1;
                HostedButton = A_2;
                HostRow = A_1.Rows[A_3];
                HostColumn = A_1.Cols[A_4];
                // A failure while adding the button is discarded, and the object keeps the grid,
                // button, row and column references already stored.
                try
                {
                    Grid.Controls.Add(A_2);
                }
                catch (Exception ex)
                {
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                }
            }

            internal void RemoveButton()
            {
                // HostedButton is cleared after removal, so a second call does nothing.
                if (Grid != null && HostedButton != null)
                {
                    Grid.Controls.Remove(HostedButton);
                    HostedButton = null;
                }
            }

            internal bool UpdatePosition()
            {
                int num = 0;
                int num2 = 0;
                bool result;
                try
                {
                    // A broken instance stays hidden and reports false on each paint, rather than
                    // failing again.
                    if (IsBroken)
                    {
                        if (HostedButton != null)
                        {
                            HostedButton.Visible = false;
                        }
                        result = false;
                        return result;
                    }

                    num = HostRow.Index;
                    num2 = HostColumn.Index;
                    // A negative row or column index leaves the button where it is and returns
                    // false.
                    if (num < 0 || num2 < 0)
                    {
                        result = false;
                        return result;
                    }

                    // Passing false asks for the cell rectangle without scrolling the grid to
                    // bring the cell into view.
                    Rectangle cellRect = Grid.GetCellRect(num, num2, false);
                    // The button is shown only when the cell has a positive size and overlaps the
                    // visible client area. For example, a row scrolled above the top edge gives a
                    // rectangle outside ClientRectangle, so the button is hidden and the method
                    // returns true.
                    if ((cellRect.Width > 0) && (cellRect.Height > 0) && cellRect.IntersectsWith(Grid.ClientRectangle))
                    {
                        HostedButton.Bounds = cellRect;
                        HostedButton.Visible = true;
                    }
                    else
                    {
                        HostedButton.Visible = false;
                        result = true;
                        return result;
                    }
                }
                catch (Exception ex)
                {
                    // Any exception during placement marks this instance broken and hides its
                    // button, so the failure does not repeat on every repaint.
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    IsBroken = true;
                    if (HostedButton != null)
                    {
                        HostedButton.Visible = false;
                    }
                    // In debug mode a message box is shown with a tag for each reference that is
                    // null, or with the button text.
                    if (Common.IsDebuging())
                    {
                        string text = "";
                        if (Grid == null)
                        {
                            text += "[Grid==null]";
                        }
                        if (HostedButton == null)
                        {
                            text += "[Button==null]";
                        }
                        else
                        {
                            text = text + "[Button=" + HostedButton.Text;
                        }
                        if (HostRow == null)
                        {
                            text += "[Row==null]";
                        }
                        if (HostColumn == null)
                        {
                            text += "[Col==null]";
                        }
                        MessageBox.Show("更新処理に失敗しました。ボタンを全て削除します。（プログラム開発用）\n" + text,
                            "notice", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                }

                // Both a successful placement and a failure caught above return true. False comes
                // only from the broken state or a negative index.
                result = true;
                return result;
            }

            internal void RefreshButton()
            {
                // Exceptions from the repaint, including the one thrown after RemoveButton has
                // cleared HostedButton, are discarded.
                try
                {
                    HostedButton.Refresh();
                }
                catch (Exception ex)
                {
                    Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// Signature of the form's FormHiding event.
        /// </summary>
        public delegate void FormHidingEventHandler(object sender, EventArgs e);
    }
}
