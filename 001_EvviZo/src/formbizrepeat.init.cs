namespace EvviZo
{
    using System;
    using System.Windows.Forms;

    public partial class FormBizRepeat
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Label43 = new System.Windows.Forms.Label();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.c1fg_searchlist = new C1.Win.C1FlexGrid.C1FlexGrid();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.btn_back = new System.Windows.Forms.Button();
            this.pnl_dm_lastvisit = new System.Windows.Forms.Panel();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.cbx_petkind = new System.Windows.Forms.ComboBox();
            this.cbx_alive_only = new System.Windows.Forms.CheckBox();
            this.rbtn_order_visit_count = new System.Windows.Forms.RadioButton();
            this.rbtn_order_cust_no = new System.Windows.Forms.RadioButton();
            this.Panel1 = new System.Windows.Forms.Panel();
            this.lbl_search_msg = new System.Windows.Forms.Label();
            this.rbtn_visit = new System.Windows.Forms.RadioButton();
            this.rbtn_none_visit = new System.Windows.Forms.RadioButton();
            this.Panel4 = new System.Windows.Forms.Panel();
            this.NumericUpDown2 = new System.Windows.Forms.NumericUpDown();
            this.RadioButton5 = new System.Windows.Forms.RadioButton();
            this.NumericUpDown3 = new System.Windows.Forms.NumericUpDown();
            this.Label2 = new System.Windows.Forms.Label();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.btn_begindate = new System.Windows.Forms.Button();
            this.Panel2 = new System.Windows.Forms.Panel();
            this.cbbx_lastvisit_enddate = new System.Windows.Forms.ComboBox();
            this.tbx_dm_lastvisit_begindate = new System.Windows.Forms.TextBox();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.btn_aggr = new System.Windows.Forms.Button();
            this.Label3 = new System.Windows.Forms.Label();
            this.rbtn_visit_consec = new System.Windows.Forms.RadioButton();
            this.Panel3 = new System.Windows.Forms.Panel();
            this.Label4 = new System.Windows.Forms.Label();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(12, 12);
            this.Label43.Name = "Label43";
            this.Label43.Size = new System.Drawing.Size(100, 20);
            this.Label43.Text = "リピート分析";
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.c1fg_searchlist);
            this.GroupBox1.Location = new System.Drawing.Point(12, 40);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(960, 400);
            this.GroupBox1.Text = "";
            //
            // GroupBox2
            //
            this.GroupBox2.Location = new System.Drawing.Point(12, 448);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(300, 150);
            this.GroupBox2.Text = "";
            //
            // btn_back
            //
            this.btn_back.Location = new System.Drawing.Point(320, 448);
            this.btn_back.Name = "btn_back";
            this.btn_back.Size = new System.Drawing.Size(100, 30);
            this.btn_back.Text = "戻る";
            //
            // pnl_dm_lastvisit
            //
            this.pnl_dm_lastvisit.Location = new System.Drawing.Point(428, 448);
            this.pnl_dm_lastvisit.Name = "pnl_dm_lastvisit";
            this.pnl_dm_lastvisit.Size = new System.Drawing.Size(300, 200);
            //
            // GroupBox3
            //
            this.GroupBox3.Location = new System.Drawing.Point(12, 656);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(300, 150);
            this.GroupBox3.Text = "";
            //
            // cbx_petkind
            //
            this.cbx_petkind.Location = new System.Drawing.Point(320, 656);
            this.cbx_petkind.Name = "cbx_petkind";
            this.cbx_petkind.Size = new System.Drawing.Size(160, 23);
            //
            // cbx_alive_only
            //
            this.cbx_alive_only.Location = new System.Drawing.Point(488, 656);
            this.cbx_alive_only.Name = "cbx_alive_only";
            this.cbx_alive_only.Size = new System.Drawing.Size(140, 22);
            this.cbx_alive_only.Text = "生存のみ";
            //
            // rbtn_order_visit_count
            //
            this.rbtn_order_visit_count.Location = new System.Drawing.Point(636, 656);
            this.rbtn_order_visit_count.Name = "rbtn_order_visit_count";
            this.rbtn_order_visit_count.Size = new System.Drawing.Size(140, 22);
            this.rbtn_order_visit_count.Text = "来院回数順";
            //
            // rbtn_order_cust_no
            //
            this.rbtn_order_cust_no.Location = new System.Drawing.Point(784, 656);
            this.rbtn_order_cust_no.Name = "rbtn_order_cust_no";
            this.rbtn_order_cust_no.Size = new System.Drawing.Size(140, 22);
            this.rbtn_order_cust_no.Text = "顧客番号順";
            //
            // Panel1
            //
            this.Panel1.Location = new System.Drawing.Point(12, 814);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(300, 200);
            //
            // lbl_search_msg
            //
            this.lbl_search_msg.Location = new System.Drawing.Point(320, 814);
            this.lbl_search_msg.Name = "lbl_search_msg";
            this.lbl_search_msg.Size = new System.Drawing.Size(100, 20);
            this.lbl_search_msg.Text = "";
            //
            // rbtn_visit
            //
            this.rbtn_visit.Location = new System.Drawing.Point(428, 814);
            this.rbtn_visit.Name = "rbtn_visit";
            this.rbtn_visit.Size = new System.Drawing.Size(140, 22);
            this.rbtn_visit.Text = "来院";
            //
            // rbtn_none_visit
            //
            this.rbtn_none_visit.Location = new System.Drawing.Point(576, 814);
            this.rbtn_none_visit.Name = "rbtn_none_visit";
            this.rbtn_none_visit.Size = new System.Drawing.Size(140, 22);
            this.rbtn_none_visit.Text = "未来院";
            //
            // Panel4
            //
            this.Panel4.Location = new System.Drawing.Point(12, 1022);
            this.Panel4.Name = "Panel4";
            this.Panel4.Size = new System.Drawing.Size(300, 200);
            //
            // NumericUpDown2
            //
            this.NumericUpDown2.Location = new System.Drawing.Point(320, 1022);
            this.NumericUpDown2.Name = "NumericUpDown2";
            this.NumericUpDown2.Size = new System.Drawing.Size(60, 23);
            //
            // RadioButton5
            //
            this.RadioButton5.Location = new System.Drawing.Point(388, 1022);
            this.RadioButton5.Name = "RadioButton5";
            this.RadioButton5.Size = new System.Drawing.Size(140, 22);
            this.RadioButton5.Text = "";
            //
            // NumericUpDown3
            //
            this.NumericUpDown3.Location = new System.Drawing.Point(536, 1022);
            this.NumericUpDown3.Name = "NumericUpDown3";
            this.NumericUpDown3.Size = new System.Drawing.Size(60, 23);
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(604, 1022);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(100, 20);
            this.Label2.Text = "";
            //
            // tbx_enddate
            //
            this.tbx_enddate.Location = new System.Drawing.Point(712, 1022);
            this.tbx_enddate.Name = "tbx_enddate";
            this.tbx_enddate.Size = new System.Drawing.Size(120, 23);
            //
            // btn_begindate
            //
            this.btn_begindate.Location = new System.Drawing.Point(840, 1022);
            this.btn_begindate.Name = "btn_begindate";
            this.btn_begindate.Size = new System.Drawing.Size(100, 30);
            this.btn_begindate.Text = "...";
            this.btn_begindate.Click += new System.EventHandler(this.btn_begindate_Click);
            //
            // Panel2
            //
            this.Panel2.Location = new System.Drawing.Point(12, 1230);
            this.Panel2.Name = "Panel2";
            this.Panel2.Size = new System.Drawing.Size(300, 200);
            //
            // cbbx_lastvisit_enddate
            //
            this.cbbx_lastvisit_enddate.Location = new System.Drawing.Point(320, 1230);
            this.cbbx_lastvisit_enddate.Name = "cbbx_lastvisit_enddate";
            this.cbbx_lastvisit_enddate.Size = new System.Drawing.Size(160, 23);
            //
            // tbx_dm_lastvisit_begindate
            //
            this.tbx_dm_lastvisit_begindate.Location = new System.Drawing.Point(488, 1230);
            this.tbx_dm_lastvisit_begindate.Name = "tbx_dm_lastvisit_begindate";
            this.tbx_dm_lastvisit_begindate.Size = new System.Drawing.Size(120, 23);
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(616, 1230);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(100, 20);
            this.Label14.Text = "";
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(724, 1230);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(100, 20);
            this.Label1.Text = "";
            //
            // btn_aggr
            //
            this.btn_aggr.Location = new System.Drawing.Point(832, 1230);
            this.btn_aggr.Name = "btn_aggr";
            this.btn_aggr.Size = new System.Drawing.Size(100, 30);
            this.btn_aggr.Text = "集計";
            this.btn_aggr.Click += new System.EventHandler(this.btn_aggr_Click);
            //
            // Label3
            //
            this.Label3.Location = new System.Drawing.Point(12, 1438);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(100, 20);
            this.Label3.Text = "";
            //
            // rbtn_visit_consec
            //
            this.rbtn_visit_consec.Location = new System.Drawing.Point(120, 1438);
            this.rbtn_visit_consec.Name = "rbtn_visit_consec";
            this.rbtn_visit_consec.Size = new System.Drawing.Size(140, 22);
            this.rbtn_visit_consec.Text = "連続来院";
            //
            // Panel3
            //
            this.Panel3.Location = new System.Drawing.Point(268, 1438);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new System.Drawing.Size(300, 200);
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(576, 1438);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(100, 20);
            this.Label4.Text = "";
            //
            // c1fg_searchlist
            //
            this.c1fg_searchlist.Location = new System.Drawing.Point(12, 12);
            this.c1fg_searchlist.Name = "c1fg_searchlist";
            this.c1fg_searchlist.Size = new System.Drawing.Size(940, 370);
            //
            // FormBizRepeat
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1000, 700);
            this.Controls.Add(this.Label43);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.btn_back);
            this.Controls.Add(this.pnl_dm_lastvisit);
            this.Controls.Add(this.GroupBox3);
            this.Controls.Add(this.cbx_petkind);
            this.Controls.Add(this.cbx_alive_only);
            this.Controls.Add(this.rbtn_order_visit_count);
            this.Controls.Add(this.rbtn_order_cust_no);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.lbl_search_msg);
            this.Controls.Add(this.rbtn_visit);
            this.Controls.Add(this.rbtn_none_visit);
            this.Controls.Add(this.Panel4);
            this.Controls.Add(this.NumericUpDown2);
            this.Controls.Add(this.RadioButton5);
            this.Controls.Add(this.NumericUpDown3);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.tbx_enddate);
            this.Controls.Add(this.btn_begindate);
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.cbbx_lastvisit_enddate);
            this.Controls.Add(this.tbx_dm_lastvisit_begindate);
            this.Controls.Add(this.Label14);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.btn_aggr);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.rbtn_visit_consec);
            this.Controls.Add(this.Panel3);
            this.Controls.Add(this.Label4);
            this.Name = "FormBizRepeat";
            this.Text = "リピート分析";
            this.GroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
