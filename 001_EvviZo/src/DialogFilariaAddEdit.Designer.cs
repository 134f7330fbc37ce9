using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using w;

using clsPetOwnerInfo = w.PetRecord;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogFilariaAddEdit : Form
	{
		//Form overrides dispose to clean up the component list.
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
		
		//Required by the Windows Form Designer
		private IContainer components;

		[AccessedThroughProperty("lbl_date")]
		private Label _lbl_date;

		[AccessedThroughProperty("tbx_next_date")]
		private TextBox _tbx_next_date;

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

		[AccessedThroughProperty("lbl_fila_name_last")]
		private LabelEx _lbl_fila_name_last;

		[AccessedThroughProperty("lbl_fila_name_secondlast")]
		private LabelEx _lbl_fila_name_secondlast;

		[AccessedThroughProperty("LabelEx1")]
		private LabelEx _LabelEx1;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("lbl_fila_date_secondlast")]
		private LabelEx _lbl_fila_date_secondlast;

		[AccessedThroughProperty("lbl_fila_nextdate_secondlast")]
		private LabelEx _lbl_fila_nextdate_secondlast;

		[AccessedThroughProperty("lbl_fila_nextdate_last")]
		private LabelEx _lbl_fila_nextdate_last;

		[AccessedThroughProperty("lbl_fila_date_last")]
		private LabelEx _lbl_fila_date_last;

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
		private Calender.Peaks_Calendar7 _pkscal;

		[AccessedThroughProperty("tbx_serial_no")]
		private TextBox _tbx_serial_no;

		[AccessedThroughProperty("tbx_quantity")]
		private TextBox _tbx_quantity;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("pnl_medimonth")]
		private Panel _pnl_medimonth;

		[AccessedThroughProperty("cbx_inject")]
		private CheckBox _cbx_inject;

		[AccessedThroughProperty("cbx_month12")]
		private CheckBox _cbx_month12;

		[AccessedThroughProperty("cbx_month11")]
		private CheckBox _cbx_month11;

		[AccessedThroughProperty("cbx_month10")]
		private CheckBox _cbx_month10;

		[AccessedThroughProperty("cbx_month9")]
		private CheckBox _cbx_month9;

		[AccessedThroughProperty("cbx_month8")]
		private CheckBox _cbx_month8;

		[AccessedThroughProperty("cbx_month7")]
		private CheckBox _cbx_month7;

		[AccessedThroughProperty("cbx_month6")]
		private CheckBox _cbx_month6;

		[AccessedThroughProperty("cbx_month5")]
		private CheckBox _cbx_month5;

		[AccessedThroughProperty("cbx_month4")]
		private CheckBox _cbx_month4;

		[AccessedThroughProperty("cbx_month3")]
		private CheckBox _cbx_month3;

		[AccessedThroughProperty("cbx_month2")]
		private CheckBox _cbx_month2;

		[AccessedThroughProperty("cbx_month1")]
		private CheckBox _cbx_month1;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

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

		[AccessedThroughProperty("lbl_jump_7month")]
		private LabelEx _lbl_jump_7month;

		[AccessedThroughProperty("lbl_jump_8month")]
		private LabelEx _lbl_jump_8month;

		[AccessedThroughProperty("gbx_interval")]
		private GroupBox _gbx_interval;

		[AccessedThroughProperty("rbtn_6month")]
		private RadioButton _rbtn_6month;

		[AccessedThroughProperty("rbtn_12month")]
		private RadioButton _rbtn_12month;

		[AccessedThroughProperty("btn_pvnt_recmd")]
		private Button _btn_pvnt_recmd;

		[AccessedThroughProperty("btn_next_date")]
		private Button _btn_next_date;

		[AccessedThroughProperty("btn_set_consult_date")]
		private Button _btn_set_consult_date;

		[AccessedThroughProperty("lbl_consulte_date")]
		private Label _lbl_consulte_date;

		[AccessedThroughProperty("pnl_btns")]
		private Panel _pnl_btns;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("lbl_DEBUG")]
		private Label _lbl_DEBUG;

		[AccessedThroughProperty("btn_edit_fila_date")]
		private Button _btn_edit_fila_date;
		
		internal virtual Label lbl_date
		{
			get
			{
				return this._lbl_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_date = value;
			}
		}
		
		internal virtual TextBox tbx_next_date
		{
			get
			{
				return this._tbx_next_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.tbx_next_date_Leave);
				EventHandler value2 = new EventHandler(this.tbx_next_date_Enter);
				
				if (this._tbx_next_date != null)
				{
					this._tbx_next_date.Leave -= obj;
					this._tbx_next_date.Enter -= value2;
				}
				
				this._tbx_next_date = value;
				
				if (this._tbx_next_date != null)
				{
					this._tbx_next_date.Leave += obj;
					this._tbx_next_date.Enter += value2;
				}
			}
		}
		
		internal virtual Button btn_add
		{
			get
			{
				return this._btn_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_add_Click);

				if (this._btn_add != null)
				{
					this._btn_add.Click -= obj;
				}

				this._btn_add = value;

				if (this._btn_add != null)
				{
					this._btn_add.Click += obj;
				}
			}
		}
		
		internal virtual Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_cancel_Click);

				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= obj;
				}

				this._btn_cancel = value;

				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += obj;
				}
			}
		}
		
		internal virtual ComboBox cbbx_medicine_name
		{
			get
			{
				return this._cbbx_medicine_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyEventHandler obj = new KeyEventHandler(this.cbbx_medicine_name_KeyDown);
				EventHandler obj2 = new EventHandler(this.cbbx_medicine_name_TextChanged);
				EventHandler obj3 = new EventHandler(this.cbbx_medicine_name_DropDownClosed);
				EventHandler obj4 = new EventHandler(this.cbbx_medicine_name_DropDown);
				EventHandler obj5 = new EventHandler(this.cbbx_medicine_name_SelectedIndexChanged);
				EventHandler obj6 = new EventHandler(this.cbbx_medicine_name_Leave);
				EventHandler obj7 = new EventHandler(this.cbbx_medicine_name_Enter);
				
				if (this._cbbx_medicine_name != null)
				{
					this._cbbx_medicine_name.KeyDown -= obj;
					this._cbbx_medicine_name.TextChanged -= obj2;
					this._cbbx_medicine_name.DropDownClosed -= obj3;
					this._cbbx_medicine_name.DropDown -= obj4;
					this._cbbx_medicine_name.SelectedIndexChanged -= obj5;
					this._cbbx_medicine_name.Leave -= obj6;
					this._cbbx_medicine_name.Enter -= obj7;
				}
				
				this._cbbx_medicine_name = value;
				
				if (this._cbbx_medicine_name != null)
				{
					this._cbbx_medicine_name.KeyDown += obj;
					this._cbbx_medicine_name.TextChanged += obj2;
					this._cbbx_medicine_name.DropDownClosed += obj3;
					this._cbbx_medicine_name.DropDown += obj4;
					this._cbbx_medicine_name.SelectedIndexChanged += obj5;
					this._cbbx_medicine_name.Leave += obj6;
					this._cbbx_medicine_name.Enter += obj7;
				}
			}
		}
		
		internal virtual LabelEx LabelEx8
		{
			get
			{
				return this._LabelEx8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx8 = value;
			}
		}
		
		internal virtual LabelEx LabelEx7
		{
			get
			{
				return this._LabelEx7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx7 = value;
			}
		}
		
		internal virtual LabelEx lbl_fila_name_last
		{
			get
			{
				return this._lbl_fila_name_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_name_last = value;
			}
		}
		
		internal virtual LabelEx lbl_fila_name_secondlast
		{
			get
			{
				return this._lbl_fila_name_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_name_secondlast = value;
			}
		}
		
		internal virtual LabelEx LabelEx1
		{
			get
			{
				return this._LabelEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx1 = value;
			}
		}
		
		internal virtual Panel Panel1
		{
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
		
		internal virtual LabelEx lbl_fila_date_secondlast
		{
			get
			{
				return this._lbl_fila_date_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_date_secondlast = value;
			}
		}
		
		internal virtual LabelEx lbl_fila_nextdate_secondlast
		{
			get
			{
				return this._lbl_fila_nextdate_secondlast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_nextdate_secondlast = value;
			}
		}
		
		internal virtual LabelEx lbl_fila_nextdate_last
		{
			get
			{
				return this._lbl_fila_nextdate_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_nextdate_last = value;
			}
		}
		
		internal virtual LabelEx lbl_fila_date_last
		{
			get
			{
				return this._lbl_fila_date_last;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_fila_date_last = value;
			}
		}
		
		internal virtual LabelEx LabelEx3
		{
			get
			{
				return this._LabelEx3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx3 = value;
			}
		}
		
		internal virtual LabelEx LabelEx2
		{
			get
			{
				return this._LabelEx2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._LabelEx2 = value;
			}
		}
		
		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}
		
		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}
		
		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}
		
		internal virtual Calender.Peaks_Calendar7 pkscal
		{
			get
			{
				return this._pkscal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				Calender.Peaks_Calendar7.DateChangedEventHandler obj = new Calender.Peaks_Calendar7.DateChangedEventHandler(this.DateChanged);

				if (this._pkscal != null)
				{
					this._pkscal.DateChanged -= obj;
				}

				this._pkscal = value;

				if (this._pkscal != null)
				{
					this._pkscal.DateChanged += obj;
				}
			}
		}
		
		internal virtual TextBox tbx_serial_no
		{
			get
			{
				return this._tbx_serial_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_serial_no = value;
			}
		}
		
		internal virtual TextBox tbx_quantity
		{
			get
			{
				return this._tbx_quantity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tbx_quantity = value;
			}
		}
		
		internal virtual Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}
		
		internal virtual Label Label5
		{
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}
		
		internal virtual Panel pnl_medimonth
		{
			get
			{
				return this._pnl_medimonth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_medimonth = value;
			}
		}
		
		internal virtual CheckBox cbx_inject
		{
			get
			{
				return this._cbx_inject;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_inject_CheckedChanged);

				if (this._cbx_inject != null)
				{
					this._cbx_inject.CheckedChanged -= obj;
				}

				this._cbx_inject = value;

				if (this._cbx_inject != null)
				{
					this._cbx_inject.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month12
		{
			get
			{
				return this._cbx_month12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month12 != null)
				{
					this._cbx_month12.CheckedChanged -= obj;
				}

				this._cbx_month12 = value;

				if (this._cbx_month12 != null)
				{
					this._cbx_month12.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month11
		{
			get
			{
				return this._cbx_month11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month11 != null)
				{
					this._cbx_month11.CheckedChanged -= obj;
				}

				this._cbx_month11 = value;

				if (this._cbx_month11 != null)
				{
					this._cbx_month11.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month10
		{
			get
			{
				return this._cbx_month10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month10 != null)
				{
					this._cbx_month10.CheckedChanged -= obj;
				}

				this._cbx_month10 = value;

				if (this._cbx_month10 != null)
				{
					this._cbx_month10.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month9
		{
			get
			{
				return this._cbx_month9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month9 != null)
				{
					this._cbx_month9.CheckedChanged -= obj;
				}

				this._cbx_month9 = value;

				if (this._cbx_month9 != null)
				{
					this._cbx_month9.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month8
		{
			get
			{
				return this._cbx_month8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month8 != null)
				{
					this._cbx_month8.CheckedChanged -= obj;
				}

				this._cbx_month8 = value;

				if (this._cbx_month8 != null)
				{
					this._cbx_month8.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month7
		{
			get
			{
				return this._cbx_month7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month7 != null)
				{
					this._cbx_month7.CheckedChanged -= obj;
				}

				this._cbx_month7 = value;

				if (this._cbx_month7 != null)
				{
					this._cbx_month7.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month6
		{
			get
			{
				return this._cbx_month6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month6 != null)
				{
					this._cbx_month6.CheckedChanged -= obj;
				}

				this._cbx_month6 = value;

				if (this._cbx_month6 != null)
				{
					this._cbx_month6.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month5
		{
			get
			{
				return this._cbx_month5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month5 != null)
				{
					this._cbx_month5.CheckedChanged -= obj;
				}

				this._cbx_month5 = value;

				if (this._cbx_month5 != null)
				{
					this._cbx_month5.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month4
		{
			get
			{
				return this._cbx_month4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month4 != null)
				{
					this._cbx_month4.CheckedChanged -= obj;
				}

				this._cbx_month4 = value;

				if (this._cbx_month4 != null)
				{
					this._cbx_month4.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month3
		{
			get
			{
				return this._cbx_month3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month3 != null)
				{
					this._cbx_month3.CheckedChanged -= obj;
				}

				this._cbx_month3 = value;

				if (this._cbx_month3 != null)
				{
					this._cbx_month3.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month2
		{
			get
			{
				return this._cbx_month2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month2 != null)
				{
					this._cbx_month2.CheckedChanged -= obj;
				}

				this._cbx_month2 = value;

				if (this._cbx_month2 != null)
				{
					this._cbx_month2.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual CheckBox cbx_month1
		{
			get
			{
				return this._cbx_month1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.cbx_month_clicked);

				if (this._cbx_month1 != null)
				{
					this._cbx_month1.CheckedChanged -= obj;
				}

				this._cbx_month1 = value;

				if (this._cbx_month1 != null)
				{
					this._cbx_month1.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual Label Label6
		{
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}
		
		internal virtual Button btn_edit
		{
			get
			{
				return this._btn_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_edit_Click);

				if (this._btn_edit != null)
				{
					this._btn_edit.Click -= obj;
				}

				this._btn_edit = value;

				if (this._btn_edit != null)
				{
					this._btn_edit.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_1year
		{
			get
			{
				return this._lbl_jump_1year;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_1year_Click);
				
				if (this._lbl_jump_1year != null)
				{
					this._lbl_jump_1year.Click -= obj;
				}
				
				this._lbl_jump_1year = value;
				
				if (this._lbl_jump_1year != null)
				{
					this._lbl_jump_1year.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_6month
		{
			get
			{
				return this._lbl_jump_6month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_6month_Click);
				
				if (this._lbl_jump_6month != null)
				{
					this._lbl_jump_6month.Click -= obj;
				}
				
				this._lbl_jump_6month = value;
				
				if (this._lbl_jump_6month != null)
				{
					this._lbl_jump_6month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_3month
		{
			get
			{
				return this._lbl_jump_3month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_3month_Click);
				
				if (this._lbl_jump_3month != null)
				{
					this._lbl_jump_3month.Click -= obj;
				}
				
				this._lbl_jump_3month = value;
				
				if (this._lbl_jump_3month != null)
				{
					this._lbl_jump_3month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_1month
		{
			get
			{
				return this._lbl_jump_1month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_1month_Click);
				
				if (this._lbl_jump_1month != null)
				{
					this._lbl_jump_1month.Click -= obj;
				}
				
				this._lbl_jump_1month = value;
				
				if (this._lbl_jump_1month != null)
				{
					this._lbl_jump_1month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_2month
		{
			get
			{
				return this._lbl_jump_2month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_2month_Click);
				
				if (this._lbl_jump_2month != null)
				{
					this._lbl_jump_2month.Click -= obj;
				}
				
				this._lbl_jump_2month = value;
				
				if (this._lbl_jump_2month != null)
				{
					this._lbl_jump_2month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_4month
		{
			get
			{
				return this._lbl_jump_4month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_4month_Click);
				
				if (this._lbl_jump_4month != null)
				{
					this._lbl_jump_4month.Click -= obj;
				}
				
				this._lbl_jump_4month = value;
				
				if (this._lbl_jump_4month != null)
				{
					this._lbl_jump_4month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_5month
		{
			get
			{
				return this._lbl_jump_5month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_5month_Click);
				
				if (this._lbl_jump_5month != null)
				{
					this._lbl_jump_5month.Click -= obj;
				}
				
				this._lbl_jump_5month = value;
				
				if (this._lbl_jump_5month != null)
				{
					this._lbl_jump_5month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_7month
		{
			get
			{
				return this._lbl_jump_7month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_7month_Click);
				
				if (this._lbl_jump_7month != null)
				{
					this._lbl_jump_7month.Click -= obj;
				}
				
				this._lbl_jump_7month = value;
				
				if (this._lbl_jump_7month != null)
				{
					this._lbl_jump_7month.Click += obj;
				}
			}
		}
		
		internal virtual LabelEx lbl_jump_8month
		{
			get
			{
				return this._lbl_jump_8month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.lbl_jump_8month_Click);
				
				if (this._lbl_jump_8month != null)
				{
					this._lbl_jump_8month.Click -= obj;
				}
				
				this._lbl_jump_8month = value;
				
				if (this._lbl_jump_8month != null)
				{
					this._lbl_jump_8month.Click += obj;
				}
			}
		}
		
		internal virtual GroupBox gbx_interval
		{
			get
			{
				return this._gbx_interval;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_interval = value;
			}
		}
		
		internal virtual RadioButton rbtn_6month
		{
			get
			{
				return this._rbtn_6month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.rbtn_6month_CheckedChanged);
				
				if (this._rbtn_6month != null)
				{
					this._rbtn_6month.CheckedChanged -= obj;
				}
				
				this._rbtn_6month = value;
				
				if (this._rbtn_6month != null)
				{
					this._rbtn_6month.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual RadioButton rbtn_12month
		{
			get
			{
				return this._rbtn_12month;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.rbtn_12month_CheckedChanged);
				
				if (this._rbtn_12month != null)
				{
					this._rbtn_12month.CheckedChanged -= obj;
				}
				
				this._rbtn_12month = value;
				
				if (this._rbtn_12month != null)
				{
					this._rbtn_12month.CheckedChanged += obj;
				}
			}
		}
		
		internal virtual Button btn_pvnt_recmd
		{
			get
			{
				return this._btn_pvnt_recmd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_pvnt_recmd_Click);

				if (this._btn_pvnt_recmd != null)
				{
					this._btn_pvnt_recmd.Click -= obj;
				}

				this._btn_pvnt_recmd = value;

				if (this._btn_pvnt_recmd != null)
				{
					this._btn_pvnt_recmd.Click += obj;
				}
			}
		}
		
		internal virtual Button btn_next_date
		{
			get
			{
				return this._btn_next_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_next_date_Click);

				if (this._btn_next_date != null)
				{
					this._btn_next_date.Click -= obj;
				}

				this._btn_next_date = value;

				if (this._btn_next_date != null)
				{
					this._btn_next_date.Click += obj;
				}
			}
		}
		
		internal virtual Button btn_set_consult_date
		{
			get
			{
				return this._btn_set_consult_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_set_consult_date_Click);

				if (this._btn_set_consult_date != null)
				{
					this._btn_set_consult_date.Click -= obj;
				}

				this._btn_set_consult_date = value;

				if (this._btn_set_consult_date != null)
				{
					this._btn_set_consult_date.Click += obj;
				}
			}
		}
		
		internal virtual Label lbl_consulte_date
		{
			get
			{
				return this._lbl_consulte_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_consulte_date = value;
			}
		}
		
		internal virtual Panel pnl_btns
		{
			get
			{
				return this._pnl_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_btns = value;
			}
		}
		
		internal virtual Label Label9
		{
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}
		}
		
		internal virtual Label lbl_DEBUG
		{
			get
			{
				return this._lbl_DEBUG;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_DEBUG = value;
			}
		}
		
		internal virtual Button btn_edit_fila_date
		{
			get
			{
				return this._btn_edit_fila_date;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler obj = new EventHandler(this.btn_edit_fila_date_Click);

				if (this._btn_edit_fila_date != null)
				{
					this._btn_edit_fila_date.Click -= obj;
				}

				this._btn_edit_fila_date = value;

				if (this._btn_edit_fila_date != null)
				{
					this._btn_edit_fila_date.Click += obj;
				}
			}
		}
		
		public int fila_id;
		
		public bool m_is_registered;
		
		public bool is_edited;
		
		public string fila_date;
		
		public string fila_name;
		
		public string fila_date_next;
		
		public bool is_inject;
		
		public string quantity;
		
		public string serial_no;
		
		public List<bool> monthlist;
		
		public int m_interval;
		
		internal string PROC_FILARIA_ADDEDIT;
		
		private clsPetOwnerInfo m_clspetown;
		
		private DataTable datatable_hospital;
		
		private int m_current_form_type;
		
		private static readonly string TAG;
		
		private bool m_is_student;
		
		private LabelEx m_lbselected;
		
		public string m_consult_date;
		
		private string current_date;
		
		private Dictionary<int, int> m_dic_month;
		
		internal int year_range;

		internal bool m_is_sales_product;

		internal string m_Product_Category;
	}
}
