using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DropDownItems : Form
	{
		[AccessedThroughProperty("lbl_setday")]
		private Label m_lbl_setday;

		[AccessedThroughProperty("lbl_today")]
		private Label m_lbl_today;

		[AccessedThroughProperty("Timer1")]
		private Timer m_Timer1;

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

		internal virtual Label lbl_setday
		{
			get
			{
				return this.m_lbl_setday;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.m_lbl_setday = value;
			}
		}

		internal virtual Label lbl_today
		{
			get
			{
				return this.m_lbl_today;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.m_lbl_today = value;
			}
		}

		internal virtual Timer Timer1
		{
			get
			{
				return this.m_Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(Timer1_Tick);
				if (this.m_Timer1 != null)
				{
					this.m_Timer1.Tick -= value2;
				}
				this.m_Timer1 = value;
				if (this.m_Timer1 != null)
				{
					this.m_Timer1.Tick += value2;
				}
			}
		}
	}
}
