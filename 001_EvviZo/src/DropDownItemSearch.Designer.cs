using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DropDownItemSearch : Form
	{
		[AccessedThroughProperty("FlowLayoutPanel1")]
		private FlowLayoutPanel m_FlowLayoutPanel1;

		[AccessedThroughProperty("lbl_item")]
		private Label m_lbl_item;

		[AccessedThroughProperty("Label1")]
		private Label m_Label1;

		[AccessedThroughProperty("Label2")]
		private Label m_Label2;

		[AccessedThroughProperty("Label3")]
		private Label m_Label3;

		[AccessedThroughProperty("Label4")]
		private Label m_Label4;

		[AccessedThroughProperty("Label5")]
		private Label m_Label5;

		[AccessedThroughProperty("Label6")]
		private Label m_Label6;

		[AccessedThroughProperty("Label7")]
		private Label m_Label7;

		[AccessedThroughProperty("Label8")]
		private Label m_Label8;

		[AccessedThroughProperty("Label9")]
		private Label m_Label9;

		[AccessedThroughProperty("Label10")]
		private Label m_Label10;

		[AccessedThroughProperty("Label11")]
		private Label m_Label11;

		[AccessedThroughProperty("Label12")]
		private Label m_Label12;

		[AccessedThroughProperty("Label13")]
		private Label m_Label13;

		[AccessedThroughProperty("Label14")]
		private Label m_Label14;

		[AccessedThroughProperty("Label15")]
		private Label m_Label15;

		[AccessedThroughProperty("Label16")]
		private Label m_Label16;

		[AccessedThroughProperty("Label17")]
		private Label m_Label17;

		[DebuggerNonUserCode()]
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

		internal virtual FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return m_FlowLayoutPanel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_FlowLayoutPanel1 = value;
			}
		}

		internal virtual Label lbl_item
		{
			get
			{
				return m_lbl_item;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(lbl_items_Click);
				if (m_lbl_item != null)
				{
					m_lbl_item.Click -= value2;
				}
				m_lbl_item = value;
				if (m_lbl_item != null)
				{
					m_lbl_item.Click += value2;
				}
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return m_Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label1 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return m_Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label2 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return m_Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label3 = value;
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return m_Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label4 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return m_Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label5 = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return m_Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label6 = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return m_Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label7 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return m_Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label8 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return m_Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label9 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return m_Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label10 = value;
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return m_Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label11 = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return m_Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label12 = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return m_Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label13 = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return m_Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label14 = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return m_Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label15 = value;
			}
		}

		internal virtual Label Label16
		{
			get
			{
				return m_Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label16 = value;
			}
		}

		internal virtual Label Label17
		{
			get
			{
				return m_Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_Label17 = value;
			}
		}
	}
}
