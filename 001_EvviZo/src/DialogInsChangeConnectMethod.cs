/*
 * Windows Forms dialog with OK and Cancel buttons, a check box and two labels, plus a message
 * string fixed at construction. The constructor wires Load and Shown handlers, stores the result
 * of ConnectMethodCapWord in the readonly msg, and then builds the controls with
 * InitializeComponent. Because msg is readonly, only this constructor can set it. The two buttons
 * get their Click handlers through their property setters, while the check box and the other
 * controls are plain accessors.
 */
#pragma warning disable 1591

using System;

namespace EvviZo
{

	[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogInsChangeConnectMethod : System.Windows.Forms.Form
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
                // Components are disposed only on an explicit Dispose call, and only if the
                // container field was ever assigned.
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

        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.Button _btn_dummy;
        private System.Windows.Forms.Panel _Panel1;
        private System.Windows.Forms.Button _btn_cancel;
        private System.Windows.Forms.Button _btn_ok;
        private System.Windows.Forms.CheckBox _cbx_another_method;
        private System.Windows.Forms.Label _Label1;
        private System.Windows.Forms.Label _Label2;
        /// <summary>
        /// Read once in the constructor and never reassigned; a later change to the source value
        /// does not reach an existing dialog.
        /// </summary>
        private readonly string msg;

        /// <summary>
        /// Plain accessor: the setter only stores the control under the instance lock and wires no
        /// event.
        /// </summary>
        internal virtual System.Windows.Forms.Button btn_dummy
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btn_dummy;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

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
                // Remove-then-add with an equal delegate keeps a single handler from this setter
                // when the button is replaced or assigned again; null only detaches.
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
                // Same rewiring as btn_cancel, for btn_ok_Click; setting _btn_ok directly would
                // leave the button without a handler.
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

        /// <summary>
        /// No CheckedChanged handler is wired here, so the check box state matters only where other
        /// code reads it.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox cbx_another_method
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _cbx_another_method;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _cbx_another_method = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label1;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        internal virtual System.Windows.Forms.Label Label2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label2;
            }

            [System.Diagnostics.DebuggerNonUserCode()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        public DialogInsChangeConnectMethod() : base()
        {
            // Load and Shown are attached before the controls exist, which works because both
            // events fire only once the form is displayed.
            Load += DialogInsChangeConnectMethod_Load;
            Shown += DialogInsChangeConnectMethod_Shown;
            // The explicit (string) cast throws InvalidCastException at construction if the
            // returned object is not a string; a null result passes through and leaves msg null.
            msg = (string)g.kk.ConnectMethodCapWord();
            //This call is required by the designer.
            InitializeComponent();
        }

        //フォームを閉じる用
        private void btn_cancel_Click(object sender, EventArgs e)
        {
            // Closes without setting DialogResult itself.
            Close();
        }
    }
}
