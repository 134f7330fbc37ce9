/*
 * Shows a small fixed-size dialog with three choices. The print button builds a path from
 * w.ac.PATH_RESOURCE_DIR and a resource file name and passes it to Process.Start. The web button
 * passes w.ac.URI_B6_ORDER to Process.Start. Cancel only closes the dialog. Each button's Click
 * handler is attached in its property setter, so the assignments in InitializeComponent are what
 * wire the events. A 1×1 flat button takes focus when the dialog is shown.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated()]
    public class DialogB6Order : System.Windows.Forms.Form
    {
        private IContainer components;

        [AccessedThroughProperty("btn_print")]
        private Button _btn_print;

        [AccessedThroughProperty("btn_web")]
        private Button _btn_web;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_dummy")]
        private Button _btn_dummy;

        // フォームがDISPOSEをオーバーライドしてコンポーネントの一覧をクリーンアップします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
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

        // 以下のプロシージャは Windows フォーム デザイナーで必要です。
        // Windows フォーム デザイナーを使用して変更できます。  
        // コード エディターを使って変更しないでください。
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            btn_print = new Button();
            btn_web = new Button();
            btn_cancel = new Button();
            btn_dummy = new Button();
            SuspendLayout();
            // 
            // btn_print
            // 
            btn_print.AutoSize = true;
            btn_print.Font = new Font(My.Resources.Resources.FONT_MAIN, 9f);
            btn_print.Location = new Point(17, 18);
            btn_print.Name = "btn_print";
            btn_print.Size = new Size(169, 36);
            btn_print.TabIndex = 0;
            btn_print.Text = My.Resources.Resources.B6_ORDER_BTN_PRINT;
            btn_print.UseVisualStyleBackColor = true;
            // 
            // btn_web
            // 
            btn_web.AutoSize = true;
            btn_web.Font = new Font(My.Resources.Resources.FONT_MAIN, 9f);
            btn_web.Location = new Point(17, 69);
            btn_web.Name = "btn_web";
            btn_web.Size = new Size(170, 36);
            btn_web.TabIndex = 1;
            btn_web.Text = My.Resources.Resources.B6_ORDER_BTN_WEB;
            btn_web.UseVisualStyleBackColor = true;
            // 
            // btn_cancel
            // 
            btn_cancel.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            btn_cancel.Location = new Point(111, 147);
            btn_cancel.Name = "btn_cancel";
            btn_cancel.Size = new Size(75, 23);
            btn_cancel.TabIndex = 2;
            btn_cancel.Text = My.Resources.Resources.B6_ORDER_BTN_CANCEL;
            btn_cancel.UseVisualStyleBackColor = true;
            // 
            // btn_dummy
            // 
            btn_dummy.FlatStyle = FlatStyle.Flat;
            btn_dummy.Location = new Point(0, 0);
            btn_dummy.Name = "_btn_dummy";
            btn_dummy.Size = new Size(1, 1);
            btn_dummy.TabIndex = 999;
            btn_dummy.TabStop = false;
            btn_dummy.UseVisualStyleBackColor = true;
            // 
            // DialogB6Order
            // 
            AutoScaleMode = AutoScaleMode.None;
            BackColor = Color.White;
            ClientSize = new Size(204, 182);
            Controls.Add(btn_dummy);
            Controls.Add(btn_cancel);
            Controls.Add(btn_web);
            Controls.Add(btn_print);
            Font = new Font(My.Resources.Resources.FONT_DEFAULT, 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "DialogB6Order";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterParent;
            Text = My.Resources.Resources.B6_ORDER_TITLE;
            ResumeLayout(false);
            PerformLayout();
        }

        internal virtual Button btn_print
        {
            get
            {
                return _btn_print;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // A delegate built from the same method on the same instance compares equal, so -=
                // removes the handler from the old button before the field is swapped. Assigning
                // null just detaches the handler.
                EventHandler value1 = new EventHandler(btn_print_Click);
                if (_btn_print != null)
                {
                    _btn_print.Click -= value1;
                }

                _btn_print = value;
                if (_btn_print != null)
                {
                    _btn_print.Click += value1;
                }
            }
        }

        internal virtual Button btn_web
        {
            get
            {
                return _btn_web;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(btn_web_Click);
                if (_btn_web != null)
                {
                    _btn_web.Click -= value1;
                }

                _btn_web = value;
                if (_btn_web != null)
                {
                    _btn_web.Click += value1;
                }
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = new EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= value1;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += value1;
                }
            }
        }

        internal virtual Button btn_dummy
        {
            get
            {
                return _btn_dummy;
            }

            // This setter wires no handler, because this button only receives focus.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        public DialogB6Order()
        {
            // Subscribing before InitializeComponent is harmless, because Shown only fires after
            // the form is first displayed.
            Shown += new EventHandler(DialogB6Order_Shown);
            InitializeComponent();
        }

        private void DialogB6Order_Shown(object sender, EventArgs e)
        {
            // The target is 1×1 pixels with TabStop false and TabIndex 999, so focus lands on an
            // invisible control and no visible button starts out highlighted.
            btn_dummy.Focus();
        }

        private void btn_print_Click(object sender, EventArgs e)
        {
            // The two parts are joined by plain concatenation, and no separator is inserted
            // between them.
            string path = w.ac.PATH_RESOURCE_DIR + My.Resources.Resources.B6_ORDER_XLSX_FILE;
            // If the file is missing, nothing happens and the dialog stays open.
            if (System.IO.File.Exists(path))
            {
                System.Diagnostics.Process.Start(path);
                // This blocks the UI thread for 800 ms before the dialog closes.
                System.Threading.Thread.Sleep(800);
                Close();
            }
        }

        private void btn_web_Click(object sender, EventArgs e)
        {
            string path = w.ac.URI_B6_ORDER;
            // Unlike the print path, this checks nothing beforehand and does not pause before
            // closing.
            System.Diagnostics.Process.Start(path);
            Close();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
