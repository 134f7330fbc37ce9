/*
 * Asks for an owner's family and first name, a pet name and a kind, with red size warnings under
 * the names. Sizes are measured in bytes against the w.ac limits. The kind list is loaded from
 * clinic settings when the form opens.
 */
using System.Data;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogUnRegistKarteAdd
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.tbx_pet_name = new System.Windows.Forms.TextBox();
			this.cbbx_kind = new System.Windows.Forms.ComboBox();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.lbl_warn_petnamesize = new System.Windows.Forms.Label();
			this.lbl_warn_custnamesize = new System.Windows.Forms.Label();
			this.tbx_custname_first = new System.Windows.Forms.TextBox();
			this.tbx_custname_family = new System.Windows.Forms.TextBox();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(12, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(396, 20);
			this.Label1.TabIndex = 0;
			this.Label1.Text = "登録していない飼主・ペットのカルテを追加します";
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 44);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(80, 20);
			this.Label2.TabIndex = 1;
			this.Label2.Text = "飼主名";
			//
			// tbx_custname_family
			//
			this.tbx_custname_family.Location = new System.Drawing.Point(96, 41);
			this.tbx_custname_family.Name = "tbx_custname_family";
			this.tbx_custname_family.Size = new System.Drawing.Size(120, 23);
			this.tbx_custname_family.TabIndex = 2;
			//
			// tbx_custname_first
			//
			this.tbx_custname_first.Location = new System.Drawing.Point(222, 41);
			this.tbx_custname_first.Name = "tbx_custname_first";
			this.tbx_custname_first.Size = new System.Drawing.Size(120, 23);
			this.tbx_custname_first.TabIndex = 3;
			//
			// lbl_warn_custnamesize
			//
			this.lbl_warn_custnamesize.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_custnamesize.Location = new System.Drawing.Point(96, 66);
			this.lbl_warn_custnamesize.Name = "lbl_warn_custnamesize";
			this.lbl_warn_custnamesize.Size = new System.Drawing.Size(312, 20);
			this.lbl_warn_custnamesize.TabIndex = 4;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(12, 92);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(80, 20);
			this.Label3.TabIndex = 5;
			this.Label3.Text = "ペット名";
			//
			// tbx_pet_name
			//
			this.tbx_pet_name.Location = new System.Drawing.Point(96, 89);
			this.tbx_pet_name.Name = "tbx_pet_name";
			this.tbx_pet_name.Size = new System.Drawing.Size(246, 23);
			this.tbx_pet_name.TabIndex = 6;
			//
			// lbl_warn_petnamesize
			//
			this.lbl_warn_petnamesize.ForeColor = System.Drawing.Color.Red;
			this.lbl_warn_petnamesize.Location = new System.Drawing.Point(96, 114);
			this.lbl_warn_petnamesize.Name = "lbl_warn_petnamesize";
			this.lbl_warn_petnamesize.Size = new System.Drawing.Size(312, 20);
			this.lbl_warn_petnamesize.TabIndex = 7;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 140);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(80, 20);
			this.Label4.TabIndex = 8;
			this.Label4.Text = "種類";
			//
			// cbbx_kind
			//
			this.cbbx_kind.Location = new System.Drawing.Point(96, 137);
			this.cbbx_kind.Name = "cbbx_kind";
			this.cbbx_kind.Size = new System.Drawing.Size(150, 23);
			this.cbbx_kind.TabIndex = 9;
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.btn_ok);
			this.Panel1.Controls.Add(this.btn_cancel);
			this.Panel1.Location = new System.Drawing.Point(12, 168);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(396, 34);
			this.Panel1.TabIndex = 10;
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(214, 3);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(88, 28);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(308, 3);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogUnRegistKarteAdd
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(420, 212);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.tbx_custname_family);
			this.Controls.Add(this.tbx_custname_first);
			this.Controls.Add(this.lbl_warn_custnamesize);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.tbx_pet_name);
			this.Controls.Add(this.lbl_warn_petnamesize);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.cbbx_kind);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogUnRegistKarteAdd";
			this.Text = "未登録カルテの追加";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void tbx_pet_name_TextChanged(object sender, EventArgs e)
		{
			// The warning appears only above MAX_PETNAME; a size equal to it passes.
			lbl_warn_petnamesize.Visible = global::w.EtcFunction.GetByteSizeFromString(tbx_pet_name.Text) > global::w.ac.MAX_PETNAME;
		}

		// 警告は入力が長すぎるときだけ出す。種類は登録済みの動物種類から選ぶ
		private void DialogUnRegistKarteAdd_Load(object sender, EventArgs e)
		{
			lbl_warn_custnamesize.Visible = false;
			lbl_warn_petnamesize.Visible = false;
			cbbx_kind.Items.AddRange(global::w.ClinicSettings.GetPetKindNameList().ToArray());
		}

		// The owner's family and first name together fit the customer name column.
		private bool is_validated_custname()
		{
			// The limit applies to both name parts joined together, not to each one.
			return global::w.EtcFunction.GetByteSizeFromString(tbx_custname_family.Text + tbx_custname_first.Text) <= global::w.ac.MAX_CUSTNAME;
		}
	}
}
