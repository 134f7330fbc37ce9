namespace EvviZo
{
    using C1.Win.C1FlexGrid;
    using global::Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    [DesignerGenerated]
    public partial class DialogDmVacMedicList : Form
    {
        private IContainer components;
        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;
        [AccessedThroughProperty("btn_cancel")]
        private Button _btn_cancel;
        [AccessedThroughProperty("btn_ok")]
        private Button _btn_ok;
        [AccessedThroughProperty("lbl_cap")]
        private Label _lbl_cap;
        [AccessedThroughProperty("c1fg")]
        private C1FlexGrid _c1fg;
        private Point pos;
        private int vacType;
        internal List<string> vac1ChkList;
        internal List<string> vac2ChkList;

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        
        internal virtual Panel Panel1 {
            get 
            {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._Panel1 = value;
            }
        }
        
        internal virtual Button btn_cancel {
            get 
            {
                return this._btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                EventHandler handler = new EventHandler(this.btn_cancel_Click);
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click -= handler;
                }
                this._btn_cancel = value;
                if ((this._btn_cancel != null))
                {
                    this._btn_cancel.Click += handler;
                }
            }
        }
        
        internal virtual Button btn_ok {
            get 
            {
                return this._btn_ok;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                EventHandler handler = new EventHandler(this.bia);
                if ((this._btn_ok != null))
                {
                    this._btn_ok.Click -= handler;
                }
                this._btn_ok = value;
                if ((this._btn_ok != null))
                {
                    this._btn_ok.Click += handler;
                }
            }
        }
        
        internal virtual Label lbl_cap {
            get 
            {
                return this._lbl_cap;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                this._lbl_cap = value;
            }
        }
        
        internal virtual C1FlexGrid c1fg {
            get 
            {
                return this._c1fg;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set 
            {
                MouseEventHandler handler = new MouseEventHandler(this.Q);
                MouseEventHandler handler2 = new MouseEventHandler(this.b);
                if ((this._c1fg != null))
                {
                    this._c1fg.MouseDoubleClick -= handler;
                    this._c1fg.MouseClick -= handler2;
                }
                this._c1fg = value;
                if ((this._c1fg != null))
                {
                    this._c1fg.MouseDoubleClick += handler;
                    this._c1fg.MouseClick += handler2;
                }
            }
        }

        public DialogDmVacMedicList(Point pos, int vac_type, List<string> vac1_chk_list, List<string> vac2_chk_list)
        {
            this.Load += new EventHandler(this.xL);
            this.vacType = -1;
            this.InitializeComponent();
            this.pos = pos;
            this.vacType = vac_type;
            this.vac1ChkList = vac1_chk_list;
            this.vac2ChkList = vac2_chk_list;
        }

        private void btn_cancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
        }
    }
}
