using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;
using C1.C1Excel;
using System;
using System.Diagnostics;
using System.Data.SqlClient;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.Win32;
using C1.Win.C1Chart;
namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormPrintSettingEkarte : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
        private System.Windows.Forms.Panel _Panel1;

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


        [System.Runtime.CompilerServices.AccessedThroughProperty("Panel2")]
        private System.Windows.Forms.Panel _Panel2;

        internal virtual System.Windows.Forms.Panel Panel2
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


        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_cancel")]
        private System.Windows.Forms.Button _btn_cancel;

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(btn_cancel_Click);
                if (_btn_cancel is object)
                {
                    _btn_cancel.Click -= e1;
                }

                _btn_cancel = value;
                if (_btn_cancel is object)
                {
                    _btn_cancel.Click += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_print")]
        private System.Windows.Forms.Button _btn_print;

        internal virtual System.Windows.Forms.Button btn_print
        {
            get
            {
                return _btn_print;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(ei);
                if (_btn_print is object)
                {
                    _btn_print.Click -= e1;
                }

                _btn_print = value;
                if (_btn_print is object)
                {
                    _btn_print.Click += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_preview")]
        private System.Windows.Forms.Button _btn_preview;
        private FormPrintPreview m_frmpreview
        {
            get
            {
                return _m_frmpreview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(em);
                if (_m_frmpreview is object)
                {
                    _m_frmpreview.Shown -= e1;
                }

                _m_frmpreview = value;
                if (_m_frmpreview is object)
                {
                    _m_frmpreview.Shown += e1;
                }
            }
        }

        internal virtual System.Windows.Forms.Button btn_preview
        {
            get
            {
                return _btn_preview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(eu);
                if (_btn_preview is object)
                {
                    _btn_preview.Click -= e1;
                }

                _btn_preview = value;
                if (_btn_preview is object)
                {
                    _btn_preview.Click += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_print")]
        private System.Windows.Forms.Panel _pnl_print;

        internal virtual System.Windows.Forms.Panel pnl_print
        {
            get
            {
                return _pnl_print;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_print = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("gbx_msg")]
        private System.Windows.Forms.GroupBox _gbx_msg;

        internal virtual System.Windows.Forms.GroupBox gbx_msg
        {
            get
            {
                return _gbx_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_msg = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg")]
        private System.Windows.Forms.Label _lbl_msg;

        internal virtual System.Windows.Forms.Label lbl_msg
        {
            get
            {
                return _lbl_msg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("gbx_prt_setting")]
        private System.Windows.Forms.GroupBox _gbx_prt_setting;

        internal virtual System.Windows.Forms.GroupBox gbx_prt_setting
        {
            get
            {
                return _gbx_prt_setting;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_prt_setting = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_land")]
        private System.Windows.Forms.Label _lbl_land;

        internal virtual System.Windows.Forms.Label lbl_land
        {
            get
            {
                return _lbl_land;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_land = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_prt_setting")]
        private System.Windows.Forms.Button _btn_prt_setting;

        internal virtual System.Windows.Forms.Button btn_prt_setting
        {
            get
            {
                return _btn_prt_setting;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(el);
                if (_btn_prt_setting is object)
                {
                    _btn_prt_setting.Click -= e1;
                }

                _btn_prt_setting = value;
                if (_btn_prt_setting is object)
                {
                    _btn_prt_setting.Click += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_paper_name")]
        private System.Windows.Forms.Label _lbl_paper_name;

        internal virtual System.Windows.Forms.Label lbl_paper_name
        {
            get
            {
                return _lbl_paper_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_paper_name = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_prt_name")]
        private System.Windows.Forms.Label _lbl_prt_name;

        internal virtual System.Windows.Forms.Label lbl_prt_name
        {
            get
            {
                return _lbl_prt_name;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_prt_name = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label13")]
        private System.Windows.Forms.Label _Label13;

        internal virtual System.Windows.Forms.Label Label13
        {
            get
            {
                return _Label13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label13 = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label14")]
        private System.Windows.Forms.Label _Label14;

        internal virtual System.Windows.Forms.Label Label14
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


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label15")]
        private System.Windows.Forms.Label _Label15;

        internal virtual System.Windows.Forms.Label Label15
        {
            get
            {
                return _Label15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("lbl_msg_prtset_load")]
        private System.Windows.Forms.Label _lbl_msg_prtset_load;

        internal virtual System.Windows.Forms.Label lbl_msg_prtset_load
        {
            get
            {
                return _lbl_msg_prtset_load;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg_prtset_load = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_print_dupe")]
        private System.Windows.Forms.CheckBox _cbx_print_dupe;

        internal virtual System.Windows.Forms.CheckBox cbx_print_dupe
        {
            get
            {
                return _cbx_print_dupe;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_print_dupe = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("gbx_comment")]
        private System.Windows.Forms.GroupBox _gbx_comment;

        internal virtual System.Windows.Forms.GroupBox gbx_comment
        {
            get
            {
                return _gbx_comment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gbx_comment = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_comment")]
        private System.Windows.Forms.TextBox _tbx_comment;

        internal virtual System.Windows.Forms.TextBox tbx_comment
        {
            get
            {
                return _tbx_comment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_comment = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_print_comment")]
        private System.Windows.Forms.CheckBox _cbx_print_comment;

        internal virtual System.Windows.Forms.CheckBox cbx_print_comment
        {
            get
            {
                return _cbx_print_comment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(Nl);
                if (_cbx_print_comment is object)
                {
                    _cbx_print_comment.CheckedChanged -= e1;
                }

                _cbx_print_comment = value;
                if (_cbx_print_comment is object)
                {
                    _cbx_print_comment.CheckedChanged += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_comment_title")]
        private System.Windows.Forms.ComboBox _cbbx_comment_title;

        internal virtual System.Windows.Forms.ComboBox cbbx_comment_title
        {
            get
            {
                return _cbbx_comment_title;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbbx_comment_title = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label4")]
        private System.Windows.Forms.Label _Label4;

        internal virtual System.Windows.Forms.Label Label4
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


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbbx_sheettype")]
        private System.Windows.Forms.ComboBox _cbbx_sheettype;

        internal virtual System.Windows.Forms.ComboBox cbbx_sheettype
        {
            get
            {
                return _cbbx_sheettype;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(Nu);
                if (_cbbx_sheettype is object)
                {
                    _cbbx_sheettype.SelectedIndexChanged -= e1;
                }

                _cbbx_sheettype = value;
                if (_cbbx_sheettype is object)
                {
                    _cbbx_sheettype.SelectedIndexChanged += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("GroupBox1")]
        private System.Windows.Forms.GroupBox _GroupBox1;

        internal virtual System.Windows.Forms.GroupBox GroupBox1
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


        [System.Runtime.CompilerServices.AccessedThroughProperty("tbx_print_ps_caution")]
        private System.Windows.Forms.TextBox _tbx_print_ps_caution;

        internal virtual System.Windows.Forms.TextBox tbx_print_ps_caution
        {
            get
            {
                return _tbx_print_ps_caution;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbx_print_ps_caution = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_print_ps_caution")]
        private System.Windows.Forms.CheckBox _cbx_print_ps_caution;

        internal virtual System.Windows.Forms.CheckBox cbx_print_ps_caution
        {
            get
            {
                return _cbx_print_ps_caution;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(Nm);
                if (_cbx_print_ps_caution is object)
                {
                    _cbx_print_ps_caution.CheckedChanged -= e1;
                }

                _cbx_print_ps_caution = value;
                if (_cbx_print_ps_caution is object)
                {
                    _cbx_print_ps_caution.CheckedChanged += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("ComboBox1")]
        private System.Windows.Forms.ComboBox _ComboBox1;

        internal virtual System.Windows.Forms.ComboBox ComboBox1
        {
            get
            {
                return _ComboBox1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ComboBox1 = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
        private System.Windows.Forms.Label _Label1;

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


        [System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
        private System.Windows.Forms.Label _Label2;

        internal virtual System.Windows.Forms.Label Label2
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
    }
}
