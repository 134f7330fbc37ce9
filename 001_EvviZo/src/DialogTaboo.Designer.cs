namespace EvviZo
{
    using Microsoft.VisualBasic.CompilerServices;
    using System.Runtime.CompilerServices;

    [DesignerGenerated()]
    public partial class DialogTaboo : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("tbx_name")]
        private System.Windows.Forms.TextBox _tbx_name;

        [AccessedThroughProperty("tbx_code")]
        private System.Windows.Forms.TextBox _tbx_code;

        [AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;

        [AccessedThroughProperty("cbx_taboo_input")]
        private System.Windows.Forms.CheckBox _cbx_taboo_input;

        [AccessedThroughProperty("btn_ok")]
        private System.Windows.Forms.Button _btn_ok;

        [AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        [AccessedThroughProperty("c1fg_taboo")]
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_taboo;

        [AccessedThroughProperty("pnl_input")]
        private System.Windows.Forms.Panel _pnl_input;

        [AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

        [AccessedThroughProperty("lbl_warn_name_size")]
        private System.Windows.Forms.Label _lbl_warn_name_size;

        [AccessedThroughProperty("lbl_warn")]
        private System.Windows.Forms.Label _lbl_warn;

        [System.Diagnostics.DebuggerNonUserCode()]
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

        internal virtual System.Windows.Forms.TextBox tbx_name
        {
            get
            {
                return _tbx_name;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = tbx_name_TextChanged;
                if (_tbx_name != null)
                {
                    _tbx_name.TextChanged -= obj;
                }

                _tbx_name = value;
                if (_tbx_name != null)
                {
                    _tbx_name.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox tbx_code
        {
            get
            {
                return _tbx_code;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = tbx_code_TextChanged;
                if (_tbx_code != null)
                {
                    _tbx_code.TextChanged -= obj;
                }

                _tbx_code = value;
                if (_tbx_code != null)
                {
                    _tbx_code.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel Panel1
        {
            get
            {
                return _Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox cbx_taboo_input
        {
            get
            {
                return _cbx_taboo_input;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = cbx_taboo_input_CheckedChanged;
                if (_cbx_taboo_input != null)
                {
                    _cbx_taboo_input.CheckedChanged -= obj;
                }

                _cbx_taboo_input = value;
                if (_cbx_taboo_input != null)
                {
                    _cbx_taboo_input.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_ok
        {
            get
            {
                return _btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_ok_Click;
                if (_btn_ok != null)
                {
                    _btn_ok.Click -= obj;
                }

                _btn_ok = value;
                if (_btn_ok != null)
                {
                    _btn_ok.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_cancel_Click;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= obj;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += obj;
                }
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_taboo
        {
            get
            {
                return _c1fg_taboo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                C1.Win.C1FlexGrid.RowColEventHandler obj = c1fg_taboo_CellChecked;
                if (_c1fg_taboo != null)
                {
                    _c1fg_taboo.CellChecked -= obj;
                }

                _c1fg_taboo = value;
                if (_c1fg_taboo != null)
                {
                    _c1fg_taboo.CellChecked += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel pnl_input
        {
            get
            {
                return _pnl_input;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_input = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn_name_size
        {
            get
            {
                return _lbl_warn_name_size;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_warn_name_size = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_warn
        {
            get
            {
                return _lbl_warn;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_warn = value;
            }
        }
    }
}
