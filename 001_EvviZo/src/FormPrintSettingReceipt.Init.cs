/*
 * Creates the receipt print setting dialog's controls and lays them out at fixed positions.
 */
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.Diagnostics;
using System;
using EvviZo;

namespace EvviZo
{
	partial class FormPrintSettingReceipt
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.btn_next = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this._pnl_spec = new System.Windows.Forms.Panel();
			this._Label1 = new System.Windows.Forms.Label();
			this._cbbx_sheettype = new System.Windows.Forms.ComboBox();
			this._cbx_copies = new System.Windows.Forms.CheckBox();
			this._pnl_receipt_no = new System.Windows.Forms.Panel();
			this._Label2 = new System.Windows.Forms.Label();
			this.tbx_receipt_no = new System.Windows.Forms.TextBox();
			this._pnl_deposit_withdrawal = new System.Windows.Forms.Panel();
			this._pnl_proviso = new System.Windows.Forms.Panel();
			this._Label3 = new System.Windows.Forms.Label();
			this.cbbx_receipt_proviso = new System.Windows.Forms.ComboBox();
			this._pnl_normal = new System.Windows.Forms.Panel();
			this.SuspendLayout();
			//
			// btn_next
			//
			this._btn_next.Location = new Point(12, 12);
			this._btn_next.Name = "btn_next";
			this._btn_next.Size = new Size(90, 28);
			this._btn_next.TabIndex = 0;
			this._btn_next.Text = "次へ";
			this._btn_next.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_next);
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
			// pnl_spec
			//
			this._pnl_spec.Location = new Point(208, 12);
			this._pnl_spec.Name = "pnl_spec";
			this._pnl_spec.Size = new Size(200, 60);
			this._pnl_spec.TabIndex = 2;
			this.Controls.Add(this._pnl_spec);
			//
			// Label1
			//
			this._Label1.Location = new Point(416, 12);
			this._Label1.Name = "Label1";
			this._Label1.Size = new Size(120, 20);
			this._Label1.TabIndex = 3;
			this._Label1.Text = "";
			this._Label1.AutoSize = false;
			this.Controls.Add(this._Label1);
			//
			// cbbx_sheettype
			//
			this._cbbx_sheettype.Location = new Point(12, 80);
			this._cbbx_sheettype.Name = "cbbx_sheettype";
			this._cbbx_sheettype.Size = new Size(140, 22);
			this._cbbx_sheettype.TabIndex = 4;
			this.Controls.Add(this._cbbx_sheettype);
			//
			// cbx_copies
			//
			this._cbx_copies.Location = new Point(160, 80);
			this._cbx_copies.Name = "cbx_copies";
			this._cbx_copies.Size = new Size(150, 22);
			this._cbx_copies.TabIndex = 5;
			this._cbx_copies.Text = "写し(控え)を印刷する";
			this._cbx_copies.AutoSize = false;
			this.Controls.Add(this._cbx_copies);
			//
			// pnl_receipt_no
			//
			this._pnl_receipt_no.Location = new Point(318, 80);
			this._pnl_receipt_no.Name = "pnl_receipt_no";
			this._pnl_receipt_no.Size = new Size(200, 60);
			this._pnl_receipt_no.TabIndex = 6;
			this.Controls.Add(this._pnl_receipt_no);
			//
			// Label2
			//
			this._Label2.Location = new Point(526, 80);
			this._Label2.Name = "Label2";
			this._Label2.Size = new Size(120, 20);
			this._Label2.TabIndex = 7;
			this._Label2.Text = "";
			this._Label2.AutoSize = false;
			this.Controls.Add(this._Label2);
			//
			// tbx_receipt_no
			//
			this._tbx_receipt_no.Location = new Point(12, 148);
			this._tbx_receipt_no.Name = "tbx_receipt_no";
			this._tbx_receipt_no.Size = new Size(120, 22);
			this._tbx_receipt_no.TabIndex = 8;
			this.Controls.Add(this._tbx_receipt_no);
			//
			// pnl_deposit_withdrawal
			//
			this._pnl_deposit_withdrawal.Location = new Point(140, 148);
			this._pnl_deposit_withdrawal.Name = "pnl_deposit_withdrawal";
			this._pnl_deposit_withdrawal.Size = new Size(200, 60);
			this._pnl_deposit_withdrawal.TabIndex = 9;
			this.Controls.Add(this._pnl_deposit_withdrawal);
			//
			// pnl_proviso
			//
			this._pnl_proviso.Location = new Point(348, 148);
			this._pnl_proviso.Name = "pnl_proviso";
			this._pnl_proviso.Size = new Size(200, 60);
			this._pnl_proviso.TabIndex = 10;
			this.Controls.Add(this._pnl_proviso);
			//
			// Label3
			//
			this._Label3.Location = new Point(12, 216);
			this._Label3.Name = "Label3";
			this._Label3.Size = new Size(120, 20);
			this._Label3.TabIndex = 11;
			this._Label3.Text = "";
			this._Label3.AutoSize = false;
			this.Controls.Add(this._Label3);
			//
			// cbbx_receipt_proviso
			//
			this._cbbx_receipt_proviso.Location = new Point(140, 216);
			this._cbbx_receipt_proviso.Name = "cbbx_receipt_proviso";
			this._cbbx_receipt_proviso.Size = new Size(140, 22);
			this._cbbx_receipt_proviso.TabIndex = 12;
			this.Controls.Add(this._cbbx_receipt_proviso);
			//
			// pnl_normal
			//
			this._pnl_normal.Location = new Point(288, 216);
			this._pnl_normal.Name = "pnl_normal";
			this._pnl_normal.Size = new Size(200, 60);
			this._pnl_normal.TabIndex = 13;
			this.Controls.Add(this._pnl_normal);
			//
			// FormPrintSettingReceipt
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(658, 288);
			this.Name = "FormPrintSettingReceipt";
			this.ResumeLayout(false);
		}
	}
}
