namespace EvviZo {
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogSalesEdit_Select : System.Windows.Forms.Form
    {
        //フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //Windows フォーム デザイナで必要です。
        private System.ComponentModel.IContainer components;
        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_btns")]
        private System.Windows.Forms.Panel _pnl_btns;

        internal virtual System.Windows.Forms.Panel pnl_btns
        {
            get { return _pnl_btns; }
            set { _pnl_btns = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_close")]
        private System.Windows.Forms.Button _btn_close;

        internal virtual System.Windows.Forms.Button btn_close
        {
            get { return _btn_close; }
            set
            {
                System.EventHandler value_Click = btn_close_Click;
                if (_btn_close != null)
                {
                    _btn_close.Click -= value_Click;
                }
                _btn_close = value;
                if (_btn_close != null)
                {
                    _btn_close.Click += value_Click;
                }
            }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_before_checkout")]
        private System.Windows.Forms.Button _btn_before_checkout;

        internal virtual System.Windows.Forms.Button btn_before_checkout
        {
            get { return _btn_before_checkout; }
            set
            {
                System.EventHandler value_Click = btn_before_checkout_Click;
                if (_btn_before_checkout != null)
                {
                    _btn_before_checkout.Click -= value_Click;
                }
                _btn_before_checkout = value;
                if (_btn_before_checkout != null)
                {
                    _btn_before_checkout.Click += value_Click;
                }
            }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_after_checkout")]
        private System.Windows.Forms.Button _btn_after_checkout;

        internal virtual System.Windows.Forms.Button btn_after_checkout
        {
            get { return _btn_after_checkout; }
            set
            {
                System.EventHandler value_Click = btn_after_checkout_Click;
                if (_btn_after_checkout != null)
                {
                    _btn_after_checkout.Click -= value_Click;
                }
                _btn_after_checkout = value;
                if (_btn_after_checkout != null)
                {
                    _btn_after_checkout.Click += value_Click;
                }
            }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_before1")]
        private System.Windows.Forms.Label _lbl_msg_info_before1;

        internal virtual System.Windows.Forms.Label lbl_msg_info_before1
        {
            get { return _lbl_msg_info_before1; }
            set { _lbl_msg_info_before1 = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_after1")]
        private System.Windows.Forms.Label _lbl_msg_info_after1;

        internal virtual System.Windows.Forms.Label lbl_msg_info_after1
        {
            get { return _lbl_msg_info_after1; }
            set { _lbl_msg_info_after1 = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_before2")]
        private System.Windows.Forms.Label _lbl_msg_info_before2;

        internal virtual System.Windows.Forms.Label lbl_msg_info_before2
        {
            get { return _lbl_msg_info_before2; }
            set { _lbl_msg_info_before2 = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_after2")]
        private System.Windows.Forms.Label _lbl_msg_info_after2;

        internal virtual System.Windows.Forms.Label lbl_msg_info_after2
        {
            get { return _lbl_msg_info_after2; }
            set { _lbl_msg_info_after2 = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_title")]
        private System.Windows.Forms.Label _lbl_title;

        internal virtual System.Windows.Forms.Label lbl_title
        {
            get { return _lbl_title; }
            set { _lbl_title = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_before3")]
        private System.Windows.Forms.Label _lbl_msg_info_before3;

        internal virtual System.Windows.Forms.Label lbl_msg_info_before3
        {
            get { return _lbl_msg_info_before3; }
            set { _lbl_msg_info_before3 = value; }
        }
        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_info_after3")]
        private System.Windows.Forms.Label _lbl_msg_info_after3;

        internal virtual System.Windows.Forms.Label lbl_msg_info_after3
        {
            get { return _lbl_msg_info_after3; }
            set { _lbl_msg_info_after3 = value; }
        }

        private bool _is_selfreg_pay = false;
        internal bool is_before_checkout = false;
        private string _unique_no = "";

        public DialogSalesEdit_Select(bool is_selfreg_pay, string unique_no)
        {
            Load += DialogSalesEdit_Select_Load;
            InitializeComponent();
            _is_selfreg_pay = is_selfreg_pay;
            _unique_no = unique_no;
        }

        private void btn_after_checkout_Click(object sender, System.EventArgs e)
        {
            is_before_checkout = false;
            DialogResult = System.Windows.Forms.DialogResult.OK;
        }

        private void btn_close_Click(object sender, System.EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
        }
    }
}
