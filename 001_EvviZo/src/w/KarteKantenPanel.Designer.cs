using global::System.ComponentModel;
using global::System.Diagnostics;
using global::System.Drawing;
using global::System.Windows.Forms;

namespace w
{
    internal partial class KarteKantenPanel : UserControl
    {
        // メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            pnl_select = new Panel();
            cbx_select = new CheckBox();
            pnl_spec_dta = new Panel();
            lbl_karte_no_cap = new Label();
            lbl_karte_no_sep = new Label();
            lbl_karte_no = new Label();
            lbl_pet_name_cap = new Label();
            lbl_pet_name_sep = new Label();
            lbl_pet_name = new Label();
            lbl_consult_date_range_cap = new Label();
            lbl_consult_date_range_sep = new Label();
            lbl_consult_date_range = new Label();
            lbl_result1_cap = new Label();
            lbl_result1 = new Label();
            lbl_result2_cap = new Label();
            lbl_result2 = new Label();
            lbl_result3_cap = new Label();
            lbl_result3 = new Label();
            lbl_result4_cap = new Label();
            lbl_result4 = new Label();
            lbl_inspayment_cap = new Label();
            lbl_inspayment = new Label();
            lbl_copayment_cap = new Label();
            lbl_copayment = new Label();
            lbl_split = new Label();
            lbl_total_cap = new Label();
            lbl_total = new Label();
            pnl_select.SuspendLayout();
            pnl_spec_dta.SuspendLayout();
            SuspendLayout();
            // 
            // pnl_select
            // 
            pnl_select.Controls.Add(cbx_select);
            pnl_select.Dock = DockStyle.Left;
            pnl_select.Location = new Point(0, 0);
            pnl_select.Name = "pnl_select";
            pnl_select.Size = new Size(28, 24);
            pnl_select.TabIndex = 0;
            // 
            // cbx_select
            // 
            cbx_select.AutoSize = true;
            cbx_select.Location = new Point(7, 5);
            cbx_select.Name = "cbx_select";
            cbx_select.Size = new Size(15, 14);
            cbx_select.TabIndex = 0;
            cbx_select.UseVisualStyleBackColor = true;
            // 
            // pnl_spec_dta
            // 
            pnl_spec_dta.Controls.Add(lbl_karte_no_cap);
            pnl_spec_dta.Controls.Add(lbl_karte_no_sep);
            pnl_spec_dta.Controls.Add(lbl_karte_no);
            pnl_spec_dta.Controls.Add(lbl_pet_name_cap);
            pnl_spec_dta.Controls.Add(lbl_pet_name_sep);
            pnl_spec_dta.Controls.Add(lbl_pet_name);
            pnl_spec_dta.Controls.Add(lbl_consult_date_range_cap);
            pnl_spec_dta.Controls.Add(lbl_consult_date_range_sep);
            pnl_spec_dta.Controls.Add(lbl_consult_date_range);
            pnl_spec_dta.Controls.Add(lbl_result1_cap);
            pnl_spec_dta.Controls.Add(lbl_result1);
            pnl_spec_dta.Controls.Add(lbl_result2_cap);
            pnl_spec_dta.Controls.Add(lbl_result2);
            pnl_spec_dta.Controls.Add(lbl_result3_cap);
            pnl_spec_dta.Controls.Add(lbl_result3);
            pnl_spec_dta.Controls.Add(lbl_result4_cap);
            pnl_spec_dta.Controls.Add(lbl_result4);
            pnl_spec_dta.Controls.Add(lbl_inspayment_cap);
            pnl_spec_dta.Controls.Add(lbl_inspayment);
            pnl_spec_dta.Controls.Add(lbl_copayment_cap);
            pnl_spec_dta.Controls.Add(lbl_copayment);
            pnl_spec_dta.Controls.Add(lbl_split);
            pnl_spec_dta.Controls.Add(lbl_total_cap);
            pnl_spec_dta.Controls.Add(lbl_total);
            pnl_spec_dta.Dock = DockStyle.Fill;
            pnl_spec_dta.Location = new Point(28, 0);
            pnl_spec_dta.Name = "pnl_spec_dta";
            pnl_spec_dta.Size = new Size(1548, 24);
            pnl_spec_dta.TabIndex = 1;
            // 
            // lbl_karte_no_cap
            // 
            lbl_karte_no_cap.Location = new Point(2, 4);
            lbl_karte_no_cap.Name = "lbl_karte_no_cap";
            lbl_karte_no_cap.Size = new Size(70, 16);
            lbl_karte_no_cap.TabIndex = 0;
            lbl_karte_no_cap.Text = "カルテNo";
            // 
            // lbl_karte_no_sep
            // 
            lbl_karte_no_sep.Location = new Point(74, 4);
            lbl_karte_no_sep.Name = "lbl_karte_no_sep";
            lbl_karte_no_sep.Size = new Size(8, 16);
            lbl_karte_no_sep.TabIndex = 1;
            lbl_karte_no_sep.Text = ":";
            // 
            // lbl_karte_no
            // 
            lbl_karte_no.Location = new Point(84, 4);
            lbl_karte_no.Name = "lbl_karte_no";
            lbl_karte_no.Size = new Size(80, 16);
            lbl_karte_no.TabIndex = 2;
            // 
            // lbl_pet_name_cap
            // 
            lbl_pet_name_cap.Location = new Point(166, 4);
            lbl_pet_name_cap.Name = "lbl_pet_name_cap";
            lbl_pet_name_cap.Size = new Size(60, 16);
            lbl_pet_name_cap.TabIndex = 3;
            lbl_pet_name_cap.Text = "ペット名";
            // 
            // lbl_pet_name_sep
            // 
            lbl_pet_name_sep.Location = new Point(228, 4);
            lbl_pet_name_sep.Name = "lbl_pet_name_sep";
            lbl_pet_name_sep.Size = new Size(8, 16);
            lbl_pet_name_sep.TabIndex = 4;
            lbl_pet_name_sep.Text = ":";
            // 
            // lbl_pet_name
            // 
            lbl_pet_name.Location = new Point(238, 4);
            lbl_pet_name.Name = "lbl_pet_name";
            lbl_pet_name.Size = new Size(120, 16);
            lbl_pet_name.TabIndex = 5;
            // 
            // lbl_consult_date_range_cap
            // 
            lbl_consult_date_range_cap.Location = new Point(360, 4);
            lbl_consult_date_range_cap.Name = "lbl_consult_date_range_cap";
            lbl_consult_date_range_cap.Size = new Size(60, 16);
            lbl_consult_date_range_cap.TabIndex = 6;
            lbl_consult_date_range_cap.Text = "診察期間";
            // 
            // lbl_consult_date_range_sep
            // 
            lbl_consult_date_range_sep.Location = new Point(422, 4);
            lbl_consult_date_range_sep.Name = "lbl_consult_date_range_sep";
            lbl_consult_date_range_sep.Size = new Size(8, 16);
            lbl_consult_date_range_sep.TabIndex = 7;
            lbl_consult_date_range_sep.Text = ":";
            // 
            // lbl_consult_date_range
            // 
            lbl_consult_date_range.Location = new Point(432, 4);
            lbl_consult_date_range.Name = "lbl_consult_date_range";
            lbl_consult_date_range.Size = new Size(170, 16);
            lbl_consult_date_range.TabIndex = 8;
            // 
            // lbl_result1_cap
            // 
            lbl_result1_cap.Location = new Point(604, 4);
            lbl_result1_cap.Name = "lbl_result1_cap";
            lbl_result1_cap.Size = new Size(60, 16);
            lbl_result1_cap.TabIndex = 9;
            // 
            // lbl_result1
            // 
            lbl_result1.Location = new Point(666, 4);
            lbl_result1.Name = "lbl_result1";
            lbl_result1.Size = new Size(70, 16);
            lbl_result1.TabIndex = 10;
            lbl_result1.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_result2_cap
            // 
            lbl_result2_cap.Location = new Point(738, 4);
            lbl_result2_cap.Name = "lbl_result2_cap";
            lbl_result2_cap.Size = new Size(60, 16);
            lbl_result2_cap.TabIndex = 11;
            // 
            // lbl_result2
            // 
            lbl_result2.Location = new Point(800, 4);
            lbl_result2.Name = "lbl_result2";
            lbl_result2.Size = new Size(70, 16);
            lbl_result2.TabIndex = 12;
            lbl_result2.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_result3_cap
            // 
            lbl_result3_cap.Location = new Point(872, 4);
            lbl_result3_cap.Name = "lbl_result3_cap";
            lbl_result3_cap.Size = new Size(60, 16);
            lbl_result3_cap.TabIndex = 13;
            // 
            // lbl_result3
            // 
            lbl_result3.Location = new Point(934, 4);
            lbl_result3.Name = "lbl_result3";
            lbl_result3.Size = new Size(70, 16);
            lbl_result3.TabIndex = 14;
            lbl_result3.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_result4_cap
            // 
            lbl_result4_cap.Location = new Point(1006, 4);
            lbl_result4_cap.Name = "lbl_result4_cap";
            lbl_result4_cap.Size = new Size(60, 16);
            lbl_result4_cap.TabIndex = 15;
            // 
            // lbl_result4
            // 
            lbl_result4.Location = new Point(1068, 4);
            lbl_result4.Name = "lbl_result4";
            lbl_result4.Size = new Size(70, 16);
            lbl_result4.TabIndex = 16;
            lbl_result4.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_inspayment_cap
            // 
            lbl_inspayment_cap.Location = new Point(1140, 4);
            lbl_inspayment_cap.Name = "lbl_inspayment_cap";
            lbl_inspayment_cap.Size = new Size(60, 16);
            lbl_inspayment_cap.TabIndex = 17;
            lbl_inspayment_cap.Text = "保険負担";
            // 
            // lbl_inspayment
            // 
            lbl_inspayment.Location = new Point(1202, 4);
            lbl_inspayment.Name = "lbl_inspayment";
            lbl_inspayment.Size = new Size(70, 16);
            lbl_inspayment.TabIndex = 18;
            lbl_inspayment.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_copayment_cap
            // 
            lbl_copayment_cap.Location = new Point(1274, 4);
            lbl_copayment_cap.Name = "lbl_copayment_cap";
            lbl_copayment_cap.Size = new Size(60, 16);
            lbl_copayment_cap.TabIndex = 19;
            lbl_copayment_cap.Text = "自己負担";
            // 
            // lbl_copayment
            // 
            lbl_copayment.Location = new Point(1336, 4);
            lbl_copayment.Name = "lbl_copayment";
            lbl_copayment.Size = new Size(70, 16);
            lbl_copayment.TabIndex = 20;
            lbl_copayment.TextAlign = ContentAlignment.MiddleRight;
            // 
            // lbl_split
            // 
            lbl_split.Location = new Point(1408, 4);
            lbl_split.Name = "lbl_split";
            lbl_split.Size = new Size(12, 16);
            lbl_split.TabIndex = 21;
            lbl_split.Text = "/";
            // 
            // lbl_total_cap
            // 
            lbl_total_cap.Location = new Point(1422, 4);
            lbl_total_cap.Name = "lbl_total_cap";
            lbl_total_cap.Size = new Size(40, 16);
            lbl_total_cap.TabIndex = 22;
            lbl_total_cap.Text = "合計";
            // 
            // lbl_total
            // 
            lbl_total.Location = new Point(1464, 4);
            lbl_total.Name = "lbl_total";
            lbl_total.Size = new Size(80, 16);
            lbl_total.TabIndex = 23;
            lbl_total.TextAlign = ContentAlignment.MiddleRight;
            // 
            // KarteKantenPanel
            // 
            AutoScaleDimensions = new SizeF(6F, 12F);
            AutoScaleMode = AutoScaleMode.Font;
            BorderStyle = BorderStyle.FixedSingle;
            Controls.Add(pnl_spec_dta);
            Controls.Add(pnl_select);
            Name = "KarteKantenPanel";
            Size = new Size(1578, 26);
            pnl_select.ResumeLayout(false);
            pnl_select.PerformLayout();
            pnl_spec_dta.ResumeLayout(false);
            ResumeLayout(false);
        }
    }
}
