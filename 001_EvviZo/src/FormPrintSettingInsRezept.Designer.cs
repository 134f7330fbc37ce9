using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using EvviZo;
using C1.Win.C1Command;
using C1.Win.C1Chart;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using C1.C1Excel;
using Microsoft.Win32;
using System.Drawing.Printing;
namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FormPrintSettingInsRezept : System.Windows.Forms.Form
    {
        private System.ComponentModel.IContainer components;

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing)
                {
                    components?.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [System.Runtime.CompilerServices.AccessedThroughProperty("btn_next")]
        private System.Windows.Forms.Button _btn_next;

        internal virtual System.Windows.Forms.Button btn_next
        {
            get
            {
                return _btn_next;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                var e1 = new EventHandler(btn_next_Click);
                if (_btn_next != null)
                {
                    _btn_next.Click -= e1;
                }

                _btn_next = value;
                if (_btn_next != null)
                {
                    _btn_next.Click += e1;
                }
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
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click -= e1;
                }

                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    _btn_cancel.Click += e1;
                }
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("pnl_kn_history")]
        private System.Windows.Forms.Panel _pnl_kn_history;

        internal virtual System.Windows.Forms.Panel pnl_kn_history
        {
            get
            {
                return _pnl_kn_history;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _pnl_kn_history = value;
            }
        }


        [System.Runtime.CompilerServices.AccessedThroughProperty("cbx_copies")]
        private System.Windows.Forms.CheckBox _cbx_copies;

        internal virtual System.Windows.Forms.CheckBox cbx_copies
        {
            get
            {
                return _cbx_copies;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _cbx_copies = value;
            }
        }

        private static readonly string s_setting_name;
    }
}
