using System;
using C1.Win.C1Input;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic.CompilerServices;
using EvviZo;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class FormNotice : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Timer1")]
		private Timer _Timer1;

		private readonly int fadein_time;

		private readonly int fadeout_time;

		private int disp_time;

		private bool fadein;

		private string msg;

		private static readonly int CS_DROPSHADOW = 0x20000;

		[DebuggerNonUserCode]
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

		internal virtual Label lbl_message
		{
			get;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set;
		}

		internal virtual Timer Timer1
		{
			get
			{
				return this._Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.Timer1_Tick);
				if (this._Timer1 != null)
				{
					this._Timer1.Tick -= handler;
				}
				this._Timer1 = value;
				if (this._Timer1 != null)
				{
					this._Timer1.Tick += handler;
				}
			}
		}

		internal virtual C1SizerLight C1SizerLight1
		{
			get;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set;
		}

		protected override CreateParams CreateParams
		{
			get
			{
				CreateParams cp = base.CreateParams;
				cp.ClassStyle = cp.ClassStyle | FormNotice.CS_DROPSHADOW;
				return cp;
			}
		}

		public FormNotice(string msg)
		{
			this.Load += new EventHandler(this.FormNotice_Load);
			this.fadein_time = 150;
			this.fadeout_time = 150;
			this.disp_time = 250;
			this.fadein = true;
			this.msg = "";
			this.InitializeComponent();
			this.msg = msg;
			this.StartPosition = FormStartPosition.Manual;
			base.Location = new Point(checked((int)Math.Round(My.MyProject.Forms.MDIParentStart.Location.X + (double)My.MyProject.Forms.MDIParentStart.Width / 2.0 - (double)base.Width / 2.0)), checked((int)Math.Round(My.MyProject.Forms.MDIParentStart.Location.Y + (double)My.MyProject.Forms.MDIParentStart.Height / 2.0 - (double)base.Height / 2.0)));
		}

		public FormNotice(string msg, Point centerpos)
		{
			this.Load += new EventHandler(this.FormNotice_Load);
			this.fadein_time = 150;
			this.fadeout_time = 150;
			this.disp_time = 250;
			this.fadein = true;
			this.msg = "";
			this.InitializeComponent();
			this.msg = msg;
			this.StartPosition = FormStartPosition.Manual;
			base.Location = new Point(checked((int)Math.Round((double)centerpos.X - (double)base.Width / 2.0)), checked((int)Math.Round((double)centerpos.Y - (double)base.Height / 2.0)));
		}

		public FormNotice(string msg, Point centerpos, int time_fadein, int time_fadeout, int time_disp)
		{
			this.Load += new EventHandler(this.FormNotice_Load);
			this.fadein_time = 150;
			this.fadeout_time = 150;
			this.disp_time = 250;
			this.fadein = true;
			this.msg = "";
			this.InitializeComponent();
			this.msg = msg;
			this.StartPosition = FormStartPosition.Manual;
			base.Location = new Point(checked((int)Math.Round((double)centerpos.X - (double)base.Width / 2.0)), checked((int)Math.Round((double)centerpos.Y - (double)base.Height / 2.0)));
			this.fadein_time = time_fadein;
			this.fadeout_time = time_fadeout;
			this.disp_time = time_disp;
		}
	}
}
