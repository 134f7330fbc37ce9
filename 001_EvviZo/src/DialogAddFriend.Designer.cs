namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogAddFriend : global::System.Windows.Forms.Form
    {
        // フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
        [global::System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && this.components is object)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Windows フォーム デザイナーで必要です。
        private global::System.ComponentModel.IContainer components;
        internal virtual global::System.Windows.Forms.Panel Panel1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Panel1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Panel1 = value;
            }
        }
        private global::System.Windows.Forms.Panel _Panel1;
        internal virtual global::System.Windows.Forms.Button btn_cancel
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._btn_cancel;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Click = new global::System.EventHandler(this.btn_cancel_Click);
                if (this._btn_cancel is object)
                {
                    this._btn_cancel.Click -= value_Click;
                }

                this._btn_cancel = value;
                if (this._btn_cancel is object)
                {
                    this._btn_cancel.Click += value_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_cancel;
        internal virtual global::System.Windows.Forms.Button btn_ok
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._btn_ok;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Click = new global::System.EventHandler(btn_ok_Click);
                if (this._btn_ok is object)
                {
                    this._btn_ok.Click -= value_Click;
                }

                this._btn_ok = value;
                if (this._btn_ok is object)
                {
                    this._btn_ok.Click += value_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_ok;
        internal virtual global::System.Windows.Forms.Label Label1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label1;
        internal virtual global::System.Windows.Forms.Label Label2
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label2;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label2;
        internal virtual global::System.Windows.Forms.Label Label3
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label3;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label3 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label3;
        internal virtual global::System.Windows.Forms.Label Label4
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label4;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label4 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label4;
        internal virtual global::System.Windows.Forms.Label Label5
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label5;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label5 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label5;
        internal virtual global::System.Windows.Forms.Label Label6
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label6;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label6 = value;
            }
        }
        private global::System.Windows.Forms.Label _Label6;
        internal virtual global::System.Windows.Forms.TextBox tbx_name
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_name;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_name = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_name;
        internal virtual global::System.Windows.Forms.TextBox tbx_addr
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_addr;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_addr = value;
            }
        }

        private global::System.Windows.Forms.TextBox _tbx_addr;
        internal virtual global::System.Windows.Forms.TextBox tbx_tel1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_tel1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_tel1 = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_tel1;
        internal virtual global::System.Windows.Forms.TextBox tbx_tel2
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_tel2;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_tel2 = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_tel2;
        internal virtual global::System.Windows.Forms.TextBox tbx_memo
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_memo;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._tbx_memo = value;
            }
        }
        private global::System.Windows.Forms.TextBox _tbx_memo;
        internal virtual global::System.Windows.Forms.ComboBox cbbx_type
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._cbbx_type;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._cbbx_type = value;
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_type;
        internal virtual global::System.Windows.Forms.ComboBox cbbx_teltype2
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._cbbx_teltype2;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._cbbx_teltype2 = value;
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_teltype2;
        internal virtual global::System.Windows.Forms.ComboBox cbbx_teltype1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._cbbx_teltype1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._cbbx_teltype1 = value;
            }
        }
        private global::System.Windows.Forms.ComboBox _cbbx_teltype1;
        internal virtual global::System.Windows.Forms.Label lbl_tel1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._lbl_tel1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_tel1 = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_tel1;
    }
}
