namespace EvviZo
{
    using System;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using global::Microsoft.VisualBasic.CompilerServices;

    [DesignerGenerated()]
    public partial class DialogCallingHistory : System.Windows.Forms.Form
    {
        // the form is overriding dispose to ensure that the component list is cleaned.

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private System.ComponentModel.IContainer components;
        [AccessedThroughProperty("lbl_title")]
        private Label __DialogCallingHistory_Load_lbl_title;
        internal virtual Label lbl_title {
            get
            {
                return __DialogCallingHistory_Load_lbl_title;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_lbl_title = value;
            }
        }
        [AccessedThroughProperty("c1fg_call_history")]
        private C1.Win.C1FlexGrid.C1FlexGrid __DialogCallingHistory_Load_c1fg_call_history;
        internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_call_history {
            get
            {
                return __DialogCallingHistory_Load_c1fg_call_history;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {

                C1.Win.C1FlexGrid.OwnerDrawCellEventHandler ODC_EventHandler = new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(Grid_OwnerDrawCell);
                C1.Win.C1FlexGrid.RangeEventHandler BFSc_EventHandler = new C1.Win.C1FlexGrid.RangeEventHandler(Grid_BeforeScroll);
                System.Windows.Forms.PaintEventHandler paint_EventHandler = new System.Windows.Forms.PaintEventHandler(Form_paint);
                EventHandler SC_EventHandler = new EventHandler(Grid_SelChange);

                if (__DialogCallingHistory_Load_c1fg_call_history != null)
                {
                    __DialogCallingHistory_Load_c1fg_call_history.OwnerDrawCell -= ODC_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.BeforeScroll -= BFSc_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.Paint -= paint_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.SelChange -= SC_EventHandler;
                }

                __DialogCallingHistory_Load_c1fg_call_history = value;

                if (__DialogCallingHistory_Load_c1fg_call_history != null)
                {
                    __DialogCallingHistory_Load_c1fg_call_history.OwnerDrawCell += ODC_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.BeforeScroll += BFSc_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.Paint += paint_EventHandler;
                    __DialogCallingHistory_Load_c1fg_call_history.SelChange += SC_EventHandler;
                }

            }
        }
        [AccessedThroughProperty("pnl_aloha_3min")]
        private Panel __DialogCallingHistory_Load_pnl_aloha_3min;
        internal virtual Panel pnl_aloha_3min {
            get
            {
                return __DialogCallingHistory_Load_pnl_aloha_3min;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_pnl_aloha_3min = value;
            }
        }
        [AccessedThroughProperty("Label2")]
        private Label __DialogCallingHistory_Load_Label2;
        internal virtual Label Label2 {
            get
            {
                return __DialogCallingHistory_Load_Label2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_Label2 = value;
            }
        }
        [AccessedThroughProperty("Label1")]
        private Label __DialogCallingHistory_Load_Label1;
        internal virtual Label Label1 {
            get
            {
                return __DialogCallingHistory_Load_Label1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_Label1 = value;
            }
        }
        [AccessedThroughProperty("cbbx_disp_type")]
        private ComboBox __DialogCallingHistory_Load_cbbx_disp_type;
        internal virtual ComboBox cbbx_disp_type {
            get
            {
                return __DialogCallingHistory_Load_cbbx_disp_type;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {

                EventHandler SIC_EventHandler = new EventHandler(cbbx_disp_type_SelectedIndexChanged);

                if (__DialogCallingHistory_Load_cbbx_disp_type != null)
                {
                    __DialogCallingHistory_Load_cbbx_disp_type.SelectedIndexChanged -= SIC_EventHandler;
                }

                __DialogCallingHistory_Load_cbbx_disp_type = value;

                if (__DialogCallingHistory_Load_cbbx_disp_type != null)
                {
                    __DialogCallingHistory_Load_cbbx_disp_type.SelectedIndexChanged += SIC_EventHandler;
                }

            }
        }
        [AccessedThroughProperty("Panel1")]
        private Panel __DialogCallingHistory_Load_Panel1;
        internal virtual Panel Panel1 {
            get
            {
                return __DialogCallingHistory_Load_Panel1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_Panel1 = value;
            }
        }
        [AccessedThroughProperty("btn_close")]
        private Button __DialogCallingHistory_Load_btn_close;
        internal virtual Button btn_close {
            get
            {
                return __DialogCallingHistory_Load_btn_close;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_close_Click);
                if (__DialogCallingHistory_Load_btn_close != null)
                {
                    __DialogCallingHistory_Load_btn_close.Click -= Click_EventHandler;
                }

                __DialogCallingHistory_Load_btn_close = value;
                if (__DialogCallingHistory_Load_btn_close != null)
                {
                    __DialogCallingHistory_Load_btn_close.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("btn_add_reserve")]
        private Button __DialogCallingHistory_Load_btn_add_reserve;
        internal virtual Button btn_add_reserve {
            get
            {
                return __DialogCallingHistory_Load_btn_add_reserve;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_add_reserve_Click);
                if (__DialogCallingHistory_Load_btn_add_reserve != null)
                {
                    __DialogCallingHistory_Load_btn_add_reserve.Click -= Click_EventHandler;
                }

                __DialogCallingHistory_Load_btn_add_reserve = value;
                if (__DialogCallingHistory_Load_btn_add_reserve != null)
                {
                    __DialogCallingHistory_Load_btn_add_reserve.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("btn_add_cust")]
        private Button __DialogCallingHistory_Load_btn_add_cust;
        internal virtual Button btn_add_cust {
            get
            {
                return __DialogCallingHistory_Load_btn_add_cust;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_add_cust_Click);
                if (__DialogCallingHistory_Load_btn_add_cust != null)
                {
                    __DialogCallingHistory_Load_btn_add_cust.Click -= Click_EventHandler;
                }

                __DialogCallingHistory_Load_btn_add_cust = value;
                if (__DialogCallingHistory_Load_btn_add_cust != null)
                {
                    __DialogCallingHistory_Load_btn_add_cust.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("btn_add_friend")]
        private Button __DialogCallingHistory_Load_btn_add_friend;
        internal virtual Button btn_add_friend {
            get
            {
                return __DialogCallingHistory_Load_btn_add_friend;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_add_friend_Click);
                if (__DialogCallingHistory_Load_btn_add_friend != null)
                {
                    __DialogCallingHistory_Load_btn_add_friend.Click -= Click_EventHandler;
                }

                __DialogCallingHistory_Load_btn_add_friend = value;
                if (__DialogCallingHistory_Load_btn_add_friend != null)
                {
                    __DialogCallingHistory_Load_btn_add_friend.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("btn_dummy")]
        private Button __DialogCallingHistory_Load_btn_dummy;
        internal virtual Button btn_dummy {
            get
            {
                return __DialogCallingHistory_Load_btn_dummy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_btn_dummy = value;
            }
        }
        [AccessedThroughProperty("C1SizerLight1")]
        private C1.Win.C1Sizer.C1SizerLight __DialogCallingHistory_Load_C1SizerLight1;
        internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1 {
            get
            {
                return __DialogCallingHistory_Load_C1SizerLight1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_C1SizerLight1 = value;
            }
        }
        [AccessedThroughProperty("btn_load_aloha_mem")]
        private Button __DialogCallingHistory_Load_btn_load_aloha_mem;
        internal virtual Button btn_load_aloha_mem {
            get
            {
                return __DialogCallingHistory_Load_btn_load_aloha_mem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler Click_EventHandler = new EventHandler(btn_load_aloha_mem_click);
                if (__DialogCallingHistory_Load_btn_load_aloha_mem != null)
                {
                    __DialogCallingHistory_Load_btn_load_aloha_mem.Click -= Click_EventHandler;
                }

                __DialogCallingHistory_Load_btn_load_aloha_mem = value;
                if (__DialogCallingHistory_Load_btn_load_aloha_mem != null)
                {
                    __DialogCallingHistory_Load_btn_load_aloha_mem.Click += Click_EventHandler;
                }
            }
        }
        [AccessedThroughProperty("lbl_nd_progress")]
        private Label __DialogCallingHistory_Load_lbl_nd_progress;
        internal virtual Label lbl_nd_progress {
            get
            {
                return __DialogCallingHistory_Load_lbl_nd_progress;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                __DialogCallingHistory_Load_lbl_nd_progress = value;
            }
        }
    }
}
