/*
 * Lays out the insurance claim dialog and moves the policy record spec_ins to and from its
 * controls. It also gets an approval number through an external connector program. On load the
 * record's policy data, visit dates, surgery flag, exemptions and approval number are shown. OK
 * checks the input in a fixed order, stores it back into spec_ins and starts the approval check.
 * receive_approval, receive_refusal or set_manual_input write the reply into spec_ins, and
 * show_web_result mirrors it on the message panels.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace EvviZo
{
	// The Anicom insurance dialog's controls (InitializeComponent), its handlers and the approval number
	// inquiry.
	public partial class DialogInsAnicom
	{
		/// <summary>
		/// Each top-level panel, and the exemption group box, is 480 by 230 pixels and added
		/// straight to the form. They sit in two columns 490 pixels apart, each row 240 pixels
		/// lower than the last. Child controls sit in rows of four, 118 pixels apart, with rows 30
		/// pixels apart. No event handlers are wired in this method.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_btns = new Panel();
			this.btn_ok = new Button();
			this.lbl_url_yahoo = new Label();
			this.lbl_url_anicom = new Label();
			this.lbl_msg_err = new Label();
			this.btn_cancel = new Button();
			this.btn_close = new Button();
			this.lbl_insurance_corp_plan = new Label();
			this.pnl_page1 = new Panel();
			this.pnl_date_exempt = new Panel();
			this.lbl_info_op = new Label();
			this.btn_today = new Button();
			this.btn_yesterday = new Button();
			this.btn_lastweek = new Button();
			this.btn_lastmonth = new Button();
			this.Label17 = new Label();
			this.Label18 = new Label();
			this.Panel1 = new Panel();
			this.lbl_info_outpatient = new Label();
			this.rbtn_inpatient = new RadioButton();
			this.rbtn_outpatient = new RadioButton();
			this.btn_discharge_date = new Button();
			this.lbl_cap_outpatient_date = new Label();
			this.btn_inpatient_date = new Button();
			this.tbx_outpatient_date = new TextBox();
			this.tbx_discharge_date = new TextBox();
			this.lbl_cap_inpatient_date = new Label();
			this.btn_outpatient_date = new Button();
			this.lbl_info_inpatient = new Label();
			this.lbl_cap_discharge_date = new Label();
			this.tbx_inpatient_date = new TextBox();
			this.lbl_outpatient_back = new Label();
			this.lbl_inpatient_back = new Label();
			this.tbx_onset_date = new TextBox();
			this.lbl_exempt_cap = new Label();
			this.lbl_onsetdate_cap = new Label();
			this.cbx_op = new CheckBox();
			this.btn_occur_date = new Button();
			this.btn_op_date = new Button();
			this.lbl_cap_op_date = new Label();
			this.tbx_op_date = new TextBox();
			this.gbx_exempt = new GroupBox();
			this.tbx_exempt8 = new TextBox();
			this.cbx_exempt8 = new CheckBox();
			this.cbx_exempt4 = new CheckBox();
			this.cbx_exempt7 = new CheckBox();
			this.cbx_exempt3 = new CheckBox();
			this.cbx_exempt6 = new CheckBox();
			this.cbx_exempt2 = new CheckBox();
			this.cbx_exempt5 = new CheckBox();
			this.cbx_exempt1 = new CheckBox();
			this.lbl_op_back = new Label();
			this.lbl_insurance_no = new Label();
			this.lbl_code = new Label();
			this.Label23 = new Label();
			this.Label24 = new Label();
			this.pnl_approval_no = new PanelEx();
			this.Label4 = new Label();
			this.tbx_approval_no = new TextBox();
			this.btn_get_approval_no = new Button();
			this.pnl_web_msg = new Panel();
			this.pnl_msg1 = new Panel();
			this.Label5 = new Label();
			this.lbl_msg1 = new Label();
			this.pnl_msg2 = new Panel();
			this.lbl_msg2 = new Label();
			this.Label6 = new Label();
			this.pnl_msg3 = new Panel();
			this.lbl_msg3_cap = new Label();
			this.lbl_msg3 = new Label();
			this.pnl_coverage_rate_fromweb = new PanelEx();
			this.lbl_coverage_rate_fromweb = new Label();
			this.Label13 = new Label();
			this.lbl_none_approval_no = new Label();
			this.Label1 = new Label();
			this.Label2 = new Label();
			this.pnl_info = new Panel();
			this.lbl_info1 = new Label();
			this.lbl_info2 = new Label();
			this.PictureBox1 = new PictureBox();
			this.btn_do_last_sales = new Button();
			this.pnl_outpatient = new Panel();
			this.pnl_inpatient = new Panel();
			this.pnl_op = new Panel();
			this.pnl_sales_edit = new Panel();
			this.Label3 = new Label();
			this.Label8 = new Label();
			this.Label7 = new Label();
			this.Label9 = new Label();
			this.Label11 = new Label();
			this.Label10 = new Label();
			this.lbl_approval_no_SalesEdit = new Label();
			this.SuspendLayout();
			//
			// pnl_btns
			//
			this.pnl_btns.Location = new Point(8, 24);
			this.pnl_btns.Size = new Size(480, 230);
			this.pnl_btns.AutoScroll = true;
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.TabIndex = 0;
			this.Controls.Add(this.pnl_btns);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(8, 24);
			this.btn_ok.Size = new Size(110, 28);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Text = "OK";
			this.btn_ok.TabIndex = 0;
			this.btn_ok.UseVisualStyleBackColor = true;
			this.pnl_btns.Controls.Add(this.btn_ok);
			//
			// lbl_url_yahoo
			//
			this.lbl_url_yahoo.Location = new Point(126, 24);
			this.lbl_url_yahoo.Size = new Size(110, 20);
			this.lbl_url_yahoo.Name = "lbl_url_yahoo";
			this.lbl_url_yahoo.Text = "url_yahoo";
			this.lbl_url_yahoo.TabIndex = 1;
			this.pnl_btns.Controls.Add(this.lbl_url_yahoo);
			//
			// lbl_url_anicom
			//
			this.lbl_url_anicom.Location = new Point(244, 24);
			this.lbl_url_anicom.Size = new Size(110, 20);
			this.lbl_url_anicom.Name = "lbl_url_anicom";
			this.lbl_url_anicom.Text = "url_anicom";
			this.lbl_url_anicom.TabIndex = 2;
			this.pnl_btns.Controls.Add(this.lbl_url_anicom);
			//
			// lbl_msg_err
			//
			this.lbl_msg_err.Location = new Point(362, 24);
			this.lbl_msg_err.Size = new Size(110, 20);
			this.lbl_msg_err.Name = "lbl_msg_err";
			this.lbl_msg_err.Text = "";
			this.lbl_msg_err.TabIndex = 3;
			this.pnl_btns.Controls.Add(this.lbl_msg_err);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(8, 54);
			this.btn_cancel.Size = new Size(110, 28);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.TabIndex = 4;
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.pnl_btns.Controls.Add(this.btn_cancel);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(126, 54);
			this.btn_close.Size = new Size(110, 28);
			this.btn_close.Name = "btn_close";
			this.btn_close.Text = "閉じる";
			this.btn_close.TabIndex = 5;
			this.btn_close.UseVisualStyleBackColor = true;
			this.pnl_btns.Controls.Add(this.btn_close);
			//
			// lbl_insurance_corp_plan
			//
			this.lbl_insurance_corp_plan.Location = new Point(244, 54);
			this.lbl_insurance_corp_plan.Size = new Size(110, 20);
			this.lbl_insurance_corp_plan.Name = "lbl_insurance_corp_plan";
			this.lbl_insurance_corp_plan.Text = "";
			this.lbl_insurance_corp_plan.TabIndex = 6;
			this.pnl_btns.Controls.Add(this.lbl_insurance_corp_plan);
			//
			// pnl_page1
			//
			this.pnl_page1.Location = new Point(498, 24);
			this.pnl_page1.Size = new Size(480, 230);
			this.pnl_page1.AutoScroll = true;
			this.pnl_page1.Name = "pnl_page1";
			this.pnl_page1.TabIndex = 1;
			this.Controls.Add(this.pnl_page1);
			//
			// pnl_date_exempt
			//
			this.pnl_date_exempt.Location = new Point(8, 264);
			this.pnl_date_exempt.Size = new Size(480, 230);
			this.pnl_date_exempt.AutoScroll = true;
			this.pnl_date_exempt.Name = "pnl_date_exempt";
			this.pnl_date_exempt.TabIndex = 2;
			this.Controls.Add(this.pnl_date_exempt);
			//
			// lbl_info_op
			//
			this.lbl_info_op.Location = new Point(8, 24);
			this.lbl_info_op.Size = new Size(110, 20);
			this.lbl_info_op.Name = "lbl_info_op";
			this.lbl_info_op.Text = "";
			this.lbl_info_op.TabIndex = 0;
			this.pnl_date_exempt.Controls.Add(this.lbl_info_op);
			//
			// btn_today
			//
			this.btn_today.Location = new Point(126, 24);
			this.btn_today.Size = new Size(110, 28);
			this.btn_today.Name = "btn_today";
			this.btn_today.Text = "今日";
			this.btn_today.TabIndex = 1;
			this.btn_today.UseVisualStyleBackColor = true;
			this.pnl_date_exempt.Controls.Add(this.btn_today);
			//
			// btn_yesterday
			//
			this.btn_yesterday.Location = new Point(244, 24);
			this.btn_yesterday.Size = new Size(110, 28);
			this.btn_yesterday.Name = "btn_yesterday";
			this.btn_yesterday.Text = "昨日";
			this.btn_yesterday.TabIndex = 2;
			this.btn_yesterday.UseVisualStyleBackColor = true;
			this.pnl_date_exempt.Controls.Add(this.btn_yesterday);
			//
			// btn_lastweek
			//
			this.btn_lastweek.Location = new Point(362, 24);
			this.btn_lastweek.Size = new Size(110, 28);
			this.btn_lastweek.Name = "btn_lastweek";
			this.btn_lastweek.Text = "1週間前";
			this.btn_lastweek.TabIndex = 3;
			this.btn_lastweek.UseVisualStyleBackColor = true;
			this.pnl_date_exempt.Controls.Add(this.btn_lastweek);
			//
			// btn_lastmonth
			//
			this.btn_lastmonth.Location = new Point(8, 54);
			this.btn_lastmonth.Size = new Size(110, 28);
			this.btn_lastmonth.Name = "btn_lastmonth";
			this.btn_lastmonth.Text = "1か月前";
			this.btn_lastmonth.TabIndex = 4;
			this.btn_lastmonth.UseVisualStyleBackColor = true;
			this.pnl_date_exempt.Controls.Add(this.btn_lastmonth);
			//
			// Label17
			//
			this.Label17.Location = new Point(126, 54);
			this.Label17.Size = new Size(110, 20);
			this.Label17.Name = "Label17";
			this.Label17.Text = "";
			this.Label17.TabIndex = 5;
			this.pnl_date_exempt.Controls.Add(this.Label17);
			//
			// Label18
			//
			this.Label18.Location = new Point(244, 54);
			this.Label18.Size = new Size(110, 20);
			this.Label18.Name = "Label18";
			this.Label18.Text = "";
			this.Label18.TabIndex = 6;
			this.pnl_date_exempt.Controls.Add(this.Label18);
			//
			// Panel1
			//
			this.Panel1.Location = new Point(498, 264);
			this.Panel1.Size = new Size(480, 230);
			this.Panel1.AutoScroll = true;
			this.Panel1.Name = "Panel1";
			this.Panel1.TabIndex = 3;
			this.Controls.Add(this.Panel1);
			//
			// lbl_info_outpatient
			//
			this.lbl_info_outpatient.Location = new Point(8, 24);
			this.lbl_info_outpatient.Size = new Size(110, 20);
			this.lbl_info_outpatient.Name = "lbl_info_outpatient";
			this.lbl_info_outpatient.Text = "";
			this.lbl_info_outpatient.TabIndex = 0;
			this.Panel1.Controls.Add(this.lbl_info_outpatient);
			//
			// rbtn_inpatient
			//
			this.rbtn_inpatient.Location = new Point(126, 24);
			this.rbtn_inpatient.Size = new Size(110, 22);
			this.rbtn_inpatient.Name = "rbtn_inpatient";
			this.rbtn_inpatient.Text = "入院";
			this.rbtn_inpatient.TabIndex = 1;
			this.Panel1.Controls.Add(this.rbtn_inpatient);
			//
			// rbtn_outpatient
			//
			this.rbtn_outpatient.Location = new Point(244, 24);
			this.rbtn_outpatient.Size = new Size(110, 22);
			this.rbtn_outpatient.Name = "rbtn_outpatient";
			this.rbtn_outpatient.Text = "通院";
			this.rbtn_outpatient.TabIndex = 2;
			this.Panel1.Controls.Add(this.rbtn_outpatient);
			//
			// btn_discharge_date
			//
			this.btn_discharge_date.Location = new Point(362, 24);
			this.btn_discharge_date.Size = new Size(110, 28);
			this.btn_discharge_date.Name = "btn_discharge_date";
			this.btn_discharge_date.Text = "カレンダー";
			this.btn_discharge_date.TabIndex = 3;
			this.btn_discharge_date.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_discharge_date);
			//
			// lbl_cap_outpatient_date
			//
			this.lbl_cap_outpatient_date.Location = new Point(8, 54);
			this.lbl_cap_outpatient_date.Size = new Size(110, 20);
			this.lbl_cap_outpatient_date.Name = "lbl_cap_outpatient_date";
			this.lbl_cap_outpatient_date.Text = "通院日";
			this.lbl_cap_outpatient_date.TabIndex = 4;
			this.Panel1.Controls.Add(this.lbl_cap_outpatient_date);
			//
			// btn_inpatient_date
			//
			this.btn_inpatient_date.Location = new Point(126, 54);
			this.btn_inpatient_date.Size = new Size(110, 28);
			this.btn_inpatient_date.Name = "btn_inpatient_date";
			this.btn_inpatient_date.Text = "カレンダー";
			this.btn_inpatient_date.TabIndex = 5;
			this.btn_inpatient_date.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_inpatient_date);
			//
			// tbx_outpatient_date
			//
			this.tbx_outpatient_date.Location = new Point(244, 54);
			this.tbx_outpatient_date.Size = new Size(110, 22);
			this.tbx_outpatient_date.Name = "tbx_outpatient_date";
			this.tbx_outpatient_date.TabIndex = 6;
			this.Panel1.Controls.Add(this.tbx_outpatient_date);
			//
			// tbx_discharge_date
			//
			this.tbx_discharge_date.Location = new Point(362, 54);
			this.tbx_discharge_date.Size = new Size(110, 22);
			this.tbx_discharge_date.Name = "tbx_discharge_date";
			this.tbx_discharge_date.TabIndex = 7;
			this.Panel1.Controls.Add(this.tbx_discharge_date);
			//
			// lbl_cap_inpatient_date
			//
			this.lbl_cap_inpatient_date.Location = new Point(8, 84);
			this.lbl_cap_inpatient_date.Size = new Size(110, 20);
			this.lbl_cap_inpatient_date.Name = "lbl_cap_inpatient_date";
			this.lbl_cap_inpatient_date.Text = "入院日";
			this.lbl_cap_inpatient_date.TabIndex = 8;
			this.Panel1.Controls.Add(this.lbl_cap_inpatient_date);
			//
			// btn_outpatient_date
			//
			this.btn_outpatient_date.Location = new Point(126, 84);
			this.btn_outpatient_date.Size = new Size(110, 28);
			this.btn_outpatient_date.Name = "btn_outpatient_date";
			this.btn_outpatient_date.Text = "カレンダー";
			this.btn_outpatient_date.TabIndex = 9;
			this.btn_outpatient_date.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_outpatient_date);
			//
			// lbl_info_inpatient
			//
			this.lbl_info_inpatient.Location = new Point(244, 84);
			this.lbl_info_inpatient.Size = new Size(110, 20);
			this.lbl_info_inpatient.Name = "lbl_info_inpatient";
			this.lbl_info_inpatient.Text = "";
			this.lbl_info_inpatient.TabIndex = 10;
			this.Panel1.Controls.Add(this.lbl_info_inpatient);
			//
			// lbl_cap_discharge_date
			//
			this.lbl_cap_discharge_date.Location = new Point(362, 84);
			this.lbl_cap_discharge_date.Size = new Size(110, 20);
			this.lbl_cap_discharge_date.Name = "lbl_cap_discharge_date";
			this.lbl_cap_discharge_date.Text = "退院日";
			this.lbl_cap_discharge_date.TabIndex = 11;
			this.Panel1.Controls.Add(this.lbl_cap_discharge_date);
			//
			// tbx_inpatient_date
			//
			this.tbx_inpatient_date.Location = new Point(8, 114);
			this.tbx_inpatient_date.Size = new Size(110, 22);
			this.tbx_inpatient_date.Name = "tbx_inpatient_date";
			this.tbx_inpatient_date.TabIndex = 12;
			this.Panel1.Controls.Add(this.tbx_inpatient_date);
			//
			// lbl_outpatient_back
			//
			this.lbl_outpatient_back.Location = new Point(126, 114);
			this.lbl_outpatient_back.Size = new Size(110, 20);
			this.lbl_outpatient_back.Name = "lbl_outpatient_back";
			this.lbl_outpatient_back.Text = "";
			this.lbl_outpatient_back.TabIndex = 13;
			this.Panel1.Controls.Add(this.lbl_outpatient_back);
			//
			// lbl_inpatient_back
			//
			this.lbl_inpatient_back.Location = new Point(244, 114);
			this.lbl_inpatient_back.Size = new Size(110, 20);
			this.lbl_inpatient_back.Name = "lbl_inpatient_back";
			this.lbl_inpatient_back.Text = "";
			this.lbl_inpatient_back.TabIndex = 14;
			this.Panel1.Controls.Add(this.lbl_inpatient_back);
			//
			// tbx_onset_date
			//
			this.tbx_onset_date.Location = new Point(362, 114);
			this.tbx_onset_date.Size = new Size(110, 22);
			this.tbx_onset_date.Name = "tbx_onset_date";
			this.tbx_onset_date.TabIndex = 15;
			this.Panel1.Controls.Add(this.tbx_onset_date);
			//
			// lbl_exempt_cap
			//
			this.lbl_exempt_cap.Location = new Point(8, 144);
			this.lbl_exempt_cap.Size = new Size(110, 20);
			this.lbl_exempt_cap.Name = "lbl_exempt_cap";
			this.lbl_exempt_cap.Text = "免責";
			this.lbl_exempt_cap.TabIndex = 16;
			this.Panel1.Controls.Add(this.lbl_exempt_cap);
			//
			// lbl_onsetdate_cap
			//
			this.lbl_onsetdate_cap.Location = new Point(126, 144);
			this.lbl_onsetdate_cap.Size = new Size(110, 20);
			this.lbl_onsetdate_cap.Name = "lbl_onsetdate_cap";
			this.lbl_onsetdate_cap.Text = "発症日";
			this.lbl_onsetdate_cap.TabIndex = 17;
			this.Panel1.Controls.Add(this.lbl_onsetdate_cap);
			//
			// cbx_op
			//
			this.cbx_op.Location = new Point(244, 144);
			this.cbx_op.Size = new Size(110, 22);
			this.cbx_op.Name = "cbx_op";
			this.cbx_op.Text = "手術";
			this.cbx_op.TabIndex = 18;
			this.Panel1.Controls.Add(this.cbx_op);
			//
			// btn_occur_date
			//
			this.btn_occur_date.Location = new Point(362, 144);
			this.btn_occur_date.Size = new Size(110, 28);
			this.btn_occur_date.Name = "btn_occur_date";
			this.btn_occur_date.Text = "カレンダー";
			this.btn_occur_date.TabIndex = 19;
			this.btn_occur_date.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_occur_date);
			//
			// btn_op_date
			//
			this.btn_op_date.Location = new Point(8, 174);
			this.btn_op_date.Size = new Size(110, 28);
			this.btn_op_date.Name = "btn_op_date";
			this.btn_op_date.Text = "カレンダー";
			this.btn_op_date.TabIndex = 20;
			this.btn_op_date.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_op_date);
			//
			// lbl_cap_op_date
			//
			this.lbl_cap_op_date.Location = new Point(126, 174);
			this.lbl_cap_op_date.Size = new Size(110, 20);
			this.lbl_cap_op_date.Name = "lbl_cap_op_date";
			this.lbl_cap_op_date.Text = "手術日";
			this.lbl_cap_op_date.TabIndex = 21;
			this.Panel1.Controls.Add(this.lbl_cap_op_date);
			//
			// tbx_op_date
			//
			this.tbx_op_date.Location = new Point(244, 174);
			this.tbx_op_date.Size = new Size(110, 22);
			this.tbx_op_date.Name = "tbx_op_date";
			this.tbx_op_date.TabIndex = 22;
			this.Panel1.Controls.Add(this.tbx_op_date);
			//
			// gbx_exempt
			//
			this.gbx_exempt.Location = new Point(8, 504);
			this.gbx_exempt.Size = new Size(480, 230);
			this.gbx_exempt.AutoSize = false;
			this.gbx_exempt.Name = "gbx_exempt";
			this.gbx_exempt.Text = "免責";
			this.gbx_exempt.TabIndex = 4;
			this.Controls.Add(this.gbx_exempt);
			//
			// tbx_exempt8
			//
			this.tbx_exempt8.Location = new Point(8, 24);
			this.tbx_exempt8.Size = new Size(110, 22);
			this.tbx_exempt8.Name = "tbx_exempt8";
			this.tbx_exempt8.TabIndex = 0;
			this.gbx_exempt.Controls.Add(this.tbx_exempt8);
			//
			// cbx_exempt8
			//
			this.cbx_exempt8.Location = new Point(126, 24);
			this.cbx_exempt8.Size = new Size(110, 22);
			this.cbx_exempt8.Name = "cbx_exempt8";
			this.cbx_exempt8.Text = "その他";
			this.cbx_exempt8.TabIndex = 1;
			this.gbx_exempt.Controls.Add(this.cbx_exempt8);
			//
			// cbx_exempt4
			//
			this.cbx_exempt4.Location = new Point(244, 24);
			this.cbx_exempt4.Size = new Size(110, 22);
			this.cbx_exempt4.Name = "cbx_exempt4";
			this.cbx_exempt4.Text = "";
			this.cbx_exempt4.TabIndex = 2;
			this.gbx_exempt.Controls.Add(this.cbx_exempt4);
			//
			// cbx_exempt7
			//
			this.cbx_exempt7.Location = new Point(362, 24);
			this.cbx_exempt7.Size = new Size(110, 22);
			this.cbx_exempt7.Name = "cbx_exempt7";
			this.cbx_exempt7.Text = "";
			this.cbx_exempt7.TabIndex = 3;
			this.gbx_exempt.Controls.Add(this.cbx_exempt7);
			//
			// cbx_exempt3
			//
			this.cbx_exempt3.Location = new Point(8, 54);
			this.cbx_exempt3.Size = new Size(110, 22);
			this.cbx_exempt3.Name = "cbx_exempt3";
			this.cbx_exempt3.Text = "";
			this.cbx_exempt3.TabIndex = 4;
			this.gbx_exempt.Controls.Add(this.cbx_exempt3);
			//
			// cbx_exempt6
			//
			this.cbx_exempt6.Location = new Point(126, 54);
			this.cbx_exempt6.Size = new Size(110, 22);
			this.cbx_exempt6.Name = "cbx_exempt6";
			this.cbx_exempt6.Text = "";
			this.cbx_exempt6.TabIndex = 5;
			this.gbx_exempt.Controls.Add(this.cbx_exempt6);
			//
			// cbx_exempt2
			//
			this.cbx_exempt2.Location = new Point(244, 54);
			this.cbx_exempt2.Size = new Size(110, 22);
			this.cbx_exempt2.Name = "cbx_exempt2";
			this.cbx_exempt2.Text = "";
			this.cbx_exempt2.TabIndex = 6;
			this.gbx_exempt.Controls.Add(this.cbx_exempt2);
			//
			// cbx_exempt5
			//
			this.cbx_exempt5.Location = new Point(362, 54);
			this.cbx_exempt5.Size = new Size(110, 22);
			this.cbx_exempt5.Name = "cbx_exempt5";
			this.cbx_exempt5.Text = "";
			this.cbx_exempt5.TabIndex = 7;
			this.gbx_exempt.Controls.Add(this.cbx_exempt5);
			//
			// cbx_exempt1
			//
			this.cbx_exempt1.Location = new Point(8, 84);
			this.cbx_exempt1.Size = new Size(110, 22);
			this.cbx_exempt1.Name = "cbx_exempt1";
			this.cbx_exempt1.Text = "";
			this.cbx_exempt1.TabIndex = 8;
			this.gbx_exempt.Controls.Add(this.cbx_exempt1);
			//
			// lbl_op_back
			//
			this.lbl_op_back.Location = new Point(126, 84);
			this.lbl_op_back.Size = new Size(110, 20);
			this.lbl_op_back.Name = "lbl_op_back";
			this.lbl_op_back.Text = "";
			this.lbl_op_back.TabIndex = 9;
			this.gbx_exempt.Controls.Add(this.lbl_op_back);
			//
			// lbl_insurance_no
			//
			this.lbl_insurance_no.Location = new Point(244, 84);
			this.lbl_insurance_no.Size = new Size(110, 20);
			this.lbl_insurance_no.Name = "lbl_insurance_no";
			this.lbl_insurance_no.Text = "";
			this.lbl_insurance_no.TabIndex = 10;
			this.gbx_exempt.Controls.Add(this.lbl_insurance_no);
			//
			// lbl_code
			//
			this.lbl_code.Location = new Point(362, 84);
			this.lbl_code.Size = new Size(110, 20);
			this.lbl_code.Name = "lbl_code";
			this.lbl_code.Text = "";
			this.lbl_code.TabIndex = 11;
			this.gbx_exempt.Controls.Add(this.lbl_code);
			//
			// Label23
			//
			this.Label23.Location = new Point(8, 114);
			this.Label23.Size = new Size(110, 20);
			this.Label23.Name = "Label23";
			this.Label23.Text = "";
			this.Label23.TabIndex = 12;
			this.gbx_exempt.Controls.Add(this.Label23);
			//
			// Label24
			//
			this.Label24.Location = new Point(126, 114);
			this.Label24.Size = new Size(110, 20);
			this.Label24.Name = "Label24";
			this.Label24.Text = "";
			this.Label24.TabIndex = 13;
			this.gbx_exempt.Controls.Add(this.Label24);
			//
			// pnl_approval_no
			//
			this.pnl_approval_no.Location = new Point(498, 504);
			this.pnl_approval_no.Size = new Size(480, 230);
			this.pnl_approval_no.AutoScroll = true;
			this.pnl_approval_no.Name = "pnl_approval_no";
			this.pnl_approval_no.TabIndex = 5;
			this.Controls.Add(this.pnl_approval_no);
			//
			// Label4
			//
			this.Label4.Location = new Point(8, 24);
			this.Label4.Size = new Size(110, 20);
			this.Label4.Name = "Label4";
			this.Label4.Text = "承認番号";
			this.Label4.TabIndex = 0;
			this.pnl_approval_no.Controls.Add(this.Label4);
			//
			// tbx_approval_no
			//
			this.tbx_approval_no.Location = new Point(126, 24);
			this.tbx_approval_no.Size = new Size(110, 22);
			this.tbx_approval_no.Name = "tbx_approval_no";
			this.tbx_approval_no.TabIndex = 1;
			this.pnl_approval_no.Controls.Add(this.tbx_approval_no);
			//
			// btn_get_approval_no
			//
			this.btn_get_approval_no.Location = new Point(244, 24);
			this.btn_get_approval_no.Size = new Size(110, 28);
			this.btn_get_approval_no.Name = "btn_get_approval_no";
			this.btn_get_approval_no.Text = "承認番号取得";
			this.btn_get_approval_no.TabIndex = 2;
			this.btn_get_approval_no.UseVisualStyleBackColor = true;
			this.pnl_approval_no.Controls.Add(this.btn_get_approval_no);
			//
			// pnl_web_msg
			//
			this.pnl_web_msg.Location = new Point(8, 744);
			this.pnl_web_msg.Size = new Size(480, 230);
			this.pnl_web_msg.AutoScroll = true;
			this.pnl_web_msg.Name = "pnl_web_msg";
			this.pnl_web_msg.TabIndex = 6;
			this.Controls.Add(this.pnl_web_msg);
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
			// Label5
			//
			this.Label5.Location = new Point(8, 24);
			this.Label5.Size = new Size(110, 20);
			this.Label5.Name = "Label5";
			this.Label5.Text = "";
			this.Label5.TabIndex = 0;
			this.pnl_msg1.Controls.Add(this.Label5);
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
			// pnl_msg2
			//
			this.pnl_msg2.Location = new Point(8, 984);
			this.pnl_msg2.Size = new Size(480, 230);
			this.pnl_msg2.AutoScroll = true;
			this.pnl_msg2.Name = "pnl_msg2";
			this.pnl_msg2.TabIndex = 8;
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
			// Label6
			//
			this.Label6.Location = new Point(126, 24);
			this.Label6.Size = new Size(110, 20);
			this.Label6.Name = "Label6";
			this.Label6.Text = "";
			this.Label6.TabIndex = 1;
			this.pnl_msg2.Controls.Add(this.Label6);
			//
			// pnl_msg3
			//
			this.pnl_msg3.Location = new Point(498, 984);
			this.pnl_msg3.Size = new Size(480, 230);
			this.pnl_msg3.AutoScroll = true;
			this.pnl_msg3.Name = "pnl_msg3";
			this.pnl_msg3.TabIndex = 9;
			this.Controls.Add(this.pnl_msg3);
			//
			// lbl_msg3_cap
			//
			this.lbl_msg3_cap.Location = new Point(8, 24);
			this.lbl_msg3_cap.Size = new Size(110, 20);
			this.lbl_msg3_cap.Name = "lbl_msg3_cap";
			this.lbl_msg3_cap.Text = "";
			this.lbl_msg3_cap.TabIndex = 0;
			this.pnl_msg3.Controls.Add(this.lbl_msg3_cap);
			//
			// lbl_msg3
			//
			this.lbl_msg3.Location = new Point(126, 24);
			this.lbl_msg3.Size = new Size(110, 20);
			this.lbl_msg3.Name = "lbl_msg3";
			this.lbl_msg3.Text = "";
			this.lbl_msg3.TabIndex = 1;
			this.pnl_msg3.Controls.Add(this.lbl_msg3);
			//
			// pnl_coverage_rate_fromweb
			//
			this.pnl_coverage_rate_fromweb.Location = new Point(8, 1224);
			this.pnl_coverage_rate_fromweb.Size = new Size(480, 230);
			this.pnl_coverage_rate_fromweb.AutoScroll = true;
			this.pnl_coverage_rate_fromweb.Name = "pnl_coverage_rate_fromweb";
			this.pnl_coverage_rate_fromweb.TabIndex = 10;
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
			// Label13
			//
			this.Label13.Location = new Point(126, 24);
			this.Label13.Size = new Size(110, 20);
			this.Label13.Name = "Label13";
			this.Label13.Text = "";
			this.Label13.TabIndex = 1;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.Label13);
			//
			// lbl_none_approval_no
			//
			this.lbl_none_approval_no.Location = new Point(244, 24);
			this.lbl_none_approval_no.Size = new Size(110, 20);
			this.lbl_none_approval_no.Name = "lbl_none_approval_no";
			this.lbl_none_approval_no.Text = "承認番号なし";
			this.lbl_none_approval_no.TabIndex = 2;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.lbl_none_approval_no);
			//
			// Label1
			//
			this.Label1.Location = new Point(362, 24);
			this.Label1.Size = new Size(110, 20);
			this.Label1.Name = "Label1";
			this.Label1.Text = "";
			this.Label1.TabIndex = 3;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.Label1);
			//
			// Label2
			//
			this.Label2.Location = new Point(8, 54);
			this.Label2.Size = new Size(110, 20);
			this.Label2.Name = "Label2";
			this.Label2.Text = "";
			this.Label2.TabIndex = 4;
			this.pnl_coverage_rate_fromweb.Controls.Add(this.Label2);
			//
			// pnl_info
			//
			this.pnl_info.Location = new Point(498, 1224);
			this.pnl_info.Size = new Size(480, 230);
			this.pnl_info.AutoScroll = true;
			this.pnl_info.Name = "pnl_info";
			this.pnl_info.TabIndex = 11;
			this.Controls.Add(this.pnl_info);
			//
			// lbl_info1
			//
			this.lbl_info1.Location = new Point(8, 24);
			this.lbl_info1.Size = new Size(110, 20);
			this.lbl_info1.Name = "lbl_info1";
			this.lbl_info1.Text = "";
			this.lbl_info1.TabIndex = 0;
			this.pnl_info.Controls.Add(this.lbl_info1);
			//
			// lbl_info2
			//
			this.lbl_info2.Location = new Point(126, 24);
			this.lbl_info2.Size = new Size(110, 20);
			this.lbl_info2.Name = "lbl_info2";
			this.lbl_info2.Text = "";
			this.lbl_info2.TabIndex = 1;
			this.pnl_info.Controls.Add(this.lbl_info2);
			//
			// PictureBox1
			//
			this.PictureBox1.Location = new Point(244, 24);
			this.PictureBox1.Size = new Size(100, 60);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.TabIndex = 2;
			this.pnl_info.Controls.Add(this.PictureBox1);
			//
			// btn_do_last_sales
			//
			this.btn_do_last_sales.Location = new Point(362, 24);
			this.btn_do_last_sales.Size = new Size(110, 28);
			this.btn_do_last_sales.Name = "btn_do_last_sales";
			this.btn_do_last_sales.Text = "前回と同じ";
			this.btn_do_last_sales.TabIndex = 3;
			this.btn_do_last_sales.UseVisualStyleBackColor = true;
			this.pnl_info.Controls.Add(this.btn_do_last_sales);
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
			// pnl_sales_edit
			//
			this.pnl_sales_edit.Location = new Point(498, 1704);
			this.pnl_sales_edit.Size = new Size(480, 230);
			this.pnl_sales_edit.AutoScroll = true;
			this.pnl_sales_edit.Name = "pnl_sales_edit";
			this.pnl_sales_edit.TabIndex = 15;
			this.Controls.Add(this.pnl_sales_edit);
			//
			// Label3
			//
			this.Label3.Location = new Point(8, 24);
			this.Label3.Size = new Size(110, 20);
			this.Label3.Name = "Label3";
			this.Label3.Text = "";
			this.Label3.TabIndex = 0;
			this.pnl_sales_edit.Controls.Add(this.Label3);
			//
			// Label8
			//
			this.Label8.Location = new Point(126, 24);
			this.Label8.Size = new Size(110, 20);
			this.Label8.Name = "Label8";
			this.Label8.Text = "";
			this.Label8.TabIndex = 1;
			this.pnl_sales_edit.Controls.Add(this.Label8);
			//
			// Label7
			//
			this.Label7.Location = new Point(244, 24);
			this.Label7.Size = new Size(110, 20);
			this.Label7.Name = "Label7";
			this.Label7.Text = "";
			this.Label7.TabIndex = 2;
			this.pnl_sales_edit.Controls.Add(this.Label7);
			//
			// Label9
			//
			this.Label9.Location = new Point(362, 24);
			this.Label9.Size = new Size(110, 20);
			this.Label9.Name = "Label9";
			this.Label9.Text = "";
			this.Label9.TabIndex = 3;
			this.pnl_sales_edit.Controls.Add(this.Label9);
			//
			// Label11
			//
			this.Label11.Location = new Point(8, 54);
			this.Label11.Size = new Size(110, 20);
			this.Label11.Name = "Label11";
			this.Label11.Text = "";
			this.Label11.TabIndex = 4;
			this.pnl_sales_edit.Controls.Add(this.Label11);
			//
			// Label10
			//
			this.Label10.Location = new Point(126, 54);
			this.Label10.Size = new Size(110, 20);
			this.Label10.Name = "Label10";
			this.Label10.Text = "";
			this.Label10.TabIndex = 5;
			this.pnl_sales_edit.Controls.Add(this.Label10);
			//
			// lbl_approval_no_SalesEdit
			//
			this.lbl_approval_no_SalesEdit.Location = new Point(244, 54);
			this.lbl_approval_no_SalesEdit.Size = new Size(110, 20);
			this.lbl_approval_no_SalesEdit.Name = "lbl_approval_no_SalesEdit";
			this.lbl_approval_no_SalesEdit.Text = "";
			this.lbl_approval_no_SalesEdit.TabIndex = 6;
			this.pnl_sales_edit.Controls.Add(this.lbl_approval_no_SalesEdit);
			//
			// DialogInsAnicom
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(1000, 700);
			this.AutoScroll = true;
			this.FormBorderStyle = FormBorderStyle.None;
			this.Name = "DialogInsAnicom";
			this.Text = "アニコム";
			this.ResumeLayout(false);
		}

		// 保険の内容と前回の入力を画面に出す
		private void dxk(object sender, EventArgs args)
		{
			// The labels show the policy, and show_spec_ins then fills the input boxes. The
			// sales-edit panel is visible only when is_sales_edit is set.
			lbl_insurance_no.Text = spec_ins.ins_no;
			lbl_code.Text = spec_ins.code;
			lbl_insurance_corp_plan.Text = spec_ins.ins_corpname + " " + spec_ins.ins_planname;
			show_spec_ins();
			pnl_sales_edit.Visible = is_sales_edit;
			lbl_approval_no_SalesEdit.Text = spec_ins.approval_no;
			pnl_web_msg.Visible = false;
			lbl_msg_err.Text = "";
			// Close starts enabled only if show_spec_ins put a non-empty approval number into the
			// box.
			btn_close.Enabled = Operators.CompareString(tbx_approval_no.Text, "", false) != 0;
		}

		private void show_spec_ins()
		{
			// An empty stored outpatient date falls back to date_base_str.
			tbx_outpatient_date.Text = Operators.CompareString(spec_ins.outpatient_date, "", false) != 0 ? spec_ins.outpatient_date : date_base_str;
			tbx_inpatient_date.Text = spec_ins.inpatient_date;
			tbx_discharge_date.Text = spec_ins.discharge_date;
			tbx_op_date.Text = spec_ins.op_date;
			tbx_onset_date.Text = spec_ins.onset_date1;
			// Inpatient is chosen when inpatient_count is positive and outpatient otherwise, so
			// exactly one of the two radio buttons ends up checked.
			rbtn_inpatient.Checked = spec_ins.inpatient_count > 0;
			rbtn_outpatient.Checked = !rbtn_inpatient.Checked;
			cbx_op.Checked = spec_ins.op_count > 0;
			tbx_approval_no.Text = spec_ins.approval_no;
			CheckBox[] boxes = exempt_boxes();
			// The stored exemption string lists 1-based box numbers separated by commas, and a
			// null string counts as empty. For "1,3", boxes 1 and 3 are checked and every other
			// box is cleared.
			string[] marks = (spec_ins.exempt ?? "").Split(',');
			for (int i = 0; i < boxes.Length; i++)
			{
				boxes[i].Checked = Array.IndexOf(marks, Conversions.ToString(i + 1)) >= 0;
			}
			// Text after the first colon becomes the free text of the "other" box; with no colon
			// that box is emptied.
			int other = (spec_ins.exempt ?? "").IndexOf(':');
			tbx_exempt8.Text = other >= 0 ? spec_ins.exempt.Substring(other + 1) : "";
			// The toggle handlers are called directly so that panel enabling and the other-text
			// box follow the values just loaded.
			dxq(this, EventArgs.Empty);
			dxv(this, EventArgs.Empty);
			dxo(this, EventArgs.Empty);
		}

		private CheckBox[] exempt_boxes()
		{
			return new CheckBox[] { cbx_exempt1, cbx_exempt2, cbx_exempt3, cbx_exempt4, cbx_exempt5, cbx_exempt6, cbx_exempt7, cbx_exempt8 };
		}

		// 免責の選択 (番号をカンマで区切り、その他は ":" の後に文)
		private string exempt_text()
		{
			CheckBox[] boxes = exempt_boxes();
			string text = "";
			for (int i = 0; i < boxes.Length; i++)
			{
				if (boxes[i].Checked)
				{
					// Builds the comma list; for example, boxes 2 and 5 checked gives "2,5".
					text += (text.Length > 0 ? "," : "") + Conversions.ToString(i + 1);
				}
			}
			// The other text is appended after a colon only when box 8 is ticked and the text is
			// not empty. Boxes 2 and 8 with the text "abc" give "2,8:abc".
			if (cbx_exempt8.Checked && tbx_exempt8.Text.Length > 0)
			{
				text += ":" + tbx_exempt8.Text;
			}
			return text;
		}

		// 入力の確認。誤りの内容を msg に返す
		private bool check_input(ref string msg)
		{
			// The checks run in this order and only the first failure is reported. msg is emptied
			// first, so success returns true with an empty message.
			msg = "";
			if (!is_valid_code(lbl_code.Text))
			{
				msg = "保険の証券番号が正しくありません。";
			}
			else if (rbtn_outpatient.Checked && !Information.IsDate(tbx_outpatient_date.Text))
			{
				msg = "通院日を入力してください。";
			}
			else if (rbtn_inpatient.Checked && !Information.IsDate(tbx_inpatient_date.Text))
			{
				msg = "入院日を入力してください。";
			}
			else if (rbtn_inpatient.Checked && Information.IsDate(tbx_discharge_date.Text) && Information.IsDate(tbx_inpatient_date.Text) && Conversions.ToDate(tbx_discharge_date.Text) < Conversions.ToDate(tbx_inpatient_date.Text))
			{
				// Set only when both dates parse and the discharge date is strictly earlier, so an
				// empty discharge date or equal dates pass.
				msg = "退院日が入院日より前です。";
			}
			else if (cbx_op.Checked && !Information.IsDate(tbx_op_date.Text))
			{
				msg = "手術日を入力してください。";
			}
			else if (cbx_exempt8.Checked && tbx_exempt8.Text.Trim().Length == 0)
			{
				msg = "その他の内容を入力してください。";
			}
			return msg.Length == 0;
		}

		// 画面の入力を保険データに移す
		private void store_spec_ins()
		{
			// Dates for the visit type not chosen, and for an unticked surgery, are stored empty.
			// Each count becomes 1 or 0 from the current choice, so earlier values are not carried
			// over.
			spec_ins.outpatient_date = rbtn_outpatient.Checked ? tbx_outpatient_date.Text : "";
			spec_ins.inpatient_date = rbtn_inpatient.Checked ? tbx_inpatient_date.Text : "";
			spec_ins.discharge_date = rbtn_inpatient.Checked ? tbx_discharge_date.Text : "";
			spec_ins.op_date = cbx_op.Checked ? tbx_op_date.Text : "";
			spec_ins.outpatient_count = rbtn_outpatient.Checked ? 1 : 0;
			spec_ins.inpatient_count = rbtn_inpatient.Checked ? 1 : 0;
			spec_ins.op_count = cbx_op.Checked ? 1 : 0;
			spec_ins.onset_date1 = tbx_onset_date.Text;
			spec_ins.exempt = exempt_text();
			spec_ins.approval_no = tbx_approval_no.Text;
		}

		// 「OK」: 入力を確かめ、承認番号を取得する
		private void dxl(object sender, EventArgs args)
		{
			string msg = "";
			// On a failed check the message is shown and spec_ins is left unchanged.
			if (!check_input(ref msg))
			{
				lbl_msg_err.Text = msg;
				return;
			}
			lbl_msg_err.Text = "";
			// store_spec_ins runs first, so spec_ins already holds the checked input when
			// check_and_request_approval is called.
			store_spec_ins();
			check_and_request_approval();
		}

		// 承認番号の取得
		private void A(object sender, EventArgs args)
		{
			// The approval number button takes the same path as OK, including the input check.
			dxl(sender, args);
		}

		// 前回の会計と同じ内容に戻す
		private void dym(object sender, EventArgs args)
		{
			// Shows again the values held in spec_ins, replacing box edits that were not yet
			// stored.
			show_spec_ins();
		}

		private void dyu(object sender, EventArgs args)
		{
			// Process.Start hands the label's text to the shell to open.
			Process.Start(lbl_url_yahoo.Text);
		}

		private void dyt(object sender, EventArgs args)
		{
			Process.Start(lbl_url_anicom.Text);
		}

		// 日付ボタン: 通院なら通院日、入院なら入院日に入れる
		private void set_date(System.DateTime d)
		{
			// The date goes to the inpatient box when inpatient is chosen and to the outpatient
			// box otherwise, formatted with the format string from kk.
			TextBox target = rbtn_inpatient.Checked ? tbx_inpatient_date : tbx_outpatient_date;
			target.Text = d.ToString((string)kk.ydn());
		}

		private void e(object sender, EventArgs args)
		{
			set_date(System.DateTime.Today);
		}

		private void dyj(object sender, EventArgs args)
		{
			set_date(System.DateTime.Today.AddDays(-1));
		}

		private void dyi(object sender, EventArgs args)
		{
			set_date(System.DateTime.Today.AddDays(-7));
		}

		private void dyh(object sender, EventArgs args)
		{
			// AddMonths keeps the day where it can and otherwise falls back to the month's last
			// day, so day 31 becomes day 30 after a 30-day month.
			set_date(System.DateTime.Today.AddMonths(-1));
		}

		private void dyn(object sender, EventArgs args)
		{
			show_calendar(tbx_outpatient_date);
		}

		private void dyo(object sender, EventArgs args)
		{
			show_calendar(tbx_inpatient_date);
		}

		private void dyp(object sender, EventArgs args)
		{
			show_calendar(tbx_discharge_date);
		}

		private void dyq(object sender, EventArgs args)
		{
			show_calendar(tbx_op_date);
		}

		private void dyr(object sender, EventArgs args)
		{
			show_calendar(tbx_onset_date);
		}

		// 通院/入院の切り替え
		private void dxq(object sender, EventArgs args)
		{
			// Each visit type's panel is enabled, and its marker label shown, only for the chosen
			// radio button.
			pnl_outpatient.Enabled = rbtn_outpatient.Checked;
			pnl_inpatient.Enabled = rbtn_inpatient.Checked;
			lbl_outpatient_back.Visible = rbtn_outpatient.Checked;
			lbl_inpatient_back.Visible = rbtn_inpatient.Checked;
		}

		private void dxs(object sender, EventArgs args)
		{
			// Forwards to dxq, so a change to either radio button refreshes the same state.
			dxq(sender, args);
		}

		// 手術の有無
		private void dxv(object sender, EventArgs args)
		{
			pnl_op.Enabled = cbx_op.Checked;
			lbl_op_back.Visible = cbx_op.Checked;
		}

		// 保険期間の外の日付に注意を出す
		private void show_range_info(TextBox textBox, Label info)
		{
			// Every date check clears the error message first.
			lbl_msg_err.Text = "";
			switch (check_date_range(textBox.Text))
			{
				// A check_date_range result of -1 or 1 picks one of two notice texts from kk; any
				// other result clears the notice.
				case -1:
					info.Text = (string)kk.awvg();
					break;
				case 1:
					info.Text = (string)kk.awvh();
					break;
				default:
					info.Text = "";
					break;
			}
		}

		private void dxr(object sender, EventArgs args)
		{
			show_range_info(tbx_outpatient_date, lbl_info_outpatient);
		}

		private void dxt(object sender, EventArgs args)
		{
			show_range_info(tbx_inpatient_date, lbl_info_inpatient);
		}

		private void dxu(object sender, EventArgs args)
		{
			// The discharge date shares the inpatient notice label, so whichever date was checked
			// last decides what it shows.
			show_range_info(tbx_discharge_date, lbl_info_inpatient);
		}

		private void dxw(object sender, EventArgs args)
		{
			show_range_info(tbx_op_date, lbl_info_op);
		}

		private void dyg(object sender, EventArgs args)
		{
			lbl_msg_err.Text = "";
		}

		// 免責の選択が変わった
		private void dxp(object sender, EventArgs args)
		{
			lbl_msg_err.Text = "";
		}

		// 免責「その他」は内容を入れる
		private void dxo(object sender, EventArgs args)
		{
			// The other-text box can be edited only while box 8 is ticked. Its text stays in the
			// box, but exempt_text ignores it while the box is unticked.
			tbx_exempt8.Enabled = cbx_exempt8.Checked;
			dxp(sender, args);
		}

		// 承認番号が入れば閉じられる
		private void dxm(object sender, EventArgs args)
		{
			// A typed approval number goes straight into spec_ins without the OK checks.
			spec_ins.approval_no = tbx_approval_no.Text;
			btn_close.Enabled = Operators.CompareString(tbx_approval_no.Text, "", false) != 0;
		}

		// 接続ツールで承認番号を照会する。結果は on_application_idle が読む
		private void request_approval_no()
		{
			// The connector path is made absolute and checked first. If the file is missing, a
			// warning is shown and the form is left as it was.
			string path = Path.GetFullPath(global::w.ac.PATH_WEB_CONNECT);
			if (!File.Exists(path))
			{
				MessageBox.Show((string)kk.awue() + path + (string)kk.aemd(), (string)kk.acio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			string url = global::w.ClinicSettings.GetInsOnlineClameUrlPre(global::w.ac.InsuranceType.Anicom);
			// The wait cursor, the disabled form and the on_application_idle subscription are all
			// set before the connector starts; this method does not undo them.
			Cursor = Cursors.WaitCursor;
			Enabled = false;
			Application.Idle += new EventHandler(on_application_idle);
			proc = new Process();
			proc.StartInfo.FileName = path;
			// The arguments join the URL prefix plus policy code, the insurance number, ac.G and
			// the connector time limit, with kk strings before, between and after them.
			proc.StartInfo.Arguments = (string)kk.xua() + url + spec_ins.code + (string)kk.aatr() + spec_ins.ins_no + (string)kk.aatr() + global::w.ac.G + (string)kk.aatr() + Conversions.ToString(global::w.ClinicSettings.GetWebConnectorTimeLimit()) + (string)kk.xua();
			proc.Start();
			// WaitForExit blocks here until the connector exits, and then the process handle is
			// released.
			proc.WaitForExit();
			proc.Close();
		}

		// 照会の後、前回の結果の表示を消す (新しい結果は on_application_idle が出す)
		private void clear_web_msg()
		{
			lbl_msg1.Text = "";
			lbl_msg2.Text = "";
			lbl_msg3.Text = "";
		}

		// 照会できた: 承認番号と補償割合を受け取る
		private void receive_approval()
		{
			is_web_ok = true;
			// Five values are read from response_text by key; key_03 and key_04 give the approval
			// number and the rate, and key_05 to key_07 give three messages.
			result_str1 = global::w.EtcFunction.GetResultValue(response_text, key_03);
			result_str2 = global::w.EtcFunction.GetResultValue(response_text, key_04);
			result_str3 = global::w.EtcFunction.GetResultValue(response_text, key_05);
			result_str4 = global::w.EtcFunction.GetResultValue(response_text, key_06);
			result_str5 = global::w.EtcFunction.GetResultValue(response_text, key_07);
			spec_ins.web_result = true;
			spec_ins.method = (string)kk.yhw();
			spec_ins.approval_dtime = DateAndTime.Now.ToString((string)kk.alii());
			spec_ins.approval_no = result_str1;
			// The coverage rate is stored only when the reply is numeric, so "70" becomes 70;
			// otherwise the previous rate stays.
			if (Versioned.IsNumeric(result_str2))
			{
				result_num1 = Conversions.ToInteger(result_str2);
				spec_ins.coverage_rate_fromweb = result_num1;
			}
			spec_ins.msg1 = result_str3;
			spec_ins.msg2 = result_str4;
			spec_ins.msg3 = result_str5;
			tbx_approval_no.Text = result_str1;
		}

		// 照会はできたが承認されなかった: 返ってきた文を出す
		private void receive_refusal()
		{
			// is_web_ok is set even though approval was refused, because the connection worked;
			// the stored approval number is cleared.
			is_web_ok = true;
			spec_ins.web_result = false;
			spec_ins.approval_no = "";
			spec_ins.msg1 = global::w.EtcFunction.GetResultValue(response_text, key_05);
			spec_ins.msg2 = global::w.EtcFunction.GetResultValue(response_text, key_06);
			spec_ins.msg3 = global::w.EtcFunction.GetResultValue(response_text, key_07);
		}

		// 接続できなかった: 手入力にする
		private void set_manual_input()
		{
			spec_ins.web_result = false;
			spec_ins.method = (string)kk.yhw();
			spec_ins.approval_no = "";
			spec_ins.approval_dtime = DateAndTime.Now.ToString((string)kk.alii());
			// Both URL labels are made visible for looking the number up by hand.
			lbl_url_anicom.Visible = true;
			lbl_url_yahoo.Visible = true;
		}

		// 照会の結果を表示に移す
		private void show_web_result()
		{
			pnl_web_msg.Visible = true;
			lbl_msg1.Text = spec_ins.msg1;
			lbl_msg2.Text = spec_ins.msg2;
			lbl_msg3.Text = spec_ins.msg3;
			// Message panels 2 and 3 appear only when their text is not empty. The coverage panel
			// needs both a working connection and a positive rate.
			pnl_msg2.Visible = Operators.CompareString(spec_ins.msg2, "", false) != 0;
			pnl_msg3.Visible = Operators.CompareString(spec_ins.msg3, "", false) != 0;
			pnl_coverage_rate_fromweb.Visible = is_web_ok && spec_ins.coverage_rate_fromweb > 0;
			lbl_coverage_rate_fromweb.Text = Conversions.ToString(spec_ins.coverage_rate_fromweb);
			// The no-approval label shows whenever spec_ins holds an empty approval number, as
			// after a refusal or the manual fallback.
			lbl_none_approval_no.Visible = Operators.CompareString(spec_ins.approval_no, "", false) == 0;
			btn_close.Enabled = Operators.CompareString(tbx_approval_no.Text, "", false) != 0;
		}
	}
}
