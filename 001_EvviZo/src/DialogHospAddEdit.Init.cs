/*
 * Creates and places the stay editing dialog's labels, boxes, buttons and panels.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogHospAddEdit
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_karte_no = new System.Windows.Forms.Label();
			this.lbl_cust_name = new System.Windows.Forms.Label();
			this.lbl_pet_name = new System.Windows.Forms.Label();
			this.lbl_pet_kind = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.tbx_calendar_hosp = new System.Windows.Forms.TextBox();
			this.btn_calendar_hosp = new System.Windows.Forms.Button();
			this.Label6 = new System.Windows.Forms.Label();
			this.tbx_calendar_dischg = new System.Windows.Forms.TextBox();
			this.btn_calendar_discharge = new System.Windows.Forms.Button();
			this.cbbx_hosp_type = new System.Windows.Forms.ComboBox();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.cbbx_cage_no = new System.Windows.Forms.ComboBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.tbx_notes = new System.Windows.Forms.TextBox();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.tbx_deposits = new System.Windows.Forms.TextBox();
			this.btn_add_deposits = new System.Windows.Forms.Button();
			this.cbx_is_plan = new System.Windows.Forms.CheckBox();
			this.btn_ok = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.PanelEx1 = new PanelEx();
			this.PanelEx2 = new PanelEx();
			this.PanelEx3 = new PanelEx();
			this.PanelEx4 = new PanelEx();
			this.btn_today = new System.Windows.Forms.Button();
			this.cbbx_attending = new System.Windows.Forms.ComboBox();
			this.Panel1.SuspendLayout();
			this.PanelEx1.SuspendLayout();
			this.PanelEx2.SuspendLayout();
			this.PanelEx3.SuspendLayout();
			this.PanelEx4.SuspendLayout();
			this.SuspendLayout();
			//
			// lbl_karte_no
			//
			this.lbl_karte_no.Location = new System.Drawing.Point(8, 8);
			this.lbl_karte_no.Name = "lbl_karte_no";
			this.lbl_karte_no.Size = new System.Drawing.Size(120, 20);
			this.lbl_karte_no.Text = "";
			//
			// lbl_cust_name
			//
			this.lbl_cust_name.Location = new System.Drawing.Point(134, 8);
			this.lbl_cust_name.Name = "lbl_cust_name";
			this.lbl_cust_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_cust_name.Text = "";
			//
			// lbl_pet_name
			//
			this.lbl_pet_name.Location = new System.Drawing.Point(260, 8);
			this.lbl_pet_name.Name = "lbl_pet_name";
			this.lbl_pet_name.Size = new System.Drawing.Size(120, 20);
			this.lbl_pet_name.Text = "";
			//
			// lbl_pet_kind
			//
			this.lbl_pet_kind.Location = new System.Drawing.Point(386, 8);
			this.lbl_pet_kind.Name = "lbl_pet_kind";
			this.lbl_pet_kind.Size = new System.Drawing.Size(120, 20);
			this.lbl_pet_kind.Text = "";
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(512, 8);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(120, 20);
			this.Label5.Text = "";
			//
			// tbx_calendar_hosp
			//
			this.tbx_calendar_hosp.Location = new System.Drawing.Point(638, 8);
			this.tbx_calendar_hosp.Name = "tbx_calendar_hosp";
			this.tbx_calendar_hosp.Size = new System.Drawing.Size(150, 23);
			//
			// btn_calendar_hosp
			//
			this.btn_calendar_hosp.Location = new System.Drawing.Point(794, 8);
			this.btn_calendar_hosp.Name = "btn_calendar_hosp";
			this.btn_calendar_hosp.Size = new System.Drawing.Size(100, 30);
			this.btn_calendar_hosp.UseVisualStyleBackColor = true;
			this.btn_calendar_hosp.Text = "カレンダー";
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(8, 44);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(120, 20);
			this.Label6.Text = "";
			//
			// tbx_calendar_dischg
			//
			this.tbx_calendar_dischg.Location = new System.Drawing.Point(134, 44);
			this.tbx_calendar_dischg.Name = "tbx_calendar_dischg";
			this.tbx_calendar_dischg.Size = new System.Drawing.Size(150, 23);
			//
			// btn_calendar_discharge
			//
			this.btn_calendar_discharge.Location = new System.Drawing.Point(290, 44);
			this.btn_calendar_discharge.Name = "btn_calendar_discharge";
			this.btn_calendar_discharge.Size = new System.Drawing.Size(100, 30);
			this.btn_calendar_discharge.UseVisualStyleBackColor = true;
			this.btn_calendar_discharge.Text = "カレンダー";
			//
			// cbbx_hosp_type
			//
			this.cbbx_hosp_type.Location = new System.Drawing.Point(396, 44);
			this.cbbx_hosp_type.Name = "cbbx_hosp_type";
			this.cbbx_hosp_type.Size = new System.Drawing.Size(150, 23);
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(552, 44);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(678, 44);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "";
			//
			// cbbx_cage_no
			//
			this.cbbx_cage_no.Location = new System.Drawing.Point(804, 44);
			this.cbbx_cage_no.Name = "cbbx_cage_no";
			this.cbbx_cage_no.Size = new System.Drawing.Size(150, 23);
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(8, 80);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(120, 20);
			this.Label9.Text = "";
			//
			// tbx_notes
			//
			this.tbx_notes.Location = new System.Drawing.Point(134, 80);
			this.tbx_notes.Name = "tbx_notes";
			this.tbx_notes.Size = new System.Drawing.Size(150, 23);
			//
			// Label10
			//
			this.Label10.Location = new System.Drawing.Point(290, 80);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(120, 20);
			this.Label10.Text = "";
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(416, 80);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(120, 20);
			this.Label1.Text = "";
			//
			// tbx_deposits
			//
			this.tbx_deposits.Location = new System.Drawing.Point(542, 80);
			this.tbx_deposits.Name = "tbx_deposits";
			this.tbx_deposits.Size = new System.Drawing.Size(150, 23);
			//
			// btn_add_deposits
			//
			this.btn_add_deposits.Location = new System.Drawing.Point(698, 80);
			this.btn_add_deposits.Name = "btn_add_deposits";
			this.btn_add_deposits.Size = new System.Drawing.Size(100, 30);
			this.btn_add_deposits.UseVisualStyleBackColor = true;
			this.btn_add_deposits.Text = "預り金追加";
			//
			// cbx_is_plan
			//
			this.cbx_is_plan.Location = new System.Drawing.Point(804, 80);
			this.cbx_is_plan.Name = "cbx_is_plan";
			this.cbx_is_plan.Size = new System.Drawing.Size(140, 22);
			this.cbx_is_plan.Text = "予定";
			//
			// btn_ok
			//
			this.btn_ok.Location = new System.Drawing.Point(8, 116);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new System.Drawing.Size(100, 30);
			this.btn_ok.UseVisualStyleBackColor = true;
			this.btn_ok.Text = "OK";
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(114, 116);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.btn_cancel.Text = "キャンセル";
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(220, 116);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(460, 40);
			//
			// PanelEx1
			//
			this.PanelEx1.Location = new System.Drawing.Point(8, 162);
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.Size = new System.Drawing.Size(460, 40);
			//
			// PanelEx2
			//
			this.PanelEx2.Location = new System.Drawing.Point(474, 162);
			this.PanelEx2.Name = "PanelEx2";
			this.PanelEx2.Size = new System.Drawing.Size(460, 40);
			//
			// PanelEx3
			//
			this.PanelEx3.Location = new System.Drawing.Point(8, 208);
			this.PanelEx3.Name = "PanelEx3";
			this.PanelEx3.Size = new System.Drawing.Size(460, 40);
			//
			// PanelEx4
			//
			this.PanelEx4.Location = new System.Drawing.Point(474, 208);
			this.PanelEx4.Name = "PanelEx4";
			this.PanelEx4.Size = new System.Drawing.Size(460, 40);
			//
			// btn_today
			//
			this.btn_today.Location = new System.Drawing.Point(8, 254);
			this.btn_today.Name = "btn_today";
			this.btn_today.Size = new System.Drawing.Size(100, 30);
			this.btn_today.UseVisualStyleBackColor = true;
			this.btn_today.Text = "今日";
			//
			// cbbx_attending
			//
			this.cbbx_attending.Location = new System.Drawing.Point(114, 254);
			this.cbbx_attending.Name = "cbbx_attending";
			this.cbbx_attending.Size = new System.Drawing.Size(150, 23);
			//
			// DialogHospAddEdit
			//
			this.ClientSize = new System.Drawing.Size(960, 292);
			this.Controls.Add(this.lbl_karte_no);
			this.Controls.Add(this.lbl_cust_name);
			this.Controls.Add(this.lbl_pet_name);
			this.Controls.Add(this.lbl_pet_kind);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.tbx_calendar_hosp);
			this.Controls.Add(this.btn_calendar_hosp);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.tbx_calendar_dischg);
			this.Controls.Add(this.btn_calendar_discharge);
			this.Controls.Add(this.cbbx_hosp_type);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label8);
			this.Controls.Add(this.cbbx_cage_no);
			this.Controls.Add(this.Label9);
			this.Controls.Add(this.tbx_notes);
			this.Controls.Add(this.Label10);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.tbx_deposits);
			this.Controls.Add(this.btn_add_deposits);
			this.Controls.Add(this.cbx_is_plan);
			this.Controls.Add(this.btn_ok);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel1);
			this.Controls.Add(this.PanelEx1);
			this.Controls.Add(this.PanelEx2);
			this.Controls.Add(this.PanelEx3);
			this.Controls.Add(this.PanelEx4);
			this.Controls.Add(this.btn_today);
			this.Controls.Add(this.cbbx_attending);
			this.Name = "DialogHospAddEdit";
			this.Text = "";
			this.PanelEx4.ResumeLayout(false);
			this.PanelEx3.ResumeLayout(false);
			this.PanelEx2.ResumeLayout(false);
			this.PanelEx1.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
