/*
 * Creates and places the payment-method dialog's labels, checkboxes, card company combo box and
 * buttons.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	partial class DialogSalesEditPayMethod
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_btns = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.pnl_credit_card = new Panel();
			this.cbx_change_card_corp = new CheckBox();
			this.Label1 = new Label();
			this.cbbx_card_corp = new ComboBox();
			this.Label2 = new Label();
			this.cbx_exchange_payment = new CheckBox();
			this.Panel2 = new Panel();
			this.lbl_card_corp_after = new Label();
			this.lbl_card_corp_before = new Label();
			this.Label32 = new Label();
			this.lbl_card_after = new Label();
			this.lbl_card_before = new Label();
			this.Label5 = new Label();
			this.Label26 = new Label();
			this.Label4 = new Label();
			this.Label3 = new Label();
			this.Label27 = new Label();
			this.lbl_cash_after = new Label();
			this.lbl_cash_before = new Label();
			this.pnl_selfreg = new Panel();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.Panel3 = new Panel();
			this.Label10 = new Label();
			this.lbl_selfreg_selfreg_after = new Label();
			this.lbl_selfreg_selfreg_before = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.Label16 = new Label();
			this.Label17 = new Label();
			this.lbl_selfreg_cash_after = new Label();
			this.lbl_selfreg_cash_before = new Label();
			this.cbx_selfreg_exchange_payment = new CheckBox();
			this.Label8 = new Label();
			this.Label9 = new Label();
			this.SuspendLayout();
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(12, 12);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.Size = new Size(200, 60);
			this.pnl_btns.TabIndex = 0;
			this.Controls.Add(this.pnl_btns);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(220, 12);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(90, 28);
			this.btn_ok.TabIndex = 1;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_ok);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(318, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(90, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Controls.Add(this.btn_cancel);
			//
			// pnl_credit_card
			//
			this.pnl_credit_card.Location = new Point(416, 12);
			this.pnl_credit_card.Name = "pnl_credit_card";
			this.pnl_credit_card.Size = new Size(200, 60);
			this.pnl_credit_card.TabIndex = 3;
			this.Controls.Add(this.pnl_credit_card);
			//
			// cbx_change_card_corp
			//
			this.cbx_change_card_corp.Location = new Point(12, 80);
			this.cbx_change_card_corp.Name = "cbx_change_card_corp";
			this.cbx_change_card_corp.Size = new Size(150, 22);
			this.cbx_change_card_corp.TabIndex = 4;
			this.cbx_change_card_corp.Text = "カード会社変更";
			this.cbx_change_card_corp.AutoSize = false;
			this.Controls.Add(this.cbx_change_card_corp);
			//
			// Label1
			//
			this.Label1.Location = new Point(170, 80);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 5;
			this.Label1.Text = "";
			this.Label1.AutoSize = false;
			this.Controls.Add(this.Label1);
			//
			// cbbx_card_corp
			//
			this.cbbx_card_corp.Location = new Point(298, 80);
			this.cbbx_card_corp.Name = "cbbx_card_corp";
			this.cbbx_card_corp.Size = new Size(140, 22);
			this.cbbx_card_corp.TabIndex = 6;
			this.Controls.Add(this.cbbx_card_corp);
			//
			// Label2
			//
			this.Label2.Location = new Point(446, 80);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 7;
			this.Label2.Text = "";
			this.Label2.AutoSize = false;
			this.Controls.Add(this.Label2);
			//
			// cbx_exchange_payment
			//
			this.cbx_exchange_payment.Location = new Point(12, 110);
			this.cbx_exchange_payment.Name = "cbx_exchange_payment";
			this.cbx_exchange_payment.Size = new Size(150, 22);
			this.cbx_exchange_payment.TabIndex = 8;
			this.cbx_exchange_payment.Text = "支払方法変更";
			this.cbx_exchange_payment.AutoSize = false;
			this.Controls.Add(this.cbx_exchange_payment);
			//
			// Panel2
			//
			this.Panel2.Location = new Point(170, 110);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(200, 60);
			this.Panel2.TabIndex = 9;
			this.Controls.Add(this.Panel2);
			//
			// lbl_card_corp_after
			//
			this.lbl_card_corp_after.Location = new Point(378, 110);
			this.lbl_card_corp_after.Name = "lbl_card_corp_after";
			this.lbl_card_corp_after.Size = new Size(120, 20);
			this.lbl_card_corp_after.TabIndex = 10;
			this.lbl_card_corp_after.Text = "";
			this.lbl_card_corp_after.AutoSize = false;
			this.Controls.Add(this.lbl_card_corp_after);
			//
			// lbl_card_corp_before
			//
			this.lbl_card_corp_before.Location = new Point(506, 110);
			this.lbl_card_corp_before.Name = "lbl_card_corp_before";
			this.lbl_card_corp_before.Size = new Size(120, 20);
			this.lbl_card_corp_before.TabIndex = 11;
			this.lbl_card_corp_before.Text = "";
			this.lbl_card_corp_before.AutoSize = false;
			this.Controls.Add(this.lbl_card_corp_before);
			//
			// Label32
			//
			this.Label32.Location = new Point(12, 178);
			this.Label32.Name = "Label32";
			this.Label32.Size = new Size(120, 20);
			this.Label32.TabIndex = 12;
			this.Label32.Text = "";
			this.Label32.AutoSize = false;
			this.Controls.Add(this.Label32);
			//
			// lbl_card_after
			//
			this.lbl_card_after.Location = new Point(140, 178);
			this.lbl_card_after.Name = "lbl_card_after";
			this.lbl_card_after.Size = new Size(120, 20);
			this.lbl_card_after.TabIndex = 13;
			this.lbl_card_after.Text = "";
			this.lbl_card_after.AutoSize = false;
			this.Controls.Add(this.lbl_card_after);
			//
			// lbl_card_before
			//
			this.lbl_card_before.Location = new Point(268, 178);
			this.lbl_card_before.Name = "lbl_card_before";
			this.lbl_card_before.Size = new Size(120, 20);
			this.lbl_card_before.TabIndex = 14;
			this.lbl_card_before.Text = "";
			this.lbl_card_before.AutoSize = false;
			this.Controls.Add(this.lbl_card_before);
			//
			// Label5
			//
			this.Label5.Location = new Point(396, 178);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(120, 20);
			this.Label5.TabIndex = 15;
			this.Label5.Text = "";
			this.Label5.AutoSize = false;
			this.Controls.Add(this.Label5);
			//
			// Label26
			//
			this.Label26.Location = new Point(524, 178);
			this.Label26.Name = "Label26";
			this.Label26.Size = new Size(120, 20);
			this.Label26.TabIndex = 16;
			this.Label26.Text = "";
			this.Label26.AutoSize = false;
			this.Controls.Add(this.Label26);
			//
			// Label4
			//
			this.Label4.Location = new Point(12, 206);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(120, 20);
			this.Label4.TabIndex = 17;
			this.Label4.Text = "";
			this.Label4.AutoSize = false;
			this.Controls.Add(this.Label4);
			//
			// Label3
			//
			this.Label3.Location = new Point(140, 206);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 18;
			this.Label3.Text = "";
			this.Label3.AutoSize = false;
			this.Controls.Add(this.Label3);
			//
			// Label27
			//
			this.Label27.Location = new Point(268, 206);
			this.Label27.Name = "Label27";
			this.Label27.Size = new Size(120, 20);
			this.Label27.TabIndex = 19;
			this.Label27.Text = "";
			this.Label27.AutoSize = false;
			this.Controls.Add(this.Label27);
			//
			// lbl_cash_after
			//
			this.lbl_cash_after.Location = new Point(396, 206);
			this.lbl_cash_after.Name = "lbl_cash_after";
			this.lbl_cash_after.Size = new Size(120, 20);
			this.lbl_cash_after.TabIndex = 20;
			this.lbl_cash_after.Text = "";
			this.lbl_cash_after.AutoSize = false;
			this.Controls.Add(this.lbl_cash_after);
			//
			// lbl_cash_before
			//
			this.lbl_cash_before.Location = new Point(524, 206);
			this.lbl_cash_before.Name = "lbl_cash_before";
			this.lbl_cash_before.Size = new Size(120, 20);
			this.lbl_cash_before.TabIndex = 21;
			this.lbl_cash_before.Text = "";
			this.lbl_cash_before.AutoSize = false;
			this.Controls.Add(this.lbl_cash_before);
			//
			// pnl_selfreg
			//
			this.pnl_selfreg.Location = new Point(12, 234);
			this.pnl_selfreg.Name = "pnl_selfreg";
			this.pnl_selfreg.Size = new Size(200, 60);
			this.pnl_selfreg.TabIndex = 22;
			this.Controls.Add(this.pnl_selfreg);
			//
			// Label6
			//
			this.Label6.Location = new Point(220, 234);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(120, 20);
			this.Label6.TabIndex = 23;
			this.Label6.Text = "";
			this.Label6.AutoSize = false;
			this.Controls.Add(this.Label6);
			//
			// Label7
			//
			this.Label7.Location = new Point(348, 234);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(120, 20);
			this.Label7.TabIndex = 24;
			this.Label7.Text = "";
			this.Label7.AutoSize = false;
			this.Controls.Add(this.Label7);
			//
			// Panel3
			//
			this.Panel3.Location = new Point(12, 302);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new Size(200, 60);
			this.Panel3.TabIndex = 25;
			this.Controls.Add(this.Panel3);
			//
			// Label10
			//
			this.Label10.Location = new Point(220, 302);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(120, 20);
			this.Label10.TabIndex = 26;
			this.Label10.Text = "";
			this.Label10.AutoSize = false;
			this.Controls.Add(this.Label10);
			//
			// lbl_selfreg_selfreg_after
			//
			this.lbl_selfreg_selfreg_after.Location = new Point(348, 302);
			this.lbl_selfreg_selfreg_after.Name = "lbl_selfreg_selfreg_after";
			this.lbl_selfreg_selfreg_after.Size = new Size(120, 20);
			this.lbl_selfreg_selfreg_after.TabIndex = 27;
			this.lbl_selfreg_selfreg_after.Text = "";
			this.lbl_selfreg_selfreg_after.AutoSize = false;
			this.Controls.Add(this.lbl_selfreg_selfreg_after);
			//
			// lbl_selfreg_selfreg_before
			//
			this.lbl_selfreg_selfreg_before.Location = new Point(476, 302);
			this.lbl_selfreg_selfreg_before.Name = "lbl_selfreg_selfreg_before";
			this.lbl_selfreg_selfreg_before.Size = new Size(120, 20);
			this.lbl_selfreg_selfreg_before.TabIndex = 28;
			this.lbl_selfreg_selfreg_before.Text = "";
			this.lbl_selfreg_selfreg_before.AutoSize = false;
			this.Controls.Add(this.lbl_selfreg_selfreg_before);
			//
			// Label14
			//
			this.Label14.Location = new Point(12, 370);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(120, 20);
			this.Label14.TabIndex = 29;
			this.Label14.Text = "";
			this.Label14.AutoSize = false;
			this.Controls.Add(this.Label14);
			//
			// Label15
			//
			this.Label15.Location = new Point(140, 370);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(120, 20);
			this.Label15.TabIndex = 30;
			this.Label15.Text = "";
			this.Label15.AutoSize = false;
			this.Controls.Add(this.Label15);
			//
			// Label16
			//
			this.Label16.Location = new Point(268, 370);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(120, 20);
			this.Label16.TabIndex = 31;
			this.Label16.Text = "";
			this.Label16.AutoSize = false;
			this.Controls.Add(this.Label16);
			//
			// Label17
			//
			this.Label17.Location = new Point(396, 370);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(120, 20);
			this.Label17.TabIndex = 32;
			this.Label17.Text = "";
			this.Label17.AutoSize = false;
			this.Controls.Add(this.Label17);
			//
			// lbl_selfreg_cash_after
			//
			this.lbl_selfreg_cash_after.Location = new Point(524, 370);
			this.lbl_selfreg_cash_after.Name = "lbl_selfreg_cash_after";
			this.lbl_selfreg_cash_after.Size = new Size(120, 20);
			this.lbl_selfreg_cash_after.TabIndex = 33;
			this.lbl_selfreg_cash_after.Text = "";
			this.lbl_selfreg_cash_after.AutoSize = false;
			this.Controls.Add(this.lbl_selfreg_cash_after);
			//
			// lbl_selfreg_cash_before
			//
			this.lbl_selfreg_cash_before.Location = new Point(12, 398);
			this.lbl_selfreg_cash_before.Name = "lbl_selfreg_cash_before";
			this.lbl_selfreg_cash_before.Size = new Size(120, 20);
			this.lbl_selfreg_cash_before.TabIndex = 34;
			this.lbl_selfreg_cash_before.Text = "";
			this.lbl_selfreg_cash_before.AutoSize = false;
			this.Controls.Add(this.lbl_selfreg_cash_before);
			//
			// cbx_selfreg_exchange_payment
			//
			this.cbx_selfreg_exchange_payment.Location = new Point(140, 398);
			this.cbx_selfreg_exchange_payment.Name = "cbx_selfreg_exchange_payment";
			this.cbx_selfreg_exchange_payment.Size = new Size(150, 22);
			this.cbx_selfreg_exchange_payment.TabIndex = 35;
			this.cbx_selfreg_exchange_payment.Text = "支払方法変更";
			this.cbx_selfreg_exchange_payment.AutoSize = false;
			this.Controls.Add(this.cbx_selfreg_exchange_payment);
			//
			// Label8
			//
			this.Label8.Location = new Point(298, 398);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(120, 20);
			this.Label8.TabIndex = 36;
			this.Label8.Text = "";
			this.Label8.AutoSize = false;
			this.Controls.Add(this.Label8);
			//
			// Label9
			//
			this.Label9.Location = new Point(426, 398);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(120, 20);
			this.Label9.TabIndex = 37;
			this.Label9.Text = "";
			this.Label9.AutoSize = false;
			this.Controls.Add(this.Label9);
			//
			// DialogSalesEditPayMethod
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(656, 432);
			this.Name = "DialogSalesEditPayMethod";
			this.ResumeLayout(false);
		}
	}
}
