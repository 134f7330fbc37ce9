namespace EvviZo
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogAccountDateNotToday : global::System.Windows.Forms.Form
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
                global::System.EventHandler value_Click = new global::System.EventHandler(btn_cancel_Click);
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
        internal virtual global::System.Windows.Forms.Button btn_today
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._btn_today;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Click = new global::System.EventHandler(btn_today_Click);
                if (this._btn_today is object)
                {
                    this._btn_today.Click -= value_Click;
                }

                this._btn_today = value;
                if (this._btn_today is object)
                {
                    this._btn_today.Click += value_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_today;
        internal virtual global::System.Windows.Forms.Button btn_continue
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._btn_continue;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value_Click = new global::System.EventHandler(btn_continue_Click);
                if (this._btn_continue is object)
                {
                    this._btn_continue.Click -= value_Click;
                }

                this._btn_continue = value;
                if (this._btn_continue is object)
                {
                    this._btn_continue.Click += value_Click;
                }
            }
        }

        private global::System.Windows.Forms.Button _btn_continue;
        internal virtual global::System.Windows.Forms.Label lbl_msg
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._lbl_msg;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_msg = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_msg;
        internal virtual global::System.Windows.Forms.PictureBox pbx_icon
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._pbx_icon;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._pbx_icon = value;
            }
        }
        private global::System.Windows.Forms.PictureBox _pbx_icon;
        internal virtual global::System.Windows.Forms.Label lbl_info1
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._lbl_info1;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_info1 = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_info1;
        internal virtual global::System.Windows.Forms.Label lbl_info2
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._lbl_info2;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._lbl_info2 = value;
            }
        }
        private global::System.Windows.Forms.Label _lbl_info2;
        internal virtual global::System.Windows.Forms.Label Label7
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return this._Label7;
            }

            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                this._Label7 = value;
            }
        }

        private global::System.Windows.Forms.Label _Label7;
    }
}
