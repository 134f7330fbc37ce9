/*
 * Fills the sheet combo box from m_sheetnames when the form loads and lays out the cancel/OK
 * panel, question icon, prompt and combo box.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// The workbook's sheets offered (Load) and the dialog's controls (InitializeComponent).
	public partial class DialogSelectExcelSheet
	{
		/// <summary>
		/// The sheet names of the workbook are offered, the first one chosen.
		/// </summary>
		private void DialogSelectExcelSheet_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = SystemIcons.Question.ToBitmap();
			cbbx_sheetname.Items.Clear();
			if (m_sheetnames != null)
			{
				foreach (string name in m_sheetnames)
				{
					cbbx_sheetname.Items.Add(name);
				}
			}
			// A null or empty m_sheetnames leaves no selection, since setting SelectedIndex to 0
			// on an empty list would throw.
			if (cbbx_sheetname.Items.Count > 0)
			{
				cbbx_sheetname.SelectedIndex = 0;
			}
		}

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_ok = new System.Windows.Forms.Button();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.cbbx_sheetname = new System.Windows.Forms.ComboBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.btn_cancel);
			this.Panel1.Controls.Add(this.btn_ok);
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(220, 40);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(240, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(50, 50);
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(12, 70);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(280, 20);
			this.lbl_msg.Text = "読み込むシートを選択してください。";
			//
			// cbbx_sheetname
			//
			this.cbbx_sheetname.Location = new System.Drawing.Point(12, 98);
			this.cbbx_sheetname.Name = "cbbx_sheetname";
			this.cbbx_sheetname.Size = new System.Drawing.Size(250, 23);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 129);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			this.Label1.Text = "シート名";
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.Text = "キャンセル";
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(12, 50);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_ok.Text = "OK";
			//
			// DialogSelectExcelSheet
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(360, 160);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg);
			this.Controls.Add(this.cbbx_sheetname);
			this.Controls.Add(this.Label1);
			this.Name = "DialogSelectExcelSheet";
			this.Text = "シートの選択";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
