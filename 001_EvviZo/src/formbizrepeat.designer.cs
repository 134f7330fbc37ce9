namespace EvviZo
{
    using System;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using Microsoft.VisualBasic.CompilerServices;

    [DesignerGenerated()]
    public partial class FormBizRepeat : Form
    {
        
        //フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                    components.Dispose();
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        //Windows フォーム デザイナで必要です。
        private System.ComponentModel.IContainer components;

        private Label _Label43;
        private GroupBox _GroupBox1;
        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_searchlist;
        private GroupBox _GroupBox2;
        private Button _btn_back;
        private Panel _pnl_dm_lastvisit;
        private GroupBox _GroupBox3;
        private ComboBox _cbx_petkind;
        private CheckBox _cbx_alive_only;
        private RadioButton _rbtn_order_visit_count;
        private RadioButton _rbtn_order_cust_no;
        private Panel _Panel1;
        private Label _lbl_search_msg;
        private RadioButton _rbtn_visit;
        private RadioButton _rbtn_none_visit;
        private Panel _Panel4;
        private NumericUpDown _NumericUpDown2;
        private RadioButton _RadioButton5;
        private NumericUpDown _NumericUpDown3;
        private Label _Label2;
        private TextBox _tbx_enddate;
        private Button _btn_begindate;
        private Panel _Panel2;
        private ComboBox _cbbx_lastvisit_enddate;
        private TextBox _tbx_dm_lastvisit_begindate;
        private Label _Label14;
        private Label _Label1;
        private Button _btn_aggr;
        private Label _Label3;
        private RadioButton _rbtn_visit_consec;
        private Panel _Panel3;
        private Label _Label4;

        internal virtual Label Label43
        {
            get
            {
                return _Label43;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label43 = value;
            }
        }

        internal virtual GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_searchlist
        {
            get
            {
                return _c1fg_searchlist;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _c1fg_searchlist = value;
            }
        }

        internal virtual GroupBox GroupBox2
        {
            get
            {
                return _GroupBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox2 = value;
            }
        }

        internal virtual Button btn_back
        {
            get
            {
                return _btn_back;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler EventHandler1;
                EventHandler1 = this.MDIChildUtilButton_Click;
                if (_btn_back != null)
                {
                    _btn_back.Click -= EventHandler1;
                }
                _btn_back = value;
                if (_btn_back != null)
                {
                    _btn_back.Click += EventHandler1;
                }
            }
        }

        internal virtual Panel pnl_dm_lastvisit
        {
            get
            {
                return _pnl_dm_lastvisit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_dm_lastvisit = value;
            }
        }

        internal virtual GroupBox GroupBox3
        {
            get
            {
                return _GroupBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox3 = value;
            }
        }

        internal virtual ComboBox cbx_petkind
        {
            get
            {
                return _cbx_petkind;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_petkind = value;
            }
        }

        internal virtual CheckBox cbx_alive_only
        {
            get
            {
                return _cbx_alive_only;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_alive_only = value;
            }
        }

        internal virtual RadioButton rbtn_order_visit_count
        {
            get
            {
                return _rbtn_order_visit_count;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_order_visit_count = value;
            }
        }

        internal virtual RadioButton rbtn_order_cust_no
        {
            get
            {
                return _rbtn_order_cust_no;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_order_cust_no = value;
            }
        }

        internal virtual Panel Panel1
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

        internal virtual Label lbl_search_msg
        {
            get
            {
                return _lbl_search_msg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_search_msg = value;
            }
        }

        internal virtual RadioButton rbtn_visit
        {
            get
            {
                return _rbtn_visit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_visit = value;
            }
        }

        internal virtual RadioButton rbtn_none_visit
        {
            get
            {
                return _rbtn_none_visit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_none_visit = value;
            }
        }

        internal virtual Panel Panel4
        {
            get
            {
                return _Panel4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel4 = value;
            }
        }

        internal virtual NumericUpDown NumericUpDown2
        {
            get
            {
                return _NumericUpDown2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NumericUpDown2 = value;
            }
        }

        internal virtual RadioButton RadioButton5
        {
            get
            {
                return _RadioButton5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RadioButton5 = value;
            }
        }

        internal virtual NumericUpDown NumericUpDown3
        {
            get
            {
                return _NumericUpDown3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _NumericUpDown3 = value;
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return _Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        internal virtual TextBox tbx_enddate
        {
            get
            {
                return _tbx_enddate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_enddate = value;
            }
        }

        internal virtual Button btn_begindate
        {
            get
            {
                return _btn_begindate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_begindate = value;
            }
        }

        internal virtual Panel Panel2
        {
            get
            {
                return _Panel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel2 = value;
            }
        }

        internal virtual ComboBox cbbx_lastvisit_enddate
        {
            get
            {
                return _cbbx_lastvisit_enddate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbbx_lastvisit_enddate = value;
            }
        }

        internal virtual TextBox tbx_dm_lastvisit_begindate
        {
            get
            {
                return _tbx_dm_lastvisit_begindate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_dm_lastvisit_begindate = value;
            }
        }

        internal virtual Label Label14
        {
            get
            {
                return _Label14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label14 = value;
            }
        }

        internal virtual Label Label1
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

        internal virtual Button btn_aggr
        {
            get
            {
                return _btn_aggr;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btn_aggr = value;
            }
        }

        internal virtual Label Label3
        {
            get
            {
                return _Label3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        internal virtual RadioButton rbtn_visit_consec
        {
            get
            {
                return _rbtn_visit_consec;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rbtn_visit_consec = value;
            }
        }

        internal virtual Panel Panel3
        {
            get
            {
                return _Panel3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Panel3 = value;
            }
        }

        internal virtual Label Label4
        {
            get
            {
                return _Label4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }
    }
}
