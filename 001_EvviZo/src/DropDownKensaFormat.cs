/*
 * Shows a borderless, shadowed pop-up list of names at a given screen point and records which one
 * the user clicks. The constructor stores the position, width and names. The Load handler sizes
 * the form to fit the list, adds one 20-pixel label per name, and puts a framing label behind
 * them. Label_Click writes the clicked label's index into idx_select and then closes the form.
 * Hover handlers tint the label under the mouse, and losing activation also closes the form, so a
 * caller reads idx_select afterwards, where -1 means nothing was picked.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using System.Drawing;
using System.Drawing.Design;

namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class DropDownKensaFormat : System.Windows.Forms.Form
    {

        //Form は相手のコンポーネントを Dispose する後始末のためのオーバーライドです。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // base.Dispose sits in finally so the form is still torn down if disposing the
            // designer container throws; components is only disposed on explicit disposal, not
            // from a finalizer.
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //この呼び出しは、Windows フォーム デザイナーで必要とされます。
        System.ComponentModel.IContainer components;

        //メモ : 以下のプロシージャは、Windows フォーム デザイナーで必要です。
        //Windows フォーム デザイナーを使用して変更できます。  
        //コード エディターを使って変更しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.SuspendLayout();
            //
            //DropDownKensaFormat
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(135, 180);
            this.Font = new System.Drawing.Font("ＭＳ Ｐゴシック", 8.75f);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "";
            this.ResumeLayout(false);
        }
        //ドロップシャドウを付けるために必要
        private static readonly int CS_DROPSHADOW = 0x00020000;
        /// <summary>
        /// Windows reads this class style when the window handle is created, so the drop shadow
        /// applies from the first show and again for any handle created later.
        /// </summary>
        protected override System.Windows.Forms.CreateParams CreateParams
        {
            get
            {
                System.Windows.Forms.CreateParams cp = base.CreateParams;
                cp.ClassStyle = cp.ClassStyle | CS_DROPSHADOW;
                return cp;
            }
        }


        System.Drawing.Point _startpos;
        int _frmwidth;
        System.Collections.Generic.List<string> _format_names;
        public int idx_select;
        public int kensa_id;

        /// <summary>
        /// Handlers are attached before InitializeComponent; the empty list is replaced by
        /// format_names, so a null argument makes Load throw when it reads Count.
        /// </summary>
        public DropDownKensaFormat(System.Drawing.Point startpos, int frmwidth, System.Collections.Generic.List<string> format_names)
        {
            Deactivate += new System.EventHandler(DropDownKensaFormat_Deactivate);
            Load += new System.EventHandler(DropDownKensaFormat_Load);
            Shown += new System.EventHandler(DropDownKensaFormat_Shown);
            Paint += new System.Windows.Forms.PaintEventHandler(DropDownKensaFormat_Paint);
            _format_names = new List<string>();
            // -1 stays as the result whenever the form closes without a label click, for example
            // through Deactivate.
            idx_select = -1;
            InitializeComponent();
            _startpos = startpos;
            _format_names = format_names;
            _frmwidth = frmwidth;
        }

        private void DropDownKensaFormat_Load(object sender, EventArgs e)
        {
            StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            // Zero keeps the 135-pixel width set by InitializeComponent.
            if (_frmwidth != 0)
            {
                Width = _frmwidth;
            }
            Location = _startpos;
            // Height is 20 pixels per name plus 2 for the frame: 3 names give 3 * 20 + 2 = 62.
            // With no names the form is 2 pixels high and holds only the frame; checked throws
            // OverflowException rather than wrapping.
            Size = new Size(Width, checked(_format_names.Count * 20 + 2));
            int start = 0;
            int last = _format_names.Count - 1;
            int i = start;
            for (; i <= last; ++i)
            {
                System.Windows.Forms.Label label;
                label = new System.Windows.Forms.Label();
                label.Width = checked(Width - 2);
                label.Height = 20;
                // Rows sit 1 pixel in from the edge and are 2 pixels narrower, so the 1-pixel
                // border of the frame label stays visible around them; the row with index 2 starts
                // at y = 41.
                label.Location = new System.Drawing.Point(1, checked(i * 20 + 1));
                label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
                label.Text = _format_names[i];
                // The row index kept in Tag is what Label_Click turns back into idx_select.
                label.Tag = i;
                label.BackColor = Color.Transparent;
                label.Click += new System.EventHandler(Label_Click);
                label.MouseEnter += new System.EventHandler(Label_MouseEnter);
                label.MouseLeave += new System.EventHandler(Label_MouseLeave);
                Controls.Add(label);
            }

            System.Windows.Forms.Label label1;
            label1 = new System.Windows.Forms.Label();
            label1.Text = "";
            label1.BackColor = Color.Transparent;
            label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            label1.Size = this.Size;
            label1.Location = new System.Drawing.Point(0, 0);
            Controls.Add(label1);
            // The frame label covers the whole form, so it is sent behind the name labels to keep
            // them visible and clickable.
            label1.SendToBack();

            global::w.EtcFunction.SetAnimation(this, 40); //アニメーション効果を設定する

        }

        private void DropDownKensaFormat_Shown(object sender, EventArgs e)
        {
        }

        private void CloseForm()
        {
            // Deactivate is detached first so that losing activation during Hide does not call
            // Close a second time; removal works with a new delegate because delegates to the same
            // method and instance compare equal.
            Deactivate -= new System.EventHandler(DropDownKensaFormat_Deactivate);
            this.Hide();
            Close();
        }

        private void DropDownKensaFormat_Deactivate(object sender, EventArgs e)
        {
            Close();
        }

        private void DropDownKensaFormat_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
        {
        }

        //指定された方向にグラデーションで塗りつぶす
        private void FillGradient(System.Drawing.Graphics g, System.Drawing.Drawing2D.LinearGradientMode mode)
        {
            // A failure building the brush or filling is recorded in ProjectData and cleared at
            // once, so the exception is swallowed and the method returns normally.
            try
            {
                var brush = new System.Drawing.Drawing2D.LinearGradientBrush(
                    this.ClientRectangle, System.Drawing.Color.White, w.ac.colorB1, mode);

                g.FillRectangle(brush, this.ClientRectangle);
            }
            catch (Exception pEx)
            {
                ProjectData.SetProjectError(pEx);
                System.Exception ex;
                ex = pEx;
                ProjectData.ClearProjectError();
            }
        }

        private void Label_Click(object sender, EventArgs e)
        {
            // Reads back the row index stored in Tag during Load, so clicking the third row yields
            // 2.
            idx_select = unchecked(Conversions.ToInteger(((System.Windows.Forms.Label)sender).Tag));
            CloseForm();
        }

        private void Label_MouseEnter(object sender, EventArgs e)
        {
            Size size_before;
            size_before = Size;
            // The height grows by one pixel and then returns to its old value, so the form ends at
            // the same size; both assignments go through the Size setter.
            Size = new Size(Size.Width, checked(size_before.Height + 1));
            Size = new Size(Size.Width, size_before.Height);

            ((System.Windows.Forms.Label)sender).BackColor = System.Drawing.SystemColors.ControlLight;


        }

        private void Label_MouseLeave(object sender, EventArgs e)
        {
            ((System.Windows.Forms.Label)sender).BackColor = Color.Transparent;

        }
    }

}
