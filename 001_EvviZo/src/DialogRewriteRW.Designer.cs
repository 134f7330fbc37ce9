using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using C1.Win.C1Command;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogRewriteRW : Form
	{
		//Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing == true & object.ReferenceEquals(components, null) == false)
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

		private Panel _pnl_btns;

		internal virtual Panel pnl_btns
		{
			get
			{
				return _pnl_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_btns = value;
			}
		}

		private Button _btn_close;

		internal virtual Button btn_close
		{
			get
			{
				return _btn_close;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_close != null)
				{
					_btn_close.Click -= btn_close_Click;
				}
				_btn_close = value;
				if (_btn_close != null)
				{
					_btn_close.Click += btn_close_Click;
				}
			}
		}

		private C1DockingTab _C1DockingTab1;

		internal virtual C1DockingTab C1DockingTab1
		{
			get
			{
				return _C1DockingTab1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanging -= C1DockingTab1_SelectedIndexChanging1;
				}
				_C1DockingTab1 = value;
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanging += C1DockingTab1_SelectedIndexChanging1;
				}
			}
		}

		private C1DockingTabPage _C1DockingTabPage1;

		internal virtual C1DockingTabPage C1DockingTabPage1
		{
			get
			{
				return _C1DockingTabPage1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage1 = value;
			}
		}

		private PanelEx _PanelEx1;

		internal virtual PanelEx PanelEx1
		{
			get
			{
				return _PanelEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelEx1 = value;
			}
		}

		private Label _Label1;

		internal virtual Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		private C1DockingTabPage _C1DockingTabPage2;

		internal virtual C1DockingTabPage C1DockingTabPage2
		{
			get
			{
				return _C1DockingTabPage2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1DockingTabPage2 = value;
			}
		}

		private Button _btn_cleaning;

		internal virtual Button btn_cleaning
		{
			get
			{
				return _btn_cleaning;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cleaning != null)
				{
					_btn_cleaning.Click -= btn_cleaning_Click;
				}
				_btn_cleaning = value;
				if (_btn_cleaning != null)
				{
					_btn_cleaning.Click += btn_cleaning_Click;
				}
			}
		}

		private Button _btn_read_close;

		internal virtual Button btn_read_close
		{
			get
			{
				return _btn_read_close;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_read_close != null)
				{
					_btn_read_close.Click -= btn_read_close_Click;
				}
				_btn_read_close = value;
				if (_btn_read_close != null)
				{
					_btn_read_close.Click += btn_read_close_Click;
				}
			}
		}

		private Button _btn_read;

		internal virtual Button btn_read
		{
			get
			{
				return _btn_read;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_read != null)
				{
					_btn_read.Click -= btn_read_Click;
				}
				_btn_read = value;
				if (_btn_read != null)
				{
					_btn_read.Click += btn_read_Click;
				}
			}
		}

		private Label _lbl_cust_pet;

		internal virtual Label lbl_cust_pet
		{
			get
			{
				return _lbl_cust_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cust_pet = value;
			}
		}

		private Label _lbl_cap_cust_pet;

		internal virtual Label lbl_cap_cust_pet
		{
			get
			{
				return _lbl_cap_cust_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cap_cust_pet = value;
			}
		}

		private PanelEx _pnl_status_r;

		internal virtual PanelEx pnl_status_r
		{
			get
			{
				return _pnl_status_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_status_r = value;
			}
		}

		private Label _lbl_status_r;

		internal virtual Label lbl_status_r
		{
			get
			{
				return _lbl_status_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_status_r = value;
			}
		}

		private PanelEx _pnl_msg_r;

		internal virtual PanelEx pnl_msg_r
		{
			get
			{
				return _pnl_msg_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_msg_r = value;
			}
		}

		private Button _btn_cancel_r;

		internal virtual Button btn_cancel_r
		{
			get
			{
				return _btn_cancel_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cancel_r != null)
				{
					_btn_cancel_r.Click -= Button3_Click;
				}
				_btn_cancel_r = value;
				if (_btn_cancel_r != null)
				{
					_btn_cancel_r.Click += Button3_Click;
				}
			}
		}

		private PictureBox _pbx_msg_r;

		internal virtual PictureBox pbx_msg_r
		{
			get
			{
				return _pbx_msg_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_msg_r = value;
			}
		}

		private Label _lbl_msg_r;

		internal virtual Label lbl_msg_r
		{
			get
			{
				return _lbl_msg_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_r = value;
			}
		}

		private Panel _pnl_read_btns;

		internal virtual Panel pnl_read_btns
		{
			get
			{
				return _pnl_read_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_read_btns = value;
			}
		}

		private Button _btn_dummy_r;

		internal virtual Button btn_dummy_r
		{
			get
			{
				return _btn_dummy_r;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_dummy_r = value;
			}
		}

		private Button _btn_dummy_w;

		internal virtual Button btn_dummy_w
		{
			get
			{
				return _btn_dummy_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_dummy_w = value;
			}
		}

		private Panel _pnl_nextdate_pvnt;

		internal virtual Panel pnl_nextdate_pvnt
		{
			get
			{
				return _pnl_nextdate_pvnt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nextdate_pvnt = value;
			}
		}

		private Label _Label6;

		internal virtual Label Label6
		{
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		private Label _Label5;

		internal virtual Label Label5
		{
			get
			{
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}

		private Label _Label4;

		internal virtual Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		private Panel _pnl_nextdate;

		internal virtual Panel pnl_nextdate
		{
			get
			{
				return _pnl_nextdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nextdate = value;
			}
		}

		private Panel _pnl_pt;

		internal virtual Panel pnl_pt
		{
			get
			{
				return _pnl_pt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_pt = value;
			}
		}

		private Label _Label2;

		internal virtual Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		private GroupBox _GroupBox1;

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		private TextBox _tbx_comment;

		internal virtual TextBox tbx_comment
		{
			get
			{
				return _tbx_comment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_tbx_comment != null)
				{
					_tbx_comment.TextChanged -= tbx_comment_TextChanged;
				}
				_tbx_comment = value;
				if (_tbx_comment != null)
				{
					_tbx_comment.TextChanged += tbx_comment_TextChanged;
				}
			}
		}

		private Button _btn_co_prev;

		internal virtual Button btn_co_prev
		{
			get
			{
				return _btn_co_prev;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_co_prev != null)
				{
					_btn_co_prev.Click -= btn_co_prev_Click;
				}
				_btn_co_prev = value;
				if (_btn_co_prev != null)
				{
					_btn_co_prev.Click += btn_co_prev_Click;
				}
			}
		}

		private Button _btn_co_next;

		internal virtual Button btn_co_next
		{
			get
			{
				return _btn_co_next;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_co_next != null)
				{
					_btn_co_next.Click -= btn_co_next_Click;
				}
				_btn_co_next = value;
				if (_btn_co_next != null)
				{
					_btn_co_next.Click += btn_co_next_Click;
				}
			}
		}

		private Label _lbl_nextdate_fila;

		internal virtual Label lbl_nextdate_fila
		{
			get
			{
				return _lbl_nextdate_fila;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nextdate_fila = value;
			}
		}

		private Label _lbl_nextdate_nomi;

		internal virtual Label lbl_nextdate_nomi
		{
			get
			{
				return _lbl_nextdate_nomi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nextdate_nomi = value;
			}
		}

		private Label _lbl_nextdate_vac;

		internal virtual Label lbl_nextdate_vac
		{
			get
			{
				return _lbl_nextdate_vac;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nextdate_vac = value;
			}
		}

		private Label _lbl_nextdate;

		internal virtual Label lbl_nextdate
		{
			get
			{
				return _lbl_nextdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nextdate = value;
			}
		}

		private Label _lbl_pt;

		internal virtual Label lbl_pt
		{
			get
			{
				return _lbl_pt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pt = value;
			}
		}

		private CheckBox _cbx_nextdate;

		internal virtual CheckBox cbx_nextdate
		{
			get
			{
				return _cbx_nextdate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cbx_nextdate != null)
				{
					_cbx_nextdate.CheckedChanged -= CheckBox1_CheckedChanged;
				}
				_cbx_nextdate = value;
				if (_cbx_nextdate != null)
				{
					_cbx_nextdate.CheckedChanged += CheckBox1_CheckedChanged;
				}
			}
		}

		private Label _Label3;

		internal virtual Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		private PanelEx _pnl_msg_w;

		internal virtual PanelEx pnl_msg_w
		{
			get
			{
				return _pnl_msg_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_msg_w = value;
			}
		}

		private Button _btn_cancel_w;

		internal virtual Button btn_cancel_w
		{
			get
			{
				return _btn_cancel_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cancel_w != null)
				{
					_btn_cancel_w.Click -= btn_cancel_w_Click;
				}
				_btn_cancel_w = value;
				if (_btn_cancel_w != null)
				{
					_btn_cancel_w.Click += btn_cancel_w_Click;
				}
			}
		}

		private PictureBox _pbx_msg_w;

		internal virtual PictureBox pbx_msg_w
		{
			get
			{
				return _pbx_msg_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_msg_w = value;
			}
		}

		private Label _lbl_msg_w;

		internal virtual Label lbl_msg_w
		{
			get
			{
				return _lbl_msg_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_w = value;
			}
		}

		private PanelEx _pnl_status_w;

		internal virtual PanelEx pnl_status_w
		{
			get
			{
				return _pnl_status_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_status_w = value;
			}
		}

		private Label _lbl_status_w;

		internal virtual Label lbl_status_w
		{
			get
			{
				return _lbl_status_w;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_status_w = value;
			}
		}

		private Button _btn_write;

		internal virtual Button btn_write
		{
			get
			{
				return _btn_write;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_write != null)
				{
					_btn_write.Click -= btn_write_Click;
				}
				_btn_write = value;
				if (_btn_write != null)
				{
					_btn_write.Click += btn_write_Click;
				}
			}
		}

		private CheckBox _cbx_overwrite;

		internal virtual CheckBox cbx_overwrite
		{
			get
			{
				return _cbx_overwrite;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_overwrite = value;
			}
		}

		private Panel _pnl_write;

		internal virtual Panel pnl_write
		{
			get
			{
				return _pnl_write;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_write = value;
			}
		}

		private Panel _pnl_cleaning;

		internal virtual Panel pnl_cleaning
		{
			get
			{
				return _pnl_cleaning;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_cleaning = value;
			}
		}

		private Panel _Panel2;

		internal virtual Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		private Button _btn_cleaning_back;

		internal virtual Button btn_cleaning_back
		{
			get
			{
				return _btn_cleaning_back;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cleaning_back != null)
				{
					_btn_cleaning_back.Click -= btn_cleaning_back_Click;
				}
				_btn_cleaning_back = value;
				if (_btn_cleaning_back != null)
				{
					_btn_cleaning_back.Click += btn_cleaning_back_Click;
				}
			}
		}

		private Button _btn_cleaning_start;

		internal virtual Button btn_cleaning_start
		{
			get
			{
				return _btn_cleaning_start;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cleaning_start != null)
				{
					_btn_cleaning_start.Click -= btn_cleaning_start_Click;
				}
				_btn_cleaning_start = value;
				if (_btn_cleaning_start != null)
				{
					_btn_cleaning_start.Click += btn_cleaning_start_Click;
				}
			}
		}

		private Label _Label9;

		internal virtual Label Label9
		{
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}

		private Label _Label8;

		internal virtual Label Label8
		{
			get
			{
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}

		private PanelEx _PanelEx2;

		internal virtual PanelEx PanelEx2
		{
			get
			{
				return _PanelEx2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelEx2 = value;
			}
		}

		private Label _Label7;

		internal virtual Label Label7
		{
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}

		private Button _btn_cleaning_cancel;

		internal virtual Button btn_cleaning_cancel
		{
			get
			{
				return _btn_cleaning_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_cleaning_cancel != null)
				{
					_btn_cleaning_cancel.Click -= btn_cleaning_cancel_Click;
				}
				_btn_cleaning_cancel = value;
				if (_btn_cleaning_cancel != null)
				{
					_btn_cleaning_cancel.Click += btn_cleaning_cancel_Click;
				}
			}
		}

		private Panel _Panel3;

		internal virtual Panel Panel3
		{
			get
			{
				return _Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel3 = value;
			}
		}

		private Label _lbl_cleaning_status;

		internal virtual Label lbl_cleaning_status
		{
			get
			{
				return _lbl_cleaning_status;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_cleaning_status = value;
			}
		}

		private Button _btn_Init;

		internal virtual Button btn_Init
		{
			get
			{
				return _btn_Init;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_Init != null)
				{
					_btn_Init.Click -= btn_Init_Click;
				}
				_btn_Init = value;
				if (_btn_Init != null)
				{
					_btn_Init.Click += btn_Init_Click;
				}
			}
		}

		private Button _btn_DEBUG_write;

		internal virtual Button btn_DEBUG_write
		{
			get
			{
				return _btn_DEBUG_write;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btn_DEBUG_write != null)
				{
					_btn_DEBUG_write.Click -= btn_DEBUG_write_Click;
				}
				_btn_DEBUG_write = value;
				if (_btn_DEBUG_write != null)
				{
					_btn_DEBUG_write.Click += btn_DEBUG_write_Click;
				}
			}
		}

		private ComboBox _cbbx_nextdate_multi;

		internal virtual ComboBox cbbx_nextdate_multi
		{
			get
			{
				return _cbbx_nextdate_multi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cbbx_nextdate_multi != null)
				{
					_cbbx_nextdate_multi.SelectedIndexChanged -= cbbx_nextdate_multi_SelectedIndexChanged;
				}
				_cbbx_nextdate_multi = value;
				if (_cbbx_nextdate_multi != null)
				{
					_cbbx_nextdate_multi.SelectedIndexChanged += cbbx_nextdate_multi_SelectedIndexChanged;
				}
			}
		}

		private Panel _pnl_nextdate_multi;

		internal virtual Panel pnl_nextdate_multi
		{
			get
			{
				return _pnl_nextdate_multi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nextdate_multi = value;
			}
		}
	}
}
