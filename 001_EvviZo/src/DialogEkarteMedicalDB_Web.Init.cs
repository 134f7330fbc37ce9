/*
 * A fixed dialog holding a web browser and a close button; its Load handler does nothing.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogEkarteMedicalDB_Web
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.WebBrowser1 = new WebBrowser();
			this.Panel1 = new Panel();
			this.btn_close = new Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// WebBrowser1
			//
			this.WebBrowser1.Location = new System.Drawing.Point(12, 12);
			this.WebBrowser1.Name = "WebBrowser1";
			this.WebBrowser1.Size = new System.Drawing.Size(400, 300);
			this.WebBrowser1.TabIndex = 0;
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(418, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(624, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new System.Drawing.Size(88, 28);
			this.btn_close.TabIndex = 2;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			//
			// DialogEkarteMedicalDB_Web
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 324);
			this.Controls.Add(this.btn_close);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.WebBrowser1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteMedicalDB_Web";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogEkarteMedicalDB_Web_Load(object sender, EventArgs e)
		{
		}
	}
}
