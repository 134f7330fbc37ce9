/*
 * Lays out the rewrite-card dialog, with a write tab, a read tab and a cleaning panel, then drives
 * the card unit through RewriteCard. A read or a write clears sBln_RWCancel, calls
 * setCardInReWriteABS to take a card and get its stored data, acts on the return code, and ejects
 * the card with cardOutReWriteABS. Writing stores the karte number (prm_sPrintConfig.aao) on the
 * card and prints the customer, karte and chip numbers, the next date and the comment. With
 * several reservations (prmbln_Multi), prmCommentIndex, the combo selection and tbx_comment are
 * kept in step, and edits are saved into prmlstComment4.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using C1.Win.C1Command;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;
using w;

namespace EvviZo
{
	// The rest of DialogRewriteRW: InitializeComponent, what the card shows for the layout the
	// clinic uses (set_show_sttyp), reading and writing the card, cleaning, and the handlers its
	// designer part wires. FormCustInfo opens it after the card unit is set up (v.sBln_RWInitFlag).
	public partial class DialogRewriteRW
	{
		// Index of the comment / reservation shown when several are given.
		private int prmCommentIndex;

		/// <summary>
		/// pnl_write holds the write tab's fields; pnl_cleaning sits directly on the form and stays
		/// hidden until btn_cleaning is clicked.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.pnl_btns = new System.Windows.Forms.Panel();
			this.btn_close = new System.Windows.Forms.Button();
			this.C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this.C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.PanelEx1 = new PanelEx();
			this.Label1 = new System.Windows.Forms.Label();
			this.C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.btn_cleaning = new System.Windows.Forms.Button();
			this.btn_read_close = new System.Windows.Forms.Button();
			this.btn_read = new System.Windows.Forms.Button();
			this.lbl_cust_pet = new System.Windows.Forms.Label();
			this.lbl_cap_cust_pet = new System.Windows.Forms.Label();
			this.pnl_status_r = new PanelEx();
			this.lbl_status_r = new System.Windows.Forms.Label();
			this.pnl_msg_r = new PanelEx();
			this.btn_cancel_r = new System.Windows.Forms.Button();
			this.pbx_msg_r = new System.Windows.Forms.PictureBox();
			this.lbl_msg_r = new System.Windows.Forms.Label();
			this.pnl_read_btns = new System.Windows.Forms.Panel();
			this.btn_dummy_r = new System.Windows.Forms.Button();
			this.btn_dummy_w = new System.Windows.Forms.Button();
			this.pnl_nextdate_pvnt = new System.Windows.Forms.Panel();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.pnl_nextdate = new System.Windows.Forms.Panel();
			this.pnl_pt = new System.Windows.Forms.Panel();
			this.Label2 = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.tbx_comment = new System.Windows.Forms.TextBox();
			this.btn_co_prev = new System.Windows.Forms.Button();
			this.btn_co_next = new System.Windows.Forms.Button();
			this.lbl_nextdate_fila = new System.Windows.Forms.Label();
			this.lbl_nextdate_nomi = new System.Windows.Forms.Label();
			this.lbl_nextdate_vac = new System.Windows.Forms.Label();
			this.lbl_nextdate = new System.Windows.Forms.Label();
			this.lbl_pt = new System.Windows.Forms.Label();
			this.cbx_nextdate = new System.Windows.Forms.CheckBox();
			this.Label3 = new System.Windows.Forms.Label();
			this.pnl_msg_w = new PanelEx();
			this.btn_cancel_w = new System.Windows.Forms.Button();
			this.pbx_msg_w = new System.Windows.Forms.PictureBox();
			this.lbl_msg_w = new System.Windows.Forms.Label();
			this.pnl_status_w = new PanelEx();
			this.lbl_status_w = new System.Windows.Forms.Label();
			this.btn_write = new System.Windows.Forms.Button();
			this.cbx_overwrite = new System.Windows.Forms.CheckBox();
			this.pnl_write = new System.Windows.Forms.Panel();
			this.pnl_cleaning = new System.Windows.Forms.Panel();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_cleaning_back = new System.Windows.Forms.Button();
			this.btn_cleaning_start = new System.Windows.Forms.Button();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.PanelEx2 = new PanelEx();
			this.Label7 = new System.Windows.Forms.Label();
			this.btn_cleaning_cancel = new System.Windows.Forms.Button();
			this.Panel3 = new System.Windows.Forms.Panel();
			this.lbl_cleaning_status = new System.Windows.Forms.Label();
			this.btn_Init = new System.Windows.Forms.Button();
			this.btn_DEBUG_write = new System.Windows.Forms.Button();
			this.cbbx_nextdate_multi = new System.Windows.Forms.ComboBox();
			this.pnl_nextdate_multi = new System.Windows.Forms.Panel();
			this.pnl_btns.SuspendLayout();
			this.PanelEx1.SuspendLayout();
			this.pnl_status_r.SuspendLayout();
			this.pnl_msg_r.SuspendLayout();
			this.pnl_read_btns.SuspendLayout();
			this.pnl_nextdate_pvnt.SuspendLayout();
			this.pnl_nextdate.SuspendLayout();
			this.pnl_pt.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.pnl_msg_w.SuspendLayout();
			this.pnl_status_w.SuspendLayout();
			this.pnl_write.SuspendLayout();
			this.pnl_cleaning.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.PanelEx2.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.pnl_nextdate_multi.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_btns
			//
			this.pnl_btns.Controls.Add(this.btn_close);
			this.pnl_btns.Controls.Add(this.btn_cleaning);
			this.pnl_btns.Controls.Add(this.btn_Init);
			this.pnl_btns.Controls.Add(this.btn_DEBUG_write);
			this.pnl_btns.Location = new System.Drawing.Point(6, 6);
			this.pnl_btns.Size = new System.Drawing.Size(436, 48);
			this.pnl_btns.Name = "pnl_btns";
			this.pnl_btns.TabIndex = 0;
			//
			// btn_close
			//
			this.btn_close.Location = new System.Drawing.Point(6, 6);
			this.btn_close.Size = new System.Drawing.Size(100, 30);
			this.btn_close.Name = "btn_close";
			this.btn_close.Text = "閉じる";
			this.btn_close.UseVisualStyleBackColor = true;
			this.btn_close.TabIndex = 1;
			//
			// C1DockingTab1
			//
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage1);
			this.C1DockingTab1.Controls.Add(this.C1DockingTabPage2);
			this.C1DockingTab1.Location = new System.Drawing.Point(448, 6);
			this.C1DockingTab1.Size = new System.Drawing.Size(600, 537);
			this.C1DockingTab1.Name = "C1DockingTab1";
			this.C1DockingTab1.TabIndex = 2;
			//
			// C1DockingTabPage1
			//
			this.C1DockingTabPage1.Controls.Add(this.PanelEx1);
			this.C1DockingTabPage1.Controls.Add(this.btn_dummy_w);
			this.C1DockingTabPage1.Controls.Add(this.pnl_write);
			this.C1DockingTabPage1.Name = "C1DockingTabPage1";
			this.C1DockingTabPage1.Text = "書き込み";
			//
			// PanelEx1
			//
			this.PanelEx1.Controls.Add(this.Label1);
			this.PanelEx1.Location = new System.Drawing.Point(6, 6);
			this.PanelEx1.Size = new System.Drawing.Size(138, 41);
			this.PanelEx1.Name = "PanelEx1";
			this.PanelEx1.TabIndex = 3;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(6, 6);
			this.Label1.Size = new System.Drawing.Size(120, 23);
			this.Label1.Name = "Label1";
			this.Label1.Text = "";
			this.Label1.TabIndex = 4;
			//
			// C1DockingTabPage2
			//
			this.C1DockingTabPage2.Controls.Add(this.lbl_cust_pet);
			this.C1DockingTabPage2.Controls.Add(this.lbl_cap_cust_pet);
			this.C1DockingTabPage2.Controls.Add(this.pnl_status_r);
			this.C1DockingTabPage2.Controls.Add(this.pnl_msg_r);
			this.C1DockingTabPage2.Controls.Add(this.pnl_read_btns);
			this.C1DockingTabPage2.Controls.Add(this.btn_dummy_r);
			this.C1DockingTabPage2.Name = "C1DockingTabPage2";
			this.C1DockingTabPage2.Text = "読み取り";
			//
			// btn_cleaning
			//
			this.btn_cleaning.Location = new System.Drawing.Point(112, 6);
			this.btn_cleaning.Size = new System.Drawing.Size(100, 30);
			this.btn_cleaning.Name = "btn_cleaning";
			this.btn_cleaning.Text = "クリーニング";
			this.btn_cleaning.UseVisualStyleBackColor = true;
			this.btn_cleaning.TabIndex = 5;
			//
			// btn_read_close
			//
			this.btn_read_close.Location = new System.Drawing.Point(6, 6);
			this.btn_read_close.Size = new System.Drawing.Size(100, 30);
			this.btn_read_close.Name = "btn_read_close";
			this.btn_read_close.Text = "読み取って閉じる";
			this.btn_read_close.UseVisualStyleBackColor = true;
			this.btn_read_close.TabIndex = 6;
			//
			// btn_read
			//
			this.btn_read.Location = new System.Drawing.Point(112, 6);
			this.btn_read.Size = new System.Drawing.Size(100, 30);
			this.btn_read.Name = "btn_read";
			this.btn_read.Text = "読み取り";
			this.btn_read.UseVisualStyleBackColor = true;
			this.btn_read.TabIndex = 7;
			//
			// lbl_cust_pet
			//
			this.lbl_cust_pet.Location = new System.Drawing.Point(6, 6);
			this.lbl_cust_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_cust_pet.Name = "lbl_cust_pet";
			this.lbl_cust_pet.Text = "";
			this.lbl_cust_pet.TabIndex = 8;
			//
			// lbl_cap_cust_pet
			//
			this.lbl_cap_cust_pet.Location = new System.Drawing.Point(132, 6);
			this.lbl_cap_cust_pet.Size = new System.Drawing.Size(120, 23);
			this.lbl_cap_cust_pet.Name = "lbl_cap_cust_pet";
			this.lbl_cap_cust_pet.Text = "";
			this.lbl_cap_cust_pet.TabIndex = 9;
			//
			// pnl_status_r
			//
			this.pnl_status_r.Controls.Add(this.lbl_status_r);
			this.pnl_status_r.Location = new System.Drawing.Point(258, 6);
			this.pnl_status_r.Size = new System.Drawing.Size(138, 41);
			this.pnl_status_r.Name = "pnl_status_r";
			this.pnl_status_r.TabIndex = 10;
			//
			// lbl_status_r
			//
			this.lbl_status_r.Location = new System.Drawing.Point(6, 6);
			this.lbl_status_r.Size = new System.Drawing.Size(120, 23);
			this.lbl_status_r.Name = "lbl_status_r";
			this.lbl_status_r.Text = "";
			this.lbl_status_r.TabIndex = 11;
			//
			// pnl_msg_r
			//
			this.pnl_msg_r.Controls.Add(this.btn_cancel_r);
			this.pnl_msg_r.Controls.Add(this.pbx_msg_r);
			this.pnl_msg_r.Controls.Add(this.lbl_msg_r);
			this.pnl_msg_r.Location = new System.Drawing.Point(6, 53);
			this.pnl_msg_r.Size = new System.Drawing.Size(370, 138);
			this.pnl_msg_r.Name = "pnl_msg_r";
			this.pnl_msg_r.TabIndex = 12;
			//
			// btn_cancel_r
			//
			this.btn_cancel_r.Location = new System.Drawing.Point(6, 6);
			this.btn_cancel_r.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel_r.Name = "btn_cancel_r";
			this.btn_cancel_r.Text = "中止";
			this.btn_cancel_r.UseVisualStyleBackColor = true;
			this.btn_cancel_r.TabIndex = 13;
			//
			// pbx_msg_r
			//
			this.pbx_msg_r.Location = new System.Drawing.Point(112, 6);
			this.pbx_msg_r.Size = new System.Drawing.Size(120, 120);
			this.pbx_msg_r.Name = "pbx_msg_r";
			this.pbx_msg_r.TabIndex = 14;
			//
			// lbl_msg_r
			//
			this.lbl_msg_r.Location = new System.Drawing.Point(238, 6);
			this.lbl_msg_r.Size = new System.Drawing.Size(120, 23);
			this.lbl_msg_r.Name = "lbl_msg_r";
			this.lbl_msg_r.Text = "";
			this.lbl_msg_r.TabIndex = 15;
			//
			// pnl_read_btns
			//
			this.pnl_read_btns.Controls.Add(this.btn_read_close);
			this.pnl_read_btns.Controls.Add(this.btn_read);
			this.pnl_read_btns.Location = new System.Drawing.Point(6, 197);
			this.pnl_read_btns.Size = new System.Drawing.Size(224, 48);
			this.pnl_read_btns.Name = "pnl_read_btns";
			this.pnl_read_btns.TabIndex = 16;
			//
			// btn_dummy_r
			//
			this.btn_dummy_r.Location = new System.Drawing.Point(236, 197);
			this.btn_dummy_r.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy_r.Name = "btn_dummy_r";
			this.btn_dummy_r.Text = "";
			this.btn_dummy_r.UseVisualStyleBackColor = true;
			this.btn_dummy_r.TabIndex = 17;
			//
			// btn_dummy_w
			//
			this.btn_dummy_w.Location = new System.Drawing.Point(150, 6);
			this.btn_dummy_w.Size = new System.Drawing.Size(100, 30);
			this.btn_dummy_w.Name = "btn_dummy_w";
			this.btn_dummy_w.Text = "";
			this.btn_dummy_w.UseVisualStyleBackColor = true;
			this.btn_dummy_w.TabIndex = 18;
			//
			// pnl_nextdate_pvnt
			//
			this.pnl_nextdate_pvnt.Controls.Add(this.Label6);
			this.pnl_nextdate_pvnt.Controls.Add(this.Label5);
			this.pnl_nextdate_pvnt.Controls.Add(this.Label4);
			this.pnl_nextdate_pvnt.Controls.Add(this.lbl_nextdate_fila);
			this.pnl_nextdate_pvnt.Controls.Add(this.lbl_nextdate_nomi);
			this.pnl_nextdate_pvnt.Controls.Add(this.lbl_nextdate_vac);
			this.pnl_nextdate_pvnt.Location = new System.Drawing.Point(6, 6);
			this.pnl_nextdate_pvnt.Size = new System.Drawing.Size(516, 70);
			this.pnl_nextdate_pvnt.Name = "pnl_nextdate_pvnt";
			this.pnl_nextdate_pvnt.TabIndex = 19;
			//
			// Label6
			//
			this.Label6.Location = new System.Drawing.Point(6, 6);
			this.Label6.Size = new System.Drawing.Size(120, 23);
			this.Label6.Name = "Label6";
			this.Label6.Text = "";
			this.Label6.TabIndex = 20;
			//
			// Label5
			//
			this.Label5.Location = new System.Drawing.Point(132, 6);
			this.Label5.Size = new System.Drawing.Size(120, 23);
			this.Label5.Name = "Label5";
			this.Label5.Text = "";
			this.Label5.TabIndex = 21;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(258, 6);
			this.Label4.Size = new System.Drawing.Size(120, 23);
			this.Label4.Name = "Label4";
			this.Label4.Text = "";
			this.Label4.TabIndex = 22;
			//
			// pnl_nextdate
			//
			this.pnl_nextdate.Controls.Add(this.lbl_nextdate);
			this.pnl_nextdate.Location = new System.Drawing.Point(6, 82);
			this.pnl_nextdate.Size = new System.Drawing.Size(138, 41);
			this.pnl_nextdate.Name = "pnl_nextdate";
			this.pnl_nextdate.TabIndex = 23;
			//
			// pnl_pt
			//
			this.pnl_pt.Controls.Add(this.Label2);
			this.pnl_pt.Controls.Add(this.lbl_pt);
			this.pnl_pt.Location = new System.Drawing.Point(150, 82);
			this.pnl_pt.Size = new System.Drawing.Size(264, 41);
			this.pnl_pt.Name = "pnl_pt";
			this.pnl_pt.TabIndex = 24;
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(6, 6);
			this.Label2.Size = new System.Drawing.Size(120, 23);
			this.Label2.Name = "Label2";
			this.Label2.Text = "";
			this.Label2.TabIndex = 25;
			//
			// GroupBox1
			//
			this.GroupBox1.Controls.Add(this.tbx_comment);
			this.GroupBox1.Controls.Add(this.btn_co_prev);
			this.GroupBox1.Controls.Add(this.btn_co_next);
			this.GroupBox1.Location = new System.Drawing.Point(6, 129);
			this.GroupBox1.Size = new System.Drawing.Size(350, 70);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Text = "コメント";
			this.GroupBox1.TabIndex = 26;
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(6, 6);
			this.tbx_comment.Size = new System.Drawing.Size(120, 23);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.TabIndex = 27;
			//
			// btn_co_prev
			//
			this.btn_co_prev.Location = new System.Drawing.Point(132, 6);
			this.btn_co_prev.Size = new System.Drawing.Size(100, 30);
			this.btn_co_prev.Name = "btn_co_prev";
			this.btn_co_prev.Text = "◀";
			this.btn_co_prev.UseVisualStyleBackColor = true;
			this.btn_co_prev.TabIndex = 28;
			//
			// btn_co_next
			//
			this.btn_co_next.Location = new System.Drawing.Point(238, 6);
			this.btn_co_next.Size = new System.Drawing.Size(100, 30);
			this.btn_co_next.Name = "btn_co_next";
			this.btn_co_next.Text = "▶";
			this.btn_co_next.UseVisualStyleBackColor = true;
			this.btn_co_next.TabIndex = 29;
			//
			// lbl_nextdate_fila
			//
			this.lbl_nextdate_fila.Location = new System.Drawing.Point(384, 6);
			this.lbl_nextdate_fila.Size = new System.Drawing.Size(120, 23);
			this.lbl_nextdate_fila.Name = "lbl_nextdate_fila";
			this.lbl_nextdate_fila.Text = "";
			this.lbl_nextdate_fila.TabIndex = 30;
			//
			// lbl_nextdate_nomi
			//
			this.lbl_nextdate_nomi.Location = new System.Drawing.Point(6, 35);
			this.lbl_nextdate_nomi.Size = new System.Drawing.Size(120, 23);
			this.lbl_nextdate_nomi.Name = "lbl_nextdate_nomi";
			this.lbl_nextdate_nomi.Text = "";
			this.lbl_nextdate_nomi.TabIndex = 31;
			//
			// lbl_nextdate_vac
			//
			this.lbl_nextdate_vac.Location = new System.Drawing.Point(132, 35);
			this.lbl_nextdate_vac.Size = new System.Drawing.Size(120, 23);
			this.lbl_nextdate_vac.Name = "lbl_nextdate_vac";
			this.lbl_nextdate_vac.Text = "";
			this.lbl_nextdate_vac.TabIndex = 32;
			//
			// lbl_nextdate
			//
			this.lbl_nextdate.Location = new System.Drawing.Point(6, 6);
			this.lbl_nextdate.Size = new System.Drawing.Size(120, 23);
			this.lbl_nextdate.Name = "lbl_nextdate";
			this.lbl_nextdate.Text = "";
			this.lbl_nextdate.TabIndex = 33;
			//
			// lbl_pt
			//
			this.lbl_pt.Location = new System.Drawing.Point(132, 6);
			this.lbl_pt.Size = new System.Drawing.Size(120, 23);
			this.lbl_pt.Name = "lbl_pt";
			this.lbl_pt.Text = "";
			this.lbl_pt.TabIndex = 34;
			//
			// cbx_nextdate
			//
			this.cbx_nextdate.Location = new System.Drawing.Point(362, 129);
			this.cbx_nextdate.Size = new System.Drawing.Size(120, 23);
			this.cbx_nextdate.Name = "cbx_nextdate";
			this.cbx_nextdate.Text = "次回の予約を印刷する";
			this.cbx_nextdate.UseVisualStyleBackColor = true;
			this.cbx_nextdate.TabIndex = 35;
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(6, 205);
			this.Label3.Size = new System.Drawing.Size(120, 23);
			this.Label3.Name = "Label3";
			this.Label3.Text = "";
			this.Label3.TabIndex = 36;
			//
			// pnl_msg_w
			//
			this.pnl_msg_w.Controls.Add(this.btn_cancel_w);
			this.pnl_msg_w.Controls.Add(this.pbx_msg_w);
			this.pnl_msg_w.Controls.Add(this.lbl_msg_w);
			this.pnl_msg_w.Location = new System.Drawing.Point(132, 205);
			this.pnl_msg_w.Size = new System.Drawing.Size(370, 138);
			this.pnl_msg_w.Name = "pnl_msg_w";
			this.pnl_msg_w.TabIndex = 37;
			//
			// btn_cancel_w
			//
			this.btn_cancel_w.Location = new System.Drawing.Point(6, 6);
			this.btn_cancel_w.Size = new System.Drawing.Size(100, 30);
			this.btn_cancel_w.Name = "btn_cancel_w";
			this.btn_cancel_w.Text = "中止";
			this.btn_cancel_w.UseVisualStyleBackColor = true;
			this.btn_cancel_w.TabIndex = 38;
			//
			// pbx_msg_w
			//
			this.pbx_msg_w.Location = new System.Drawing.Point(112, 6);
			this.pbx_msg_w.Size = new System.Drawing.Size(120, 120);
			this.pbx_msg_w.Name = "pbx_msg_w";
			this.pbx_msg_w.TabIndex = 39;
			//
			// lbl_msg_w
			//
			this.lbl_msg_w.Location = new System.Drawing.Point(238, 6);
			this.lbl_msg_w.Size = new System.Drawing.Size(120, 23);
			this.lbl_msg_w.Name = "lbl_msg_w";
			this.lbl_msg_w.Text = "";
			this.lbl_msg_w.TabIndex = 40;
			//
			// pnl_status_w
			//
			this.pnl_status_w.Controls.Add(this.lbl_status_w);
			this.pnl_status_w.Location = new System.Drawing.Point(6, 349);
			this.pnl_status_w.Size = new System.Drawing.Size(138, 41);
			this.pnl_status_w.Name = "pnl_status_w";
			this.pnl_status_w.TabIndex = 41;
			//
			// lbl_status_w
			//
			this.lbl_status_w.Location = new System.Drawing.Point(6, 6);
			this.lbl_status_w.Size = new System.Drawing.Size(120, 23);
			this.lbl_status_w.Name = "lbl_status_w";
			this.lbl_status_w.Text = "";
			this.lbl_status_w.TabIndex = 42;
			//
			// btn_write
			//
			this.btn_write.Location = new System.Drawing.Point(150, 349);
			this.btn_write.Size = new System.Drawing.Size(100, 30);
			this.btn_write.Name = "btn_write";
			this.btn_write.Text = "書き込み";
			this.btn_write.UseVisualStyleBackColor = true;
			this.btn_write.TabIndex = 43;
			//
			// cbx_overwrite
			//
			this.cbx_overwrite.Location = new System.Drawing.Point(256, 349);
			this.cbx_overwrite.Size = new System.Drawing.Size(120, 23);
			this.cbx_overwrite.Name = "cbx_overwrite";
			this.cbx_overwrite.Text = "上書きする";
			this.cbx_overwrite.UseVisualStyleBackColor = true;
			this.cbx_overwrite.TabIndex = 44;
			//
			// pnl_write
			//
			this.pnl_write.Controls.Add(this.pnl_nextdate_pvnt);
			this.pnl_write.Controls.Add(this.pnl_nextdate);
			this.pnl_write.Controls.Add(this.pnl_pt);
			this.pnl_write.Controls.Add(this.GroupBox1);
			this.pnl_write.Controls.Add(this.cbx_nextdate);
			this.pnl_write.Controls.Add(this.Label3);
			this.pnl_write.Controls.Add(this.pnl_msg_w);
			this.pnl_write.Controls.Add(this.pnl_status_w);
			this.pnl_write.Controls.Add(this.btn_write);
			this.pnl_write.Controls.Add(this.cbx_overwrite);
			this.pnl_write.Controls.Add(this.pnl_nextdate_multi);
			this.pnl_write.Location = new System.Drawing.Point(6, 53);
			this.pnl_write.Size = new System.Drawing.Size(534, 402);
			this.pnl_write.Name = "pnl_write";
			this.pnl_write.TabIndex = 45;
			//
			// pnl_cleaning
			//
			this.pnl_cleaning.Controls.Add(this.Panel2);
			this.pnl_cleaning.Controls.Add(this.Label9);
			this.pnl_cleaning.Controls.Add(this.Label8);
			this.pnl_cleaning.Controls.Add(this.PanelEx2);
			this.pnl_cleaning.Controls.Add(this.Panel3);
			this.pnl_cleaning.Location = new System.Drawing.Point(6, 525);
			this.pnl_cleaning.Size = new System.Drawing.Size(600, 113);
			this.pnl_cleaning.Name = "pnl_cleaning";
			this.pnl_cleaning.TabIndex = 46;
			//
			// Panel2
			//
			this.Panel2.Controls.Add(this.btn_cleaning_back);
			this.Panel2.Controls.Add(this.btn_cleaning_start);
			this.Panel2.Controls.Add(this.btn_cleaning_cancel);
			this.Panel2.Location = new System.Drawing.Point(6, 6);
			this.Panel2.Size = new System.Drawing.Size(330, 48);
			this.Panel2.Name = "Panel2";
			this.Panel2.TabIndex = 47;
			//
			// btn_cleaning_back
			//
			this.btn_cleaning_back.Location = new System.Drawing.Point(6, 6);
			this.btn_cleaning_back.Size = new System.Drawing.Size(100, 30);
			this.btn_cleaning_back.Name = "btn_cleaning_back";
			this.btn_cleaning_back.Text = "戻る";
			this.btn_cleaning_back.UseVisualStyleBackColor = true;
			this.btn_cleaning_back.TabIndex = 48;
			//
			// btn_cleaning_start
			//
			this.btn_cleaning_start.Location = new System.Drawing.Point(112, 6);
			this.btn_cleaning_start.Size = new System.Drawing.Size(100, 30);
			this.btn_cleaning_start.Name = "btn_cleaning_start";
			this.btn_cleaning_start.Text = "クリーニング開始";
			this.btn_cleaning_start.UseVisualStyleBackColor = true;
			this.btn_cleaning_start.TabIndex = 49;
			//
			// Label9
			//
			this.Label9.Location = new System.Drawing.Point(342, 6);
			this.Label9.Size = new System.Drawing.Size(120, 23);
			this.Label9.Name = "Label9";
			this.Label9.Text = "";
			this.Label9.TabIndex = 50;
			//
			// Label8
			//
			this.Label8.Location = new System.Drawing.Point(468, 6);
			this.Label8.Size = new System.Drawing.Size(120, 23);
			this.Label8.Name = "Label8";
			this.Label8.Text = "";
			this.Label8.TabIndex = 51;
			//
			// PanelEx2
			//
			this.PanelEx2.Controls.Add(this.Label7);
			this.PanelEx2.Location = new System.Drawing.Point(6, 60);
			this.PanelEx2.Size = new System.Drawing.Size(138, 41);
			this.PanelEx2.Name = "PanelEx2";
			this.PanelEx2.TabIndex = 52;
			//
			// Label7
			//
			this.Label7.Location = new System.Drawing.Point(6, 6);
			this.Label7.Size = new System.Drawing.Size(120, 23);
			this.Label7.Name = "Label7";
			this.Label7.Text = "";
			this.Label7.TabIndex = 53;
			//
			// btn_cleaning_cancel
			//
			this.btn_cleaning_cancel.Location = new System.Drawing.Point(218, 6);
			this.btn_cleaning_cancel.Size = new System.Drawing.Size(100, 30);
			this.btn_cleaning_cancel.Name = "btn_cleaning_cancel";
			this.btn_cleaning_cancel.Text = "中止";
			this.btn_cleaning_cancel.UseVisualStyleBackColor = true;
			this.btn_cleaning_cancel.TabIndex = 54;
			//
			// Panel3
			//
			this.Panel3.Controls.Add(this.lbl_cleaning_status);
			this.Panel3.Location = new System.Drawing.Point(150, 60);
			this.Panel3.Size = new System.Drawing.Size(138, 41);
			this.Panel3.Name = "Panel3";
			this.Panel3.TabIndex = 55;
			//
			// lbl_cleaning_status
			//
			this.lbl_cleaning_status.Location = new System.Drawing.Point(6, 6);
			this.lbl_cleaning_status.Size = new System.Drawing.Size(120, 23);
			this.lbl_cleaning_status.Name = "lbl_cleaning_status";
			this.lbl_cleaning_status.Text = "";
			this.lbl_cleaning_status.TabIndex = 56;
			//
			// btn_Init
			//
			this.btn_Init.Location = new System.Drawing.Point(218, 6);
			this.btn_Init.Size = new System.Drawing.Size(100, 30);
			this.btn_Init.Name = "btn_Init";
			this.btn_Init.Text = "";
			this.btn_Init.UseVisualStyleBackColor = true;
			this.btn_Init.TabIndex = 57;
			//
			// btn_DEBUG_write
			//
			this.btn_DEBUG_write.Location = new System.Drawing.Point(324, 6);
			this.btn_DEBUG_write.Size = new System.Drawing.Size(100, 30);
			this.btn_DEBUG_write.Name = "btn_DEBUG_write";
			this.btn_DEBUG_write.Text = "";
			this.btn_DEBUG_write.UseVisualStyleBackColor = true;
			this.btn_DEBUG_write.TabIndex = 58;
			//
			// cbbx_nextdate_multi
			//
			this.cbbx_nextdate_multi.Location = new System.Drawing.Point(6, 6);
			this.cbbx_nextdate_multi.Size = new System.Drawing.Size(120, 23);
			this.cbbx_nextdate_multi.Name = "cbbx_nextdate_multi";
			this.cbbx_nextdate_multi.TabIndex = 59;
			//
			// pnl_nextdate_multi
			//
			this.pnl_nextdate_multi.Controls.Add(this.cbbx_nextdate_multi);
			this.pnl_nextdate_multi.Location = new System.Drawing.Point(382, 349);
			this.pnl_nextdate_multi.Size = new System.Drawing.Size(138, 41);
			this.pnl_nextdate_multi.Name = "pnl_nextdate_multi";
			this.pnl_nextdate_multi.TabIndex = 60;
			//
			// DialogRewriteRW
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new System.Drawing.Size(1012, 650);
			this.Controls.Add(this.pnl_btns);
			this.Controls.Add(this.C1DockingTab1);
			this.Controls.Add(this.pnl_cleaning);
			this.Name = "DialogRewriteRW";
			this.Text = "リライトカード";
			this.pnl_btns.ResumeLayout(false);
			this.PanelEx1.ResumeLayout(false);
			this.pnl_status_r.ResumeLayout(false);
			this.pnl_msg_r.ResumeLayout(false);
			this.pnl_read_btns.ResumeLayout(false);
			this.pnl_nextdate_pvnt.ResumeLayout(false);
			this.pnl_nextdate.ResumeLayout(false);
			this.pnl_pt.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.pnl_msg_w.ResumeLayout(false);
			this.pnl_status_w.ResumeLayout(false);
			this.pnl_write.ResumeLayout(false);
			this.pnl_cleaning.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.PanelEx2.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.pnl_nextdate_multi.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		private void DialogRewriteRW_Load(object sender, EventArgs e)
		{
			this.Text = this.prm_object_name;
			this.pnl_cleaning.Visible = false;
			this.pnl_msg_r.Visible = false;
			this.pnl_msg_w.Visible = false;
			// btn_Init and btn_DEBUG_write are hidden every time the dialog loads.
			this.btn_Init.Visible = false;
			this.btn_DEBUG_write.Visible = false;
			this.lbl_cust_pet.Text = this.prm_sSYSConfig.x + " " + this.prm_sSYSConfig.mh + "　" + this.prm_sPrintConfig.c;
			this.lbl_pt.Text = this.prm_sPrintConfig.c;
			// Each combo item joins prmlstComment[i] with prmlstComment3[i] when one exists: with
			// 3 comments and 2 extras, the third item ends in a bare space.
			if (this.prmbln_Multi)
			{
				this.cbbx_nextdate_multi.Items.Clear();
				for (int i = 0; i < this.prmlstComment.Count; i++)
				{
					this.cbbx_nextdate_multi.Items.Add(this.prmlstComment[i] + " " + (i < this.prmlstComment3.Count ? this.prmlstComment3[i] : ""));
				}
				if (this.cbbx_nextdate_multi.Items.Count > 0)
				{
					// Selecting the first item runs cbbx_nextdate_multi_SelectedIndexChanged,
					// which copies it into lbl_nextdate before the check below reads that label.
					this.cbbx_nextdate_multi.SelectedIndex = 0;
				}
			}
			else
			{
				this.lbl_nextdate.Text = this.prmComment1 + " " + this.prmComment3;
				this.tbx_comment.Text = this.prmComment2;
			}
			// The next date is printed by default only when its text is not blank.
			this.cbx_nextdate.Checked = this.lbl_nextdate.Text.Trim().Length > 0;
			this.set_show_sttyp();
		}

		private void DialogRewriteRW_Shown(object sender, EventArgs e)
		{
			this.btn_dummy_w.Focus();
		}

		// 印刷の種類（設定）
		private void CheckItem()
		{
			this.sPRM_NAME = ClinicSettings.GetRewritePrintInfo();
		}

		private void set_show_pannel(bool visible)
		{
			this.pnl_pt.Visible = visible;
		}

		private void set_show_mode1(bool visible)
		{
			this.pnl_nextdate.Visible = visible;
			this.cbx_nextdate.Visible = visible;
		}

		private void set_show_nextdate_multi(bool visible)
		{
			this.pnl_nextdate_multi.Visible = visible;
		}

		// カードを読む
		private void show_read()
		{
			// Update repaints the prompt at once instead of waiting for the message loop.
			this.pnl_msg_r.Visible = true;
			this.lbl_msg_r.Text = "カードを入れてください。";
			this.lbl_msg_r.Update();
			RewriteCard.sBln_RWCancel = false;
			string data = "";
			// A return of 0 means the card's data was read into data, -1 means the read was
			// cancelled, and any other value is a failure.
			int ret = RewriteCard.setCardInReWriteABS(ref data);
			if (ret == 0)
			{
				this.lbl_status_r.Text = data;
				this.lbl_msg_r.Text = "読み取りました。";
			}
			else
			{
				this.lbl_msg_r.Text = ret == -1 ? "中止しました。" : "読み取れませんでした。";
			}
			Label message = this.lbl_msg_r;
			Label status = this.lbl_status_r;
			// The labels go through locals because they are passed by ref; the card is ejected
			// whatever the outcome.
			RewriteCard.cardOutReWriteABS(ref message, ref status);
			// In paper mode the dialog closes only after a successful read.
			if (this.pmbln_Paper && ret == 0)
			{
				this.Close();
			}
		}

		// カードに書き込んで印刷する（データはカルテ番号、印刷は顧客・ペット・次回予約・コメント）
		private void show_write()
		{
			this.pnl_msg_w.Visible = true;
			this.lbl_msg_w.Text = "カードを入れてください。";
			this.lbl_msg_w.Update();
			RewriteCard.sBln_RWCancel = false;
			string data = "";
			int ret = RewriteCard.setCardInReWriteABS(ref data);
			if (ret != 0)
			{
				this.lbl_msg_w.Text = ret == -1 ? "中止しました。" : "カードを読み取れませんでした。";
				return;
			}
			// A blank card, or one already holding this karte number, is written over. Example: a
			// card holding "123" while aao is "456" is ejected unless cbx_overwrite is checked.
			if (!this.cbx_overwrite.Checked && data.Trim().Length > 0 && data.Trim() != this.prm_sPrintConfig.aao)
			{
				this.lbl_msg_w.Text = "別のカルテ番号のカードです。上書きするときは「上書きする」にチェックしてください。";
				Label message0 = this.lbl_msg_w;
				Label status0 = this.lbl_status_w;
				RewriteCard.cardOutReWriteABS(ref message0, ref status0);
				return;
			}
			List<string> lines = new List<string>();
			lines.Add(this.prm_sSYSConfig.x + " " + this.prm_sSYSConfig.mh + "　" + this.prm_sPrintConfig.c);
			// The second printed line is the karte number followed by ChipNoFormat's text.
			lines.Add(this.prm_sPrintConfig.aao + "  " + this.ChipNoFormat());
			if (this.cbx_nextdate.Checked)
			{
				lines.Add(this.lbl_nextdate.Text);
			}
			// split_comment_lines breaks the comment by lColIndex_N, and each resulting piece
			// becomes a printed line.
			foreach (string comment in this.split_comment_lines(this.tbx_comment.Text, this.lColIndex_N))
			{
				lines.Add(comment);
			}
			string printText = string.Join("\r\n", lines.ToArray());
			string writeText = this.prm_sPrintConfig.aao;
			short startLine = 1;
			// A return of 1 counts as success and increases lCompPRM_RewriteCount.
			if (RewriteCard.setPrintReWriteABS(ref startLine, ref writeText, ref printText) == 1)
			{
				this.lCompPRM_RewriteCount++;
				this.lbl_msg_w.Text = "印刷しました。";
			}
			else
			{
				this.lbl_msg_w.Text = "印刷できませんでした。";
			}
			Label message = this.lbl_msg_w;
			Label status = this.lbl_status_w;
			RewriteCard.cardOutReWriteABS(ref message, ref status);
		}

		private void tbx_comment_TextChanged(object sender, EventArgs e)
		{
			// Edits go into the current entry, so switching reservations keeps what was typed.
			if (this.prmbln_Multi && this.prmCommentIndex < this.prmlstComment4.Count)
			{
				this.prmlstComment4[this.prmCommentIndex] = this.tbx_comment.Text;
			}
		}

		// 複数の予約のコメントを切り替える
		private void ShowComment(int index)
		{
			if (!this.prmbln_Multi || this.prmlstComment4.Count == 0)
			{
				return;
			}
			// The index is clamped: "previous" at 0 asks for -1 and stays at 0, and "next" on the
			// last entry stays on the last entry.
			this.prmCommentIndex = Math.Max(0, Math.Min(this.prmlstComment4.Count - 1, index));
			this.tbx_comment.Text = this.prmlstComment4[this.prmCommentIndex];
			if (this.prmCommentIndex < this.cbbx_nextdate_multi.Items.Count)
			{
				// This selection raises SelectedIndexChanged, but the index now equals
				// prmCommentIndex, so ShowComment is not called again.
				this.cbbx_nextdate_multi.SelectedIndex = this.prmCommentIndex;
			}
		}

		private void btn_co_prev_Click(object sender, EventArgs e)
		{
			this.ShowComment(this.prmCommentIndex - 1);
		}

		private void btn_co_next_Click(object sender, EventArgs e)
		{
			this.ShowComment(this.prmCommentIndex + 1);
		}

		private void cbbx_nextdate_multi_SelectedIndexChanged(object sender, EventArgs e)
		{
			int index = this.cbbx_nextdate_multi.SelectedIndex;
			if (index >= 0)
			{
				// The chosen reservation becomes the printed next date, and its comment is shown
				// when the index differs from the current one.
				this.lbl_nextdate.Text = Conversions.ToString(this.cbbx_nextdate_multi.SelectedItem);
				if (index != this.prmCommentIndex)
				{
					this.ShowComment(index);
				}
			}
		}

		private void CheckBox1_CheckedChanged(object sender, EventArgs e)
		{
			this.lbl_nextdate.Enabled = this.cbx_nextdate.Checked;
		}

		// 読み書きの途中はページを変えない
		private void C1DockingTab1_SelectedIndexChanging1(object sender, SelectedIndexChangingEventArgs e)
		{
			// The tab change is cancelled while C_p is set.
			e.Cancel = this.C_p != null;
		}

		// クリーニング
		private void btn_cleaning_Click(object sender, EventArgs e)
		{
			this.pnl_cleaning.Visible = true;
			// pnl_cleaning overlaps the tab control, whose bottom is at 6 + 537 = 543, below the
			// panel's top at 525, so it is raised to stay in front.
			this.pnl_cleaning.BringToFront();
		}

		private void btn_cleaning_back_Click(object sender, EventArgs e)
		{
			this.pnl_cleaning.Visible = false;
		}

		private void btn_cleaning_start_Click(object sender, EventArgs e)
		{
			RewriteCard.sBln_RWCancel = false;
			Label status = this.lbl_cleaning_status;
			Button cancel = this.btn_cleaning_cancel;
			// The status label and the cancel button are passed by ref through locals, and
			// sBln_RWCancel is cleared first so an earlier cancel does not stop this run.
			RewriteCard._setCardCleaningReWriteABS(ref status, ref cancel);
		}
	}
}
