/*
 * Creates the dialog's labels, panels and buttons at fixed grid positions.
 */
using System.Drawing;
using System.Windows.Forms;
using System;

namespace EvviZo
{
	partial class DialogInsCalcResult
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.lbl_ins_subtotal_cap = new System.Windows.Forms.Label();
			this.lbl_ins_subtotal = new System.Windows.Forms.Label();
			this.lbl_warn_discount_distribute = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.lbl_disclaimer = new System.Windows.Forms.Label();
			this.lbl_ins_discount = new System.Windows.Forms.Label();
			this.Label27 = new System.Windows.Forms.Label();
			this.lbl_ins_total_cap = new System.Windows.Forms.Label();
			this.lbl_ins_total = new System.Windows.Forms.Label();
			this.lbl_cap_ins_payment = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.lbl_ins_payment = new System.Windows.Forms.Label();
			this.Label32 = new System.Windows.Forms.Label();
			this.Label35 = new System.Windows.Forms.Label();
			this.Panel5 = new System.Windows.Forms.Panel();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.pnl_disclaimer = new System.Windows.Forms.Panel();
			this.pnl_result = new System.Windows.Forms.Panel();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.lbl_ins_pay_max = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 0;
			this.Controls.Add(this.Panel1);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(220, 12);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(90, 28);
			this.btn_close.TabIndex = 1;
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_close);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(318, 12);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(90, 28);
			this.btn_dummy.TabIndex = 2;
			this.btn_dummy.Text = "";
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_dummy);
			//
			// lbl_ins_subtotal_cap
			//
			this.lbl_ins_subtotal_cap.Location = new Point(416, 12);
			this.lbl_ins_subtotal_cap.Name = "lbl_ins_subtotal_cap";
			this.lbl_ins_subtotal_cap.Size = new Size(120, 20);
			this.lbl_ins_subtotal_cap.TabIndex = 3;
			this.lbl_ins_subtotal_cap.Text = "保険小計";
			this.lbl_ins_subtotal_cap.AutoSize = false;
			this.Controls.Add(this.lbl_ins_subtotal_cap);
			//
			// lbl_ins_subtotal
			//
			this.lbl_ins_subtotal.Location = new Point(12, 80);
			this.lbl_ins_subtotal.Name = "lbl_ins_subtotal";
			this.lbl_ins_subtotal.Size = new Size(120, 20);
			this.lbl_ins_subtotal.TabIndex = 4;
			this.lbl_ins_subtotal.Text = "";
			this.lbl_ins_subtotal.AutoSize = false;
			this.Controls.Add(this.lbl_ins_subtotal);
			//
			// lbl_warn_discount_distribute
			//
			this.lbl_warn_discount_distribute.Location = new Point(140, 80);
			this.lbl_warn_discount_distribute.Name = "lbl_warn_discount_distribute";
			this.lbl_warn_discount_distribute.Size = new Size(120, 20);
			this.lbl_warn_discount_distribute.TabIndex = 5;
			this.lbl_warn_discount_distribute.Text = "値引きを按分します";
			this.lbl_warn_discount_distribute.AutoSize = false;
			this.Controls.Add(this.lbl_warn_discount_distribute);
			//
			// Label18
			//
			this.Label18.Location = new Point(268, 80);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(120, 20);
			this.Label18.TabIndex = 6;
			this.Label18.Text = "";
			this.Label18.AutoSize = false;
			this.Controls.Add(this.Label18);
			//
			// lbl_disclaimer
			//
			this.lbl_disclaimer.Location = new Point(396, 80);
			this.lbl_disclaimer.Name = "lbl_disclaimer";
			this.lbl_disclaimer.Size = new Size(120, 20);
			this.lbl_disclaimer.TabIndex = 7;
			this.lbl_disclaimer.Text = "";
			this.lbl_disclaimer.AutoSize = false;
			this.Controls.Add(this.lbl_disclaimer);
			//
			// lbl_ins_discount
			//
			this.lbl_ins_discount.Location = new Point(524, 80);
			this.lbl_ins_discount.Name = "lbl_ins_discount";
			this.lbl_ins_discount.Size = new Size(120, 20);
			this.lbl_ins_discount.TabIndex = 8;
			this.lbl_ins_discount.Text = "";
			this.lbl_ins_discount.AutoSize = false;
			this.Controls.Add(this.lbl_ins_discount);
			//
			// Label27
			//
			this.Label27.Location = new Point(12, 108);
			this.Label27.Name = "Label27";
			this.Label27.Size = new Size(120, 20);
			this.Label27.TabIndex = 9;
			this.Label27.Text = "";
			this.Label27.AutoSize = false;
			this.Controls.Add(this.Label27);
			//
			// lbl_ins_total_cap
			//
			this.lbl_ins_total_cap.Location = new Point(140, 108);
			this.lbl_ins_total_cap.Name = "lbl_ins_total_cap";
			this.lbl_ins_total_cap.Size = new Size(120, 20);
			this.lbl_ins_total_cap.TabIndex = 10;
			this.lbl_ins_total_cap.Text = "保険合計";
			this.lbl_ins_total_cap.AutoSize = false;
			this.Controls.Add(this.lbl_ins_total_cap);
			//
			// lbl_ins_total
			//
			this.lbl_ins_total.Location = new Point(268, 108);
			this.lbl_ins_total.Name = "lbl_ins_total";
			this.lbl_ins_total.Size = new Size(120, 20);
			this.lbl_ins_total.TabIndex = 11;
			this.lbl_ins_total.Text = "";
			this.lbl_ins_total.AutoSize = false;
			this.Controls.Add(this.lbl_ins_total);
			//
			// lbl_cap_ins_payment
			//
			this.lbl_cap_ins_payment.Location = new Point(396, 108);
			this.lbl_cap_ins_payment.Name = "lbl_cap_ins_payment";
			this.lbl_cap_ins_payment.Size = new Size(120, 20);
			this.lbl_cap_ins_payment.TabIndex = 12;
			this.lbl_cap_ins_payment.Text = "保険支払額";
			this.lbl_cap_ins_payment.AutoSize = false;
			this.Controls.Add(this.lbl_cap_ins_payment);
			//
			// Label6
			//
			this.Label6.Location = new Point(524, 108);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 13;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// lbl_ins_payment
			//
			this.lbl_ins_payment.Location = new Point(12, 136);
			this.lbl_ins_payment.Name = "lbl_ins_payment";
			this.lbl_ins_payment.Size = new Size(120, 20);
			this.lbl_ins_payment.TabIndex = 14;
			this.lbl_ins_payment.Text = "";
			this.lbl_ins_payment.AutoSize = false;
			this.Controls.Add(this.lbl_ins_payment);
			//
			// Label32
			//
			this.Label32.Location = new Point(140, 136);
			this.Label32.Name = "Label32";
			this.Label32.Size = new Size(120, 20);
			this.Label32.TabIndex = 15;
			this.Label32.Text = "";
			this.Label32.AutoSize = false;
			this.Controls.Add(this.Label32);
			//
			// Label35
			//
			this.Label35.Location = new Point(268, 136);
			this.Label35.Name = "Label35";
			this.Label35.Size = new Size(120, 20);
			this.Label35.TabIndex = 16;
			this.Label35.Text = "";
			this.Label35.AutoSize = false;
			this.Controls.Add(this.Label35);
			//
			// Panel5
			//
			this.Panel5.Location = new Point(396, 136);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new Size(200, 60);
			this.Panel5.TabIndex = 17;
			this.Controls.Add(this.Panel5);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 204);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 18;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// Label4
			//
			this.Label4.Location = new Point(140, 204);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 19;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// Label7
			//
			this.Label7.Location = new Point(268, 204);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 20;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// Label8
			//
			this.Label8.Location = new Point(396, 204);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 21;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Label13
			//
			this.Label13.Location = new Point(524, 204);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(120, 20);
			this.Label13.TabIndex = 22;
			this.Label13.Text = "";
			this.Label13.AutoSize = false;
			this.Controls.Add(this.Label13);
			//
			// pnl_disclaimer
			//
			this.pnl_disclaimer.Location = new Point(12, 232);
			this.pnl_disclaimer.Name = "pnl_disclaimer";
			this.pnl_disclaimer.Size = new Size(200, 60);
			this.pnl_disclaimer.TabIndex = 23;
			this.Controls.Add(this.pnl_disclaimer);
			//
			// pnl_result
			//
			this.pnl_result.Location = new Point(220, 232);
			this.pnl_result.Name = "pnl_result";
			this.pnl_result.Size = new Size(200, 60);
			this.pnl_result.TabIndex = 24;
			this.Controls.Add(this.pnl_result);
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new Point(428, 232);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(200, 70);
			this.GroupBox1.TabIndex = 25;
			this.GroupBox1.Text = "";
			this.Controls.Add(this.GroupBox1);
			//
			// Label1
			//
			this.Label1.Location = new Point(12, 310);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 26;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// lbl_ins_pay_max
			//
			this.lbl_ins_pay_max.Location = new Point(140, 310);
			this.lbl_ins_pay_max.Name = "lbl_ins_pay_max";
			this.lbl_ins_pay_max.Size = new Size(120, 20);
			this.lbl_ins_pay_max.TabIndex = 27;
			this.lbl_ins_pay_max.Text = "";
			this.lbl_ins_pay_max.AutoSize = false;
			this.Controls.Add(this.lbl_ins_pay_max);
			//
			// DialogInsCalcResult
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 342);
			this.Name = "DialogInsCalcResult";
			this.ResumeLayout(false);
		}
	}
}
