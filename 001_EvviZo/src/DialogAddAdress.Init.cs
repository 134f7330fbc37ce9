/*
 * Lays out the address-registration dialog and handles its input. Postcode keys are limited to
 * digits, and entering a box selects its text. Registering checks the input, warns once about a
 * duplicate postcode, then adds a row to the shared master table and saves it.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class DialogAddAdress
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.Label31 = new System.Windows.Forms.Label();
            this.tbx_postcode = new System.Windows.Forms.TextBox();
            this.lbl_samepostcode = new System.Windows.Forms.Label();
            this.Label30 = new System.Windows.Forms.Label();
            this.cbbx_prefectural = new System.Windows.Forms.ComboBox();
            this.tbx_address = new System.Windows.Forms.TextBox();
            this.cbx_ignoreregist = new System.Windows.Forms.CheckBox();
            this.btn_register = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.SuspendLayout();
            //
            // Label31
            //
            this.Label31.Location = new System.Drawing.Point(12, 15);
            this.Label31.Name = "Label31";
            this.Label31.Size = new System.Drawing.Size(80, 20);
            this.Label31.TabIndex = 0;
            this.Label31.Text = "郵便番号";
            //
            // tbx_postcode
            //
            this.tbx_postcode.ImeMode = System.Windows.Forms.ImeMode.Disable;
            this.tbx_postcode.Location = new System.Drawing.Point(98, 12);
            this.tbx_postcode.MaxLength = 7;
            this.tbx_postcode.Name = "tbx_postcode";
            this.tbx_postcode.Size = new System.Drawing.Size(90, 23);
            this.tbx_postcode.TabIndex = 1;
            //
            // lbl_samepostcode
            //
            this.lbl_samepostcode.ForeColor = System.Drawing.Color.Red;
            this.lbl_samepostcode.Location = new System.Drawing.Point(194, 15);
            this.lbl_samepostcode.Name = "lbl_samepostcode";
            this.lbl_samepostcode.Size = new System.Drawing.Size(230, 20);
            this.lbl_samepostcode.TabIndex = 2;
            this.lbl_samepostcode.Text = "同じ郵便番号が登録されています";
            this.lbl_samepostcode.Visible = false;
            //
            // Label30
            //
            this.Label30.Location = new System.Drawing.Point(12, 47);
            this.Label30.Name = "Label30";
            this.Label30.Size = new System.Drawing.Size(80, 20);
            this.Label30.TabIndex = 3;
            this.Label30.Text = "住所";
            //
            // cbbx_prefectural
            //
            this.cbbx_prefectural.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbbx_prefectural.Items.AddRange(new object[] {
                "北海道", "青森県", "岩手県", "宮城県", "秋田県", "山形県", "福島県", "茨城県", "栃木県", "群馬県",
                "埼玉県", "千葉県", "東京都", "神奈川県", "新潟県", "富山県", "石川県", "福井県", "山梨県", "長野県",
                "岐阜県", "静岡県", "愛知県", "三重県", "滋賀県", "京都府", "大阪府", "兵庫県", "奈良県", "和歌山県",
                "鳥取県", "島根県", "岡山県", "広島県", "山口県", "徳島県", "香川県", "愛媛県", "高知県", "福岡県",
                "佐賀県", "長崎県", "熊本県", "大分県", "宮崎県", "鹿児島県", "沖縄県"});
            this.cbbx_prefectural.Location = new System.Drawing.Point(98, 44);
            this.cbbx_prefectural.Name = "cbbx_prefectural";
            this.cbbx_prefectural.Size = new System.Drawing.Size(110, 23);
            this.cbbx_prefectural.TabIndex = 4;
            //
            // tbx_address
            //
            this.tbx_address.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
            this.tbx_address.Location = new System.Drawing.Point(214, 44);
            this.tbx_address.Name = "tbx_address";
            this.tbx_address.Size = new System.Drawing.Size(250, 23);
            this.tbx_address.TabIndex = 5;
            //
            // cbx_ignoreregist
            //
            this.cbx_ignoreregist.AutoSize = true;
            this.cbx_ignoreregist.Location = new System.Drawing.Point(98, 78);
            this.cbx_ignoreregist.Name = "cbx_ignoreregist";
            this.cbx_ignoreregist.Size = new System.Drawing.Size(200, 19);
            this.cbx_ignoreregist.TabIndex = 6;
            this.cbx_ignoreregist.Text = "同じ郵便番号でも登録する";
            this.cbx_ignoreregist.UseVisualStyleBackColor = true;
            this.cbx_ignoreregist.Visible = false;
            //
            // btn_register
            //
            this.btn_register.Location = new System.Drawing.Point(288, 108);
            this.btn_register.Name = "btn_register";
            this.btn_register.Size = new System.Drawing.Size(85, 30);
            this.btn_register.TabIndex = 7;
            this.btn_register.Text = "登録";
            this.btn_register.UseVisualStyleBackColor = true;
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(379, 108);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(85, 30);
            this.btn_cancel.TabIndex = 8;
            this.btn_cancel.Text = "閉じる";
            this.btn_cancel.UseVisualStyleBackColor = true;
            //
            // DialogAddAdress
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(476, 150);
            this.Controls.Add(this.Label31);
            this.Controls.Add(this.tbx_postcode);
            this.Controls.Add(this.lbl_samepostcode);
            this.Controls.Add(this.Label30);
            this.Controls.Add(this.cbbx_prefectural);
            this.Controls.Add(this.tbx_address);
            this.Controls.Add(this.cbx_ignoreregist);
            this.Controls.Add(this.btn_register);
            this.Controls.Add(this.btn_cancel);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "DialogAddAdress";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "住所の登録";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private void DialogAddAdress_Load(object sender, EventArgs e)
        {
            lbl_samepostcode.Visible = false;
            cbx_ignoreregist.Visible = false;
            tbx_postcode.Focus();
        }

        // 数字以外は入力させない
        private void KeyPress_For_Numberic(object sender, KeyPressEventArgs e)
        {
            // Control characters such as Backspace pass through so editing still works. Pasted
            // text is not filtered here; btn_register_Click checks it again.
            if (!char.IsDigit(e.KeyChar) && !char.IsControl(e.KeyChar))
            {
                e.Handled = true;
            }
        }

        // 郵便番号が変わったら同じ郵便番号の警告を消す
        private void KeyPress_For_Numberic(object sender, KeyEventArgs e)
        {
            // Any key change hides the duplicate warning and clears the confirmation, so a changed
            // postcode must be confirmed again.
            lbl_samepostcode.Visible = false;
            cbx_ignoreregist.Visible = false;
            cbx_ignoreregist.Checked = false;
        }

        private void tbx_postcode_Enter(object sender, EventArgs e)
        {
            tbx_postcode.SelectAll();
        }

        private void tbx_address_Enter(object sender, EventArgs e)
        {
            tbx_address.SelectAll();
        }

        // 登録
        private void btn_register_Click(object sender, EventArgs e)
        {
            string postcode = tbx_postcode.Text.Trim();
            // For example, 123-4567 fails on length 8, and 12345 fails on length 5.
            if (postcode.Length != 7 || !Versioned.IsNumeric(postcode) || cbbx_prefectural.SelectedIndex < 0 || tbx_address.Text.Trim().Length == 0)
            {
                MessageBox.Show("郵便番号(7桁)、都道府県、住所を入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            // 同じ郵便番号があれば、確認のチェックが付くまで登録しない
            if (!cbx_ignoreregist.Checked && ExistsSamePostCode(postcode))
            {
                // The first click shows the warning and checkbox. Only a second click with the box
                // checked registers a duplicate.
                lbl_samepostcode.Visible = true;
                cbx_ignoreregist.Visible = true;
                return;
            }
            DataTable table = global::EvviZo.My.MyProject.Forms.MDIParentStart._masterDataSet.Tables[global::w.ac.ZIP_REGIST_ADDRESS];
            DataColumn postcodeColumn = table.Columns[(string)global::g.kk.azjs()];
            DataRow row = table.NewRow();
            row[postcodeColumn] = postcode;
            // The address is held in the column after the postcode.
            row[postcodeColumn.Ordinal + 1] = cbbx_prefectural.Text + tbx_address.Text.Trim();
            table.Rows.Add(row);
            using (SqlDataAdapter dataAdapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.ZIP_REGIST_ADDRESS, global::w.ac.W))
            {
                new SqlCommandBuilder(dataAdapter);
                // Update sends every added, changed or deleted row pending in the table, not only
                // this one. The command builder created just before supplies its INSERT.
                dataAdapter.Update(table);
            }
            Close();
        }
    }
}
