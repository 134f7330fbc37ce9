namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogAddAdress : global::System.Windows.Forms.Form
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
        internal virtual global::System.Windows.Forms.Label Label30
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label30;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label30 = value;
            }
        }

        private global::System.Windows.Forms.Label _Label30;

        internal virtual global::System.Windows.Forms.ComboBox cbbx_prefectural
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._cbbx_prefectural;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Enter = new global::System.EventHandler(this.cbbx_prefectural_Enter);
                if (this._cbbx_prefectural is object)
                {
                    this._cbbx_prefectural.Enter -= value_Enter;
                }

                this._cbbx_prefectural = value;
                if (this._cbbx_prefectural is object)
                {
                    this._cbbx_prefectural.Enter += value_Enter;
                }
            }
        }

        private global::System.Windows.Forms.ComboBox _cbbx_prefectural;
        internal virtual global::System.Windows.Forms.Label Label31
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label31;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label31 = value;
            }
        }

        private global::System.Windows.Forms.Label _Label31;

        internal virtual global::System.Windows.Forms.TextBox tbx_postcode
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_postcode;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.Windows.Forms.KeyPressEventHandler value_KeyPress = new global::System.Windows.Forms.KeyPressEventHandler(this.KeyPress_For_Numberic);
                global::System.EventHandler value_Enter = new global::System.EventHandler(this.tbx_postcode_Enter);
                global::System.Windows.Forms.KeyEventHandler value_KeyUp = new global::System.Windows.Forms.KeyEventHandler(this.KeyPress_For_Numberic);
                if (this._tbx_postcode is object)
                {
                    this._tbx_postcode.KeyPress -= value_KeyPress;
                    this._tbx_postcode.Enter -= value_Enter;
                    this._tbx_postcode.KeyUp -= value_KeyUp;
                }

                this._tbx_postcode = value;
                if (this._tbx_postcode is object)
                {
                    this._tbx_postcode.KeyPress += value_KeyPress;
                    this._tbx_postcode.Enter += value_Enter;
                    this._tbx_postcode.KeyUp += value_KeyUp;
                }
            }
        }

        private global::System.Windows.Forms.TextBox _tbx_postcode;
        internal virtual global::System.Windows.Forms.TextBox tbx_address
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._tbx_address;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Enter = new global::System.EventHandler(this.tbx_address_Enter);
                if (this._tbx_address is object)
                {
                    this._tbx_address.Enter -= value_Enter;
                }

                this._tbx_address = value;
                if (this._tbx_address is object)
                {
                    this._tbx_address.Enter += value_Enter;
                }
            }
        }

        private global::System.Windows.Forms.TextBox _tbx_address;

        internal virtual global::System.Windows.Forms.Button btn_register
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._btn_register;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Click = new global::System.EventHandler(btn_register_Click);
                if (this._btn_register is object)
                {
                    this._btn_register.Click -= value_Click;
                }

                this._btn_register = value;
                if (this._btn_register is object)
                {
                    this._btn_register.Click += value_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_register;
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
        internal virtual global::System.Windows.Forms.Label lbl_samepostcode
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._lbl_samepostcode;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_samepostcode = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_samepostcode;
        internal virtual global::System.Windows.Forms.CheckBox cbx_ignoreregist
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._cbx_ignoreregist;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._cbx_ignoreregist = value;
            }
        }
        private global::System.Windows.Forms.CheckBox _cbx_ignoreregist;
    }
}
