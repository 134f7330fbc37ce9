/*
 * Lays a WinForms control over one cell of a C1FlexGrid. The constructor adds the control to the
 * grid's child controls and keeps the cell's Row and Column objects. UpdatePosition reads their
 * current indexes to move the control onto the cell, and Detach removes it from the grid.
 */
using C1.Win.C1FlexGrid;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    internal class CellControlHost
    {

        internal C1FlexGrid grid;

        internal Control hostedControl;

        internal Row row;

        internal Column column;

        internal CellControlHost(C1FlexGrid grid, Control hostedControl, int rowIndex, int columnIndex)
        {

            this.grid = grid;

            this.hostedControl = hostedControl;

            this.row = grid.Rows[rowIndex];

            this.column = grid.Cols[columnIndex];

            // Any exception from adding the control is swallowed, so the host still exists even
            // when the control never reached the grid.
            try
            {

                Control.ControlCollection controls = this.grid.Controls;


                controls.Add(this.hostedControl);

            }

            catch (Exception)
            {

            }

        }

        internal void Detach()
        {

            Control.ControlCollection controls = this.grid.Controls;

            controls.Remove(this.hostedControl);

            this.hostedControl = null;

        }

        /// <summary>
        /// Returns false only when the row or column index is negative. Otherwise it returns true,
        /// showing the control on the cell rectangle or hiding it when that rectangle is empty or
        /// lies outside the client area.
        /// </summary>
        internal bool UpdatePosition()
        {

            int index = this.row.Index;

            int num = this.column.Index;


            bool flag;

            if (index >= 0 && num >= 0)
            {

                Rectangle cellRect = this.grid.GetCellRect(index, num, false);

                if (cellRect.Width > 0 && cellRect.Height > 0 && cellRect.IntersectsWith(this.grid.ClientRectangle))

                {

                    this.hostedControl.Bounds = cellRect;

                    this.hostedControl.Visible = true;

                    flag = true;

                    return flag;

                }

                this.hostedControl.Visible = false;

                flag = true;

            }

            else

            {

                flag = false;

            }

            return flag;

        }

    }

}
