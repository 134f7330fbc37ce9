using Microsoft.VisualBasic;
using System.Diagnostics;
 using System.Windows.Forms;


namespace EvviZo
{
    public partial class FormPrintSettingKensaGraph : System.Windows.Forms.Form {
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
        internal System.Windows.Forms.Panel pnl_kn_history {
            get { return _pnl_kn_history; }
            set { _pnl_kn_history = value; }
        }
        private System.Windows.Forms.Panel _pnl_kn_history;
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
                    _btn_cancel.Click -= msg_btnClickHandler;
                }
                _btn_cancel = value;
                if (_btn_cancel != null) {
                    _btn_cancel.Click += msg_btnClickHandler;
                }
            }
        }
        private System.Windows.Forms.Button _btn_cancel;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.GroupBox gbx_attending {
            get { return _gbx_attending; }
            set { _gbx_attending = value; }
        }
        private System.Windows.Forms.GroupBox _gbx_attending;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.CheckBox cbx_job_title {
            get { return _cbx_job_title; }
            set {
                if (_cbx_job_title != null) {
                    _cbx_job_title.CheckedChanged -= cbx_job_title_CheckedChanged;
                }
                _cbx_job_title = value;
                if (_cbx_job_title != null) {
                    _cbx_job_title.CheckedChanged += cbx_job_title_CheckedChanged;
                }
            }
        }
        private System.Windows.Forms.CheckBox _cbx_job_title;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.RadioButton rbtn_attending {
            get { return _rbtn_attending; }
            set {
                if (_rbtn_attending != null) {
                    _rbtn_attending.CheckedChanged -= rbtn_attending_CheckedChanged;
                }
                _rbtn_attending = value;
                if (_rbtn_attending != null) {
                    _rbtn_attending.CheckedChanged += rbtn_attending_CheckedChanged;
                }
            }
        }
        private System.Windows.Forms.RadioButton _rbtn_attending;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.RadioButton rbtn_director {
            get { return _rbtn_director; }
            set {
                if (_rbtn_director != null) {
                    _rbtn_director.CheckedChanged -= rbtn_director_CheckedChanged;
                }
                _rbtn_director = value;
                if (_rbtn_director != null) {
                    _rbtn_director.CheckedChanged += rbtn_director_CheckedChanged;
                }
            }
        }
        private System.Windows.Forms.RadioButton _rbtn_director;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.ComboBox cbbx_attending {
            get { return _cbbx_attending; }
            set {
                if (_cbbx_attending != null) {
                    _cbbx_attending.SelectedIndexChanged -= cbbx_attending_SelectedIndexChanged;
                }
                _cbbx_attending = value;
                if (_cbbx_attending != null) {
                    _cbbx_attending.SelectedIndexChanged += cbbx_attending_SelectedIndexChanged;
                }
            }
        }
        private System.Windows.Forms.ComboBox _cbbx_attending;
        [System.Diagnostics.DebuggerNonUserCode()]
        internal System.Windows.Forms.CheckBox cbx_print_dupe {
            get { return _cbx_print_dupe; }
            set { _cbx_print_dupe = value; }
        }
        private System.Windows.Forms.CheckBox _cbx_print_dupe;
        private System.ComponentModel.IContainer components;
        #endregion
    }
}
