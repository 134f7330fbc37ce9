/*
 * Shows a dialog built around a C1FlexGrid and, when its total-preview button is clicked, drives a
 * print preview through a FormPrintSettingSpecSheet. The spec sheet data list comes in through the
 * constructor. Buttons can be laid over grid cells through RowPanel objects. Every time the grid
 * paints, each RowPanel moves its button onto its cell or hides it. The preview click blanks the
 * display, starts a 500 ms timer, listens for the sheet form's ShownPreview event while calling
 * ShowPreview, and then detaches that listener; control fields are reached through properties
 * whose setters attach the Click and Paint handlers.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogPrintPreview_MultiSpec : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// Container for designer components; released in Dispose only when disposing is true.
        /// </summary>
        private IContainer components;

        /// <summary>
        /// Backing field of the Panel1 property; the attribute records that code reaches the field
        /// through that property.
        /// </summary>
        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("btn_close")]
        private Button _btn_close;

        /// <summary>
        /// Grid whose Paint event, hooked in the c1fg setter, realigns every RowPanel button.
        /// </summary>
        [AccessedThroughProperty("c1fg")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg;

        [AccessedThroughProperty("lbl_msg")]
        private Label _lbl_msg;

        [AccessedThroughProperty("btn_preview_total")]
        private Button _btn_preview_total;

        /// <summary>
        /// Spec sheet data supplied by the constructor; set to null first and replaced with the
        /// argument only after InitializeComponent.
        /// </summary>
        private List<w.SpecSheetData> printers;

        /// <summary>
        /// Sheet form whose ShownPreview event and ShowPreview method the total-preview click uses;
        /// it is still null when the constructor finishes.
        /// </summary>
        private FormPrintSettingSpecSheet specSheetForm;

        /// <summary>
        /// Overlay buttons kept in step with the grid; starts empty and is walked on every grid
        /// paint.
        /// </summary>
        private List<DialogPrintPreview_MultiSpec.RowPanel> rowPanels;

        /// <summary>
        /// Replaced by a new timer on each ShowPrintPreview call.
        /// </summary>
        private System.Windows.Forms.Timer previewTimer;

        /// <summary>
        /// Starts at -1.
        /// </summary>
        private int currentIndex;

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                // When called from a finalizer (disposing false), managed components are left
                // alone.
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                // Sits in finally so the base form is torn down even if disposing the components
                // throws.
                base.Dispose(disposing);
            }
        }

        internal virtual Panel Panel1
        {
            get
            {
                Panel result = this._Panel1;
                return result;
            }

            // Synchronized locks the form instance while the setter runs, so concurrent
            // assignments of the control are serialized.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel1 = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                Label result = this._Label1;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual Button btn_close
        {
            get
            {
                Button result = this._btn_close;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Detaching from the old button before attaching to the new one keeps exactly one
                // btn_close_Click subscription on whichever button is current; assigning null only
                // detaches.
                EventHandler value2 = new EventHandler(this.btn_close_Click);
                Button button = this._btn_close;
                if (button != null)
                {
                    button.Click -= value2;
                }
                this._btn_close = value;
                button = this._btn_close;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg
        {
            get
            {
                C1.Win.C1FlexGrid.C1FlexGrid result = this._c1fg;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler bears the form's name but is attached to the grid's Paint, so
                // overlay buttons are realigned whenever the grid redraws.
                PaintEventHandler value2 = new PaintEventHandler(this.DialogPrintPreview_MultiSpec_Paint);
                if (this._c1fg != null)
                {
                    ((Control)this._c1fg).Paint -= value2;
                }
                this._c1fg = value;
                if (this._c1fg != null)
                {
                    ((Control)this._c1fg).Paint += value2;
                }
            }
        }

        internal virtual Label lbl_msg
        {
            get
            {
                Label result = this._lbl_msg;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg = value;
            }
        }

        internal virtual Button btn_preview_total
        {
            get
            {
                Button result = this._btn_preview_total;
                return result;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.btn_preview_total_Click);
                Button button = this._btn_preview_total;
                if (button != null)
                {
                    button.Click -= value2;
                }
                this._btn_preview_total = value;
                button = this._btn_preview_total;
                if (button != null)
                {
                    button.Click += value2;
                }
            }
        }

        internal DialogPrintPreview_MultiSpec(List<w.SpecSheetData> prts)
        {
            // Load and Shown are hooked before InitializeComponent, so they are in place before
            // any control exists.
            base.Load += new EventHandler(this.DialogPrintPreview_MultiSpec_Load);
            base.Shown += new EventHandler(this.DialogPrintPreview_MultiSpec_Shown);
            this.printers = null;
            this.specSheetForm = null;
            this.rowPanels = new List<DialogPrintPreview_MultiSpec.RowPanel>();
            this.previewTimer = null;
            this.currentIndex = -1;
            // InitializeComponent assigns controls through the properties above, which wires their
            // handlers; printers is set only after it returns, so nothing run inside it sees the
            // list.
            this.InitializeComponent();
            this.printers = prts;
        }

        private void btn_close_Click(object sender, EventArgs e)
        {
            base.Close();
        }

        private void btn_preview_total_Click(object sender, EventArgs e)
        {
            // The wait cursor goes back to Default in the finally block whether or not the preview
            // succeeds.
            base.Cursor = Cursors.WaitCursor;
            try
            {
                this.ShowPrintPreview();
                // Subscribing before ShowPreview lets a ShownPreview raised during that call reach
                // BlankPaint.
                this.specSheetForm.ShownPreview += new FormPrintSettingSpecSheet.ShownPreviewEventHandler(this.FormSpcs_Preview_ShownPreview);
                this.specSheetForm.ShowPreview();
            }
            catch (Exception expr_23)
            {
                ProjectData.SetProjectError(expr_23);
                Exception ex = expr_23;
                // A failure is reported as a fixed prefix followed by the exception message in an
                // OK-only exclamation box, and the dialog stays open.
                MessageBox.Show((string)g.kk.avjh() + ex.Message, (string)g.kk.ahdg(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
            finally
            {
                // Removes the handler added above so repeated clicks do not stack subscriptions on
                // the same sheet form.
                this.specSheetForm.ShownPreview -= new FormPrintSettingSpecSheet.ShownPreviewEventHandler(this.FormSpcs_Preview_ShownPreview);
                base.Cursor = Cursors.Default;
            }
        }

        /// <summary>
        /// Clears the interval first and then the print preview.
        /// </summary>
        private void IntervalComponentMove_Tick()
        {
            this.DeleteInterval();
            this.DeletePrintPreview();
        }

        private void DialogPrintPreview_MultiSpec_Paint(object sender, PaintEventArgs e)
        {
            // The bool that RePosition returns is not used here; every panel is processed
            // regardless.
            foreach (DialogPrintPreview_MultiSpec.RowPanel rowPanel in this.rowPanels)
            {
                rowPanel.RePosition();
            }
        }

        private void FormSpcs_Preview_ShownPreview(object sender, EventArgs e)
        {
            this.BlankPaint();
        }

        private void ShowPrintPreview()
        {
            this.BlankPaint();
            // Each call makes a fresh timer; at 500 ms, Timer_Tick fires about twice a second once
            // started.
            this.previewTimer = new System.Windows.Forms.Timer();
            this.previewTimer.Interval = 500;
            this.previewTimer.Tick += new EventHandler(this.Timer_Tick);
            this.previewTimer.Start();
        }

        /// <summary>
        /// Draws fixed text on the button at (5, 1) in black with the button's own font; being
        /// static, it needs no form state.
        /// </summary>
        private static void PrintMessageButton_PaintInherit(object sender, PaintEventArgs e)
        {
            Button button = (Button)sender;
            e.Graphics.DrawString((string)global::g.kk.agxw(), button.Font, Brushes.Black, 5f, 1f);
        }

        /// <summary>
        /// Ties one Button to a grid cell by holding the Row and Column objects, so RePosition
        /// reads their current Index each time instead of positions fixed at construction.
        /// </summary>
        private class RowPanel
        {
            internal C1.Win.C1FlexGrid.C1FlexGrid c1fg;

            internal Button ctrl_sb;

            internal C1.Win.C1FlexGrid.Row row;

            internal C1.Win.C1FlexGrid.Column col;

            internal RowPanel(C1.Win.C1FlexGrid.C1FlexGrid c1fg_in, Button btn, int row_pos, int col_pos)
            {
                this.c1fg = c1fg_in;
                this.ctrl_sb = btn;
                // Positions are turned into Row and Column objects once; later row or column moves
                // are picked up through their Index.
                this.row = c1fg_in.Rows[row_pos];
                this.col = c1fg_in.Cols[col_pos];
                try
                {
                    // If adding the button to the grid fails, the error is swallowed and the panel
                    // is still built.
                    c1fg_in.Controls.Add(btn);
                }
                catch (Exception expr_61)
                {
                    ProjectData.SetProjectError(expr_61);
                    Exception ex = expr_61;
                    ProjectData.ClearProjectError();
                }
            }

            internal void Dispose()
            {
                // Removes the button from the grid before disposing it, then clears the field.
                this.c1fg.Controls.Remove(this.ctrl_sb);
                Button button = this.ctrl_sb;
                if (button != null)
                {
                    button.Dispose();
                }
                this.ctrl_sb = null;
            }

            internal bool RePosition()
            {
                bool result;
                // A negative row or column index returns false and leaves the button untouched;
                // every other case returns true, whether the button ends up shown or hidden.
                if (this.row.Index < 0 || this.col.Index < 0)
                {
                    result = false;
                }
                else
                {
                    Rectangle cellRect = this.c1fg.GetCellRect(this.row.Index, this.col.Index, false);
                    // A cell with zero or negative width or height hides the button.
                    if (cellRect.Width <= 0 || cellRect.Height <= 0)
                    {
                        this.ctrl_sb.Visible = false;
                        result = true;
                    }
                    else if (cellRect.IntersectsWith(((Control)this.c1fg).ClientRectangle))
                    {
                        // Reached only when the cell overlaps the grid's client area; e.g. a cell
                        // rect at y = -20 with height 18 ends at y = -2, misses a client area
                        // starting at 0, and falls to the branch below that hides the button.
                        this.ctrl_sb.Bounds = cellRect;
                        this.ctrl_sb.Visible = true;
                        result = true;
                    }
                    else
                    {
                        this.ctrl_sb.Visible = false;
                        result = true;
                    }
                }
                return result;
            }
        }
    }
}
