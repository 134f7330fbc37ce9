/*
 * Builds the vaccine check-list, laid out like the medicine list, whose keys are matched against
 * one of two lists chosen by vacType. CheckedList picks vac2ChkList for vacType 2 and vac1ChkList
 * for any other value. xL ticks rows from that list, or none when it is null, and b toggles a
 * clicked row. bia writes the ticked keys back to the same list before closing with OK.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	// The vaccine list's controls (InitializeComponent) and the handlers of its check list.
	public partial class DialogDmVacMedicList
	{
		private void InitializeComponent()
		{
			this.Panel1 = new Panel();
			this.btn_ok = new Button();
			this.btn_cancel = new Button();
			this.lbl_cap = new Label();
			this.c1fg = new C1FlexGrid();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_cap
			//
			this.lbl_cap.Dock = DockStyle.Top;
			this.lbl_cap.Name = "lbl_cap";
			this.lbl_cap.Size = new Size(300, 24);
			this.lbl_cap.TabIndex = 0;
			this.lbl_cap.Text = "ワクチンを選択してください";
			this.lbl_cap.TextAlign = ContentAlignment.MiddleLeft;
			//
			// c1fg
			//
			this.c1fg.AllowEditing = false;
			this.c1fg.Cols.Count = 3;
			this.c1fg.Cols.Fixed = 0;
			this.c1fg.Cols[0].DataType = typeof(bool);
			this.c1fg.Cols[0].Width = 30;
			this.c1fg.Cols[1].Width = 240;
			this.c1fg.Cols[2].Visible = false;
			this.c1fg.Dock = DockStyle.Fill;
			this.c1fg.Name = "c1fg";
			this.c1fg.Rows.Count = 1;
			this.c1fg.Rows.Fixed = 1;
			this.c1fg.TabIndex = 1;
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.btn_ok);
			this.Panel1.Controls.Add(this.btn_cancel);
			this.Panel1.Dock = DockStyle.Bottom;
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(300, 44);
			this.Panel1.TabIndex = 2;
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(96, 6);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(95, 32);
			this.btn_ok.TabIndex = 0;
			this.btn_ok.Text = "OK";
			this.btn_ok.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.DialogResult = DialogResult.Cancel;
			this.btn_cancel.Location = new Point(197, 6);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// DialogDmMedicList
			//
			this.AcceptButton = this.btn_ok;
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.CancelButton = this.btn_cancel;
			this.ClientSize = new Size(300, 360);
			this.Controls.Add(this.c1fg);
			this.Controls.Add(this.lbl_cap);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
			this.Name = "DialogDmVacMedicList";
			this.StartPosition = FormStartPosition.Manual;
			this.Text = "ワクチン選択";
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 選択中のワクチン種別 (1: 1種目 / 2: 2種目) のチェック一覧
		private System.Collections.Generic.List<string> CheckedList()
		{
			return vacType == 2 ? vac2ChkList : vac1ChkList;
		}

		// 呼び出し元のボタン位置に出し、選択済みのワクチンにチェックを付ける
		private void xL(object sender, EventArgs e)
		{
			Location = pos;
			System.Collections.Generic.List<string> list = CheckedList();
			for (int row = c1fg.Rows.Fixed; row < c1fg.Rows.Count; row++)
			{
				c1fg[row, 0] = list != null && list.Contains(Convert.ToString(c1fg[row, 2]));
			}
		}

		private void bia(object sender, EventArgs e)
		{
			System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>();
			for (int row = c1fg.Rows.Fixed; row < c1fg.Rows.Count; row++)
			{
				if (Convert.ToBoolean(c1fg[row, 0]))
				{
					list.Add(Convert.ToString(c1fg[row, 2]));
				}
			}
			if (vacType == 2)
			{
				vac2ChkList = list;
			}
			else
			{
				vac1ChkList = list;
			}
			DialogResult = DialogResult.OK;
		}

		// 行をクリックするとチェックを切り替える
		private void b(object sender, MouseEventArgs e)
		{
			int row = c1fg.HitTest(e.X, e.Y).Row;
			if (row >= c1fg.Rows.Fixed && row < c1fg.Rows.Count)
			{
				c1fg[row, 0] = !Convert.ToBoolean(c1fg[row, 0]);
			}
		}

		// ダブルクリックはその1行だけを選んで閉じる
		private void Q(object sender, MouseEventArgs e)
		{
			int row = c1fg.HitTest(e.X, e.Y).Row;
			if (row >= c1fg.Rows.Fixed && row < c1fg.Rows.Count)
			{
				// Unlike the medicine list, a double-click clears every other tick and reuses bia,
				// so the single key lands in the list vacType selects.
				for (int other = c1fg.Rows.Fixed; other < c1fg.Rows.Count; other++)
				{
					c1fg[other, 0] = other == row;
				}
				bia(sender, e);
			}
		}
	}
}
