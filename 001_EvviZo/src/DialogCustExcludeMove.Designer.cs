using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using g;
using w;
using EvviZo;
using C1.Win.C1Sizer;

namespace EvviZo
{
    public partial class DialogCustExcludeMove : System.Windows.Forms.Form
	{
		
		//Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}

		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("lbl_title")]
		private Label _lbl_title;
		[AccessedThroughProperty("LabelEx1")]
		private LabelEx _LabelEx1;
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		[AccessedThroughProperty("Label2")]
		private Label _Label2;
		[AccessedThroughProperty("lbl_cust_no_1")]
		private Label _lbl_cust_no_1;
		[AccessedThroughProperty("lbl_custname_1")]
		private Label _lbl_custname_1;
		[AccessedThroughProperty("TabPage2")]
		private TabPage _TabPage2;
		[AccessedThroughProperty("TabPage1")]
		private TabPage _TabPage1;
		[AccessedThroughProperty("btn_exclude")]
		private Button _btn_exclude;
		[AccessedThroughProperty("Label6")]
		private Label _Label6;
		[AccessedThroughProperty("btn_move")]
		private Button _btn_move;
		[AccessedThroughProperty("Label5")]
		private Label _Label5;
		[AccessedThroughProperty("TabControl1")]
		private TabControl _TabControl1;
		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;
		[AccessedThroughProperty("pnl_systembutton")]
		private Panel _pnl_systembutton;
		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;
		[AccessedThroughProperty("lbl_title_del")]
		private Label _lbl_title_del;
		[AccessedThroughProperty("lbl_custname_2")]
		private Label _lbl_custname_2;
		[AccessedThroughProperty("LabelEx2")]
		private LabelEx _LabelEx2;
		[AccessedThroughProperty("Label7")]
		private Label _Label7;
		[AccessedThroughProperty("Label8")]
		private Label _Label8;
		[AccessedThroughProperty("lbl_cust_no_2")]
		private Label _lbl_cust_no_2;
		[AccessedThroughProperty("TabPage3")]
		private TabPage _TabPage3;
		[AccessedThroughProperty("Label10")]
		private Label _Label10;
		[AccessedThroughProperty("lbl_custname_3")]
		private Label _lbl_custname_3;
		[AccessedThroughProperty("LabelEx3")]
		private LabelEx _LabelEx3;
		[AccessedThroughProperty("Label12")]
		private Label _Label12;
		[AccessedThroughProperty("Label13")]
		private Label _Label13;
		[AccessedThroughProperty("lbl_cust_no_3")]
		private Label _lbl_cust_no_3;
		[AccessedThroughProperty("TabPage4")]
		private TabPage _TabPage4;
		[AccessedThroughProperty("lbl_title_move")]
		private Label _lbl_title_move;
		[AccessedThroughProperty("lbl_custname_4")]
		private Label _lbl_custname_4;
		[AccessedThroughProperty("LabelEx4")]
		private LabelEx _LabelEx4;
		[AccessedThroughProperty("Label17")]
		private Label _Label17;
		[AccessedThroughProperty("Label18")]
		private Label _Label18;
		[AccessedThroughProperty("lbl_cust_no_4")]
		private Label _lbl_cust_no_4;
		[AccessedThroughProperty("cbx_imagedel")]
		private CheckBox _cbx_imagedel;
		[AccessedThroughProperty("lbl_warn_duplicate")]
		private Label _lbl_warn_duplicate;
		[AccessedThroughProperty("Label21")]
		private Label _Label21;
		[AccessedThroughProperty("tbx_cust_no_new")]
		private TextBox _tbx_cust_no_new;
		[AccessedThroughProperty("lbl_cust_no_cur")]
		private Label _lbl_cust_no_cur;
		[AccessedThroughProperty("Label22")]
		private Label _Label22;
		[AccessedThroughProperty("Label20")]
		private Label _Label20;
		[AccessedThroughProperty("lbl_imagedel")]
		private Label _lbl_imagedel;
		[AccessedThroughProperty("Label3")]
		private Label _Label3;
		[AccessedThroughProperty("lbl_warn_digit")]
		private Label _lbl_warn_digit;
		[AccessedThroughProperty("Label9")]
		private Label _Label9;
		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;
		[AccessedThroughProperty("Label14")]
		private Label _Label14;
		[AccessedThroughProperty("Label11")]
		private Label _Label11;
		[AccessedThroughProperty("Label15")]
		private Label _Label15;
		[AccessedThroughProperty("Label16")]
		private Label _Label16;
		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;
		[AccessedThroughProperty("GroupBox2")]
		private GroupBox _GroupBox2;
		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;
		[AccessedThroughProperty("Label4")]
		private Label _Label4;
		[AccessedThroughProperty("Label19")]
		private Label _Label19;
		[AccessedThroughProperty("Label23")]
		private Label _Label23;
		[AccessedThroughProperty("lbl_cust_no_4_move")]
		private Label _lbl_cust_no_4_move;
		[AccessedThroughProperty("Label25")]
		private Label _Label25;
		[AccessedThroughProperty("pnl_warn_exclude")]
		private Panel _pnl_warn_exclude;
		[AccessedThroughProperty("pnl_warn_move")]
		private Panel _pnl_warn_move;
		[AccessedThroughProperty("Label24")]
		private Label _Label24;
		[AccessedThroughProperty("Label28")]
		private Label _Label28;
		[AccessedThroughProperty("lbl_warn_exist_spec")]
		private Label _lbl_warn_exist_spec;
		[AccessedThroughProperty("C1SizerLight1")]
		private C1.Win.C1Sizer.C1SizerLight _C1SizerLight1;
		
		//メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
		//Windows フォーム デザイナを使用して変更できます。  
		//コード エディタを使って変更しないでください。
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			lbl_title = new System.Windows.Forms.Label();
			LabelEx1 = new LabelEx();
			Label1 = new System.Windows.Forms.Label();
			Label2 = new System.Windows.Forms.Label();
			lbl_cust_no_1 = new System.Windows.Forms.Label();
			lbl_custname_1 = new System.Windows.Forms.Label();
			TabPage2 = new System.Windows.Forms.TabPage();
			TabPage1 = new System.Windows.Forms.TabPage();
			btn_exclude = new System.Windows.Forms.Button();
			Label6 = new System.Windows.Forms.Label();
			btn_move = new System.Windows.Forms.Button();
			Label5 = new System.Windows.Forms.Label();
			TabControl1 = new System.Windows.Forms.TabControl();
			btn_cancel = new System.Windows.Forms.Button();
			pnl_systembutton = new System.Windows.Forms.Panel();
			btn_ok = new System.Windows.Forms.Button();
			lbl_title_del = new System.Windows.Forms.Label();
			lbl_custname_2 = new System.Windows.Forms.Label();
			LabelEx2 = new LabelEx();
			Label7 = new System.Windows.Forms.Label();
			Label8 = new System.Windows.Forms.Label();
			lbl_cust_no_2 = new System.Windows.Forms.Label();
			TabPage3 = new System.Windows.Forms.TabPage();
			Label10 = new System.Windows.Forms.Label();
			lbl_custname_3 = new System.Windows.Forms.Label();
			LabelEx3 = new LabelEx();
			Label12 = new System.Windows.Forms.Label();
			Label13 = new System.Windows.Forms.Label();
			lbl_cust_no_3 = new System.Windows.Forms.Label();
			TabPage4 = new System.Windows.Forms.TabPage();
			lbl_title_move = new System.Windows.Forms.Label();
			lbl_custname_4 = new System.Windows.Forms.Label();
			LabelEx4 = new LabelEx();
			Label17 = new System.Windows.Forms.Label();
			Label18 = new System.Windows.Forms.Label();
			lbl_cust_no_4 = new System.Windows.Forms.Label();
			cbx_imagedel = new System.Windows.Forms.CheckBox();
			lbl_warn_duplicate = new System.Windows.Forms.Label();
			Label21 = new System.Windows.Forms.Label();
			tbx_cust_no_new = new System.Windows.Forms.TextBox();
			lbl_cust_no_cur = new System.Windows.Forms.Label();
			Label22 = new System.Windows.Forms.Label();
			Label20 = new System.Windows.Forms.Label();
			lbl_imagedel = new System.Windows.Forms.Label();
			Label3 = new System.Windows.Forms.Label();
			lbl_warn_digit = new System.Windows.Forms.Label();
			Label9 = new System.Windows.Forms.Label();
			Panel1 = new System.Windows.Forms.Panel();
			Label14 = new System.Windows.Forms.Label();
			Label11 = new System.Windows.Forms.Label();
			Label15 = new System.Windows.Forms.Label();
			Label16 = new System.Windows.Forms.Label();
			GroupBox1 = new System.Windows.Forms.GroupBox();
			GroupBox2 = new System.Windows.Forms.GroupBox();
			Panel2 = new System.Windows.Forms.Panel();
			Label4 = new System.Windows.Forms.Label();
			Label19 = new System.Windows.Forms.Label();
			Label23 = new System.Windows.Forms.Label();
			lbl_cust_no_4_move = new System.Windows.Forms.Label();
			Label25 = new System.Windows.Forms.Label();
			pnl_warn_exclude = new System.Windows.Forms.Panel();
			pnl_warn_move = new System.Windows.Forms.Panel();
			Label24 = new System.Windows.Forms.Label();
			Label28 = new System.Windows.Forms.Label();
			lbl_warn_exist_spec = new System.Windows.Forms.Label();
			C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight();
			TabPage2.SuspendLayout();
			TabPage1.SuspendLayout();
			TabControl1.SuspendLayout();
			pnl_systembutton.SuspendLayout();
			TabPage3.SuspendLayout();
			TabPage4.SuspendLayout();
			Panel1.SuspendLayout();
			((global::System.ComponentModel.ISupportInitialize)C1SizerLight1).BeginInit();
			SuspendLayout();
			//
			//lbl_title
			//
			lbl_title.BackColor = System.Drawing.Color.FromArgb(248, 174, 174);
			lbl_title.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_title.ForeColor = System.Drawing.SystemColors.HotTrack;
			lbl_title.Location = new System.Drawing.Point(128, 120);
			lbl_title.Name = "lbl_title";
			lbl_title.Size = new System.Drawing.Size(656, 48);
			lbl_title.TabIndex = 2;
			lbl_title.Text = "　除外対象顧客：000000－0";
			lbl_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//LabelEx1
			//
			LabelEx1.BackColor = System.Drawing.Color.FromArgb(233, 233, 255);
			LabelEx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			LabelEx1.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			LabelEx1.ForeColor = System.Drawing.SystemColors.HotTrack;
			LabelEx1.Location = new System.Drawing.Point(4, 380);
			LabelEx1.Name = "LabelEx1";
			LabelEx1.Size = new System.Drawing.Size(816, 56);
			LabelEx1.TabIndex = 3;
			LabelEx1.Text = "除外中にできる事";
			LabelEx1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label1
			//
			Label1.BackColor = System.Drawing.Color.FromArgb(233, 233, 255);
			Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label1.Location = new System.Drawing.Point(4, 416);
			Label1.Name = "Label1";
			Label1.Size = new System.Drawing.Size(816, 40);
			Label1.TabIndex = 4;
			//
			//Label2
			//
			Label2.Location = new System.Drawing.Point(12, 424);
			Label2.Name = "Label2";
			Label2.Size = new System.Drawing.Size(520, 24);
			Label2.TabIndex = 5;
			Label2.Text = "・検索を行っても同顧客が検索される事は無くなり、追加登録できるようになります。";
			//
			//lbl_cust_no_1
			//
			lbl_cust_no_1.Location = new System.Drawing.Point(-78, 0);
			lbl_cust_no_1.Name = "lbl_cust_no_1";
			lbl_cust_no_1.Size = new System.Drawing.Size(64, 24);
			lbl_cust_no_1.TabIndex = 0;
			lbl_cust_no_1.Text = "000000";
			lbl_cust_no_1.Visible = false;
			//
			//lbl_custname_1
			//
			lbl_custname_1.Location = new System.Drawing.Point(-174, 0);
			lbl_custname_1.Name = "lbl_custname_1";
			lbl_custname_1.Size = new System.Drawing.Size(68, 24);
			lbl_custname_1.TabIndex = 1;
			lbl_custname_1.Text = "山田花子";
			lbl_custname_1.Visible = false;
			//
			//TabPage2
			//
			TabPage2.Controls.Add(Label2);
			TabPage2.Controls.Add(Label1);
			TabPage2.Controls.Add(lbl_cust_no_1);
			TabPage2.Controls.Add(lbl_custname_1);
			TabPage2.Controls.Add(LabelEx1);
			TabPage2.Controls.Add(lbl_title);
			TabPage2.Location = new System.Drawing.Point(4, 4);
			TabPage2.Name = "TabPage2";
			TabPage2.Size = new System.Drawing.Size(816, 456);
			TabPage2.TabIndex = 1;
			TabPage2.ToolTipText = "[F9]";
			//
			//TabPage1
			//
			TabPage1.Controls.Add(btn_exclude);
			TabPage1.Controls.Add(Label6);
			TabPage1.Controls.Add(btn_move);
			TabPage1.Controls.Add(Label5);
			TabPage1.Location = new System.Drawing.Point(4, 4);
			TabPage1.Name = "TabPage1";
			TabPage1.Size = new System.Drawing.Size(816, 456);
			TabPage1.TabIndex = 0;
			TabPage1.ToolTipText = "[F8]";
			//
			//btn_exclude
			//
			btn_exclude.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			btn_exclude.ForeColor = System.Drawing.Color.White;
			btn_exclude.Image = global::EvviZo.My.Resources.Resources.cross;
			btn_exclude.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_exclude.Location = new System.Drawing.Point(40, 24);
			btn_exclude.Name = "btn_exclude";
			btn_exclude.Size = new System.Drawing.Size(720, 80);
			btn_exclude.TabIndex = 0;
			btn_exclude.Text = "　　　　　　　　　　　　除　外";
			btn_exclude.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//Label6
			//
			Label6.BackColor = System.Drawing.Color.FromArgb(0, 73, 146);
			Label6.CausesValidation = false;
			Label6.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label6.ForeColor = System.Drawing.Color.White;
			Label6.Location = new System.Drawing.Point(16, 128);
			Label6.Name = "Label6";
			Label6.Size = new System.Drawing.Size(784, 56);
			Label6.TabIndex = 3;
			Label6.Text = "【備考】\r\n";
			Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//btn_move
			//
			btn_move.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			btn_move.ForeColor = System.Drawing.Color.White;
			btn_move.Image = global::EvviZo.My.Resources.Resources.arrow_redo;
			btn_move.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_move.Location = new System.Drawing.Point(40, 192);
			btn_move.Name = "btn_move";
			btn_move.Size = new System.Drawing.Size(720, 80);
			btn_move.TabIndex = 1;
			btn_move.Text = "　　　　　　　　　　　　顧客移行";
			btn_move.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//Label5
			//
			Label5.BackColor = System.Drawing.Color.FromArgb(0, 73, 146);
			Label5.CausesValidation = false;
			Label5.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label5.ForeColor = System.Drawing.Color.White;
			Label5.Location = new System.Drawing.Point(16, 296);
			Label5.Name = "Label5";
			Label5.Size = new System.Drawing.Size(784, 136);
			Label5.TabIndex = 4;
			Label5.Text = "【備考】\r\n・<顧客移行> … 例えば顧客№を新規入力していたのを、通し№で初めて入力した場合等に対処できます。\r\n\r\n" + "　<顧客移行>を使うと、対象画像から参照した顧客Ｔｂｌ内のレコード全てが、移行先の新顧客№へ置き換わ" + "ります（<画像の顧客移行>チェックの場合は、画像Ｔｂｌも置き換えます）。<画像の顧客移行>をチェックし" + "た場合は、確認メッセージがあります。\r\n\r\n" + "・移行先の新顧客№は、４０２－９９のように半角文字で入力しないと処理できません。\r\n\r\n" + "・なお、移行＋削除する（除外する）事も可能です。";
			Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//TabControl1
			//
			TabControl1.Controls.Add(TabPage1);
			TabControl1.Controls.Add(TabPage2);
			TabControl1.Controls.Add(TabPage3);
			TabControl1.Controls.Add(TabPage4);
			TabControl1.Location = new System.Drawing.Point(-22, -68);
			TabControl1.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
			TabControl1.Name = "TabControl1";
			TabControl1.SelectedIndex = 0;
			TabControl1.Size = new System.Drawing.Size(824, 464);
			TabControl1.TabIndex = 0;
			//
			//btn_cancel
			//
			btn_cancel.BackColor = System.Drawing.Color.FromArgb(113, 116, 121);
			btn_cancel.Cursor = System.Windows.Forms.Cursors.Default;
			btn_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			btn_cancel.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			btn_cancel.ForeColor = System.Drawing.Color.White;
			btn_cancel.Image = global::EvviZo.My.Resources.Resources.undo_14_16;
			btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_cancel.Location = new System.Drawing.Point(332, 400);
			btn_cancel.Name = "btn_cancel";
			btn_cancel.Size = new System.Drawing.Size(144, 56);
			btn_cancel.TabIndex = 1;
			btn_cancel.Text = "　戻　る";
			btn_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//pnl_systembutton
			//
			pnl_systembutton.BackColor = System.Drawing.Color.FromArgb(62, 65, 70);
			pnl_systembutton.Controls.Add(btn_ok);
			pnl_systembutton.Controls.Add(btn_cancel);
			pnl_systembutton.Location = new System.Drawing.Point(-135, 408);
			pnl_systembutton.Name = "pnl_systembutton";
			pnl_systembutton.Size = new System.Drawing.Size(848, 472);
			pnl_systembutton.TabIndex = 2;
			//
			//btn_ok
			//
			btn_ok.BackColor = System.Drawing.Color.FromArgb(113, 116, 121);
			btn_ok.Cursor = System.Windows.Forms.Cursors.Default;
			btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK;
			btn_ok.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			btn_ok.ForeColor = System.Drawing.Color.White;
			btn_ok.Image = global::EvviZo.My.Resources.Resources.completed_16_16;
			btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			btn_ok.Location = new System.Drawing.Point(532, 400);
			btn_ok.Name = "btn_ok";
			btn_ok.Size = new System.Drawing.Size(152, 56);
			btn_ok.TabIndex = 5;
			btn_ok.TabStop = false;
			btn_ok.Text = "　　確　定";
			btn_ok.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			//
			//lbl_title_del
			//
			lbl_title_del.BackColor = System.Drawing.Color.FromArgb(0, 73, 146);
			lbl_title_del.Cursor = System.Windows.Forms.Cursors.Arrow;
			lbl_title_del.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_title_del.ForeColor = System.Drawing.Color.White;
			lbl_title_del.Location = new System.Drawing.Point(12, 120);
			lbl_title_del.Margin = new System.Windows.Forms.Padding(0);
			lbl_title_del.Name = "lbl_title_del";
			lbl_title_del.Size = new System.Drawing.Size(392, 40);
			lbl_title_del.TabIndex = 3;
			lbl_title_del.Text = "除外対象顧客：";
			lbl_title_del.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lbl_custname_2
			//
			lbl_custname_2.Location = new System.Drawing.Point(-142, -2);
			lbl_custname_2.Name = "lbl_custname_2";
			lbl_custname_2.Size = new System.Drawing.Size(100, 24);
			lbl_custname_2.TabIndex = 1;
			lbl_custname_2.Text = "山田花子";
			lbl_custname_2.Visible = false;
			//
			//LabelEx2
			//
			LabelEx2.BackColor = System.Drawing.Color.FromArgb(233, 233, 255);
			LabelEx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			LabelEx2.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			LabelEx2.ForeColor = System.Drawing.SystemColors.HotTrack;
			LabelEx2.Location = new System.Drawing.Point(0, 348);
			LabelEx2.Name = "LabelEx2";
			LabelEx2.Size = new System.Drawing.Size(824, 56);
			LabelEx2.TabIndex = 3;
			LabelEx2.Text = "　除外解除にもなります";
			LabelEx2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label7
			//
			Label7.Location = new System.Drawing.Point(8, 352);
			Label7.Name = "Label7";
			Label7.Size = new System.Drawing.Size(610, 24);
			Label7.TabIndex = 5;
			Label7.Text = "・”除外中の顧客を選択して決定”も行う事が出来、処理を確認する画面に移って除外が行われます。";
			//
			//Label8
			//
			Label8.Location = new System.Drawing.Point(127, -2);
			Label8.Name = "Label8";
			Label8.Size = new System.Drawing.Size(86, 24);
			Label8.TabIndex = 9;
			Label8.Text = "顧客　：";
			Label8.Visible = false;
			//
			//lbl_cust_no_2
			//
			lbl_cust_no_2.Location = new System.Drawing.Point(-34, -2);
			lbl_cust_no_2.Name = "lbl_cust_no_2";
			lbl_cust_no_2.Size = new System.Drawing.Size(75, 24);
			lbl_cust_no_2.TabIndex = 0;
			lbl_cust_no_2.Text = "000000";
			lbl_cust_no_2.Visible = false;
			//
			//TabPage3
			//
			TabPage3.Controls.Add(Label10);
			TabPage3.Controls.Add(Label8);
			TabPage3.Controls.Add(lbl_custname_2);
			TabPage3.Controls.Add(lbl_cust_no_2);
			TabPage3.Controls.Add(LabelEx2);
			TabPage3.Controls.Add(Label7);
			TabPage3.Controls.Add(lbl_title_del);
			TabPage3.Location = new System.Drawing.Point(4, 4);
			TabPage3.Name = "TabPage3";
			TabPage3.Size = new System.Drawing.Size(816, 456);
			TabPage3.TabIndex = 2;
			TabPage3.ToolTipText = "[F7]";
			//
			//Label10
			//
			Label10.Location = new System.Drawing.Point(306, -2);
			Label10.Name = "Label10";
			Label10.Size = new System.Drawing.Size(88, 24);
			Label10.TabIndex = 15;
			Label10.Text = "一覧より削除";
			Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			Label10.Visible = false;
			//
			//lbl_custname_3
			//
			lbl_custname_3.Location = new System.Drawing.Point(-142, -3);
			lbl_custname_3.Name = "lbl_custname_3";
			lbl_custname_3.Size = new System.Drawing.Size(100, 24);
			lbl_custname_3.TabIndex = 1;
			lbl_custname_3.Text = "山田花子";
			lbl_custname_3.Visible = false;
			//
			//LabelEx3
			//
			LabelEx3.BackColor = System.Drawing.Color.FromArgb(233, 233, 255);
			LabelEx3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			LabelEx3.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			LabelEx3.ForeColor = System.Drawing.SystemColors.HotTrack;
			LabelEx3.Location = new System.Drawing.Point(0, 348);
			LabelEx3.Name = "LabelEx3";
			LabelEx3.Size = new System.Drawing.Size(824, 56);
			LabelEx3.TabIndex = 3;
			LabelEx3.Text = "　移行中に出来る事＆注意事項";
			LabelEx3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label12
			//
			Label12.Location = new System.Drawing.Point(24, 356);
			Label12.Name = "Label12";
			Label12.Size = new System.Drawing.Size(784, 24);
			Label12.TabIndex = 5;
			Label12.Text = "・”移行中の顧客を選択して決定”も行う事が出来、処理を確認する画面に移って移行が行われます。";
			//
			//Label13
			//
			Label13.Location = new System.Drawing.Point(127, -3);
			Label13.Name = "Label13";
			Label13.Size = new System.Drawing.Size(86, 24);
			Label13.TabIndex = 9;
			Label13.Text = "顧客　：";
			Label13.Visible = false;
			//
			//lbl_cust_no_3
			//
			lbl_cust_no_3.Location = new System.Drawing.Point(-34, -3);
			lbl_cust_no_3.Name = "lbl_cust_no_3";
			lbl_cust_no_3.Size = new System.Drawing.Size(75, 24);
			lbl_cust_no_3.TabIndex = 0;
			lbl_cust_no_3.Text = "000000";
			lbl_cust_no_3.Visible = false;
			//
			//TabPage4
			//
			TabPage4.Controls.Add(cbx_imagedel);
			TabPage4.Controls.Add(lbl_warn_duplicate);
			TabPage4.Controls.Add(Label21);
			TabPage4.Controls.Add(tbx_cust_no_new);
			TabPage4.Controls.Add(lbl_cust_no_cur);
			TabPage4.Controls.Add(Label22);
			TabPage4.Controls.Add(Label20);
			TabPage4.Controls.Add(lbl_imagedel);
			TabPage4.Controls.Add(Label3);
			TabPage4.Controls.Add(lbl_warn_digit);
			TabPage4.Controls.Add(Label13);
			TabPage4.Controls.Add(lbl_cust_no_3);
			TabPage4.Controls.Add(Label9);
			TabPage4.Controls.Add(Panel1);
			TabPage4.Controls.Add(Label6);
			TabPage4.Controls.Add(Label12);
			TabPage4.Controls.Add(lbl_custname_3);
			TabPage4.Controls.Add(LabelEx3);
			TabPage4.Controls.Add(Label10);
			TabPage4.Controls.Add(lbl_title_move);
			TabPage4.Location = new System.Drawing.Point(4, 4);
			TabPage4.Name = "TabPage4";
			TabPage4.Size = new System.Drawing.Size(816, 456);
			TabPage4.TabIndex = 3;
			TabPage4.ToolTipText = "[F7]";
			//
			//lbl_title_move
			//
			lbl_title_move.BackColor = System.Drawing.Color.FromArgb(255, 173, 46);
			lbl_title_move.Cursor = System.Windows.Forms.Cursors.Arrow;
			lbl_title_move.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_title_move.ForeColor = System.Drawing.Color.White;
			lbl_title_move.Location = new System.Drawing.Point(284, 120);
			lbl_title_move.Margin = new System.Windows.Forms.Padding(0);
			lbl_title_move.Name = "lbl_title_move";
			lbl_title_move.Size = new System.Drawing.Size(240, 40);
			lbl_title_move.TabIndex = 3;
			lbl_title_move.Text = "共通項";
			lbl_title_move.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lbl_custname_4
			//
			lbl_custname_4.Location = new System.Drawing.Point(-142, 0);
			lbl_custname_4.Name = "lbl_custname_4";
			lbl_custname_4.Size = new System.Drawing.Size(100, 24);
			lbl_custname_4.TabIndex = 1;
			lbl_custname_4.Text = "山田花子";
			lbl_custname_4.Visible = false;
			//
			//LabelEx4
			//
			LabelEx4.BackColor = System.Drawing.Color.FromArgb(233, 233, 255);
			LabelEx4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			LabelEx4.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			LabelEx4.ForeColor = System.Drawing.SystemColors.HotTrack;
			LabelEx4.Location = new System.Drawing.Point(3, 560);
			LabelEx4.Name = "LabelEx4";
			LabelEx4.Size = new System.Drawing.Size(816, 40);
			LabelEx4.TabIndex = 50;
			LabelEx4.Text = "　移行中に出来る事";
			LabelEx4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label17
			//
			Label17.Location = new System.Drawing.Point(83, 568);
			Label17.Name = "Label17";
			Label17.Size = new System.Drawing.Size(736, 24);
			Label17.TabIndex = 51;
			Label17.Text = "・”移行中の顧客を選択して決定”も行う事が出来、処理を確認する画面に移って移行が行われます。";
			//
			//Label18
			//
			Label18.Location = new System.Drawing.Point(127, 0);
			Label18.Name = "Label18";
			Label18.Size = new System.Drawing.Size(86, 24);
			Label18.TabIndex = 9;
			Label18.Text = "顧客　：";
			Label18.Visible = false;
			//
			//lbl_cust_no_4
			//
			lbl_cust_no_4.Location = new System.Drawing.Point(-34, 0);
			lbl_cust_no_4.Name = "lbl_cust_no_4";
			lbl_cust_no_4.Size = new System.Drawing.Size(75, 24);
			lbl_cust_no_4.TabIndex = 0;
			lbl_cust_no_4.Text = "000000";
			lbl_cust_no_4.Visible = false;
			//
			//cbx_imagedel
			//
			cbx_imagedel.BackColor = System.Drawing.Color.FromArgb(64, 64, 64);
			cbx_imagedel.Cursor = System.Windows.Forms.Cursors.Hand;
			cbx_imagedel.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			cbx_imagedel.ForeColor = System.Drawing.Color.White;
			cbx_imagedel.Location = new System.Drawing.Point(228, 190);
			cbx_imagedel.Name = "cbx_imagedel";
			cbx_imagedel.Size = new System.Drawing.Size(360, 32);
			cbx_imagedel.TabIndex = 33;
			cbx_imagedel.Text = "　画像の顧客移行";
			cbx_imagedel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			cbx_imagedel.UseVisualStyleBackColor = false;
			//
			//lbl_warn_duplicate
			//
			lbl_warn_duplicate.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			lbl_warn_duplicate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			lbl_warn_duplicate.Location = new System.Drawing.Point(-240, 316);
			lbl_warn_duplicate.Name = "lbl_warn_duplicate";
			lbl_warn_duplicate.Size = new System.Drawing.Size(788, 32);
			lbl_warn_duplicate.TabIndex = 32;
			lbl_warn_duplicate.Text = "　＜移行先にあたるＩＤが既に存在しています！＞";
			lbl_warn_duplicate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label21
			//
			Label21.Location = new System.Drawing.Point(383, 242);
			Label21.Name = "Label21";
			Label21.Size = new System.Drawing.Size(348, 24);
			Label21.TabIndex = 31;
			Label21.Text = "新しい顧客№(半角数字)を入力してください";
			Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//tbx_cust_no_new
			//
			tbx_cust_no_new.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			tbx_cust_no_new.Location = new System.Drawing.Point(448, 276);
			tbx_cust_no_new.Name = "tbx_cust_no_new";
			tbx_cust_no_new.Size = new System.Drawing.Size(155, 31);
			tbx_cust_no_new.TabIndex = 34;
			tbx_cust_no_new.Text = "1";
			tbx_cust_no_new.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			//
			//lbl_cust_no_cur
			//
			lbl_cust_no_cur.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			lbl_cust_no_cur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			lbl_cust_no_cur.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_cust_no_cur.Location = new System.Drawing.Point(448, 212);
			lbl_cust_no_cur.Name = "lbl_cust_no_cur";
			lbl_cust_no_cur.Size = new System.Drawing.Size(155, 27);
			lbl_cust_no_cur.TabIndex = 30;
			lbl_cust_no_cur.Text = "000 - 0";
			lbl_cust_no_cur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label22
			//
			Label22.Location = new System.Drawing.Point(383, 278);
			Label22.Name = "Label22";
			Label22.Size = new System.Drawing.Size(56, 28);
			Label22.TabIndex = 29;
			Label22.Text = "顧客　：";
			Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label20
			//
			Label20.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label20.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label20.Location = new System.Drawing.Point(382, 214);
			Label20.Name = "Label20";
			Label20.Size = new System.Drawing.Size(64, 80);
			Label20.TabIndex = 28;
			Label20.Text = "移 行 先";
			Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lbl_imagedel
			//
			lbl_imagedel.BackColor = System.Drawing.Color.FromArgb(89, 87, 87);
			lbl_imagedel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			lbl_imagedel.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_imagedel.Location = new System.Drawing.Point(192, 200);
			lbl_imagedel.Name = "lbl_imagedel";
			lbl_imagedel.Size = new System.Drawing.Size(460, 120);
			lbl_imagedel.TabIndex = 27;
			lbl_imagedel.Text = "　移行を行うと、画像№は移行先の通し№と";
			lbl_imagedel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label3
			//
			Label3.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label3.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label3.Location = new System.Drawing.Point(96, 212);
			Label3.Name = "Label3";
			Label3.Size = new System.Drawing.Size(64, 80);
			Label3.TabIndex = 26;
			Label3.Text = "現 在";
			Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lbl_warn_digit
			//
			lbl_warn_digit.AutoSize = true;
			lbl_warn_digit.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			lbl_warn_digit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			lbl_warn_digit.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_warn_digit.Location = new System.Drawing.Point(-902, 316);
			lbl_warn_digit.Name = "lbl_warn_digit";
			lbl_warn_digit.Size = new System.Drawing.Size(638, 32);
			lbl_warn_digit.TabIndex = 24;
			lbl_warn_digit.Text = "　＜顧客№の桁数＞がシステム設定と異なっています！＞";
			lbl_warn_digit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label9
			//
			Label9.BackColor = System.Drawing.Color.FromArgb(0, 73, 146);
			Label9.CausesValidation = false;
			Label9.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label9.ForeColor = System.Drawing.Color.White;
			Label9.Location = new System.Drawing.Point(-192, 344);
			Label9.Name = "Label9";
			Label9.Size = new System.Drawing.Size(784, 56);
			Label9.TabIndex = 16;
			Label9.Text = "【備考】\r\n";
			Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Panel1
			//
			Panel1.Controls.Add(Label14);
			Panel1.Controls.Add(Label11);
			Panel1.Controls.Add(cbx_imagedel);
			Panel1.Controls.Add(lbl_imagedel);
			Panel1.Controls.Add(Label15);
			Panel1.Controls.Add(Label16);
			Panel1.Controls.Add(GroupBox1);
			Panel1.Controls.Add(GroupBox2);
			Panel1.Controls.Add(Panel2);
			Panel1.Location = new System.Drawing.Point(20, 164);
			Panel1.Name = "Panel1";
			Panel1.Size = new System.Drawing.Size(776, 176);
			Panel1.TabIndex = 35;
			//
			//Label14
			//
			Label14.AutoSize = true;
			Label14.Location = new System.Drawing.Point(-232, -64);
			Label14.Name = "Label14";
			Label14.Size = new System.Drawing.Size(0, 24);
			Label14.TabIndex = 29;
			//
			//Label11
			//
			Label11.AutoSize = true;
			Label11.Location = new System.Drawing.Point(-228, -80);
			Label11.Name = "Label11";
			Label11.Size = new System.Drawing.Size(0, 24);
			Label11.TabIndex = 28;
			//
			//Label15
			//
			Label15.AutoSize = true;
			Label15.Location = new System.Drawing.Point(-108, -56);
			Label15.Name = "Label15";
			Label15.Size = new System.Drawing.Size(0, 24);
			Label15.TabIndex = 27;
			//
			//Label16
			//
			Label16.AutoSize = true;
			Label16.Location = new System.Drawing.Point(-112, -88);
			Label16.Name = "Label16";
			Label16.Size = new System.Drawing.Size(0, 24);
			Label16.TabIndex = 26;
			//
			//GroupBox1
			//
			GroupBox1.AutoSize = true;
			GroupBox1.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			GroupBox1.ForeColor = System.Drawing.Color.FromArgb(255, 192, 128);
			GroupBox1.Location = new System.Drawing.Point(96, 212);
			GroupBox1.Name = "GroupBox1";
			GroupBox1.Size = new System.Drawing.Size(64, 80);
			GroupBox1.TabIndex = 29;
			GroupBox1.TabStop = false;
			//
			//GroupBox2
			//
			GroupBox2.AutoSize = true;
			GroupBox2.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			GroupBox2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 128);
			GroupBox2.Location = new System.Drawing.Point(380, 212);
			GroupBox2.Name = "GroupBox2";
			GroupBox2.Size = new System.Drawing.Size(64, 80);
			GroupBox2.TabIndex = 30;
			GroupBox2.TabStop = false;
			//
			//Panel2
			//
			Panel2.Controls.Add(Label4);
			Panel2.Controls.Add(Label19);
			Panel2.Controls.Add(Label23);
			Panel2.Controls.Add(lbl_cust_no_4_move);
			Panel2.Controls.Add(Label25);
			Panel2.Location = new System.Drawing.Point(-1116, 226);
			Panel2.Name = "Panel2";
			Panel2.Size = new System.Drawing.Size(712, 96);
			Panel2.TabIndex = 34;
			//
			//Label4
			//
			Label4.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label4.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label4.Location = new System.Drawing.Point(12, 24);
			Label4.Name = "Label4";
			Label4.Size = new System.Drawing.Size(64, 24);
			Label4.TabIndex = 11;
			Label4.Text = "現在の";
			Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label19
			//
			Label19.BackColor = System.Drawing.Color.FromArgb(63, 191, 63);
			Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label19.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			Label19.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label19.Location = new System.Drawing.Point(12, 0);
			Label19.Name = "Label19";
			Label19.Size = new System.Drawing.Size(164, 24);
			Label19.TabIndex = 12;
			Label19.Text = "移行先の顧客№ →";
			Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label23
			//
			Label23.BackColor = System.Drawing.Color.FromArgb(113, 113, 113);
			Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label23.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label23.Location = new System.Drawing.Point(84, 24);
			Label23.Name = "Label23";
			Label23.Size = new System.Drawing.Size(164, 24);
			Label23.TabIndex = 13;
			Label23.Text = "　";
			Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//lbl_cust_no_4_move
			//
			lbl_cust_no_4_move.BackColor = System.Drawing.Color.FromArgb(113, 113, 113);
			lbl_cust_no_4_move.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			lbl_cust_no_4_move.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_cust_no_4_move.Location = new System.Drawing.Point(256, -120);
			lbl_cust_no_4_move.Name = "lbl_cust_no_4_move";
			lbl_cust_no_4_move.Size = new System.Drawing.Size(208, 24);
			lbl_cust_no_4_move.TabIndex = 14;
			lbl_cust_no_4_move.Text = "№";
			lbl_cust_no_4_move.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label25
			//
			Label25.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label25.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label25.Location = new System.Drawing.Point(180, 0);
			Label25.Name = "Label25";
			Label25.Size = new System.Drawing.Size(300, 24);
			Label25.TabIndex = 15;
			Label25.Text = "　";
			Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//pnl_warn_exclude
			//
			pnl_warn_exclude.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			pnl_warn_exclude.Location = new System.Drawing.Point(11, 170);
			pnl_warn_exclude.Name = "pnl_warn_exclude";
			pnl_warn_exclude.Size = new System.Drawing.Size(787, 25);
			pnl_warn_exclude.TabIndex = 34;
			//
			//pnl_warn_move
			//
			pnl_warn_move.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			pnl_warn_move.Location = new System.Drawing.Point(19, 416);
			pnl_warn_move.Name = "pnl_warn_move";
			pnl_warn_move.Size = new System.Drawing.Size(787, 25);
			pnl_warn_move.TabIndex = 35;
			//
			//Label24
			//
			Label24.AutoSize = true;
			Label24.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label24.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label24.Location = new System.Drawing.Point(-41, -52);
			Label24.Name = "Label24";
			Label24.Size = new System.Drawing.Size(736, 32);
			Label24.TabIndex = 36;
			Label24.Text = "　＜移行先にあたるＩＤが既に存在しています！＞";
			Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//Label28
			//
			Label28.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label28.Location = new System.Drawing.Point(-931, 268);
			Label28.Name = "Label28";
			Label28.Size = new System.Drawing.Size(788, 32);
			Label28.TabIndex = 36;
			Label28.Text = "　＜移行先にあたるＩＤが既に存在しています！＞";
			Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//lbl_warn_exist_spec
			//
			lbl_warn_exist_spec.AutoSize = true;
			lbl_warn_exist_spec.BackColor = System.Drawing.Color.FromArgb(255, 186, 60);
			lbl_warn_exist_spec.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			lbl_warn_exist_spec.Font = new System.Drawing.Font("HGP明朝E", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			lbl_warn_exist_spec.Location = new System.Drawing.Point(428, 172);
			lbl_warn_exist_spec.Name = "lbl_warn_exist_spec";
			lbl_warn_exist_spec.Size = new System.Drawing.Size(342, 20);
			lbl_warn_exist_spec.TabIndex = 37;
			lbl_warn_exist_spec.Text = "※移行時には自動的に通し番号が行われます";
			//
			//DialogCustExcludeMove
			//
			AutoScaleDimensions = new System.Drawing.SizeF(7.0f, 15.0f);
			AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			BackColor = System.Drawing.Color.FromArgb(248, 156, 156);
			ClientSize = new System.Drawing.Size(816, 446);
			ControlBox = false;
			Controls.Add(Label24);
			Controls.Add(Label28);
			Controls.Add(lbl_warn_exist_spec);
			Controls.Add(pnl_warn_exclude);
			Controls.Add(pnl_systembutton);
			Controls.Add(pnl_warn_move);
			Controls.Add(TabControl1);
			FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			KeyPreview = true;
			Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
			Name = "DialogCustExcludeMove";
			SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
			StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			Text = "DialogExcludeCust";
			TopMost = true;
			TabPage2.ResumeLayout(false);
			TabPage1.ResumeLayout(false);
			TabControl1.ResumeLayout(false);
			pnl_systembutton.ResumeLayout(false);
			TabPage3.ResumeLayout(false);
			TabPage3.PerformLayout();
			TabPage4.ResumeLayout(false);
			TabPage4.PerformLayout();
			Panel1.ResumeLayout(false);
			Panel1.PerformLayout();
			((global::System.ComponentModel.ISupportInitialize)C1SizerLight1).EndInit();
			ResumeLayout(false);
			PerformLayout();
		}
		internal virtual Label lbl_title
		{
			get { return _lbl_title; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_title = value; }
		}
		internal virtual LabelEx LabelEx1
		{
			get { return _LabelEx1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _LabelEx1 = value; }
		}
		internal virtual Label Label1
		{
			get { return _Label1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label1 = value; }
		}
		internal virtual Label Label2
		{
			get { return _Label2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label2 = value; }
		}
		internal virtual Label lbl_cust_no_1
		{
			get { return _lbl_cust_no_1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_1 = value; }
		}
		internal virtual Label lbl_custname_1
		{
			get { return _lbl_custname_1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_custname_1 = value; }
		}
		internal virtual TabPage TabPage2
		{
			get { return _TabPage2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _TabPage2 = value; }
		}
		internal virtual TabPage TabPage1
		{
			get { return _TabPage1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _TabPage1 = value; }
		}
		internal virtual Button btn_exclude
		{
			get { return _btn_exclude; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_btn_exclude != null) { _btn_exclude.Click -= btn_exclude_Click; } _btn_exclude = value; if (_btn_exclude != null) { _btn_exclude.Click += btn_exclude_Click; } }
		}
		internal virtual Label Label6
		{
			get { return _Label6; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label6 = value; }
		}
		internal virtual Button btn_move
		{
			get { return _btn_move; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_btn_move != null) { _btn_move.Click -= btn_move_Click; } _btn_move = value; if (_btn_move != null) { _btn_move.Click += btn_move_Click; } }
		}
		internal virtual Label Label5
		{
			get { return _Label5; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label5 = value; }
		}
		internal virtual TabControl TabControl1
		{
			get { return _TabControl1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_TabControl1 != null) { _TabControl1.KeyDown -= Control_KeyDown; } _TabControl1 = value; if (_TabControl1 != null) { _TabControl1.KeyDown += Control_KeyDown; } }
		}
		internal virtual Button btn_cancel
		{
			get { return _btn_cancel; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_btn_cancel != null) { _btn_cancel.Click -= btn_cancel_Click; } _btn_cancel = value; if (_btn_cancel != null) { _btn_cancel.Click += btn_cancel_Click; } }
		}
		internal virtual Panel pnl_systembutton
		{
			get { return _pnl_systembutton; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pnl_systembutton = value; }
		}
		internal virtual Button btn_ok
		{
			get { return _btn_ok; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_btn_ok != null) { _btn_ok.Click -= btn_ok_Click; } _btn_ok = value; if (_btn_ok != null) { _btn_ok.Click += btn_ok_Click; } }
		}
		internal virtual Label lbl_title_del
		{
			get { return _lbl_title_del; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_title_del = value; }
		}
		internal virtual Label lbl_custname_2
		{
			get { return _lbl_custname_2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_custname_2 = value; }
		}
		internal virtual LabelEx LabelEx2
		{
			get { return _LabelEx2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _LabelEx2 = value; }
		}
		internal virtual Label Label7
		{
			get { return _Label7; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label7 = value; }
		}
		internal virtual Label Label8
		{
			get { return _Label8; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label8 = value; }
		}
		internal virtual Label lbl_cust_no_2
		{
			get { return _lbl_cust_no_2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_2 = value; }
		}
		internal virtual TabPage TabPage3
		{
			get { return _TabPage3; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _TabPage3 = value; }
		}
		internal virtual Label Label10
		{
			get { return _Label10; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label10 = value; }
		}
		internal virtual Label lbl_custname_3
		{
			get { return _lbl_custname_3; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_custname_3 = value; }
		}
		internal virtual LabelEx LabelEx3
		{
			get { return _LabelEx3; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _LabelEx3 = value; }
		}
		internal virtual Label Label12
		{
			get { return _Label12; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label12 = value; }
		}
		internal virtual Label Label13
		{
			get { return _Label13; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label13 = value; }
		}
		internal virtual Label lbl_cust_no_3
		{
			get { return _lbl_cust_no_3; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_3 = value; }
		}
		internal virtual TabPage TabPage4
		{
			get { return _TabPage4; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _TabPage4 = value; }
		}
		internal virtual Label lbl_title_move
		{
			get { return _lbl_title_move; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_title_move = value; }
		}
		internal virtual Label lbl_custname_4
		{
			get { return _lbl_custname_4; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_custname_4 = value; }
		}
		internal virtual LabelEx LabelEx4
		{
			get { return _LabelEx4; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _LabelEx4 = value; }
		}
		internal virtual Label Label17
		{
			get { return _Label17; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label17 = value; }
		}
		internal virtual Label Label18
		{
			get { return _Label18; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label18 = value; }
		}
		internal virtual Label lbl_cust_no_4
		{
			get { return _lbl_cust_no_4; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_4 = value; }
		}
		internal virtual CheckBox cbx_imagedel
		{
			get { return _cbx_imagedel; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_cbx_imagedel != null) { _cbx_imagedel.CheckedChanged -= cbx_imagedel_CheckedChanged; } _cbx_imagedel = value; if (_cbx_imagedel != null) { _cbx_imagedel.CheckedChanged += cbx_imagedel_CheckedChanged; } }
		}
		internal virtual Label lbl_warn_duplicate
		{
			get { return _lbl_warn_duplicate; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_warn_duplicate = value; }
		}
		internal virtual Label Label21
		{
			get { return _Label21; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label21 = value; }
		}
		internal virtual TextBox tbx_cust_no_new
		{
			get { return _tbx_cust_no_new; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { if (_tbx_cust_no_new != null) { _tbx_cust_no_new.TextChanged -= tbx_cust_no_new_TextChanged; _tbx_cust_no_new.Enter -= tbx_cust_no_new_Enter; _tbx_cust_no_new.KeyUp -= tbx_cust_no_new_KeyUp; _tbx_cust_no_new.KeyPress -= dwl_DisPlayImageKit_Lookup_num_base_tbx_KeyPress; } _tbx_cust_no_new = value; if (_tbx_cust_no_new != null) { _tbx_cust_no_new.TextChanged += tbx_cust_no_new_TextChanged; _tbx_cust_no_new.Enter += tbx_cust_no_new_Enter; _tbx_cust_no_new.KeyUp += tbx_cust_no_new_KeyUp; _tbx_cust_no_new.KeyPress += dwl_DisPlayImageKit_Lookup_num_base_tbx_KeyPress; } }
		}
		internal virtual Label lbl_cust_no_cur
		{
			get { return _lbl_cust_no_cur; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_cur = value; }
		}
		internal virtual Label Label22
		{
			get { return _Label22; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label22 = value; }
		}
		internal virtual Label Label20
		{
			get { return _Label20; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label20 = value; }
		}
		internal virtual Label lbl_imagedel
		{
			get { return _lbl_imagedel; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_imagedel = value; }
		}
		internal virtual Label Label3
		{
			get { return _Label3; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label3 = value; }
		}
		internal virtual Label lbl_warn_digit
		{
			get { return _lbl_warn_digit; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_warn_digit = value; }
		}
		internal virtual Label Label9
		{
			get { return _Label9; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label9 = value; }
		}
		internal virtual Panel Panel1
		{
			get { return _Panel1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel1 = value; }
		}
		internal virtual Label Label14
		{
			get { return _Label14; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label14 = value; }
		}
		internal virtual Label Label11
		{
			get { return _Label11; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label11 = value; }
		}
		internal virtual Label Label15
		{
			get { return _Label15; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label15 = value; }
		}
		internal virtual Label Label16
		{
			get { return _Label16; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label16 = value; }
		}
		internal virtual GroupBox GroupBox1
		{
			get { return _GroupBox1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox1 = value; }
		}
		internal virtual GroupBox GroupBox2
		{
			get { return _GroupBox2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox2 = value; }
		}
		internal virtual Panel Panel2
		{
			get { return _Panel2; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel2 = value; }
		}
		internal virtual Label Label4
		{
			get { return _Label4; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label4 = value; }
		}
		internal virtual Label Label19
		{
			get { return _Label19; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label19 = value; }
		}
		internal virtual Label Label23
		{
			get { return _Label23; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label23 = value; }
		}
		internal virtual Label lbl_cust_no_4_move
		{
			get { return _lbl_cust_no_4_move; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_cust_no_4_move = value; }
		}
		internal virtual Label Label25
		{
			get { return _Label25; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label25 = value; }
		}
		internal virtual Panel pnl_warn_exclude
		{
			get { return _pnl_warn_exclude; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pnl_warn_exclude = value; }
		}
		internal virtual Panel pnl_warn_move
		{
			get { return _pnl_warn_move; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pnl_warn_move = value; }
		}
		internal virtual Label Label24
		{
			get { return _Label24; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label24 = value; }
		}
		internal virtual Label Label28
		{
			get { return _Label28; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label28 = value; }
		}
		internal virtual Label lbl_warn_exist_spec
		{
			get { return _lbl_warn_exist_spec; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_warn_exist_spec = value; }
		}
		internal virtual C1.Win.C1Sizer.C1SizerLight C1SizerLight1
		{
			get { return _C1SizerLight1; }
            
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _C1SizerLight1 = value; }
		}
	}
	
}
