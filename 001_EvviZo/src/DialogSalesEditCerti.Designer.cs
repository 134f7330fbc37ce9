using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogSalesEditCerti : Form
	{
		internal virtual Panel pnl_edit
		{
			get
			{
				return _pnl_edit;
			}
			set
			{
				_pnl_edit = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return _FlowLayoutPanel1;
			}
			set
			{
				_FlowLayoutPanel1 = value;
			}
		}

		internal virtual Panel pnl_unpaid
		{
			get
			{
				return _pnl_unpaid;
			}
			set
			{
				_pnl_unpaid = value;
			}
		}

		internal virtual Label lbl_msg_unpaid2
		{
			get
			{
				return _lbl_msg_unpaid2;
			}
			set
			{
				_lbl_msg_unpaid2 = value;
			}
		}

		internal virtual Label lbl_msg_unpaid1
		{
			get
			{
				return _lbl_msg_unpaid1;
			}
			set
			{
				_lbl_msg_unpaid1 = value;
			}
		}

		internal virtual Panel pnl_ins
		{
			get
			{
				return _pnl_ins;
			}
			set
			{
				_pnl_ins = value;
			}
		}

		internal virtual Button btn_pdf
		{
			get
			{
				return _btn_pdf;
			}
			set
			{
				EventHandler eventHandler = btnPdf_Click;
				if (_btn_pdf != null)
				{
					_btn_pdf.Click -= eventHandler;
				}
				_btn_pdf = value;
				if (_btn_pdf != null)
				{
					_btn_pdf.Click += eventHandler;
				}
			}
		}

		internal virtual Label lbl_msg_ins2
		{
			get
			{
				return _lbl_msg_ins2;
			}
			set
			{
				_lbl_msg_ins2 = value;
			}
		}

		internal virtual Label lbl_msg_ins1
		{
			get
			{
				return _lbl_msg_ins1;
			}
			set
			{
				_lbl_msg_ins1 = value;
			}
		}

		internal virtual Panel pnl_pt
		{
			get
			{
				return _pnl_pt;
			}
			set
			{
				_pnl_pt = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			set
			{
				_GroupBox1 = value;
			}
		}

		internal virtual Panel Panel8
		{
			get
			{
				return _Panel8;
			}
			set
			{
				_Panel8 = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}
			set
			{
				_Label14 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return _Label10;
			}
			set
			{
				_Label10 = value;
			}
		}

		internal virtual Label lbl_pt_total_op_symbol
		{
			get
			{
				return _lbl_pt_total_op_symbol;
			}
			set
			{
				_lbl_pt_total_op_symbol = value;
			}
		}

		internal virtual Label lbl_pt_total_val
		{
			get
			{
				return _lbl_pt_total_val;
			}
			set
			{
				_lbl_pt_total_val = value;
			}
		}

		internal virtual Panel Panel7
		{
			get
			{
				return _Panel7;
			}
			set
			{
				_Panel7 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return _Label9;
			}
			set
			{
				_Label9 = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}
			set
			{
				_Label13 = value;
			}
		}

		internal virtual Label lbl_pt_use_val
		{
			get
			{
				return _lbl_pt_use_val;
			}
			set
			{
				_lbl_pt_use_val = value;
			}
		}

		internal virtual Panel Panel6
		{
			get
			{
				return _Panel6;
			}
			set
			{
				_Panel6 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return _Label8;
			}
			set
			{
				_Label8 = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return _Label12;
			}
			set
			{
				_Label12 = value;
			}
		}

		internal virtual Label lbl_pt_service_val
		{
			get
			{
				return _lbl_pt_service_val;
			}
			set
			{
				_lbl_pt_service_val = value;
			}
		}

		internal virtual Panel Panel5
		{
			get
			{
				return _Panel5;
			}
			set
			{
				_Panel5 = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}
			set
			{
				_Label7 = value;
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return _Label11;
			}
			set
			{
				_Label11 = value;
			}
		}

		internal virtual Label lbl_pt_add_val
		{
			get
			{
				return _lbl_pt_add_val;
			}
			set
			{
				_lbl_pt_add_val = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}
			set
			{
				_Label6 = value;
			}
		}

		internal virtual Label lbl_msg_pt2
		{
			get
			{
				return _lbl_msg_pt2;
			}
			set
			{
				_lbl_msg_pt2 = value;
			}
		}

		internal virtual Label lbl_msg_pt1
		{
			get
			{
				return _lbl_msg_pt1;
			}
			set
			{
				_lbl_msg_pt1 = value;
			}
		}

		internal virtual Panel pnl_spread1
		{
			get
			{
				return _pnl_spread1;
			}
			set
			{
				_pnl_spread1 = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return _Label15;
			}
			set
			{
				_Label15 = value;
			}
		}

		internal virtual Label Label16
		{
			get
			{
				return _Label16;
			}
			set
			{
				_Label16 = value;
			}
		}

		internal virtual Label lbl_msg
		{
			get
			{
				return _lbl_msg;
			}
			set
			{
				_lbl_msg = value;
			}
		}

		internal virtual PictureBox pbx_icon
		{
			get
			{
				return _pbx_icon;
			}
			set
			{
				_pbx_icon = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			set
			{
				_Panel1 = value;
			}
		}

		internal virtual Button btn_close
		{
			get
			{
				return _btn_close;
			}
			set
			{
				EventHandler eventHandler = btnClose_Click;
				if (_btn_close != null)
				{
					_btn_close.Click -= eventHandler;
				}
				_btn_close = value;
				if (_btn_close != null)
				{
					_btn_close.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				return _btn_dummy;
			}
			set
			{
				_btn_dummy = value;
			}
		}

		internal virtual Panel pnl_selfreg
		{
			get
			{
				return _pnl_selfreg;
			}
			set
			{
				_pnl_selfreg = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			set
			{
				_Label2 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			set
			{
				_Label3 = value;
			}
		}
	}
}
