/*
 * Lays out the iPet claim panels. Load fills them from dsspecins, unless row_is_registered is set.
 * The radio buttons and checkbox enable the outpatient, inpatient and surgery panels. Date edits
 * show out-of-range notes from chk_date. The approval button validates with Check_Data, then calls
 * CheckUpdate or CheckUpdateOP. The Idle handlers read web_result and, when the number is
 * accepted, store it through SetApprovalNo. approval_no, method, approval_dtime and is_checked are
 * shared state that update_specins copies back into dsspecins.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The iPet insurance dialog's controls (InitializeComponent), its handlers and the approval number inquiry.
	public partial class DialogInsIPet
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label6 = new Label();
			this.lbl_ins_no_page1 = new Label();
			this.lbl_code_page1 = new Label();
			this.Label2 = new Label();
			this.pnl_dates_op = new Panel();
			this.btn_discharge_date = new Button();
			this.btn_inpatient_date = new Button();
			this.tbx_outpatient_date = new TextBox();
			this.tbx_discharge_date = new TextBox();
			this.btn_outpatient_date = new Button();
			this.lbl_info_inpatient = new Label();
			this.tbx_inpatient_date = new TextBox();
			this.rbtn_inpatient = new RadioButton();
			this.rbtn_outpatient = new RadioButton();
			this.lbl_cap_discharge_date = new Label();
			this.lbl_cap_inpatient_date = new Label();
			this.lbl_cap_outpatient_date = new Label();
			this.lbl_planname = new Label();
			this.btn_op_date = new Button();
			this.tbx_op_date = new TextBox();
			this.cbx_op = new CheckBox();
			this.lbl_cap_op_date = new Label();
			this.btn_cancel = new Button();
			this.btn_ok = new Button();
			this.pnl_btns = new Panel();
			this.pnl_page1 = new Panel();
			this.lbl_msg_get_approval_no = new Label();
			this.btn_get_approval_no = new Button();
			this.cbx_ipp_approvaled = new CheckBox();
			this.pnl_msg1 = new Panel();
			this.Label10 = new Label();
			this.lbl_msg1 = new Label();
			this.lbl_approval_no = new Label();
			this.pnl_coverage_rate_fromweb = new PanelEx();
			this.lbl_coverage_rate_fromweb = new Label();
			this.Label22 = new Label();
			this.lbl_url_yahoo = new Label();
			this.lbl_url_ipet = new Label();
			this.btn_close = new Button();
			this.lbl_msg_err = new Label();
			this.lbl_info_op = new Label();
			this.lbl_info_outpatient = new Label();
			this.Label8 = new Label();
			this.pnl_web_msg = new Panel();
			this.pnl_info = new Panel();
			this.lbl_info2 = new Label();
			this.lbl_info1 = new Label();
			this.pnl_msg2 = new Panel();
			this.lbl_msg2 = new Label();
			this.Label3 = new Label();
			this.Label5 = new Label();
			this.Label15 = new Label();
			this.PictureBox1 = new PictureBox();
			this.pnl_outpatient = new Panel();
			this.pnl_inpatient = new Panel();
			this.pnl_op = new Panel();
			this.lbl_inpatient_back = new Label();
			this.lbl_outpatient_back = new Label();
			this.lbl_op_back = new Label();
			this.SuspendLayout();
			//
			// Label6
			//
			this.Label6.Location = new Point(8, 24);
			this.Label6.Size = new Size(110, 20);
			this.Label6.Name = "Label6";
			this.Label6.Text = "";
			this.Label6.TabIndex = 0;
			this.Controls.Add(this.Label6);
			//
			// lbl_ins_no_page1
			//
			this.lbl_ins_no_page1.Location = new Point(126, 24);
			this.lbl_ins_no_page1.Size = new Size(110, 20);
			this.lbl_ins_no_page1.Name = "lbl_ins_no_page1";
			this.lbl_ins_no_page1.Text = "";
			this.lbl_ins_no_page1.TabIndex = 1;
			this.Controls.Add(this.lbl_ins_no_page1);
			//
			// lbl_code_page1
			//
			this.lbl_code_page1.Location = new Point(244, 24);
			this.lbl_code_page1.Size = new Size(110, 20);
			this.lbl_code_page1.Name = "lbl_code_page1";
			this.lbl_code_page1.Text = "";
			this.lbl_code_page1.TabIndex = 2;
			this.Controls.Add(this.lbl_code_page1);
			//
			// Label2
			//
			this.Label2.Location = new Point(362, 24);
			this.Label2.Size = new Size(110, 20);
			this.Label2.Name = "Label2";
			this.Label2.Text = "";
			this.Label2.TabIndex = 3;
			this.Controls.Add(this.Label2);
			//
			// pnl_dates_op
			//
			this.pnl_dates_op.Location = new Point(8, 504);
			this.pnl_dates_op.Size = new Size(480, 230);
			this.pnl_dates_op.AutoScroll = true;
			this.pnl_dates_op.Name = "pnl_dates_op";
			this.pnl_dates_op.TabIndex = 4;
			this.Controls.Add(this.pnl_dates_op);
			//
			// btn_discharge_date
			//
			this.btn_discharge_date.Location = new Point(8, 24);
			this.btn_discharge_date.Size = new Size(110, 28);
			this.btn_discharge_date.Name = "btn_discharge_date";
			this.btn_discharge_date.Text = "カレンダー";
			this.btn_discharge_date.TabIndex = 0;
			this.btn_discharge_date.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_discharge_date);
			//
			// btn_inpatient_date
			//
			this.btn_inpatient_date.Location = new Point(126, 24);
			this.btn_inpatient_date.Size = new Size(110, 28);
			this.btn_inpatient_date.Name = "btn_inpatient_date";
			this.btn_inpatient_date.Text = "カレンダー";
			this.btn_inpatient_date.TabIndex = 1;
			this.btn_inpatient_date.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_inpatient_date);
			//
			// tbx_outpatient_date
			//
			this.tbx_outpatient_date.Location = new Point(244, 24);
			this.tbx_outpatient_date.Size = new Size(110, 22);
			this.tbx_outpatient_date.Name = "tbx_outpatient_date";
			this.tbx_outpatient_date.TabIndex = 2;
			this.pnl_dates_op.Controls.Add(this.tbx_outpatient_date);
			//
			// tbx_discharge_date
			//
			this.tbx_discharge_date.Location = new Point(362, 24);
			this.tbx_discharge_date.Size = new Size(110, 22);
			this.tbx_discharge_date.Name = "tbx_discharge_date";
			this.tbx_discharge_date.TabIndex = 3;
			this.pnl_dates_op.Controls.Add(this.tbx_discharge_date);
			//
			// btn_outpatient_date
			//
			this.btn_outpatient_date.Location = new Point(8, 54);
			this.btn_outpatient_date.Size = new Size(110, 28);
			this.btn_outpatient_date.Name = "btn_outpatient_date";
			this.btn_outpatient_date.Text = "カレンダー";
			this.btn_outpatient_date.TabIndex = 4;
			this.btn_outpatient_date.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_outpatient_date);
			//
			// lbl_info_inpatient
			//
			this.lbl_info_inpatient.Location = new Point(126, 54);
			this.lbl_info_inpatient.Size = new Size(110, 20);
			this.lbl_info_inpatient.Name = "lbl_info_inpatient";
			this.lbl_info_inpatient.Text = "";
			this.lbl_info_inpatient.TabIndex = 5;
			this.pnl_dates_op.Controls.Add(this.lbl_info_inpatient);
			//
			// tbx_inpatient_date
			//
			this.tbx_inpatient_date.Location = new Point(244, 54);
			this.tbx_inpatient_date.Size = new Size(110, 22);
			this.tbx_inpatient_date.Name = "tbx_inpatient_date";
			this.tbx_inpatient_date.TabIndex = 6;
			this.pnl_dates_op.Controls.Add(this.tbx_inpatient_date);
			//
			// rbtn_inpatient
			//
			this.rbtn_inpatient.Location = new Point(362, 54);
			this.rbtn_inpatient.Size = new Size(110, 22);
			this.rbtn_inpatient.Name = "rbtn_inpatient";
			this.rbtn_inpatient.Text = "入院";
			this.rbtn_inpatient.TabIndex = 7;
			this.pnl_dates_op.Controls.Add(this.rbtn_inpatient);
			//
			// rbtn_outpatient
			//
			this.rbtn_outpatient.Location = new Point(8, 84);
			this.rbtn_outpatient.Size = new Size(110, 22);
			this.rbtn_outpatient.Name = "rbtn_outpatient";
			this.rbtn_outpatient.Text = "通院";
			this.rbtn_outpatient.TabIndex = 8;
			this.pnl_dates_op.Controls.Add(this.rbtn_outpatient);
			//
			// lbl_cap_discharge_date
			//
			this.lbl_cap_discharge_date.Location = new Point(126, 84);
			this.lbl_cap_discharge_date.Size = new Size(110, 20);
			this.lbl_cap_discharge_date.Name = "lbl_cap_discharge_date";
			this.lbl_cap_discharge_date.Text = "退院日";
			this.lbl_cap_discharge_date.TabIndex = 9;
			this.pnl_dates_op.Controls.Add(this.lbl_cap_discharge_date);
			//
			// lbl_cap_inpatient_date
			//
			this.lbl_cap_inpatient_date.Location = new Point(244, 84);
			this.lbl_cap_inpatient_date.Size = new Size(110, 20);
			this.lbl_cap_inpatient_date.Name = "lbl_cap_inpatient_date";
			this.lbl_cap_inpatient_date.Text = "入院日";
			this.lbl_cap_inpatient_date.TabIndex = 10;
			this.pnl_dates_op.Controls.Add(this.lbl_cap_inpatient_date);
			//
			// lbl_cap_outpatient_date
			//
			this.lbl_cap_outpatient_date.Location = new Point(362, 84);
			this.lbl_cap_outpatient_date.Size = new Size(110, 20);
			this.lbl_cap_outpatient_date.Name = "lbl_cap_outpatient_date";
			this.lbl_cap_outpatient_date.Text = "通院日";
			this.lbl_cap_outpatient_date.TabIndex = 11;
			this.pnl_dates_op.Controls.Add(this.lbl_cap_outpatient_date);
			//
			// lbl_planname
			//
			this.lbl_planname.Location = new Point(8, 114);
			this.lbl_planname.Size = new Size(110, 20);
			this.lbl_planname.Name = "lbl_planname";
			this.lbl_planname.Text = "";
			this.lbl_planname.TabIndex = 12;
			this.pnl_dates_op.Controls.Add(this.lbl_planname);
			//
			// btn_op_date
			//
			this.btn_op_date.Location = new Point(126, 114);
			this.btn_op_date.Size = new Size(110, 28);
			this.btn_op_date.Name = "btn_op_date";
			this.btn_op_date.Text = "カレンダー";
			this.btn_op_date.TabIndex = 13;
			this.btn_op_date.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_op_date);
			//
			// tbx_op_date
			//
			this.tbx_op_date.Location = new Point(244, 114);
			this.tbx_op_date.Size = new Size(110, 22);
			this.tbx_op_date.Name = "tbx_op_date";
			this.tbx_op_date.TabIndex = 14;
			this.pnl_dates_op.Controls.Add(this.tbx_op_date);
			//
			// cbx_op
			//
			this.cbx_op.Location = new Point(362, 114);
			this.cbx_op.Size = new Size(110, 22);
			this.cbx_op.Name = "cbx_op";
			this.cbx_op.Text = "手術";
			this.cbx_op.TabIndex = 15;
			this.pnl_dates_op.Controls.Add(this.cbx_op);
			//
			// lbl_cap_op_date
			//
			this.lbl_cap_op_date.Location = new Point(8, 144);
			this.lbl_cap_op_date.Size = new Size(110, 20);
			this.lbl_cap_op_date.Name = "lbl_cap_op_date";
			this.lbl_cap_op_date.Text = "手術日";
			this.lbl_cap_op_date.TabIndex = 16;
			this.pnl_dates_op.Controls.Add(this.lbl_cap_op_date);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(126, 144);
			this.btn_cancel.Size = new Size(110, 28);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.TabIndex = 17;
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_cancel);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(244, 144);
			this.btn_ok.Size = new Size(110, 28);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Text = "OK";
			this.btn_ok.TabIndex = 18;
			this.btn_ok.UseVisualStyleBackColor = true;
			this.pnl_dates_op.Controls.Add(this.btn_ok);
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(498, 504);
			this.pnl_btns.Size = new Size(480, 230);
			this.pnl_btns.AutoScroll = true;
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.TabIndex = 5;
			this.Controls.Add(this.pnl_btns);
			//
			// pnl_page1
			//
			this.pnl_page1.Location = new Point(8, 744);
			this.pnl_page1.Size = new Size(480, 230);
			this.pnl_page1.AutoScroll = true;
			this.pnl_page1.Name = "pnl_page1";
			this.pnl_page1.TabIndex = 6;
			this.Controls.Add(this.pnl_page1);
			//
			// lbl_msg_get_approval_no
			//
			this.lbl_msg_get_approval_no.Location = new Point(8, 24);
			this.lbl_msg_get_approval_no.Size = new Size(110, 20);
			this.lbl_msg_get_approval_no.Name = "lbl_msg_get_approval_no";
			this.lbl_msg_get_approval_no.Text = "";
			this.lbl_msg_get_approval_no.TabIndex = 0;
			this.pnl_page1.Controls.Add(this.lbl_msg_get_approval_no);
			//
			// btn_get_approval_no
			//
			this.btn_get_approval_no.Location = new Point(126, 24);
			this.btn_get_approval_no.Size = new Size(110, 28);
			this.btn_get_approval_no.Name = "btn_get_approval_no";
			this.btn_get_approval_no.Text = "承認番号取得";
			this.btn_get_approval_no.TabIndex = 1;
			this.btn_get_approval_no.UseVisualStyleBackColor = true;
			this.pnl_page1.Controls.Add(this.btn_get_approval_no);
			//
			// cbx_ipp_approvaled
			//
			this.cbx_ipp_approvaled.Location = new Point(244, 24);
			this.cbx_ipp_approvaled.Size = new Size(110, 22);
			this.cbx_ipp_approvaled.Name = "cbx_ipp_approvaled";
			this.cbx_ipp_approvaled.Text = "承認済み";
			this.cbx_ipp_approvaled.TabIndex = 2;
			this.pnl_page1.Controls.Add(this.cbx_ipp_approvaled);
			//
			// pnl_msg1
			//
			this.pnl_msg1.Location = new Point(498, 744);
			this.pnl_msg1.Size = new Size(480, 230);
			this.pnl_msg1.AutoScroll = true;
			this.pnl_msg1.Name = "pnl_msg1";
			this.pnl_msg1.TabIndex = 7;
			this.Controls.Add(this.pnl_msg1);
			//
			// Label10
			//
			this.Label10.Location = new Point(8, 24);
			this.Label10.Size = new Size(110, 20);
			this.Label10.Name = "Label10";
			this.Label10.Text = "";
			this.Label10.TabIndex = 0;
			this.pnl_msg1.Controls.Add(this.Label10);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new Point(126, 24);
			this.lbl_msg1.Size = new Size(110, 20);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Text = "";
			this.lbl_msg1.TabIndex = 1;
			this.pnl_msg1.Controls.Add(this.lbl_msg1);
			//
			// lbl_approval_no
			//
			this.lbl_approval_no.Location = new Point(244, 24);
			this.lbl_approval_no.Size = new Size(110, 20);
			this.lbl_approval_no.Name = "lbl_approval_no";
			this.lbl_approval_no.Text = "";
			this.lbl_approval_no.TabIndex = 2;
			this.pnl_msg1.Controls.Add(this.lbl_approval_no);
			//
			// pnl_coverage_rate_fromweb
			//
			this.pnl_coverage_rate_fromweb.Location = new Point(8, 984);
			this.pnl_coverage_rate_fromweb.Size = new Size(480, 230);
			this.pnl_coverage_rate_fromweb.AutoScroll = true;
			this.pnl_coverage_rate_fromweb.Name = "pnl_coverage_rate_fromweb";
			this.pnl_coverage_rate_fromweb.TabIndex = 8;
			this.Controls.Add(this.pnl_coverage_rate_fromweb);
			//
			// lbl_coverage_rate_fromweb
			//
			this.lbl_coverage_rate_fromweb.Location = new Point(8, 24);
			this.lbl_coverage_rate_fromweb.Size = new Size(110, 20);
			this.lbl_coverage_rate_fromweb.Name = "lbl_coverage_rate_fromweb";
			this.lbl_coverage_rate_fromweb.Text = "";
			this.lbl_coverage_rate_fromweb.TabIndex = 0;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_coverage_rate_fromweb);
			//
			// Label22
			//
			this.Label22.Location = new Point(126, 24);
			this.Label22.Size = new Size(110, 20);
			this.Label22.Name = "Label22";
			this.Label22.Text = "";
			this.Label22.TabIndex = 1;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.Label22);
			//
			// lbl_url_yahoo
			//
			this.lbl_url_yahoo.Location = new Point(244, 24);
			this.lbl_url_yahoo.Size = new Size(110, 20);
			this.lbl_url_yahoo.Name = "lbl_url_yahoo";
			this.lbl_url_yahoo.Text = "url_yahoo";
			this.lbl_url_yahoo.TabIndex = 2;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_url_yahoo);
			//
			// lbl_url_ipet
			//
			this.lbl_url_ipet.Location = new Point(362, 24);
			this.lbl_url_ipet.Size = new Size(110, 20);
			this.lbl_url_ipet.Name = "lbl_url_ipet";
			this.lbl_url_ipet.Text = "url_ipet";
			this.lbl_url_ipet.TabIndex = 3;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_url_ipet);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(8, 54);
			this.btn_close.Size = new Size(110, 28);
			this.btn_close.Name = "btn_close";
			this.btn_close.Text = "閉じる";
			this.btn_close.TabIndex = 4;
			this.btn_close.UseVisualStyleBackColor = true;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.btn_close);
			//
			// lbl_msg_err
			//
			this.lbl_msg_err.Location = new Point(126, 54);
			this.lbl_msg_err.Size = new Size(110, 20);
			this.lbl_msg_err.Name = "lbl_msg_err";
			this.lbl_msg_err.Text = "";
			this.lbl_msg_err.TabIndex = 5;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_msg_err);
			//
			// lbl_info_op
			//
			this.lbl_info_op.Location = new Point(244, 54);
			this.lbl_info_op.Size = new Size(110, 20);
			this.lbl_info_op.Name = "lbl_info_op";
			this.lbl_info_op.Text = "";
			this.lbl_info_op.TabIndex = 6;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_info_op);
			//
			// lbl_info_outpatient
			//
			this.lbl_info_outpatient.Location = new Point(362, 54);
			this.lbl_info_outpatient.Size = new Size(110, 20);
			this.lbl_info_outpatient.Name = "lbl_info_outpatient";
			this.lbl_info_outpatient.Text = "";
			this.lbl_info_outpatient.TabIndex = 7;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_info_outpatient);
			//
			// Label8
			//
			this.Label8.Location = new Point(8, 84);
			this.Label8.Size = new Size(110, 20);
			this.Label8.Name = "Label8";
			this.Label8.Text = "";
			this.Label8.TabIndex = 8;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.Label8);
			//
			// pnl_web_msg
			//
			this.pnl_web_msg.Location = new Point(498, 984);
			this.pnl_web_msg.Size = new Size(480, 230);
			this.pnl_web_msg.AutoScroll = true;
			this.pnl_web_msg.Name = "pnl_web_msg";
			this.pnl_web_msg.TabIndex = 9;
			this.Controls.Add(this.pnl_web_msg);
			//
			// pnl_info
			//
			this.pnl_info.Location = new Point(8, 1224);
			this.pnl_info.Size = new Size(480, 230);
			this.pnl_info.AutoScroll = true;
			this.pnl_info.Name = "pnl_info";
			this.pnl_info.TabIndex = 10;
			this.Controls.Add(this.pnl_info);
			//
			// lbl_info2
			//
			this.lbl_info2.Location = new Point(8, 24);
			this.lbl_info2.Size = new Size(110, 20);
			this.lbl_info2.Name = "lbl_info2";
			this.lbl_info2.Text = "";
			this.lbl_info2.TabIndex = 0;
			this.pnl_info.Controls.Add(this.lbl_info2);
			//
			// lbl_info1
			//
			this.lbl_info1.Location = new Point(126, 24);
			this.lbl_info1.Size = new Size(110, 20);
			this.lbl_info1.Name = "lbl_info1";
			this.lbl_info1.Text = "";
			this.lbl_info1.TabIndex = 1;
			this.pnl_info.Controls.Add(this.lbl_info1);
			//
			// pnl_msg2
			//
			this.pnl_msg2.Location = new Point(498, 1224);
			this.pnl_msg2.Size = new Size(480, 230);
			this.pnl_msg2.AutoScroll = true;
			this.pnl_msg2.Name = "pnl_msg2";
			this.pnl_msg2.TabIndex = 11;
			this.Controls.Add(this.pnl_msg2);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new Point(8, 24);
			this.lbl_msg2.Size = new Size(110, 20);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Text = "";
			this.lbl_msg2.TabIndex = 0;
			this.pnl_msg2.Controls.Add(this.lbl_msg2);
			//
			// Label3
			//
			this.Label3.Location = new Point(126, 24);
			this.Label3.Size = new Size(110, 20);
			this.Label3.Name = "Label3";
			this.Label3.Text = "";
			this.Label3.TabIndex = 1;
			this.pnl_msg2.Controls.Add(this.Label3);
			//
			// Label5
			//
			this.Label5.Location = new Point(244, 24);
			this.Label5.Size = new Size(110, 20);
			this.Label5.Name = "Label5";
			this.Label5.Text = "";
			this.Label5.TabIndex = 2;
			this.pnl_msg2.Controls.Add(this.Label5);
			//
			// Label15
			//
			this.Label15.Location = new Point(362, 24);
			this.Label15.Size = new Size(110, 20);
			this.Label15.Name = "Label15";
			this.Label15.Text = "";
			this.Label15.TabIndex = 3;
			this.pnl_msg2.Controls.Add(this.Label15);
			//
			// PictureBox1
			//
			this.PictureBox1.Location = new Point(8, 54);
			this.PictureBox1.Size = new Size(100, 60);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.TabIndex = 4;
			this.pnl_msg2.Controls.Add(this.PictureBox1);
			//
			// pnl_outpatient
			//
			this.pnl_outpatient.Location = new Point(8, 1464);
			this.pnl_outpatient.Size = new Size(480, 230);
			this.pnl_outpatient.AutoScroll = true;
			this.pnl_outpatient.Name = "pnl_outpatient";
			this.pnl_outpatient.TabIndex = 12;
			this.Controls.Add(this.pnl_outpatient);
			//
			// pnl_inpatient
			//
			this.pnl_inpatient.Location = new Point(498, 1464);
			this.pnl_inpatient.Size = new Size(480, 230);
			this.pnl_inpatient.AutoScroll = true;
			this.pnl_inpatient.Name = "pnl_inpatient";
			this.pnl_inpatient.TabIndex = 13;
			this.Controls.Add(this.pnl_inpatient);
			//
			// pnl_op
			//
			this.pnl_op.Location = new Point(8, 1704);
			this.pnl_op.Size = new Size(480, 230);
			this.pnl_op.AutoScroll = true;
			this.pnl_op.Name = "pnl_op";
			this.pnl_op.TabIndex = 14;
			this.Controls.Add(this.pnl_op);
			//
			// lbl_inpatient_back
			//
			this.lbl_inpatient_back.Location = new Point(8, 24);
			this.lbl_inpatient_back.Size = new Size(110, 20);
			this.lbl_inpatient_back.Name = "lbl_inpatient_back";
			this.lbl_inpatient_back.Text = "";
			this.lbl_inpatient_back.TabIndex = 0;
			this.pnl_op.Controls.Add(this.lbl_inpatient_back);
			//
			// lbl_outpatient_back
			//
			this.lbl_outpatient_back.Location = new Point(126, 24);
			this.lbl_outpatient_back.Size = new Size(110, 20);
			this.lbl_outpatient_back.Name = "lbl_outpatient_back";
			this.lbl_outpatient_back.Text = "";
			this.lbl_outpatient_back.TabIndex = 1;
			this.pnl_op.Controls.Add(this.lbl_outpatient_back);
			//
			// lbl_op_back
			//
			this.lbl_op_back.Location = new Point(244, 24);
			this.lbl_op_back.Size = new Size(110, 20);
			this.lbl_op_back.Name = "lbl_op_back";
			this.lbl_op_back.Text = "";
			this.lbl_op_back.TabIndex = 2;
			this.pnl_op.Controls.Add(this.lbl_op_back);
			//
			// DialogInsIPet
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1000, 700);
			this.AutoScroll = true;
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "DialogInsIPet";
			this.Text = "アイペット";
			this.ResumeLayout(false);
		}

		// 保険の内容を画面に出す
		private void DialogInsIPet_Load(object sender, EventArgs e)
		{
			// With no registered row, every field comes from dsspecins. Otherwise only the
			// inpatient option is preset.
			if (row_is_registered == null)
			{
				lbl_ins_no_page1.Text = dsspecins.ins_no;
				lbl_code_page1.Text = dsspecins.code;
				lbl_planname.Text = dsspecins.ins_corpname + " " + dsspecins.ins_planname;
				tbx_outpatient_date.Text = dsspecins.outpatient_date;
				tbx_inpatient_date.Text = dsspecins.inpatient_date;
				tbx_discharge_date.Text = dsspecins.discharge_date;
				tbx_op_date.Text = dsspecins.op_date;
				// The two radio buttons are set as opposites, so exactly one is checked. For
				// example, inpatient_count 2 with op_count 0 gives inpatient checked and the
				// surgery box clear.
				rbtn_inpatient.Checked = dsspecins.inpatient_count > 0;
				rbtn_outpatient.Checked = !rbtn_inpatient.Checked;
				cbx_op.Checked = dsspecins.op_count > 0;
				lbl_approval_no.Text = dsspecins.approval_no;
				approval_no = dsspecins.approval_no;
				method = dsspecins.method;
				approval_dtime = dsspecins.approval_dtime;
				// In outpatient mode, an empty outpatient date falls back to org_st.
				if (Operators.CompareString(tbx_outpatient_date.Text, "", false) == 0 && !rbtn_inpatient.Checked)
				{
					tbx_outpatient_date.Text = org_st;
				}
			}
			else
			{
				rbtn_inpatient.Checked = true;
			}
			cbx_ipp_approvaled.Checked = is_use_ipet;
			// The handlers are called directly so the panels match the controls even if setting
			// Checked raised no CheckedChanged.
			rbtn_outpatient_CheckedChanged(sender, e);
			cbx_op_CheckedChanged(sender, e);
			lbl_msg_err.Text = "";
			// An empty approval_no means there is no number yet, and Close stays disabled.
			btn_close.Enabled = Operators.CompareString(approval_no, "", false) != 0;
		}

		private void DialogInsIPet_Shown(object sender, EventArgs e)
		{
			btn_ok.Focus();
		}

		private void btn_outpatient_date_Click(object sender, EventArgs e)
		{
			SelectDate(tbx_outpatient_date);
		}

		private void btn_inpatient_date_Click(object sender, EventArgs e)
		{
			SelectDate(tbx_inpatient_date);
		}

		private void btn_discharge_date_Click(object sender, EventArgs e)
		{
			SelectDate(tbx_discharge_date);
		}

		private void btn_op_date_Click(object sender, EventArgs e)
		{
			SelectDate(tbx_op_date);
		}

		// 保険期間の外の日付に注意を出す
		private void ShowDateInfo(TextBox textBox, Label info)
		{
			lbl_msg_err.Text = "";
			// Each edit first clears lbl_msg_err. A chk_date result of -1 or 1 shows the text from
			// g.kk.awvg() or g.kk.awvh(); any other value clears the note.
			switch (chk_date(textBox.Text))
			{
				case -1:
					info.Text = (string)global::g.kk.awvg();
					break;
				case 1:
					info.Text = (string)global::g.kk.awvh();
					break;
				default:
					info.Text = "";
					break;
			}
		}

		private void tbx_outpatient_date_TextChanged(object sender, EventArgs e)
		{
			ShowDateInfo(tbx_outpatient_date, lbl_info_outpatient);
		}

		private void tbx_inpatient_date_TextChanged(object sender, EventArgs e)
		{
			ShowDateInfo(tbx_inpatient_date, lbl_info_inpatient);
		}

		private void tbx_discharge_date_TextChanged(object sender, EventArgs e)
		{
			// The discharge date shares lbl_info_inpatient with the inpatient date, so whichever
			// was edited last decides that note.
			ShowDateInfo(tbx_discharge_date, lbl_info_inpatient);
		}

		// 通院/入院の切り替え
		private void rbtn_outpatient_CheckedChanged(object sender, EventArgs e)
		{
			// Only the chosen mode's panel is enabled, and only that mode's back label is shown.
			pnl_outpatient.Enabled = rbtn_outpatient.Checked;
			pnl_inpatient.Enabled = rbtn_inpatient.Checked;
			lbl_outpatient_back.Visible = rbtn_outpatient.Checked;
			lbl_inpatient_back.Visible = rbtn_inpatient.Checked;
		}

		private void rbtn_inpatient_CheckedChanged(object sender, EventArgs e)
		{
			rbtn_outpatient_CheckedChanged(sender, e);
		}

		// 手術の有無
		private void cbx_op_CheckedChanged(object sender, EventArgs e)
		{
			pnl_op.Enabled = cbx_op.Checked;
			lbl_op_back.Visible = cbx_op.Checked;
		}

		// アイペットで承認済みのときは承認番号の取得を省く
		private void cbx_ipp_approvaled_CheckedChanged(object sender, EventArgs e)
		{
			// is_checked mirrors the box and is read later by get_approvalno.
			is_checked = cbx_ipp_approvaled.Checked;
			btn_get_approval_no.Enabled = !cbx_ipp_approvaled.Checked;
		}

		// 承認番号をオンラインで取得する
		private void btn_get_approval_no_Click(object sender, EventArgs e)
		{
			if (!Check_Data())
			{
				return;
			}
			// A registered row queries through CheckUpdateOP; otherwise CheckUpdate is used.
			if (row_is_registered != null)
			{
				CheckUpdateOP();
			}
			else
			{
				CheckUpdate();
			}
		}

		// 入力の確認。誤りは lbl_msg_err に出す
		private bool Check_Data()
		{
			// The checks run in order and only the first failure's message is kept, so an empty
			// msg means the input is valid. A discharge date earlier than the inpatient date is
			// flagged only when it is non-empty and both dates parse.
			string msg = "";
			if (rbtn_outpatient.Checked && !Information.IsDate(tbx_outpatient_date.Text))
			{
				msg = "通院日を入力してください。";
			}
			else if (rbtn_inpatient.Checked && !Information.IsDate(tbx_inpatient_date.Text))
			{
				msg = "入院日を入力してください。";
			}
			else if (rbtn_inpatient.Checked && Operators.CompareString(tbx_discharge_date.Text, "", false) != 0 && Information.IsDate(tbx_inpatient_date.Text) && Information.IsDate(tbx_discharge_date.Text) && Conversions.ToDate(tbx_discharge_date.Text) < Conversions.ToDate(tbx_inpatient_date.Text))
			{
				msg = "退院日が入院日より前です。";
			}
			else if (cbx_op.Checked && !Information.IsDate(tbx_op_date.Text))
			{
				msg = "手術日を入力してください。";
			}
			lbl_msg_err.Text = msg;
			return Operators.CompareString(msg, "", false) == 0;
		}

		// 承認番号があるか、アイペットで承認済みなら進める。無ければ取得してから判断する
		private bool get_approvalno()
		{
			// A query is tried only when there is neither a number nor the approved flag.
			if (Operators.CompareString(approval_no, "", false) == 0 && !is_checked)
			{
				CheckUpdate();
			}
			// This succeeds when approval_no is now set, when is_checked is true, or when method
			// equals g.kk.yhw(), the same value SetApprovalNo writes.
			return Operators.CompareString(approval_no, "", false) != 0 || is_checked || Operators.CompareString(method, (string)global::g.kk.yhw(), false) == 0;
		}

		// 画面の入力を保険データに移す
		private void update_specins()
		{
			// Dates of the mode not chosen are blanked, and counts are 0 or 1, so a later Load
			// sees count > 0 only for the chosen mode.
			dsspecins.outpatient_date = rbtn_outpatient.Checked ? tbx_outpatient_date.Text : "";
			dsspecins.inpatient_date = rbtn_inpatient.Checked ? tbx_inpatient_date.Text : "";
			dsspecins.discharge_date = rbtn_inpatient.Checked ? tbx_discharge_date.Text : "";
			dsspecins.op_date = cbx_op.Checked ? tbx_op_date.Text : "";
			dsspecins.outpatient_count = rbtn_outpatient.Checked ? 1 : 0;
			dsspecins.inpatient_count = rbtn_inpatient.Checked ? 1 : 0;
			dsspecins.op_count = cbx_op.Checked ? 1 : 0;
			// approval_no is always copied, even when empty. An empty method or approval_dtime
			// leaves the stored value unchanged.
			dsspecins.approval_no = approval_no;
			if (Operators.CompareString(method, "", false) != 0)
			{
				dsspecins.method = method;
			}
			if (Operators.CompareString(approval_dtime, "", false) != 0)
			{
				dsspecins.approval_dtime = approval_dtime;
			}
		}

		// 登録済みの請求: 画面の入力を取得前の状態に戻す
		private void update_specins_OP()
		{
			// Clearing the shared fields makes the next query start with no number.
			approval_no = "";
			lbl_approval_no.Text = "";
			method = "";
			approval_dtime = "";
		}

		// 登録済みの請求の「OK」: 承認番号を取り直して閉じる
		private void RegisteredIns()
		{
			if (!Check_Data())
			{
				return;
			}
			// A failed check returns with the form still open and is_registered untouched.
			CheckUpdateOP();
			is_registered = true;
			Close();
		}

		// 照会に使う保険証番号
		private string InsNoForSearch()
		{
			return row_is_registered == null ? dsspecins.ins_no : lbl_ins_no_page1.Text;
		}

		// 接続ツールの結果を読み、承認番号を画面と保険データに反映する
		private void Start_RegisterInsuranceProcess(object sender, EventArgs e)
		{
			// Unsubscribing first makes this run on a single Idle pass. The form is then
			// re-enabled and the cursor restored.
			Application.Idle -= new EventHandler(Start_RegisterInsuranceProcess);
			Enabled = true;
			Cursor = Cursors.Default;
			ChangeApprovalNO();
			List<string> sales_no_list = new List<string>();
			// A value under fixed_text01 other than g.kk.adtb() goes to GetSpecInsOnlineCode.
			// Otherwise the number is taken when CanChangeApprovalNO allows it. If it does not,
			// the duplicate dialog lists sales_no_list, and the number is still taken if the user
			// confirms with OK.
			if (Operators.CompareString(global::w.EtcFunction.GetResultValue(web_result, fixed_text01), (string)global::g.kk.adtb(), false) != 0)
			{
				GetSpecInsOnlineCode();
			}
			else if (CanChangeApprovalNO(ref sales_no_list) || new DialogInsDupeApprovalNo(sales_no_list).ShowDialog(this) == DialogResult.OK)
			{
				SetApprovalNo();
				// Unlike the registered-row handler, this one also writes the screen back into
				// dsspecins.
				update_specins();
			}
			Activate();
		}

		// 登録済みの請求の照会結果を反映する
		private void DoInpatientSpecInsOnlineCode_Idle(object sender, EventArgs e)
		{
			// This follows the same flow as Start_RegisterInsuranceProcess but leaves dsspecins
			// unchanged.
			Application.Idle -= new EventHandler(DoInpatientSpecInsOnlineCode_Idle);
			Enabled = true;
			Cursor = Cursors.Default;
			ChangeApprovalNO();
			List<string> sales_no_list = new List<string>();
			if (Operators.CompareString(global::w.EtcFunction.GetResultValue(web_result, fixed_text01), (string)global::g.kk.adtb(), false) != 0)
			{
				GetSpecInsOnlineCode();
			}
			else if (CanChangeApprovalNO(ref sales_no_list) || new DialogInsDupeApprovalNo(sales_no_list).ShowDialog(this) == DialogResult.OK)
			{
				SetApprovalNo();
			}
			Activate();
		}

		private void SetApprovalNo()
		{
			// The number is read from web_result under web_result_key. approval_dtime is formatted
			// with g.kk.alii().
			approval_no = global::w.EtcFunction.GetResultValue(web_result, web_result_key);
			method = (string)global::g.kk.yhw();
			approval_dtime = DateAndTime.Now.ToString((string)global::g.kk.alii());
			lbl_approval_no.Text = approval_no;
			lbl_approval_no.Visible = true;
			lbl_msg1.Text = "";
			btn_close.Enabled = Operators.CompareString(approval_no, "", false) != 0;
		}
	}
}
