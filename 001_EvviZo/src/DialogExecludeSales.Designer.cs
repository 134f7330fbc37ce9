using g;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogExecludeSales : Form
    {
        private IContainer components;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("lbl_sales_total")]
        private Label _lbl_sales_total;

        [AccessedThroughProperty("lbl_custname")]
        private Label _lbl_custname;

        [AccessedThroughProperty("lbl_karte_no")]
        private Label _lbl_karte_no;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;

        [AccessedThroughProperty("btn_execlude")]
        private Button _btn_execlude;

        [AccessedThroughProperty("pbx_icon")]
        private PictureBox _pbx_icon;

        [AccessedThroughProperty("lbl_msg")]
        private Label _lbl_msg;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("tbx_comment")]
        private TextBox _tbx_comment;

        [AccessedThroughProperty("Label5")]
        private Label _Label5;

        [AccessedThroughProperty("lbl_warn")]
        private Label _lbl_warn;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        [AccessedThroughProperty("pnl_spread1")]
        private Panel _pnl_spread1;

        [AccessedThroughProperty("Label15")]
        private Label _Label15;

        [AccessedThroughProperty("Label16")]
        private Label _Label16;

        private Icon _icon;

        private string _karteNo;

        private string _custname;

        private string _salesTotal;

        [DebuggerNonUserCode]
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

        internal virtual Label Label3
        {
            get
            {
                Label label = _Label3;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                Label label = _Label2;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual Label lbl_sales_total
        {
            get
            {
                Label label = _lbl_sales_total;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_sales_total = value;
            }
        }

        internal virtual Label lbl_custname
        {
            get
            {
                Label label = _lbl_custname;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_custname = value;
            }
        }

        internal virtual Label lbl_karte_no
        {
            get
            {
                Label label = _lbl_karte_no;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_karte_no = value;
            }
        }

        internal virtual Label Label4
        {
            get
            {
                Label label = _Label4;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        internal virtual Panel Panel1
        {
            get
            {
                Panel panel = _Panel1;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        internal virtual Button btn_cancel
        {
            get
            {
                Button button = _btn_cancel;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value2 = this.btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= value2;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += value2;
                }
            }
        }

        internal virtual Button btn_execlude
        {
            get
            {
                Button button = _btn_execlude;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = btn_execlude_Click;
                if (_btn_execlude != null)
                {
                    _btn_execlude.Click -= value2;
                }
                _btn_execlude = value;
                if (_btn_execlude != null)
                {
                    _btn_execlude.Click += value2;
                }
            }
        }

        internal virtual PictureBox pbx_icon
        {
            get
            {
                PictureBox pictureBox = _pbx_icon;
                return pictureBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }

        internal virtual Label lbl_msg
        {
            get
            {
                Label label = _lbl_msg;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                Label label = _Label1;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual TextBox tbx_comment
        {
            get
            {
                TextBox textBox = _tbx_comment;
                return textBox;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                KeyPressEventHandler value2 = tbx_comment_KeyPress;
                if (_tbx_comment != null)
                {
                    _tbx_comment.KeyPress -= value2;
                }
                _tbx_comment = value;
                if (_tbx_comment != null)
                {
                    _tbx_comment.KeyPress += value2;
                }
            }
        }

        internal virtual Label Label5
        {
            get
            {
                Label label = _Label5;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label5 = value;
            }
        }

        internal virtual Label lbl_warn
        {
            get
            {
                Label label = _lbl_warn;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_warn = value;
            }
        }

        internal virtual Label Label6
        {
            get
            {
                Label label = _Label6;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label6 = value;
            }
        }

        internal virtual Panel pnl_spread1
        {
            get
            {
                Panel panel = _pnl_spread1;
                return panel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_spread1 = value;
            }
        }

        internal virtual Label Label15
        {
            get
            {
                Label label = _Label15;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }

        internal virtual Label Label16
        {
            get
            {
                Label label = _Label16;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }

        public DialogExecludeSales(string karte_no, string custname, string sales_total)
        {
            Load += new EventHandler(Qv);
            Shown += new EventHandler(QG);
            _icon = SystemIcons.Exclamation;
            InitializeComponent();
            _karteNo = karte_no;
            _custname = custname;
            _salesTotal = sales_total;
        }

        private void btn_execlude_Click(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.Yes;
            Close();
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.Cancel;
            Close();
        }

        private void tbx_comment_KeyPress(object sender, KeyPressEventArgs e)
        {
            TextBox textBox = (TextBox)sender;
            if (e.KeyChar != '\b')
            {
                string text = textBox.Text.Substring(0, textBox.SelectionStart) + Conversions.ToString(e.KeyChar) + textBox.Text.Substring(checked(textBox.SelectionStart + textBox.SelectionLength));
                int byteCount = Encoding.GetEncoding((string)kk.zcx()).GetByteCount(text);
                if (byteCount > textBox.MaxLength)
                {
                    e.Handled = true;
                    int num = checked(text.Length - 1);
                    for (int i = num; i >= 0; i = checked(i + -1))
                    {
                        byteCount = Encoding.GetEncoding((string)kk.zcx()).GetByteCount(text.Substring(0, i));
                        if (byteCount <= textBox.MaxLength)
                        {
                            textBox.Text = text.Substring(0, i);
                            break;
                        }
                    }
                }
            }
        }
    }
}
