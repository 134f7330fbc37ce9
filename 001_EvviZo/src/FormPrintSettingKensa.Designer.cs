using Microsoft.VisualBasic;
using System.Diagnostics;
 using System.Windows.Forms;

using EvviZo;

namespace EvviZo
{
    public partial class FormPrintSettingKensa : System.Windows.Forms.Form {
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
        internal System.Windows.Forms.Button btn_cancel {
            get { return _btn_cancel; }
            set {
                if (_btn_cancel != null) {
                    _btn_cancel.Click -= btn_Click;
                }
                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += btn_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btn_cancel;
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
        internal System.Windows.Forms.Panel pnl_kn_history {
            get { return _pnl_kn_history; }
            set { _pnl_kn_history = value; }
        }
        private System.Windows.Forms.Panel _pnl_kn_history;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.GroupBox gbx_typical {
            get { return _gbx_typical; }
            set { _gbx_typical = value; }
        }
        private System.Windows.Forms.GroupBox _gbx_typical;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.RadioButton rbtn_typical3 {
            get { return _rbtn_typical3; }
            set { _rbtn_typical3 = value; }
        }
        private System.Windows.Forms.RadioButton _rbtn_typical3;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.RadioButton rbtn_typical2 {
            get { return _rbtn_typical2; }
            set { _rbtn_typical2 = value; }
        }
        private System.Windows.Forms.RadioButton _rbtn_typical2;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.RadioButton rbtn_typical1 {
            get { return _rbtn_typical1; }
            set { _rbtn_typical1 = value; }
        }
        private System.Windows.Forms.RadioButton _rbtn_typical1;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.Label Label1 {
            get { return _Label1; }
            set { _Label1 = value; }
        }
        private System.Windows.Forms.Label _Label1;
        private System.ComponentModel.IContainer components;
        #endregion
    }
}
