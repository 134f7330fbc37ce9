namespace EvviZo
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class DialogCustPetEnteringList : System.Windows.Forms.Form
    {
        // Form 親規のオーバーライドは、コンポーネント一覧を消去するために使われます。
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

        // メモ : 以下のプロシージャは、Windows フォーム デザイナで必要です。
        // Windows フォーム デザイナを使用して変更できます。
        // コード エディタを使って変更しないでください。
        private System.ComponentModel.IContainer components;

        internal virtual System.Windows.Forms.Panel Panel1
        {
            get
            {
                return _Panel1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Panel1 = value;
            }
        }

        private System.Windows.Forms.Panel _Panel1;

        internal virtual System.Windows.Forms.Button btn_close
        {
            get
            {
                return _btn_close;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_close_Click;
                if (_btn_close != null)
                {
                    _btn_close.Click -= obj;
                }

                _btn_close = value;
                if (_btn_close != null)
                {
                    _btn_close.Click += obj;
                }
            }
        }

        private System.Windows.Forms.Button _btn_close;

        internal virtual System.Windows.Forms.Button btn_dummy
        {
            get
            {
                return _btn_dummy;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _btn_dummy = value;
            }
        }

        private System.Windows.Forms.Button _btn_dummy;

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_list
        {
            get
            {
                return _c1fg_list;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                C1.Win.C1FlexGrid.RowColEventHandler obj = c1fg_list_CellChecked;
                if (_c1fg_list != null)
                {
                    _c1fg_list.CellChecked -= obj;
                }

                _c1fg_list = value;
                if (_c1fg_list != null)
                {
                    _c1fg_list.CellChecked += obj;
                }
            }
        }

        private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_list;

        internal virtual System.Windows.Forms.Button btn_delete
        {
            get
            {
                return _btn_delete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = btn_delete_Click;
                if (_btn_delete != null)
                {
                    _btn_delete.Click -= obj;
                }

                _btn_delete = value;
                if (_btn_delete != null)
                {
                    _btn_delete.Click += obj;
                }
            }
        }

        private System.Windows.Forms.Button _btn_delete;

        internal virtual System.Windows.Forms.PictureBox pbx_icon
        {
            get
            {
                return _pbx_icon;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _pbx_icon = value;
            }
        }

        private System.Windows.Forms.PictureBox _pbx_icon;

        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return _Label1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        private System.Windows.Forms.Label _Label1;

        internal virtual System.Windows.Forms.Label Label2
        {
            get
            {
                return _Label2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label2 = value;
            }
        }

        private System.Windows.Forms.Label _Label2;

        internal virtual System.Windows.Forms.Label Label3
        {
            get
            {
                return _Label3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label3 = value;
            }
        }

        private System.Windows.Forms.Label _Label3;

        internal virtual System.Windows.Forms.Label Label4
        {
            get
            {
                return _Label4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label4 = value;
            }
        }

        private System.Windows.Forms.Label _Label4;
        private System.Data.DataTable mdt_cust;
        private System.Collections.Generic.List<object[]> g_liCust;

        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return _GroupBox1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox1 = value;
            }
        }

        private System.Windows.Forms.GroupBox _GroupBox1;
    }
}
