/*
 * Builds the dialog's buttons, labels and text boxes at fixed positions.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogPoint
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this._Label1 = new System.Windows.Forms.Label();
			this._Label2 = new System.Windows.Forms.Label();
			this._Label3 = new System.Windows.Forms.Label();
			this._Label4 = new System.Windows.Forms.Label();
			this._Label5 = new System.Windows.Forms.Label();
			this._Label6 = new System.Windows.Forms.Label();
			this.tbx_service = new System.Windows.Forms.TextBox();
			this.tbx_use = new System.Windows.Forms.TextBox();
			this._lbl_cur = new System.Windows.Forms.Label();
			this._lbl_add = new System.Windows.Forms.Label();
			this._lbl_subtotal = new System.Windows.Forms.Label();
			this._lbl_total = new System.Windows.Forms.Label();
			this._Label7 = new System.Windows.Forms.Label();
			this.tbx_service_back = new System.Windows.Forms.TextBox();
			this._lbl_service = new System.Windows.Forms.Label();
			this.tbx_use_back = new System.Windows.Forms.TextBox();
			this._lbl_use = new System.Windows.Forms.Label();
			this._lbl_warn = new System.Windows.Forms.Label();
			this._Label8 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// btn_ok
			//
			this._btn_ok.Location = new Point(12, 12);
			this._btn_ok.Name = "btn_ok";
			this._btn_ok.Size = new Size(90, 28);
			this._btn_ok.TabIndex = 0;
			this._btn_ok.Text = "OK";
			this._btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_ok);
			//
			// btn_cancel
			//
			this._btn_cancel.Location = new Point(110, 12);
			this._btn_cancel.Name = "btn_cancel";
			this._btn_cancel.Size = new Size(90, 28);
			this._btn_cancel.TabIndex = 1;
			this._btn_cancel.Text = "キャンセル";
			this._btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_cancel);
			//
			// Label1
			//
			this._Label1.Location = new Point(208, 12);
			this._Label1.Name = "Label1";
			this._Label1.Size = new Size(120, 20);
			this._Label1.TabIndex = 2;
			this._Label1.Text = "";
			this._Label1.AutoSize = false;
			this.Controls.Add(this._Label1);
			//
			// Label2
			//
			this._Label2.Location = new Point(336, 12);
			this._Label2.Name = "Label2";
			this._Label2.Size = new Size(120, 20);
			this._Label2.TabIndex = 3;
			this._Label2.Text = "";
			this._Label2.AutoSize = false;
			this.Controls.Add(this._Label2);
			//
			// Label3
			//
			this._Label3.Location = new Point(464, 12);
			this._Label3.Name = "Label3";
			this._Label3.Size = new Size(120, 20);
			this._Label3.TabIndex = 4;
			this._Label3.Text = "";
			this._Label3.AutoSize = false;
			this.Controls.Add(this._Label3);
			//
			// Label4
			//
			this._Label4.Location = new Point(12, 48);
			this._Label4.Name = "Label4";
			this._Label4.Size = new Size(120, 20);
			this._Label4.TabIndex = 5;
			this._Label4.Text = "";
			this._Label4.AutoSize = false;
			this.Controls.Add(this._Label4);
			//
			// Label5
			//
			this._Label5.Location = new Point(140, 48);
			this._Label5.Name = "Label5";
			this._Label5.Size = new Size(120, 20);
			this._Label5.TabIndex = 6;
			this._Label5.Text = "";
			this._Label5.AutoSize = false;
			this.Controls.Add(this._Label5);
			//
			// Label6
			//
			this._Label6.Location = new Point(268, 48);
			this._Label6.Name = "Label6";
			this._Label6.Size = new Size(120, 20);
			this._Label6.TabIndex = 7;
			this._Label6.Text = "";
			this._Label6.AutoSize = false;
			this.Controls.Add(this._Label6);
			//
			// tbx_service
			//
			this._tbx_service.Location = new Point(396, 48);
			this._tbx_service.Name = "tbx_service";
			this._tbx_service.Size = new Size(120, 22);
			this._tbx_service.TabIndex = 8;
			this.Controls.Add(this._tbx_service);
			//
			// tbx_use
			//
			this._tbx_use.Location = new Point(524, 48);
			this._tbx_use.Name = "tbx_use";
			this._tbx_use.Size = new Size(120, 22);
			this._tbx_use.TabIndex = 9;
			this.Controls.Add(this._tbx_use);
			//
			// lbl_cur
			//
			this._lbl_cur.Location = new Point(12, 78);
			this._lbl_cur.Name = "lbl_cur";
			this._lbl_cur.Size = new Size(120, 20);
			this._lbl_cur.TabIndex = 10;
			this._lbl_cur.Text = "";
			this._lbl_cur.AutoSize = false;
			this.Controls.Add(this._lbl_cur);
			//
			// lbl_add
			//
			this._lbl_add.Location = new Point(140, 78);
			this._lbl_add.Name = "lbl_add";
			this._lbl_add.Size = new Size(120, 20);
			this._lbl_add.TabIndex = 11;
			this._lbl_add.Text = "追加";
			this._lbl_add.AutoSize = false;
			this.Controls.Add(this._lbl_add);
			//
			// lbl_subtotal
			//
			this._lbl_subtotal.Location = new Point(268, 78);
			this._lbl_subtotal.Name = "lbl_subtotal";
			this._lbl_subtotal.Size = new Size(120, 20);
			this._lbl_subtotal.TabIndex = 12;
			this._lbl_subtotal.Text = "";
			this._lbl_subtotal.AutoSize = false;
			this.Controls.Add(this._lbl_subtotal);
			//
			// lbl_total
			//
			this._lbl_total.Location = new Point(396, 78);
			this._lbl_total.Name = "lbl_total";
			this._lbl_total.Size = new Size(120, 20);
			this._lbl_total.TabIndex = 13;
			this._lbl_total.Text = "";
			this._lbl_total.AutoSize = false;
			this.Controls.Add(this._lbl_total);
			//
			// Label7
			//
			this._Label7.Location = new Point(524, 78);
			this._Label7.Name = "Label7";
			this._Label7.Size = new Size(120, 20);
			this._Label7.TabIndex = 14;
			this._Label7.Text = "";
			this._Label7.AutoSize = false;
			this.Controls.Add(this._Label7);
			//
			// tbx_service_back
			//
			this._tbx_service_back.Location = new Point(12, 106);
			this._tbx_service_back.Name = "tbx_service_back";
			this._tbx_service_back.Size = new Size(120, 22);
			this._tbx_service_back.TabIndex = 15;
			this.Controls.Add(this._tbx_service_back);
			//
			// lbl_service
			//
			this._lbl_service.Location = new Point(140, 106);
			this._lbl_service.Name = "lbl_service";
			this._lbl_service.Size = new Size(120, 20);
			this._lbl_service.TabIndex = 16;
			this._lbl_service.Text = "";
			this._lbl_service.AutoSize = false;
			this.Controls.Add(this._lbl_service);
			//
			// tbx_use_back
			//
			this._tbx_use_back.Location = new Point(268, 106);
			this._tbx_use_back.Name = "tbx_use_back";
			this._tbx_use_back.Size = new Size(120, 22);
			this._tbx_use_back.TabIndex = 17;
			this.Controls.Add(this._tbx_use_back);
			//
			// lbl_use
			//
			this._lbl_use.Location = new Point(396, 106);
			this._lbl_use.Name = "lbl_use";
			this._lbl_use.Size = new Size(120, 20);
			this._lbl_use.TabIndex = 18;
			this._lbl_use.Text = "";
			this._lbl_use.AutoSize = false;
			this.Controls.Add(this._lbl_use);
			//
			// lbl_warn
			//
			this._lbl_warn.Location = new Point(524, 106);
			this._lbl_warn.Name = "lbl_warn";
			this._lbl_warn.Size = new Size(120, 20);
			this._lbl_warn.TabIndex = 19;
			this._lbl_warn.Text = "使用ポイントが合計ポイントを超えています";
			this._lbl_warn.AutoSize = false;
			this.Controls.Add(this._lbl_warn);
			//
			// Label8
			//
			this._Label8.Location = new Point(12, 136);
			this._Label8.Name = "Label8";
			this._Label8.Size = new Size(120, 20);
			this._Label8.TabIndex = 20;
			this._Label8.Text = "";
			this._Label8.AutoSize = false;
			this.Controls.Add(this._Label8);
			//
			// DialogPoint
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 168);
			this.Name = "DialogPoint";
			this.ResumeLayout(false);
		}
	}
}
