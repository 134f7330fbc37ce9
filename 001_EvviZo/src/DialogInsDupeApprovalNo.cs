/*
 * Windows Forms dialog with OK and Cancel buttons, an icon, a message label and a list of date
 * strings handed to the constructor. The constructor wires Load and Shown handlers, builds the
 * controls, and then keeps the list. Each button sets DialogResult before closing, OK or Cancel,
 * so a caller using ShowDialog can branch on the value returned.
 */
#pragma warning disable 1591

using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogInsDupeApprovalNo : System.Windows.Forms.Form
	{

        //Form は ComponentModel.Component を継承しています
        //Form がコンポーネントのリストをクリーンアップするのに使用している
        //'dispose' をオーバーライドしてコードを注入すると Dispose
        //メソッドが作成されます。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally block makes base.Dispose run even when disposing the container throws.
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

        /// <summary>
        /// Disposed in Dispose only when it is non-null.
        /// </summary>
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.Button _btn_cancel;
        private System.Windows.Forms.Button _btn_ok;
        private System.Windows.Forms.PictureBox _pbx_icon;
        private System.Windows.Forms.Label _lbl_msg;
        /// <summary>
        /// Holds the caller's List object itself, not a copy, so items the caller adds or removes
        /// afterwards are visible here; a null argument is stored as null.
        /// </summary>
        private List<string> _dupe_date_list;

        internal virtual System.Windows.Forms.Panel Panel1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Panel1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        internal virtual System.Windows.Forms.Button btn_cancel
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_cancel;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Remove-then-add with an equal delegate keeps one handler from this setter across
                // replacement or repeated assignment; null only detaches.
                EventHandler obj = this.btn_cancel_Click;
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

        internal virtual System.Windows.Forms.Button btn_ok
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_ok;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Same rewiring for btn_ok_Click; assigning _btn_ok directly would skip it.
                EventHandler obj = this.btn_ok_Click;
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

        internal virtual System.Windows.Forms.PictureBox pbx_icon
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pbx_icon;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }

        internal virtual System.Windows.Forms.Label lbl_msg
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lbl_msg;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lbl_msg = value;
            }
        }

        /// <summary>
        /// Load and Shown handlers are attached before the list is stored, which works because both
        /// events fire only when the form is displayed, after this constructor returns.
        /// </summary>
        public DialogInsDupeApprovalNo(List<string> dupe_date_list) : base()
        {
            Load += frm_Load;
            Shown += frm_Shown;
            //This call is required by the designer.
            InitializeComponent();
            // Stored after InitializeComponent, so anything run during control creation sees
            // _dupe_date_list as null.
            _dupe_date_list = dupe_date_list;
        }

        #region OKボタン
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // DialogResult is set before Close, so ShowDialog returns OK for this button rather
            // than the value a plain Close would leave.
            this.DialogResult = DialogResult.OK;
            Close();
        }
        #endregion  //OKボタン

        #region 終了ボタン
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Sets Cancel explicitly, so the caller gets the same result from this button no
            // matter what DialogResult held before.
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }
        #endregion  //終了ボタン

    }
}
