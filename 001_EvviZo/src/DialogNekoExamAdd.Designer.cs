using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Resources;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogNekoExamAdd : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("btn_add")]
		private Button _btn_add;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("lbl_catexam_date")]
		private Label _lbl_catexam_date;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("LabelEx4")]
		private LabelEx _LabelEx4;

		[AccessedThroughProperty("LabelEx7")]
		private LabelEx _LabelEx7;

		[AccessedThroughProperty("lbl_fip_dateresult_secondlast")]
		private LabelEx _lbl_fip_dateresult_secondlast;

		[AccessedThroughProperty("lbl_felv_dateresult_secondlast")]
		private LabelEx _lbl_felv_dateresult_secondlast;

		[AccessedThroughProperty("LabelEx1")]
		private LabelEx _LabelEx1;

		[AccessedThroughProperty("lbl_fip_dateresult_last")]
		private LabelEx _lbl_fip_dateresult_last;

		[AccessedThroughProperty("lbl_felv_dateresult_last")]
		private LabelEx _lbl_felv_dateresult_last;

		[AccessedThroughProperty("lbl_fiv_dateresult_secondlast")]
		private LabelEx _lbl_fiv_dateresult_secondlast;

		[AccessedThroughProperty("lbl_fiv_dateresult_last")]
		private LabelEx _lbl_fiv_dateresult_last;

		[AccessedThroughProperty("LabelEx3")]
		private LabelEx _LabelEx3;

		[AccessedThroughProperty("LabelEx2")]
		private LabelEx _LabelEx2;

		[AccessedThroughProperty("tbx_result_fiv")]
		private TextBox _tbx_result_fiv;

		[AccessedThroughProperty("tbx_result_felv")]
		private TextBox _tbx_result_felv;

		[AccessedThroughProperty("tbx_result_fip")]
		private TextBox _tbx_result_fip;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("Label10")]
		private Label _Label10;

		[AccessedThroughProperty("Label8")]
		private Label _Label8;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("btn_edit")]
		private Button _btn_edit;

		[AccessedThroughProperty("lbl_consulte_date")]
		private Label _lbl_consulte_date;

		[AccessedThroughProperty("btn_set_consult_date")]
		private Button _btn_set_consult_date;

		public int neko_kensa_id;
		private int pet_id;

		public bool is_registered;

		public bool is_edited;

		public string neko_exam_date;

		public string result_FIV;

		public string result_FeLV;

		public string result_FIP;

		internal string result_others;

		internal DataSet_NekoExam xpinf;

		private const int MODE_ADD = 0;
		private const int MODE_EDIT = 1;
		private int edit_mode;

		private int edit_originRowIndex;

		public string m_consult_date;
		internal bool pdb;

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

		internal virtual Label Label4
		{
			get
			{
				Label _ = _Label4;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				Label _ = _Label9;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}

		internal virtual Button btn_add
		{
			get
			{
				Button _ = _btn_add;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_add_Click);
				if (_btn_add != null)
				{
					_btn_add.Click -= value2;
				}

				_btn_add = value;
				if (_btn_add != null)
				{
					_btn_add.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				Button _ = _btn_cancel;
				return _;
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

		internal virtual Label lbl_catexam_date
		{
			get
			{
				Label _ = _lbl_catexam_date;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_catexam_date = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				Label _ = _Label1;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				Panel _ = _Panel1;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		internal virtual LabelEx LabelEx4
		{
			get
			{
				LabelEx _ = _LabelEx4;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx4 = value;
			}
		}

		internal virtual LabelEx LabelEx7
		{
			get
			{
				LabelEx _ = _LabelEx7;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx7 = value;
			}
		}

		internal virtual LabelEx lbl_fip_dateresult_secondlast
		{
			get
			{
				LabelEx _ = _lbl_fip_dateresult_secondlast;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_fip_dateresult_secondlast = value;
			}
		}

		internal virtual LabelEx lbl_felv_dateresult_secondlast
		{
			get
			{
				LabelEx _ = _lbl_felv_dateresult_secondlast;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_felv_dateresult_secondlast = value;
			}
		}

		internal virtual LabelEx LabelEx1
		{
			get
			{
				LabelEx _ = _LabelEx1;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx1 = value;
			}
		}

		internal virtual LabelEx lbl_fip_dateresult_last
		{
			get
			{
				LabelEx _ = _lbl_fip_dateresult_last;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_fip_dateresult_last = value;
			}
		}

		internal virtual LabelEx lbl_felv_dateresult_last
		{
			get
			{
				LabelEx _ = _lbl_felv_dateresult_last;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_felv_dateresult_last = value;
			}
		}

		internal virtual LabelEx lbl_fiv_dateresult_secondlast
		{
			get
			{
				LabelEx _ = _lbl_fiv_dateresult_secondlast;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_fiv_dateresult_secondlast = value;
			}
		}

		internal virtual LabelEx lbl_fiv_dateresult_last
		{
			get
			{
				LabelEx _ = _lbl_fiv_dateresult_last;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_fiv_dateresult_last = value;
			}
		}

		internal virtual LabelEx LabelEx3
		{
			get
			{
				LabelEx _ = _LabelEx3;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx3 = value;
			}
		}

		internal virtual LabelEx LabelEx2
		{
			get
			{
				LabelEx _ = _LabelEx2;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx2 = value;
			}
		}

		internal virtual TextBox tbx_result_fiv
		{
			get
			{
				TextBox _ = _tbx_result_fiv;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_result_fiv = value;
			}
		}

		internal virtual TextBox tbx_result_felv
		{
			get
			{
				TextBox _ = _tbx_result_felv;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_result_felv = value;
			}
		}

		internal virtual TextBox tbx_result_fip
		{
			get
			{
				TextBox _ = _tbx_result_fip;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_result_fip = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				Label _ = _Label2;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				Label _ = _Label3;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				Label _ = _Label5;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				Label _ = _Label6;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				Panel _ = _Panel2;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				Label _ = _Label10;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				Label _ = _Label8;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				Label _ = _Label7;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}

		internal virtual Button btn_edit
		{
			get
			{
				Button _ = _btn_edit;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_edit_Click);
				if (_btn_edit != null)
				{
					_btn_edit.Click -= value2;
				}

				_btn_edit = value;
				if (_btn_edit != null)
				{
					_btn_edit.Click += value2;
				}
			}
		}

		internal virtual Label lbl_consulte_date
		{
			get
			{
				Label _ = _lbl_consulte_date;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_consulte_date = value;
			}
		}

		internal virtual Button btn_set_consult_date
		{
			get
			{
				Button _ = _btn_set_consult_date;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_set_consult_date_Click);
				if (_btn_set_consult_date != null)
				{
					_btn_set_consult_date.Click -= value2;
				}

				_btn_set_consult_date = value;
				if (_btn_set_consult_date != null)
				{
					_btn_set_consult_date.Click += value2;
				}
			}
		}

		public DialogNekoExamAdd(int pet_id, string catexam_date)
		{
			Load += DialogNekoExamAdd_Load;
			is_registered = false;
			is_edited = false;
			neko_exam_date = "";
			result_FIV = "";
			result_FeLV = "";
			result_FIP = "";
			result_others = "";
			edit_mode = MODE_ADD;
			edit_originRowIndex = -1;
			m_consult_date = "";
			pdb = false;
			InitializeComponent();
			this.pet_id = pet_id;
			neko_exam_date = catexam_date;
			edit_mode = MODE_ADD;
		}

		internal DialogNekoExamAdd(int setpet_id_from_DataSet_NekoExam, DataSet_NekoExam xpinfx, int int_setOriginRowIndex)
		{
			Load += DialogNekoExamAdd_Load;
			is_registered = false;
			is_edited = false;
			neko_exam_date = "";
			result_FIV = "";
			result_FeLV = "";
			result_FIP = "";
			result_others = "";
			edit_mode = MODE_ADD;
			edit_originRowIndex = -1;
			m_consult_date = "";
			pdb = false;
			InitializeComponent();
			pet_id = setpet_id_from_DataSet_NekoExam;
			xpinf = xpinfx;
			neko_exam_date = xpinfx.neko_exam_date;
			edit_mode = MODE_EDIT;
			edit_originRowIndex = int_setOriginRowIndex;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}
