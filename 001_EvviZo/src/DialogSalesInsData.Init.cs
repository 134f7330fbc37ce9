/*
 * Lays out the insurance dialog and, on load, fills the karte-number, pet-name and exemption
 * labels. RowText reads a sales_row column by name and falls back to empty text, so a missing
 * value leaves a label blank instead of failing.
 */
namespace EvviZo {
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using System.Windows.Forms;

    // The rest of DialogSalesInsData: InitializeComponent and the display of the sales row.
    public partial class DialogSalesInsData {
        /// <summary>
        /// The debugger steps over this layout code instead of into it.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label36 = new System.Windows.Forms.Label();
            this.btn_close = new System.Windows.Forms.Button();
            this.lbl_karte_no = new System.Windows.Forms.Label();
            this.lbl_pet_name = new System.Windows.Forms.Label();
            this.lbl_sales_date = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label7 = new System.Windows.Forms.Label();
            this.pnl_anicom = new System.Windows.Forms.Panel();
            this.Label9 = new System.Windows.Forms.Label();
            this.Label8 = new System.Windows.Forms.Label();
            this.pnl_pf = new System.Windows.Forms.Panel();
            this.Label16 = new System.Windows.Forms.Label();
            this.Label17 = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.pnl_ipet = new System.Windows.Forms.Panel();
            this.Label10 = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label12 = new System.Windows.Forms.Label();
            this.Label19 = new System.Windows.Forms.Label();
            this.Label18 = new System.Windows.Forms.Label();
            this.lbl_cap_date3 = new System.Windows.Forms.Label();
            this.lbl_cap_date1 = new System.Windows.Forms.Label();
            this.lbl_cap_date2 = new System.Windows.Forms.Label();
            this.lbl_anicom_diag1 = new System.Windows.Forms.Label();
            this.lbl_anicom_diag2 = new System.Windows.Forms.Label();
            this.lbl_anicom_exempt = new System.Windows.Forms.Label();
            this.lbl_anicom_date = new System.Windows.Forms.Label();
            this.lbl_ipet_diag2 = new System.Windows.Forms.Label();
            this.lbl_ipet_diag1 = new System.Windows.Forms.Label();
            this.lbl_pf_date2 = new System.Windows.Forms.Label();
            this.lbl_pf_diag2 = new System.Windows.Forms.Label();
            this.lbl_pf_date1 = new System.Windows.Forms.Label();
            this.lbl_pf_diag1 = new System.Windows.Forms.Label();
            this.lbl_ins_name = new System.Windows.Forms.Label();
            this.lbl_ins_plan_name = new System.Windows.Forms.Label();
            this.lbl_approval_no = new System.Windows.Forms.Label();
            this.lbl_date3 = new System.Windows.Forms.Label();
            this.lbl_date2 = new System.Windows.Forms.Label();
            this.lbl_date1 = new System.Windows.Forms.Label();
            this.gbx_ins_detail = new System.Windows.Forms.GroupBox();
            this.gbx_ins_date = new System.Windows.Forms.GroupBox();
            this.Panel1.SuspendLayout();
            this.pnl_anicom.SuspendLayout();
            this.pnl_pf.SuspendLayout();
            this.pnl_ipet.SuspendLayout();
            this.gbx_ins_detail.SuspendLayout();
            this.gbx_ins_date.SuspendLayout();
            this.SuspendLayout();
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.Label1);
            this.Panel1.Controls.Add(this.Label2);
            this.Panel1.Controls.Add(this.Label3);
            this.Panel1.Controls.Add(this.Label36);
            this.Panel1.Controls.Add(this.lbl_karte_no);
            this.Panel1.Controls.Add(this.lbl_pet_name);
            this.Panel1.Controls.Add(this.lbl_sales_date);
            this.Panel1.Controls.Add(this.Label4);
            this.Panel1.Controls.Add(this.Label5);
            this.Panel1.Controls.Add(this.Label6);
            this.Panel1.Controls.Add(this.Label7);
            this.Panel1.Controls.Add(this.lbl_ins_name);
            this.Panel1.Controls.Add(this.lbl_ins_plan_name);
            this.Panel1.Controls.Add(this.lbl_approval_no);
            this.Panel1.Location = new System.Drawing.Point(6, 6);
            this.Panel1.Size = new System.Drawing.Size(516, 128);
            this.Panel1.Name = "Panel1";
            this.Panel1.TabIndex = 0;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(6, 6);
            this.Label1.Size = new System.Drawing.Size(120, 23);
            this.Label1.Name = "Label1";
            this.Label1.Text = "";
            this.Label1.TabIndex = 1;
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(132, 6);
            this.Label2.Size = new System.Drawing.Size(120, 23);
            this.Label2.Name = "Label2";
            this.Label2.Text = "";
            this.Label2.TabIndex = 2;
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(258, 6);
            this.Label3.Size = new System.Drawing.Size(120, 23);
            this.Label3.Name = "Label3";
            this.Label3.Text = "";
            this.Label3.TabIndex = 3;
            //
            // Label36
            //
            this.Label36.Location = new System.Drawing.Point(384, 6);
            this.Label36.Size = new System.Drawing.Size(120, 23);
            this.Label36.Name = "Label36";
            this.Label36.Text = "";
            this.Label36.TabIndex = 4;
            //
            // btn_close
            //
            this.btn_close.Location = new System.Drawing.Point(528, 6);
            this.btn_close.Size = new System.Drawing.Size(100, 30);
            this.btn_close.Name = "btn_close";
            this.btn_close.Text = "閉じる";
            this.btn_close.UseVisualStyleBackColor = true;
            this.btn_close.TabIndex = 5;
            //
            // lbl_karte_no
            //
            this.lbl_karte_no.Location = new System.Drawing.Point(6, 35);
            this.lbl_karte_no.Size = new System.Drawing.Size(120, 23);
            this.lbl_karte_no.Name = "lbl_karte_no";
            this.lbl_karte_no.Text = "";
            this.lbl_karte_no.TabIndex = 6;
            //
            // lbl_pet_name
            //
            this.lbl_pet_name.Location = new System.Drawing.Point(132, 35);
            this.lbl_pet_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_pet_name.Name = "lbl_pet_name";
            this.lbl_pet_name.Text = "";
            this.lbl_pet_name.TabIndex = 7;
            //
            // lbl_sales_date
            //
            this.lbl_sales_date.Location = new System.Drawing.Point(258, 35);
            this.lbl_sales_date.Size = new System.Drawing.Size(120, 23);
            this.lbl_sales_date.Name = "lbl_sales_date";
            this.lbl_sales_date.Text = "";
            this.lbl_sales_date.TabIndex = 8;
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(384, 35);
            this.Label4.Size = new System.Drawing.Size(120, 23);
            this.Label4.Name = "Label4";
            this.Label4.Text = "";
            this.Label4.TabIndex = 9;
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(6, 64);
            this.Label5.Size = new System.Drawing.Size(120, 23);
            this.Label5.Name = "Label5";
            this.Label5.Text = "";
            this.Label5.TabIndex = 10;
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(132, 64);
            this.Label6.Size = new System.Drawing.Size(120, 23);
            this.Label6.Name = "Label6";
            this.Label6.Text = "";
            this.Label6.TabIndex = 11;
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(258, 64);
            this.Label7.Size = new System.Drawing.Size(120, 23);
            this.Label7.Name = "Label7";
            this.Label7.Text = "";
            this.Label7.TabIndex = 12;
            //
            // pnl_anicom
            //
            this.pnl_anicom.Controls.Add(this.Label9);
            this.pnl_anicom.Controls.Add(this.Label8);
            this.pnl_anicom.Controls.Add(this.lbl_anicom_diag1);
            this.pnl_anicom.Controls.Add(this.lbl_anicom_diag2);
            this.pnl_anicom.Controls.Add(this.lbl_anicom_exempt);
            this.pnl_anicom.Controls.Add(this.lbl_anicom_date);
            this.pnl_anicom.Location = new System.Drawing.Point(6, 6);
            this.pnl_anicom.Size = new System.Drawing.Size(516, 70);
            this.pnl_anicom.Name = "pnl_anicom";
            this.pnl_anicom.TabIndex = 13;
            //
            // Label9
            //
            this.Label9.Location = new System.Drawing.Point(6, 6);
            this.Label9.Size = new System.Drawing.Size(120, 23);
            this.Label9.Name = "Label9";
            this.Label9.Text = "";
            this.Label9.TabIndex = 14;
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(132, 6);
            this.Label8.Size = new System.Drawing.Size(120, 23);
            this.Label8.Name = "Label8";
            this.Label8.Text = "";
            this.Label8.TabIndex = 15;
            //
            // pnl_pf
            //
            this.pnl_pf.Controls.Add(this.Label16);
            this.pnl_pf.Controls.Add(this.Label17);
            this.pnl_pf.Controls.Add(this.Label13);
            this.pnl_pf.Controls.Add(this.Label14);
            this.pnl_pf.Controls.Add(this.Label15);
            this.pnl_pf.Controls.Add(this.lbl_pf_date2);
            this.pnl_pf.Controls.Add(this.lbl_pf_diag2);
            this.pnl_pf.Controls.Add(this.lbl_pf_date1);
            this.pnl_pf.Controls.Add(this.lbl_pf_diag1);
            this.pnl_pf.Location = new System.Drawing.Point(6, 82);
            this.pnl_pf.Size = new System.Drawing.Size(516, 99);
            this.pnl_pf.Name = "pnl_pf";
            this.pnl_pf.TabIndex = 16;
            //
            // Label16
            //
            this.Label16.Location = new System.Drawing.Point(6, 6);
            this.Label16.Size = new System.Drawing.Size(120, 23);
            this.Label16.Name = "Label16";
            this.Label16.Text = "";
            this.Label16.TabIndex = 17;
            //
            // Label17
            //
            this.Label17.Location = new System.Drawing.Point(132, 6);
            this.Label17.Size = new System.Drawing.Size(120, 23);
            this.Label17.Name = "Label17";
            this.Label17.Text = "";
            this.Label17.TabIndex = 18;
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(258, 6);
            this.Label13.Size = new System.Drawing.Size(120, 23);
            this.Label13.Name = "Label13";
            this.Label13.Text = "";
            this.Label13.TabIndex = 19;
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(384, 6);
            this.Label14.Size = new System.Drawing.Size(120, 23);
            this.Label14.Name = "Label14";
            this.Label14.Text = "";
            this.Label14.TabIndex = 20;
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(6, 35);
            this.Label15.Size = new System.Drawing.Size(120, 23);
            this.Label15.Name = "Label15";
            this.Label15.Text = "";
            this.Label15.TabIndex = 21;
            //
            // pnl_ipet
            //
            this.pnl_ipet.Controls.Add(this.Label10);
            this.pnl_ipet.Controls.Add(this.Label11);
            this.pnl_ipet.Controls.Add(this.Label12);
            this.pnl_ipet.Controls.Add(this.lbl_ipet_diag2);
            this.pnl_ipet.Controls.Add(this.lbl_ipet_diag1);
            this.pnl_ipet.Location = new System.Drawing.Point(6, 187);
            this.pnl_ipet.Size = new System.Drawing.Size(516, 70);
            this.pnl_ipet.Name = "pnl_ipet";
            this.pnl_ipet.TabIndex = 22;
            //
            // Label10
            //
            this.Label10.Location = new System.Drawing.Point(6, 6);
            this.Label10.Size = new System.Drawing.Size(120, 23);
            this.Label10.Name = "Label10";
            this.Label10.Text = "";
            this.Label10.TabIndex = 23;
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(132, 6);
            this.Label11.Size = new System.Drawing.Size(120, 23);
            this.Label11.Name = "Label11";
            this.Label11.Text = "";
            this.Label11.TabIndex = 24;
            //
            // Label12
            //
            this.Label12.Location = new System.Drawing.Point(258, 6);
            this.Label12.Size = new System.Drawing.Size(120, 23);
            this.Label12.Name = "Label12";
            this.Label12.Text = "";
            this.Label12.TabIndex = 25;
            //
            // Label19
            //
            this.Label19.Location = new System.Drawing.Point(6, 6);
            this.Label19.Size = new System.Drawing.Size(120, 23);
            this.Label19.Name = "Label19";
            this.Label19.Text = "";
            this.Label19.TabIndex = 26;
            //
            // Label18
            //
            this.Label18.Location = new System.Drawing.Point(132, 6);
            this.Label18.Size = new System.Drawing.Size(120, 23);
            this.Label18.Name = "Label18";
            this.Label18.Text = "";
            this.Label18.TabIndex = 27;
            //
            // lbl_cap_date3
            //
            this.lbl_cap_date3.Location = new System.Drawing.Point(258, 6);
            this.lbl_cap_date3.Size = new System.Drawing.Size(120, 23);
            this.lbl_cap_date3.Name = "lbl_cap_date3";
            this.lbl_cap_date3.Text = "";
            this.lbl_cap_date3.TabIndex = 28;
            //
            // lbl_cap_date1
            //
            this.lbl_cap_date1.Location = new System.Drawing.Point(384, 6);
            this.lbl_cap_date1.Size = new System.Drawing.Size(120, 23);
            this.lbl_cap_date1.Name = "lbl_cap_date1";
            this.lbl_cap_date1.Text = "";
            this.lbl_cap_date1.TabIndex = 29;
            //
            // lbl_cap_date2
            //
            this.lbl_cap_date2.Location = new System.Drawing.Point(6, 35);
            this.lbl_cap_date2.Size = new System.Drawing.Size(120, 23);
            this.lbl_cap_date2.Name = "lbl_cap_date2";
            this.lbl_cap_date2.Text = "";
            this.lbl_cap_date2.TabIndex = 30;
            //
            // lbl_anicom_diag1
            //
            this.lbl_anicom_diag1.Location = new System.Drawing.Point(258, 6);
            this.lbl_anicom_diag1.Size = new System.Drawing.Size(120, 23);
            this.lbl_anicom_diag1.Name = "lbl_anicom_diag1";
            this.lbl_anicom_diag1.Text = "";
            this.lbl_anicom_diag1.TabIndex = 31;
            //
            // lbl_anicom_diag2
            //
            this.lbl_anicom_diag2.Location = new System.Drawing.Point(384, 6);
            this.lbl_anicom_diag2.Size = new System.Drawing.Size(120, 23);
            this.lbl_anicom_diag2.Name = "lbl_anicom_diag2";
            this.lbl_anicom_diag2.Text = "";
            this.lbl_anicom_diag2.TabIndex = 32;
            //
            // lbl_anicom_exempt
            //
            this.lbl_anicom_exempt.Location = new System.Drawing.Point(6, 35);
            this.lbl_anicom_exempt.Size = new System.Drawing.Size(120, 23);
            this.lbl_anicom_exempt.Name = "lbl_anicom_exempt";
            this.lbl_anicom_exempt.Text = "";
            this.lbl_anicom_exempt.TabIndex = 33;
            //
            // lbl_anicom_date
            //
            this.lbl_anicom_date.Location = new System.Drawing.Point(132, 35);
            this.lbl_anicom_date.Size = new System.Drawing.Size(120, 23);
            this.lbl_anicom_date.Name = "lbl_anicom_date";
            this.lbl_anicom_date.Text = "";
            this.lbl_anicom_date.TabIndex = 34;
            //
            // lbl_ipet_diag2
            //
            this.lbl_ipet_diag2.Location = new System.Drawing.Point(384, 6);
            this.lbl_ipet_diag2.Size = new System.Drawing.Size(120, 23);
            this.lbl_ipet_diag2.Name = "lbl_ipet_diag2";
            this.lbl_ipet_diag2.Text = "";
            this.lbl_ipet_diag2.TabIndex = 35;
            //
            // lbl_ipet_diag1
            //
            this.lbl_ipet_diag1.Location = new System.Drawing.Point(6, 35);
            this.lbl_ipet_diag1.Size = new System.Drawing.Size(120, 23);
            this.lbl_ipet_diag1.Name = "lbl_ipet_diag1";
            this.lbl_ipet_diag1.Text = "";
            this.lbl_ipet_diag1.TabIndex = 36;
            //
            // lbl_pf_date2
            //
            this.lbl_pf_date2.Location = new System.Drawing.Point(132, 35);
            this.lbl_pf_date2.Size = new System.Drawing.Size(120, 23);
            this.lbl_pf_date2.Name = "lbl_pf_date2";
            this.lbl_pf_date2.Text = "";
            this.lbl_pf_date2.TabIndex = 37;
            //
            // lbl_pf_diag2
            //
            this.lbl_pf_diag2.Location = new System.Drawing.Point(258, 35);
            this.lbl_pf_diag2.Size = new System.Drawing.Size(120, 23);
            this.lbl_pf_diag2.Name = "lbl_pf_diag2";
            this.lbl_pf_diag2.Text = "";
            this.lbl_pf_diag2.TabIndex = 38;
            //
            // lbl_pf_date1
            //
            this.lbl_pf_date1.Location = new System.Drawing.Point(384, 35);
            this.lbl_pf_date1.Size = new System.Drawing.Size(120, 23);
            this.lbl_pf_date1.Name = "lbl_pf_date1";
            this.lbl_pf_date1.Text = "";
            this.lbl_pf_date1.TabIndex = 39;
            //
            // lbl_pf_diag1
            //
            this.lbl_pf_diag1.Location = new System.Drawing.Point(6, 64);
            this.lbl_pf_diag1.Size = new System.Drawing.Size(120, 23);
            this.lbl_pf_diag1.Name = "lbl_pf_diag1";
            this.lbl_pf_diag1.Text = "";
            this.lbl_pf_diag1.TabIndex = 40;
            //
            // lbl_ins_name
            //
            this.lbl_ins_name.Location = new System.Drawing.Point(384, 64);
            this.lbl_ins_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_ins_name.Name = "lbl_ins_name";
            this.lbl_ins_name.Text = "";
            this.lbl_ins_name.TabIndex = 41;
            //
            // lbl_ins_plan_name
            //
            this.lbl_ins_plan_name.Location = new System.Drawing.Point(6, 93);
            this.lbl_ins_plan_name.Size = new System.Drawing.Size(120, 23);
            this.lbl_ins_plan_name.Name = "lbl_ins_plan_name";
            this.lbl_ins_plan_name.Text = "";
            this.lbl_ins_plan_name.TabIndex = 42;
            //
            // lbl_approval_no
            //
            this.lbl_approval_no.Location = new System.Drawing.Point(132, 93);
            this.lbl_approval_no.Size = new System.Drawing.Size(120, 23);
            this.lbl_approval_no.Name = "lbl_approval_no";
            this.lbl_approval_no.Text = "";
            this.lbl_approval_no.TabIndex = 43;
            //
            // lbl_date3
            //
            this.lbl_date3.Location = new System.Drawing.Point(132, 35);
            this.lbl_date3.Size = new System.Drawing.Size(120, 23);
            this.lbl_date3.Name = "lbl_date3";
            this.lbl_date3.Text = "";
            this.lbl_date3.TabIndex = 44;
            //
            // lbl_date2
            //
            this.lbl_date2.Location = new System.Drawing.Point(258, 35);
            this.lbl_date2.Size = new System.Drawing.Size(120, 23);
            this.lbl_date2.Name = "lbl_date2";
            this.lbl_date2.Text = "";
            this.lbl_date2.TabIndex = 45;
            //
            // lbl_date1
            //
            this.lbl_date1.Location = new System.Drawing.Point(384, 35);
            this.lbl_date1.Size = new System.Drawing.Size(120, 23);
            this.lbl_date1.Name = "lbl_date1";
            this.lbl_date1.Text = "";
            this.lbl_date1.TabIndex = 46;
            //
            // gbx_ins_detail
            //
            this.gbx_ins_detail.Controls.Add(this.pnl_anicom);
            this.gbx_ins_detail.Controls.Add(this.pnl_pf);
            this.gbx_ins_detail.Controls.Add(this.pnl_ipet);
            this.gbx_ins_detail.Location = new System.Drawing.Point(634, 6);
            this.gbx_ins_detail.Size = new System.Drawing.Size(534, 291);
            this.gbx_ins_detail.Name = "gbx_ins_detail";
            this.gbx_ins_detail.Text = "保険の内容";
            this.gbx_ins_detail.TabIndex = 47;
            //
            // gbx_ins_date
            //
            this.gbx_ins_date.Controls.Add(this.Label19);
            this.gbx_ins_date.Controls.Add(this.Label18);
            this.gbx_ins_date.Controls.Add(this.lbl_cap_date3);
            this.gbx_ins_date.Controls.Add(this.lbl_cap_date1);
            this.gbx_ins_date.Controls.Add(this.lbl_cap_date2);
            this.gbx_ins_date.Controls.Add(this.lbl_date3);
            this.gbx_ins_date.Controls.Add(this.lbl_date2);
            this.gbx_ins_date.Controls.Add(this.lbl_date1);
            this.gbx_ins_date.Location = new System.Drawing.Point(6, 303);
            this.gbx_ins_date.Size = new System.Drawing.Size(516, 92);
            this.gbx_ins_date.Name = "gbx_ins_date";
            this.gbx_ins_date.Text = "日付";
            this.gbx_ins_date.TabIndex = 48;
            //
            // DialogSalesInsData
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(1180, 407);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.btn_close);
            this.Controls.Add(this.gbx_ins_detail);
            this.Controls.Add(this.gbx_ins_date);
            this.Name = "DialogSalesInsData";
            this.Text = "保険の情報";
            this.Panel1.ResumeLayout(false);
            this.pnl_anicom.ResumeLayout(false);
            this.pnl_pf.ResumeLayout(false);
            this.pnl_ipet.ResumeLayout(false);
            this.gbx_ins_detail.ResumeLayout(false);
            this.gbx_ins_date.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        // 売上の保険情報の表示（労災の情報は詳細欄に）
        private void DialogSalesInsData_Load(object sender, System.EventArgs e) {
            lbl_karte_no.Text = RowText((string)global::g.kk.yhm());
            lbl_pet_name.Text = RowText((string)global::g.kk.yhn());
            lbl_anicom_exempt.Text = GetWorkInsurerText();
        }

        private string RowText(string column) {
            // Each case is checked before indexing. Indexing a missing column would throw, and a
            // DBNull value would not convert to text, so all three give "".
            if (sales_row == null || !sales_row.Table.Columns.Contains(column) || Information.IsDBNull(sales_row[column])) {
                return "";
            }
            return Conversions.ToString(sales_row[column]);
        }
    }
}
