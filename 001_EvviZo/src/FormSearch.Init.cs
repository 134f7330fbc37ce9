/*
 * Builds the search form's controls and nests them in tabs, panels and groups.
 */
using System;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSearch
	{
		/// <summary>
		/// Containers suspend layout before children are placed and resume afterwards, so layout
		/// runs once.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.ButtonReturn_Left = new System.Windows.Forms.Button();
			this.ButtonSearch_Simple = new System.Windows.Forms.Button();
			this.TextBoxSearchWord_Simple = new System.Windows.Forms.TextBox();
			this.LabelSearchWord = new System.Windows.Forms.Label();
			this.CheckboxSex = new System.Windows.Forms.CheckBox();
			this.CheckboxHedgeNo = new System.Windows.Forms.CheckBox();
			this.CheckBox1 = new System.Windows.Forms.CheckBox();
			this.CheckboxPetmemo = new System.Windows.Forms.CheckBox();
			this.CheckboxBreed = new System.Windows.Forms.CheckBox();
			this.CheckboxTel = new System.Windows.Forms.CheckBox();
			this.CheckboxMicroChipId = new System.Windows.Forms.CheckBox();
			this.CheckboxKind = new System.Windows.Forms.CheckBox();
			this.CheckboxAddress = new System.Windows.Forms.CheckBox();
			this.CheckBox13 = new System.Windows.Forms.CheckBox();
			this.CheckboxPetname = new System.Windows.Forms.CheckBox();
			this.CheckboxCustname = new System.Windows.Forms.CheckBox();
			this.CheckboxKarteno = new System.Windows.Forms.CheckBox();
			this.CheckBoxCustomerNo = new System.Windows.Forms.CheckBox();
			this.LabelCaptionCheckboxenOnOff = new System.Windows.Forms.Label();
			this.ButtonEnablecheckboxes = new System.Windows.Forms.Button();
			this.PanelCheckboxes = new System.Windows.Forms.Panel();
			this.ButtonReserveAtLeftTabArea = new System.Windows.Forms.Button();
			this.ButtonReceptionAtLeftButtonArea = new System.Windows.Forms.Button();
			this.ButtonCustinfoAtLeftTabArea = new System.Windows.Forms.Button();
			this.ButtonSearchAtLeftTabArea = new System.Windows.Forms.Button();
			this.TextBox9 = new System.Windows.Forms.TextBox();
			this.LabelSpecifiedCondition1 = new System.Windows.Forms.Label();
			this.ButtonClearSpecified = new System.Windows.Forms.Button();
			this.ButtonClearForTabPage3 = new System.Windows.Forms.Button();
			this.ButtonSearchSpecified = new System.Windows.Forms.Button();
			this.ButtonSearchForTabPage3 = new System.Windows.Forms.Button();
			this.LabelInfo = new System.Windows.Forms.Label();
			this.TextBoxSearchWord_Specified = new System.Windows.Forms.TextBox();
			this.Label12 = new System.Windows.Forms.Label();
			this.ButtonSearchTabPage2 = new System.Windows.Forms.Button();
			this.Label13 = new System.Windows.Forms.Label();
			this.TextBox3 = new System.Windows.Forms.TextBox();
			this.TextBox4 = new System.Windows.Forms.TextBox();
			this.TextBox1 = new System.Windows.Forms.TextBox();
			this.TextBox2 = new System.Windows.Forms.TextBox();
			this.TextBoxCustLastVisit = new System.Windows.Forms.TextBox();
			this.TextBoxPetFirstVisit = new System.Windows.Forms.TextBox();
			this.TextBoxCustType = new System.Windows.Forms.TextBox();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Tab = new C1.Win.C1Command.C1DockingTab();
			this.Tabpage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.Tabpage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.Tabpage3 = new C1.Win.C1Command.C1DockingTabPage();
			this.C1SuperTooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip(this.components);
			this.GroupDbRegist = new System.Windows.Forms.GroupBox();
			this.ButtonDbRegist = new System.Windows.Forms.Button();
			this.GroupFileoutput = new System.Windows.Forms.GroupBox();
			this.RadiobuttonCsv = new System.Windows.Forms.RadioButton();
			this.ButtonFileoutput = new System.Windows.Forms.Button();
			this.rbtn_fileoutput_xls = new System.Windows.Forms.RadioButton();
			this.LabelXlsWarning = new System.Windows.Forms.Label();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.LabelXlsWarnToolTip = new System.Windows.Forms.Label();
			this.ButtonBackFromSearchForm = new System.Windows.Forms.Button();
			this.Label7 = new System.Windows.Forms.Label();
			this.PanelResult = new System.Windows.Forms.Panel();
			this.C1FlexGrid2 = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.LabelSearchCount = new System.Windows.Forms.Label();
			this.PanelCondition = new System.Windows.Forms.Panel();
			this.Panelspecified_1 = new System.Windows.Forms.Panel();
			this.ButtonDelCond1 = new System.Windows.Forms.Button();
			this.PanelSpecifiedAdder = new System.Windows.Forms.Panel();
			this.LabelSpecifiedOpen = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.ButtonSpecifiedFrequence2 = new System.Windows.Forms.Button();
			this.ButtonSpecifiedFrequence1 = new System.Windows.Forms.Button();
			this.FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this.Panelspecified_2 = new System.Windows.Forms.Panel();
			this.Button9 = new System.Windows.Forms.Button();
			this.TextBox8 = new System.Windows.Forms.TextBox();
			this.LabelSpecifiedCondition2 = new System.Windows.Forms.Label();
			this.Panelspecified_3 = new System.Windows.Forms.Panel();
			this.ButtonDelCond3 = new System.Windows.Forms.Button();
			this.TextBox11 = new System.Windows.Forms.TextBox();
			this.LabelSpecifiedCondition3 = new System.Windows.Forms.Label();
			this.Panelspecified_4 = new System.Windows.Forms.Panel();
			this.ButtonDelCond4 = new System.Windows.Forms.Button();
			this.TextBox13 = new System.Windows.Forms.TextBox();
			this.LabelSpecifiedCondition4 = new System.Windows.Forms.Label();
			this.ButtonRegisterCondition = new System.Windows.Forms.Button();
			this.LabelMsgCondChange = new System.Windows.Forms.Label();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.ButtonDummy = new System.Windows.Forms.Button();
			this.GetWithoutHyphonTels = new System.Windows.Forms.CheckBox();
			this.LabelTel2NoHyphonCapshion = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
			this.PanelCheckboxes.SuspendLayout();
			this.Tab.SuspendLayout();
			this.Tabpage1.SuspendLayout();
			this.Tabpage2.SuspendLayout();
			this.Tabpage3.SuspendLayout();
			this.GroupDbRegist.SuspendLayout();
			this.GroupFileoutput.SuspendLayout();
			this.Panel1.SuspendLayout();
			this.PanelResult.SuspendLayout();
			this.PanelCondition.SuspendLayout();
			this.Panelspecified_1.SuspendLayout();
			this.PanelSpecifiedAdder.SuspendLayout();
			this.FlowLayoutPanel1.SuspendLayout();
			this.Panelspecified_2.SuspendLayout();
			this.Panelspecified_3.SuspendLayout();
			this.Panelspecified_4.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.C1FlexGrid2).BeginInit();
			this.SuspendLayout();
			//
			// btn_home
			//
			this.ButtonReturn_Left.Location = new System.Drawing.Point(8, 8);
			this.ButtonReturn_Left.Name = "btn_home";
			this.ButtonReturn_Left.Size = new System.Drawing.Size(100, 30);
			this.ButtonReturn_Left.UseVisualStyleBackColor = true;
			this.ButtonReturn_Left.Text = "ホーム";
			//
			// btn_search_simple
			//
			this.ButtonSearch_Simple.Location = new System.Drawing.Point(8, 8);
			this.ButtonSearch_Simple.Name = "btn_search_simple";
			this.ButtonSearch_Simple.Size = new System.Drawing.Size(100, 30);
			this.ButtonSearch_Simple.UseVisualStyleBackColor = true;
			this.ButtonSearch_Simple.Text = "簡易検索";
			//
			// tbx_searchword_simple
			//
			this.TextBoxSearchWord_Simple.Location = new System.Drawing.Point(114, 8);
			this.TextBoxSearchWord_Simple.Name = "tbx_searchword_simple";
			this.TextBoxSearchWord_Simple.Size = new System.Drawing.Size(150, 23);
			//
			// Label1
			//
			this.LabelSearchWord.Location = new System.Drawing.Point(270, 8);
			this.LabelSearchWord.Name = "Label1";
			this.LabelSearchWord.Size = new System.Drawing.Size(120, 20);
			this.LabelSearchWord.Text = "";
			//
			// cbx_sex
			//
			this.CheckboxSex.Location = new System.Drawing.Point(8, 8);
			this.CheckboxSex.Name = "cbx_sex";
			this.CheckboxSex.Size = new System.Drawing.Size(140, 22);
			this.CheckboxSex.Text = "性別";
			//
			// cbx_hedge_no
			//
			this.CheckboxHedgeNo.Location = new System.Drawing.Point(154, 8);
			this.CheckboxHedgeNo.Name = "cbx_hedge_no";
			this.CheckboxHedgeNo.Size = new System.Drawing.Size(140, 22);
			this.CheckboxHedgeNo.Text = "";
			//
			// cbx_custmemo
			//
			this.CheckBox1.Location = new System.Drawing.Point(300, 8);
			this.CheckBox1.Name = "cbx_custmemo";
			this.CheckBox1.Size = new System.Drawing.Size(140, 22);
			this.CheckBox1.Text = "顧客メモ";
			//
			// cbx_petmemo
			//
			this.CheckboxPetmemo.Location = new System.Drawing.Point(8, 36);
			this.CheckboxPetmemo.Name = "cbx_petmemo";
			this.CheckboxPetmemo.Size = new System.Drawing.Size(140, 22);
			this.CheckboxPetmemo.Text = "ペットメモ";
			//
			// cbx_breed
			//
			this.CheckboxBreed.Location = new System.Drawing.Point(154, 36);
			this.CheckboxBreed.Name = "cbx_breed";
			this.CheckboxBreed.Size = new System.Drawing.Size(140, 22);
			this.CheckboxBreed.Text = "品種";
			//
			// cbx_tel
			//
			this.CheckboxTel.Location = new System.Drawing.Point(300, 36);
			this.CheckboxTel.Name = "cbx_tel";
			this.CheckboxTel.Size = new System.Drawing.Size(140, 22);
			this.CheckboxTel.Text = "電話番号";
			//
			// cbx_microchipid
			//
			this.CheckboxMicroChipId.Location = new System.Drawing.Point(8, 64);
			this.CheckboxMicroChipId.Name = "cbx_microchipid";
			this.CheckboxMicroChipId.Size = new System.Drawing.Size(140, 22);
			this.CheckboxMicroChipId.Text = "マイクロチップID";
			//
			// cbx_kind
			//
			this.CheckboxKind.Location = new System.Drawing.Point(154, 64);
			this.CheckboxKind.Name = "cbx_kind";
			this.CheckboxKind.Size = new System.Drawing.Size(140, 22);
			this.CheckboxKind.Text = "種類";
			//
			// cbx_address
			//
			this.CheckboxAddress.Location = new System.Drawing.Point(300, 64);
			this.CheckboxAddress.Name = "cbx_address";
			this.CheckboxAddress.Size = new System.Drawing.Size(140, 22);
			this.CheckboxAddress.Text = "住所";
			//
			// cbx_rabies_no
			//
			this.CheckBox13.Location = new System.Drawing.Point(8, 92);
			this.CheckBox13.Name = "cbx_rabies_no";
			this.CheckBox13.Size = new System.Drawing.Size(140, 22);
			this.CheckBox13.Text = "狂犬病番号";
			//
			// cbx_petname
			//
			this.CheckboxPetname.Location = new System.Drawing.Point(154, 92);
			this.CheckboxPetname.Name = "cbx_petname";
			this.CheckboxPetname.Size = new System.Drawing.Size(140, 22);
			this.CheckboxPetname.Text = "ペット名";
			//
			// cbx_custname
			//
			this.CheckboxCustname.Location = new System.Drawing.Point(300, 92);
			this.CheckboxCustname.Name = "cbx_custname";
			this.CheckboxCustname.Size = new System.Drawing.Size(140, 22);
			this.CheckboxCustname.Text = "飼い主名";
			//
			// cbx_karte_no
			//
			this.CheckboxKarteno.Location = new System.Drawing.Point(8, 120);
			this.CheckboxKarteno.Name = "cbx_karte_no";
			this.CheckboxKarteno.Size = new System.Drawing.Size(140, 22);
			this.CheckboxKarteno.Text = "カルテ番号";
			//
			// cbx_customer_no
			//
			this.CheckBoxCustomerNo.Location = new System.Drawing.Point(154, 120);
			this.CheckBoxCustomerNo.Name = "cbx_customer_no";
			this.CheckBoxCustomerNo.Size = new System.Drawing.Size(140, 22);
			this.CheckBoxCustomerNo.Text = "顧客番号";
			//
			// Label2
			//
			this.LabelCaptionCheckboxenOnOff.Location = new System.Drawing.Point(396, 8);
			this.LabelCaptionCheckboxenOnOff.Name = "Label2";
			this.LabelCaptionCheckboxenOnOff.Size = new System.Drawing.Size(120, 20);
			this.LabelCaptionCheckboxenOnOff.Text = "";
			//
			// btn_enable_checkboxes
			//
			this.ButtonEnablecheckboxes.Location = new System.Drawing.Point(522, 8);
			this.ButtonEnablecheckboxes.Name = "btn_enable_checkboxes";
			this.ButtonEnablecheckboxes.Size = new System.Drawing.Size(100, 30);
			this.ButtonEnablecheckboxes.UseVisualStyleBackColor = true;
			this.ButtonEnablecheckboxes.Text = "チェックボックスを使う";
			//
			// pnl_checkboxes
			//
			this.PanelCheckboxes.Controls.Add(this.CheckboxSex);
			this.PanelCheckboxes.Controls.Add(this.CheckboxHedgeNo);
			this.PanelCheckboxes.Controls.Add(this.CheckBox1);
			this.PanelCheckboxes.Controls.Add(this.CheckboxPetmemo);
			this.PanelCheckboxes.Controls.Add(this.CheckboxBreed);
			this.PanelCheckboxes.Controls.Add(this.CheckboxTel);
			this.PanelCheckboxes.Controls.Add(this.CheckboxMicroChipId);
			this.PanelCheckboxes.Controls.Add(this.CheckboxKind);
			this.PanelCheckboxes.Controls.Add(this.CheckboxAddress);
			this.PanelCheckboxes.Controls.Add(this.CheckBox13);
			this.PanelCheckboxes.Controls.Add(this.CheckboxPetname);
			this.PanelCheckboxes.Controls.Add(this.CheckboxCustname);
			this.PanelCheckboxes.Controls.Add(this.CheckboxKarteno);
			this.PanelCheckboxes.Controls.Add(this.CheckBoxCustomerNo);
			this.PanelCheckboxes.Location = new System.Drawing.Point(8, 44);
			this.PanelCheckboxes.Name = "pnl_checkboxes";
			this.PanelCheckboxes.Size = new System.Drawing.Size(460, 150);
			//
			// btn_reserve_lefttab
			//
			this.ButtonReserveAtLeftTabArea.Location = new System.Drawing.Point(114, 8);
			this.ButtonReserveAtLeftTabArea.Name = "btn_reserve_lefttab";
			this.ButtonReserveAtLeftTabArea.Size = new System.Drawing.Size(100, 30);
			this.ButtonReserveAtLeftTabArea.UseVisualStyleBackColor = true;
			this.ButtonReserveAtLeftTabArea.Text = "予約";
			//
			// btn_reception_lefttab
			//
			this.ButtonReceptionAtLeftButtonArea.Location = new System.Drawing.Point(220, 8);
			this.ButtonReceptionAtLeftButtonArea.Name = "btn_reception_lefttab";
			this.ButtonReceptionAtLeftButtonArea.Size = new System.Drawing.Size(100, 30);
			this.ButtonReceptionAtLeftButtonArea.UseVisualStyleBackColor = true;
			this.ButtonReceptionAtLeftButtonArea.Text = "受付";
			//
			// btn_custinfo_lefttab
			//
			this.ButtonCustinfoAtLeftTabArea.Location = new System.Drawing.Point(326, 8);
			this.ButtonCustinfoAtLeftTabArea.Name = "btn_custinfo_lefttab";
			this.ButtonCustinfoAtLeftTabArea.Size = new System.Drawing.Size(100, 30);
			this.ButtonCustinfoAtLeftTabArea.UseVisualStyleBackColor = true;
			this.ButtonCustinfoAtLeftTabArea.Text = "顧客情報";
			//
			// btn_search_lefttab
			//
			this.ButtonSearchAtLeftTabArea.Location = new System.Drawing.Point(432, 8);
			this.ButtonSearchAtLeftTabArea.Name = "btn_search_lefttab";
			this.ButtonSearchAtLeftTabArea.Size = new System.Drawing.Size(100, 30);
			this.ButtonSearchAtLeftTabArea.UseVisualStyleBackColor = true;
			this.ButtonSearchAtLeftTabArea.Text = "検索";
			//
			// tbx_specified_word_1
			//
			this.TextBox9.Location = new System.Drawing.Point(8, 8);
			this.TextBox9.Name = "tbx_specified_word_1";
			this.TextBox9.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_specified_cap_1
			//
			this.LabelSpecifiedCondition1.Location = new System.Drawing.Point(8, 8);
			this.LabelSpecifiedCondition1.Name = "lbl_specified_cap_1";
			this.LabelSpecifiedCondition1.Size = new System.Drawing.Size(120, 20);
			this.LabelSpecifiedCondition1.Text = "条件1";
			//
			// btn_clear_specified
			//
			this.ButtonClearSpecified.Location = new System.Drawing.Point(8, 8);
			this.ButtonClearSpecified.Name = "btn_clear_specified";
			this.ButtonClearSpecified.Size = new System.Drawing.Size(100, 30);
			this.ButtonClearSpecified.UseVisualStyleBackColor = true;
			this.ButtonClearSpecified.Text = "条件クリア";
			//
			// btn_clear_sp
			//
			this.ButtonClearForTabPage3.Location = new System.Drawing.Point(164, 8);
			this.ButtonClearForTabPage3.Name = "btn_clear_sp";
			this.ButtonClearForTabPage3.Size = new System.Drawing.Size(100, 30);
			this.ButtonClearForTabPage3.UseVisualStyleBackColor = true;
			this.ButtonClearForTabPage3.Text = "クリア";
			//
			// btn_search_specified
			//
			this.ButtonSearchSpecified.Location = new System.Drawing.Point(114, 8);
			this.ButtonSearchSpecified.Name = "btn_search_specified";
			this.ButtonSearchSpecified.Size = new System.Drawing.Size(100, 30);
			this.ButtonSearchSpecified.UseVisualStyleBackColor = true;
			this.ButtonSearchSpecified.Text = "条件検索";
			//
			// btn_search_sp
			//
			this.ButtonSearchForTabPage3.Location = new System.Drawing.Point(270, 8);
			this.ButtonSearchForTabPage3.Name = "btn_search_sp";
			this.ButtonSearchForTabPage3.Size = new System.Drawing.Size(100, 30);
			this.ButtonSearchForTabPage3.UseVisualStyleBackColor = true;
			this.ButtonSearchForTabPage3.Text = "検索";
			//
			// lbl_info
			//
			this.LabelInfo.Location = new System.Drawing.Point(220, 8);
			this.LabelInfo.Name = "lbl_info";
			this.LabelInfo.Size = new System.Drawing.Size(120, 20);
			this.LabelInfo.Text = "";
			//
			// tbx_searchword_sp
			//
			this.TextBoxSearchWord_Specified.Location = new System.Drawing.Point(134, 8);
			this.TextBoxSearchWord_Specified.Name = "tbx_searchword_sp";
			this.TextBoxSearchWord_Specified.Size = new System.Drawing.Size(150, 23);
			//
			// Label12
			//
			this.Label12.Location = new System.Drawing.Point(346, 8);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(120, 20);
			this.Label12.Text = "";
			//
			// btn_search2
			//
			this.ButtonSearchTabPage2.Location = new System.Drawing.Point(472, 8);
			this.ButtonSearchTabPage2.Name = "btn_search2";
			this.ButtonSearchTabPage2.Size = new System.Drawing.Size(100, 30);
			this.ButtonSearchTabPage2.UseVisualStyleBackColor = true;
			this.ButtonSearchTabPage2.Text = "検索";
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(376, 8);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(120, 20);
			this.Label13.Text = "";
			//
			// tbx_user2date
			//
			this.TextBox3.Location = new System.Drawing.Point(502, 8);
			this.TextBox3.Name = "tbx_user2date";
			this.TextBox3.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_user2
			//
			this.TextBox4.Location = new System.Drawing.Point(658, 8);
			this.TextBox4.Name = "tbx_user2";
			this.TextBox4.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_user1date
			//
			this.TextBox1.Location = new System.Drawing.Point(8, 44);
			this.TextBox1.Name = "tbx_user1date";
			this.TextBox1.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_user1
			//
			this.TextBox2.Location = new System.Drawing.Point(164, 44);
			this.TextBox2.Name = "tbx_user1";
			this.TextBox2.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_cust_lastvisit
			//
			this.TextBoxCustLastVisit.Location = new System.Drawing.Point(320, 44);
			this.TextBoxCustLastVisit.Name = "tbx_cust_lastvisit";
			this.TextBoxCustLastVisit.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_pet_firstvisit
			//
			this.TextBoxPetFirstVisit.Location = new System.Drawing.Point(476, 44);
			this.TextBoxPetFirstVisit.Name = "tbx_pet_firstvisit";
			this.TextBoxPetFirstVisit.Size = new System.Drawing.Size(150, 23);
			//
			// tbx_custtype
			//
			this.TextBoxCustType.Location = new System.Drawing.Point(632, 44);
			this.TextBoxCustType.Name = "tbx_custtype";
			this.TextBoxCustType.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_user2date
			//
			this.Label9.Location = new System.Drawing.Point(788, 44);
			this.Label9.Name = "lbl_user2date";
			this.Label9.Size = new System.Drawing.Size(120, 20);
			this.Label9.Text = "ユーザー2日付";
			//
			// lbl_user2
			//
			this.Label8.Location = new System.Drawing.Point(8, 73);
			this.Label8.Name = "lbl_user2";
			this.Label8.Size = new System.Drawing.Size(120, 20);
			this.Label8.Text = "ユーザー2";
			//
			// lbl_user1date
			//
			this.Label11.Location = new System.Drawing.Point(134, 73);
			this.Label11.Name = "lbl_user1date";
			this.Label11.Size = new System.Drawing.Size(120, 20);
			this.Label11.Text = "ユーザー1日付";
			//
			// lbl_user1
			//
			this.Label10.Location = new System.Drawing.Point(260, 73);
			this.Label10.Name = "lbl_user1";
			this.Label10.Size = new System.Drawing.Size(120, 20);
			this.Label10.Text = "ユーザー1";
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(386, 73);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(120, 20);
			this.Label15.Text = "";
			//
			// Label16
			//
			this.Label16.Location = new System.Drawing.Point(512, 73);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(120, 20);
			this.Label16.Text = "";
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(638, 73);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(120, 20);
			this.Label14.Text = "";
			//
			// C1DockingTab1
			//
			this.Tab.Controls.Add(this.Tabpage1);
			this.Tab.Controls.Add(this.Tabpage2);
			this.Tab.Controls.Add(this.Tabpage3);
			this.Tab.Location = new System.Drawing.Point(8, 44);
			this.Tab.Name = "C1DockingTab1";
			this.Tab.Size = new System.Drawing.Size(944, 350);
			//
			// C1DockingTabPage1
			//
			this.Tabpage1.Controls.Add(this.ButtonSearch_Simple);
			this.Tabpage1.Controls.Add(this.TextBoxSearchWord_Simple);
			this.Tabpage1.Controls.Add(this.LabelSearchWord);
			this.Tabpage1.Controls.Add(this.LabelCaptionCheckboxenOnOff);
			this.Tabpage1.Controls.Add(this.ButtonEnablecheckboxes);
			this.Tabpage1.Controls.Add(this.PanelCheckboxes);
			this.Tabpage1.Controls.Add(this.GetWithoutHyphonTels);
			this.Tabpage1.Controls.Add(this.LabelTel2NoHyphonCapshion);
			this.Tabpage1.Location = new System.Drawing.Point(1, 24);
			this.Tabpage1.Name = "C1DockingTabPage1";
			this.Tabpage1.Size = new System.Drawing.Size(942, 322);
			this.Tabpage1.Text = "";
			//
			// C1DockingTabPage2
			//
			this.Tabpage2.Controls.Add(this.ButtonClearSpecified);
			this.Tabpage2.Controls.Add(this.ButtonSearchSpecified);
			this.Tabpage2.Controls.Add(this.LabelInfo);
			this.Tabpage2.Controls.Add(this.Label12);
			this.Tabpage2.Controls.Add(this.ButtonSearchTabPage2);
			this.Tabpage2.Controls.Add(this.PanelCondition);
			this.Tabpage2.Controls.Add(this.PanelSpecifiedAdder);
			this.Tabpage2.Controls.Add(this.ButtonRegisterCondition);
			this.Tabpage2.Controls.Add(this.LabelMsgCondChange);
			this.Tabpage2.Location = new System.Drawing.Point(1, 24);
			this.Tabpage2.Name = "C1DockingTabPage2";
			this.Tabpage2.Size = new System.Drawing.Size(942, 322);
			this.Tabpage2.Text = "";
			//
			// C1DockingTabPage3
			//
			this.Tabpage3.Controls.Add(this.TextBox9);
			this.Tabpage3.Controls.Add(this.ButtonClearForTabPage3);
			this.Tabpage3.Controls.Add(this.ButtonSearchForTabPage3);
			this.Tabpage3.Controls.Add(this.Label13);
			this.Tabpage3.Controls.Add(this.TextBox3);
			this.Tabpage3.Controls.Add(this.TextBox4);
			this.Tabpage3.Controls.Add(this.TextBox1);
			this.Tabpage3.Controls.Add(this.TextBox2);
			this.Tabpage3.Controls.Add(this.TextBoxCustLastVisit);
			this.Tabpage3.Controls.Add(this.TextBoxPetFirstVisit);
			this.Tabpage3.Controls.Add(this.TextBoxCustType);
			this.Tabpage3.Controls.Add(this.Label9);
			this.Tabpage3.Controls.Add(this.Label8);
			this.Tabpage3.Controls.Add(this.Label11);
			this.Tabpage3.Controls.Add(this.Label10);
			this.Tabpage3.Controls.Add(this.Label15);
			this.Tabpage3.Controls.Add(this.Label16);
			this.Tabpage3.Controls.Add(this.Label14);
			this.Tabpage3.Location = new System.Drawing.Point(1, 24);
			this.Tabpage3.Name = "C1DockingTabPage3";
			this.Tabpage3.Size = new System.Drawing.Size(942, 322);
			this.Tabpage3.Text = "";
			//
			// C1SuperTooltip1
			//
			//
			// gbx_db_regist
			//
			this.GroupDbRegist.Controls.Add(this.ButtonDbRegist);
			this.GroupDbRegist.Location = new System.Drawing.Point(8, 400);
			this.GroupDbRegist.Name = "gbx_db_regist";
			this.GroupDbRegist.Size = new System.Drawing.Size(460, 58);
			this.GroupDbRegist.Text = "登録";
			//
			// btn_db_regist
			//
			this.ButtonDbRegist.Location = new System.Drawing.Point(8, 20);
			this.ButtonDbRegist.Name = "btn_db_regist";
			this.ButtonDbRegist.Size = new System.Drawing.Size(100, 30);
			this.ButtonDbRegist.UseVisualStyleBackColor = true;
			this.ButtonDbRegist.Text = "登録";
			//
			// gbx_fileoutput
			//
			this.GroupFileoutput.Controls.Add(this.RadiobuttonCsv);
			this.GroupFileoutput.Controls.Add(this.ButtonFileoutput);
			this.GroupFileoutput.Controls.Add(this.rbtn_fileoutput_xls);
			this.GroupFileoutput.Controls.Add(this.Panel1);
			this.GroupFileoutput.Location = new System.Drawing.Point(474, 400);
			this.GroupFileoutput.Name = "gbx_fileoutput";
			this.GroupFileoutput.Size = new System.Drawing.Size(460, 104);
			this.GroupFileoutput.Text = "ファイル出力";
			//
			// rbtn_fileoutput_csv
			//
			this.RadiobuttonCsv.Location = new System.Drawing.Point(8, 20);
			this.RadiobuttonCsv.Name = "rbtn_fileoutput_csv";
			this.RadiobuttonCsv.Size = new System.Drawing.Size(140, 22);
			this.RadiobuttonCsv.Text = "CSV出力";
			//
			// btn_fileoutput
			//
			this.ButtonFileoutput.Location = new System.Drawing.Point(154, 20);
			this.ButtonFileoutput.Name = "btn_fileoutput";
			this.ButtonFileoutput.Size = new System.Drawing.Size(100, 30);
			this.ButtonFileoutput.UseVisualStyleBackColor = true;
			this.ButtonFileoutput.Text = "ファイル出力";
			//
			// rbtn_fileoutput_xls
			//
			this.rbtn_fileoutput_xls.Location = new System.Drawing.Point(260, 20);
			this.rbtn_fileoutput_xls.Name = "rbtn_fileoutput_xls";
			this.rbtn_fileoutput_xls.Size = new System.Drawing.Size(140, 22);
			this.rbtn_fileoutput_xls.Text = "Excel出力";
			//
			// lbl_printsetting_warn
			//
			this.LabelXlsWarning.Location = new System.Drawing.Point(8, 8);
			this.LabelXlsWarning.Name = "lbl_printsetting_warn";
			this.LabelXlsWarning.Size = new System.Drawing.Size(120, 20);
			this.LabelXlsWarning.Text = "印刷設定がありません";
			//
			// Panel1
			//
			this.Panel1.Controls.Add(this.LabelXlsWarning);
			this.Panel1.Controls.Add(this.LabelXlsWarnToolTip);
			this.Panel1.Location = new System.Drawing.Point(8, 56);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(444, 40);
			//
			// lbl_fileoutput_xls_warning
			//
			this.LabelXlsWarnToolTip.Location = new System.Drawing.Point(134, 8);
			this.LabelXlsWarnToolTip.Name = "lbl_fileoutput_xls_warning";
			this.LabelXlsWarnToolTip.Size = new System.Drawing.Size(120, 20);
			this.LabelXlsWarnToolTip.Text = "";
			//
			// btn_back
			//
			this.ButtonBackFromSearchForm.Location = new System.Drawing.Point(8, 510);
			this.ButtonBackFromSearchForm.Name = "btn_back";
			this.ButtonBackFromSearchForm.Size = new System.Drawing.Size(100, 30);
			this.ButtonBackFromSearchForm.UseVisualStyleBackColor = true;
			this.ButtonBackFromSearchForm.Text = "戻る";
			//
			// lbl_title
			//
			this.Label7.Location = new System.Drawing.Point(8, 8);
			this.Label7.Name = "lbl_title";
			this.Label7.Size = new System.Drawing.Size(120, 20);
			this.Label7.Text = "";
			//
			// Panel2
			//
			this.PanelResult.Controls.Add(this.Label7);
			this.PanelResult.Controls.Add(this.C1FlexGrid2);
			this.PanelResult.Controls.Add(this.LabelSearchCount);
			this.PanelResult.Location = new System.Drawing.Point(114, 510);
			this.PanelResult.Name = "Panel2";
			this.PanelResult.Size = new System.Drawing.Size(460, 268);
			//
			// c1fg_result
			//
			this.C1FlexGrid2.Location = new System.Drawing.Point(8, 34);
			this.C1FlexGrid2.Name = "c1fg_result";
			this.C1FlexGrid2.Size = new System.Drawing.Size(460, 200);
			//
			// lbl_searchcount
			//
			this.LabelSearchCount.Location = new System.Drawing.Point(8, 240);
			this.LabelSearchCount.Name = "lbl_searchcount";
			this.LabelSearchCount.Size = new System.Drawing.Size(120, 20);
			this.LabelSearchCount.Text = "";
			//
			// Panel3
			//
			this.PanelCondition.Controls.Add(this.FlowLayoutPanel1);
			this.PanelCondition.Location = new System.Drawing.Point(8, 44);
			this.PanelCondition.Name = "Panel3";
			this.PanelCondition.Size = new System.Drawing.Size(460, 234);
			//
			// pnl_specified_1
			//
			this.Panelspecified_1.Controls.Add(this.LabelSpecifiedCondition1);
			this.Panelspecified_1.Controls.Add(this.TextBoxSearchWord_Specified);
			this.Panelspecified_1.Controls.Add(this.ButtonDelCond1);
			this.Panelspecified_1.Location = new System.Drawing.Point(8, 8);
			this.Panelspecified_1.Name = "pnl_specified_1";
			this.Panelspecified_1.Size = new System.Drawing.Size(428, 46);
			//
			// btn_specified_del_1
			//
			this.ButtonDelCond1.Location = new System.Drawing.Point(290, 8);
			this.ButtonDelCond1.Name = "btn_specified_del_1";
			this.ButtonDelCond1.Size = new System.Drawing.Size(100, 30);
			this.ButtonDelCond1.UseVisualStyleBackColor = true;
			this.ButtonDelCond1.Text = "削除";
			//
			// pnl_specified_add
			//
			this.PanelSpecifiedAdder.Controls.Add(this.LabelSpecifiedOpen);
			this.PanelSpecifiedAdder.Controls.Add(this.Label18);
			this.PanelSpecifiedAdder.Controls.Add(this.ButtonSpecifiedFrequence2);
			this.PanelSpecifiedAdder.Controls.Add(this.ButtonSpecifiedFrequence1);
			this.PanelSpecifiedAdder.Location = new System.Drawing.Point(474, 44);
			this.PanelSpecifiedAdder.Name = "pnl_specified_add";
			this.PanelSpecifiedAdder.Size = new System.Drawing.Size(460, 82);
			//
			// lbl_specified_open
			//
			this.LabelSpecifiedOpen.Location = new System.Drawing.Point(8, 8);
			this.LabelSpecifiedOpen.Name = "lbl_specified_open";
			this.LabelSpecifiedOpen.Size = new System.Drawing.Size(120, 20);
			this.LabelSpecifiedOpen.Text = "開く";
			//
			// lbl_specified_open_cap
			//
			this.Label18.Location = new System.Drawing.Point(134, 8);
			this.Label18.Name = "lbl_specified_open_cap";
			this.Label18.Size = new System.Drawing.Size(120, 20);
			this.Label18.Text = "登録条件";
			//
			// btn_specified_freq2
			//
			this.ButtonSpecifiedFrequence2.Location = new System.Drawing.Point(260, 8);
			this.ButtonSpecifiedFrequence2.Name = "btn_specified_freq2";
			this.ButtonSpecifiedFrequence2.Size = new System.Drawing.Size(100, 30);
			this.ButtonSpecifiedFrequence2.UseVisualStyleBackColor = true;
			this.ButtonSpecifiedFrequence2.Text = "よく使う条件2";
			//
			// btn_specified_freq1
			//
			this.ButtonSpecifiedFrequence1.Location = new System.Drawing.Point(8, 44);
			this.ButtonSpecifiedFrequence1.Name = "btn_specified_freq1";
			this.ButtonSpecifiedFrequence1.Size = new System.Drawing.Size(100, 30);
			this.ButtonSpecifiedFrequence1.UseVisualStyleBackColor = true;
			this.ButtonSpecifiedFrequence1.Text = "よく使う条件1";
			//
			// FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.Controls.Add(this.Panelspecified_1);
			this.FlowLayoutPanel1.Controls.Add(this.Panelspecified_2);
			this.FlowLayoutPanel1.Controls.Add(this.Panelspecified_3);
			this.FlowLayoutPanel1.Controls.Add(this.Panelspecified_4);
			this.FlowLayoutPanel1.Location = new System.Drawing.Point(8, 8);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new System.Drawing.Size(444, 218);
			//
			// pnl_specified_2
			//
			this.Panelspecified_2.Controls.Add(this.Button9);
			this.Panelspecified_2.Controls.Add(this.TextBox8);
			this.Panelspecified_2.Controls.Add(this.LabelSpecifiedCondition2);
			this.Panelspecified_2.Location = new System.Drawing.Point(8, 60);
			this.Panelspecified_2.Name = "pnl_specified_2";
			this.Panelspecified_2.Size = new System.Drawing.Size(428, 46);
			//
			// btn_specified_del_2
			//
			this.Button9.Location = new System.Drawing.Point(8, 8);
			this.Button9.Name = "btn_specified_del_2";
			this.Button9.Size = new System.Drawing.Size(100, 30);
			this.Button9.UseVisualStyleBackColor = true;
			this.Button9.Text = "削除";
			//
			// tbx_specified_word_2
			//
			this.TextBox8.Location = new System.Drawing.Point(114, 8);
			this.TextBox8.Name = "tbx_specified_word_2";
			this.TextBox8.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_specified_cap_2
			//
			this.LabelSpecifiedCondition2.Location = new System.Drawing.Point(270, 8);
			this.LabelSpecifiedCondition2.Name = "lbl_specified_cap_2";
			this.LabelSpecifiedCondition2.Size = new System.Drawing.Size(120, 20);
			this.LabelSpecifiedCondition2.Text = "条件2";
			//
			// pnl_specified_3
			//
			this.Panelspecified_3.Controls.Add(this.ButtonDelCond3);
			this.Panelspecified_3.Controls.Add(this.TextBox11);
			this.Panelspecified_3.Controls.Add(this.LabelSpecifiedCondition3);
			this.Panelspecified_3.Location = new System.Drawing.Point(8, 112);
			this.Panelspecified_3.Name = "pnl_specified_3";
			this.Panelspecified_3.Size = new System.Drawing.Size(428, 46);
			//
			// btn_specified_del_3
			//
			this.ButtonDelCond3.Location = new System.Drawing.Point(8, 8);
			this.ButtonDelCond3.Name = "btn_specified_del_3";
			this.ButtonDelCond3.Size = new System.Drawing.Size(100, 30);
			this.ButtonDelCond3.UseVisualStyleBackColor = true;
			this.ButtonDelCond3.Text = "削除";
			//
			// tbx_specified_word_3
			//
			this.TextBox11.Location = new System.Drawing.Point(114, 8);
			this.TextBox11.Name = "tbx_specified_word_3";
			this.TextBox11.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_specified_cap_3
			//
			this.LabelSpecifiedCondition3.Location = new System.Drawing.Point(270, 8);
			this.LabelSpecifiedCondition3.Name = "lbl_specified_cap_3";
			this.LabelSpecifiedCondition3.Size = new System.Drawing.Size(120, 20);
			this.LabelSpecifiedCondition3.Text = "条件3";
			//
			// pnl_specified_4
			//
			this.Panelspecified_4.Controls.Add(this.ButtonDelCond4);
			this.Panelspecified_4.Controls.Add(this.TextBox13);
			this.Panelspecified_4.Controls.Add(this.LabelSpecifiedCondition4);
			this.Panelspecified_4.Location = new System.Drawing.Point(8, 164);
			this.Panelspecified_4.Name = "pnl_specified_4";
			this.Panelspecified_4.Size = new System.Drawing.Size(428, 46);
			//
			// btn_specified_del_4
			//
			this.ButtonDelCond4.Location = new System.Drawing.Point(8, 8);
			this.ButtonDelCond4.Name = "btn_specified_del_4";
			this.ButtonDelCond4.Size = new System.Drawing.Size(100, 30);
			this.ButtonDelCond4.UseVisualStyleBackColor = true;
			this.ButtonDelCond4.Text = "削除";
			//
			// tbx_specified_word_4
			//
			this.TextBox13.Location = new System.Drawing.Point(114, 8);
			this.TextBox13.Name = "tbx_specified_word_4";
			this.TextBox13.Size = new System.Drawing.Size(150, 23);
			//
			// lbl_specified_cap_4
			//
			this.LabelSpecifiedCondition4.Location = new System.Drawing.Point(270, 8);
			this.LabelSpecifiedCondition4.Name = "lbl_specified_cap_4";
			this.LabelSpecifiedCondition4.Size = new System.Drawing.Size(120, 20);
			this.LabelSpecifiedCondition4.Text = "条件4";
			//
			// btn_specified_regist_cond
			//
			this.ButtonRegisterCondition.Location = new System.Drawing.Point(8, 284);
			this.ButtonRegisterCondition.Name = "btn_specified_regist_cond";
			this.ButtonRegisterCondition.Size = new System.Drawing.Size(100, 30);
			this.ButtonRegisterCondition.UseVisualStyleBackColor = true;
			this.ButtonRegisterCondition.Text = "条件登録";
			//
			// lbl_msg_cond_change
			//
			this.LabelMsgCondChange.Location = new System.Drawing.Point(114, 284);
			this.LabelMsgCondChange.Name = "lbl_msg_cond_change";
			this.LabelMsgCondChange.Size = new System.Drawing.Size(120, 20);
			this.LabelMsgCondChange.Text = "条件が変更されています";
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(8, 784);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(460, 40);
			this.GroupBox1.Text = "";
			//
			// btn_dummy
			//
			this.ButtonDummy.Location = new System.Drawing.Point(474, 784);
			this.ButtonDummy.Name = "btn_dummy";
			this.ButtonDummy.Size = new System.Drawing.Size(100, 30);
			this.ButtonDummy.UseVisualStyleBackColor = true;
			this.ButtonDummy.Text = "";
			//
			// cbx_tel_ignore_hyphon
			//
			this.GetWithoutHyphonTels.Location = new System.Drawing.Point(474, 44);
			this.GetWithoutHyphonTels.Name = "cbx_tel_ignore_hyphon";
			this.GetWithoutHyphonTels.Size = new System.Drawing.Size(140, 22);
			this.GetWithoutHyphonTels.Text = "電話番号のハイフンを無視";
			//
			// lbl_tel_ignore_hyphon
			//
			this.LabelTel2NoHyphonCapshion.Location = new System.Drawing.Point(620, 44);
			this.LabelTel2NoHyphonCapshion.Name = "lbl_tel_ignore_hyphon";
			this.LabelTel2NoHyphonCapshion.Size = new System.Drawing.Size(120, 20);
			this.LabelTel2NoHyphonCapshion.Text = "電話番号のハイフンを無視";
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(580, 784);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(120, 20);
			this.Label4.Text = "";
			//
			// Label3
			//
			this.Label3.Location = new System.Drawing.Point(706, 784);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(120, 20);
			this.Label3.Text = "";
			//
			// C1SizerLight1
			//
			((System.ComponentModel.ISupportInitialize)this.C1FlexGrid2).EndInit();
			//
			// FormSearch
			//
			this.ClientSize = new System.Drawing.Size(960, 832);
			this.Controls.Add(this.ButtonReturn_Left);
			this.Controls.Add(this.ButtonReserveAtLeftTabArea);
			this.Controls.Add(this.ButtonReceptionAtLeftButtonArea);
			this.Controls.Add(this.ButtonCustinfoAtLeftTabArea);
			this.Controls.Add(this.ButtonSearchAtLeftTabArea);
			this.Controls.Add(this.Tab);
			this.Controls.Add(this.GroupDbRegist);
			this.Controls.Add(this.GroupFileoutput);
			this.Controls.Add(this.ButtonBackFromSearchForm);
			this.Controls.Add(this.PanelResult);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.ButtonDummy);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label3);
			this.Name = "FormSearch";
			this.Text = "";
			this.GroupBox1.ResumeLayout(false);
			this.Panelspecified_4.ResumeLayout(false);
			this.Panelspecified_3.ResumeLayout(false);
			this.Panelspecified_2.ResumeLayout(false);
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.PanelSpecifiedAdder.ResumeLayout(false);
			this.Panelspecified_1.ResumeLayout(false);
			this.PanelCondition.ResumeLayout(false);
			this.PanelResult.ResumeLayout(false);
			this.Panel1.ResumeLayout(false);
			this.GroupFileoutput.ResumeLayout(false);
			this.GroupDbRegist.ResumeLayout(false);
			this.Tabpage3.ResumeLayout(false);
			this.Tabpage2.ResumeLayout(false);
			this.Tabpage1.ResumeLayout(false);
			this.Tab.ResumeLayout(false);
			this.PanelCheckboxes.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
