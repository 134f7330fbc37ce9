using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogSpecDetailCopyPaste : Form
	{

		// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[DebuggerNonUserCode()]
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
		private System.ComponentModel.IContainer components;

		// メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
		// Windows フォーム デザイナーを使用して変更できます。
		// コード エディターを使って変更しないでください。
		internal virtual Panel pnl_buttons
		{
			get
			{
				return _pnl_buttons;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_buttons = value;
			}
		}

		private Panel _pnl_buttons;

		internal virtual Button btn_no
		{
			get
			{
				return _btn_no;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = btn_no_Click;
				if (_btn_no != null)
				{
					_btn_no.Click -= value_Click;
				}

				_btn_no = value;
				if (_btn_no != null)
				{
					_btn_no.Click += value_Click;
				}
			}
		}

		private Button _btn_no;

		internal virtual Button btn_ok
		{
			get
			{
				return _btn_ok;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_btn_ok = value;
			}
		}

		private Button _btn_ok;

		internal virtual Button btn_yes
		{
			get
			{
				return _btn_yes;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = btn_yes_Click;
				if (_btn_yes != null)
				{
					_btn_yes.Click -= value_Click;
				}

				_btn_yes = value;
				if (_btn_yes != null)
				{
					_btn_yes.Click += value_Click;
				}
			}
		}

		private Button _btn_yes;

		internal virtual Label lbl_msg2
		{
			get
			{
				return _lbl_msg2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg2 = value;
			}
		}

		private Label _lbl_msg2;

		internal virtual CheckBox cbx_paste_diagnosis
		{
			get
			{
				return _cbx_paste_diagnosis;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_CheckedChanged = cbx_paste_diagnosis_CheckedChanged;
				if (_cbx_paste_diagnosis != null)
				{
					_cbx_paste_diagnosis.CheckedChanged -= value_CheckedChanged;
				}

				_cbx_paste_diagnosis = value;
				if (_cbx_paste_diagnosis != null)
				{
					_cbx_paste_diagnosis.CheckedChanged += value_CheckedChanged;
				}
			}
		}

		private CheckBox _cbx_paste_diagnosis;

		internal virtual Panel pnl_copy
		{
			get
			{
				return _pnl_copy;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_copy = value;
			}
		}

		private Panel _pnl_copy;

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

		private Label _Label6;

		internal virtual Label lbl_detail_count1
		{
			get
			{
				return _lbl_detail_count1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_detail_count1 = value;
			}
		}

		private Label _lbl_detail_count1;

		internal virtual Panel pnl_paste
		{
			get
			{
				return _pnl_paste;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_paste = value;
			}
		}

		private Panel _pnl_paste;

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

		private Label _Label5;

		internal virtual Panel pnl_error
		{
			get
			{
				return _pnl_error;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_error = value;
			}
		}

		private Panel _pnl_error;

		internal virtual Label Label10
		{
			get
			{
				return _Label10;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}

		private Label _Label10;

		internal virtual Label Label11
		{
			get
			{
				return _Label11;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}

		private Label _Label11;

		internal virtual PictureBox pbx_icon1
		{
			get
			{
				return _pbx_icon1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon1 = value;
			}
		}

		private PictureBox _pbx_icon1;

		internal virtual PictureBox pbx_icon2
		{
			get
			{
				return _pbx_icon2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon2 = value;
			}
		}

		private PictureBox _pbx_icon2;

		internal virtual PictureBox pbx_icon3
		{
			get
			{
				return _pbx_icon3;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon3 = value;
			}
		}

		private PictureBox _pbx_icon3;

		internal virtual Label lbl_diffmsg
		{
			get
			{
				return _lbl_diffmsg;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_diffmsg = value;
			}
		}

		private Label _lbl_diffmsg;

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

		private Label _Label8;

		internal virtual Panel Panel4
		{
			get
			{
				return _Panel4;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel4 = value;
			}
		}

		private Panel _Panel4;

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

		private Label _Label7;

		internal virtual Label lbl_detail_count2
		{
			get
			{
				return _lbl_detail_count2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_detail_count2 = value;
			}
		}

		private Label _lbl_detail_count2;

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

		private Label _Label1;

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

		private Panel _Panel3;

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

		private Label _Label2;

		internal virtual Label lbl_petname
		{
			get
			{
				return _lbl_petname;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_petname = value;
			}
		}

		private Label _lbl_petname;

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

		private Label _Label3;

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

		private Panel _Panel2;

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

		private Label _Label4;

		internal virtual Label lbl_karte_no
		{
			get
			{
				return _lbl_karte_no;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_karte_no = value;
			}
		}

		private Label _lbl_karte_no;

		internal virtual Label Label12
		{
			get
			{
				return _Label12;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label12 = value;
			}
		}

		private Label _Label12;

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		private Panel _Panel1;

		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}

		private Label _Label13;

		internal virtual Label lbl_custname
		{
			get
			{
				return _lbl_custname;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_custname = value;
			}
		}

		private Label _lbl_custname;

		internal virtual Label Label15
		{
			get
			{
				return _Label15;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label15 = value;
			}
		}

		private Label _Label15;

		internal virtual Panel Panel5
		{
			get
			{
				return _Panel5;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel5 = value;
			}
		}

		private Panel _Panel5;

		internal virtual GroupBox gbx_detaildata
		{
			get
			{
				return _gbx_detaildata;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_detaildata = value;
			}
		}

		private GroupBox _gbx_detaildata;

		internal virtual Panel pnl_diagnosis
		{
			get
			{
				return _pnl_diagnosis;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_diagnosis = value;
			}
		}

		private Panel _pnl_diagnosis;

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

		private Label _Label9;

		internal virtual Label lbl_diagnosis1
		{
			get
			{
				return _lbl_diagnosis1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_diagnosis1 = value;
			}
		}

		private Label _lbl_diagnosis1;

		internal virtual Label Label16
		{
			get
			{
				return _Label16;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label16 = value;
			}
		}

		private Label _Label16;

		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}

		private Label _Label14;

		internal virtual Label lbl_diagnosis2
		{
			get
			{
				return _lbl_diagnosis2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_diagnosis2 = value;
			}
		}

		private Label _lbl_diagnosis2;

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

		private GroupBox _GroupBox1;

		internal virtual Label Label18
		{
			get
			{
				return _Label18;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label18 = value;
			}
		}

		private Label _Label18;

		internal virtual Label Label17
		{
			get
			{
				return _Label17;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label17 = value;
			}
		}

		private Label _Label17;

		internal virtual RadioButton rbtn_gear
		{
			get
			{
				return _rbtn_gear;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_gear = value;
			}
		}

		private RadioButton _rbtn_gear;

		internal virtual RadioButton rbtn_not_gear
		{
			get
			{
				return _rbtn_not_gear;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_not_gear = value;
			}
		}

		private RadioButton _rbtn_not_gear;

		internal virtual Panel pnl_detail_data
		{
			get
			{
				return _pnl_detail_data;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_detail_data = value;
			}
		}

		private Panel _pnl_detail_data;
	}
}
