/*
 * Shows taboo entries in a grid with a check column and a read-only name column, plus an optional
 * panel for typing one more. get_fgtaboo fills the grid from the saved string. The check, toggle
 * and text-change handlers each call CountCheckedItems, which shows the limit warning and enables
 * or disables OK. btn_ok_Click then gathers the checked names and the trimmed typed name into
 * items and closes with OK.
 */
namespace EvviZo
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Windows.Forms;

    public partial class DialogTaboo
    {
        /// <summary>列　チェック</summary>
        private const int COL_CHECK = 1;

        /// <summary>列　禁忌内容</summary>
        private const int COL_NAME = 2;

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.c1fg_taboo = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.cbx_taboo_input = new System.Windows.Forms.CheckBox();
            this.pnl_input = new System.Windows.Forms.Panel();
            this.Label1 = new System.Windows.Forms.Label();
            this.tbx_code = new System.Windows.Forms.TextBox();
            this.tbx_name = new System.Windows.Forms.TextBox();
            this.lbl_warn_name_size = new System.Windows.Forms.Label();
            this.lbl_warn = new System.Windows.Forms.Label();
            this.btn_ok = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.Panel1.SuspendLayout();
            this.pnl_input.SuspendLayout();
            this.SuspendLayout();
            //
            // c1fg_taboo
            //
            this.c1fg_taboo.AllowEditing = true;
            this.c1fg_taboo.Cols.Count = 3;
            this.c1fg_taboo.Cols.Fixed = 1;
            this.c1fg_taboo.Cols[0].Width = 20;
            this.c1fg_taboo.Cols[COL_CHECK].DataType = typeof(bool);
            this.c1fg_taboo.Cols[COL_CHECK].Width = 30;
            this.c1fg_taboo.Cols[COL_NAME].Width = 300;
            this.c1fg_taboo.Cols[COL_NAME].AllowEditing = false;
            this.c1fg_taboo.Location = new System.Drawing.Point(12, 12);
            this.c1fg_taboo.Name = "c1fg_taboo";
            this.c1fg_taboo.Rows.Count = 1;
            this.c1fg_taboo.Rows.Fixed = 1;
            this.c1fg_taboo.Size = new System.Drawing.Size(360, 250);
            this.c1fg_taboo.TabIndex = 0;
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.cbx_taboo_input);
            this.Panel1.Controls.Add(this.pnl_input);
            this.Panel1.Location = new System.Drawing.Point(12, 268);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(360, 70);
            this.Panel1.TabIndex = 1;
            //
            // cbx_taboo_input
            //
            this.cbx_taboo_input.AutoSize = true;
            this.cbx_taboo_input.Location = new System.Drawing.Point(3, 3);
            this.cbx_taboo_input.Name = "cbx_taboo_input";
            this.cbx_taboo_input.Size = new System.Drawing.Size(120, 19);
            this.cbx_taboo_input.TabIndex = 0;
            this.cbx_taboo_input.Text = "禁忌を入力する";
            this.cbx_taboo_input.UseVisualStyleBackColor = true;
            //
            // pnl_input
            //
            this.pnl_input.Controls.Add(this.Label1);
            this.pnl_input.Controls.Add(this.tbx_code);
            this.pnl_input.Controls.Add(this.tbx_name);
            this.pnl_input.Controls.Add(this.lbl_warn_name_size);
            this.pnl_input.Enabled = false;
            this.pnl_input.Location = new System.Drawing.Point(0, 25);
            this.pnl_input.Name = "pnl_input";
            this.pnl_input.Size = new System.Drawing.Size(360, 45);
            this.pnl_input.TabIndex = 1;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(3, 6);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(60, 19);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "禁忌";
            //
            // tbx_code
            //
            this.tbx_code.Location = new System.Drawing.Point(66, 3);
            this.tbx_code.Name = "tbx_code";
            this.tbx_code.Size = new System.Drawing.Size(60, 23);
            this.tbx_code.TabIndex = 1;
            //
            // tbx_name
            //
            this.tbx_name.Location = new System.Drawing.Point(132, 3);
            this.tbx_name.Name = "tbx_name";
            this.tbx_name.Size = new System.Drawing.Size(225, 23);
            this.tbx_name.TabIndex = 2;
            //
            // lbl_warn_name_size
            //
            this.lbl_warn_name_size.ForeColor = System.Drawing.Color.Red;
            this.lbl_warn_name_size.Location = new System.Drawing.Point(132, 27);
            this.lbl_warn_name_size.Name = "lbl_warn_name_size";
            this.lbl_warn_name_size.Size = new System.Drawing.Size(225, 16);
            this.lbl_warn_name_size.TabIndex = 3;
            this.lbl_warn_name_size.Text = "全角20文字以内で入力してください";
            this.lbl_warn_name_size.Visible = false;
            //
            // lbl_warn
            //
            this.lbl_warn.ForeColor = System.Drawing.Color.Red;
            this.lbl_warn.Location = new System.Drawing.Point(12, 345);
            this.lbl_warn.Name = "lbl_warn";
            this.lbl_warn.Size = new System.Drawing.Size(180, 30);
            this.lbl_warn.TabIndex = 2;
            this.lbl_warn.Text = "禁忌は10件までです";
            this.lbl_warn.Visible = false;
            //
            // btn_ok
            //
            this.btn_ok.Location = new System.Drawing.Point(196, 345);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new System.Drawing.Size(85, 30);
            this.btn_ok.TabIndex = 3;
            this.btn_ok.Text = "OK";
            this.btn_ok.UseVisualStyleBackColor = true;
            //
            // btn_cancel
            //
            this.btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btn_cancel.Location = new System.Drawing.Point(287, 345);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(85, 30);
            this.btn_cancel.TabIndex = 4;
            this.btn_cancel.Text = "キャンセル";
            this.btn_cancel.UseVisualStyleBackColor = true;
            //
            // DialogTaboo
            //
            this.AcceptButton = this.btn_ok;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.CancelButton = this.btn_cancel;
            this.ClientSize = new System.Drawing.Size(384, 387);
            this.Controls.Add(this.c1fg_taboo);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.lbl_warn);
            this.Controls.Add(this.btn_ok);
            this.Controls.Add(this.btn_cancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "DialogTaboo";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "禁忌";
            this.Panel1.ResumeLayout(false);
            this.Panel1.PerformLayout();
            this.pnl_input.ResumeLayout(false);
            this.pnl_input.PerformLayout();
            this.ResumeLayout(false);
        }

        /// <summary>
        /// 禁忌一覧の表示（編集時は登録済みの禁忌をチェック済みで並べる）
        /// </summary>
        private void get_fgtaboo()
        {
            // Cuts the grid back to its header row so a repeat call does not duplicate entries.
            c1fg_taboo.Rows.Count = c1fg_taboo.Rows.Fixed;
            if (has_taboo_str)
            {
                // Splits on the separator from g.kk.ypl; empty pieces, such as one after a
                // trailing separator, are skipped.
                foreach (string item in Strings.Split(saved_taboo_str, (string)global::g.kk.ypl()))
                {
                    if (item.Length > 0)
                    {
                        AddTabooRow(item, true);
                    }
                }
            }
            CountCheckedItems();
        }

        private void AddTabooRow(string name, bool isChecked)
        {
            // The old row count is the index of the new row.
            int row = c1fg_taboo.Rows.Count;
            c1fg_taboo.Rows.Count = row + 1;
            c1fg_taboo[row, COL_CHECK] = isChecked;
            c1fg_taboo[row, COL_NAME] = name;
        }

        /// <summary>
        /// チェック数の確認（MAX_TABOO_NUMを超えると警告してOKを止める）
        /// </summary>
        private void CountCheckedItems()
        {
            items_num = 0;
            for (int row = c1fg_taboo.Rows.Fixed; row < c1fg_taboo.Rows.Count; row++)
            {
                // An unset cell is null, and the ?? fallback counts it as unchecked.
                if (Conversions.ToBoolean(c1fg_taboo[row, COL_CHECK] ?? false))
                {
                    items_num++;
                }
            }
            // The typed name adds one only while entry is on and the text is non-empty; with a
            // limit of 10, ten checked rows plus a typed name give 11.
            int total = items_num + ((cbx_taboo_input.Checked && tbx_name.Text.Length > 0) ? 1 : 0);
            lbl_warn.Visible = total > MAX_TABOO_NUM;
            // OK also stays off while ValidEditItems rejects tbx_name, whether or not entry is on.
            btn_ok.Enabled = total <= MAX_TABOO_NUM && ValidEditItems(tbx_name);
        }

        private void c1fg_taboo_CellChecked(object sender, C1.Win.C1FlexGrid.RowColEventArgs e)
        {
            CountCheckedItems();
        }

        private void cbx_taboo_input_CheckedChanged(object sender, EventArgs e)
        {
            // The typed name's share of the count depends on this box, so the count is redone.
            pnl_input.Enabled = cbx_taboo_input.Checked;
            CountCheckedItems();
        }

        private void tbx_name_TextChanged(object sender, EventArgs e)
        {
            lbl_warn_name_size.Visible = !ValidEditItems(tbx_name);
            CountCheckedItems();
        }

        private void tbx_code_TextChanged(object sender, EventArgs e)
        {
            CountCheckedItems();
        }

        /// <summary>
        /// OK　チェックした禁忌と入力した禁忌をitemsに返す
        /// </summary>
        private void btn_ok_Click(object sender, EventArgs e)
        {
            items.Clear();
            for (int row = c1fg_taboo.Rows.Fixed; row < c1fg_taboo.Rows.Count; row++)
            {
                if (Conversions.ToBoolean(c1fg_taboo[row, COL_CHECK] ?? false))
                {
                    items.Add(Conversions.ToString(c1fg_taboo[row, COL_NAME]));
                }
            }
            // Because of the trim, a name of only spaces adds nothing.
            if (cbx_taboo_input.Checked && tbx_name.Text.Trim().Length > 0)
            {
                items.Add(tbx_name.Text.Trim());
            }
            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
