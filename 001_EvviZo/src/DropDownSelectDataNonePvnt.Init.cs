/*
 * Builds a borderless pop-up of three 20-pixel rows at y 1, 21 and 41 inside a 120×62 client area,
 * which leaves a one-pixel margin round the rows, and exposes its three choice flags read-only.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DropDownSelectDataNonePvnt
    {
        // The karte reads the drop-down's choice under its short names (in the fields' declaration order).
        internal bool IsToday => is_today;
        internal bool IsSetDay => is_setday;
        internal bool IsNoneDate => is_none_date;

        // The pop-up's controls: "today", "set a day" and "no date" rows.
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.lbl_today = new System.Windows.Forms.Label();
            this.lbl_setday = new System.Windows.Forms.Label();
            this.lbl_none_date = new System.Windows.Forms.Label();
            this.SuspendLayout();
            //
            // lbl_today
            //
            this.lbl_today.Location = new Point(1, 1);
            this.lbl_today.Name = "lbl_today";
            this.lbl_today.Size = new Size(118, 20);
            this.lbl_today.Text = "今日";
            this.lbl_today.TextAlign = ContentAlignment.MiddleLeft;
            //
            // lbl_setday
            //
            this.lbl_setday.Location = new Point(1, 21);
            this.lbl_setday.Name = "lbl_setday";
            this.lbl_setday.Size = new Size(118, 20);
            this.lbl_setday.Text = "日付指定";
            this.lbl_setday.TextAlign = ContentAlignment.MiddleLeft;
            //
            // lbl_none_date
            //
            this.lbl_none_date.Location = new Point(1, 41);
            this.lbl_none_date.Name = "lbl_none_date";
            this.lbl_none_date.Size = new Size(118, 20);
            this.lbl_none_date.Text = "日付なし";
            this.lbl_none_date.TextAlign = ContentAlignment.MiddleLeft;
            //
            // DropDownSelectDataNonePvnt
            //
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(120, 62);
            this.Controls.Add(this.lbl_today);
            this.Controls.Add(this.lbl_setday);
            this.Controls.Add(this.lbl_none_date);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "DropDownSelectDataNonePvnt";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.Manual;
            this.ResumeLayout(false);
        }

        // Load: the pop-up opens at the start position and unrolls downwards.
        private void zd(object sender, EventArgs e)
        {
            // StartPosition is Manual, so this assignment is what places the pop-up.
            Location = _startpos;
            global::w.EtcFunction.SetAnimation(this, 40);
        }

        private void eP(object sender, EventArgs e)
        {
            // Timer1 stops on its first tick, so each Start fires at most once.
            Timer1.Stop();
        }

        private void zS(object sender, EventArgs e)
        {
            lbl_setday.BackColor = SystemColors.ControlLight;
        }

        private void z2(object sender, EventArgs e)
        {
            lbl_setday.BackColor = SystemColors.Control;
        }
    }
}
