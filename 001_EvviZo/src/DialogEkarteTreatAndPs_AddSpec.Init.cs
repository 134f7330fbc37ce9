/*
 * Asks whether a fee item or a set should be added to the spec. Load picks one of two panels by
 * the code's prefix and fills a count list enabled only for an item. btn_yes_Click stores the
 * count in spec_count and closes with Yes, and SpecCount exposes it afterwards.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteTreatAndPs_AddSpec
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.lbl_msg1 = new System.Windows.Forms.Label();
			this.pbx_icon = new System.Windows.Forms.PictureBox();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_no = new System.Windows.Forms.Button();
			this.btn_yes = new System.Windows.Forms.Button();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.cbbx_count = new System.Windows.Forms.ComboBox();
			this.pnl_spec_item = new System.Windows.Forms.Panel();
			this.lbl_ryokin_name = new System.Windows.Forms.Label();
			this.lbl_ryokin_no = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.pnl_spec_set = new System.Windows.Forms.Panel();
			this.lbl_ryokin_set_name = new System.Windows.Forms.Label();
			this.lbl_ryokin_set_no = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Panel2.SuspendLayout();
			this.pnl_spec_item.SuspendLayout();
			this.pnl_spec_set.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new System.Drawing.Point(12, 12);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new System.Drawing.Size(100, 20);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new System.Drawing.Point(118, 12);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new System.Drawing.Size(100, 100);
			this.pbx_icon.TabStop = false;
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(224, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_no
			//
			this.btn_no.Location = new System.Drawing.Point(430, 12);
			this.btn_no.Name = "btn_no";
			this.btn_no.Size = new System.Drawing.Size(88, 28);
			this.btn_no.TabIndex = 3;
			this.btn_no.Text = "いいえ";
			this.btn_no.UseVisualStyleBackColor = true;
			//
			// btn_yes
			//
			this.btn_yes.Location = new System.Drawing.Point(524, 12);
			this.btn_yes.Name = "btn_yes";
			this.btn_yes.Size = new System.Drawing.Size(88, 28);
			this.btn_yes.TabIndex = 4;
			this.btn_yes.Text = "はい";
			this.btn_yes.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(618, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 138);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(118, 138);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_count
			//
			this.cbbx_count.Location = new System.Drawing.Point(224, 138);
			this.cbbx_count.Name = "cbbx_count";
			this.cbbx_count.Size = new System.Drawing.Size(160, 23);
			this.cbbx_count.TabIndex = 8;
			//
			// pnl_spec_item
			//
			this.pnl_spec_item.Location = new System.Drawing.Point(390, 138);
			this.pnl_spec_item.Name = "pnl_spec_item";
			this.pnl_spec_item.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_ryokin_name
			//
			this.lbl_ryokin_name.Location = new System.Drawing.Point(596, 138);
			this.lbl_ryokin_name.Name = "lbl_ryokin_name";
			this.lbl_ryokin_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ryokin_no
			//
			this.lbl_ryokin_no.Location = new System.Drawing.Point(12, 264);
			this.lbl_ryokin_no.Name = "lbl_ryokin_no";
			this.lbl_ryokin_no.Size = new System.Drawing.Size(100, 20);
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(118, 264);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(100, 20);
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(224, 264);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(330, 264);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_spec_set
			//
			this.pnl_spec_set.Location = new System.Drawing.Point(436, 264);
			this.pnl_spec_set.Name = "pnl_spec_set";
			this.pnl_spec_set.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_ryokin_set_name
			//
			this.lbl_ryokin_set_name.Location = new System.Drawing.Point(642, 264);
			this.lbl_ryokin_set_name.Name = "lbl_ryokin_set_name";
			this.lbl_ryokin_set_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_ryokin_set_no
			//
			this.lbl_ryokin_set_no.Location = new System.Drawing.Point(12, 390);
			this.lbl_ryokin_set_no.Name = "lbl_ryokin_set_no";
			this.lbl_ryokin_set_no.Size = new System.Drawing.Size(100, 20);
			//
			// Label11
			//
			this.Label11.Location = new System.Drawing.Point(118, 390);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(100, 20);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(224, 390);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(330, 390);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(436, 390);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// DialogEkarteTreatAndPs_AddSpec
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 422);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.lbl_ryokin_set_no);
			this.Controls.Add(this.lbl_ryokin_set_name);
			this.Controls.Add(this.pnl_spec_set);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.lbl_ryokin_no);
			this.Controls.Add(this.lbl_ryokin_name);
			this.Controls.Add(this.pnl_spec_item);
			this.Controls.Add(this.cbbx_count);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.btn_yes);
			this.Controls.Add(this.btn_no);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.pbx_icon);
			this.Controls.Add(this.lbl_msg1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogEkarteTreatAndPs_AddSpec";
			this.Panel2.ResumeLayout(false);
			this.pnl_spec_item.ResumeLayout(false);
			this.pnl_spec_set.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// A fee item is added with the count entered (an emptied count is refilled as it is left); a set is
		// added as it is.
		private void btn_yes_Click(object sender, EventArgs e)
		{
			// Only an item's count is read; for a set, spec_count keeps the value Load showed.
			if (cbbx_count.Enabled)
			{
				spec_count = Conversions.ToInteger(cbbx_count.Text);
			}
			DialogResult = System.Windows.Forms.DialogResult.Yes;
			Close();
		}

		private void cbbx_count_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Marking Enter handled keeps it from the combo box; focus moves to Yes so the count
			// is confirmed there.
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				btn_yes.Focus();
			}
		}

		// An emptied count goes back to the count kept.
		private void cbbx_count_Leave(object sender, EventArgs e)
		{
			if (cbbx_count.Text.Trim() == "")
			{
				cbbx_count.Text = Conversions.ToString(spec_count);
			}
		}

		// Shows the fee item or the set (its code starts as the treatment dialog's set codes do) that
		// is to be added to the spec.
		private void DialogEkarteTreatAndPs_AddSpec_Load(object sender, EventArgs e)
		{
			// Ordinal match of the code's start against the ztf() prefix; a matching code shows
			// the set panel and disables the count.
			bool is_set = _ryokin_no.StartsWith((string)global::g.kk.ztf(), StringComparison.Ordinal);
			lbl_msg1.Text = _consult_type + "を明細に追加しますか？";
			pnl_spec_set.Visible = is_set;
			pnl_spec_item.Visible = !is_set;
			if (is_set)
			{
				lbl_ryokin_set_no.Text = _ryokin_no;
				lbl_ryokin_set_name.Text = _ryokin_name;
			}
			else
			{
				lbl_ryokin_no.Text = _ryokin_no;
				lbl_ryokin_name.Text = _ryokin_name;
			}
			cbbx_count.Enabled = !is_set;
			// Items 1 to 10 are only choices; the Text set afterwards may show any spec_count,
			// such as 12.
			for (int i = 1; i <= 10; i++)
			{
				cbbx_count.Items.Add(Conversions.ToString(i));
			}
			cbbx_count.Text = Conversions.ToString(spec_count);
		}

		private void DialogEkarteTreatAndPs_AddSpec_Shown(object sender, EventArgs e)
		{
			if (cbbx_count.Enabled)
			{
				cbbx_count.Focus();
				cbbx_count.SelectAll();
			}
			else
			{
				btn_yes.Focus();
			}
		}

		// The count the treatment entry reads back (DialogEkarteTreatAndPs.AddSpec) under its short name.
		internal int SpecCount
		{
			get { return spec_count; }
		}
	}
}
