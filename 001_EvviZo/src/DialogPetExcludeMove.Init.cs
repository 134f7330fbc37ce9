/*
 * Lays out a six-page dialog for excluding a pet, moving it to another customer's card number, or
 * splitting it off under a new customer number, and carries out the choice. PictureFrame_Load
 * fills every page's pet-name and padded card-number labels, hides the warnings and disables OK.
 * Each choice button switches pages through ShowTab. The destination checks set is_move_allow or
 * is_split_allow, show or hide that page's warning, and enable OK to match. btn_ok_Click then acts
 * on whichever page is selected, using the destination those checks stored.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    // The rest of DialogPetExcludeMove: the first page chooses exclude (TabPage2), move to another
    // customer (TabPage3) or split into a new customer (TabPage5); OK confirms and closes, and
    // FormCustInfo (DialogPetExcludeMove_FormClosing) writes the change.
    public partial class DialogPetExcludeMove
    {
        /// <summary>
        /// Pages are added in the order 1, 2, 3, 5, 4, 6, so SelectedIndex counts positions in that
        /// order, not the numbers in the page names.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.TabControl1 = new System.Windows.Forms.TabControl();
            this.TabPage1 = new System.Windows.Forms.TabPage();
            this.BtnExclude = new System.Windows.Forms.Button();
            this.Label6 = new System.Windows.Forms.Label();
            this.btn_move = new System.Windows.Forms.Button();
            this.Label5 = new System.Windows.Forms.Label();
            this.LblTitle = new System.Windows.Forms.Label();
            this.lbl_custname_0 = new System.Windows.Forms.Label();
            this.LabelEx1 = new LabelEx();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.LblKartenumber0 = new System.Windows.Forms.Label();
            this.TabPage2 = new System.Windows.Forms.TabPage();
            this.LblTitleExclude = new System.Windows.Forms.Label();
            this.LabelEx2 = new LabelEx();
            this.TabPage3 = new System.Windows.Forms.TabPage();
            this.LblWarnMove = new System.Windows.Forms.Label();
            this.Label21 = new System.Windows.Forms.Label();
            this.tbx_karte_no_new = new System.Windows.Forms.TextBox();
            this.LblKartenumberCur = new System.Windows.Forms.Label();
            this.Label22 = new System.Windows.Forms.Label();
            this.Label20 = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.LabelEx3 = new LabelEx();
            this.TabPage5 = new System.Windows.Forms.TabPage();
            this.TabPage4 = new System.Windows.Forms.TabPage();
            this.LblTitleMove = new System.Windows.Forms.Label();
            this.LabelEx4 = new LabelEx();
            this.pnl_systembutton = new System.Windows.Forms.Panel();
            this.BtnOk = new System.Windows.Forms.Button();
            this.btn_cancel = new System.Windows.Forms.Button();
            this.LblPetname0 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Label9 = new System.Windows.Forms.Label();
            this.btn_split = new System.Windows.Forms.Button();
            this.LblPetname1 = new System.Windows.Forms.Label();
            this.LblCustname1 = new System.Windows.Forms.Label();
            this.Label11 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label15 = new System.Windows.Forms.Label();
            this.LblKartenumber1 = new System.Windows.Forms.Label();
            this.LblPetname2 = new System.Windows.Forms.Label();
            this.LblCustname2 = new System.Windows.Forms.Label();
            this.Label19 = new System.Windows.Forms.Label();
            this.Label23 = new System.Windows.Forms.Label();
            this.Label24 = new System.Windows.Forms.Label();
            this.LblKartenumber2 = new System.Windows.Forms.Label();
            this.TabPage6 = new System.Windows.Forms.TabPage();
            this.LblPetname3 = new System.Windows.Forms.Label();
            this.LblCustname3 = new System.Windows.Forms.Label();
            this.Label18 = new System.Windows.Forms.Label();
            this.Label26 = new System.Windows.Forms.Label();
            this.Label27 = new System.Windows.Forms.Label();
            this.LblKartenumber3 = new System.Windows.Forms.Label();
            this.Label32 = new System.Windows.Forms.Label();
            this.LblCustname3New = new System.Windows.Forms.Label();
            this.Label31 = new System.Windows.Forms.Label();
            this.LblKartenumber3New = new System.Windows.Forms.Label();
            this.LblPetname4 = new System.Windows.Forms.Label();
            this.LblCustname4 = new System.Windows.Forms.Label();
            this.Label13 = new System.Windows.Forms.Label();
            this.Label16 = new System.Windows.Forms.Label();
            this.Label17 = new System.Windows.Forms.Label();
            this.LblKartenumber4 = new System.Windows.Forms.Label();
            this.LblWarnSplit = new System.Windows.Forms.Label();
            this.Label29 = new System.Windows.Forms.Label();
            this.tbx_custnumber_new = new System.Windows.Forms.TextBox();
            this.LblCustnumber4 = new System.Windows.Forms.Label();
            this.Label33 = new System.Windows.Forms.Label();
            this.Label34 = new System.Windows.Forms.Label();
            this.Label35 = new System.Windows.Forms.Label();
            this.LabelEx5 = new LabelEx();
            this.LblPetname5 = new System.Windows.Forms.Label();
            this.Label37 = new System.Windows.Forms.Label();
            this.LblCustnameNewSplit = new System.Windows.Forms.Label();
            this.LblCustname5 = new System.Windows.Forms.Label();
            this.Label40 = new System.Windows.Forms.Label();
            this.Label41 = new System.Windows.Forms.Label();
            this.Label42 = new System.Windows.Forms.Label();
            this.Label43 = new System.Windows.Forms.Label();
            this.LblKartenumberNewSplit = new System.Windows.Forms.Label();
            this.LblKartenumber5 = new System.Windows.Forms.Label();
            this.LblTitleSplit = new System.Windows.Forms.Label();
            this.LabelEx6 = new LabelEx();
            this.Label8 = new System.Windows.Forms.Label();
            this.LblAddress2Dest = new System.Windows.Forms.Label();
            this.LblCustname2Dest = new System.Windows.Forms.Label();
            this.LblCapAddress2New = new System.Windows.Forms.Label();
            this.LblCapCustname2New = new System.Windows.Forms.Label();
            this.LblWarnExistSpec = new System.Windows.Forms.Label();
            this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
            this.TabControl1.SuspendLayout();
            this.TabPage1.SuspendLayout();
            this.TabPage2.SuspendLayout();
            this.TabPage3.SuspendLayout();
            this.TabPage5.SuspendLayout();
            this.TabPage4.SuspendLayout();
            this.pnl_systembutton.SuspendLayout();
            this.TabPage6.SuspendLayout();
            this.SuspendLayout();
            //
            // TabControl1
            //
            this.TabControl1.Controls.Add(this.TabPage1);
            this.TabControl1.Controls.Add(this.TabPage2);
            this.TabControl1.Controls.Add(this.TabPage3);
            this.TabControl1.Controls.Add(this.TabPage5);
            this.TabControl1.Controls.Add(this.TabPage4);
            this.TabControl1.Controls.Add(this.TabPage6);
            this.TabControl1.Location = new System.Drawing.Point(6, 6);
            this.TabControl1.Size = new System.Drawing.Size(602, 324);
            this.TabControl1.Name = "TabControl1";
            this.TabControl1.TabIndex = 0;
            //
            // TabPage1
            //
            this.TabPage1.Controls.Add(this.BtnExclude);
            this.TabPage1.Controls.Add(this.Label6);
            this.TabPage1.Controls.Add(this.btn_move);
            this.TabPage1.Controls.Add(this.Label5);
            this.TabPage1.Controls.Add(this.LblTitle);
            this.TabPage1.Controls.Add(this.lbl_custname_0);
            this.TabPage1.Controls.Add(this.LabelEx1);
            this.TabPage1.Controls.Add(this.Label2);
            this.TabPage1.Controls.Add(this.Label1);
            this.TabPage1.Controls.Add(this.LblKartenumber0);
            this.TabPage1.Controls.Add(this.LblPetname0);
            this.TabPage1.Controls.Add(this.Label4);
            this.TabPage1.Controls.Add(this.Label9);
            this.TabPage1.Controls.Add(this.btn_split);
            this.TabPage1.Controls.Add(this.LblWarnExistSpec);
            this.TabPage1.Name = "TabPage1";
            this.TabPage1.Text = "選択";
            this.TabPage1.TabIndex = 1;
            //
            // BtnExclude
            //
            this.BtnExclude.Location = new System.Drawing.Point(6, 6);
            this.BtnExclude.Size = new System.Drawing.Size(100, 30);
            this.BtnExclude.Name = "BtnExclude";
            this.BtnExclude.Text = "除外";
            this.BtnExclude.UseVisualStyleBackColor = true;
            this.BtnExclude.TabIndex = 2;
            //
            // Label6
            //
            this.Label6.Location = new System.Drawing.Point(112, 6);
            this.Label6.Size = new System.Drawing.Size(120, 23);
            this.Label6.Name = "Label6";
            this.Label6.Text = "";
            this.Label6.TabIndex = 3;
            //
            // btn_move
            //
            this.btn_move.Location = new System.Drawing.Point(238, 6);
            this.btn_move.Size = new System.Drawing.Size(100, 30);
            this.btn_move.Name = "btn_move";
            this.btn_move.Text = "移行";
            this.btn_move.UseVisualStyleBackColor = true;
            this.btn_move.TabIndex = 4;
            //
            // Label5
            //
            this.Label5.Location = new System.Drawing.Point(344, 6);
            this.Label5.Size = new System.Drawing.Size(120, 23);
            this.Label5.Name = "Label5";
            this.Label5.Text = "";
            this.Label5.TabIndex = 5;
            //
            // LblTitle
            //
            this.LblTitle.Location = new System.Drawing.Point(470, 6);
            this.LblTitle.Size = new System.Drawing.Size(120, 23);
            this.LblTitle.Name = "LblTitle";
            this.LblTitle.Text = "";
            this.LblTitle.TabIndex = 6;
            //
            // lbl_custname_0
            //
            this.lbl_custname_0.Location = new System.Drawing.Point(6, 42);
            this.lbl_custname_0.Size = new System.Drawing.Size(120, 23);
            this.lbl_custname_0.Name = "lbl_custname_0";
            this.lbl_custname_0.Text = "";
            this.lbl_custname_0.TabIndex = 7;
            //
            // LabelEx1
            //
            this.LabelEx1.Location = new System.Drawing.Point(132, 42);
            this.LabelEx1.Size = new System.Drawing.Size(120, 23);
            this.LabelEx1.Name = "LabelEx1";
            this.LabelEx1.Text = "";
            this.LabelEx1.TabIndex = 8;
            //
            // Label2
            //
            this.Label2.Location = new System.Drawing.Point(258, 42);
            this.Label2.Size = new System.Drawing.Size(120, 23);
            this.Label2.Name = "Label2";
            this.Label2.Text = "";
            this.Label2.TabIndex = 9;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(384, 42);
            this.Label1.Size = new System.Drawing.Size(120, 23);
            this.Label1.Name = "Label1";
            this.Label1.Text = "";
            this.Label1.TabIndex = 10;
            //
            // LblKartenumber0
            //
            this.LblKartenumber0.Location = new System.Drawing.Point(6, 71);
            this.LblKartenumber0.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber0.Name = "LblKartenumber0";
            this.LblKartenumber0.Text = "";
            this.LblKartenumber0.TabIndex = 11;
            //
            // TabPage2
            //
            this.TabPage2.Controls.Add(this.LblTitleExclude);
            this.TabPage2.Controls.Add(this.LabelEx2);
            this.TabPage2.Controls.Add(this.LblPetname1);
            this.TabPage2.Controls.Add(this.LblCustname1);
            this.TabPage2.Controls.Add(this.Label11);
            this.TabPage2.Controls.Add(this.Label14);
            this.TabPage2.Controls.Add(this.Label15);
            this.TabPage2.Controls.Add(this.LblKartenumber1);
            this.TabPage2.Name = "TabPage2";
            this.TabPage2.Text = "除外";
            this.TabPage2.TabIndex = 12;
            //
            // LblTitleExclude
            //
            this.LblTitleExclude.Location = new System.Drawing.Point(6, 6);
            this.LblTitleExclude.Size = new System.Drawing.Size(120, 23);
            this.LblTitleExclude.Name = "LblTitleExclude";
            this.LblTitleExclude.Text = "";
            this.LblTitleExclude.TabIndex = 13;
            //
            // LabelEx2
            //
            this.LabelEx2.Location = new System.Drawing.Point(132, 6);
            this.LabelEx2.Size = new System.Drawing.Size(120, 23);
            this.LabelEx2.Name = "LabelEx2";
            this.LabelEx2.Text = "";
            this.LabelEx2.TabIndex = 14;
            //
            // TabPage3
            //
            this.TabPage3.Controls.Add(this.LblWarnMove);
            this.TabPage3.Controls.Add(this.Label21);
            this.TabPage3.Controls.Add(this.tbx_karte_no_new);
            this.TabPage3.Controls.Add(this.LblKartenumberCur);
            this.TabPage3.Controls.Add(this.Label22);
            this.TabPage3.Controls.Add(this.Label20);
            this.TabPage3.Controls.Add(this.Label10);
            this.TabPage3.Controls.Add(this.LabelEx3);
            this.TabPage3.Controls.Add(this.LblPetname2);
            this.TabPage3.Controls.Add(this.LblCustname2);
            this.TabPage3.Controls.Add(this.Label19);
            this.TabPage3.Controls.Add(this.Label23);
            this.TabPage3.Controls.Add(this.Label24);
            this.TabPage3.Controls.Add(this.LblKartenumber2);
            this.TabPage3.Controls.Add(this.Label8);
            this.TabPage3.Controls.Add(this.LblAddress2Dest);
            this.TabPage3.Controls.Add(this.LblCustname2Dest);
            this.TabPage3.Controls.Add(this.LblCapAddress2New);
            this.TabPage3.Controls.Add(this.LblCapCustname2New);
            this.TabPage3.Name = "TabPage3";
            this.TabPage3.Text = "移行";
            this.TabPage3.TabIndex = 15;
            //
            // LblWarnMove
            //
            this.LblWarnMove.Location = new System.Drawing.Point(6, 6);
            this.LblWarnMove.Size = new System.Drawing.Size(120, 23);
            this.LblWarnMove.Name = "LblWarnMove";
            this.LblWarnMove.Text = "";
            this.LblWarnMove.TabIndex = 16;
            //
            // Label21
            //
            this.Label21.Location = new System.Drawing.Point(132, 6);
            this.Label21.Size = new System.Drawing.Size(120, 23);
            this.Label21.Name = "Label21";
            this.Label21.Text = "";
            this.Label21.TabIndex = 17;
            //
            // tbx_karte_no_new
            //
            this.tbx_karte_no_new.Location = new System.Drawing.Point(258, 6);
            this.tbx_karte_no_new.Size = new System.Drawing.Size(120, 23);
            this.tbx_karte_no_new.Name = "tbx_karte_no_new";
            this.tbx_karte_no_new.TabIndex = 18;
            //
            // LblKartenumberCur
            //
            this.LblKartenumberCur.Location = new System.Drawing.Point(384, 6);
            this.LblKartenumberCur.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumberCur.Name = "LblKartenumberCur";
            this.LblKartenumberCur.Text = "";
            this.LblKartenumberCur.TabIndex = 19;
            //
            // Label22
            //
            this.Label22.Location = new System.Drawing.Point(6, 35);
            this.Label22.Size = new System.Drawing.Size(120, 23);
            this.Label22.Name = "Label22";
            this.Label22.Text = "";
            this.Label22.TabIndex = 20;
            //
            // Label20
            //
            this.Label20.Location = new System.Drawing.Point(132, 35);
            this.Label20.Size = new System.Drawing.Size(120, 23);
            this.Label20.Name = "Label20";
            this.Label20.Text = "";
            this.Label20.TabIndex = 21;
            //
            // Label10
            //
            this.Label10.Location = new System.Drawing.Point(258, 35);
            this.Label10.Size = new System.Drawing.Size(120, 23);
            this.Label10.Name = "Label10";
            this.Label10.Text = "";
            this.Label10.TabIndex = 22;
            //
            // LabelEx3
            //
            this.LabelEx3.Location = new System.Drawing.Point(384, 35);
            this.LabelEx3.Size = new System.Drawing.Size(120, 23);
            this.LabelEx3.Name = "LabelEx3";
            this.LabelEx3.Text = "";
            this.LabelEx3.TabIndex = 23;
            //
            // TabPage5
            //
            this.TabPage5.Controls.Add(this.LblPetname4);
            this.TabPage5.Controls.Add(this.LblCustname4);
            this.TabPage5.Controls.Add(this.Label13);
            this.TabPage5.Controls.Add(this.Label16);
            this.TabPage5.Controls.Add(this.Label17);
            this.TabPage5.Controls.Add(this.LblKartenumber4);
            this.TabPage5.Controls.Add(this.LblWarnSplit);
            this.TabPage5.Controls.Add(this.Label29);
            this.TabPage5.Controls.Add(this.tbx_custnumber_new);
            this.TabPage5.Controls.Add(this.LblCustnumber4);
            this.TabPage5.Controls.Add(this.Label33);
            this.TabPage5.Name = "TabPage5";
            this.TabPage5.Text = "分割";
            this.TabPage5.TabIndex = 24;
            //
            // TabPage4
            //
            this.TabPage4.Controls.Add(this.LblTitleMove);
            this.TabPage4.Controls.Add(this.LabelEx4);
            this.TabPage4.Controls.Add(this.LblPetname3);
            this.TabPage4.Controls.Add(this.LblCustname3);
            this.TabPage4.Controls.Add(this.Label18);
            this.TabPage4.Controls.Add(this.Label26);
            this.TabPage4.Controls.Add(this.Label27);
            this.TabPage4.Controls.Add(this.LblKartenumber3);
            this.TabPage4.Controls.Add(this.Label32);
            this.TabPage4.Controls.Add(this.LblCustname3New);
            this.TabPage4.Controls.Add(this.Label31);
            this.TabPage4.Controls.Add(this.LblKartenumber3New);
            this.TabPage4.Name = "TabPage4";
            this.TabPage4.Text = "移行の確認";
            this.TabPage4.TabIndex = 25;
            //
            // LblTitleMove
            //
            this.LblTitleMove.Location = new System.Drawing.Point(6, 6);
            this.LblTitleMove.Size = new System.Drawing.Size(120, 23);
            this.LblTitleMove.Name = "LblTitleMove";
            this.LblTitleMove.Text = "";
            this.LblTitleMove.TabIndex = 26;
            //
            // LabelEx4
            //
            this.LabelEx4.Location = new System.Drawing.Point(132, 6);
            this.LabelEx4.Size = new System.Drawing.Size(120, 23);
            this.LabelEx4.Name = "LabelEx4";
            this.LabelEx4.Text = "";
            this.LabelEx4.TabIndex = 27;
            //
            // pnl_systembutton
            //
            this.pnl_systembutton.Controls.Add(this.BtnOk);
            this.pnl_systembutton.Controls.Add(this.btn_cancel);
            this.pnl_systembutton.Location = new System.Drawing.Point(614, 6);
            this.pnl_systembutton.Size = new System.Drawing.Size(224, 48);
            this.pnl_systembutton.Name = "pnl_systembutton";
            this.pnl_systembutton.TabIndex = 28;
            //
            // BtnOk
            //
            this.BtnOk.Location = new System.Drawing.Point(6, 6);
            this.BtnOk.Size = new System.Drawing.Size(100, 30);
            this.BtnOk.Name = "BtnOk";
            this.BtnOk.Text = "実行";
            this.BtnOk.UseVisualStyleBackColor = true;
            this.BtnOk.TabIndex = 29;
            //
            // btn_cancel
            //
            this.btn_cancel.Location = new System.Drawing.Point(112, 6);
            this.btn_cancel.Size = new System.Drawing.Size(100, 30);
            this.btn_cancel.Name = "btn_cancel";
            this.btn_cancel.Text = "キャンセル";
            this.btn_cancel.UseVisualStyleBackColor = true;
            this.btn_cancel.TabIndex = 30;
            //
            // LblPetname0
            //
            this.LblPetname0.Location = new System.Drawing.Point(132, 71);
            this.LblPetname0.Size = new System.Drawing.Size(120, 23);
            this.LblPetname0.Name = "LblPetname0";
            this.LblPetname0.Text = "";
            this.LblPetname0.TabIndex = 31;
            //
            // Label4
            //
            this.Label4.Location = new System.Drawing.Point(258, 71);
            this.Label4.Size = new System.Drawing.Size(120, 23);
            this.Label4.Name = "Label4";
            this.Label4.Text = "";
            this.Label4.TabIndex = 32;
            //
            // Label9
            //
            this.Label9.Location = new System.Drawing.Point(384, 71);
            this.Label9.Size = new System.Drawing.Size(120, 23);
            this.Label9.Name = "Label9";
            this.Label9.Text = "";
            this.Label9.TabIndex = 33;
            //
            // btn_split
            //
            this.btn_split.Location = new System.Drawing.Point(6, 100);
            this.btn_split.Size = new System.Drawing.Size(100, 30);
            this.btn_split.Name = "btn_split";
            this.btn_split.Text = "分割";
            this.btn_split.UseVisualStyleBackColor = true;
            this.btn_split.TabIndex = 34;
            //
            // LblPetname1
            //
            this.LblPetname1.Location = new System.Drawing.Point(258, 6);
            this.LblPetname1.Size = new System.Drawing.Size(120, 23);
            this.LblPetname1.Name = "LblPetname1";
            this.LblPetname1.Text = "";
            this.LblPetname1.TabIndex = 35;
            //
            // LblCustname1
            //
            this.LblCustname1.Location = new System.Drawing.Point(384, 6);
            this.LblCustname1.Size = new System.Drawing.Size(120, 23);
            this.LblCustname1.Name = "LblCustname1";
            this.LblCustname1.Text = "";
            this.LblCustname1.TabIndex = 36;
            //
            // Label11
            //
            this.Label11.Location = new System.Drawing.Point(6, 35);
            this.Label11.Size = new System.Drawing.Size(120, 23);
            this.Label11.Name = "Label11";
            this.Label11.Text = "";
            this.Label11.TabIndex = 37;
            //
            // Label14
            //
            this.Label14.Location = new System.Drawing.Point(132, 35);
            this.Label14.Size = new System.Drawing.Size(120, 23);
            this.Label14.Name = "Label14";
            this.Label14.Text = "";
            this.Label14.TabIndex = 38;
            //
            // Label15
            //
            this.Label15.Location = new System.Drawing.Point(258, 35);
            this.Label15.Size = new System.Drawing.Size(120, 23);
            this.Label15.Name = "Label15";
            this.Label15.Text = "";
            this.Label15.TabIndex = 39;
            //
            // LblKartenumber1
            //
            this.LblKartenumber1.Location = new System.Drawing.Point(384, 35);
            this.LblKartenumber1.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber1.Name = "LblKartenumber1";
            this.LblKartenumber1.Text = "";
            this.LblKartenumber1.TabIndex = 40;
            //
            // LblPetname2
            //
            this.LblPetname2.Location = new System.Drawing.Point(6, 64);
            this.LblPetname2.Size = new System.Drawing.Size(120, 23);
            this.LblPetname2.Name = "LblPetname2";
            this.LblPetname2.Text = "";
            this.LblPetname2.TabIndex = 41;
            //
            // LblCustname2
            //
            this.LblCustname2.Location = new System.Drawing.Point(132, 64);
            this.LblCustname2.Size = new System.Drawing.Size(120, 23);
            this.LblCustname2.Name = "LblCustname2";
            this.LblCustname2.Text = "";
            this.LblCustname2.TabIndex = 42;
            //
            // Label19
            //
            this.Label19.Location = new System.Drawing.Point(258, 64);
            this.Label19.Size = new System.Drawing.Size(120, 23);
            this.Label19.Name = "Label19";
            this.Label19.Text = "";
            this.Label19.TabIndex = 43;
            //
            // Label23
            //
            this.Label23.Location = new System.Drawing.Point(384, 64);
            this.Label23.Size = new System.Drawing.Size(120, 23);
            this.Label23.Name = "Label23";
            this.Label23.Text = "";
            this.Label23.TabIndex = 44;
            //
            // Label24
            //
            this.Label24.Location = new System.Drawing.Point(6, 93);
            this.Label24.Size = new System.Drawing.Size(120, 23);
            this.Label24.Name = "Label24";
            this.Label24.Text = "";
            this.Label24.TabIndex = 45;
            //
            // LblKartenumber2
            //
            this.LblKartenumber2.Location = new System.Drawing.Point(132, 93);
            this.LblKartenumber2.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber2.Name = "LblKartenumber2";
            this.LblKartenumber2.Text = "";
            this.LblKartenumber2.TabIndex = 46;
            //
            // TabPage6
            //
            this.TabPage6.Controls.Add(this.Label34);
            this.TabPage6.Controls.Add(this.Label35);
            this.TabPage6.Controls.Add(this.LabelEx5);
            this.TabPage6.Controls.Add(this.LblPetname5);
            this.TabPage6.Controls.Add(this.Label37);
            this.TabPage6.Controls.Add(this.LblCustnameNewSplit);
            this.TabPage6.Controls.Add(this.LblCustname5);
            this.TabPage6.Controls.Add(this.Label40);
            this.TabPage6.Controls.Add(this.Label41);
            this.TabPage6.Controls.Add(this.Label42);
            this.TabPage6.Controls.Add(this.Label43);
            this.TabPage6.Controls.Add(this.LblKartenumberNewSplit);
            this.TabPage6.Controls.Add(this.LblKartenumber5);
            this.TabPage6.Controls.Add(this.LblTitleSplit);
            this.TabPage6.Controls.Add(this.LabelEx6);
            this.TabPage6.Name = "TabPage6";
            this.TabPage6.Text = "分割の確認";
            this.TabPage6.TabIndex = 47;
            //
            // LblPetname3
            //
            this.LblPetname3.Location = new System.Drawing.Point(258, 6);
            this.LblPetname3.Size = new System.Drawing.Size(120, 23);
            this.LblPetname3.Name = "LblPetname3";
            this.LblPetname3.Text = "";
            this.LblPetname3.TabIndex = 48;
            //
            // LblCustname3
            //
            this.LblCustname3.Location = new System.Drawing.Point(384, 6);
            this.LblCustname3.Size = new System.Drawing.Size(120, 23);
            this.LblCustname3.Name = "LblCustname3";
            this.LblCustname3.Text = "";
            this.LblCustname3.TabIndex = 49;
            //
            // Label18
            //
            this.Label18.Location = new System.Drawing.Point(6, 35);
            this.Label18.Size = new System.Drawing.Size(120, 23);
            this.Label18.Name = "Label18";
            this.Label18.Text = "";
            this.Label18.TabIndex = 50;
            //
            // Label26
            //
            this.Label26.Location = new System.Drawing.Point(132, 35);
            this.Label26.Size = new System.Drawing.Size(120, 23);
            this.Label26.Name = "Label26";
            this.Label26.Text = "";
            this.Label26.TabIndex = 51;
            //
            // Label27
            //
            this.Label27.Location = new System.Drawing.Point(258, 35);
            this.Label27.Size = new System.Drawing.Size(120, 23);
            this.Label27.Name = "Label27";
            this.Label27.Text = "";
            this.Label27.TabIndex = 52;
            //
            // LblKartenumber3
            //
            this.LblKartenumber3.Location = new System.Drawing.Point(384, 35);
            this.LblKartenumber3.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber3.Name = "LblKartenumber3";
            this.LblKartenumber3.Text = "";
            this.LblKartenumber3.TabIndex = 53;
            //
            // Label32
            //
            this.Label32.Location = new System.Drawing.Point(6, 64);
            this.Label32.Size = new System.Drawing.Size(120, 23);
            this.Label32.Name = "Label32";
            this.Label32.Text = "";
            this.Label32.TabIndex = 54;
            //
            // LblCustname3New
            //
            this.LblCustname3New.Location = new System.Drawing.Point(132, 64);
            this.LblCustname3New.Size = new System.Drawing.Size(120, 23);
            this.LblCustname3New.Name = "LblCustname3New";
            this.LblCustname3New.Text = "";
            this.LblCustname3New.TabIndex = 55;
            //
            // Label31
            //
            this.Label31.Location = new System.Drawing.Point(258, 64);
            this.Label31.Size = new System.Drawing.Size(120, 23);
            this.Label31.Name = "Label31";
            this.Label31.Text = "";
            this.Label31.TabIndex = 56;
            //
            // LblKartenumber3New
            //
            this.LblKartenumber3New.Location = new System.Drawing.Point(384, 64);
            this.LblKartenumber3New.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber3New.Name = "LblKartenumber3New";
            this.LblKartenumber3New.Text = "";
            this.LblKartenumber3New.TabIndex = 57;
            //
            // LblPetname4
            //
            this.LblPetname4.Location = new System.Drawing.Point(6, 6);
            this.LblPetname4.Size = new System.Drawing.Size(120, 23);
            this.LblPetname4.Name = "LblPetname4";
            this.LblPetname4.Text = "";
            this.LblPetname4.TabIndex = 58;
            //
            // LblCustname4
            //
            this.LblCustname4.Location = new System.Drawing.Point(132, 6);
            this.LblCustname4.Size = new System.Drawing.Size(120, 23);
            this.LblCustname4.Name = "LblCustname4";
            this.LblCustname4.Text = "";
            this.LblCustname4.TabIndex = 59;
            //
            // Label13
            //
            this.Label13.Location = new System.Drawing.Point(258, 6);
            this.Label13.Size = new System.Drawing.Size(120, 23);
            this.Label13.Name = "Label13";
            this.Label13.Text = "";
            this.Label13.TabIndex = 60;
            //
            // Label16
            //
            this.Label16.Location = new System.Drawing.Point(384, 6);
            this.Label16.Size = new System.Drawing.Size(120, 23);
            this.Label16.Name = "Label16";
            this.Label16.Text = "";
            this.Label16.TabIndex = 61;
            //
            // Label17
            //
            this.Label17.Location = new System.Drawing.Point(6, 35);
            this.Label17.Size = new System.Drawing.Size(120, 23);
            this.Label17.Name = "Label17";
            this.Label17.Text = "";
            this.Label17.TabIndex = 62;
            //
            // LblKartenumber4
            //
            this.LblKartenumber4.Location = new System.Drawing.Point(132, 35);
            this.LblKartenumber4.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber4.Name = "LblKartenumber4";
            this.LblKartenumber4.Text = "";
            this.LblKartenumber4.TabIndex = 63;
            //
            // LblWarnSplit
            //
            this.LblWarnSplit.Location = new System.Drawing.Point(258, 35);
            this.LblWarnSplit.Size = new System.Drawing.Size(120, 23);
            this.LblWarnSplit.Name = "LblWarnSplit";
            this.LblWarnSplit.Text = "";
            this.LblWarnSplit.TabIndex = 64;
            //
            // Label29
            //
            this.Label29.Location = new System.Drawing.Point(384, 35);
            this.Label29.Size = new System.Drawing.Size(120, 23);
            this.Label29.Name = "Label29";
            this.Label29.Text = "";
            this.Label29.TabIndex = 65;
            //
            // tbx_custnumber_new
            //
            this.tbx_custnumber_new.Location = new System.Drawing.Point(6, 64);
            this.tbx_custnumber_new.Size = new System.Drawing.Size(120, 23);
            this.tbx_custnumber_new.Name = "tbx_custnumber_new";
            this.tbx_custnumber_new.TabIndex = 66;
            //
            // LblCustnumber4
            //
            this.LblCustnumber4.Location = new System.Drawing.Point(132, 64);
            this.LblCustnumber4.Size = new System.Drawing.Size(120, 23);
            this.LblCustnumber4.Name = "LblCustnumber4";
            this.LblCustnumber4.Text = "";
            this.LblCustnumber4.TabIndex = 67;
            //
            // Label33
            //
            this.Label33.Location = new System.Drawing.Point(258, 64);
            this.Label33.Size = new System.Drawing.Size(120, 23);
            this.Label33.Name = "Label33";
            this.Label33.Text = "";
            this.Label33.TabIndex = 68;
            //
            // Label34
            //
            this.Label34.Location = new System.Drawing.Point(6, 6);
            this.Label34.Size = new System.Drawing.Size(120, 23);
            this.Label34.Name = "Label34";
            this.Label34.Text = "";
            this.Label34.TabIndex = 69;
            //
            // Label35
            //
            this.Label35.Location = new System.Drawing.Point(132, 6);
            this.Label35.Size = new System.Drawing.Size(120, 23);
            this.Label35.Name = "Label35";
            this.Label35.Text = "";
            this.Label35.TabIndex = 70;
            //
            // LabelEx5
            //
            this.LabelEx5.Location = new System.Drawing.Point(258, 6);
            this.LabelEx5.Size = new System.Drawing.Size(120, 23);
            this.LabelEx5.Name = "LabelEx5";
            this.LabelEx5.Text = "";
            this.LabelEx5.TabIndex = 71;
            //
            // LblPetname5
            //
            this.LblPetname5.Location = new System.Drawing.Point(384, 6);
            this.LblPetname5.Size = new System.Drawing.Size(120, 23);
            this.LblPetname5.Name = "LblPetname5";
            this.LblPetname5.Text = "";
            this.LblPetname5.TabIndex = 72;
            //
            // Label37
            //
            this.Label37.Location = new System.Drawing.Point(6, 35);
            this.Label37.Size = new System.Drawing.Size(120, 23);
            this.Label37.Name = "Label37";
            this.Label37.Text = "";
            this.Label37.TabIndex = 73;
            //
            // LblCustnameNewSplit
            //
            this.LblCustnameNewSplit.Location = new System.Drawing.Point(132, 35);
            this.LblCustnameNewSplit.Size = new System.Drawing.Size(120, 23);
            this.LblCustnameNewSplit.Name = "LblCustnameNewSplit";
            this.LblCustnameNewSplit.Text = "";
            this.LblCustnameNewSplit.TabIndex = 74;
            //
            // LblCustname5
            //
            this.LblCustname5.Location = new System.Drawing.Point(258, 35);
            this.LblCustname5.Size = new System.Drawing.Size(120, 23);
            this.LblCustname5.Name = "LblCustname5";
            this.LblCustname5.Text = "";
            this.LblCustname5.TabIndex = 75;
            //
            // Label40
            //
            this.Label40.Location = new System.Drawing.Point(384, 35);
            this.Label40.Size = new System.Drawing.Size(120, 23);
            this.Label40.Name = "Label40";
            this.Label40.Text = "";
            this.Label40.TabIndex = 76;
            //
            // Label41
            //
            this.Label41.Location = new System.Drawing.Point(6, 64);
            this.Label41.Size = new System.Drawing.Size(120, 23);
            this.Label41.Name = "Label41";
            this.Label41.Text = "";
            this.Label41.TabIndex = 77;
            //
            // Label42
            //
            this.Label42.Location = new System.Drawing.Point(132, 64);
            this.Label42.Size = new System.Drawing.Size(120, 23);
            this.Label42.Name = "Label42";
            this.Label42.Text = "";
            this.Label42.TabIndex = 78;
            //
            // Label43
            //
            this.Label43.Location = new System.Drawing.Point(258, 64);
            this.Label43.Size = new System.Drawing.Size(120, 23);
            this.Label43.Name = "Label43";
            this.Label43.Text = "";
            this.Label43.TabIndex = 79;
            //
            // LblKartenumberNewSplit
            //
            this.LblKartenumberNewSplit.Location = new System.Drawing.Point(384, 64);
            this.LblKartenumberNewSplit.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumberNewSplit.Name = "LblKartenumberNewSplit";
            this.LblKartenumberNewSplit.Text = "";
            this.LblKartenumberNewSplit.TabIndex = 80;
            //
            // LblKartenumber5
            //
            this.LblKartenumber5.Location = new System.Drawing.Point(6, 93);
            this.LblKartenumber5.Size = new System.Drawing.Size(120, 23);
            this.LblKartenumber5.Name = "LblKartenumber5";
            this.LblKartenumber5.Text = "";
            this.LblKartenumber5.TabIndex = 81;
            //
            // LblTitleSplit
            //
            this.LblTitleSplit.Location = new System.Drawing.Point(132, 93);
            this.LblTitleSplit.Size = new System.Drawing.Size(120, 23);
            this.LblTitleSplit.Name = "LblTitleSplit";
            this.LblTitleSplit.Text = "";
            this.LblTitleSplit.TabIndex = 82;
            //
            // LabelEx6
            //
            this.LabelEx6.Location = new System.Drawing.Point(258, 93);
            this.LabelEx6.Size = new System.Drawing.Size(120, 23);
            this.LabelEx6.Name = "LabelEx6";
            this.LabelEx6.Text = "";
            this.LabelEx6.TabIndex = 83;
            //
            // Label8
            //
            this.Label8.Location = new System.Drawing.Point(258, 93);
            this.Label8.Size = new System.Drawing.Size(120, 23);
            this.Label8.Name = "Label8";
            this.Label8.Text = "";
            this.Label8.TabIndex = 84;
            //
            // LblAddress2Dest
            //
            this.LblAddress2Dest.Location = new System.Drawing.Point(384, 93);
            this.LblAddress2Dest.Size = new System.Drawing.Size(120, 23);
            this.LblAddress2Dest.Name = "LblAddress2Dest";
            this.LblAddress2Dest.Text = "";
            this.LblAddress2Dest.TabIndex = 85;
            //
            // LblCustname2Dest
            //
            this.LblCustname2Dest.Location = new System.Drawing.Point(6, 122);
            this.LblCustname2Dest.Size = new System.Drawing.Size(120, 23);
            this.LblCustname2Dest.Name = "LblCustname2Dest";
            this.LblCustname2Dest.Text = "";
            this.LblCustname2Dest.TabIndex = 86;
            //
            // LblCapAddress2New
            //
            this.LblCapAddress2New.Location = new System.Drawing.Point(132, 122);
            this.LblCapAddress2New.Size = new System.Drawing.Size(120, 23);
            this.LblCapAddress2New.Name = "LblCapAddress2New";
            this.LblCapAddress2New.Text = "";
            this.LblCapAddress2New.TabIndex = 87;
            //
            // LblCapCustname2New
            //
            this.LblCapCustname2New.Location = new System.Drawing.Point(258, 122);
            this.LblCapCustname2New.Size = new System.Drawing.Size(120, 23);
            this.LblCapCustname2New.Name = "LblCapCustname2New";
            this.LblCapCustname2New.Text = "";
            this.LblCapCustname2New.TabIndex = 88;
            //
            // LblWarnExistSpec
            //
            this.LblWarnExistSpec.Location = new System.Drawing.Point(112, 100);
            this.LblWarnExistSpec.Size = new System.Drawing.Size(120, 23);
            this.LblWarnExistSpec.Name = "LblWarnExistSpec";
            this.LblWarnExistSpec.Text = "";
            this.LblWarnExistSpec.TabIndex = 89;
            //
            // C1SizerLight1
            //
            //
            // DialogPetExcludeMove
            //
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.ClientSize = new System.Drawing.Size(976, 242);
            this.Controls.Add(this.TabControl1);
            this.Controls.Add(this.pnl_systembutton);
            this.Name = "DialogPetExcludeMove";
            this.Text = "ペットの除外・移行・分割";
            this.TabControl1.ResumeLayout(false);
            this.TabPage1.ResumeLayout(false);
            this.TabPage2.ResumeLayout(false);
            this.TabPage3.ResumeLayout(false);
            this.TabPage5.ResumeLayout(false);
            this.TabPage4.ResumeLayout(false);
            this.pnl_systembutton.ResumeLayout(false);
            this.TabPage6.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        private void PictureFrame_Load(object sender, EventArgs e)
        {
            // KeyPreview lets the form's KeyDown see Escape even while a text box has focus.
            this.KeyPreview = true;
            this.KeyDown += this.DialogPetExcludeMove_KeyDown;
            // Every page shows the same pet name, so all six labels get source.c.
            foreach (Label label in new Label[] { this.LblPetname0, this.LblPetname1, this.LblPetname2, this.LblPetname3, this.LblPetname4, this.LblPetname5 })
            {
                label.Text = this.source.c;
            }
            foreach (Label label in new Label[] { this.LblKartenumber0, this.LblKartenumber1, this.LblKartenumber2, this.LblKartenumber3, this.LblKartenumber4, this.LblKartenumber5, this.LblKartenumberCur })
            {
                label.Text = this.sourcecustomercode_pad;
            }
            this.LblWarnMove.Visible = false;
            this.LblWarnSplit.Visible = false;
            // OK stays disabled until a choice button or a destination check enables it.
            this.BtnOk.Enabled = false;
        }

        // 文字の大きさを画面の倍率に合わせる
        private void FontSetting()
        {
            foreach (Control control in new Control[] { this.TabControl1, this.pnl_systembutton })
            {
                // Children that set no font of their own take their container's font, so scaling
                // the two containers scales the dialog; for example, 9 pt with APPSIZE 1.5 becomes
                // 13.5 pt.
                control.Font = new Font(control.Font.FontFamily, control.Font.Size * MDIParentStart.APPSIZE, control.Font.Style);
            }
        }

        // このペットに会計の明細があれば知らせる（移行・分割すると明細も移る）
        private void PrecheckHaveDestinationConnected()
        {
            int count = 0;
            try
            {
                using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    SqlCommand command = new SqlCommand("SELECT COUNT(*) FROM " + global::w.ac.TBL_SPEC + " WHERE " + global::g.kk.ypz() + " = @pet", connection);
                    command.Parameters.AddWithValue("@pet", this.source.w);
                    connection.Open();
                    count = Conversions.ToInteger(command.ExecuteScalar());
                }
            }
            catch (Exception ex)
            {
                // On any failure count stays 0, so the statement warning stays hidden.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            this.LblWarnExistSpec.Visible = count > 0;
        }

        private void ShowTab(int index)
        {
            // flag_acceptdest is true only while this SelectedIndex change runs its synchronous
            // tab events, and false again afterwards.
            this.flag_acceptdest = true;
            this.TabControl1.SelectedIndex = index;
            this.flag_acceptdest = false;
        }

        private void btn_exclude_Click(object sender, EventArgs e)
        {
            this.ShowTab(TAB_EXCLUDE);
            this.BtnOk.Enabled = true;
        }

        private void btn_move_Click(object sender, EventArgs e)
        {
            this.ShowTab(TAB_MOVE);
            // OK repeats the last CheckMoveDestination result, so returning to this page keeps an
            // earlier valid destination.
            this.BtnOk.Enabled = this.is_move_allow;
            this.tbx_karte_no_new.Focus();
        }

        private void btn_split_Click(object sender, EventArgs e)
        {
            this.ShowTab(TAB_SPLIT);
            this.BtnOk.Enabled = this.is_split_allow;
            this.tbx_custnumber_new.Focus();
        }

        // OK：選んだ処理を確定する
        private void btn_ok_Click(object sender, EventArgs e)
        {
            // A disallowed move or split, or any other page, returns without a DialogResult, so
            // the dialog stays open.
            int tab = this.TabControl1.SelectedIndex;
            if (tab == TAB_EXCLUDE)
            {
                this.is_exclude = true;
            }
            else if (tab == TAB_MOVE)
            {
                if (!this.is_move_allow)
                {
                    return;
                }
                // karte_no_movedest is only set when CheckMoveDestination found the customer,
                // which is_move_allow guarantees here.
                this.move_pet(this.sourcecustomercode_pad, this.karte_no_movedest);
                this.is_move = true;
            }
            else if (tab == TAB_SPLIT)
            {
                if (!this.is_split_allow)
                {
                    return;
                }
                this.split_pet();
            }
            else
            {
                return;
            }
            this.DialogResult = DialogResult.OK;
        }

        private void DialogPetExcludeMove_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Escape)
            {
                e.Handled = true;
                this.btn_cancel_Click(sender, EventArgs.Empty);
            }
        }

        // 移行先のカルテ番号：顧客番号の顧客を探す
        private void CheckMoveDestination()
        {
            string karteNo = this.tbx_karte_no_new.Text.Trim();
            // Split always returns at least one piece. For example, "123-2" gives "123"; "-2"
            // gives "", which is rejected; "123" has no dash and is rejected below.
            string custNo = karteNo.Split('-')[0];
            // The result and both destination labels are reset first, so a failed lookup never
            // leaves an older customer shown.
            this.is_move_allow = false;
            this.LblCustname2Dest.Text = "";
            this.LblAddress2Dest.Text = "";
            // The destination must have a non-empty customer number before a dash and must differ
            // from the pet's own customer.
            if (custNo.Length > 0 && karteNo.Contains("-") && custNo != this.sourcecustomercode)
            {
                DataTable table = new DataTable();
                using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
                {
                    SqlCommand command = new SqlCommand("SELECT " + global::g.kk.abrv() + ", " + global::g.kk.zqk() + ", " + global::g.kk.zql() + ", " + global::g.kk.aauj() + " FROM " + global::w.ac.TBL_CUSTDATA + " WHERE " + global::g.kk.aauf() + " = @no", connection);
                    command.Parameters.AddWithValue("@no", custNo);
                    connection.Open();
                    table.Load(command.ExecuteReader());
                }
                if (table.Rows.Count > 0)
                {
                    // Only the first matching row is used: column 0 is kept as
                    // customer_id_movedest, columns 1 and 2 are joined with a space for the name,
                    // and column 3 fills LblAddress2Dest.
                    DataRow row = table.Rows[0];
                    this.customer_id_movedest = Conversions.ToInteger(row[0]);
                    this.custname_movedest = Conversions.ToString(row[1]) + " " + Conversions.ToString(row[2]);
                    this.karte_no_movedest = karteNo;
                    this.LblCustname2Dest.Text = this.custname_movedest;
                    this.LblAddress2Dest.Text = Conversions.ToString(row[3]);
                    this.is_move_allow = true;
                }
            }
            // An empty box hides the warning; it shows only when typed text failed the check.
            this.LblWarnMove.Visible = !this.is_move_allow && karteNo.Length > 0;
            this.BtnOk.Enabled = this.is_move_allow;
        }

        private void tbx_karte_no_new_Leave(object sender, EventArgs e)
        {
            this.CheckMoveDestination();
        }

        private void tbx_karte_no_new_KeyUp(object sender, KeyEventArgs e)
        {
            this.replace_zero_number(sender, e);
        }

        private void tbx_karte_no_new_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                // Enter runs the same check as leaving the box.
                e.Handled = true;
                this.CheckMoveDestination();
            }
        }

        // 分割先の新しい顧客番号：使われていなければよい
        private void tbx_custnumber_new_KeyUp(object sender, KeyEventArgs e)
        {
            this.replace_zero_number(sender, e);
            string custNo = this.tbx_custnumber_new.Text.Trim();
            // For example, "500" is allowed only if ExistsCustNo finds no customer 500; the new
            // card number is then shown as "500-1".
            this.is_split_allow = Versioned.IsNumeric(custNo) && !global::w.EtcFunction.ExistsCustNo(custNo);
            this.customer_no_splitdest = custNo;
            this.LblCustnumber4.Text = custNo;
            this.LblKartenumberNewSplit.Text = custNo + "-1";
            this.LblWarnSplit.Visible = !this.is_split_allow && custNo.Length > 0;
            this.BtnOk.Enabled = this.is_split_allow;
        }

        private void tbx_custnumber_new_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Typed keys other than digits and backspace are dropped.
            if (!char.IsDigit(e.KeyChar) && e.KeyChar != '\b')
            {
                e.Handled = true;
            }
        }
    }
}
