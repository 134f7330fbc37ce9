using System;
using System.Diagnostics;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using C1.Win.C1Command;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogVisitorActionButton : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;
		private Button btn_under_exam1;
		private Button btn_under_exam_viewonly1;
		private Button btn_skip1;
		private Button btn_hosp1;
		private Button btn_account1;
		private Button btn_edit_visitor_type1;
		private Button btn_chg_waiting1;
		private Button btn_end_exam1;
		private Button btn_out1;
		private Button btn_dummy1;
		private System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1_internal;
		private Panel pnl_consult1;
		private Panel pnl_status1;
		private Panel pnl_account1;
		private Panel pnl_edit1;
		private Panel pnl_consult_viewonly1;
		private Panel pnl_hosp1;
		private Panel pnl_out1;
		private Panel pnl_blank1_internal;
		private Panel pnl_blank2_internal;
		private Button btn_edit_status1;
		private Button btn_edit_purpose;
		private Panel pnl_end_exam_and_account1;
		private Button btn_end_exam_and_account1;

		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null) components.Dispose();
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		internal virtual Button btn_under_exam
		{
			get
			{
				return btn_under_exam1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_under_exam_Click);
				if (btn_under_exam1 != null)
				{
					btn_under_exam1.Click -= eventHandler;
				}
				btn_under_exam1 = value;
				if (btn_under_exam1 != null)
				{
					btn_under_exam1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_under_exam_viewonly
		{
			get
			{
				return btn_under_exam_viewonly1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_under_exam_viewonly_Click);
				if (btn_under_exam_viewonly1 != null)
				{
					btn_under_exam_viewonly1.Click -= eventHandler;
				}
				btn_under_exam_viewonly1 = value;
				if (btn_under_exam_viewonly1 != null)
				{
					btn_under_exam_viewonly1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_skip
		{
			get
			{
				return btn_skip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_skip_Click);
				if (btn_skip1 != null)
				{
					btn_skip1.Click -= eventHandler;
				}
				btn_skip1 = value;
				if (btn_skip1 != null)
				{
					btn_skip1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_hosp
		{
			get
			{
				return btn_hosp1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_hosp_Click);
				if (btn_hosp1 != null)
				{
					btn_hosp1.Click -= eventHandler;
				}
				btn_hosp1 = value;
				if (btn_hosp1 != null)
				{
					btn_hosp1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_account
		{
			get
			{
				return btn_account1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_account_Click);
				if (btn_account1 != null)
				{
					btn_account1.Click -= eventHandler;
				}
				btn_account1 = value;
				if (btn_account1 != null)
				{
					btn_account1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_edit_visitor_type
		{
			get
			{
				return btn_edit_visitor_type1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_edit_visitor_type_Click);
				if (btn_edit_visitor_type1 != null)
				{
					btn_edit_visitor_type1.Click -= eventHandler;
				}
				btn_edit_visitor_type1 = value;
				if (btn_edit_visitor_type1 != null)
				{
					btn_edit_visitor_type1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_chg_waiting
		{
			get
			{
				return btn_chg_waiting1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_chg_waiting_Click);
				if (btn_chg_waiting1 != null)
				{
					btn_chg_waiting1.Click -= eventHandler;
				}
				btn_chg_waiting1 = value;
				if (btn_chg_waiting1 != null)
				{
					btn_chg_waiting1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_end_exam
		{
			get
			{
				return btn_end_exam1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_end_exam_Click);
				if (btn_end_exam1 != null)
				{
					btn_end_exam1.Click -= eventHandler;
				}
				btn_end_exam1 = value;
				if (btn_end_exam1 != null)
				{
					btn_end_exam1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_out
		{
			get
			{
				return btn_out1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_out_Click);
				if (btn_out1 != null)
				{
					btn_out1.Click -= eventHandler;
				}
				btn_out1 = value;
				if (btn_out1 != null)
				{
					btn_out1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				return btn_dummy1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				btn_dummy1 = value;
			}
		}

		internal virtual System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return FlowLayoutPanel1_internal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				FlowLayoutPanel1_internal = value;
			}
		}

		internal virtual Panel pnl_consult
		{
			get
			{
				return pnl_consult1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_consult_MouseEnter);
				if (pnl_consult1 != null)
				{
					pnl_consult1.MouseEnter -= eventHandler;
				}
				pnl_consult1 = value;
				if (pnl_consult1 != null)
				{
					pnl_consult1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_status
		{
			get
			{
				return pnl_status1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_status_MouseEnter);
				if (pnl_status1 != null)
				{
					pnl_status1.MouseEnter -= eventHandler;
				}
				pnl_status1 = value;
				if (pnl_status1 != null)
				{
					pnl_status1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_account
		{
			get
			{
				return pnl_account1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_account_MouseEnter);
				if (pnl_account1 != null)
				{
					pnl_account1.MouseEnter -= eventHandler;
				}
				pnl_account1 = value;
				if (pnl_account1 != null)
				{
					pnl_account1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_edit
		{
			get
			{
				return pnl_edit1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_edit_MouseEnter);
				if (pnl_edit1 != null)
				{
					pnl_edit1.MouseEnter -= eventHandler;
				}
				pnl_edit1 = value;
				if (pnl_edit1 != null)
				{
					pnl_edit1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_consult_viewonly
		{
			get
			{
				return pnl_consult_viewonly1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_consult_viewonly_MouseEnter);
				if (pnl_consult_viewonly1 != null)
				{
					pnl_consult_viewonly1.MouseEnter -= eventHandler;
				}
				pnl_consult_viewonly1 = value;
				if (pnl_consult_viewonly1 != null)
				{
					pnl_consult_viewonly1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_hosp
		{
			get
			{
				return pnl_hosp1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_hosp_MouseEnter);
				if (pnl_hosp1 != null)
				{
					pnl_hosp1.MouseEnter -= eventHandler;
				}
				pnl_hosp1 = value;
				if (pnl_hosp1 != null)
				{
					pnl_hosp1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_out
		{
			get
			{
				return pnl_out1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_out_MouseEnter);
				if (pnl_out1 != null)
				{
					pnl_out1.MouseEnter -= eventHandler;
				}
				pnl_out1 = value;
				if (pnl_out1 != null)
				{
					pnl_out1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_blank1
		{
			get
			{
				return pnl_blank1_internal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_blank1_MouseEnter);
				if (pnl_blank1_internal != null)
				{
					pnl_blank1_internal.MouseEnter -= eventHandler;
				}
				pnl_blank1_internal = value;
				if (pnl_blank1_internal != null)
				{
					pnl_blank1_internal.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_blank2
		{
			get
			{
				return pnl_blank2_internal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_blank2_MouseEnter);
				if (pnl_blank2_internal != null)
				{
					pnl_blank2_internal.MouseEnter -= eventHandler;
				}
				pnl_blank2_internal = value;
				if (pnl_blank2_internal != null)
				{
					pnl_blank2_internal.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Button btn_edit_status
		{
			get
			{
				return btn_edit_status1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_edit_status_Click);
				if (btn_edit_status1 != null)
				{
					btn_edit_status1.Click -= eventHandler;
				}
				btn_edit_status1 = value;
				if (btn_edit_status1 != null)
				{
					btn_edit_status1.Click += eventHandler;
				}
			}
		}

		internal virtual Button btn_edit_contents
		{
			get
			{
				return btn_edit_purpose;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_edit_purpose_Click);
				if (btn_edit_purpose != null)
				{
					btn_edit_purpose.Click -= eventHandler;
				}
				btn_edit_purpose = value;
				if (btn_edit_purpose != null)
				{
					btn_edit_purpose.Click += eventHandler;
				}
			}
		}

		internal virtual Panel pnl_end_exam_and_account
		{
			get
			{
				return pnl_end_exam_and_account1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(pnl_end_exam_and_account_MouseEnter);
				if (pnl_end_exam_and_account1 != null)
				{
					pnl_end_exam_and_account1.MouseEnter -= eventHandler;
				}
				pnl_end_exam_and_account1 = value;
				if (pnl_end_exam_and_account1 != null)
				{
					pnl_end_exam_and_account1.MouseEnter += eventHandler;
				}
			}
		}

		internal virtual Button btn_end_exam_and_account
		{
			get
			{
				return btn_end_exam_and_account1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				var eventHandler = new EventHandler(btn_end_exam_and_account_Click);
				if (btn_end_exam_and_account1 != null)
				{
					btn_end_exam_and_account1.Click -= eventHandler;
				}
				btn_end_exam_and_account1 = value;
				if (btn_end_exam_and_account1 != null)
				{
					btn_end_exam_and_account1.Click += eventHandler;
				}
			}
		}
	}
}
