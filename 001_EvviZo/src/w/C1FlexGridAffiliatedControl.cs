/*
 * Keeps a WinForms control overlaid on one C1FlexGrid cell. The constructor adds the control to
 * the grid and holds the cell's Row and Column objects rather than fixed indices. UpdatePosition
 * reads their current indices, then either hides the control or sets its bounds to the cell
 * rectangle. Dispose disposes the control's children and grandchildren, removes the control from
 * the grid and disposes it.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace w
{
    internal class C1FlexGridAffiliatedControl
    {
        public C1FlexGridAffiliatedControl(C1FlexGrid owner, Control control, int row, int col)
        {
            this.owner = owner;
            this.control = control;
            // The index is read again on each update, so the control moves with the cell.
            this.row = owner.Rows[row];
            this.col = owner.Cols[col];
            this.owner.Controls.Add(control);
        }

        public void Dispose()
        {
            // The loops run back to front because disposing a child removes it from its parent's
            // collection.
            for (int i = control.Controls.Count - 1; i >= 0; i--)
            {
                Control child = control.Controls[i];
                for (int j = child.Controls.Count - 1; j >= 0; j--)
                {
                    child.Controls[j].Dispose();
                }
                child.Dispose();
            }
            this.owner.Controls.Remove(control);
            control.Dispose();
        }

        public bool UpdatePosition()
        {
            int row = this.row.Index;
            int col = this.col.Index;

            // A negative index returns false; a hidden but existing cell returns true.
            if (row < 0 || col < 0)
            {
                return false;
            }
            Rectangle rect = owner.GetCellRect(row, col, false);
            // A zero-sized cell or one outside the client area hides the control.
            if (rect.Width <= 0 || rect.Height <= 0 || !rect.IntersectsWith(owner.ClientRectangle))
            {
                control.Visible = false;
                return true;
            }
            // 画面上部
            if (rect.Y == 0)
            {
                // Children anchor to the bottom when the cell starts at Y 0. They anchor to the
                // top when it starts below parent height minus control height. Otherwise their
                // anchors stay as they were.
                foreach (Control c in control.Controls)
                {
                    c.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
                }
            }
            // 画面下部
            else if (rect.Y > control.Parent.Height - control.Height)
            {
                foreach (Control c in control.Controls)
                {
                    c.Anchor = AnchorStyles.Top | AnchorStyles.Left;
                }
            }
            control.Bounds = rect;
            control.Visible = true;
            return true;
        }

        internal Control control;
        internal Row row;
        internal Column col;
        internal C1FlexGrid owner;
    }
}
