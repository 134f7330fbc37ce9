using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPrintSettingEstimate : Form
	{
		[DebuggerNonUserCode]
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


    private IContainer components;

		[AccessedThroughProperty("btn_prt_setting")]
		private Button _btn_prt_setting;

		[AccessedThroughProperty("btn_preview")]
		private Button _btn_preview;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_print")]
		private Button _btn_print;

		[field: AccessedThroughProperty("pnl_est")]
		internal virtual Panel pnl_est
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("pnl_print")]
		internal virtual Panel pnl_print
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("gbx_msg")]
		internal virtual GroupBox gbx_msg
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_msg")]
		internal virtual Label lbl_msg
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("gbx_prt_setting")]
		internal virtual GroupBox gbx_prt_setting
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_land")]
		internal virtual Label lbl_land
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		internal virtual Button btn_prt_setting
        {
            get
            {
                return _btn_prt_setting;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(el);
                if (_btn_prt_setting != null)
                {
                    
                    _btn_prt_setting.Click -= value2;
                }
                _btn_prt_setting = value;
                if (_btn_prt_setting != null)
                {
                    
                    _btn_prt_setting.Click += value2;
                }
            }
        }

		[field: AccessedThroughProperty("lbl_paper_name")]
		internal virtual Label lbl_paper_name
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_prt_name")]
		internal virtual Label lbl_prt_name
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("Label13")]
		internal virtual Label Label13
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("Label14")]
		internal virtual Label Label14
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("Label15")]
		internal virtual Label Label15
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_msg_prtset_load")]
		internal virtual Label lbl_msg_prtset_load
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("pnl_btns")]
		internal virtual Panel pnl_btns
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		internal virtual Button btn_preview
        {
            get
            {
                return _btn_preview;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(eu);
                if (_btn_preview != null)
                {
                    
                    _btn_preview.Click -= value2;
                }
                _btn_preview = value;
                if (_btn_preview != null)
                {
                    
                    _btn_preview.Click += value2;
                }
            }
        }

		internal virtual Button btn_cancel
        {
            get
            {
                return _btn_cancel;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(btn_cancel_Click);
                if (_btn_cancel != null)
                {
                    
                    _btn_cancel.Click -= value2;
                }
                _btn_cancel = value;
                if (_btn_cancel != null)
                {
                    
                    _btn_cancel.Click += value2;
                }
            }
        }

		internal virtual Button btn_print
        {
            get
            {
                return _btn_print;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(N);
                if (_btn_print != null)
                {
                    
                    _btn_print.Click -= value2;
                }
                _btn_print = value;
                if (_btn_print != null)
                {
                    
                    _btn_print.Click += value2;
                }
            }
        }

		[field: AccessedThroughProperty("cbx_print_dupe")]
		internal virtual CheckBox cbx_print_dupe
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("btn_dummy")]
		internal virtual Button btn_dummy
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("grp_src_size")]
		internal virtual GroupBox grp_src_size
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("Label3")]
		internal virtual Label Label3
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("Label2")]
		internal virtual Label Label2
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_src_paper_lotate")]
		internal virtual Label lbl_src_paper_lotate
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_src_paper_name")]
		internal virtual Label lbl_src_paper_name
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("GroupBox1")]
		internal virtual GroupBox GroupBox1
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }

		[field: AccessedThroughProperty("lbl_msg_prtset_not_exist")]
		internal virtual Label lbl_msg_prtset_not_exist
        {
            get;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set;
        }
	}
}
