using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class FormSales
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.btn_home = new System.Windows.Forms.Button();
            this.btn_spreadsheet = new System.Windows.Forms.Button();
            this.lbl_info_product_account = new System.Windows.Forms.Label();
            this.btn_biz_repeat = new System.Windows.Forms.Button();
            this.pnl_spreadsheet = new System.Windows.Forms.Panel();
            this.Label8 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Label10 = new System.Windows.Forms.Label();
            this.btn_biz_ryokin_no_aggr = new System.Windows.Forms.Button();
            this.btn_biz_sales_by_item_by_month = new System.Windows.Forms.Button();
            this.btn_biz_sales_custlist = new System.Windows.Forms.Button();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label12 = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.pnl_biz_analysis = new System.Windows.Forms.Panel();
            this.btn_biz_visit_count = new System.Windows.Forms.Button();
            this.Label14 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.Label4 = new System.Windows.Forms.Label();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label43 = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.pnl_spreadsheet.SuspendLayout();
            this.pnl_biz_analysis.SuspendLayout();
            this.SuspendLayout();
            //
            // btn_home
            //
            this.btn_home.Location = new System.Drawing.Point(12, 12);
            this.btn_home.Name = "btn_home";
            this.btn_home.Size = new System.Drawing.Size(100, 30);
            this.btn_home.Text = "ホーム";
            //
            // lbl_info_product_account
            //
            this.lbl_info_product_account.Location = new System.Drawing.Point(120, 12);
            this.lbl_info_product_account.Name = "lbl_info_product_account";
            this.lbl_info_product_account.Size = new System.Drawing.Size(100, 20);
            this.lbl_info_product_account.Text = "";
            //
            // pnl_spreadsheet
            //
            this.pnl_spreadsheet.Controls.Add(this.btn_spreadsheet);
            this.pnl_spreadsheet.Location = new System.Drawing.Point(228, 12);
            this.pnl_spreadsheet.Name = "pnl_spreadsheet";
            this.pnl_spreadsheet.Size = new System.Drawing.Size(300, 80);
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(536, 12);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(100, 20);
            this.Label8.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(644, 12);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "";
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(752, 12);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(100, 20);
            this.Label5.Text = "";
            //
            // GroupBox1
            //
            this.GroupBox1.Location = new System.Drawing.Point(12, 100);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(300, 150);
            this.GroupBox1.Text = "";
            //
            // Label10
            //
            this.Label10.Location = new System.Drawing.Point(320, 100);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(100, 20);
            this.Label10.Text = "";
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(428, 100);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(100, 20);
            this.Label13.Text = "";
            //
            // Label12
            //
            this.Label12.Location = new System.Drawing.Point(536, 100);
            this.Label12.Name = "Label12";
            this.Label12.Size = new System.Drawing.Size(100, 20);
            this.Label12.Text = "";
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(644, 100);
            this.Label11.Name = "Label11";
            this.Label11.Size = new System.Drawing.Size(100, 20);
            this.Label11.Text = "";
            //
            // pnl_biz_analysis
            //
            this.pnl_biz_analysis.Controls.Add(this.btn_biz_repeat);
            this.pnl_biz_analysis.Controls.Add(this.btn_biz_ryokin_no_aggr);
            this.pnl_biz_analysis.Controls.Add(this.btn_biz_sales_by_item_by_month);
            this.pnl_biz_analysis.Controls.Add(this.btn_biz_sales_custlist);
            this.pnl_biz_analysis.Controls.Add(this.btn_biz_visit_count);
            this.pnl_biz_analysis.Location = new System.Drawing.Point(12, 258);
            this.pnl_biz_analysis.Name = "pnl_biz_analysis";
            this.pnl_biz_analysis.Size = new System.Drawing.Size(600, 160);
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(620, 258);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(100, 20);
            this.Label14.Text = "";
            //
            // GroupBox2
            //
            this.GroupBox2.Location = new System.Drawing.Point(12, 426);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(300, 150);
            this.GroupBox2.Text = "";
            //
            // Panel3
            //
            this.Panel3.Location = new System.Drawing.Point(320, 426);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(300, 200);
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(628, 426);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(12, 634);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(300, 200);
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(320, 634);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(428, 634);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "";
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new System.Drawing.Point(536, 634);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(100, 30);
            this.btn_dummy.Text = "";
            //
            // btn_spreadsheet
            //
            this.btn_spreadsheet.Location = new System.Drawing.Point(12, 12);
            this.btn_spreadsheet.Name = "btn_spreadsheet";
            this.btn_spreadsheet.Size = new System.Drawing.Size(160, 30);
            this.btn_spreadsheet.Text = "売上集計";
            //
            // btn_biz_repeat
            //
            this.btn_biz_repeat.Location = new System.Drawing.Point(12, 12);
            this.btn_biz_repeat.Name = "btn_biz_repeat";
            this.btn_biz_repeat.Size = new System.Drawing.Size(160, 30);
            this.btn_biz_repeat.Text = "リピート分析";
            //
            // btn_biz_ryokin_no_aggr
            //
            this.btn_biz_ryokin_no_aggr.Location = new System.Drawing.Point(180, 12);
            this.btn_biz_ryokin_no_aggr.Name = "btn_biz_ryokin_no_aggr";
            this.btn_biz_ryokin_no_aggr.Size = new System.Drawing.Size(160, 30);
            this.btn_biz_ryokin_no_aggr.Text = "料金項目別集計";
            //
            // btn_biz_sales_by_item_by_month
            //
            this.btn_biz_sales_by_item_by_month.Location = new System.Drawing.Point(348, 12);
            this.btn_biz_sales_by_item_by_month.Name = "btn_biz_sales_by_item_by_month";
            this.btn_biz_sales_by_item_by_month.Size = new System.Drawing.Size(160, 30);
            this.btn_biz_sales_by_item_by_month.Text = "月別 項目別売上";
            //
            // btn_biz_sales_custlist
            //
            this.btn_biz_sales_custlist.Location = new System.Drawing.Point(12, 50);
            this.btn_biz_sales_custlist.Name = "btn_biz_sales_custlist";
            this.btn_biz_sales_custlist.Size = new System.Drawing.Size(160, 30);
            this.btn_biz_sales_custlist.Text = "料金項目別 飼主・ペット一覧";
            //
            // btn_biz_visit_count
            //
            this.btn_biz_visit_count.Location = new System.Drawing.Point(180, 50);
            this.btn_biz_visit_count.Name = "btn_biz_visit_count";
            this.btn_biz_visit_count.Size = new System.Drawing.Size(160, 30);
            this.btn_biz_visit_count.Text = "来院数集計";
            //
            // FormSales
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1000, 700);
            this.Controls.Add(this.btn_home);
            this.Controls.Add(this.lbl_info_product_account);
            this.Controls.Add(this.pnl_spreadsheet);
            this.Controls.Add(this.Label8);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.Label10);
            this.Controls.Add(this.Label13);
            this.Controls.Add(this.Label12);
            this.Controls.Add(this.Label11);
            this.Controls.Add(this.pnl_biz_analysis);
            this.Controls.Add(this.Label14);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.Panel3);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label43);
            this.Controls.Add(this.btn_dummy);
            this.Name = "FormSales";
            this.Text = "売上・分析";
            this.pnl_spreadsheet.ResumeLayout(false);
            this.pnl_biz_analysis.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
