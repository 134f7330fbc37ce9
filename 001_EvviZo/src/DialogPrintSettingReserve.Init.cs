/*
 * Lays out the reserve print dialog's buttons, labels, date boxes and options.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
    public partial class DialogPrintSettingReserve
    {
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.tmpTimer = new System.Windows.Forms.Timer(this.components);
            this.pnl_btns = new System.Windows.Forms.Panel();
            this.btn_preview = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.btn_print = new System.Windows.Forms.Button();
            this.pnl_est = new System.Windows.Forms.Panel();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.cbx_print_dupe = new System.Windows.Forms.CheckBox();
            this.pnl_print = new System.Windows.Forms.Panel();
            this.gbx_msg = new System.Windows.Forms.GroupBox();
            this.lbl_msg = new System.Windows.Forms.Label();
            this.gbx_prt_setting = new System.Windows.Forms.GroupBox();
            this.lbl_msg_prtset_not_exist = new System.Windows.Forms.Label();
            this.lbl_land = new System.Windows.Forms.Label();
            this.btn_prt_setting = new System.Windows.Forms.Button();
            this.lbl_paper_name = new System.Windows.Forms.Label();
            this.lbl_prt_name = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.lbl_msg_prtset_load = new System.Windows.Forms.Label();
            this.btn_dummy = new System.Windows.Forms.Button();
            this.lbl_msg_rsrv_date = new System.Windows.Forms.Label();
            this.pnl_range = new System.Windows.Forms.Panel();
            this.tbx_enddate = new System.Windows.Forms.TextBox();
            this.tbx_begindate = new System.Windows.Forms.TextBox();
            this.btn_range_enddate = new System.Windows.Forms.Button();
            this.btn_range_begindate = new System.Windows.Forms.Button();
            this.Label7 = new System.Windows.Forms.Label();
            this.rbtn_range = new System.Windows.Forms.RadioButton();
            this.rbtn_dispdata = new System.Windows.Forms.RadioButton();
            this.cbx_pagebreak = new System.Windows.Forms.CheckBox();
            this.lbl_info_range = new System.Windows.Forms.Label();
            this.lbl_thismonth_enddate = new System.Windows.Forms.Label();
            this.Label6 = new System.Windows.Forms.Label();
            this.lbl_thismonth_begindate = new System.Windows.Forms.Label();
            this.rbtn_thismonth = new System.Windows.Forms.RadioButton();
            this.pnl_btns.SuspendLayout();
            this.pnl_est.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.pnl_print.SuspendLayout();
            this.gbx_msg.SuspendLayout();
            this.gbx_prt_setting.SuspendLayout();
            this.pnl_range.SuspendLayout();
            this.SuspendLayout();
            //
            // tmpTimer
            //
            //
            // pnl_btns
            //
            this.pnl_btns.Location = new System.Drawing.Point(8, 8);
            this.pnl_btns.Name = "pnl_btns";
            this.pnl_btns.Size = new System.Drawing.Size(460, 40);
            //
            // btn_preview
            //
            this.btn_preview.Location = new System.Drawing.Point(474, 8);
            this.btn_preview.Name = "btn_preview";
            this.btn_preview.Size = new System.Drawing.Size(100, 30);
            this.btn_preview.UseVisualStyleBackColor = true;
            this.btn_preview.Text = "プレビュー";
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(580, 8);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.Text = "キャンセル";
            //
            // btn_print
            //
            this.btn_print.Location = new System.Drawing.Point(686, 8);
            this.btn_print.Name = "btn_print";
            this.btn_print.Size = new System.Drawing.Size(100, 30);
            this.btn_print.UseVisualStyleBackColor = true;
            this.btn_print.Text = "印刷";
            //
            // pnl_est
            //
            this.pnl_est.Location = new System.Drawing.Point(8, 54);
            this.pnl_est.Name = "pnl_est";
            this.pnl_est.Size = new System.Drawing.Size(460, 40);
            //
            // GroupBox1
            //
            this.GroupBox1.Location = new System.Drawing.Point(474, 54);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(460, 40);
            this.GroupBox1.Text = "";
            //
            // cbx_print_dupe
            //
            this.cbx_print_dupe.Location = new System.Drawing.Point(8, 100);
            this.cbx_print_dupe.Name = "cbx_print_dupe";
            this.cbx_print_dupe.Size = new System.Drawing.Size(140, 22);
            this.cbx_print_dupe.Text = "控えを印刷";
            //
            // pnl_print
            //
            this.pnl_print.Location = new System.Drawing.Point(154, 100);
            this.pnl_print.Name = "pnl_print";
            this.pnl_print.Size = new System.Drawing.Size(460, 40);
            //
            // gbx_msg
            //
            this.gbx_msg.Location = new System.Drawing.Point(8, 146);
            this.gbx_msg.Name = "gbx_msg";
            this.gbx_msg.Size = new System.Drawing.Size(460, 40);
            this.gbx_msg.Text = "";
            //
            // lbl_msg
            //
            this.lbl_msg.Location = new System.Drawing.Point(474, 146);
            this.lbl_msg.Name = "lbl_msg";
            this.lbl_msg.Size = new System.Drawing.Size(120, 20);
            this.lbl_msg.Text = "";
            //
            // gbx_prt_setting
            //
            this.gbx_prt_setting.Location = new System.Drawing.Point(8, 192);
            this.gbx_prt_setting.Name = "gbx_prt_setting";
            this.gbx_prt_setting.Size = new System.Drawing.Size(460, 40);
            this.gbx_prt_setting.Text = "印刷設定";
            //
            // lbl_msg_prtset_not_exist
            //
            this.lbl_msg_prtset_not_exist.Location = new System.Drawing.Point(474, 192);
            this.lbl_msg_prtset_not_exist.Name = "lbl_msg_prtset_not_exist";
            this.lbl_msg_prtset_not_exist.Size = new System.Drawing.Size(120, 20);
            this.lbl_msg_prtset_not_exist.Text = "印刷設定がありません";
            //
            // lbl_land
            //
            this.lbl_land.Location = new System.Drawing.Point(600, 192);
            this.lbl_land.Name = "lbl_land";
            this.lbl_land.Size = new System.Drawing.Size(120, 20);
            this.lbl_land.Text = "";
            //
            // btn_prt_setting
            //
            this.btn_prt_setting.Location = new System.Drawing.Point(726, 192);
            this.btn_prt_setting.Name = "btn_prt_setting";
            this.btn_prt_setting.Size = new System.Drawing.Size(100, 30);
            this.btn_prt_setting.UseVisualStyleBackColor = true;
            this.btn_prt_setting.Text = "印刷設定";
            //
            // lbl_paper_name
            //
            this.lbl_paper_name.Location = new System.Drawing.Point(832, 192);
            this.lbl_paper_name.Name = "lbl_paper_name";
            this.lbl_paper_name.Size = new System.Drawing.Size(120, 20);
            this.lbl_paper_name.Text = "";
            //
            // lbl_prt_name
            //
            this.lbl_prt_name.Location = new System.Drawing.Point(8, 238);
            this.lbl_prt_name.Name = "lbl_prt_name";
            this.lbl_prt_name.Size = new System.Drawing.Size(120, 20);
            this.lbl_prt_name.Text = "";
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(134, 238);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(120, 20);
            this.Label13.Text = "";
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(260, 238);
            this.Label14.Name = "Label14";
            this.Label14.Size = new System.Drawing.Size(120, 20);
            this.Label14.Text = "";
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(386, 238);
            this.Label15.Name = "Label15";
            this.Label15.Size = new System.Drawing.Size(120, 20);
            this.Label15.Text = "";
            //
            // lbl_msg_prtset_load
            //
            this.lbl_msg_prtset_load.Location = new System.Drawing.Point(512, 238);
            this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
            this.lbl_msg_prtset_load.Size = new System.Drawing.Size(120, 20);
            this.lbl_msg_prtset_load.Text = "印刷設定を読み込んでいます";
            //
            // btn_dummy
            //
            this.btn_dummy.Location = new System.Drawing.Point(638, 238);
            this.btn_dummy.Name = "btn_dummy";
            this.btn_dummy.Size = new System.Drawing.Size(100, 30);
            this.btn_dummy.UseVisualStyleBackColor = true;
            this.btn_dummy.Text = "";
            //
            // lbl_msg_rsrv_date
            //
            this.lbl_msg_rsrv_date.Location = new System.Drawing.Point(744, 238);
            this.lbl_msg_rsrv_date.Name = "lbl_msg_rsrv_date";
            this.lbl_msg_rsrv_date.Size = new System.Drawing.Size(120, 20);
            this.lbl_msg_rsrv_date.Text = "予約日を確認してください";
            //
            // pnl_range
            //
            this.pnl_range.Location = new System.Drawing.Point(8, 274);
            this.pnl_range.Name = "pnl_range";
            this.pnl_range.Size = new System.Drawing.Size(460, 40);
            //
            // tbx_enddate
            //
            this.tbx_enddate.Location = new System.Drawing.Point(474, 274);
            this.tbx_enddate.Name = "tbx_enddate";
            this.tbx_enddate.Size = new System.Drawing.Size(150, 23);
            //
            // tbx_begindate
            //
            this.tbx_begindate.Location = new System.Drawing.Point(630, 274);
            this.tbx_begindate.Name = "tbx_begindate";
            this.tbx_begindate.Size = new System.Drawing.Size(150, 23);
            //
            // btn_range_enddate
            //
            this.btn_range_enddate.Location = new System.Drawing.Point(786, 274);
            this.btn_range_enddate.Name = "btn_range_enddate";
            this.btn_range_enddate.Size = new System.Drawing.Size(100, 30);
            this.btn_range_enddate.UseVisualStyleBackColor = true;
            this.btn_range_enddate.Text = "終了日";
            //
            // btn_range_begindate
            //
            this.btn_range_begindate.Location = new System.Drawing.Point(8, 320);
            this.btn_range_begindate.Name = "btn_range_begindate";
            this.btn_range_begindate.Size = new System.Drawing.Size(100, 30);
            this.btn_range_begindate.UseVisualStyleBackColor = true;
            this.btn_range_begindate.Text = "開始日";
            //
            // Label7
            //
            this.Label7.Location = new System.Drawing.Point(114, 320);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(120, 20);
            this.Label7.Text = "";
            //
            // rbtn_range
            //
            this.rbtn_range.Location = new System.Drawing.Point(240, 320);
            this.rbtn_range.Name = "rbtn_range";
            this.rbtn_range.Size = new System.Drawing.Size(140, 22);
            this.rbtn_range.Text = "範囲";
            //
            // rbtn_dispdata
            //
            this.rbtn_dispdata.Location = new System.Drawing.Point(386, 320);
            this.rbtn_dispdata.Name = "rbtn_dispdata";
            this.rbtn_dispdata.Size = new System.Drawing.Size(140, 22);
            this.rbtn_dispdata.Text = "表示";
            //
            // cbx_pagebreak
            //
            this.cbx_pagebreak.Location = new System.Drawing.Point(532, 320);
            this.cbx_pagebreak.Name = "cbx_pagebreak";
            this.cbx_pagebreak.Size = new System.Drawing.Size(140, 22);
            this.cbx_pagebreak.Text = "改ページ";
            //
            // lbl_info_range
            //
            this.lbl_info_range.Location = new System.Drawing.Point(678, 320);
            this.lbl_info_range.Name = "lbl_info_range";
            this.lbl_info_range.Size = new System.Drawing.Size(120, 20);
            this.lbl_info_range.Text = "";
            //
            // lbl_thismonth_enddate
            //
            this.lbl_thismonth_enddate.Location = new System.Drawing.Point(804, 320);
            this.lbl_thismonth_enddate.Name = "lbl_thismonth_enddate";
            this.lbl_thismonth_enddate.Size = new System.Drawing.Size(120, 20);
            this.lbl_thismonth_enddate.Text = "";
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(8, 356);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(120, 20);
            this.Label6.Text = "";
            //
            // lbl_thismonth_begindate
            //
            this.lbl_thismonth_begindate.Location = new System.Drawing.Point(134, 356);
            this.lbl_thismonth_begindate.Name = "lbl_thismonth_begindate";
            this.lbl_thismonth_begindate.Size = new System.Drawing.Size(120, 20);
            this.lbl_thismonth_begindate.Text = "";
            //
            // rbtn_thismonth
            //
            this.rbtn_thismonth.Location = new System.Drawing.Point(260, 356);
            this.rbtn_thismonth.Name = "rbtn_thismonth";
            this.rbtn_thismonth.Size = new System.Drawing.Size(140, 22);
            this.rbtn_thismonth.Text = "今月";
            //
            // DialogPrintSettingReserve
            //
            this.ClientSize = new System.Drawing.Size(960, 386);
            this.Controls.Add(this.pnl_btns);
            this.Controls.Add(this.btn_preview);
            this.Controls.Add(this.btn_cancel);
            this.Controls.Add(this.btn_print);
            this.Controls.Add(this.pnl_est);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.cbx_print_dupe);
            this.Controls.Add(this.pnl_print);
            this.Controls.Add(this.gbx_msg);
            this.Controls.Add(this.lbl_msg);
            this.Controls.Add(this.gbx_prt_setting);
            this.Controls.Add(this.lbl_msg_prtset_not_exist);
            this.Controls.Add(this.lbl_land);
            this.Controls.Add(this.btn_prt_setting);
            this.Controls.Add(this.lbl_paper_name);
            this.Controls.Add(this.lbl_prt_name);
            this.Controls.Add(this.Label13);
            this.Controls.Add(this.Label14);
            this.Controls.Add(this.Label15);
            this.Controls.Add(this.lbl_msg_prtset_load);
            this.Controls.Add(this.btn_dummy);
            this.Controls.Add(this.lbl_msg_rsrv_date);
            this.Controls.Add(this.pnl_range);
            this.Controls.Add(this.tbx_enddate);
            this.Controls.Add(this.tbx_begindate);
            this.Controls.Add(this.btn_range_enddate);
            this.Controls.Add(this.btn_range_begindate);
            this.Controls.Add(this.Label7);
            this.Controls.Add(this.rbtn_range);
            this.Controls.Add(this.rbtn_dispdata);
            this.Controls.Add(this.cbx_pagebreak);
            this.Controls.Add(this.lbl_info_range);
            this.Controls.Add(this.lbl_thismonth_enddate);
            this.Controls.Add(this.Label6);
            this.Controls.Add(this.lbl_thismonth_begindate);
            this.Controls.Add(this.rbtn_thismonth);
            this.Name = "DialogPrintSettingReserve";
            this.Text = "";
            this.pnl_range.ResumeLayout(false);
            this.gbx_prt_setting.ResumeLayout(false);
            this.gbx_msg.ResumeLayout(false);
            this.pnl_print.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.pnl_est.ResumeLayout(false);
            this.pnl_btns.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
