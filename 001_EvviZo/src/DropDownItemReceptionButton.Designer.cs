using System;
using System.Drawing;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DropDownItemReceptionButton : Form
	{
		[AccessedThroughProperty("btn_visit_only")]
		private Button m_btn_visit_only;

		[AccessedThroughProperty("btn_visit_and_reception")]
		private Button m_btn_visit_and_reception;

		[AccessedThroughProperty("btn_visit_and_cust")]
		private Button m_btn_visit_and_cust;

		[AccessedThroughProperty("btn_dummy")]
		private Button m_btn_dummy;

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

		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
            this.btn_visit_only = new System.Windows.Forms.Button();
            this.btn_visit_and_reception = new System.Windows.Forms.Button();
            this.btn_visit_and_cust = new System.Windows.Forms.Button();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // btn_visit_only
            // 
            this.btn_visit_only.AutoSize = true;
            this.btn_visit_only.Location = new System.Drawing.Point(12, 12);
            this.btn_visit_only.Name = global::g.kk.asyw();
            this.btn_visit_only.Size = new System.Drawing.Size(171, 25);
            this.btn_visit_only.TabIndex = 0;
            this.btn_visit_only.Text = global::g.kk.asyx();
            this.btn_visit_only.UseVisualStyleBackColor = true;
            // 
            // btn_visit_and_reception
            // 
            this.btn_visit_and_reception.AutoSize = true;
            this.btn_visit_and_reception.Location = new System.Drawing.Point(12, 42);
            this.btn_visit_and_reception.Name = global::g.kk.asyy();
            this.btn_visit_and_reception.Size = new System.Drawing.Size(171, 25);
            this.btn_visit_and_reception.TabIndex = 1;
            this.btn_visit_and_reception.Text = global::g.kk.asyz();
            this.btn_visit_and_reception.UseVisualStyleBackColor = true;
            // 
            // btn_visit_and_cust
            // 
            this.btn_visit_and_cust.AutoSize = true;
            this.btn_visit_and_cust.Location = new System.Drawing.Point(12, 72);
            this.btn_visit_and_cust.Name = global::g.kk.asza();
            this.btn_visit_and_cust.Size = new System.Drawing.Size(171, 25);
            this.btn_visit_and_cust.TabIndex = 2;
            this.btn_visit_and_cust.Text = global::g.kk.aszb();
            this.btn_visit_and_cust.UseVisualStyleBackColor = true;
            // 
            // btn_dummy
            // 
            this.btn_dummy.Location = new System.Drawing.Point(-1, -1);
            this.btn_dummy.Name = global::g.kk.afnv();
            this.btn_dummy.Size = new System.Drawing.Size(0, 0);
            this.btn_dummy.TabIndex = 3;
            this.btn_dummy.TabStop = false;
            this.btn_dummy.UseVisualStyleBackColor = true;
            // 
            // DropDownItemReceptionButton
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(195, 110);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.btn_visit_and_cust);
            this.Controls.Add(this.btn_visit_and_reception);
            this.Controls.Add(this.btn_visit_only);
            this.Font = new System.Drawing.Font(global::g.kk.xmq(), 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = global::g.kk.aszc();
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = global::g.kk.aszd();
            this.ResumeLayout(false);
            this.PerformLayout();

		}

		internal virtual Button btn_visit_only
		{
			get
			{
				return m_btn_visit_only;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_visit_only_Click);
				if (m_btn_visit_only != null)
				{
					m_btn_visit_only.Click -= value2;
				}
				m_btn_visit_only = value;
				if (m_btn_visit_only != null)
				{
					m_btn_visit_only.Click += value2;
				}
			}
		}

		internal virtual Button btn_visit_and_reception
		{
			get
			{
				return m_btn_visit_and_reception;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_visit_and_reception_Click);
				if (m_btn_visit_and_reception != null)
				{
					m_btn_visit_and_reception.Click -= value2;
				}
				m_btn_visit_and_reception = value;
				if (m_btn_visit_and_reception != null)
				{
					m_btn_visit_and_reception.Click += value2;
				}
			}
		}

		internal virtual Button btn_visit_and_cust
		{
			get
			{
				return m_btn_visit_and_cust;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_visit_and_cust_Click);
				if (m_btn_visit_and_cust != null)
				{
					m_btn_visit_and_cust.Click -= value2;
				}
				m_btn_visit_and_cust = value;
				if (m_btn_visit_and_cust != null)
				{
					m_btn_visit_and_cust.Click += value2;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				return m_btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				m_btn_dummy = value;
			}
		}
	}
}
