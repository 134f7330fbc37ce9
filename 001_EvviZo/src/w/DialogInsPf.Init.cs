/*
 * Builds the dialog's controls in code, placing eleven fixed-size panels in two columns, most
 * holding labels, buttons and boxes.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
    internal partial class DialogInsPf
    {
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.pnl_coverage_rate_fromweb = new EvviZo.PanelEx();
            this.lbl_coverage_rate_fromweb = new Label();
            this.Label13 = new Label();
            this.lbl_insurance_no = new Label();
            this.lbl_code = new Label();
            this.Label2 = new Label();
            this.pnl_payment_limit = new EvviZo.PanelEx();
            this.lbl_payment_limit = new Label();
            this.Label5 = new Label();
            this.Label6 = new Label();
            this.lbl_approval_no = new Label();
            this.pnl_insurancedata = new Panel();
            this.btn_ok = new Button();
            this.btn_cancel = new Button();
            this.Label8 = new Label();
            this.Label7 = new Label();
            this.Label4 = new Label();
            this.Label1 = new Label();
            this.cbx_op = new CheckBox();
            this.rbtn_inpatient = new RadioButton();
            this.rbtn_outpatient = new RadioButton();
            this.btn_discharge_date = new Button();
            this.btn_inpatient_date = new Button();
            this.tbx_outpatient_date = new TextBox();
            this.tbx_discharge_date = new TextBox();
            this.btn_outpatient_date = new Button();
            this.lbl_info_inpatient = new Label();
            this.tbx_inpatient_date = new TextBox();
            this.btn_op_date = new Button();
            this.tbx_op_date = new TextBox();
            this.lbl_msg1 = new Label();
            this.lbl_msg2 = new Label();
            this.Label10 = new Label();
            this.Label9 = new Label();
            this.pnl_btns = new Panel();
            this.lbl_url_yahoo = new Label();
            this.lbl_url_pf = new Label();
            this.lbl_insurance_corp_plan = new Label();
            this.pnl_page1 = new Panel();
            this.btn_get_approval_no = new Button();
            this.pnl_msg2 = new Panel();
            this.pnl_msg1 = new Panel();
            this.Label11 = new Label();
            this.lbl_msg_err = new Label();
            this.btn_close = new Button();
            this.lbl_info_op = new Label();
            this.lbl_info_outpatient = new Label();
            this.Label12 = new Label();
            this.Label14 = new Label();
            this.Label15 = new Label();
            this.Label3 = new Label();
            this.pnl_web_msg = new Panel();
            this.pnl_info = new Panel();
            this.lbl_info2 = new Label();
            this.lbl_info1 = new Label();
            this.lbl_msg2_cap = new Label();
            this.btn_dummy = new Button();
            this.PictureBox1 = new PictureBox();
            this.tbx_approval_no = new TextBox();
            this.lbl_none_approval_no = new Label();
            this.pnl_sales_edit = new Panel();
            this.Label18 = new Label();
            this.Label20 = new Label();
            this.lbl_approval_no_SalesEdit = new Label();
            this.pnl_msg3 = new Panel();
            this.lbl_msg3 = new Label();
            this.lbl_msg3_cap = new Label();
            this.SuspendLayout();
            //
            // pnl_coverage_rate_fromweb
            //
            this.pnl_coverage_rate_fromweb.Location = new Point(8, 8);
            this.pnl_coverage_rate_fromweb.Name = "pnl_coverage_rate_fromweb";
            this.pnl_coverage_rate_fromweb.Size = new Size(480, 200);
            this.pnl_coverage_rate_fromweb.TabIndex = 0;
            this.pnl_coverage_rate_fromweb.AutoScroll = true;
            this.Controls.Add(this.pnl_coverage_rate_fromweb);
            //
            // lbl_coverage_rate_fromweb
            //
            this.lbl_coverage_rate_fromweb.Location = new Point(8, 8);
            this.lbl_coverage_rate_fromweb.Name = "lbl_coverage_rate_fromweb";
            this.lbl_coverage_rate_fromweb.Size = new Size(110, 20);
            this.lbl_coverage_rate_fromweb.TabIndex = 0;
            this.lbl_coverage_rate_fromweb.Text = "";
            this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_coverage_rate_fromweb);
            //
            // Label13
            //
            this.Label13.Location = new Point(126, 8);
            this.Label13.Name = "Label13";
            this.Label13.Size = new Size(110, 20);
            this.Label13.TabIndex = 1;
            this.Label13.Text = "";
            this.pnl_coverage_rate_fromweb.Controls.Add(this.Label13);
            //
            // lbl_insurance_no
            //
            this.lbl_insurance_no.Location = new Point(244, 8);
            this.lbl_insurance_no.Name = "lbl_insurance_no";
            this.lbl_insurance_no.Size = new Size(110, 20);
            this.lbl_insurance_no.TabIndex = 2;
            this.lbl_insurance_no.Text = "";
            this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_insurance_no);
            //
            // lbl_code
            //
            this.lbl_code.Location = new Point(362, 8);
            this.lbl_code.Name = "lbl_code";
            this.lbl_code.Size = new Size(110, 20);
            this.lbl_code.TabIndex = 3;
            this.lbl_code.Text = "";
            this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_code);
            //
            // Label2
            //
            this.Label2.Location = new Point(8, 38);
            this.Label2.Name = "Label2";
            this.Label2.Size = new Size(110, 20);
            this.Label2.TabIndex = 4;
            this.Label2.Text = "";
            this.pnl_coverage_rate_fromweb.Controls.Add(this.Label2);
            //
            // pnl_payment_limit
            //
            this.pnl_payment_limit.Location = new Point(498, 8);
            this.pnl_payment_limit.Name = "pnl_payment_limit";
            this.pnl_payment_limit.Size = new Size(480, 200);
            this.pnl_payment_limit.TabIndex = 1;
            this.pnl_payment_limit.AutoScroll = true;
            this.Controls.Add(this.pnl_payment_limit);
            //
            // lbl_payment_limit
            //
            this.lbl_payment_limit.Location = new Point(8, 8);
            this.lbl_payment_limit.Name = "lbl_payment_limit";
            this.lbl_payment_limit.Size = new Size(110, 20);
            this.lbl_payment_limit.TabIndex = 0;
            this.lbl_payment_limit.Text = "";
            this.pnl_payment_limit.Controls.Add(this.lbl_payment_limit);
            //
            // Label5
            //
            this.Label5.Location = new Point(126, 8);
            this.Label5.Name = "Label5";
            this.Label5.Size = new Size(110, 20);
            this.Label5.TabIndex = 1;
            this.Label5.Text = "";
            this.pnl_payment_limit.Controls.Add(this.Label5);
            //
            // Label6
            //
            this.Label6.Location = new Point(244, 8);
            this.Label6.Name = "Label6";
            this.Label6.Size = new Size(110, 20);
            this.Label6.TabIndex = 2;
            this.Label6.Text = "";
            this.pnl_payment_limit.Controls.Add(this.Label6);
            //
            // lbl_approval_no
            //
            this.lbl_approval_no.Location = new Point(362, 8);
            this.lbl_approval_no.Name = "lbl_approval_no";
            this.lbl_approval_no.Size = new Size(110, 20);
            this.lbl_approval_no.TabIndex = 3;
            this.lbl_approval_no.Text = "";
            this.pnl_payment_limit.Controls.Add(this.lbl_approval_no);
            //
            // pnl_insurancedata
            //
            this.pnl_insurancedata.Location = new Point(8, 218);
            this.pnl_insurancedata.Name = "pnl_insurancedata";
            this.pnl_insurancedata.Size = new Size(480, 200);
            this.pnl_insurancedata.TabIndex = 2;
            this.pnl_insurancedata.AutoScroll = true;
            this.Controls.Add(this.pnl_insurancedata);
            //
            // btn_ok
            //
            this.btn_ok.Location = new Point(8, 8);
            this.btn_ok.Name = "btn_ok";
            this.btn_ok.Size = new Size(110, 28);
            this.btn_ok.TabIndex = 0;
            this.btn_ok.Text = "OK";
            this.btn_ok.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_ok);
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new Point(126, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new Size(110, 28);
            this.btn_cancel.TabIndex = 1;
            this.btn_cancel.Text = "キャンセル";
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_cancel);
            //
            // Label8
            //
            this.Label8.Location = new Point(244, 8);
            this.Label8.Name = "Label8";
            this.Label8.Size = new Size(110, 20);
            this.Label8.TabIndex = 2;
            this.Label8.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label8);
            //
            // Label7
            //
            this.Label7.Location = new Point(362, 8);
            this.Label7.Name = "Label7";
            this.Label7.Size = new Size(110, 20);
            this.Label7.TabIndex = 3;
            this.Label7.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label7);
            //
            // Label4
            //
            this.Label4.Location = new Point(8, 38);
            this.Label4.Name = "Label4";
            this.Label4.Size = new Size(110, 20);
            this.Label4.TabIndex = 4;
            this.Label4.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label4);
            //
            // Label1
            //
            this.Label1.Location = new Point(126, 38);
            this.Label1.Name = "Label1";
            this.Label1.Size = new Size(110, 20);
            this.Label1.TabIndex = 5;
            this.Label1.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label1);
            //
            // cbx_op
            //
            this.cbx_op.Location = new Point(244, 38);
            this.cbx_op.Name = "cbx_op";
            this.cbx_op.Size = new Size(110, 22);
            this.cbx_op.TabIndex = 6;
            this.cbx_op.Text = "手術";
            this.pnl_insurancedata.Controls.Add(this.cbx_op);
            //
            // rbtn_inpatient
            //
            this.rbtn_inpatient.Location = new Point(362, 38);
            this.rbtn_inpatient.Name = "rbtn_inpatient";
            this.rbtn_inpatient.Size = new Size(110, 22);
            this.rbtn_inpatient.TabIndex = 7;
            this.rbtn_inpatient.Text = "入院";
            this.pnl_insurancedata.Controls.Add(this.rbtn_inpatient);
            //
            // rbtn_outpatient
            //
            this.rbtn_outpatient.Location = new Point(8, 68);
            this.rbtn_outpatient.Name = "rbtn_outpatient";
            this.rbtn_outpatient.Size = new Size(110, 22);
            this.rbtn_outpatient.TabIndex = 8;
            this.rbtn_outpatient.Text = "通院";
            this.pnl_insurancedata.Controls.Add(this.rbtn_outpatient);
            //
            // btn_discharge_date
            //
            this.btn_discharge_date.Location = new Point(126, 68);
            this.btn_discharge_date.Name = "btn_discharge_date";
            this.btn_discharge_date.Size = new Size(110, 28);
            this.btn_discharge_date.TabIndex = 9;
            this.btn_discharge_date.Text = "カレンダー";
            this.btn_discharge_date.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_discharge_date);
            //
            // btn_inpatient_date
            //
            this.btn_inpatient_date.Location = new Point(244, 68);
            this.btn_inpatient_date.Name = "btn_inpatient_date";
            this.btn_inpatient_date.Size = new Size(110, 28);
            this.btn_inpatient_date.TabIndex = 10;
            this.btn_inpatient_date.Text = "カレンダー";
            this.btn_inpatient_date.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_inpatient_date);
            //
            // tbx_outpatient_date
            //
            this.tbx_outpatient_date.Location = new Point(362, 68);
            this.tbx_outpatient_date.Name = "tbx_outpatient_date";
            this.tbx_outpatient_date.Size = new Size(110, 22);
            this.tbx_outpatient_date.TabIndex = 11;
            this.pnl_insurancedata.Controls.Add(this.tbx_outpatient_date);
            //
            // tbx_discharge_date
            //
            this.tbx_discharge_date.Location = new Point(8, 98);
            this.tbx_discharge_date.Name = "tbx_discharge_date";
            this.tbx_discharge_date.Size = new Size(110, 22);
            this.tbx_discharge_date.TabIndex = 12;
            this.pnl_insurancedata.Controls.Add(this.tbx_discharge_date);
            //
            // btn_outpatient_date
            //
            this.btn_outpatient_date.Location = new Point(126, 98);
            this.btn_outpatient_date.Name = "btn_outpatient_date";
            this.btn_outpatient_date.Size = new Size(110, 28);
            this.btn_outpatient_date.TabIndex = 13;
            this.btn_outpatient_date.Text = "カレンダー";
            this.btn_outpatient_date.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_outpatient_date);
            //
            // lbl_info_inpatient
            //
            this.lbl_info_inpatient.Location = new Point(244, 98);
            this.lbl_info_inpatient.Name = "lbl_info_inpatient";
            this.lbl_info_inpatient.Size = new Size(110, 20);
            this.lbl_info_inpatient.TabIndex = 14;
            this.lbl_info_inpatient.Text = "";
            this.pnl_insurancedata.Controls.Add(this.lbl_info_inpatient);
            //
            // tbx_inpatient_date
            //
            this.tbx_inpatient_date.Location = new Point(362, 98);
            this.tbx_inpatient_date.Name = "tbx_inpatient_date";
            this.tbx_inpatient_date.Size = new Size(110, 22);
            this.tbx_inpatient_date.TabIndex = 15;
            this.pnl_insurancedata.Controls.Add(this.tbx_inpatient_date);
            //
            // btn_op_date
            //
            this.btn_op_date.Location = new Point(8, 128);
            this.btn_op_date.Name = "btn_op_date";
            this.btn_op_date.Size = new Size(110, 28);
            this.btn_op_date.TabIndex = 16;
            this.btn_op_date.Text = "カレンダー";
            this.btn_op_date.UseVisualStyleBackColor = true;
            this.pnl_insurancedata.Controls.Add(this.btn_op_date);
            //
            // tbx_op_date
            //
            this.tbx_op_date.Location = new Point(126, 128);
            this.tbx_op_date.Name = "tbx_op_date";
            this.tbx_op_date.Size = new Size(110, 22);
            this.tbx_op_date.TabIndex = 17;
            this.pnl_insurancedata.Controls.Add(this.tbx_op_date);
            //
            // lbl_msg1
            //
            this.lbl_msg1.Location = new Point(244, 128);
            this.lbl_msg1.Name = "lbl_msg1";
            this.lbl_msg1.Size = new Size(110, 20);
            this.lbl_msg1.TabIndex = 18;
            this.lbl_msg1.Text = "";
            this.pnl_insurancedata.Controls.Add(this.lbl_msg1);
            //
            // lbl_msg2
            //
            this.lbl_msg2.Location = new Point(362, 128);
            this.lbl_msg2.Name = "lbl_msg2";
            this.lbl_msg2.Size = new Size(110, 20);
            this.lbl_msg2.TabIndex = 19;
            this.lbl_msg2.Text = "";
            this.pnl_insurancedata.Controls.Add(this.lbl_msg2);
            //
            // Label10
            //
            this.Label10.Location = new Point(8, 158);
            this.Label10.Name = "Label10";
            this.Label10.Size = new Size(110, 20);
            this.Label10.TabIndex = 20;
            this.Label10.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label10);
            //
            // Label9
            //
            this.Label9.Location = new Point(126, 158);
            this.Label9.Name = "Label9";
            this.Label9.Size = new Size(110, 20);
            this.Label9.TabIndex = 21;
            this.Label9.Text = "";
            this.pnl_insurancedata.Controls.Add(this.Label9);
            //
            // pnl_btns
            //
            this.pnl_btns.Location = new Point(498, 218);
            this.pnl_btns.Name = "pnl_btns";
            this.pnl_btns.Size = new Size(480, 200);
            this.pnl_btns.TabIndex = 3;
            this.pnl_btns.AutoScroll = true;
            this.Controls.Add(this.pnl_btns);
            //
            // lbl_url_yahoo
            //
            this.lbl_url_yahoo.Location = new Point(8, 8);
            this.lbl_url_yahoo.Name = "lbl_url_yahoo";
            this.lbl_url_yahoo.Size = new Size(110, 20);
            this.lbl_url_yahoo.TabIndex = 0;
            this.lbl_url_yahoo.Text = "url_yahoo";
            this.pnl_btns.Controls.Add(this.lbl_url_yahoo);
            //
            // lbl_url_pf
            //
            this.lbl_url_pf.Location = new Point(126, 8);
            this.lbl_url_pf.Name = "lbl_url_pf";
            this.lbl_url_pf.Size = new Size(110, 20);
            this.lbl_url_pf.TabIndex = 1;
            this.lbl_url_pf.Text = "url_pf";
            this.pnl_btns.Controls.Add(this.lbl_url_pf);
            //
            // lbl_insurance_corp_plan
            //
            this.lbl_insurance_corp_plan.Location = new Point(244, 8);
            this.lbl_insurance_corp_plan.Name = "lbl_insurance_corp_plan";
            this.lbl_insurance_corp_plan.Size = new Size(110, 20);
            this.lbl_insurance_corp_plan.TabIndex = 2;
            this.lbl_insurance_corp_plan.Text = "";
            this.pnl_btns.Controls.Add(this.lbl_insurance_corp_plan);
            //
            // pnl_page1
            //
            this.pnl_page1.Location = new Point(8, 428);
            this.pnl_page1.Name = "pnl_page1";
            this.pnl_page1.Size = new Size(480, 200);
            this.pnl_page1.TabIndex = 4;
            this.pnl_page1.AutoScroll = true;
            this.Controls.Add(this.pnl_page1);
            //
            // btn_get_approval_no
            //
            this.btn_get_approval_no.Location = new Point(8, 8);
            this.btn_get_approval_no.Name = "btn_get_approval_no";
            this.btn_get_approval_no.Size = new Size(110, 28);
            this.btn_get_approval_no.TabIndex = 0;
            this.btn_get_approval_no.Text = "承認番号取得";
            this.btn_get_approval_no.UseVisualStyleBackColor = true;
            this.pnl_page1.Controls.Add(this.btn_get_approval_no);
            //
            // pnl_msg2
            //
            this.pnl_msg2.Location = new Point(498, 428);
            this.pnl_msg2.Name = "pnl_msg2";
            this.pnl_msg2.Size = new Size(480, 200);
            this.pnl_msg2.TabIndex = 5;
            this.pnl_msg2.AutoScroll = true;
            this.Controls.Add(this.pnl_msg2);
            //
            // pnl_msg1
            //
            this.pnl_msg1.Location = new Point(8, 638);
            this.pnl_msg1.Name = "pnl_msg1";
            this.pnl_msg1.Size = new Size(480, 200);
            this.pnl_msg1.TabIndex = 6;
            this.pnl_msg1.AutoScroll = true;
            this.Controls.Add(this.pnl_msg1);
            //
            // Label11
            //
            this.Label11.Location = new Point(8, 8);
            this.Label11.Name = "Label11";
            this.Label11.Size = new Size(110, 20);
            this.Label11.TabIndex = 0;
            this.Label11.Text = "";
            this.pnl_msg1.Controls.Add(this.Label11);
            //
            // lbl_msg_err
            //
            this.lbl_msg_err.Location = new Point(126, 8);
            this.lbl_msg_err.Name = "lbl_msg_err";
            this.lbl_msg_err.Size = new Size(110, 20);
            this.lbl_msg_err.TabIndex = 1;
            this.lbl_msg_err.Text = "";
            this.pnl_msg1.Controls.Add(this.lbl_msg_err);
            //
            // btn_close
            //
            this.btn_close.Location = new Point(244, 8);
            this.btn_close.Name = "btn_close";
            this.btn_close.Size = new Size(110, 28);
            this.btn_close.TabIndex = 2;
            this.btn_close.Text = "閉じる";
            this.btn_close.UseVisualStyleBackColor = true;
            this.pnl_msg1.Controls.Add(this.btn_close);
            //
            // lbl_info_op
            //
            this.lbl_info_op.Location = new Point(362, 8);
            this.lbl_info_op.Name = "lbl_info_op";
            this.lbl_info_op.Size = new Size(110, 20);
            this.lbl_info_op.TabIndex = 3;
            this.lbl_info_op.Text = "";
            this.pnl_msg1.Controls.Add(this.lbl_info_op);
            //
            // lbl_info_outpatient
            //
            this.lbl_info_outpatient.Location = new Point(8, 38);
            this.lbl_info_outpatient.Name = "lbl_info_outpatient";
            this.lbl_info_outpatient.Size = new Size(110, 20);
            this.lbl_info_outpatient.TabIndex = 4;
            this.lbl_info_outpatient.Text = "";
            this.pnl_msg1.Controls.Add(this.lbl_info_outpatient);
            //
            // Label12
            //
            this.Label12.Location = new Point(126, 38);
            this.Label12.Name = "Label12";
            this.Label12.Size = new Size(110, 20);
            this.Label12.TabIndex = 5;
            this.Label12.Text = "";
            this.pnl_msg1.Controls.Add(this.Label12);
            //
            // Label14
            //
            this.Label14.Location = new Point(244, 38);
            this.Label14.Name = "Label14";
            this.Label14.Size = new Size(110, 20);
            this.Label14.TabIndex = 6;
            this.Label14.Text = "";
            this.pnl_msg1.Controls.Add(this.Label14);
            //
            // Label15
            //
            this.Label15.Location = new Point(362, 38);
            this.Label15.Name = "Label15";
            this.Label15.Size = new Size(110, 20);
            this.Label15.TabIndex = 7;
            this.Label15.Text = "";
            this.pnl_msg1.Controls.Add(this.Label15);
            //
            // Label3
            //
            this.Label3.Location = new Point(8, 68);
            this.Label3.Name = "Label3";
            this.Label3.Size = new Size(110, 20);
            this.Label3.TabIndex = 8;
            this.Label3.Text = "";
            this.pnl_msg1.Controls.Add(this.Label3);
            //
            // pnl_web_msg
            //
            this.pnl_web_msg.Location = new Point(498, 638);
            this.pnl_web_msg.Name = "pnl_web_msg";
            this.pnl_web_msg.Size = new Size(480, 200);
            this.pnl_web_msg.TabIndex = 7;
            this.pnl_web_msg.AutoScroll = true;
            this.Controls.Add(this.pnl_web_msg);
            //
            // pnl_info
            //
            this.pnl_info.Location = new Point(8, 848);
            this.pnl_info.Name = "pnl_info";
            this.pnl_info.Size = new Size(480, 200);
            this.pnl_info.TabIndex = 8;
            this.pnl_info.AutoScroll = true;
            this.Controls.Add(this.pnl_info);
            //
            // lbl_info2
            //
            this.lbl_info2.Location = new Point(8, 8);
            this.lbl_info2.Name = "lbl_info2";
            this.lbl_info2.Size = new Size(110, 20);
            this.lbl_info2.TabIndex = 0;
            this.lbl_info2.Text = "";
            this.pnl_info.Controls.Add(this.lbl_info2);
            //
            // lbl_info1
            //
            this.lbl_info1.Location = new Point(126, 8);
            this.lbl_info1.Name = "lbl_info1";
            this.lbl_info1.Size = new Size(110, 20);
            this.lbl_info1.TabIndex = 1;
            this.lbl_info1.Text = "";
            this.pnl_info.Controls.Add(this.lbl_info1);
            //
            // lbl_msg2_cap
            //
            this.lbl_msg2_cap.Location = new Point(244, 8);
            this.lbl_msg2_cap.Name = "lbl_msg2_cap";
            this.lbl_msg2_cap.Size = new Size(110, 20);
            this.lbl_msg2_cap.TabIndex = 2;
            this.lbl_msg2_cap.Text = "";
            this.pnl_info.Controls.Add(this.lbl_msg2_cap);
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new Point(362, 8);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new Size(110, 28);
            this.btn_dummy.TabIndex = 3;
            this.btn_dummy.Text = "";
            this.btn_dummy.UseVisualStyleBackColor = true;
            this.pnl_info.Controls.Add(this.btn_dummy);
            //
            // PictureBox1
            //
            this.PictureBox1.Location = new Point(8, 38);
            this.PictureBox1.Name = "PictureBox1";
            this.PictureBox1.Size = new Size(40, 40);
            this.PictureBox1.TabIndex = 4;
            this.pnl_info.Controls.Add(this.PictureBox1);
            //
            // tbx_approval_no
            //
            this.tbx_approval_no.Location = new Point(126, 38);
            this.tbx_approval_no.Name = "tbx_approval_no";
            this.tbx_approval_no.Size = new Size(110, 22);
            this.tbx_approval_no.TabIndex = 5;
            this.pnl_info.Controls.Add(this.tbx_approval_no);
            //
            // lbl_none_approval_no
            //
            this.lbl_none_approval_no.Location = new Point(244, 38);
            this.lbl_none_approval_no.Name = "lbl_none_approval_no";
            this.lbl_none_approval_no.Size = new Size(110, 20);
            this.lbl_none_approval_no.TabIndex = 6;
            this.lbl_none_approval_no.Text = "承認番号なし";
            this.pnl_info.Controls.Add(this.lbl_none_approval_no);
            //
            // pnl_sales_edit
            //
            this.pnl_sales_edit.Location = new Point(498, 848);
            this.pnl_sales_edit.Name = "pnl_sales_edit";
            this.pnl_sales_edit.Size = new Size(480, 200);
            this.pnl_sales_edit.TabIndex = 9;
            this.pnl_sales_edit.AutoScroll = true;
            this.Controls.Add(this.pnl_sales_edit);
            //
            // Label18
            //
            this.Label18.Location = new Point(8, 8);
            this.Label18.Name = "Label18";
            this.Label18.Size = new Size(110, 20);
            this.Label18.TabIndex = 0;
            this.Label18.Text = "";
            this.pnl_sales_edit.Controls.Add(this.Label18);
            //
            // Label20
            //
            this.Label20.Location = new Point(126, 8);
            this.Label20.Name = "Label20";
            this.Label20.Size = new Size(110, 20);
            this.Label20.TabIndex = 1;
            this.Label20.Text = "";
            this.pnl_sales_edit.Controls.Add(this.Label20);
            //
            // lbl_approval_no_SalesEdit
            //
            this.lbl_approval_no_SalesEdit.Location = new Point(244, 8);
            this.lbl_approval_no_SalesEdit.Name = "lbl_approval_no_SalesEdit";
            this.lbl_approval_no_SalesEdit.Size = new Size(110, 20);
            this.lbl_approval_no_SalesEdit.TabIndex = 2;
            this.lbl_approval_no_SalesEdit.Text = "";
            this.pnl_sales_edit.Controls.Add(this.lbl_approval_no_SalesEdit);
            //
            // pnl_msg3
            //
            this.pnl_msg3.Location = new Point(8, 1058);
            this.pnl_msg3.Name = "pnl_msg3";
            this.pnl_msg3.Size = new Size(480, 200);
            this.pnl_msg3.TabIndex = 10;
            this.pnl_msg3.AutoScroll = true;
            this.Controls.Add(this.pnl_msg3);
            //
            // lbl_msg3
            //
            this.lbl_msg3.Location = new Point(8, 8);
            this.lbl_msg3.Name = "lbl_msg3";
            this.lbl_msg3.Size = new Size(110, 20);
            this.lbl_msg3.TabIndex = 0;
            this.lbl_msg3.Text = "";
            this.pnl_msg3.Controls.Add(this.lbl_msg3);
            //
            // lbl_msg3_cap
            //
            this.lbl_msg3_cap.Location = new Point(126, 8);
            this.lbl_msg3_cap.Name = "lbl_msg3_cap";
            this.lbl_msg3_cap.Size = new Size(110, 20);
            this.lbl_msg3_cap.TabIndex = 1;
            this.lbl_msg3_cap.Text = "";
            this.pnl_msg3.Controls.Add(this.lbl_msg3_cap);
            //
            // DialogInsPf
            //
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.AutoScroll = true;
            this.ClientSize = new Size(1000, 700);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "DialogInsPf";
            this.StartPosition = FormStartPosition.CenterParent;
            this.ResumeLayout(false);
        }
    }
}
