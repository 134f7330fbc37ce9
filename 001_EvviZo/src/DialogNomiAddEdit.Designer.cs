using Calender;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class DialogNomiAddEdit : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("lbl_date")]
		private Label _lbl_date;

		[AccessedThroughProperty("tbx_next_date")]
		private TextBox _tbx_next_date;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("btn_add")]
		private Button _btn_add;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("cbbx_medicine_name")]
		private ComboBox _cbbx_medicine_name;

		[AccessedThroughProperty("LabelEx8")]
		private LabelEx _LabelEx8;

		[AccessedThroughProperty("LabelEx7")]
		private LabelEx _LabelEx7;

		[AccessedThroughProperty("lbl_nomi_name_last")]
		private LabelEx _lbl_nomi_name_last;

		[AccessedThroughProperty("lbl_nomi_name_secondlast")]
		private LabelEx _lbl_nomi_name_secondlast;

		[AccessedThroughProperty("LabelEx1")]
		private LabelEx _LabelEx1;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("lbl_nomi_date_secondlast")]
		private LabelEx _lbl_nomi_date_secondlast;

		[AccessedThroughProperty("lbl_nomi_nextdate_secondlast")]
		private LabelEx _lbl_nomi_nextdate_secondlast;

		[AccessedThroughProperty("lbl_nomi_nextdate_last")]
		private LabelEx _lbl_nomi_nextdate_last;

		[AccessedThroughProperty("lbl_nomi_date_last")]
		private LabelEx _lbl_nomi_date_last;

		[AccessedThroughProperty("LabelEx3")]
		private LabelEx _LabelEx3;

		[AccessedThroughProperty("LabelEx2")]
		private LabelEx _LabelEx2;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("pkscal")]
		private Peaks_Calendar7 _pkscal;

		[AccessedThroughProperty("btn_edit")]
		private Button _btn_edit;

		[AccessedThroughProperty("lbl_jump_1year")]
		private LabelEx _lbl_jump_1year;

		[AccessedThroughProperty("lbl_jump_6month")]
		private LabelEx _lbl_jump_6month;

		[AccessedThroughProperty("lbl_jump_3month")]
		private LabelEx _lbl_jump_3month;

		[AccessedThroughProperty("lbl_jump_1month")]
		private LabelEx _lbl_jump_1month;

		[AccessedThroughProperty("lbl_jump_2month")]
		private LabelEx _lbl_jump_2month;

		[AccessedThroughProperty("lbl_jump_4month")]
		private LabelEx _lbl_jump_4month;

		[AccessedThroughProperty("lbl_jump_5month")]
		private LabelEx _lbl_jump_5month;

		[AccessedThroughProperty("lbl_jump_8month")]
		private LabelEx _lbl_jump_8month;

		[AccessedThroughProperty("lbl_jump_10month")]
		private LabelEx _lbl_jump_10month;

		[AccessedThroughProperty("lbl_consulte_date")]
		private Label _lbl_consulte_date;

		[AccessedThroughProperty("btn_set_consult_date")]
		private Button _btn_set_consult_date;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("lbl_DEBUG")]
		private Label _lbl_DEBUG;

		public int nomi_id;

		private w.PetRecord m_combo_helper;

		public bool is_registered;

		public bool is_edited;

		public string nomi_date;

		public string nomi_name;

		public string nomi_date_next;

		internal string m_text;

		private DataTable m_table;

		private int m_index;

		private readonly object m_lock;

		private bool m_flag;

		private LabelEx m_customer_button;

		public string m_consult_date;

		private string m_prev_text;

		private Dictionary<int, int> m_id_map;

		internal int m_mode;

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
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		internal virtual Label lbl_date
		{
			get
			{
				return _lbl_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_date = value;
			}
		}

		internal virtual TextBox tbx_next_date
		{
			get
			{
				return _tbx_next_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = tbx_next_date_Leave;
				EventHandler handler2 = tbx_next_date_Enter;
				TextBox textBox = _tbx_next_date;
				if (textBox != null)
				{
					textBox.Leave -= handler;
					textBox.Enter -= handler2;
				}
				_tbx_next_date = value;
				textBox = _tbx_next_date;
				if (textBox != null)
				{
					textBox.Leave += handler;
					textBox.Enter += handler2;
				}
			}
		}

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

		internal virtual Button btn_add
		{
			get
			{
				return _btn_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = btn_add_Click;
				Button button = _btn_add;
				if (button != null)
				{
					button.Click -= handler;
				}
				_btn_add = value;
				button = _btn_add;
				if (button != null)
				{
					button.Click += handler;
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
				EventHandler handler = btn_cancel_Click;
				Button button = _btn_cancel;
				if (button != null)
				{
					button.Click -= handler;
				}
				_btn_cancel = value;
				button = _btn_cancel;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		internal virtual ComboBox cbbx_medicine_name
		{
			get
			{
				return _cbbx_medicine_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler handler = cbbx_medicine_name_KeyDown;
				EventHandler handler2 = cbbx_medicine_name_TextChanged;
				EventHandler handler3 = cbbx_medicine_name_DropDownClosed;
				EventHandler handler4 = cbbx_medicine_name_DropDown;
				EventHandler handler5 = cbbx_medicine_name_SelectedIndexChanged;
				EventHandler handler6 = cbbx_medicine_name_Leave;
				EventHandler handler7 = cbbx_medicine_name_Enter;
				ComboBox comboBox = _cbbx_medicine_name;
				if (comboBox != null)
				{
					comboBox.KeyDown -= handler;
					comboBox.TextChanged -= handler2;
					comboBox.DropDownClosed -= handler3;
					comboBox.DropDown -= handler4;
					comboBox.SelectedIndexChanged -= handler5;
					comboBox.Leave -= handler6;
					comboBox.Enter -= handler7;
				}
				_cbbx_medicine_name = value;
				comboBox = _cbbx_medicine_name;
				if (comboBox != null)
				{
					comboBox.KeyDown += handler;
					comboBox.TextChanged += handler2;
					comboBox.DropDownClosed += handler3;
					comboBox.DropDown += handler4;
					comboBox.SelectedIndexChanged += handler5;
					comboBox.Leave += handler6;
					comboBox.Enter += handler7;
				}
			}
		}

		internal virtual LabelEx LabelEx8
		{
			get
			{
				return _LabelEx8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx8 = value;
			}
		}

		internal virtual LabelEx LabelEx7
		{
			get
			{
				return _LabelEx7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx7 = value;
			}
		}

		internal virtual LabelEx lbl_nomi_name_last
		{
			get
			{
				return _lbl_nomi_name_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_name_last = value;
			}
		}

		internal virtual LabelEx lbl_nomi_name_secondlast
		{
			get
			{
				return _lbl_nomi_name_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_name_secondlast = value;
			}
		}

		internal virtual LabelEx LabelEx1
		{
			get
			{
				return _LabelEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx1 = value;
			}
		}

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

		internal virtual LabelEx lbl_nomi_date_secondlast
		{
			get
			{
				return _lbl_nomi_date_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_date_secondlast = value;
			}
		}

		internal virtual LabelEx lbl_nomi_nextdate_secondlast
		{
			get
			{
				return _lbl_nomi_nextdate_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_nextdate_secondlast = value;
			}
		}

		internal virtual LabelEx lbl_nomi_nextdate_last
		{
			get
			{
				return _lbl_nomi_nextdate_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_nextdate_last = value;
			}
		}

		internal virtual LabelEx lbl_nomi_date_last
		{
			get
			{
				return _lbl_nomi_date_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nomi_date_last = value;
			}
		}

		internal virtual LabelEx LabelEx3
		{
			get
			{
				return _LabelEx3;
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
				return _LabelEx2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx2 = value;
			}
		}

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

		internal virtual Peaks_Calendar7 pkscal
		{
			get
			{
				return _pkscal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				Peaks_Calendar7.DateChangedEventHandler handler = pkscal_DateChanged;
				Peaks_Calendar7 peaks_Calendar = _pkscal;
				if ((object)peaks_Calendar != null)
				{
					peaks_Calendar.DateChanged -= handler;
				}
				_pkscal = value;
				peaks_Calendar = _pkscal;
				if ((object)peaks_Calendar != null)
				{
					peaks_Calendar.DateChanged += handler;
				}
			}
		}

		internal virtual Button btn_edit
		{
			get
			{
				return _btn_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = btn_edit_Click;
				Button button = _btn_edit;
				if (button != null)
				{
					button.Click -= handler;
				}
				_btn_edit = value;
				button = _btn_edit;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_1year
		{
			get
			{
				return _lbl_jump_1year;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_1year_Click;
				LabelEx labelEx = _lbl_jump_1year;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_1year = value;
				labelEx = _lbl_jump_1year;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_6month
		{
			get
			{
				return _lbl_jump_6month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_6month_Click;
				LabelEx labelEx = _lbl_jump_6month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_6month = value;
				labelEx = _lbl_jump_6month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_3month
		{
			get
			{
				return _lbl_jump_3month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_3month_Click;
				LabelEx labelEx = _lbl_jump_3month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_3month = value;
				labelEx = _lbl_jump_3month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_1month
		{
			get
			{
				return _lbl_jump_1month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_1month_Click;
				LabelEx labelEx = _lbl_jump_1month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_1month = value;
				labelEx = _lbl_jump_1month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_2month
		{
			get
			{
				return _lbl_jump_2month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_2month_Click;
				LabelEx labelEx = _lbl_jump_2month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_2month = value;
				labelEx = _lbl_jump_2month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_4month
		{
			get
			{
				return _lbl_jump_4month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_4month_Click;
				LabelEx labelEx = _lbl_jump_4month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_4month = value;
				labelEx = _lbl_jump_4month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_5month
		{
			get
			{
				return _lbl_jump_5month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_5month_Click;
				LabelEx labelEx = _lbl_jump_5month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_5month = value;
				labelEx = _lbl_jump_5month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_8month
		{
			get
			{
				return _lbl_jump_8month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_8month_Click;
				LabelEx labelEx = _lbl_jump_8month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_8month = value;
				labelEx = _lbl_jump_8month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_jump_10month
		{
			get
			{
				return _lbl_jump_10month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = lbl_jump_10month_Click;
				LabelEx labelEx = _lbl_jump_10month;
				if (labelEx != null)
				{
					labelEx.Click -= handler;
				}
				_lbl_jump_10month = value;
				labelEx = _lbl_jump_10month;
				if (labelEx != null)
				{
					labelEx.Click += handler;
				}
			}
		}

		internal virtual Label lbl_consulte_date
		{
			get
			{
				return _lbl_consulte_date;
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
				return _btn_set_consult_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = set_consult_date_Click;
				Button button = _btn_set_consult_date;
				if (button != null)
				{
					button.Click -= handler;
				}
				_btn_set_consult_date = value;
				button = _btn_set_consult_date;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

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

		internal virtual Label lbl_DEBUG
		{
			get
			{
				return _lbl_DEBUG;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_DEBUG = value;
			}
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void SwitchButtonColor(ref LabelEx Button)
		{
			if ((object)Button == (object)m_customer_button)
			{
				return;
			}
			if (m_customer_button != null)
			{
				m_customer_button.BackColor = SystemColors.Control;
				m_customer_button.BorderColor = SystemColors.Control;
			}
			Button.BackColor = SystemColors.ControlLight;
			Button.BorderColor = Color.Black;
			m_customer_button = Button;
		}

		private void ResetButtonColor()
		{
			if (m_customer_button != null)
			{
				m_customer_button.BackColor = SystemColors.Control;
				m_customer_button.BorderColor = SystemColors.Control;
				m_customer_button = null;
			}
		}
	}
}
