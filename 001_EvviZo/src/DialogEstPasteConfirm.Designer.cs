using g;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    [DesignerGenerated]
    public partial class DialogEstPasteConfirm : Form
    {
        private IContainer components;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("btn_no")]
        private Button _btn_no;

        [AccessedThroughProperty("btn_yes")]
        private Button _btn_yes;

        [AccessedThroughProperty("pbx_icon")]
        private PictureBox _pbx_icon;

        [AccessedThroughProperty("Label3")]
        private Label _Label3;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("lbl_expire_date")]
        private Label _lbl_expire_date;

        [AccessedThroughProperty("lbl_create_date")]
        private Label _lbl_create_date;

        [AccessedThroughProperty("lbl_est_no")]
        private Label _lbl_est_no;

        [AccessedThroughProperty("Label6")]
        private Label _Label6;

        [AccessedThroughProperty("Label5")]
        private Label _Label5;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("Label4")]
        private Label _Label4;

        [AccessedThroughProperty("lbl_msg1")]
        private Label _lbl_msg1;

        [AccessedThroughProperty("lbl_msg2")]
        private Label _lbl_msg2;

        private DataRow _row;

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

        internal virtual Button btn_no
        {
            get
            {
                Button button = _btn_no;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = btn_no_Click;
                if (_btn_no != null)
                {
                    _btn_no.Click -= value2;
                }
                _btn_no = value;
                if (_btn_no != null)
                {
                    _btn_no.Click += value2;
                }
            }
        }

        internal virtual Button btn_yes
        {
            get
            {
                Button button = _btn_yes;
                return button;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = btn_yes_Click;
                if (_btn_yes != null)
                {
                    _btn_yes.Click -= value2;
                }
                _btn_yes = value;
                if (_btn_yes != null)
                {
                    _btn_yes.Click += value2;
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

        internal virtual Label lbl_expire_date
        {
            get
            {
                Label label = _lbl_expire_date;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_expire_date = value;
            }
        }

        internal virtual Label lbl_create_date
        {
            get
            {
                Label label = _lbl_create_date;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_create_date = value;
            }
        }

        internal virtual Label lbl_est_no
        {
            get
            {
                Label label = _lbl_est_no;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_est_no = value;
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

        internal virtual Label lbl_msg1
        {
            get
            {
                Label label = _lbl_msg1;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg1 = value;
            }
        }

        internal virtual Label lbl_msg2
        {
            get
            {
                Label label = _lbl_msg2;
                return label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg2 = value;
            }
        }

        public DialogEstPasteConfirm(DataRow row)
        {
            Load += new EventHandler(Q8);
            _row = null;
            InitializeComponent();
            _row = row;
        }

        private void btn_yes_Click(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.Yes;
            Close();
        }

        private void btn_no_Click(object sender, EventArgs e)
        {
            base.DialogResult = DialogResult.No;
            Close();
        }
    }
}
