using Microsoft.VisualBasic;
using System.Diagnostics;
 using System.Windows.Forms;


namespace EvviZo
{
   public  partial class FormPrintSettingReceipt : System.Windows.Forms.Form {
        //Form は、コンポーネントの一覧に対してクリーンアップを実行するために dispose をオーバーライドします。
        protected override void Dispose(bool disposing)
        {
            if ((disposing))
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }
        #region コードジェネレータ
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Button btn_next {
            get { return _btn_next; }
            set {
                if (_btn_next != null) {
                    _btn_next.Click -= btn_next_Click;
                }
                _btn_next = value;
                if (_btn_next != null) {
                    _btn_next.Click += btn_next_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_next;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Button btn_cancel {
            get { return _btn_cancel; }
            set {
                if (_btn_cancel != null) {
                    _btn_cancel.Click -= DestButtonClickHandler;
                }
                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += DestButtonClickHandler;
                }
            }
        }
        private System.Windows.Forms.Button _btn_cancel;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Panel pnl_spec {
            get { return _pnl_spec; }
            set { _pnl_spec = value; }
        }
        private System.Windows.Forms.Panel _pnl_spec;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Label Label1 {
            get { return _Label1; }
            set { _Label1 = value; }
        }
        private System.Windows.Forms.Label _Label1;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.ComboBox cbbx_sheettype {
            get { return _cbbx_sheettype; }
            set { _cbbx_sheettype = value; }
        }
        private System.Windows.Forms.ComboBox _cbbx_sheettype;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.CheckBox cbx_copies {
            get { return _cbx_copies; }
            set { _cbx_copies = value; }
        }
        private System.Windows.Forms.CheckBox _cbx_copies;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Panel pnl_receipt_no {
            get { return _pnl_receipt_no; }
            set { _pnl_receipt_no = value; }
        }
        private System.Windows.Forms.Panel _pnl_receipt_no;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Label Label2 {
            get { return _Label2; }
            set { _Label2 = value; }
        }
        private System.Windows.Forms.Label _Label2;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.TextBox tbx_receipt_no {
            get { return _tbx_receipt_no; }
            set {
                if (_tbx_receipt_no != null) {
                    _tbx_receipt_no.KeyPress -= prevctrl_KeyPress;
                }
                _tbx_receipt_no = value;
                if (_tbx_receipt_no != null) {
                    _tbx_receipt_no.KeyPress += prevctrl_KeyPress;
                }
            }
        }
        private System.Windows.Forms.TextBox _tbx_receipt_no;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Panel pnl_deposit_withdrawal {
            get { return _pnl_deposit_withdrawal; }
            set { _pnl_deposit_withdrawal = value; }
        }
        private System.Windows.Forms.Panel _pnl_deposit_withdrawal;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Panel pnl_proviso {
            get { return _pnl_proviso; }
            set { _pnl_proviso = value; }
        }
        private System.Windows.Forms.Panel _pnl_proviso;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Label Label3 {
            get { return _Label3; }
            set { _Label3 = value; }
        }
        private System.Windows.Forms.Label _Label3;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.ComboBox cbbx_receipt_proviso {
            get { return _cbbx_receipt_proviso; }
            set {
                if (_cbbx_receipt_proviso != null) {
                    _cbbx_receipt_proviso.KeyPress -= cbbx_receipt_proviso_KeyPress;
                }
                _cbbx_receipt_proviso = value;
                if (_cbbx_receipt_proviso != null) {
                    _cbbx_receipt_proviso.KeyPress += cbbx_receipt_proviso_KeyPress;
                }
            }
        }
        private System.Windows.Forms.ComboBox _cbbx_receipt_proviso;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Panel pnl_normal {
            get { return _pnl_normal; }
            set { _pnl_normal = value; }
        }
        private System.Windows.Forms.Panel _pnl_normal;
        private System.ComponentModel.IContainer components;
       
        #endregion
        
    }




}
