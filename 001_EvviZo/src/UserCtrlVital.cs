using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// The karte's vital-sign box: its edit button raises Edit, and the karte screen opens
	/// DialogVitalAddEdit for the consultation shown.
	/// </summary>
	public partial class UserCtrlVital : UserControl
	{
		public delegate void EditEventHandler(object sender, EventArgs e);

		public event EditEventHandler Edit;

		public UserCtrlVital()
		{
			InitializeComponent();
		}

		private void btn_edit_Click(object sender, EventArgs e)
		{
			Edit?.Invoke(this, e);
		}

		//Required by the Windows Form Designer
		private IContainer components;

		private Button btn_edit;

		//UserControl overrides dispose to clean up the component list.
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
			btn_edit = new Button();
			SuspendLayout();
			// 
			// btn_edit
			// 
			btn_edit.Dock = DockStyle.Fill;
			btn_edit.Location = new Point(0, 0);
			btn_edit.Name = "btn_edit";
			btn_edit.Size = new Size(120, 26);
			btn_edit.TabIndex = 0;
			btn_edit.Text = "バイタル";
			btn_edit.UseVisualStyleBackColor = true;
			btn_edit.Click += btn_edit_Click;
			// 
			// UserCtrlVital
			// 
			AutoScaleDimensions = new SizeF(6F, 12F);
			AutoScaleMode = AutoScaleMode.Font;
			Controls.Add(btn_edit);
			Name = "UserCtrlVital";
			Size = new Size(120, 26);
			ResumeLayout(false);
		}
	}
}
