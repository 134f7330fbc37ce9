/*
 * Builds a borderless pop-up of two 20-pixel rows at y 1 and 21 inside a 120×42 client area, plus
 * two zero-size LabelEx controls at the origin. The paired handlers shade a row in ControlLight
 * and then restore it to Control.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DropDownSelectDate
    {
        // The pop-up's controls: "today" and "set a day" rows.
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.lbl_today = new System.Windows.Forms.Label();
            this.lbl_setday = new System.Windows.Forms.Label();
            this.LabelEx1 = new EvviZo.LabelEx();
            this.LabelEx2 = new EvviZo.LabelEx();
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
            // LabelEx1
            //
            this.LabelEx1.Location = new Point(0, 0);
            this.LabelEx1.Name = "LabelEx1";
            this.LabelEx1.Size = new Size(0, 0);
            //
            // LabelEx2
            //
            this.LabelEx2.Location = new Point(0, 0);
            this.LabelEx2.Name = "LabelEx2";
            this.LabelEx2.Size = new Size(0, 0);
            //
            // DropDownSelectDate
            //
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(120, 42);
            this.Controls.Add(this.lbl_today);
            this.Controls.Add(this.lbl_setday);
            this.Controls.Add(this.LabelEx1);
            this.Controls.Add(this.LabelEx2);
            this.FormBorderStyle = FormBorderStyle.None;
            this.Name = "DropDownSelectDate";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.Manual;
            this.ResumeLayout(false);
        }

        // Load: the pop-up opens at the start position and unrolls downwards.
        private void zG(object sender, EventArgs e)
        {
            // StartPosition is Manual, so this assignment alone decides where the pop-up appears.
            Location = _startpos;
            global::w.EtcFunction.SetAnimation(this, 40);
        }

        private void eP(object sender, EventArgs e)
        {
            Timer1.Stop();
        }

        private void zt(object sender, EventArgs e)
        {
            lbl_today.BackColor = SystemColors.ControlLight;
        }

        private void zM(object sender, EventArgs e)
        {
            lbl_today.BackColor = SystemColors.Control;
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
