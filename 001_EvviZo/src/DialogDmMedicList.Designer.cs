using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class DialogDmMedicList : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("c1fg")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg;

		[AccessedThroughProperty("lbl_cap")]
		private Label _lbl_cap;

		private FormDM.DmType m_dmType;

		private Point m_point;

		internal List<string> medicList;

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

		internal virtual Panel Panel1
		{
			get => _Panel1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _Panel1 = value;
		}

		internal virtual Button btn_cancel
		{
			get => _btn_cancel;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_cancel_Click;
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

		internal virtual Button btn_ok
		{
			get => _btn_ok;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ok_Click;
				if (_btn_ok != null)
				{
					_btn_ok.Click -= value2;
				}
				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += value2;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg
		{
			get => _c1fg;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				MouseEventHandler value2 = c1fg_MouseDoubleClick;
				MouseEventHandler value3 = c1fg_MouseClick;
				if (_c1fg != null)
				{
					_c1fg.MouseDoubleClick -= value2;
					_c1fg.MouseClick -= value3;
				}
				_c1fg = value;
				if (_c1fg != null)
				{
					_c1fg.MouseDoubleClick += value2;
					_c1fg.MouseClick += value3;
				}
			}
		}

		internal virtual Label lbl_cap
		{
			get => _lbl_cap;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _lbl_cap = value;
		}

		internal DialogDmMedicList(FormDM.DmType pt_type, Point pt_point, List<string> pt_medic)
		{
			base.Load += DialogDmMedicList_Load;
			m_dmType = FormDM.DmType.Filaria;
			medicList = new List<string>();
			InitializeComponent();
			m_dmType = pt_type;
			m_point = pt_point;
			medicList = pt_medic;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}
	}
}
