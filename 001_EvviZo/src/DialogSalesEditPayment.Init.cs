/*
 * Lays out the payment dialog on a 658×276 client area; the three before labels start with
 * design-time captions.
 */
using System.Drawing;
using System.Windows.Forms;
using System;
using System.Data;
using Microsoft.VisualBasic;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	partial class DialogSalesEditPayment
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel3 = new Panel();
			this.cbx_change_card_corp = new CheckBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.cbbx_card_corp = new ComboBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.cbx_exchange_payment = new CheckBox();
			this.Panel2 = new Panel();
			this.lbl_card_corp_after = new Label();
			this.lbl_card_corp_before = new Label();
			this.Label32 = new System.Windows.Forms.Label();
			this.lbl_card_after = new Label();
			this.lbl_card_before = new Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label26 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label27 = new System.Windows.Forms.Label();
			this.lbl_cash_after = new Label();
			this.lbl_cash_before = new Label();
			this.Panel1 = new Panel();
			this.btn_cancel = new Button();
			this.btn_ok = new Button();
			this.SuspendLayout();
			//
			// Panel3
			//
			this.Panel3.Location = new Point(12, 12);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new Size(200, 60);
			this.Panel3.TabIndex = 0;
			this.Controls.Add(this.Panel3);
			//
			// cbx_change_card_corp
			//
			this.cbx_change_card_corp.Location = new Point(220, 12);
			this.cbx_change_card_corp.Name = "cbx_change_card_corp";
			this.cbx_change_card_corp.Size = new Size(150, 22);
			this.cbx_change_card_corp.TabIndex = 1;
			this.cbx_change_card_corp.Text = "カード会社変更";
			this.cbx_change_card_corp.AutoSize = false;
			this.Controls.Add(this.cbx_change_card_corp);
			//
			// Label1
			//
			this.Label1.Location = new Point(378, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 2;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// cbbx_card_corp
			//
			this.cbbx_card_corp.Location = new Point(506, 12);
			this.cbbx_card_corp.Name = "cbbx_card_corp";
			this.cbbx_card_corp.Size = new Size(140, 22);
			this.cbbx_card_corp.TabIndex = 3;
			this.Controls.Add(this.cbbx_card_corp);
			//
			// Label2
			//
			this.Label2.Location = new Point(12, 80);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 4;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// cbx_exchange_payment
			//
			this.cbx_exchange_payment.Location = new Point(140, 80);
			this.cbx_exchange_payment.Name = "cbx_exchange_payment";
			this.cbx_exchange_payment.Size = new Size(150, 22);
			this.cbx_exchange_payment.TabIndex = 5;
			this.cbx_exchange_payment.Text = "支払方法変更";
			this.cbx_exchange_payment.AutoSize = false;
			this.Controls.Add(this.cbx_exchange_payment);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(298, 80);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 6;
			this.Controls.Add(this.Panel2);
			//
			// lbl_card_corp_after
			//
			this.lbl_card_corp_after.Location = new Point(506, 80);
			this.lbl_card_corp_after.Name = "lbl_card_corp_after";
			this.lbl_card_corp_after.Size = new Size(120, 20);
			this.lbl_card_corp_after.TabIndex = 7;
			this.lbl_card_corp_after.Text = "";
			this.lbl_card_corp_after.AutoSize = false;
			this.Controls.Add(this.lbl_card_corp_after);
			//
			// lbl_card_corp_before
			//
			this.lbl_card_corp_before.Location = new Point(12, 148);
			this.lbl_card_corp_before.Name = "lbl_card_corp_before";
			this.lbl_card_corp_before.Size = new Size(120, 20);
			this.lbl_card_corp_before.TabIndex = 8;
			this.lbl_card_corp_before.Text = "カード会社";
			this.lbl_card_corp_before.AutoSize = false;
			this.Controls.Add(this.lbl_card_corp_before);
			//
			// Label32
			//
			this.Label32.Location = new Point(140, 148);
			this.Label32.Name = "Label32";
			this.Label32.Size = new Size(120, 20);
			this.Label32.TabIndex = 9;
			this.Label32.Text = "";
			this.Label32.AutoSize = false;
			this.Controls.Add(this.Label32);
			//
			// lbl_card_after
			//
			this.lbl_card_after.Location = new Point(268, 148);
			this.lbl_card_after.Name = "lbl_card_after";
			this.lbl_card_after.Size = new Size(120, 20);
			this.lbl_card_after.TabIndex = 10;
			this.lbl_card_after.Text = "";
			this.lbl_card_after.AutoSize = false;
			this.Controls.Add(this.lbl_card_after);
			//
			// lbl_card_before
			//
			this.lbl_card_before.Location = new Point(396, 148);
			this.lbl_card_before.Name = "lbl_card_before";
			this.lbl_card_before.Size = new Size(120, 20);
			this.lbl_card_before.TabIndex = 11;
			this.lbl_card_before.Text = "カード";
			this.lbl_card_before.AutoSize = false;
			this.Controls.Add(this.lbl_card_before);
			//
			// Label5
			//
			this.Label5.Location = new Point(524, 148);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 12;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// Label26
			//
			this.Label26.Location = new Point(12, 176);
			this.Label26.Name = "Label26";
			this.Label26.Size = new Size(120, 20);
			this.Label26.TabIndex = 13;
			this.Label26.Text = "";
			this.Label26.AutoSize = false;
			this.Controls.Add(this.Label26);
			//
			// Label4
			//
			this.Label4.Location = new Point(140, 176);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 14;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// Label3
			//
			this.Label3.Location = new Point(268, 176);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 15;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label27
			//
			this.Label27.Location = new Point(396, 176);
			this.Label27.Name = "Label27";
			this.Label27.Size = new Size(120, 20);
			this.Label27.TabIndex = 16;
			this.Label27.Text = "";
			this.Label27.AutoSize = false;
			this.Controls.Add(this.Label27);
			//
			// lbl_cash_after
			//
			this.lbl_cash_after.Location = new Point(524, 176);
			this.lbl_cash_after.Name = "lbl_cash_after";
			this.lbl_cash_after.Size = new Size(120, 20);
			this.lbl_cash_after.TabIndex = 17;
			this.lbl_cash_after.Text = "";
			this.lbl_cash_after.AutoSize = false;
			this.Controls.Add(this.lbl_cash_after);
			//
			// lbl_cash_before
			//
			this.lbl_cash_before.Location = new Point(12, 204);
			this.lbl_cash_before.Name = "lbl_cash_before";
			this.lbl_cash_before.Size = new Size(120, 20);
			this.lbl_cash_before.TabIndex = 18;
			this.lbl_cash_before.Text = "現金";
			this.lbl_cash_before.AutoSize = false;
			this.Controls.Add(this.lbl_cash_before);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(140, 204);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(200, 60);
			this.Panel1.TabIndex = 19;
			this.Controls.Add(this.Panel1);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(348, 204);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 20;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(446, 204);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(90, 28);
			this.btn_ok.TabIndex = 21;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// DialogSalesEditPayment
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(658, 276);
			this.Name = "DialogSalesEditPayment";
			this.ResumeLayout(false);
		}
	}
}
