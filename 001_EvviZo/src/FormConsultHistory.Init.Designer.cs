using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		public FormConsultHistory()
		{
			InitializeComponent();
		}

		//Required by the Windows Form Designer
		private IContainer components;

		private Label label56;
		private Panel panel14;
		private Label nomiNameLabel;
		private Label nomiDateLabel;
		private Label nomiDateNextLabel;
		private Label label59;
		private Button nomiEditButton;
		private Button kyPrintButton;
		private Button kyDelButton;
		private Panel panel13;
		private Label kyAreaLabel;
		private Label kyDateCapLabel;
		private Button kyokenEditButton;
		private Panel consultHistoryPanel;
		private DropDownButton kyDropDownButton;
		private Panel imageDataPanelB;
		private Button imageDataNextPageButton;
		private Button imageDataPrevPageButton;
		private Panel imageDataPanelA;
		private Label pageLabel;
		private Label imageDataPageCountLabel;
		private Label imageDataPageCurLabel;
		private GroupBox imageDataGroupBox;
		private RadioButton imageDataPdfRadio;
		private RadioButton imageDataAllRadio;
		private RadioButton imageDataMovieRadio;
		private RadioButton imageDataImgRadio;
		private ComboBox kensaFormatComboBox;
		private C1.Win.C1Chart.C1Chart chart;
		private C1.Win.C1FlexGrid.C1FlexGrid historyGrid;
		private RadioButton typical1Radio;
		private RadioButton typical3Radio;
		private RadioButton typical2Radio;
		private C1.Win.C1Command.C1DockingTab kenTab;
		private C1.Win.C1Command.C1DockingTabPage kenTabPage7;
		private C1.Win.C1Command.C1DockingTabPage kenTabPage8;
		private Panel graphPanel;
		private Button kngraphCloseButton;
		private RadioButton dispHistoryRadio;
		private RadioButton dispOneRadio;
		private Label label4;
		private Label label5;
		private Panel infoMaxCheckPanel;
		private Label label7;
		private Label infoMaxCheckLabel;
		private Label nonKarteMsgLabel;
		private Label karteDateLabel;
		private Button addConsultButton;
		private UserCtrlVital vitalControl;
		private LabelEx karteAttendingLabel;
		private LabelEx karteAttendingCapLabel;
		private Button benExamButton;
		private Panel fkHistoryPanel;
		private DropDownButton fkNewDropDownButton;
		private Button ekarteAddConsultButton;
		private Button ekarteConsultDateTodayButton;
		private Button ekarteConsultDateNextButton;
		private Button ekarteConsultDatePrevButton;
		private Label ekarteConsultDateLabel;
		private Button ekarteMovieAddButton;
		private Button ekarteSpecAddButton;
		private Button ektePdfAddButton;
		private Button ekarteImgAddButton;
		private Button ekarteSchemaAddButton;
		private Button ektePrescriptionAddButton;
		private Button ekarteTreatAddButton;
		private Button ekarteMemoAddButton;
		private Button ekarteMedRecAddButton;
		private Button ekarteSoapAddButton;
		private DropDownButton ekarteYobouAddDropDownButton;
		private DropDownButton ekarteKensaAddDropDownButton;
		private ComboBox ekarteKensaComboBox;
		private ComboBox ekarteYobouComboBox;
		private Panel ekarteConsultDailyPanel;
		private Label ekarteMsgNonKarteLabel;
		private GroupBox ekarteAddConsultGroupBox;
		private Label label18;
		private Label label19;
		private Button ekarteAddConsultTodayButton;
		private Button ekarteConsultHistoryAddSelectDateButton;
		private WebBrowser dailyWebBrowser;
		private ComboBox ekarteSpecSelectComboBox;
		private C1.Win.C1FlexGrid.C1FlexGrid ekarteSpecDetailGrid;
		private Label label22;
		private GroupBox groupBox10;
		private RadioButton ekarteSpecAllRadio;
		private RadioButton ekarteSpecSelectDateRadio;
		private Panel ekarteImgDataInfoPanel;
		private Panel ekarteImgDataCommentPanel;
		private Label ekarteImgDataCommentLabel;
		private Label label25;
		private Label ekarteImgDataGroupEtcLabel;
		private Label ekarteImgDataGroupSLabel;
		private Label ekarteImgDataGroupLLabel;
		private Label ekarteImgDataCategoryLabel;
		private Label ekarteImgDataFilenameLabel;
		private Label label46;
		private Label label58;
		private Label label68;
		private Label label85;
		private Label label87;
		private Label label88;
		private Label label89;
		private Label label98;
		private Panel ekarteImgDataPagePanel;
		private Label ekartePageLabel;
		private Label ekarteImgDataPageCountLabel;
		private Label ekarteImgDataPageCurLabel;
		private Panel ekarteImgDataFilterPanel;
		private RadioButton ekarteImgDataMovieRadio;
		private RadioButton ekarteImgDataImgRadio;
		private RadioButton ekarteImgDataPdfRadio;
		private RadioButton ekarteImgDataSchemaRadio;
		private RadioButton ekarteImgDataAllRadio;
		private Button ekarteImgDataNextPageButton;
		private Button ekarteImgDataPrevPageButton;
		private Panel ekarteImgDatasBasePanel;
		private Panel ekarteImgDatasPanelC;
		private Label label99;
		private Panel ekarteImgDatasPanelB;
		private Label label100;
		private Panel ekarteImgDatasPanelA;
		private Label label101;
		private Label ekarteMsgNonItemsLabel;
		private Label ekarteMsgNonHistoryLabel;
		private C1.Win.C1Sizer.C1SizerLight sizerLight;
		private Label kyokenNoLabel;
		private Button ekarteViewerButton;
		private Button fkPrintButton;
		private Button fkDelButton;
		private Button fkEditButton;
		private Panel fkExamVer1Panel;
		private Label fkDateLabel;
		private Label label23;
		private Label label24;
		private C1.Win.C1FlexGrid.C1FlexGrid fkGrid;
		private Panel nkHistoryPanel;
		private DropDownButton nkNewDropDownButton;
		private Button nkPrintButton;
		private Button nkDelButton;
		private Button nkEditButton;
		private Panel panel4;
		private Label nkDateLabel;
		private Label nkFipLabel;
		private Label nkFelvLabel;
		private Label nkFivLabel;
		private Label label37;
		private Label label42;
		private C1.Win.C1FlexGrid.C1FlexGrid nkGrid;
		private Panel bkHistoryPanel;
		private DropDownButton bkNewDropDownButton;
		private Button bkDelButton;
		private Button bkEditButton;
		private Panel panel6;
		private Label bkEntBactLabel;
		private Label label57;
		private Label bkDigestLabel;
		private Label label49;
		private Label bkResultLabel;
		private Label label21;
		private Label bkNotesLabel;
		private Label bkParasite1Label;
		private Label label62;
		private Label label20;
		private Label bkDateLabel;
		private Label label60;
		private C1.Win.C1FlexGrid.C1FlexGrid bkGrid;
		private Panel nyHistoryPanel;
		private DropDownButton nyNewDropDownButton;
		private Button nyDelButton;
		private Button nyEditButton;
		private Panel panel8;
		private C1.Win.C1FlexGrid.C1FlexGrid nyGrid;
		private Label nyVal09CapLabel;
		private Label nySed1NameLabel;
		private Label label91;
		private Label label14;
		private Label label13;
		private Label label9;
		private Label nySed3ResultLabel;
		private Label nyVal09Label;
		private Label nySed5ResultLabel;
		private Label nySed1ResultLabel;
		private Label nySed4ResultLabel;
		private Label nyResultLabel;
		private Label nyVal05Label;
		private Label nyVal07Label;
		private Label nySpgLabel;
		private System.Windows.Forms.Label _HistoryLabel1;
		private System.Windows.Forms.Label _HistoryLabel2;
		private System.Windows.Forms.Label _HistoryLabel3;
		private System.Windows.Forms.Label _HistoryLabel4;
		private System.Windows.Forms.Label _HistoryLabel5;
		private System.Windows.Forms.GroupBox _HistoryGroupBox1;
		private System.Windows.Forms.Label _HistoryLabel6;
		private System.Windows.Forms.Label _HistoryLabel7;
		private System.Windows.Forms.Label _HistoryLabel8;
		private System.Windows.Forms.Label _HistoryLabel9;
		private System.Windows.Forms.Label _HistoryLabel10;
		private System.Windows.Forms.Label _HistoryLabel11;
		private System.Windows.Forms.Label _HistoryLabel12;
		private System.Windows.Forms.Label _HistoryLabel13;
		private System.Windows.Forms.Label _HistoryLabel14;
		private System.Windows.Forms.Label _HistoryLabel15;
		private C1.Win.C1Command.C1DockingTabPage _HistoryTabPage1;
		private System.Windows.Forms.TextBox _HistoryTextBox1;
		private System.Windows.Forms.TextBox _HistoryTextBox2;
		private C1.Win.C1FlexGrid.C1FlexGrid _HistoryGrid1;
		private System.Windows.Forms.Label _HistoryLabel16;
		private System.Windows.Forms.Label _HistoryLabel17;
		private System.Windows.Forms.Label _HistoryLabel18;
		private System.Windows.Forms.Button _HistoryButton1;
		private LabelEx _HistoryLabelEx1;
		private LabelEx _HistoryLabelEx2;
		private LabelEx _HistoryLabelEx3;
		private LabelEx _HistoryLabelEx4;
		private LabelEx _HistoryLabelEx5;
		private System.Windows.Forms.Label _HistoryLabel19;
		private System.Windows.Forms.Label _HistoryLabel20;
		private System.Windows.Forms.Label _HistoryLabel21;
		private System.Windows.Forms.Label _HistoryLabel22;
		private System.Windows.Forms.Label _HistoryLabel23;
		private System.Windows.Forms.TextBox _HistoryTextBox3;
		private System.Windows.Forms.Label _HistoryLabel24;
		private System.Windows.Forms.Panel _HistoryPanel1;
		private System.Windows.Forms.ComboBox _HistoryComboBox1;
		private System.Windows.Forms.Panel _HistoryPanel2;
		private LabelEx _HistoryLabelEx6;
		private System.Windows.Forms.Button _HistoryButton2;
		private System.Windows.Forms.Button _HistoryButton3;
		private System.Windows.Forms.Button _HistoryButton4;
		private System.Windows.Forms.Button _HistoryButton5;
		private System.Windows.Forms.Label _HistoryLabel25;
		private System.Windows.Forms.Panel _HistoryPanel3;
		private System.Windows.Forms.GroupBox _HistoryGroupBox2;
		private DropDownButton _HistoryDropDownButton1;
		private System.Windows.Forms.Button _HistoryButton6;
		private System.Windows.Forms.Button _HistoryButton7;
		private System.Windows.Forms.Button _HistoryButton8;
		private System.Windows.Forms.GroupBox _HistoryGroupBox3;
		private PanelEx _HistoryPanelEx1;
		private System.Windows.Forms.Label _HistoryLabel26;
		private System.Windows.Forms.Button _HistoryButton9;
		private System.Windows.Forms.Label _HistoryLabel27;
		private System.Windows.Forms.Button _HistoryButton10;
		private DropDownButton _HistoryDropDownButton2;
		private C1.Win.C1FlexGrid.C1FlexGrid _HistoryGrid2;
		private System.Windows.Forms.Panel _HistoryPanel4;
		private System.Windows.Forms.Button _HistoryButton11;
		private System.Windows.Forms.Panel _HistoryPanel5;
		private System.Windows.Forms.GroupBox _HistoryGroupBox4;
		private System.Windows.Forms.CheckBox _HistoryCheckBox1;
		private System.Windows.Forms.CheckBox _HistoryCheckBox2;
		private System.Windows.Forms.CheckBox _HistoryCheckBox3;
		private System.Windows.Forms.Label _HistoryLabel28;
		private System.Windows.Forms.Label _HistoryLabel29;
		private System.Windows.Forms.GroupBox _HistoryGroupBox5;
		private System.Windows.Forms.RadioButton _HistoryRadioButton1;
		private System.Windows.Forms.RadioButton _HistoryRadioButton2;
		private System.Windows.Forms.RadioButton _HistoryRadioButton3;
		private System.Windows.Forms.RadioButton _HistoryRadioButton4;
		private System.Windows.Forms.RadioButton _HistoryRadioButton5;
		private System.Windows.Forms.RadioButton _HistoryRadioButton6;
		private System.Windows.Forms.Panel _HistoryPanel6;
		private System.Windows.Forms.Label _HistoryLabel30;
		private System.Windows.Forms.Button _HistoryButton12;
		private System.Windows.Forms.Label _HistoryLabel31;
		private C1.Win.C1Command.C1DockingTabPage _HistoryTabPage2;
		private System.Windows.Forms.GroupBox _HistoryGroupBox6;
		private System.Windows.Forms.TextBox _HistoryTextBox4;
		private System.Windows.Forms.TextBox _HistoryTextBox5;
		private System.Windows.Forms.Label _HistoryLabel32;
		private Panel _PanelConsultHistory1;
		private Panel _PanelSeparater20;
		private Panel _PanelDtaBase;
		private Panel _PanelConsultHistoryTitle;
		private Panel _PanelSeparateConsultHistoryTitle;
		private Panel _PanelConsultHistoryBody;
		private Panel _PanelWarning;
		private Panel _PanelSeparateWarning;
		private Panel _PanelComment1;
		private Panel _PanelConsultHistoryS1;
		private Panel _PanelConsultHistoryStar_BTN;
		private Panel _PanelSeparateConsultHistoryS1;
		private Panel _PanelConsultHistoryS2;
		private Panel _PanelConsultHistoryStar_Btn;
		private Panel _PanelSeparateConsultHistoryS2;
		private Panel _PanelConsultHistoryS3;
		private Panel _PanelConsultHistoryStar_Btn2;
		private Panel _PanelSeparateConsultHistoryS3;
		private Panel _PanelConsultHistoryS4;
		private Panel _PanelConsultHistoryStar_Btn3;
		private Panel _PanelSeparateConsultHistoryS4;
		private Panel _PanelConsultHistoryS5;
		private Panel _PanelConsultHistoryStar_Btn4;
		private Panel _PanelSeparateConsultHistoryS5;
		private Panel _PanelConsultHistoryS6;
		private Panel _PanelConsultHistoryStar_Btn5;
		private Panel _PanelSeparateConsultHistoryS6;
		private Panel _PanelConsultHistoryS7;
		private Panel _PanelConsultHistoryStar_Btn6;
		private Panel _PanelSeparateConsultHistoryS7;
		private Panel _PanelConsultHistoryS8;
		private Panel _PanelConsultHistoryStar_Btn7;
		private Panel _PanelSeparateConsultHistoryS8;
		private Panel _PanelConsultHistoryS9;
		private Panel _PanelConsultHistoryStar_Btn8;
		private Panel _PanelSeparateConsultHistoryS9;
		private Panel _PanelConsultHistoryS10;
		private Panel _PanelConsultHistoryStar_Btn9;
		private Panel _PanelSeparateConsultHistoryS10;
		private Panel _PanelSeparater21;
		private Panel _PanelSeparater22;
		private Label _Label34;
		private Label _Label33;
		private Label _Label32;
		private Label _Label31;
		private Label _Label30;
		private Label _Label29;
		private Label _Label28;
		private Label _Label27;
		private Label _Label26;
		private Label _Label24;
		private Label _Label23;
		private Label _Label22;
		private Label _Label21;
		private Label _Label19;
		private Label _Label18;
		private Label _Label16;
		private Label _Label15;
		private Panel _PanelD;
		private Label _ConsultHistoryStar_LblS11;
		private Panel _PanelStar;
		private GroupBox _GroupBoxStar;
		private Panel _PanelConsultHistoryStar_BtnS11;
		private Label _LabelConsutHistoryS11;
		private Panel _PanelConsultHistoryS11;
		private RadioButton _RB_SetFlag1;
		private RadioButton _RB_SetFlagS11;
		private RadioButton _RB_SetFlag3;
		private Panel _PanelRadioButton_BtsFlg;
		private RadioButton _RB_BtsFlg1;
		private RadioButton _RB_BtsFlg2;
		private RadioButton _RB_BtsFlg3;
		private Label _Label53;
		private Label _Label54;
		private TextBox _TB_WarningComment;
		private PanelEx _PanelEx1Comment1;
		private Label _Label38;
		private Button _BtnConsultHistoryClose;
		private Button _BtnConsultHistoryCancel;
		private Label _Label37;
		private Label _Label36;
		private C1.Win.C1Command.C1CommandHolder _C1CommandHolder1;
		private System.Windows.Forms.Timer _TimerDelConsultItem;
		private System.Windows.Forms.Timer _TimerImgDataList_Next;
		private System.Windows.Forms.Timer _TimerImgDataList_Prev;
		private System.Windows.Forms.Timer _TimerGraph;
		private System.Windows.Forms.Label mqv;
		private System.Windows.Forms.Label mqw;
		private System.Windows.Forms.Label mqx;
		private System.Windows.Forms.Label mqy;
		private System.Windows.Forms.Label mqz;
		private System.Windows.Forms.Label mra;
		private System.Windows.Forms.Label mrb;
		private System.Windows.Forms.Label mrc;
		private System.Windows.Forms.RadioButton mrf;
		private System.Windows.Forms.RadioButton mrg;
		private System.Windows.Forms.Panel mri;
		private System.Windows.Forms.Label mrj;
		private System.Windows.Forms.Label mrk;
		private System.Windows.Forms.Label mrl;
		private System.Windows.Forms.Label mrm;
		private System.Windows.Forms.Label mrn;
		private System.Windows.Forms.Label mro;
		private System.Windows.Forms.Label mrq;
		private System.Windows.Forms.PictureBox mrt;
		private System.Windows.Forms.PictureBox mrv;
		private System.Windows.Forms.Panel mrw;
		private EvviZo.LabelEx mrx;
		private System.Windows.Forms.Label mry;
		private System.Windows.Forms.Label mrz;
		private System.Windows.Forms.Label msa;
		private System.Windows.Forms.Label msb;
		private System.Windows.Forms.Label msc;
		private System.Windows.Forms.Label msd;
		private System.Windows.Forms.Panel mse;
		private System.Windows.Forms.Label msf;
		private System.Windows.Forms.Panel msh;
		private System.Windows.Forms.Label msi;
		private System.Windows.Forms.Label msj;
		private System.Windows.Forms.Label msk;
		private System.Windows.Forms.Label msl;
		private System.Windows.Forms.Label msm;
		private System.Windows.Forms.Label msn;
		private System.Windows.Forms.Label mso;
		private System.Windows.Forms.Label msp;
		private Button _btnByoto;
		private LabelEx LabelStTerm;
		private LabelEx LabelEdTerm;
		private LabelEx LabeltodaysHistory;
		private LabelEx LabelLastTime;
		private C1.Win.C1Command.C1DockingTab m_tab;
		private C1.Win.C1Command.C1DockingTabPage m_tabByoto;
		private C1.Win.C1Command.C1DockingTabPage m_tabSoap;
		private C1.Win.C1Command.C1DockingTabPage m_tabRep;
		private C1.Win.C1Command.C1DockingTabPage m_tabReadListDay;
		private Panel Panel1;
		private Label _LabelByoto;
		private Button Button1;
		private Button ButtonReloadByoto;
		private Button ButtonDetailByoto;
		private Button ButtonDeleteByoto;
		private Button ButtonKarteByoto;
		private Button ButtonReloadSoap;
		private Button ButtonDetailSoap;
		private Button ButtonDeleteSoap;
		private Button ButtonKarteSoap;
		private Button ButtonReloadRep;
		private Button ButtonDetailRep;
		private Button ButtonDeleteRep;
		private Panel PanelGrdByoto;
		private Label LabelNonVisitByoto;
		private C1.Win.C1FlexGrid.C1FlexGrid m_GrdByoto;
		private Panel PanelGrdSoap;
		private Label LabelNonVisitSoap;
		private C1.Win.C1FlexGrid.C1FlexGrid m_GrdSoap;
		private Panel PanelGrdRep;
		private Label LabelNonVisitRep;
		private C1.Win.C1FlexGrid.C1FlexGrid m_GrdRep;
		private Panel PanelGrdKI;
		private Label LabelNonVisitKI;
		private C1.Win.C1FlexGrid.C1FlexGrid m_GrdKI;
		private Panel PanelGrdReadListDay;
		private Label LabelNonVisitReadListDay;
		private Label LabelNewestKISetDay;
		private Label LabelKloc;
		private Label LabelKilo;
		private Button ButtonAairy;
		private Button ButtonKirokuKakunin;
		private Button ButtonKilo;
		private Label LabelKagenitaisaku;
		private Label LabelWeight;
		private Label LabelLastWeight;
		private Label LabelWeightTotalKG;
		private Label LabelWeightTotal;
		private Label _LabelWeightTotalG;
		private Label LabelLastWeightTotalKG;
		private Label LabelLastWeightTotal;
		private Button ButtonKagenitaisaku;
		private Button ButtonWeightHistory;
		private Button ButtonEnlargement;
		private Panel ButtonLine1;
		private CheckBox _CheckBox1;
		private Label LabelDog;
		private Label LabelOricon;
		private Label LabelCat;
		private Label _LabeloriconG;
		private Label _Label20;
		private Label _Label25;
		private Label LabelNoImage;
		private Label LabelST;
		private Label LabelTermST;
		private Label LabelIryohi;
		private Button nomiPrintButton;
		private Button nomiDelButton;
		private Label label65;
		private Label label66;
		private Label kyInjectNoLabel;
		private Label kyDateLabel;
		private Label label63;
		private Label kyInjectNoCapLabel;
		private DropDownButton vaNewDropDownButton;
		private DropDownButton nomiDropDownButton;
		private DropDownButton fiDropDownButton;
		private Panel imageDataPanel;
		private Panel imageDataPanelC;
		private Panel imageDataPagePanel;
		private C1.Win.C1FlexGrid.C1FlexGrid datetimeGrid;
		private C1.Win.C1FlexGrid.C1FlexGrid oneGrid;
		private Panel typicalPanel;
		private C1.Win.C1FlexGrid.C1FlexGrid ekarteConsultDateGrid;
		private Label label61;
		private Label nyVal02CapLabel;
		private Label label72;
		private Label label74;
		private Label nyNotesLabel;
		private Label label77;
		private Label label78;
		private Label nyDateLabel;
		private Label label80;
		private Label label81;
		private Label nyVal01CapLabel;
		private Label nyVal07CapLabel;
		private Label nyVal04CapLabel;
		private Label nyVal05CapLabel;
		private Label nyVal06CapLabel;
		private Label nyVal08CapLabel;
		private Label nySed5NameLabel;
		private Label nySed4NameLabel;
		private Label nySed3NameLabel;
		private Button _Button1;
		private System.Windows.Forms.GroupBox mrd;
		private System.Windows.Forms.Button mre;
		private System.Windows.Forms.GroupBox mrh;
		private System.Windows.Forms.GroupBox mrp;
		private System.Windows.Forms.TextBox mrr;
		private System.Windows.Forms.Button mrs;
		private System.Windows.Forms.PictureBox mru;
		private System.Windows.Forms.RadioButton msq;

		//NOTE: The following procedure is required by the Windows Form Designer
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new Container();
			LayoutSizer = new C1.Win.C1Sizer.C1SizerLight(components);
			C1CommandHolder1 = new C1.Win.C1Command.C1CommandHolder();
			TimerDelConsultItem = new System.Windows.Forms.Timer(components);
			TimerImgDataList_Next = new System.Windows.Forms.Timer(components);
			TimerImgDataList_Prev = new System.Windows.Forms.Timer(components);
			TimerGraph = new System.Windows.Forms.Timer(components);
			C1SuperTooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			C1Report1 = new C1.C1Report.C1Report();
			C1ContextMenu1 = new C1.Win.C1Command.C1ContextMenu();
			LabelTooltip = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			NextButton = new Label();
			ExportDropDown = new Panel();
			SaveButton = new Label();
			DateLabel = new Label();
			NameLabel = new Label();
			OwnerLabel = new Label();
			ClearButton = new Button();
			CloseButton = new Button();
			ListPanel2 = new Button();
			DetailGrid = new Panel();
			WeightLabel2 = new Label();
			UnitLabel = new Label();
			ExportButton2 = new Button();
			FilterPanel = new Panel();
			PanelConsultHistory1 = new Panel();
			PanelConsultHistoryTitle = new Panel();
			PanelConsultHistoryBody = new Panel();
			BtnConsultHistoryClose = new Button();
			BtnConsultHistoryCancel = new Button();
			ViewDropDown = new DropDownButton();
			SubjectLabel = new Label();
			KensaFormatComboBox = new ComboBox();
			Chart = new C1.Win.C1Chart.C1Chart();
			SortDropDown = new C1.Win.C1FlexGrid.C1FlexGrid();
			KenTab = new C1.Win.C1Command.C1DockingTab();
			KenTabPage7 = new C1.Win.C1Command.C1DockingTabPage();
			KenTabPage8 = new C1.Win.C1Command.C1DockingTabPage();
			HistoryTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			HistoryTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			DetailPanel = new Panel();
			RefreshButton = new Button();
			DispHistoryRadio = new RadioButton();
			DispOneRadio = new RadioButton();
			ConsultPanel01 = new Label();
			ConsultPanel02 = new Label();
			ActionPanel = new Panel();
			ConsultPanel04 = new Label();
			ConsultPanel03 = new Label();
			ConsultPanel05 = new Label();
			ConsultPanel06 = new Label();
			ConfirmButton = new Button();
			VitalControl = new UserCtrlVital();
			KarteAttendingLabel = new LabelEx();
			KarteAttendingCapLabel = new LabelEx();
			ResetButton2 = new Button();
			TopPanel = new Panel();
			FkNewDropDownButton = new DropDownButton();
			ActionButton01 = new Button();
			ActionButton02 = new Button();
			ActionButton03 = new Button();
			Panel01 = new Panel();
			ConsultPanel07 = new Label();
			Grid01 = new C1.Win.C1FlexGrid.C1FlexGrid();
			ConsultPanel34 = new Button();
			ConsultPanel37 = new Button();
			HeaderPanel = new Panel();
			ConsultPanel29 = new Button();
			ConsultPanel30 = new Button();
			ConsultPanel31 = new Button();
			TitleLabel = new Label();
			ConsultPanel32 = new Button();
			ConsultPanel33 = new Button();
			ConsultPanel36 = new Button();
			ConsultPanel38 = new Button();
			ConsultPanel39 = new Button();
			ConsultPanel40 = new Button();
			ConsultPanel41 = new Button();
			ContentPanel = new DropDownButton();
			FilterDropDown2 = new DropDownButton();
			DateComboBox = new ComboBox();
			TypeComboBox = new ComboBox();
			StatusLabel2 = new Label();
			ContentPanel3 = new GroupBox();
			ConsultPanel28 = new Button();
			ConsultPanel42 = new Button();
			ConsultPanel43 = new Button();
			FilterDropDown = new ComboBox();
			ChartPanel = new C1.Win.C1FlexGrid.C1FlexGrid();
			ExportButton = new RadioButton();
			DetailLabel = new RadioButton();
			SummaryLabel = new Label();
			DateCaptionLabel = new Label();
			TypeCaptionLabel = new Label();
			ConsultPanel46 = new Button();
			ekarteConsultDateGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			NoteLabel = new Label();
			CountLabel = new Label();
			HistoryBrowser = new WebBrowser();
			DescriptionLabel = new Label();
			FilterGroupBox = new GroupBox();
			FooterPanel = new Panel();
			ConsultPanel35 = new Button();
			ToolbarPanel = new Panel();
			DateLabel2 = new Label();
			AmountLabel = new Label();
			OwnerLabel2 = new Label();
			VisitLabel = new Label();
			DoctorLabel = new Label();
			WeightLabel = new Label();
			ContentPanel2 = new Panel();
			ReminderLabel = new Label();
			HintLabel = new Label();
			LeftPanel = new Panel();
			AllRadio = new RadioButton();
			ResetButton = new RadioButton();
			WeekRadio = new RadioButton();
			ColumnLabel = new RadioButton();
			ValueLabel = new RadioButton();
			ConsultPanel44 = new Button();
			ConsultPanel45 = new Button();
			ValueLabel2 = new Label();
			TemperatureLabel = new Label();
			PulseLabel = new Label();
			MemoLabel = new Label();
			TreatmentLabel = new Label();
			DiagnosisLabel = new Label();
			MedicineLabel = new Label();
			VaccineLabel = new Label();
			ChargeLabel = new Label();
			SidePanel = new Panel();
			ButtonPanel = new Panel();
			BottomPanel = new Panel();
			ListPanel = new Panel();
			TitleCaptionLabel = new Label();
			NoteCaptionLabel = new Label();
			OwnerCaptionLabel = new Label();
			ErrorLabel = new Label();
			ConsultPanel08 = new Label();
			ConsultPanel09 = new Label();
			Panel02 = new Panel();
			DropDown01 = new DropDownButton();
			ActionButton04 = new Button();
			ActionButton05 = new Button();
			ActionButton06 = new Button();
			Label03 = new Label();
			ConsultPanel11 = new Label();
			ConsultPanel12 = new Label();
			ConsultPanel13 = new Label();
			Grid02 = new C1.Win.C1FlexGrid.C1FlexGrid();
			Panel03 = new Panel();
			ConsultPanel14 = new Label();
			ConsultPanel15 = new Label();
			Panel04 = new Panel();
			DropDown02 = new DropDownButton();
			ActionButton07 = new Button();
			ActionButton08 = new Button();
			ConsultPanel16 = new Label();
			ConsultPanel18 = new Label();
			ConsultPanel20 = new Label();
			ConsultPanel22 = new Label();
			ConsultPanel23 = new Label();
			ConsultPanel26 = new Label();
			Grid03 = new C1.Win.C1FlexGrid.C1FlexGrid();
			Panel05 = new Panel();
			ConsultPanel17 = new Label();
			ConsultPanel19 = new Label();
			ConsultPanel21 = new Label();
			ConsultPanel24 = new Label();
			ConsultPanel25 = new Label();
			ConsultPanel27 = new Label();
			Panel06 = new Panel();
			DropDown03 = new DropDownButton();
			ActionButton09 = new Button();
			ActionButton10 = new Button();
			Grid04 = new C1.Win.C1FlexGrid.C1FlexGrid();
			ConsultPanel47 = new Label();
			ConsultPanel48 = new Label();
			ConsultPanel53 = new Label();
			ConsultPanel54 = new Label();
			ConsultPanel55 = new Label();
			ConsultPanel56 = new Label();
			ConsultPanel57 = new Label();
			ConsultPanel58 = new Label();
			ConsultPanel59 = new Label();
			ConsultPanel60 = new Label();
			ConsultPanel61 = new Label();
			nyVal02CapLabel = new Label();
			nyNotesLabel = new Label();
			nyDateLabel = new Label();
			nyVal01CapLabel = new Label();
			nyVal07CapLabel = new Label();
			nyVal04CapLabel = new Label();
			nyVal05CapLabel = new Label();
			nyVal06CapLabel = new Label();
			nyVal08CapLabel = new Label();
			nySed5NameLabel = new Label();
			nySed4NameLabel = new Label();
			nySed3NameLabel = new Label();
			Panel07 = new Panel();
			ConsultPanel49 = new Label();
			ConsultPanel50 = new Label();
			ConsultPanel51 = new Label();
			ConsultPanel52 = new Label();
			HistoryLabel1 = new System.Windows.Forms.Label();
			HistoryLabel2 = new System.Windows.Forms.Label();
			HistoryLabel3 = new System.Windows.Forms.Label();
			HistoryLabel4 = new System.Windows.Forms.Label();
			HistoryLabel5 = new System.Windows.Forms.Label();
			HistoryGroupBox1 = new System.Windows.Forms.GroupBox();
			HistoryLabel6 = new System.Windows.Forms.Label();
			HistoryLabel7 = new System.Windows.Forms.Label();
			HistoryLabel8 = new System.Windows.Forms.Label();
			HistoryLabel9 = new System.Windows.Forms.Label();
			HistoryLabel10 = new System.Windows.Forms.Label();
			HistoryLabel11 = new System.Windows.Forms.Label();
			HistoryLabel12 = new System.Windows.Forms.Label();
			HistoryLabel13 = new System.Windows.Forms.Label();
			HistoryLabel14 = new System.Windows.Forms.Label();
			HistoryLabel15 = new System.Windows.Forms.Label();
			HistoryTextBox1 = new System.Windows.Forms.TextBox();
			HistoryTextBox2 = new System.Windows.Forms.TextBox();
			HistoryGrid1 = new C1.Win.C1FlexGrid.C1FlexGrid();
			HistoryLabel16 = new System.Windows.Forms.Label();
			HistoryLabel17 = new System.Windows.Forms.Label();
			HistoryLabel18 = new System.Windows.Forms.Label();
			HistoryButton1 = new System.Windows.Forms.Button();
			HistoryLabel19 = new System.Windows.Forms.Label();
			HistoryLabel20 = new System.Windows.Forms.Label();
			HistoryLabel21 = new System.Windows.Forms.Label();
			HistoryLabel22 = new System.Windows.Forms.Label();
			HistoryLabel23 = new System.Windows.Forms.Label();
			HistoryTextBox3 = new System.Windows.Forms.TextBox();
			HistoryLabel24 = new System.Windows.Forms.Label();
			HistoryPanel1 = new System.Windows.Forms.Panel();
			HistoryComboBox1 = new System.Windows.Forms.ComboBox();
			HistoryPanel2 = new System.Windows.Forms.Panel();
			HistoryButton2 = new System.Windows.Forms.Button();
			HistoryButton3 = new System.Windows.Forms.Button();
			HistoryButton4 = new System.Windows.Forms.Button();
			HistoryButton5 = new System.Windows.Forms.Button();
			HistoryLabel25 = new System.Windows.Forms.Label();
			HistoryPanel3 = new System.Windows.Forms.Panel();
			HistoryGroupBox2 = new System.Windows.Forms.GroupBox();
			HistoryDropDownButton1 = new DropDownButton();
			HistoryButton6 = new System.Windows.Forms.Button();
			HistoryButton7 = new System.Windows.Forms.Button();
			HistoryButton8 = new System.Windows.Forms.Button();
			HistoryGroupBox3 = new System.Windows.Forms.GroupBox();
			HistoryPanelEx1 = new PanelEx();
			HistoryLabelEx1 = new LabelEx();
			HistoryLabelEx2 = new LabelEx();
			HistoryLabelEx3 = new LabelEx();
			HistoryLabelEx4 = new LabelEx();
			HistoryLabelEx5 = new LabelEx();
			HistoryLabelEx6 = new LabelEx();
			PanelEx1Comment1 = new PanelEx();
			labelEx = new EvviZo.LabelEx();
			HistoryLabel26 = new System.Windows.Forms.Label();
			HistoryButton9 = new System.Windows.Forms.Button();
			HistoryLabel27 = new System.Windows.Forms.Label();
			HistoryButton10 = new System.Windows.Forms.Button();
			HistoryDropDownButton2 = new DropDownButton();
			HistoryGrid2 = new C1.Win.C1FlexGrid.C1FlexGrid();
			HistoryPanel4 = new System.Windows.Forms.Panel();
			HistoryButton11 = new System.Windows.Forms.Button();
			HistoryPanel5 = new System.Windows.Forms.Panel();
			HistoryGroupBox4 = new System.Windows.Forms.GroupBox();
			HistoryCheckBox1 = new System.Windows.Forms.CheckBox();
			HistoryCheckBox2 = new System.Windows.Forms.CheckBox();
			HistoryCheckBox3 = new System.Windows.Forms.CheckBox();
			HistoryLabel28 = new System.Windows.Forms.Label();
			HistoryLabel29 = new System.Windows.Forms.Label();
			HistoryGroupBox5 = new System.Windows.Forms.GroupBox();
			HistoryRadioButton1 = new System.Windows.Forms.RadioButton();
			HistoryRadioButton2 = new System.Windows.Forms.RadioButton();
			HistoryRadioButton3 = new System.Windows.Forms.RadioButton();
			HistoryRadioButton4 = new System.Windows.Forms.RadioButton();
			HistoryRadioButton5 = new System.Windows.Forms.RadioButton();
			HistoryRadioButton6 = new System.Windows.Forms.RadioButton();
			HistoryPanel6 = new System.Windows.Forms.Panel();
			HistoryLabel30 = new System.Windows.Forms.Label();
			HistoryButton12 = new System.Windows.Forms.Button();
			HistoryLabel31 = new System.Windows.Forms.Label();
			HistoryGroupBox6 = new System.Windows.Forms.GroupBox();
			HistoryTextBox4 = new System.Windows.Forms.TextBox();
			HistoryTextBox5 = new System.Windows.Forms.TextBox();
			HistoryLabel32 = new System.Windows.Forms.Label();
			PanelSeparater20 = new Panel();
			PanelSeparater21 = new Panel();
			PanelSeparater22 = new Panel();
			PanelDtaBase = new Panel();
			PanelSeparateConsultHistoryTitle = new Panel();
			PanelWarning = new Panel();
			TB_WarningComment = new TextBox();
			PanelSeparateWarning = new Panel();
			PanelComment1 = new Panel();
			PanelConsultHistoryS1 = new Panel();
			PanelConsultHistoryS2 = new Panel();
			PanelConsultHistoryS3 = new Panel();
			PanelConsultHistoryS4 = new Panel();
			PanelConsultHistoryS5 = new Panel();
			PanelConsultHistoryS6 = new Panel();
			PanelConsultHistoryS7 = new Panel();
			PanelConsultHistoryS8 = new Panel();
			PanelConsultHistoryS9 = new Panel();
			PanelConsultHistoryS10 = new Panel();
			PanelConsultHistoryS11 = new Panel();
			PanelConsultHistoryStar_BTN = new Panel();
			PanelConsultHistoryStar_Btn = new Panel();
			PanelConsultHistoryStar_Btn2 = new Panel();
			PanelConsultHistoryStar_Btn3 = new Panel();
			PanelConsultHistoryStar_Btn4 = new Panel();
			PanelConsultHistoryStar_Btn5 = new Panel();
			PanelConsultHistoryStar_Btn6 = new Panel();
			PanelConsultHistoryStar_Btn7 = new Panel();
			PanelConsultHistoryStar_Btn8 = new Panel();
			PanelConsultHistoryStar_Btn9 = new Panel();
			ConsultHistoryStar_LblS11 = new Label();
			PanelConsultHistoryStar_BtnS11 = new Panel();
			PanelSeparateConsultHistoryS1 = new Panel();
			PanelSeparateConsultHistoryS2 = new Panel();
			PanelSeparateConsultHistoryS3 = new Panel();
			PanelSeparateConsultHistoryS4 = new Panel();
			PanelSeparateConsultHistoryS5 = new Panel();
			PanelSeparateConsultHistoryS6 = new Panel();
			PanelSeparateConsultHistoryS7 = new Panel();
			PanelSeparateConsultHistoryS8 = new Panel();
			PanelSeparateConsultHistoryS9 = new Panel();
			PanelSeparateConsultHistoryS10 = new Panel();
			Label34 = new Label();
			Label33 = new Label();
			Label32 = new Label();
			Label31 = new Label();
			Label30 = new Label();
			Label29 = new Label();
			Label28 = new Label();
			Label27 = new Label();
			Label26 = new Label();
			Label24 = new Label();
			Label23 = new Label();
			Label22 = new Label();
			Label21 = new Label();
			Label19 = new Label();
			Label18 = new Label();
			Label16 = new Label();
			Label15 = new Label();
			PanelD = new Panel();
			PanelStar = new Panel();
			GroupBoxStar = new GroupBox();
			LabelConsutHistoryS11 = new Label();
			RB_SetFlag1 = new RadioButton();
			RB_SetFlagS11 = new RadioButton();
			RB_SetFlag3 = new RadioButton();
			PanelRadioButton_BtsFlg = new Panel();
			RB_BtsFlg1 = new RadioButton();
			RB_BtsFlg2 = new RadioButton();
			RB_BtsFlg3 = new RadioButton();
			Label53 = new Label();
			Label54 = new Label();
			Label38 = new Label();
			Label37 = new Label();
			Label36 = new Label();
			cq = new System.Windows.Forms.Label();
			cK = new System.Windows.Forms.Label();
			cs = new System.Windows.Forms.Label();
			cd = new System.Windows.Forms.Label();
			cy = new System.Windows.Forms.Label();
			c1 = new System.Windows.Forms.Label();
			ct = new System.Windows.Forms.Label();
			cM = new System.Windows.Forms.Label();
			L = new System.Windows.Forms.RadioButton();
			B = new System.Windows.Forms.RadioButton();
			cZ = new System.Windows.Forms.Panel();
			cE = new System.Windows.Forms.Label();
			cS = new System.Windows.Forms.Label();
			c2 = new System.Windows.Forms.Label();
			cX = new System.Windows.Forms.Label();
			cN = new System.Windows.Forms.Label();
			cA = new System.Windows.Forms.Label();
			cj = new System.Windows.Forms.Label();
			vho = new System.Windows.Forms.PictureBox();
			M = new System.Windows.Forms.PictureBox();
			cI = new System.Windows.Forms.Panel();
			c0 = new System.Windows.Forms.Label();
			c3 = new System.Windows.Forms.Label();
			cJ = new System.Windows.Forms.Label();
			cV = new System.Windows.Forms.Label();
			cD = new System.Windows.Forms.Label();
			cR = new System.Windows.Forms.Label();
			cY = new System.Windows.Forms.Panel();
			c6 = new System.Windows.Forms.Label();
			cn = new System.Windows.Forms.Panel();
			cT = new System.Windows.Forms.Label();
			cO = new System.Windows.Forms.Label();
			cL = new System.Windows.Forms.Label();
			cB = new System.Windows.Forms.Label();
			cU = new System.Windows.Forms.Label();
			c5 = new System.Windows.Forms.Label();
			co = new System.Windows.Forms.Label();
			cp = new System.Windows.Forms.Label();
			lblStTerm = new LabelEx();
			lblEdTerm = new LabelEx();
			lbltodaysHistory = new LabelEx();
			lblLastTime = new LabelEx();
			tab = new C1.Win.C1Command.C1DockingTab();
			tabByoto = new C1.Win.C1Command.C1DockingTabPage();
			btnByoto = new Button();
			LabelByoto = new Label();
			pnlGrdByoto = new Panel();
			GrdByoto = new C1.Win.C1FlexGrid.C1FlexGrid();
			tabSoap = new C1.Win.C1Command.C1DockingTabPage();
			pnlGrdSoap = new Panel();
			GrdSoap = new C1.Win.C1FlexGrid.C1FlexGrid();
			tabRep = new C1.Win.C1Command.C1DockingTabPage();
			pnlGrdRep = new Panel();
			GrdRep = new C1.Win.C1FlexGrid.C1FlexGrid();
			tabReadListDay = new C1.Win.C1Command.C1DockingTabPage();
			pnlGrdReadListDay = new Panel();
			PanelByoto = new Panel();
			ButtonByoto = new Button();
			btnReloadByoto = new Button();
			btnDetailByoto = new Button();
			btnDeleteByoto = new Button();
			btnKarteByoto = new Button();
			btnReloadSoap = new Button();
			btnDetailSoap = new Button();
			btnDeleteSoap = new Button();
			btnKarteSoap = new Button();
			btnReloadRep = new Button();
			btnDetailRep = new Button();
			btnDeleteRep = new Button();
			lblNonVisitByoto = new Label();
			lblNonVisitSoap = new Label();
			lblNonVisitRep = new Label();
			pnlGrdKI = new Panel();
			GrdKI = new C1.Win.C1FlexGrid.C1FlexGrid();
			lblNonVisitKI = new Label();
			lblNonVisitReadListDay = new Label();
			lblNewestKISetDay = new Label();
			lblKloc = new Label();
			lblKilo = new Label();
			btnAairy = new Button();
			btnKirokuKakunin = new Button();
			btnKilo = new Button();
			lblKagenitaisaku = new Label();
			lblWeight = new Label();
			lblLastWeight = new Label();
			lblWeightTotalKG = new Label();
			lblWeightTotal = new Label();
			LabelWeightTotalG = new Label();
			lblLastWeightTotalKG = new Label();
			lblLastWeightTotal = new Label();
			btnKagenitaisaku = new Button();
			btnWeightHistory = new Button();
			btnEnlargement = new Button();
			btnLine1 = new Panel();
			CheckBox1 = new CheckBox();
			lblDog = new Label();
			lblOricon = new Label();
			lblCat = new Label();
			LabeloriconG = new Label();
			Label20 = new Label();
			Label25 = new Label();
			lblNoImage = new Label();
			lblST = new Label();
			lblTermST = new Label();
			lblIryohi = new Label();
			Label2 = new System.Windows.Forms.Label();
			Label1 = new System.Windows.Forms.Label();
			GroupBox1 = new System.Windows.Forms.GroupBox();
			StateNone = new System.Windows.Forms.RadioButton();
			StateBothTra = new System.Windows.Forms.RadioButton();
			Label17 = new System.Windows.Forms.Label();
			BSearch = new System.Windows.Forms.Button();
			BSearchcb = new System.Windows.Forms.Button();
			Panel7 = new System.Windows.Forms.Panel();
			Label10 = new System.Windows.Forms.Label();
			Label8 = new System.Windows.Forms.Label();
			Label6 = new System.Windows.Forms.Label();
			Label57 = new System.Windows.Forms.Label();
			Label61 = new System.Windows.Forms.Label();
			BPet = new System.Windows.Forms.Button();
			BHos = new System.Windows.Forms.Button();
			GroupBox78 = new System.Windows.Forms.GroupBox();
			Label13 = new System.Windows.Forms.Label();
			Label11 = new System.Windows.Forms.Label();
			SortKeyCB = new System.Windows.Forms.ComboBox();
			Panel14 = new System.Windows.Forms.Panel();
			Panel15 = new System.Windows.Forms.Panel();
			BRecheck = new System.Windows.Forms.Button();
			VIPCheck = new System.Windows.Forms.CheckBox();
			BDelete = new System.Windows.Forms.Button();
			BCopy = new System.Windows.Forms.Button();
			HistoryGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			GroupBox79 = new System.Windows.Forms.GroupBox();
			Check_UserDateFix_Open = new System.Windows.Forms.CheckBox();
			Check_UserDateFix_Crea = new System.Windows.Forms.CheckBox();
			Check_UserDateFix_Close = new System.Windows.Forms.CheckBox();
			Check_UserDateFix_Final = new System.Windows.Forms.CheckBox();
			AllViewCheck = new System.Windows.Forms.CheckBox();
			BFilter = new System.Windows.Forms.Button();
			txt_FilterKeyword = new System.Windows.Forms.TextBox();
			GroupBox80 = new System.Windows.Forms.GroupBox();
			FilOptAll = new System.Windows.Forms.RadioButton();
			FilOptTri = new System.Windows.Forms.RadioButton();
			FilOptVie = new System.Windows.Forms.RadioButton();
			Panel4 = new System.Windows.Forms.Panel();
			Label4 = new System.Windows.Forms.Label();
			Label14 = new System.Windows.Forms.Label();
			StateBothOut = new System.Windows.Forms.RadioButton();
			Label62 = new System.Windows.Forms.Label();
			CableFilOut = new System.Windows.Forms.RadioButton();
			BCableFilter = new System.Windows.Forms.Button();
			GroupBox81 = new System.Windows.Forms.GroupBox();
			Label12 = new System.Windows.Forms.Label();
			SickNameHi = new System.Windows.Forms.TextBox();
			SickNameHiSearch = new System.Windows.Forms.Button();
			SickNameHiL = new System.Windows.Forms.Label();
			Panel6 = new System.Windows.Forms.Panel();
			C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			CName = new System.Windows.Forms.Label();
			C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			GroupBox22 = new System.Windows.Forms.GroupBox();
			ToLastDays = new System.Windows.Forms.TextBox();
			FromLastDays = new System.Windows.Forms.TextBox();
			LastTreatmentType = new System.Windows.Forms.TextBox();
			BLastDayCheck = new System.Windows.Forms.Button();
			Label5 = new System.Windows.Forms.Label();
			Label7 = new System.Windows.Forms.Label();
			Label58 = new System.Windows.Forms.Label();
			Label60 = new System.Windows.Forms.Label();
			Label3 = new System.Windows.Forms.Label();
			Label9 = new System.Windows.Forms.Label();
			GroupBox59 = new System.Windows.Forms.GroupBox();
			BSetSickName = new System.Windows.Forms.Button();
			SickName = new System.Windows.Forms.TextBox();
			Label63 = new System.Windows.Forms.Label();
			Label49 = new System.Windows.Forms.Label();
			buttonProjectDate = new System.Windows.Forms.Button();
			Panel16 = new System.Windows.Forms.Panel();
			WebBrowser1 = new System.Windows.Forms.WebBrowser();
			Label59 = new System.Windows.Forms.Label();
			BLastDayCheckClear = new System.Windows.Forms.Button();
			nomiPrintButton = new Button();
			nomiDelButton = new Button();
			label65 = new Label();
			label66 = new Label();
			kyInjectNoLabel = new Label();
			kyDateLabel = new Label();
			label63 = new Label();
			kyInjectNoCapLabel = new Label();
			vaNewDropDownButton = new DropDownButton();
			nomiDropDownButton = new DropDownButton();
			fiDropDownButton = new DropDownButton();
			imageDataPanel = new Panel();
			FooterPanel2 = new Panel();
			SaveButton2 = new Button();
			DeleteButton = new Button();
			ButtonPanel2 = new Panel();
			ImageDataGroupBox = new GroupBox();
			ImageDataPdfRadio = new RadioButton();
			ImageDataAllRadio = new RadioButton();
			YearRadioButton = new RadioButton();
			ImageDataImgRadio = new RadioButton();
			imageDataPanelC = new Panel();
			imageDataPagePanel = new Panel();
			RemarkLabel = new Label();
			ReferenceLabel = new Label();
			datetimeGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			oneGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			typicalPanel = new Panel();
			Typical1Radio = new RadioButton();
			Typical3Radio = new RadioButton();
			Typical2Radio = new RadioButton();
			label61 = new Label();
			label72 = new Label();
			label74 = new Label();
			label77 = new Label();
			label78 = new Label();
			label80 = new Label();
			label81 = new Label();
			_Button1 = new Button();
			mrd = new System.Windows.Forms.GroupBox();
			mre = new System.Windows.Forms.Button();
			mrh = new System.Windows.Forms.GroupBox();
			mrp = new System.Windows.Forms.GroupBox();
			mrr = new System.Windows.Forms.TextBox();
			mrs = new System.Windows.Forms.Button();
			mru = new System.Windows.Forms.PictureBox();
			msq = new System.Windows.Forms.RadioButton();
			ImagePageBrowser = new System.Windows.Forms.WebBrowser();
			panel14.SuspendLayout();
			panel13.SuspendLayout();
			consultHistoryPanel.SuspendLayout();
			_PanelConsultHistory1.SuspendLayout();
			_PanelConsultHistoryTitle.SuspendLayout();
			_PanelConsultHistoryBody.SuspendLayout();
			((ISupportInitialize)chart).BeginInit();
			((ISupportInitialize)historyGrid).BeginInit();
			kenTab.SuspendLayout();
			kenTabPage7.SuspendLayout();
			kenTabPage8.SuspendLayout();
			_HistoryTabPage1.SuspendLayout();
			_HistoryTabPage2.SuspendLayout();
			graphPanel.SuspendLayout();
			infoMaxCheckPanel.SuspendLayout();
			fkHistoryPanel.SuspendLayout();
			fkExamVer1Panel.SuspendLayout();
			((ISupportInitialize)fkGrid).BeginInit();
			ekarteConsultDailyPanel.SuspendLayout();
			ekarteAddConsultGroupBox.SuspendLayout();
			((ISupportInitialize)ekarteSpecDetailGrid).BeginInit();
			((ISupportInitialize)ekarteConsultDateGrid).BeginInit();
			groupBox10.SuspendLayout();
			ekarteImgDataInfoPanel.SuspendLayout();
			ekarteImgDataCommentPanel.SuspendLayout();
			ekarteImgDataPagePanel.SuspendLayout();
			ekarteImgDataFilterPanel.SuspendLayout();
			ekarteImgDatasPanelC.SuspendLayout();
			ekarteImgDatasBasePanel.SuspendLayout();
			ekarteImgDatasPanelB.SuspendLayout();
			ekarteImgDatasPanelA.SuspendLayout();
			nkHistoryPanel.SuspendLayout();
			((ISupportInitialize)nkGrid).BeginInit();
			panel4.SuspendLayout();
			bkHistoryPanel.SuspendLayout();
			((ISupportInitialize)bkGrid).BeginInit();
			panel6.SuspendLayout();
			nyHistoryPanel.SuspendLayout();
			((ISupportInitialize)nyGrid).BeginInit();
			panel8.SuspendLayout();
			_HistoryGroupBox1.SuspendLayout();
			((ISupportInitialize)_HistoryGrid1).BeginInit();
			_HistoryPanel1.SuspendLayout();
			_HistoryPanel2.SuspendLayout();
			_HistoryPanel3.SuspendLayout();
			_HistoryGroupBox2.SuspendLayout();
			_HistoryGroupBox3.SuspendLayout();
			_HistoryPanelEx1.SuspendLayout();
			_PanelEx1Comment1.SuspendLayout();
			((ISupportInitialize)_HistoryGrid2).BeginInit();
			_HistoryPanel4.SuspendLayout();
			_HistoryPanel5.SuspendLayout();
			_HistoryGroupBox4.SuspendLayout();
			_HistoryGroupBox5.SuspendLayout();
			_HistoryPanel6.SuspendLayout();
			_HistoryGroupBox6.SuspendLayout();
			_PanelSeparater20.SuspendLayout();
			_PanelSeparater21.SuspendLayout();
			_PanelSeparater22.SuspendLayout();
			_PanelDtaBase.SuspendLayout();
			_PanelSeparateConsultHistoryTitle.SuspendLayout();
			_PanelWarning.SuspendLayout();
			_PanelSeparateWarning.SuspendLayout();
			_PanelComment1.SuspendLayout();
			_PanelConsultHistoryS1.SuspendLayout();
			_PanelConsultHistoryS2.SuspendLayout();
			_PanelConsultHistoryS3.SuspendLayout();
			_PanelConsultHistoryS4.SuspendLayout();
			_PanelConsultHistoryS5.SuspendLayout();
			_PanelConsultHistoryS6.SuspendLayout();
			_PanelConsultHistoryS7.SuspendLayout();
			_PanelConsultHistoryS8.SuspendLayout();
			_PanelConsultHistoryS9.SuspendLayout();
			_PanelConsultHistoryS10.SuspendLayout();
			_PanelConsultHistoryS11.SuspendLayout();
			_PanelConsultHistoryStar_BTN.SuspendLayout();
			_PanelConsultHistoryStar_Btn.SuspendLayout();
			_PanelConsultHistoryStar_Btn2.SuspendLayout();
			_PanelConsultHistoryStar_Btn3.SuspendLayout();
			_PanelConsultHistoryStar_Btn4.SuspendLayout();
			_PanelConsultHistoryStar_Btn5.SuspendLayout();
			_PanelConsultHistoryStar_Btn6.SuspendLayout();
			_PanelConsultHistoryStar_Btn7.SuspendLayout();
			_PanelConsultHistoryStar_Btn8.SuspendLayout();
			_PanelConsultHistoryStar_Btn9.SuspendLayout();
			_PanelConsultHistoryStar_BtnS11.SuspendLayout();
			_PanelSeparateConsultHistoryS1.SuspendLayout();
			_PanelSeparateConsultHistoryS2.SuspendLayout();
			_PanelSeparateConsultHistoryS3.SuspendLayout();
			_PanelSeparateConsultHistoryS4.SuspendLayout();
			_PanelSeparateConsultHistoryS5.SuspendLayout();
			_PanelSeparateConsultHistoryS6.SuspendLayout();
			_PanelSeparateConsultHistoryS7.SuspendLayout();
			_PanelSeparateConsultHistoryS8.SuspendLayout();
			_PanelSeparateConsultHistoryS9.SuspendLayout();
			_PanelSeparateConsultHistoryS10.SuspendLayout();
			_PanelD.SuspendLayout();
			_PanelStar.SuspendLayout();
			_GroupBoxStar.SuspendLayout();
			_PanelRadioButton_BtsFlg.SuspendLayout();
			mri.SuspendLayout();
			((ISupportInitialize)mrt).BeginInit();
			((ISupportInitialize)mrv).BeginInit();
			mrw.SuspendLayout();
			mse.SuspendLayout();
			msh.SuspendLayout();
			m_tab.SuspendLayout();
			m_tabByoto.SuspendLayout();
			PanelGrdByoto.SuspendLayout();
			((ISupportInitialize)m_GrdByoto).BeginInit();
			m_tabSoap.SuspendLayout();
			PanelGrdSoap.SuspendLayout();
			((ISupportInitialize)m_GrdSoap).BeginInit();
			m_tabRep.SuspendLayout();
			PanelGrdRep.SuspendLayout();
			((ISupportInitialize)m_GrdRep).BeginInit();
			m_tabReadListDay.SuspendLayout();
			PanelGrdReadListDay.SuspendLayout();
			Panel1.SuspendLayout();
			PanelGrdKI.SuspendLayout();
			((ISupportInitialize)m_GrdKI).BeginInit();
			ButtonLine1.SuspendLayout();
			withEventsField_GroupBox1.SuspendLayout();
			withEventsField_Panel7.SuspendLayout();
			withEventsField_GroupBox78.SuspendLayout();
			withEventsField_Panel14.SuspendLayout();
			withEventsField_Panel15.SuspendLayout();
			((ISupportInitialize)withEventsField_HistoryGrid).BeginInit();
			withEventsField_GroupBox79.SuspendLayout();
			withEventsField_GroupBox80.SuspendLayout();
			withEventsField_Panel4.SuspendLayout();
			withEventsField_GroupBox81.SuspendLayout();
			withEventsField_Panel6.SuspendLayout();
			withEventsField_C1DockingTab1.SuspendLayout();
			withEventsField_C1DockingTabPage1.SuspendLayout();
			withEventsField_C1DockingTabPage2.SuspendLayout();
			withEventsField_GroupBox22.SuspendLayout();
			withEventsField_GroupBox59.SuspendLayout();
			withEventsField_Panel16.SuspendLayout();
			imageDataPanel.SuspendLayout();
			imageDataPanelB.SuspendLayout();
			imageDataPanelA.SuspendLayout();
			imageDataGroupBox.SuspendLayout();
			imageDataPanelC.SuspendLayout();
			imageDataPagePanel.SuspendLayout();
			((ISupportInitialize)datetimeGrid).BeginInit();
			((ISupportInitialize)oneGrid).BeginInit();
			typicalPanel.SuspendLayout();
			mrd.SuspendLayout();
			mrh.SuspendLayout();
			mrp.SuspendLayout();
			((ISupportInitialize)mru).BeginInit();
			SuspendLayout();
			// 
			// label56
			// 
			label56.Location = new Point(8, 8);
			label56.Name = "label56";
			label56.Size = new Size(100, 20);
			// 
			// panel14
			// 
			panel14.Location = new Point(114, 8);
			panel14.Name = "panel14";
			panel14.Size = new Size(60, 40);
			// 
			// nomiNameLabel
			// 
			nomiNameLabel.Location = new Point(180, 8);
			nomiNameLabel.Name = "nomiNameLabel";
			nomiNameLabel.Size = new Size(100, 20);
			// 
			// nomiDateLabel
			// 
			nomiDateLabel.Location = new Point(286, 8);
			nomiDateLabel.Name = "nomiDateLabel";
			nomiDateLabel.Size = new Size(100, 20);
			// 
			// nomiDateNextLabel
			// 
			nomiDateNextLabel.Location = new Point(392, 8);
			nomiDateNextLabel.Name = "nomiDateNextLabel";
			nomiDateNextLabel.Size = new Size(100, 20);
			// 
			// label59
			// 
			label59.Location = new Point(498, 8);
			label59.Name = "label59";
			label59.Size = new Size(100, 20);
			// 
			// nomiEditButton
			// 
			nomiEditButton.Location = new Point(604, 8);
			nomiEditButton.Name = "nomiEditButton";
			nomiEditButton.Size = new Size(90, 26);
			nomiEditButton.Text = "編集";
			nomiEditButton.UseVisualStyleBackColor = true;
			// 
			// kyPrintButton
			// 
			kyPrintButton.Location = new Point(700, 8);
			kyPrintButton.Name = "kyPrintButton";
			kyPrintButton.Size = new Size(90, 26);
			kyPrintButton.Text = "印刷";
			kyPrintButton.UseVisualStyleBackColor = true;
			// 
			// kyDelButton
			// 
			kyDelButton.Location = new Point(796, 8);
			kyDelButton.Name = "kyDelButton";
			kyDelButton.Size = new Size(90, 26);
			kyDelButton.Text = "削除";
			kyDelButton.UseVisualStyleBackColor = true;
			// 
			// panel13
			// 
			panel13.Location = new Point(892, 8);
			panel13.Name = "panel13";
			panel13.Size = new Size(60, 40);
			// 
			// kyAreaLabel
			// 
			kyAreaLabel.Location = new Point(958, 8);
			kyAreaLabel.Name = "kyAreaLabel";
			kyAreaLabel.Size = new Size(100, 20);
			// 
			// kyDateCapLabel
			// 
			kyDateCapLabel.Location = new Point(1064, 8);
			kyDateCapLabel.Name = "kyDateCapLabel";
			kyDateCapLabel.Size = new Size(100, 20);
			kyDateCapLabel.Text = "接種日";
			// 
			// kyokenEditButton
			// 
			kyokenEditButton.Location = new Point(1170, 8);
			kyokenEditButton.Name = "kyokenEditButton";
			kyokenEditButton.Size = new Size(90, 26);
			kyokenEditButton.Text = "編集";
			kyokenEditButton.UseVisualStyleBackColor = true;
			// 
			// consultHistoryPanel
			// 
			consultHistoryPanel.Controls.Add(_PanelConsultHistory1);
			consultHistoryPanel.Controls.Add(_PanelConsultHistoryTitle);
			consultHistoryPanel.Controls.Add(_PanelConsultHistoryBody);
			consultHistoryPanel.Controls.Add(_BtnConsultHistoryClose);
			consultHistoryPanel.Controls.Add(_BtnConsultHistoryCancel);
			consultHistoryPanel.Location = new Point(8, 54);
			consultHistoryPanel.Name = "consultHistoryPanel";
			consultHistoryPanel.Size = new Size(406, 56);
			// 
			// PanelConsultHistory1
			// 
			_PanelConsultHistory1.Location = new Point(8, 8);
			_PanelConsultHistory1.Name = "PanelConsultHistory1";
			_PanelConsultHistory1.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryTitle
			// 
			_PanelConsultHistoryTitle.Location = new Point(74, 8);
			_PanelConsultHistoryTitle.Name = "PanelConsultHistoryTitle";
			_PanelConsultHistoryTitle.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryBody
			// 
			_PanelConsultHistoryBody.Location = new Point(140, 8);
			_PanelConsultHistoryBody.Name = "PanelConsultHistoryBody";
			_PanelConsultHistoryBody.Size = new Size(60, 40);
			// 
			// BtnConsultHistoryClose
			// 
			_BtnConsultHistoryClose.Location = new Point(206, 8);
			_BtnConsultHistoryClose.Name = "BtnConsultHistoryClose";
			_BtnConsultHistoryClose.Size = new Size(90, 26);
			_BtnConsultHistoryClose.Text = "閉じる";
			_BtnConsultHistoryClose.UseVisualStyleBackColor = true;
			// 
			// BtnConsultHistoryCancel
			// 
			_BtnConsultHistoryCancel.Location = new Point(302, 8);
			_BtnConsultHistoryCancel.Name = "BtnConsultHistoryCancel";
			_BtnConsultHistoryCancel.Size = new Size(90, 26);
			_BtnConsultHistoryCancel.Text = "キャンセル";
			_BtnConsultHistoryCancel.UseVisualStyleBackColor = true;
			// 
			// kyDropDownButton
			// 
			kyDropDownButton.Location = new Point(420, 54);
			kyDropDownButton.Name = "kyDropDownButton";
			kyDropDownButton.Size = new Size(90, 26);
			kyDropDownButton.Text = "新規";
			kyDropDownButton.UseVisualStyleBackColor = true;
			// 
			// pageLabel
			// 
			pageLabel.Location = new Point(516, 54);
			pageLabel.Name = "pageLabel";
			pageLabel.Size = new Size(100, 20);
			// 
			// kensaFormatComboBox
			// 
			kensaFormatComboBox.Location = new Point(622, 54);
			kensaFormatComboBox.Name = "kensaFormatComboBox";
			kensaFormatComboBox.Size = new Size(120, 22);
			// 
			// chart
			// 
			chart.Location = new Point(748, 54);
			chart.Name = "chart";
			chart.Size = new Size(400, 220);
			// 
			// historyGrid
			// 
			historyGrid.Location = new Point(8, 280);
			historyGrid.Name = "historyGrid";
			historyGrid.Size = new Size(400, 160);
			// 
			// kenTab
			// 
			kenTab.Controls.Add(kenTabPage7);
			kenTab.Controls.Add(kenTabPage8);
			kenTab.Controls.Add(_HistoryTabPage1);
			kenTab.Controls.Add(_HistoryTabPage2);
			kenTab.Location = new Point(414, 280);
			kenTab.Name = "kenTab";
			kenTab.Size = new Size(640, 400);
			// 
			// kenTabPage7
			// 
			kenTabPage7.Location = new Point(1, 24);
			kenTabPage7.Name = "kenTabPage7";
			kenTabPage7.Size = new Size(60, 40);
			// 
			// kenTabPage8
			// 
			kenTabPage8.Location = new Point(1, 24);
			kenTabPage8.Name = "kenTabPage8";
			kenTabPage8.Size = new Size(60, 40);
			// 
			// HistoryTabPage1
			// 
			_HistoryTabPage1.Location = new Point(1, 24);
			_HistoryTabPage1.Name = "HistoryTabPage1";
			_HistoryTabPage1.Size = new Size(60, 40);
			// 
			// HistoryTabPage2
			// 
			_HistoryTabPage2.Location = new Point(1, 24);
			_HistoryTabPage2.Name = "HistoryTabPage2";
			_HistoryTabPage2.Size = new Size(60, 40);
			// 
			// graphPanel
			// 
			graphPanel.Location = new Point(1060, 280);
			graphPanel.Name = "graphPanel";
			graphPanel.Size = new Size(60, 40);
			// 
			// kngraphCloseButton
			// 
			kngraphCloseButton.Location = new Point(1126, 280);
			kngraphCloseButton.Name = "kngraphCloseButton";
			kngraphCloseButton.Size = new Size(90, 26);
			kngraphCloseButton.Text = "閉じる";
			kngraphCloseButton.UseVisualStyleBackColor = true;
			// 
			// dispHistoryRadio
			// 
			dispHistoryRadio.Location = new Point(8, 686);
			dispHistoryRadio.Name = "dispHistoryRadio";
			dispHistoryRadio.Size = new Size(110, 20);
			dispHistoryRadio.Text = "過去も表示";
			dispHistoryRadio.AutoSize = true;
			// 
			// dispOneRadio
			// 
			dispOneRadio.Location = new Point(124, 686);
			dispOneRadio.Name = "dispOneRadio";
			dispOneRadio.Size = new Size(110, 20);
			dispOneRadio.Text = "当日のみ";
			dispOneRadio.AutoSize = true;
			// 
			// label4
			// 
			label4.Location = new Point(240, 686);
			label4.Name = "label4";
			label4.Size = new Size(100, 20);
			// 
			// label5
			// 
			label5.Location = new Point(346, 686);
			label5.Name = "label5";
			label5.Size = new Size(100, 20);
			// 
			// infoMaxCheckPanel
			// 
			infoMaxCheckPanel.Controls.Add(infoMaxCheckLabel);
			infoMaxCheckPanel.Location = new Point(452, 686);
			infoMaxCheckPanel.Name = "infoMaxCheckPanel";
			infoMaxCheckPanel.Size = new Size(122, 40);
			// 
			// infoMaxCheckLabel
			// 
			infoMaxCheckLabel.Location = new Point(8, 8);
			infoMaxCheckLabel.Name = "infoMaxCheckLabel";
			infoMaxCheckLabel.Size = new Size(100, 20);
			// 
			// label7
			// 
			label7.Location = new Point(580, 686);
			label7.Name = "label7";
			label7.Size = new Size(100, 20);
			// 
			// nonKarteMsgLabel
			// 
			nonKarteMsgLabel.Location = new Point(686, 686);
			nonKarteMsgLabel.Name = "nonKarteMsgLabel";
			nonKarteMsgLabel.Size = new Size(100, 20);
			// 
			// karteDateLabel
			// 
			karteDateLabel.Location = new Point(792, 686);
			karteDateLabel.Name = "karteDateLabel";
			karteDateLabel.Size = new Size(100, 20);
			// 
			// addConsultButton
			// 
			addConsultButton.Location = new Point(898, 686);
			addConsultButton.Name = "addConsultButton";
			addConsultButton.Size = new Size(90, 26);
			addConsultButton.Text = "追加";
			addConsultButton.UseVisualStyleBackColor = true;
			// 
			// vitalControl
			// 
			vitalControl.Location = new Point(994, 686);
			vitalControl.Name = "vitalControl";
			vitalControl.Size = new Size(120, 26);
			// 
			// karteAttendingLabel
			// 
			karteAttendingLabel.Location = new Point(1120, 686);
			karteAttendingLabel.Name = "karteAttendingLabel";
			karteAttendingLabel.Size = new Size(100, 20);
			// 
			// karteAttendingCapLabel
			// 
			karteAttendingCapLabel.Location = new Point(8, 732);
			karteAttendingCapLabel.Name = "karteAttendingCapLabel";
			karteAttendingCapLabel.Size = new Size(100, 20);
			karteAttendingCapLabel.Text = "担当医";
			// 
			// benExamButton
			// 
			benExamButton.Location = new Point(114, 732);
			benExamButton.Name = "benExamButton";
			benExamButton.Size = new Size(90, 26);
			benExamButton.Text = "印刷";
			benExamButton.UseVisualStyleBackColor = true;
			// 
			// fkHistoryPanel
			// 
			fkHistoryPanel.Controls.Add(fkNewDropDownButton);
			fkHistoryPanel.Controls.Add(fkPrintButton);
			fkHistoryPanel.Controls.Add(fkDelButton);
			fkHistoryPanel.Controls.Add(fkEditButton);
			fkHistoryPanel.Controls.Add(fkExamVer1Panel);
			fkHistoryPanel.Controls.Add(fkDateLabel);
			fkHistoryPanel.Controls.Add(fkGrid);
			fkHistoryPanel.Location = new Point(210, 732);
			fkHistoryPanel.Name = "fkHistoryPanel";
			fkHistoryPanel.Size = new Size(572, 222);
			// 
			// fkNewDropDownButton
			// 
			fkNewDropDownButton.Location = new Point(8, 8);
			fkNewDropDownButton.Name = "fkNewDropDownButton";
			fkNewDropDownButton.Size = new Size(90, 26);
			fkNewDropDownButton.Text = "新規";
			fkNewDropDownButton.UseVisualStyleBackColor = true;
			// 
			// fkPrintButton
			// 
			fkPrintButton.Location = new Point(104, 8);
			fkPrintButton.Name = "fkPrintButton";
			fkPrintButton.Size = new Size(90, 26);
			fkPrintButton.Text = "印刷";
			fkPrintButton.UseVisualStyleBackColor = true;
			// 
			// fkDelButton
			// 
			fkDelButton.Location = new Point(200, 8);
			fkDelButton.Name = "fkDelButton";
			fkDelButton.Size = new Size(90, 26);
			fkDelButton.Text = "削除";
			fkDelButton.UseVisualStyleBackColor = true;
			// 
			// fkEditButton
			// 
			fkEditButton.Location = new Point(296, 8);
			fkEditButton.Name = "fkEditButton";
			fkEditButton.Size = new Size(90, 26);
			fkEditButton.Text = "編集";
			fkEditButton.UseVisualStyleBackColor = true;
			// 
			// fkExamVer1Panel
			// 
			fkExamVer1Panel.Location = new Point(392, 8);
			fkExamVer1Panel.Name = "fkExamVer1Panel";
			fkExamVer1Panel.Size = new Size(60, 40);
			// 
			// fkDateLabel
			// 
			fkDateLabel.Location = new Point(458, 8);
			fkDateLabel.Name = "fkDateLabel";
			fkDateLabel.Size = new Size(100, 20);
			// 
			// fkGrid
			// 
			fkGrid.Location = new Point(8, 54);
			fkGrid.Name = "fkGrid";
			fkGrid.Size = new Size(400, 160);
			// 
			// ektePdfAddButton
			// 
			ektePdfAddButton.Location = new Point(788, 732);
			ektePdfAddButton.Name = "ektePdfAddButton";
			ektePdfAddButton.Size = new Size(90, 26);
			ektePdfAddButton.Text = "追加";
			ektePdfAddButton.UseVisualStyleBackColor = true;
			// 
			// ektePrescriptionAddButton
			// 
			ektePrescriptionAddButton.Location = new Point(884, 732);
			ektePrescriptionAddButton.Name = "ektePrescriptionAddButton";
			ektePrescriptionAddButton.Size = new Size(90, 26);
			ektePrescriptionAddButton.Text = "追加";
			ektePrescriptionAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultDailyPanel
			// 
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultDateTodayButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultDateNextButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultDatePrevButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultDateLabel);
			ekarteConsultDailyPanel.Controls.Add(ekarteMovieAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteSpecAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteSchemaAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteTreatAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteMemoAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteMedRecAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteSoapAddButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteYobouAddDropDownButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteKensaAddDropDownButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteKensaComboBox);
			ekarteConsultDailyPanel.Controls.Add(ekarteYobouComboBox);
			ekarteConsultDailyPanel.Controls.Add(ekarteMsgNonKarteLabel);
			ekarteConsultDailyPanel.Controls.Add(ekarteAddConsultGroupBox);
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultHistoryAddSelectDateButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteSpecSelectComboBox);
			ekarteConsultDailyPanel.Controls.Add(ekarteSpecDetailGrid);
			ekarteConsultDailyPanel.Controls.Add(ekarteSpecAllRadio);
			ekarteConsultDailyPanel.Controls.Add(ekarteSpecSelectDateRadio);
			ekarteConsultDailyPanel.Controls.Add(ekartePageLabel);
			ekarteConsultDailyPanel.Controls.Add(ekarteMsgNonItemsLabel);
			ekarteConsultDailyPanel.Controls.Add(ekarteMsgNonHistoryLabel);
			ekarteConsultDailyPanel.Controls.Add(ekarteViewerButton);
			ekarteConsultDailyPanel.Controls.Add(ekarteConsultDateGrid);
			ekarteConsultDailyPanel.Location = new Point(8, 960);
			ekarteConsultDailyPanel.Name = "ekarteConsultDailyPanel";
			ekarteConsultDailyPanel.Size = new Size(558, 518);
			// 
			// ekarteConsultDateTodayButton
			// 
			ekarteConsultDateTodayButton.Location = new Point(8, 8);
			ekarteConsultDateTodayButton.Name = "ekarteConsultDateTodayButton";
			ekarteConsultDateTodayButton.Size = new Size(90, 26);
			ekarteConsultDateTodayButton.Text = "本日";
			ekarteConsultDateTodayButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultDateNextButton
			// 
			ekarteConsultDateNextButton.Location = new Point(104, 8);
			ekarteConsultDateNextButton.Name = "ekarteConsultDateNextButton";
			ekarteConsultDateNextButton.Size = new Size(90, 26);
			ekarteConsultDateNextButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultDatePrevButton
			// 
			ekarteConsultDatePrevButton.Location = new Point(200, 8);
			ekarteConsultDatePrevButton.Name = "ekarteConsultDatePrevButton";
			ekarteConsultDatePrevButton.Size = new Size(90, 26);
			ekarteConsultDatePrevButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultDateLabel
			// 
			ekarteConsultDateLabel.Location = new Point(296, 8);
			ekarteConsultDateLabel.Name = "ekarteConsultDateLabel";
			ekarteConsultDateLabel.Size = new Size(100, 20);
			// 
			// ekarteMovieAddButton
			// 
			ekarteMovieAddButton.Location = new Point(402, 8);
			ekarteMovieAddButton.Name = "ekarteMovieAddButton";
			ekarteMovieAddButton.Size = new Size(90, 26);
			ekarteMovieAddButton.Text = "追加";
			ekarteMovieAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteSpecAddButton
			// 
			ekarteSpecAddButton.Location = new Point(8, 40);
			ekarteSpecAddButton.Name = "ekarteSpecAddButton";
			ekarteSpecAddButton.Size = new Size(90, 26);
			ekarteSpecAddButton.Text = "追加";
			ekarteSpecAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteSchemaAddButton
			// 
			ekarteSchemaAddButton.Location = new Point(104, 40);
			ekarteSchemaAddButton.Name = "ekarteSchemaAddButton";
			ekarteSchemaAddButton.Size = new Size(90, 26);
			ekarteSchemaAddButton.Text = "追加";
			ekarteSchemaAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteTreatAddButton
			// 
			ekarteTreatAddButton.Location = new Point(200, 40);
			ekarteTreatAddButton.Name = "ekarteTreatAddButton";
			ekarteTreatAddButton.Size = new Size(90, 26);
			ekarteTreatAddButton.Text = "追加";
			ekarteTreatAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteMemoAddButton
			// 
			ekarteMemoAddButton.Location = new Point(296, 40);
			ekarteMemoAddButton.Name = "ekarteMemoAddButton";
			ekarteMemoAddButton.Size = new Size(90, 26);
			ekarteMemoAddButton.Text = "追加";
			ekarteMemoAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteMedRecAddButton
			// 
			ekarteMedRecAddButton.Location = new Point(392, 40);
			ekarteMedRecAddButton.Name = "ekarteMedRecAddButton";
			ekarteMedRecAddButton.Size = new Size(90, 26);
			ekarteMedRecAddButton.Text = "追加";
			ekarteMedRecAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteSoapAddButton
			// 
			ekarteSoapAddButton.Location = new Point(8, 72);
			ekarteSoapAddButton.Name = "ekarteSoapAddButton";
			ekarteSoapAddButton.Size = new Size(90, 26);
			ekarteSoapAddButton.Text = "追加";
			ekarteSoapAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteYobouAddDropDownButton
			// 
			ekarteYobouAddDropDownButton.Location = new Point(104, 72);
			ekarteYobouAddDropDownButton.Name = "ekarteYobouAddDropDownButton";
			ekarteYobouAddDropDownButton.Size = new Size(90, 26);
			ekarteYobouAddDropDownButton.Text = "追加";
			ekarteYobouAddDropDownButton.UseVisualStyleBackColor = true;
			// 
			// ekarteKensaAddDropDownButton
			// 
			ekarteKensaAddDropDownButton.Location = new Point(200, 72);
			ekarteKensaAddDropDownButton.Name = "ekarteKensaAddDropDownButton";
			ekarteKensaAddDropDownButton.Size = new Size(90, 26);
			ekarteKensaAddDropDownButton.Text = "追加";
			ekarteKensaAddDropDownButton.UseVisualStyleBackColor = true;
			// 
			// ekarteKensaComboBox
			// 
			ekarteKensaComboBox.Location = new Point(296, 72);
			ekarteKensaComboBox.Name = "ekarteKensaComboBox";
			ekarteKensaComboBox.Size = new Size(120, 22);
			ekarteKensaComboBox.DropDownStyle = ComboBoxStyle.DropDownList;
			ekarteKensaComboBox.Items.AddRange(new object[] { "項目別検査", "フィラリア検査", "ニャーニャー検査", "尿検査", "便検査" });
			// 
			// ekarteYobouComboBox
			// 
			ekarteYobouComboBox.Location = new Point(422, 72);
			ekarteYobouComboBox.Name = "ekarteYobouComboBox";
			ekarteYobouComboBox.Size = new Size(120, 22);
			ekarteYobouComboBox.DropDownStyle = ComboBoxStyle.DropDownList;
			ekarteYobouComboBox.Items.AddRange(new object[] { "ワクチン", "フィラリア", "ノミ・ダニ", "狂犬病" });
			// 
			// ekarteMsgNonKarteLabel
			// 
			ekarteMsgNonKarteLabel.Location = new Point(8, 104);
			ekarteMsgNonKarteLabel.Name = "ekarteMsgNonKarteLabel";
			ekarteMsgNonKarteLabel.Size = new Size(100, 20);
			// 
			// ekarteAddConsultGroupBox
			// 
			ekarteAddConsultGroupBox.Controls.Add(ekarteAddConsultButton);
			ekarteAddConsultGroupBox.Controls.Add(ekarteAddConsultTodayButton);
			ekarteAddConsultGroupBox.Location = new Point(114, 104);
			ekarteAddConsultGroupBox.Name = "ekarteAddConsultGroupBox";
			ekarteAddConsultGroupBox.Size = new Size(208, 42);
			ekarteAddConsultGroupBox.Text = "診察の追加";
			ekarteAddConsultGroupBox.TabStop = false;
			// 
			// ekarteAddConsultButton
			// 
			ekarteAddConsultButton.Location = new Point(8, 8);
			ekarteAddConsultButton.Name = "ekarteAddConsultButton";
			ekarteAddConsultButton.Size = new Size(90, 26);
			ekarteAddConsultButton.Text = "追加";
			ekarteAddConsultButton.UseVisualStyleBackColor = true;
			// 
			// ekarteAddConsultTodayButton
			// 
			ekarteAddConsultTodayButton.Location = new Point(104, 8);
			ekarteAddConsultTodayButton.Name = "ekarteAddConsultTodayButton";
			ekarteAddConsultTodayButton.Size = new Size(90, 26);
			ekarteAddConsultTodayButton.Text = "追加";
			ekarteAddConsultTodayButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultHistoryAddSelectDateButton
			// 
			ekarteConsultHistoryAddSelectDateButton.Location = new Point(328, 104);
			ekarteConsultHistoryAddSelectDateButton.Name = "ekarteConsultHistoryAddSelectDateButton";
			ekarteConsultHistoryAddSelectDateButton.Size = new Size(90, 26);
			ekarteConsultHistoryAddSelectDateButton.Text = "追加";
			ekarteConsultHistoryAddSelectDateButton.UseVisualStyleBackColor = true;
			// 
			// ekarteSpecSelectComboBox
			// 
			ekarteSpecSelectComboBox.Location = new Point(424, 104);
			ekarteSpecSelectComboBox.Name = "ekarteSpecSelectComboBox";
			ekarteSpecSelectComboBox.Size = new Size(120, 22);
			// 
			// ekarteSpecDetailGrid
			// 
			ekarteSpecDetailGrid.Location = new Point(8, 152);
			ekarteSpecDetailGrid.Name = "ekarteSpecDetailGrid";
			ekarteSpecDetailGrid.Size = new Size(400, 160);
			// 
			// ekarteSpecAllRadio
			// 
			ekarteSpecAllRadio.Location = new Point(414, 152);
			ekarteSpecAllRadio.Name = "ekarteSpecAllRadio";
			ekarteSpecAllRadio.Size = new Size(110, 20);
			ekarteSpecAllRadio.Text = "すべて";
			ekarteSpecAllRadio.AutoSize = true;
			// 
			// ekarteSpecSelectDateRadio
			// 
			ekarteSpecSelectDateRadio.Location = new Point(8, 318);
			ekarteSpecSelectDateRadio.Name = "ekarteSpecSelectDateRadio";
			ekarteSpecSelectDateRadio.Size = new Size(110, 20);
			ekarteSpecSelectDateRadio.Text = "指定日";
			ekarteSpecSelectDateRadio.AutoSize = true;
			// 
			// ekartePageLabel
			// 
			ekartePageLabel.Location = new Point(124, 318);
			ekartePageLabel.Name = "ekartePageLabel";
			ekartePageLabel.Size = new Size(100, 20);
			// 
			// ekarteMsgNonItemsLabel
			// 
			ekarteMsgNonItemsLabel.Location = new Point(230, 318);
			ekarteMsgNonItemsLabel.Name = "ekarteMsgNonItemsLabel";
			ekarteMsgNonItemsLabel.Size = new Size(100, 20);
			// 
			// ekarteMsgNonHistoryLabel
			// 
			ekarteMsgNonHistoryLabel.Location = new Point(336, 318);
			ekarteMsgNonHistoryLabel.Name = "ekarteMsgNonHistoryLabel";
			ekarteMsgNonHistoryLabel.Size = new Size(100, 20);
			// 
			// ekarteViewerButton
			// 
			ekarteViewerButton.Location = new Point(442, 318);
			ekarteViewerButton.Name = "ekarteViewerButton";
			ekarteViewerButton.Size = new Size(90, 26);
			ekarteViewerButton.Text = "ビューア";
			ekarteViewerButton.UseVisualStyleBackColor = true;
			// 
			// ekarteConsultDateGrid
			// 
			ekarteConsultDateGrid.Location = new Point(8, 350);
			ekarteConsultDateGrid.Name = "ekarteConsultDateGrid";
			ekarteConsultDateGrid.Size = new Size(400, 160);
			ekarteConsultDateGrid.SelChange += ekarteConsultDateGrid_SelChange;
			// 
			// label18
			// 
			label18.Location = new Point(572, 960);
			label18.Name = "label18";
			label18.Size = new Size(100, 20);
			// 
			// label19
			// 
			label19.Location = new Point(678, 960);
			label19.Name = "label19";
			label19.Size = new Size(100, 20);
			// 
			// dailyWebBrowser
			// 
			dailyWebBrowser.Location = new Point(8, 1484);
			dailyWebBrowser.Name = "dailyWebBrowser";
			dailyWebBrowser.Size = new Size(480, 320);
			// 
			// label22
			// 
			label22.Location = new Point(494, 1484);
			label22.Name = "label22";
			label22.Size = new Size(100, 20);
			// 
			// groupBox10
			// 
			groupBox10.Location = new Point(600, 1484);
			groupBox10.Name = "groupBox10";
			groupBox10.Size = new Size(60, 40);
			groupBox10.TabStop = false;
			// 
			// ekarteImgDataInfoPanel
			// 
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgAddButton);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataCommentPanel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataGroupEtcLabel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataGroupSLabel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataGroupLLabel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataCategoryLabel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataFilenameLabel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataPagePanel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataFilterPanel);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataMovieRadio);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataImgRadio);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataPdfRadio);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataSchemaRadio);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataAllRadio);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataNextPageButton);
			ekarteImgDataInfoPanel.Controls.Add(ekarteImgDataPrevPageButton);
			ekarteImgDataInfoPanel.Location = new Point(666, 1484);
			ekarteImgDataInfoPanel.Name = "ekarteImgDataInfoPanel";
			ekarteImgDataInfoPanel.Size = new Size(558, 160);
			// 
			// ekarteImgAddButton
			// 
			ekarteImgAddButton.Location = new Point(8, 8);
			ekarteImgAddButton.Name = "ekarteImgAddButton";
			ekarteImgAddButton.Size = new Size(90, 26);
			ekarteImgAddButton.Text = "追加";
			ekarteImgAddButton.UseVisualStyleBackColor = true;
			// 
			// ekarteImgDataCommentPanel
			// 
			ekarteImgDataCommentPanel.Controls.Add(ekarteImgDataCommentLabel);
			ekarteImgDataCommentPanel.Location = new Point(104, 8);
			ekarteImgDataCommentPanel.Name = "ekarteImgDataCommentPanel";
			ekarteImgDataCommentPanel.Size = new Size(122, 40);
			// 
			// ekarteImgDataCommentLabel
			// 
			ekarteImgDataCommentLabel.Location = new Point(8, 8);
			ekarteImgDataCommentLabel.Name = "ekarteImgDataCommentLabel";
			ekarteImgDataCommentLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataGroupEtcLabel
			// 
			ekarteImgDataGroupEtcLabel.Location = new Point(232, 8);
			ekarteImgDataGroupEtcLabel.Name = "ekarteImgDataGroupEtcLabel";
			ekarteImgDataGroupEtcLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataGroupSLabel
			// 
			ekarteImgDataGroupSLabel.Location = new Point(338, 8);
			ekarteImgDataGroupSLabel.Name = "ekarteImgDataGroupSLabel";
			ekarteImgDataGroupSLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataGroupLLabel
			// 
			ekarteImgDataGroupLLabel.Location = new Point(444, 8);
			ekarteImgDataGroupLLabel.Name = "ekarteImgDataGroupLLabel";
			ekarteImgDataGroupLLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataCategoryLabel
			// 
			ekarteImgDataCategoryLabel.Location = new Point(8, 54);
			ekarteImgDataCategoryLabel.Name = "ekarteImgDataCategoryLabel";
			ekarteImgDataCategoryLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataFilenameLabel
			// 
			ekarteImgDataFilenameLabel.Location = new Point(114, 54);
			ekarteImgDataFilenameLabel.Name = "ekarteImgDataFilenameLabel";
			ekarteImgDataFilenameLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataPagePanel
			// 
			ekarteImgDataPagePanel.Controls.Add(ekarteImgDataPageCountLabel);
			ekarteImgDataPagePanel.Controls.Add(ekarteImgDataPageCurLabel);
			ekarteImgDataPagePanel.Location = new Point(220, 54);
			ekarteImgDataPagePanel.Name = "ekarteImgDataPagePanel";
			ekarteImgDataPagePanel.Size = new Size(228, 40);
			// 
			// ekarteImgDataPageCountLabel
			// 
			ekarteImgDataPageCountLabel.Location = new Point(8, 8);
			ekarteImgDataPageCountLabel.Name = "ekarteImgDataPageCountLabel";
			ekarteImgDataPageCountLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataPageCurLabel
			// 
			ekarteImgDataPageCurLabel.Location = new Point(114, 8);
			ekarteImgDataPageCurLabel.Name = "ekarteImgDataPageCurLabel";
			ekarteImgDataPageCurLabel.Size = new Size(100, 20);
			// 
			// ekarteImgDataFilterPanel
			// 
			ekarteImgDataFilterPanel.Location = new Point(454, 54);
			ekarteImgDataFilterPanel.Name = "ekarteImgDataFilterPanel";
			ekarteImgDataFilterPanel.Size = new Size(60, 40);
			// 
			// ekarteImgDataMovieRadio
			// 
			ekarteImgDataMovieRadio.Location = new Point(8, 100);
			ekarteImgDataMovieRadio.Name = "ekarteImgDataMovieRadio";
			ekarteImgDataMovieRadio.Size = new Size(110, 20);
			ekarteImgDataMovieRadio.Text = "動画";
			ekarteImgDataMovieRadio.AutoSize = true;
			// 
			// ekarteImgDataImgRadio
			// 
			ekarteImgDataImgRadio.Location = new Point(124, 100);
			ekarteImgDataImgRadio.Name = "ekarteImgDataImgRadio";
			ekarteImgDataImgRadio.Size = new Size(110, 20);
			ekarteImgDataImgRadio.Text = "画像";
			ekarteImgDataImgRadio.AutoSize = true;
			// 
			// ekarteImgDataPdfRadio
			// 
			ekarteImgDataPdfRadio.Location = new Point(240, 100);
			ekarteImgDataPdfRadio.Name = "ekarteImgDataPdfRadio";
			ekarteImgDataPdfRadio.Size = new Size(110, 20);
			ekarteImgDataPdfRadio.Text = "PDF";
			ekarteImgDataPdfRadio.AutoSize = true;
			// 
			// ekarteImgDataSchemaRadio
			// 
			ekarteImgDataSchemaRadio.Location = new Point(356, 100);
			ekarteImgDataSchemaRadio.Name = "ekarteImgDataSchemaRadio";
			ekarteImgDataSchemaRadio.Size = new Size(110, 20);
			ekarteImgDataSchemaRadio.Text = "シェーマ";
			ekarteImgDataSchemaRadio.AutoSize = true;
			// 
			// ekarteImgDataAllRadio
			// 
			ekarteImgDataAllRadio.Location = new Point(8, 126);
			ekarteImgDataAllRadio.Name = "ekarteImgDataAllRadio";
			ekarteImgDataAllRadio.Size = new Size(110, 20);
			ekarteImgDataAllRadio.Text = "すべて";
			ekarteImgDataAllRadio.AutoSize = true;
			// 
			// ekarteImgDataNextPageButton
			// 
			ekarteImgDataNextPageButton.Location = new Point(124, 126);
			ekarteImgDataNextPageButton.Name = "ekarteImgDataNextPageButton";
			ekarteImgDataNextPageButton.Size = new Size(90, 26);
			ekarteImgDataNextPageButton.UseVisualStyleBackColor = true;
			// 
			// ekarteImgDataPrevPageButton
			// 
			ekarteImgDataPrevPageButton.Location = new Point(220, 126);
			ekarteImgDataPrevPageButton.Name = "ekarteImgDataPrevPageButton";
			ekarteImgDataPrevPageButton.Size = new Size(90, 26);
			ekarteImgDataPrevPageButton.UseVisualStyleBackColor = true;
			// 
			// label25
			// 
			label25.Location = new Point(8, 1810);
			label25.Name = "label25";
			label25.Size = new Size(100, 20);
			// 
			// label46
			// 
			label46.Location = new Point(114, 1810);
			label46.Name = "label46";
			label46.Size = new Size(100, 20);
			// 
			// label58
			// 
			label58.Location = new Point(220, 1810);
			label58.Name = "label58";
			label58.Size = new Size(100, 20);
			// 
			// label68
			// 
			label68.Location = new Point(326, 1810);
			label68.Name = "label68";
			label68.Size = new Size(100, 20);
			// 
			// label85
			// 
			label85.Location = new Point(432, 1810);
			label85.Name = "label85";
			label85.Size = new Size(100, 20);
			// 
			// label87
			// 
			label87.Location = new Point(538, 1810);
			label87.Name = "label87";
			label87.Size = new Size(100, 20);
			// 
			// label88
			// 
			label88.Location = new Point(644, 1810);
			label88.Name = "label88";
			label88.Size = new Size(100, 20);
			// 
			// label89
			// 
			label89.Location = new Point(750, 1810);
			label89.Name = "label89";
			label89.Size = new Size(100, 20);
			// 
			// label98
			// 
			label98.Location = new Point(856, 1810);
			label98.Name = "label98";
			label98.Size = new Size(100, 20);
			// 
			// ekarteImgDatasPanelC
			// 
			ekarteImgDatasPanelC.Controls.Add(ekarteImgDatasBasePanel);
			ekarteImgDatasPanelC.Controls.Add(ekarteImgDatasPanelB);
			ekarteImgDatasPanelC.Controls.Add(ekarteImgDatasPanelA);
			ekarteImgDatasPanelC.Location = new Point(962, 1810);
			ekarteImgDatasPanelC.Name = "ekarteImgDatasPanelC";
			ekarteImgDatasPanelC.Size = new Size(214, 56);
			// 
			// ekarteImgDatasBasePanel
			// 
			ekarteImgDatasBasePanel.Location = new Point(8, 8);
			ekarteImgDatasBasePanel.Name = "ekarteImgDatasBasePanel";
			ekarteImgDatasBasePanel.Size = new Size(60, 40);
			// 
			// ekarteImgDatasPanelB
			// 
			ekarteImgDatasPanelB.Location = new Point(74, 8);
			ekarteImgDatasPanelB.Name = "ekarteImgDatasPanelB";
			ekarteImgDatasPanelB.Size = new Size(60, 40);
			// 
			// ekarteImgDatasPanelA
			// 
			ekarteImgDatasPanelA.Location = new Point(140, 8);
			ekarteImgDatasPanelA.Name = "ekarteImgDatasPanelA";
			ekarteImgDatasPanelA.Size = new Size(60, 40);
			// 
			// label99
			// 
			label99.Location = new Point(8, 1872);
			label99.Name = "label99";
			label99.Size = new Size(100, 20);
			// 
			// label100
			// 
			label100.Location = new Point(114, 1872);
			label100.Name = "label100";
			label100.Size = new Size(100, 20);
			// 
			// label101
			// 
			label101.Location = new Point(220, 1872);
			label101.Name = "label101";
			label101.Size = new Size(100, 20);
			// 
			// kyokenNoLabel
			// 
			kyokenNoLabel.Location = new Point(326, 1872);
			kyokenNoLabel.Name = "kyokenNoLabel";
			kyokenNoLabel.Size = new Size(100, 20);
			// 
			// label23
			// 
			label23.Location = new Point(432, 1872);
			label23.Name = "label23";
			label23.Size = new Size(100, 20);
			// 
			// label24
			// 
			label24.Location = new Point(538, 1872);
			label24.Name = "label24";
			label24.Size = new Size(100, 20);
			// 
			// nkHistoryPanel
			// 
			nkHistoryPanel.Controls.Add(nkNewDropDownButton);
			nkHistoryPanel.Controls.Add(nkPrintButton);
			nkHistoryPanel.Controls.Add(nkDelButton);
			nkHistoryPanel.Controls.Add(nkEditButton);
			nkHistoryPanel.Controls.Add(nkDateLabel);
			nkHistoryPanel.Controls.Add(nkFipLabel);
			nkHistoryPanel.Controls.Add(nkFelvLabel);
			nkHistoryPanel.Controls.Add(nkFivLabel);
			nkHistoryPanel.Controls.Add(nkGrid);
			nkHistoryPanel.Location = new Point(644, 1872);
			nkHistoryPanel.Name = "nkHistoryPanel";
			nkHistoryPanel.Size = new Size(506, 234);
			// 
			// nkNewDropDownButton
			// 
			nkNewDropDownButton.Location = new Point(8, 8);
			nkNewDropDownButton.Name = "nkNewDropDownButton";
			nkNewDropDownButton.Size = new Size(90, 26);
			nkNewDropDownButton.Text = "新規";
			nkNewDropDownButton.UseVisualStyleBackColor = true;
			// 
			// nkPrintButton
			// 
			nkPrintButton.Location = new Point(104, 8);
			nkPrintButton.Name = "nkPrintButton";
			nkPrintButton.Size = new Size(90, 26);
			nkPrintButton.Text = "印刷";
			nkPrintButton.UseVisualStyleBackColor = true;
			// 
			// nkDelButton
			// 
			nkDelButton.Location = new Point(200, 8);
			nkDelButton.Name = "nkDelButton";
			nkDelButton.Size = new Size(90, 26);
			nkDelButton.Text = "削除";
			nkDelButton.UseVisualStyleBackColor = true;
			// 
			// nkEditButton
			// 
			nkEditButton.Location = new Point(296, 8);
			nkEditButton.Name = "nkEditButton";
			nkEditButton.Size = new Size(90, 26);
			nkEditButton.Text = "編集";
			nkEditButton.UseVisualStyleBackColor = true;
			// 
			// nkDateLabel
			// 
			nkDateLabel.Location = new Point(392, 8);
			nkDateLabel.Name = "nkDateLabel";
			nkDateLabel.Size = new Size(100, 20);
			// 
			// nkFipLabel
			// 
			nkFipLabel.Location = new Point(8, 40);
			nkFipLabel.Name = "nkFipLabel";
			nkFipLabel.Size = new Size(100, 20);
			// 
			// nkFelvLabel
			// 
			nkFelvLabel.Location = new Point(114, 40);
			nkFelvLabel.Name = "nkFelvLabel";
			nkFelvLabel.Size = new Size(100, 20);
			// 
			// nkFivLabel
			// 
			nkFivLabel.Location = new Point(220, 40);
			nkFivLabel.Name = "nkFivLabel";
			nkFivLabel.Size = new Size(100, 20);
			// 
			// nkGrid
			// 
			nkGrid.Location = new Point(8, 66);
			nkGrid.Name = "nkGrid";
			nkGrid.Size = new Size(400, 160);
			// 
			// panel4
			// 
			panel4.Location = new Point(1156, 1872);
			panel4.Name = "panel4";
			panel4.Size = new Size(60, 40);
			// 
			// label37
			// 
			label37.Location = new Point(8, 2112);
			label37.Name = "label37";
			label37.Size = new Size(100, 20);
			// 
			// label42
			// 
			label42.Location = new Point(114, 2112);
			label42.Name = "label42";
			label42.Size = new Size(100, 20);
			// 
			// bkHistoryPanel
			// 
			bkHistoryPanel.Controls.Add(bkNewDropDownButton);
			bkHistoryPanel.Controls.Add(bkDelButton);
			bkHistoryPanel.Controls.Add(bkEditButton);
			bkHistoryPanel.Controls.Add(bkEntBactLabel);
			bkHistoryPanel.Controls.Add(bkDigestLabel);
			bkHistoryPanel.Controls.Add(bkResultLabel);
			bkHistoryPanel.Controls.Add(bkNotesLabel);
			bkHistoryPanel.Controls.Add(bkParasite1Label);
			bkHistoryPanel.Controls.Add(bkDateLabel);
			bkHistoryPanel.Controls.Add(bkGrid);
			bkHistoryPanel.Location = new Point(220, 2112);
			bkHistoryPanel.Name = "bkHistoryPanel";
			bkHistoryPanel.Size = new Size(516, 234);
			// 
			// bkNewDropDownButton
			// 
			bkNewDropDownButton.Location = new Point(8, 8);
			bkNewDropDownButton.Name = "bkNewDropDownButton";
			bkNewDropDownButton.Size = new Size(90, 26);
			bkNewDropDownButton.Text = "新規";
			bkNewDropDownButton.UseVisualStyleBackColor = true;
			// 
			// bkDelButton
			// 
			bkDelButton.Location = new Point(104, 8);
			bkDelButton.Name = "bkDelButton";
			bkDelButton.Size = new Size(90, 26);
			bkDelButton.Text = "削除";
			bkDelButton.UseVisualStyleBackColor = true;
			// 
			// bkEditButton
			// 
			bkEditButton.Location = new Point(200, 8);
			bkEditButton.Name = "bkEditButton";
			bkEditButton.Size = new Size(90, 26);
			bkEditButton.Text = "編集";
			bkEditButton.UseVisualStyleBackColor = true;
			// 
			// bkEntBactLabel
			// 
			bkEntBactLabel.Location = new Point(296, 8);
			bkEntBactLabel.Name = "bkEntBactLabel";
			bkEntBactLabel.Size = new Size(100, 20);
			// 
			// bkDigestLabel
			// 
			bkDigestLabel.Location = new Point(402, 8);
			bkDigestLabel.Name = "bkDigestLabel";
			bkDigestLabel.Size = new Size(100, 20);
			// 
			// bkResultLabel
			// 
			bkResultLabel.Location = new Point(8, 40);
			bkResultLabel.Name = "bkResultLabel";
			bkResultLabel.Size = new Size(100, 20);
			// 
			// bkNotesLabel
			// 
			bkNotesLabel.Location = new Point(114, 40);
			bkNotesLabel.Name = "bkNotesLabel";
			bkNotesLabel.Size = new Size(100, 20);
			// 
			// bkParasite1Label
			// 
			bkParasite1Label.Location = new Point(220, 40);
			bkParasite1Label.Name = "bkParasite1Label";
			bkParasite1Label.Size = new Size(100, 20);
			// 
			// bkDateLabel
			// 
			bkDateLabel.Location = new Point(326, 40);
			bkDateLabel.Name = "bkDateLabel";
			bkDateLabel.Size = new Size(100, 20);
			// 
			// bkGrid
			// 
			bkGrid.Location = new Point(8, 66);
			bkGrid.Name = "bkGrid";
			bkGrid.Size = new Size(400, 160);
			// 
			// panel6
			// 
			panel6.Location = new Point(742, 2112);
			panel6.Name = "panel6";
			panel6.Size = new Size(60, 40);
			// 
			// label57
			// 
			label57.Location = new Point(808, 2112);
			label57.Name = "label57";
			label57.Size = new Size(100, 20);
			// 
			// label49
			// 
			label49.Location = new Point(914, 2112);
			label49.Name = "label49";
			label49.Size = new Size(100, 20);
			// 
			// label21
			// 
			label21.Location = new Point(1020, 2112);
			label21.Name = "label21";
			label21.Size = new Size(100, 20);
			// 
			// label62
			// 
			label62.Location = new Point(1126, 2112);
			label62.Name = "label62";
			label62.Size = new Size(100, 20);
			// 
			// label20
			// 
			label20.Location = new Point(8, 2352);
			label20.Name = "label20";
			label20.Size = new Size(100, 20);
			// 
			// label60
			// 
			label60.Location = new Point(114, 2352);
			label60.Name = "label60";
			label60.Size = new Size(100, 20);
			// 
			// nyHistoryPanel
			// 
			nyHistoryPanel.Controls.Add(nyNewDropDownButton);
			nyHistoryPanel.Controls.Add(nyDelButton);
			nyHistoryPanel.Controls.Add(nyEditButton);
			nyHistoryPanel.Controls.Add(nyGrid);
			nyHistoryPanel.Controls.Add(nyVal09CapLabel);
			nyHistoryPanel.Controls.Add(nySed1NameLabel);
			nyHistoryPanel.Controls.Add(nySed3ResultLabel);
			nyHistoryPanel.Controls.Add(nyVal09Label);
			nyHistoryPanel.Controls.Add(nySed5ResultLabel);
			nyHistoryPanel.Controls.Add(nySed1ResultLabel);
			nyHistoryPanel.Controls.Add(nySed4ResultLabel);
			nyHistoryPanel.Controls.Add(nyResultLabel);
			nyHistoryPanel.Controls.Add(nyVal05Label);
			nyHistoryPanel.Controls.Add(nyVal07Label);
			nyHistoryPanel.Controls.Add(nySpgLabel);
			nyHistoryPanel.Controls.Add(nyVal02CapLabel);
			nyHistoryPanel.Controls.Add(nyNotesLabel);
			nyHistoryPanel.Controls.Add(nyDateLabel);
			nyHistoryPanel.Controls.Add(nyVal01CapLabel);
			nyHistoryPanel.Controls.Add(nyVal07CapLabel);
			nyHistoryPanel.Controls.Add(nyVal04CapLabel);
			nyHistoryPanel.Controls.Add(nyVal05CapLabel);
			nyHistoryPanel.Controls.Add(nyVal06CapLabel);
			nyHistoryPanel.Controls.Add(nyVal08CapLabel);
			nyHistoryPanel.Controls.Add(nySed5NameLabel);
			nyHistoryPanel.Controls.Add(nySed4NameLabel);
			nyHistoryPanel.Controls.Add(nySed3NameLabel);
			nyHistoryPanel.Location = new Point(220, 2352);
			nyHistoryPanel.Name = "nyHistoryPanel";
			nyHistoryPanel.Size = new Size(546, 338);
			// 
			// nyNewDropDownButton
			// 
			nyNewDropDownButton.Location = new Point(8, 8);
			nyNewDropDownButton.Name = "nyNewDropDownButton";
			nyNewDropDownButton.Size = new Size(90, 26);
			nyNewDropDownButton.Text = "新規";
			nyNewDropDownButton.UseVisualStyleBackColor = true;
			// 
			// nyDelButton
			// 
			nyDelButton.Location = new Point(104, 8);
			nyDelButton.Name = "nyDelButton";
			nyDelButton.Size = new Size(90, 26);
			nyDelButton.Text = "削除";
			nyDelButton.UseVisualStyleBackColor = true;
			// 
			// nyEditButton
			// 
			nyEditButton.Location = new Point(200, 8);
			nyEditButton.Name = "nyEditButton";
			nyEditButton.Size = new Size(90, 26);
			nyEditButton.Text = "編集";
			nyEditButton.UseVisualStyleBackColor = true;
			// 
			// nyGrid
			// 
			nyGrid.Location = new Point(8, 40);
			nyGrid.Name = "nyGrid";
			nyGrid.Size = new Size(400, 160);
			// 
			// nyVal09CapLabel
			// 
			nyVal09CapLabel.Location = new Point(414, 40);
			nyVal09CapLabel.Name = "nyVal09CapLabel";
			nyVal09CapLabel.Size = new Size(100, 20);
			// 
			// nySed1NameLabel
			// 
			nySed1NameLabel.Location = new Point(8, 206);
			nySed1NameLabel.Name = "nySed1NameLabel";
			nySed1NameLabel.Size = new Size(100, 20);
			// 
			// nySed3ResultLabel
			// 
			nySed3ResultLabel.Location = new Point(114, 206);
			nySed3ResultLabel.Name = "nySed3ResultLabel";
			nySed3ResultLabel.Size = new Size(100, 20);
			// 
			// nyVal09Label
			// 
			nyVal09Label.Location = new Point(220, 206);
			nyVal09Label.Name = "nyVal09Label";
			nyVal09Label.Size = new Size(100, 20);
			// 
			// nySed5ResultLabel
			// 
			nySed5ResultLabel.Location = new Point(326, 206);
			nySed5ResultLabel.Name = "nySed5ResultLabel";
			nySed5ResultLabel.Size = new Size(100, 20);
			// 
			// nySed1ResultLabel
			// 
			nySed1ResultLabel.Location = new Point(432, 206);
			nySed1ResultLabel.Name = "nySed1ResultLabel";
			nySed1ResultLabel.Size = new Size(100, 20);
			// 
			// nySed4ResultLabel
			// 
			nySed4ResultLabel.Location = new Point(8, 232);
			nySed4ResultLabel.Name = "nySed4ResultLabel";
			nySed4ResultLabel.Size = new Size(100, 20);
			// 
			// nyResultLabel
			// 
			nyResultLabel.Location = new Point(114, 232);
			nyResultLabel.Name = "nyResultLabel";
			nyResultLabel.Size = new Size(100, 20);
			// 
			// nyVal05Label
			// 
			nyVal05Label.Location = new Point(220, 232);
			nyVal05Label.Name = "nyVal05Label";
			nyVal05Label.Size = new Size(100, 20);
			// 
			// nyVal07Label
			// 
			nyVal07Label.Location = new Point(326, 232);
			nyVal07Label.Name = "nyVal07Label";
			nyVal07Label.Size = new Size(100, 20);
			// 
			// nySpgLabel
			// 
			nySpgLabel.Location = new Point(432, 232);
			nySpgLabel.Name = "nySpgLabel";
			nySpgLabel.Size = new Size(100, 20);
			// 
			// nyVal02CapLabel
			// 
			nyVal02CapLabel.Location = new Point(8, 258);
			nyVal02CapLabel.Name = "nyVal02CapLabel";
			nyVal02CapLabel.Size = new Size(100, 20);
			// 
			// nyNotesLabel
			// 
			nyNotesLabel.Location = new Point(114, 258);
			nyNotesLabel.Name = "nyNotesLabel";
			nyNotesLabel.Size = new Size(100, 20);
			// 
			// nyDateLabel
			// 
			nyDateLabel.Location = new Point(220, 258);
			nyDateLabel.Name = "nyDateLabel";
			nyDateLabel.Size = new Size(100, 20);
			// 
			// nyVal01CapLabel
			// 
			nyVal01CapLabel.Location = new Point(326, 258);
			nyVal01CapLabel.Name = "nyVal01CapLabel";
			nyVal01CapLabel.Size = new Size(100, 20);
			// 
			// nyVal07CapLabel
			// 
			nyVal07CapLabel.Location = new Point(432, 258);
			nyVal07CapLabel.Name = "nyVal07CapLabel";
			nyVal07CapLabel.Size = new Size(100, 20);
			// 
			// nyVal04CapLabel
			// 
			nyVal04CapLabel.Location = new Point(8, 284);
			nyVal04CapLabel.Name = "nyVal04CapLabel";
			nyVal04CapLabel.Size = new Size(100, 20);
			// 
			// nyVal05CapLabel
			// 
			nyVal05CapLabel.Location = new Point(114, 284);
			nyVal05CapLabel.Name = "nyVal05CapLabel";
			nyVal05CapLabel.Size = new Size(100, 20);
			// 
			// nyVal06CapLabel
			// 
			nyVal06CapLabel.Location = new Point(220, 284);
			nyVal06CapLabel.Name = "nyVal06CapLabel";
			nyVal06CapLabel.Size = new Size(100, 20);
			// 
			// nyVal08CapLabel
			// 
			nyVal08CapLabel.Location = new Point(326, 284);
			nyVal08CapLabel.Name = "nyVal08CapLabel";
			nyVal08CapLabel.Size = new Size(100, 20);
			// 
			// nySed5NameLabel
			// 
			nySed5NameLabel.Location = new Point(432, 284);
			nySed5NameLabel.Name = "nySed5NameLabel";
			nySed5NameLabel.Size = new Size(100, 20);
			// 
			// nySed4NameLabel
			// 
			nySed4NameLabel.Location = new Point(8, 310);
			nySed4NameLabel.Name = "nySed4NameLabel";
			nySed4NameLabel.Size = new Size(100, 20);
			// 
			// nySed3NameLabel
			// 
			nySed3NameLabel.Location = new Point(114, 310);
			nySed3NameLabel.Name = "nySed3NameLabel";
			nySed3NameLabel.Size = new Size(100, 20);
			// 
			// panel8
			// 
			panel8.Location = new Point(772, 2352);
			panel8.Name = "panel8";
			panel8.Size = new Size(60, 40);
			// 
			// label91
			// 
			label91.Location = new Point(838, 2352);
			label91.Name = "label91";
			label91.Size = new Size(100, 20);
			// 
			// label14
			// 
			label14.Location = new Point(944, 2352);
			label14.Name = "label14";
			label14.Size = new Size(100, 20);
			// 
			// label13
			// 
			label13.Location = new Point(1050, 2352);
			label13.Name = "label13";
			label13.Size = new Size(100, 20);
			// 
			// label9
			// 
			label9.Location = new Point(1156, 2352);
			label9.Name = "label9";
			label9.Size = new Size(100, 20);
			// 
			// HistoryLabel1
			// 
			_HistoryLabel1.Location = new Point(8, 2696);
			_HistoryLabel1.Name = "HistoryLabel1";
			_HistoryLabel1.Size = new Size(100, 20);
			// 
			// HistoryLabel2
			// 
			_HistoryLabel2.Location = new Point(114, 2696);
			_HistoryLabel2.Name = "HistoryLabel2";
			_HistoryLabel2.Size = new Size(100, 20);
			// 
			// HistoryLabel3
			// 
			_HistoryLabel3.Location = new Point(220, 2696);
			_HistoryLabel3.Name = "HistoryLabel3";
			_HistoryLabel3.Size = new Size(100, 20);
			// 
			// HistoryLabel4
			// 
			_HistoryLabel4.Location = new Point(326, 2696);
			_HistoryLabel4.Name = "HistoryLabel4";
			_HistoryLabel4.Size = new Size(100, 20);
			// 
			// HistoryLabel5
			// 
			_HistoryLabel5.Location = new Point(432, 2696);
			_HistoryLabel5.Name = "HistoryLabel5";
			_HistoryLabel5.Size = new Size(100, 20);
			// 
			// HistoryGroupBox1
			// 
			_HistoryGroupBox1.Location = new Point(538, 2696);
			_HistoryGroupBox1.Name = "HistoryGroupBox1";
			_HistoryGroupBox1.Size = new Size(60, 40);
			_HistoryGroupBox1.TabStop = false;
			// 
			// HistoryLabel6
			// 
			_HistoryLabel6.Location = new Point(604, 2696);
			_HistoryLabel6.Name = "HistoryLabel6";
			_HistoryLabel6.Size = new Size(100, 20);
			// 
			// HistoryLabel7
			// 
			_HistoryLabel7.Location = new Point(710, 2696);
			_HistoryLabel7.Name = "HistoryLabel7";
			_HistoryLabel7.Size = new Size(100, 20);
			// 
			// HistoryLabel8
			// 
			_HistoryLabel8.Location = new Point(816, 2696);
			_HistoryLabel8.Name = "HistoryLabel8";
			_HistoryLabel8.Size = new Size(100, 20);
			// 
			// HistoryLabel9
			// 
			_HistoryLabel9.Location = new Point(922, 2696);
			_HistoryLabel9.Name = "HistoryLabel9";
			_HistoryLabel9.Size = new Size(100, 20);
			// 
			// HistoryLabel10
			// 
			_HistoryLabel10.Location = new Point(1028, 2696);
			_HistoryLabel10.Name = "HistoryLabel10";
			_HistoryLabel10.Size = new Size(100, 20);
			// 
			// HistoryLabel11
			// 
			_HistoryLabel11.Location = new Point(1134, 2696);
			_HistoryLabel11.Name = "HistoryLabel11";
			_HistoryLabel11.Size = new Size(100, 20);
			// 
			// HistoryLabel12
			// 
			_HistoryLabel12.Location = new Point(8, 2742);
			_HistoryLabel12.Name = "HistoryLabel12";
			_HistoryLabel12.Size = new Size(100, 20);
			// 
			// HistoryLabel13
			// 
			_HistoryLabel13.Location = new Point(114, 2742);
			_HistoryLabel13.Name = "HistoryLabel13";
			_HistoryLabel13.Size = new Size(100, 20);
			// 
			// HistoryLabel14
			// 
			_HistoryLabel14.Location = new Point(220, 2742);
			_HistoryLabel14.Name = "HistoryLabel14";
			_HistoryLabel14.Size = new Size(100, 20);
			// 
			// HistoryLabel15
			// 
			_HistoryLabel15.Location = new Point(326, 2742);
			_HistoryLabel15.Name = "HistoryLabel15";
			_HistoryLabel15.Size = new Size(100, 20);
			// 
			// HistoryTextBox1
			// 
			_HistoryTextBox1.Location = new Point(432, 2742);
			_HistoryTextBox1.Name = "HistoryTextBox1";
			_HistoryTextBox1.Size = new Size(100, 22);
			// 
			// HistoryTextBox2
			// 
			_HistoryTextBox2.Location = new Point(538, 2742);
			_HistoryTextBox2.Name = "HistoryTextBox2";
			_HistoryTextBox2.Size = new Size(100, 22);
			// 
			// HistoryGrid1
			// 
			_HistoryGrid1.Location = new Point(644, 2742);
			_HistoryGrid1.Name = "HistoryGrid1";
			_HistoryGrid1.Size = new Size(400, 160);
			// 
			// HistoryLabel16
			// 
			_HistoryLabel16.Location = new Point(1050, 2742);
			_HistoryLabel16.Name = "HistoryLabel16";
			_HistoryLabel16.Size = new Size(100, 20);
			// 
			// HistoryLabel17
			// 
			_HistoryLabel17.Location = new Point(1156, 2742);
			_HistoryLabel17.Name = "HistoryLabel17";
			_HistoryLabel17.Size = new Size(100, 20);
			// 
			// HistoryLabel18
			// 
			_HistoryLabel18.Location = new Point(8, 2908);
			_HistoryLabel18.Name = "HistoryLabel18";
			_HistoryLabel18.Size = new Size(100, 20);
			// 
			// HistoryButton1
			// 
			_HistoryButton1.Location = new Point(114, 2908);
			_HistoryButton1.Name = "HistoryButton1";
			_HistoryButton1.Size = new Size(90, 26);
			_HistoryButton1.UseVisualStyleBackColor = true;
			// 
			// HistoryLabel19
			// 
			_HistoryLabel19.Location = new Point(210, 2908);
			_HistoryLabel19.Name = "HistoryLabel19";
			_HistoryLabel19.Size = new Size(100, 20);
			// 
			// HistoryLabel20
			// 
			_HistoryLabel20.Location = new Point(316, 2908);
			_HistoryLabel20.Name = "HistoryLabel20";
			_HistoryLabel20.Size = new Size(100, 20);
			// 
			// HistoryLabel21
			// 
			_HistoryLabel21.Location = new Point(422, 2908);
			_HistoryLabel21.Name = "HistoryLabel21";
			_HistoryLabel21.Size = new Size(100, 20);
			// 
			// HistoryLabel22
			// 
			_HistoryLabel22.Location = new Point(528, 2908);
			_HistoryLabel22.Name = "HistoryLabel22";
			_HistoryLabel22.Size = new Size(100, 20);
			// 
			// HistoryLabel23
			// 
			_HistoryLabel23.Location = new Point(634, 2908);
			_HistoryLabel23.Name = "HistoryLabel23";
			_HistoryLabel23.Size = new Size(100, 20);
			// 
			// HistoryTextBox3
			// 
			_HistoryTextBox3.Location = new Point(740, 2908);
			_HistoryTextBox3.Name = "HistoryTextBox3";
			_HistoryTextBox3.Size = new Size(100, 22);
			// 
			// HistoryLabel24
			// 
			_HistoryLabel24.Location = new Point(846, 2908);
			_HistoryLabel24.Name = "HistoryLabel24";
			_HistoryLabel24.Size = new Size(100, 20);
			// 
			// HistoryPanel1
			// 
			_HistoryPanel1.Location = new Point(952, 2908);
			_HistoryPanel1.Name = "HistoryPanel1";
			_HistoryPanel1.Size = new Size(60, 40);
			// 
			// HistoryComboBox1
			// 
			_HistoryComboBox1.Location = new Point(1018, 2908);
			_HistoryComboBox1.Name = "HistoryComboBox1";
			_HistoryComboBox1.Size = new Size(120, 22);
			// 
			// HistoryPanel2
			// 
			_HistoryPanel2.Location = new Point(1144, 2908);
			_HistoryPanel2.Name = "HistoryPanel2";
			_HistoryPanel2.Size = new Size(60, 40);
			// 
			// HistoryButton2
			// 
			_HistoryButton2.Location = new Point(8, 2954);
			_HistoryButton2.Name = "HistoryButton2";
			_HistoryButton2.Size = new Size(90, 26);
			_HistoryButton2.UseVisualStyleBackColor = true;
			// 
			// HistoryButton3
			// 
			_HistoryButton3.Location = new Point(104, 2954);
			_HistoryButton3.Name = "HistoryButton3";
			_HistoryButton3.Size = new Size(90, 26);
			_HistoryButton3.UseVisualStyleBackColor = true;
			// 
			// HistoryButton4
			// 
			_HistoryButton4.Location = new Point(200, 2954);
			_HistoryButton4.Name = "HistoryButton4";
			_HistoryButton4.Size = new Size(90, 26);
			_HistoryButton4.UseVisualStyleBackColor = true;
			// 
			// HistoryButton5
			// 
			_HistoryButton5.Location = new Point(296, 2954);
			_HistoryButton5.Name = "HistoryButton5";
			_HistoryButton5.Size = new Size(90, 26);
			_HistoryButton5.UseVisualStyleBackColor = true;
			// 
			// HistoryLabel25
			// 
			_HistoryLabel25.Location = new Point(392, 2954);
			_HistoryLabel25.Name = "HistoryLabel25";
			_HistoryLabel25.Size = new Size(100, 20);
			// 
			// HistoryPanel3
			// 
			_HistoryPanel3.Location = new Point(498, 2954);
			_HistoryPanel3.Name = "HistoryPanel3";
			_HistoryPanel3.Size = new Size(60, 40);
			// 
			// HistoryGroupBox2
			// 
			_HistoryGroupBox2.Location = new Point(564, 2954);
			_HistoryGroupBox2.Name = "HistoryGroupBox2";
			_HistoryGroupBox2.Size = new Size(60, 40);
			_HistoryGroupBox2.TabStop = false;
			// 
			// HistoryDropDownButton1
			// 
			_HistoryDropDownButton1.Location = new Point(630, 2954);
			_HistoryDropDownButton1.Name = "HistoryDropDownButton1";
			_HistoryDropDownButton1.Size = new Size(90, 26);
			_HistoryDropDownButton1.Text = "";
			_HistoryDropDownButton1.UseVisualStyleBackColor = true;
			// 
			// HistoryButton6
			// 
			_HistoryButton6.Location = new Point(726, 2954);
			_HistoryButton6.Name = "HistoryButton6";
			_HistoryButton6.Size = new Size(90, 26);
			_HistoryButton6.UseVisualStyleBackColor = true;
			// 
			// HistoryButton7
			// 
			_HistoryButton7.Location = new Point(822, 2954);
			_HistoryButton7.Name = "HistoryButton7";
			_HistoryButton7.Size = new Size(90, 26);
			_HistoryButton7.UseVisualStyleBackColor = true;
			// 
			// HistoryButton8
			// 
			_HistoryButton8.Location = new Point(918, 2954);
			_HistoryButton8.Name = "HistoryButton8";
			_HistoryButton8.Size = new Size(90, 26);
			_HistoryButton8.UseVisualStyleBackColor = true;
			// 
			// HistoryGroupBox3
			// 
			_HistoryGroupBox3.Location = new Point(1014, 2954);
			_HistoryGroupBox3.Name = "HistoryGroupBox3";
			_HistoryGroupBox3.Size = new Size(60, 40);
			_HistoryGroupBox3.TabStop = false;
			// 
			// HistoryPanelEx1
			// 
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx1);
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx2);
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx3);
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx4);
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx5);
			_HistoryPanelEx1.Controls.Add(_HistoryLabelEx6);
			_HistoryPanelEx1.Controls.Add(_PanelEx1Comment1);
			_HistoryPanelEx1.Controls.Add(mrx);
			_HistoryPanelEx1.Location = new Point(8, 3000);
			_HistoryPanelEx1.Name = "HistoryPanelEx1";
			_HistoryPanelEx1.Size = new Size(546, 82);
			// 
			// HistoryLabelEx1
			// 
			_HistoryLabelEx1.Location = new Point(8, 8);
			_HistoryLabelEx1.Name = "HistoryLabelEx1";
			_HistoryLabelEx1.Size = new Size(100, 20);
			// 
			// HistoryLabelEx2
			// 
			_HistoryLabelEx2.Location = new Point(114, 8);
			_HistoryLabelEx2.Name = "HistoryLabelEx2";
			_HistoryLabelEx2.Size = new Size(100, 20);
			// 
			// HistoryLabelEx3
			// 
			_HistoryLabelEx3.Location = new Point(220, 8);
			_HistoryLabelEx3.Name = "HistoryLabelEx3";
			_HistoryLabelEx3.Size = new Size(100, 20);
			// 
			// HistoryLabelEx4
			// 
			_HistoryLabelEx4.Location = new Point(326, 8);
			_HistoryLabelEx4.Name = "HistoryLabelEx4";
			_HistoryLabelEx4.Size = new Size(100, 20);
			// 
			// HistoryLabelEx5
			// 
			_HistoryLabelEx5.Location = new Point(432, 8);
			_HistoryLabelEx5.Name = "HistoryLabelEx5";
			_HistoryLabelEx5.Size = new Size(100, 20);
			// 
			// HistoryLabelEx6
			// 
			_HistoryLabelEx6.Location = new Point(8, 34);
			_HistoryLabelEx6.Name = "HistoryLabelEx6";
			_HistoryLabelEx6.Size = new Size(100, 20);
			// 
			// PanelEx1Comment1
			// 
			_PanelEx1Comment1.Location = new Point(114, 34);
			_PanelEx1Comment1.Name = "PanelEx1Comment1";
			_PanelEx1Comment1.Size = new Size(60, 40);
			// 
			// labelEx
			// 
			mrx.Location = new Point(180, 34);
			mrx.Name = "labelEx";
			mrx.Size = new Size(100, 20);
			// 
			// HistoryLabel26
			// 
			_HistoryLabel26.Location = new Point(560, 3000);
			_HistoryLabel26.Name = "HistoryLabel26";
			_HistoryLabel26.Size = new Size(100, 20);
			// 
			// HistoryButton9
			// 
			_HistoryButton9.Location = new Point(666, 3000);
			_HistoryButton9.Name = "HistoryButton9";
			_HistoryButton9.Size = new Size(90, 26);
			_HistoryButton9.Text = "コメント";
			_HistoryButton9.UseVisualStyleBackColor = true;
			// 
			// HistoryLabel27
			// 
			_HistoryLabel27.Location = new Point(762, 3000);
			_HistoryLabel27.Name = "HistoryLabel27";
			_HistoryLabel27.Size = new Size(100, 20);
			// 
			// HistoryButton10
			// 
			_HistoryButton10.Location = new Point(868, 3000);
			_HistoryButton10.Name = "HistoryButton10";
			_HistoryButton10.Size = new Size(90, 26);
			_HistoryButton10.UseVisualStyleBackColor = true;
			// 
			// HistoryDropDownButton2
			// 
			_HistoryDropDownButton2.Location = new Point(964, 3000);
			_HistoryDropDownButton2.Name = "HistoryDropDownButton2";
			_HistoryDropDownButton2.Size = new Size(90, 26);
			_HistoryDropDownButton2.Text = "";
			_HistoryDropDownButton2.UseVisualStyleBackColor = true;
			// 
			// HistoryGrid2
			// 
			_HistoryGrid2.Location = new Point(8, 3088);
			_HistoryGrid2.Name = "HistoryGrid2";
			_HistoryGrid2.Size = new Size(400, 160);
			// 
			// HistoryPanel4
			// 
			_HistoryPanel4.Location = new Point(414, 3088);
			_HistoryPanel4.Name = "HistoryPanel4";
			_HistoryPanel4.Size = new Size(60, 40);
			// 
			// HistoryButton11
			// 
			_HistoryButton11.Location = new Point(480, 3088);
			_HistoryButton11.Name = "HistoryButton11";
			_HistoryButton11.Size = new Size(90, 26);
			_HistoryButton11.UseVisualStyleBackColor = true;
			// 
			// HistoryPanel5
			// 
			_HistoryPanel5.Location = new Point(576, 3088);
			_HistoryPanel5.Name = "HistoryPanel5";
			_HistoryPanel5.Size = new Size(60, 40);
			// 
			// HistoryGroupBox4
			// 
			_HistoryGroupBox4.Location = new Point(642, 3088);
			_HistoryGroupBox4.Name = "HistoryGroupBox4";
			_HistoryGroupBox4.Size = new Size(60, 40);
			_HistoryGroupBox4.TabStop = false;
			// 
			// HistoryCheckBox1
			// 
			_HistoryCheckBox1.Location = new Point(708, 3088);
			_HistoryCheckBox1.Name = "HistoryCheckBox1";
			_HistoryCheckBox1.Size = new Size(110, 20);
			_HistoryCheckBox1.AutoSize = true;
			// 
			// HistoryCheckBox2
			// 
			_HistoryCheckBox2.Location = new Point(824, 3088);
			_HistoryCheckBox2.Name = "HistoryCheckBox2";
			_HistoryCheckBox2.Size = new Size(110, 20);
			_HistoryCheckBox2.AutoSize = true;
			// 
			// HistoryCheckBox3
			// 
			_HistoryCheckBox3.Location = new Point(940, 3088);
			_HistoryCheckBox3.Name = "HistoryCheckBox3";
			_HistoryCheckBox3.Size = new Size(110, 20);
			_HistoryCheckBox3.AutoSize = true;
			// 
			// HistoryLabel28
			// 
			_HistoryLabel28.Location = new Point(1056, 3088);
			_HistoryLabel28.Name = "HistoryLabel28";
			_HistoryLabel28.Size = new Size(100, 20);
			// 
			// HistoryLabel29
			// 
			_HistoryLabel29.Location = new Point(8, 3254);
			_HistoryLabel29.Name = "HistoryLabel29";
			_HistoryLabel29.Size = new Size(100, 20);
			// 
			// HistoryGroupBox5
			// 
			_HistoryGroupBox5.Location = new Point(114, 3254);
			_HistoryGroupBox5.Name = "HistoryGroupBox5";
			_HistoryGroupBox5.Size = new Size(60, 40);
			_HistoryGroupBox5.TabStop = false;
			// 
			// HistoryRadioButton1
			// 
			_HistoryRadioButton1.Location = new Point(180, 3254);
			_HistoryRadioButton1.Name = "HistoryRadioButton1";
			_HistoryRadioButton1.Size = new Size(110, 20);
			_HistoryRadioButton1.AutoSize = true;
			// 
			// HistoryRadioButton2
			// 
			_HistoryRadioButton2.Location = new Point(296, 3254);
			_HistoryRadioButton2.Name = "HistoryRadioButton2";
			_HistoryRadioButton2.Size = new Size(110, 20);
			_HistoryRadioButton2.AutoSize = true;
			// 
			// HistoryRadioButton3
			// 
			_HistoryRadioButton3.Location = new Point(412, 3254);
			_HistoryRadioButton3.Name = "HistoryRadioButton3";
			_HistoryRadioButton3.Size = new Size(110, 20);
			_HistoryRadioButton3.AutoSize = true;
			// 
			// HistoryRadioButton4
			// 
			_HistoryRadioButton4.Location = new Point(528, 3254);
			_HistoryRadioButton4.Name = "HistoryRadioButton4";
			_HistoryRadioButton4.Size = new Size(110, 20);
			_HistoryRadioButton4.AutoSize = true;
			// 
			// HistoryRadioButton5
			// 
			_HistoryRadioButton5.Location = new Point(644, 3254);
			_HistoryRadioButton5.Name = "HistoryRadioButton5";
			_HistoryRadioButton5.Size = new Size(110, 20);
			_HistoryRadioButton5.AutoSize = true;
			// 
			// HistoryRadioButton6
			// 
			_HistoryRadioButton6.Location = new Point(760, 3254);
			_HistoryRadioButton6.Name = "HistoryRadioButton6";
			_HistoryRadioButton6.Size = new Size(110, 20);
			_HistoryRadioButton6.AutoSize = true;
			// 
			// HistoryPanel6
			// 
			_HistoryPanel6.Location = new Point(876, 3254);
			_HistoryPanel6.Name = "HistoryPanel6";
			_HistoryPanel6.Size = new Size(60, 40);
			// 
			// HistoryLabel30
			// 
			_HistoryLabel30.Location = new Point(942, 3254);
			_HistoryLabel30.Name = "HistoryLabel30";
			_HistoryLabel30.Size = new Size(100, 20);
			// 
			// HistoryButton12
			// 
			_HistoryButton12.Location = new Point(1048, 3254);
			_HistoryButton12.Name = "HistoryButton12";
			_HistoryButton12.Size = new Size(90, 26);
			_HistoryButton12.UseVisualStyleBackColor = true;
			// 
			// HistoryLabel31
			// 
			_HistoryLabel31.Location = new Point(1144, 3254);
			_HistoryLabel31.Name = "HistoryLabel31";
			_HistoryLabel31.Size = new Size(100, 20);
			// 
			// HistoryGroupBox6
			// 
			_HistoryGroupBox6.Location = new Point(8, 3300);
			_HistoryGroupBox6.Name = "HistoryGroupBox6";
			_HistoryGroupBox6.Size = new Size(60, 40);
			_HistoryGroupBox6.TabStop = false;
			// 
			// HistoryTextBox4
			// 
			_HistoryTextBox4.Location = new Point(74, 3300);
			_HistoryTextBox4.Name = "HistoryTextBox4";
			_HistoryTextBox4.Size = new Size(100, 22);
			// 
			// HistoryTextBox5
			// 
			_HistoryTextBox5.Location = new Point(180, 3300);
			_HistoryTextBox5.Name = "HistoryTextBox5";
			_HistoryTextBox5.Size = new Size(100, 22);
			// 
			// HistoryLabel32
			// 
			_HistoryLabel32.Location = new Point(286, 3300);
			_HistoryLabel32.Name = "HistoryLabel32";
			_HistoryLabel32.Size = new Size(100, 20);
			// 
			// PanelSeparater20
			// 
			_PanelSeparater20.Controls.Add(_PanelSeparater21);
			_PanelSeparater20.Controls.Add(_PanelSeparater22);
			_PanelSeparater20.Location = new Point(392, 3300);
			_PanelSeparater20.Name = "PanelSeparater20";
			_PanelSeparater20.Size = new Size(148, 56);
			// 
			// PanelSeparater21
			// 
			_PanelSeparater21.Location = new Point(8, 8);
			_PanelSeparater21.Name = "PanelSeparater21";
			_PanelSeparater21.Size = new Size(60, 40);
			// 
			// PanelSeparater22
			// 
			_PanelSeparater22.Location = new Point(74, 8);
			_PanelSeparater22.Name = "PanelSeparater22";
			_PanelSeparater22.Size = new Size(60, 40);
			// 
			// PanelDtaBase
			// 
			_PanelDtaBase.Location = new Point(546, 3300);
			_PanelDtaBase.Name = "PanelDtaBase";
			_PanelDtaBase.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryTitle
			// 
			_PanelSeparateConsultHistoryTitle.Location = new Point(612, 3300);
			_PanelSeparateConsultHistoryTitle.Name = "PanelSeparateConsultHistoryTitle";
			_PanelSeparateConsultHistoryTitle.Size = new Size(60, 40);
			// 
			// PanelWarning
			// 
			_PanelWarning.Controls.Add(_TB_WarningComment);
			_PanelWarning.Location = new Point(678, 3300);
			_PanelWarning.Name = "PanelWarning";
			_PanelWarning.Size = new Size(122, 40);
			// 
			// TB_WarningComment
			// 
			_TB_WarningComment.Location = new Point(8, 8);
			_TB_WarningComment.Name = "TB_WarningComment";
			_TB_WarningComment.Size = new Size(100, 22);
			// 
			// PanelSeparateWarning
			// 
			_PanelSeparateWarning.Location = new Point(806, 3300);
			_PanelSeparateWarning.Name = "PanelSeparateWarning";
			_PanelSeparateWarning.Size = new Size(60, 40);
			// 
			// PanelComment1
			// 
			_PanelComment1.Location = new Point(872, 3300);
			_PanelComment1.Name = "PanelComment1";
			_PanelComment1.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS1
			// 
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS2);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS3);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS4);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS5);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS6);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS7);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS8);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS9);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS10);
			_PanelConsultHistoryS1.Controls.Add(_PanelConsultHistoryS11);
			_PanelConsultHistoryS1.Location = new Point(8, 3362);
			_PanelConsultHistoryS1.Name = "PanelConsultHistoryS1";
			_PanelConsultHistoryS1.Size = new Size(544, 102);
			// 
			// PanelConsultHistoryS2
			// 
			_PanelConsultHistoryS2.Location = new Point(8, 8);
			_PanelConsultHistoryS2.Name = "PanelConsultHistoryS2";
			_PanelConsultHistoryS2.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS3
			// 
			_PanelConsultHistoryS3.Location = new Point(74, 8);
			_PanelConsultHistoryS3.Name = "PanelConsultHistoryS3";
			_PanelConsultHistoryS3.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS4
			// 
			_PanelConsultHistoryS4.Location = new Point(140, 8);
			_PanelConsultHistoryS4.Name = "PanelConsultHistoryS4";
			_PanelConsultHistoryS4.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS5
			// 
			_PanelConsultHistoryS5.Location = new Point(206, 8);
			_PanelConsultHistoryS5.Name = "PanelConsultHistoryS5";
			_PanelConsultHistoryS5.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS6
			// 
			_PanelConsultHistoryS6.Location = new Point(272, 8);
			_PanelConsultHistoryS6.Name = "PanelConsultHistoryS6";
			_PanelConsultHistoryS6.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS7
			// 
			_PanelConsultHistoryS7.Location = new Point(338, 8);
			_PanelConsultHistoryS7.Name = "PanelConsultHistoryS7";
			_PanelConsultHistoryS7.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS8
			// 
			_PanelConsultHistoryS8.Location = new Point(404, 8);
			_PanelConsultHistoryS8.Name = "PanelConsultHistoryS8";
			_PanelConsultHistoryS8.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS9
			// 
			_PanelConsultHistoryS9.Location = new Point(470, 8);
			_PanelConsultHistoryS9.Name = "PanelConsultHistoryS9";
			_PanelConsultHistoryS9.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS10
			// 
			_PanelConsultHistoryS10.Location = new Point(8, 54);
			_PanelConsultHistoryS10.Name = "PanelConsultHistoryS10";
			_PanelConsultHistoryS10.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryS11
			// 
			_PanelConsultHistoryS11.Location = new Point(74, 54);
			_PanelConsultHistoryS11.Name = "PanelConsultHistoryS11";
			_PanelConsultHistoryS11.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_BTN
			// 
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn2);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn3);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn4);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn5);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn6);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn7);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn8);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_Btn9);
			_PanelConsultHistoryStar_BTN.Controls.Add(_ConsultHistoryStar_LblS11);
			_PanelConsultHistoryStar_BTN.Controls.Add(_PanelConsultHistoryStar_BtnS11);
			_PanelConsultHistoryStar_BTN.Location = new Point(558, 3362);
			_PanelConsultHistoryStar_BTN.Name = "PanelConsultHistoryStar_BTN";
			_PanelConsultHistoryStar_BTN.Size = new Size(544, 102);
			// 
			// PanelConsultHistoryStar_Btn
			// 
			_PanelConsultHistoryStar_Btn.Location = new Point(8, 8);
			_PanelConsultHistoryStar_Btn.Name = "PanelConsultHistoryStar_Btn";
			_PanelConsultHistoryStar_Btn.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn2
			// 
			_PanelConsultHistoryStar_Btn2.Location = new Point(74, 8);
			_PanelConsultHistoryStar_Btn2.Name = "PanelConsultHistoryStar_Btn2";
			_PanelConsultHistoryStar_Btn2.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn3
			// 
			_PanelConsultHistoryStar_Btn3.Location = new Point(140, 8);
			_PanelConsultHistoryStar_Btn3.Name = "PanelConsultHistoryStar_Btn3";
			_PanelConsultHistoryStar_Btn3.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn4
			// 
			_PanelConsultHistoryStar_Btn4.Location = new Point(206, 8);
			_PanelConsultHistoryStar_Btn4.Name = "PanelConsultHistoryStar_Btn4";
			_PanelConsultHistoryStar_Btn4.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn5
			// 
			_PanelConsultHistoryStar_Btn5.Location = new Point(272, 8);
			_PanelConsultHistoryStar_Btn5.Name = "PanelConsultHistoryStar_Btn5";
			_PanelConsultHistoryStar_Btn5.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn6
			// 
			_PanelConsultHistoryStar_Btn6.Location = new Point(338, 8);
			_PanelConsultHistoryStar_Btn6.Name = "PanelConsultHistoryStar_Btn6";
			_PanelConsultHistoryStar_Btn6.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn7
			// 
			_PanelConsultHistoryStar_Btn7.Location = new Point(404, 8);
			_PanelConsultHistoryStar_Btn7.Name = "PanelConsultHistoryStar_Btn7";
			_PanelConsultHistoryStar_Btn7.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn8
			// 
			_PanelConsultHistoryStar_Btn8.Location = new Point(470, 8);
			_PanelConsultHistoryStar_Btn8.Name = "PanelConsultHistoryStar_Btn8";
			_PanelConsultHistoryStar_Btn8.Size = new Size(60, 40);
			// 
			// PanelConsultHistoryStar_Btn9
			// 
			_PanelConsultHistoryStar_Btn9.Location = new Point(8, 54);
			_PanelConsultHistoryStar_Btn9.Name = "PanelConsultHistoryStar_Btn9";
			_PanelConsultHistoryStar_Btn9.Size = new Size(60, 40);
			// 
			// ConsultHistoryStar_LblS11
			// 
			_ConsultHistoryStar_LblS11.Location = new Point(74, 54);
			_ConsultHistoryStar_LblS11.Name = "ConsultHistoryStar_LblS11";
			_ConsultHistoryStar_LblS11.Size = new Size(100, 20);
			// 
			// PanelConsultHistoryStar_BtnS11
			// 
			_PanelConsultHistoryStar_BtnS11.Location = new Point(180, 54);
			_PanelConsultHistoryStar_BtnS11.Name = "PanelConsultHistoryStar_BtnS11";
			_PanelConsultHistoryStar_BtnS11.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS1
			// 
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS2);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS3);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS4);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS5);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS6);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS7);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS8);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS9);
			_PanelSeparateConsultHistoryS1.Controls.Add(_PanelSeparateConsultHistoryS10);
			_PanelSeparateConsultHistoryS1.Location = new Point(8, 3470);
			_PanelSeparateConsultHistoryS1.Name = "PanelSeparateConsultHistoryS1";
			_PanelSeparateConsultHistoryS1.Size = new Size(544, 102);
			// 
			// PanelSeparateConsultHistoryS2
			// 
			_PanelSeparateConsultHistoryS2.Location = new Point(8, 8);
			_PanelSeparateConsultHistoryS2.Name = "PanelSeparateConsultHistoryS2";
			_PanelSeparateConsultHistoryS2.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS3
			// 
			_PanelSeparateConsultHistoryS3.Location = new Point(74, 8);
			_PanelSeparateConsultHistoryS3.Name = "PanelSeparateConsultHistoryS3";
			_PanelSeparateConsultHistoryS3.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS4
			// 
			_PanelSeparateConsultHistoryS4.Location = new Point(140, 8);
			_PanelSeparateConsultHistoryS4.Name = "PanelSeparateConsultHistoryS4";
			_PanelSeparateConsultHistoryS4.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS5
			// 
			_PanelSeparateConsultHistoryS5.Location = new Point(206, 8);
			_PanelSeparateConsultHistoryS5.Name = "PanelSeparateConsultHistoryS5";
			_PanelSeparateConsultHistoryS5.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS6
			// 
			_PanelSeparateConsultHistoryS6.Location = new Point(272, 8);
			_PanelSeparateConsultHistoryS6.Name = "PanelSeparateConsultHistoryS6";
			_PanelSeparateConsultHistoryS6.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS7
			// 
			_PanelSeparateConsultHistoryS7.Location = new Point(338, 8);
			_PanelSeparateConsultHistoryS7.Name = "PanelSeparateConsultHistoryS7";
			_PanelSeparateConsultHistoryS7.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS8
			// 
			_PanelSeparateConsultHistoryS8.Location = new Point(404, 8);
			_PanelSeparateConsultHistoryS8.Name = "PanelSeparateConsultHistoryS8";
			_PanelSeparateConsultHistoryS8.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS9
			// 
			_PanelSeparateConsultHistoryS9.Location = new Point(470, 8);
			_PanelSeparateConsultHistoryS9.Name = "PanelSeparateConsultHistoryS9";
			_PanelSeparateConsultHistoryS9.Size = new Size(60, 40);
			// 
			// PanelSeparateConsultHistoryS10
			// 
			_PanelSeparateConsultHistoryS10.Location = new Point(8, 54);
			_PanelSeparateConsultHistoryS10.Name = "PanelSeparateConsultHistoryS10";
			_PanelSeparateConsultHistoryS10.Size = new Size(60, 40);
			// 
			// Label34
			// 
			_Label34.Location = new Point(558, 3470);
			_Label34.Name = "Label34";
			_Label34.Size = new Size(100, 20);
			// 
			// Label33
			// 
			_Label33.Location = new Point(664, 3470);
			_Label33.Name = "Label33";
			_Label33.Size = new Size(100, 20);
			// 
			// Label32
			// 
			_Label32.Location = new Point(770, 3470);
			_Label32.Name = "Label32";
			_Label32.Size = new Size(100, 20);
			// 
			// Label31
			// 
			_Label31.Location = new Point(876, 3470);
			_Label31.Name = "Label31";
			_Label31.Size = new Size(100, 20);
			// 
			// Label30
			// 
			_Label30.Location = new Point(982, 3470);
			_Label30.Name = "Label30";
			_Label30.Size = new Size(100, 20);
			// 
			// Label29
			// 
			_Label29.Location = new Point(1088, 3470);
			_Label29.Name = "Label29";
			_Label29.Size = new Size(100, 20);
			// 
			// Label28
			// 
			_Label28.Location = new Point(8, 3578);
			_Label28.Name = "Label28";
			_Label28.Size = new Size(100, 20);
			// 
			// Label27
			// 
			_Label27.Location = new Point(114, 3578);
			_Label27.Name = "Label27";
			_Label27.Size = new Size(100, 20);
			// 
			// Label26
			// 
			_Label26.Location = new Point(220, 3578);
			_Label26.Name = "Label26";
			_Label26.Size = new Size(100, 20);
			// 
			// Label24
			// 
			_Label24.Location = new Point(326, 3578);
			_Label24.Name = "Label24";
			_Label24.Size = new Size(100, 20);
			// 
			// Label23
			// 
			_Label23.Location = new Point(432, 3578);
			_Label23.Name = "Label23";
			_Label23.Size = new Size(100, 20);
			// 
			// Label22
			// 
			_Label22.Location = new Point(538, 3578);
			_Label22.Name = "Label22";
			_Label22.Size = new Size(100, 20);
			// 
			// Label21
			// 
			_Label21.Location = new Point(644, 3578);
			_Label21.Name = "Label21";
			_Label21.Size = new Size(100, 20);
			// 
			// Label19
			// 
			_Label19.Location = new Point(750, 3578);
			_Label19.Name = "Label19";
			_Label19.Size = new Size(100, 20);
			// 
			// Label18
			// 
			_Label18.Location = new Point(856, 3578);
			_Label18.Name = "Label18";
			_Label18.Size = new Size(100, 20);
			// 
			// Label16
			// 
			_Label16.Location = new Point(962, 3578);
			_Label16.Name = "Label16";
			_Label16.Size = new Size(100, 20);
			// 
			// Label15
			// 
			_Label15.Location = new Point(1068, 3578);
			_Label15.Name = "Label15";
			_Label15.Size = new Size(100, 20);
			// 
			// PanelD
			// 
			_PanelD.Location = new Point(1174, 3578);
			_PanelD.Name = "PanelD";
			_PanelD.Size = new Size(60, 40);
			// 
			// PanelStar
			// 
			_PanelStar.Controls.Add(_GroupBoxStar);
			_PanelStar.Location = new Point(8, 3624);
			_PanelStar.Name = "PanelStar";
			_PanelStar.Size = new Size(82, 56);
			// 
			// GroupBoxStar
			// 
			_GroupBoxStar.Location = new Point(8, 8);
			_GroupBoxStar.Name = "GroupBoxStar";
			_GroupBoxStar.Size = new Size(60, 40);
			_GroupBoxStar.Text = "";
			_GroupBoxStar.TabStop = false;
			// 
			// LabelConsutHistoryS11
			// 
			_LabelConsutHistoryS11.Location = new Point(96, 3624);
			_LabelConsutHistoryS11.Name = "LabelConsutHistoryS11";
			_LabelConsutHistoryS11.Size = new Size(100, 20);
			// 
			// RB_SetFlag1
			// 
			_RB_SetFlag1.Location = new Point(202, 3624);
			_RB_SetFlag1.Name = "RB_SetFlag1";
			_RB_SetFlag1.Size = new Size(110, 20);
			_RB_SetFlag1.Text = "";
			_RB_SetFlag1.AutoSize = true;
			// 
			// RB_SetFlagS11
			// 
			_RB_SetFlagS11.Location = new Point(318, 3624);
			_RB_SetFlagS11.Name = "RB_SetFlagS11";
			_RB_SetFlagS11.Size = new Size(110, 20);
			_RB_SetFlagS11.Text = "";
			_RB_SetFlagS11.AutoSize = true;
			// 
			// RB_SetFlag3
			// 
			_RB_SetFlag3.Location = new Point(434, 3624);
			_RB_SetFlag3.Name = "RB_SetFlag3";
			_RB_SetFlag3.Size = new Size(110, 20);
			_RB_SetFlag3.Text = "";
			_RB_SetFlag3.AutoSize = true;
			// 
			// PanelRadioButton_BtsFlg
			// 
			_PanelRadioButton_BtsFlg.Controls.Add(_RB_BtsFlg1);
			_PanelRadioButton_BtsFlg.Controls.Add(_RB_BtsFlg2);
			_PanelRadioButton_BtsFlg.Controls.Add(_RB_BtsFlg3);
			_PanelRadioButton_BtsFlg.Location = new Point(550, 3624);
			_PanelRadioButton_BtsFlg.Name = "PanelRadioButton_BtsFlg";
			_PanelRadioButton_BtsFlg.Size = new Size(364, 40);
			// 
			// RB_BtsFlg1
			// 
			_RB_BtsFlg1.Location = new Point(8, 8);
			_RB_BtsFlg1.Name = "RB_BtsFlg1";
			_RB_BtsFlg1.Size = new Size(110, 20);
			_RB_BtsFlg1.AutoSize = true;
			// 
			// RB_BtsFlg2
			// 
			_RB_BtsFlg2.Location = new Point(124, 8);
			_RB_BtsFlg2.Name = "RB_BtsFlg2";
			_RB_BtsFlg2.Size = new Size(110, 20);
			_RB_BtsFlg2.AutoSize = true;
			// 
			// RB_BtsFlg3
			// 
			_RB_BtsFlg3.Location = new Point(240, 8);
			_RB_BtsFlg3.Name = "RB_BtsFlg3";
			_RB_BtsFlg3.Size = new Size(110, 20);
			_RB_BtsFlg3.AutoSize = true;
			// 
			// Label53
			// 
			_Label53.Location = new Point(920, 3624);
			_Label53.Name = "Label53";
			_Label53.Size = new Size(100, 20);
			// 
			// Label54
			// 
			_Label54.Location = new Point(1026, 3624);
			_Label54.Name = "Label54";
			_Label54.Size = new Size(100, 20);
			// 
			// Label38
			// 
			_Label38.Location = new Point(1132, 3624);
			_Label38.Name = "Label38";
			_Label38.Size = new Size(100, 20);
			// 
			// Label37
			// 
			_Label37.Location = new Point(8, 3686);
			_Label37.Name = "Label37";
			_Label37.Size = new Size(100, 20);
			// 
			// Label36
			// 
			_Label36.Location = new Point(114, 3686);
			_Label36.Name = "Label36";
			_Label36.Size = new Size(100, 20);
			// 
			// cq
			// 
			mqv.Location = new Point(220, 3686);
			mqv.Name = "cq";
			mqv.Size = new Size(100, 20);
			// 
			// cK
			// 
			mqw.Location = new Point(326, 3686);
			mqw.Name = "cK";
			mqw.Size = new Size(100, 20);
			// 
			// cs
			// 
			mqx.Location = new Point(432, 3686);
			mqx.Name = "cs";
			mqx.Size = new Size(100, 20);
			// 
			// cd
			// 
			mqy.Location = new Point(538, 3686);
			mqy.Name = "cd";
			mqy.Size = new Size(100, 20);
			// 
			// cy
			// 
			mqz.Location = new Point(644, 3686);
			mqz.Name = "cy";
			mqz.Size = new Size(100, 20);
			// 
			// c1
			// 
			mra.Location = new Point(750, 3686);
			mra.Name = "c1";
			mra.Size = new Size(100, 20);
			// 
			// ct
			// 
			mrb.Location = new Point(856, 3686);
			mrb.Name = "ct";
			mrb.Size = new Size(100, 20);
			// 
			// cM
			// 
			mrc.Location = new Point(962, 3686);
			mrc.Name = "cM";
			mrc.Size = new Size(100, 20);
			// 
			// L
			// 
			mrf.Location = new Point(1068, 3686);
			mrf.Name = "L";
			mrf.Size = new Size(110, 20);
			mrf.AutoSize = true;
			// 
			// B
			// 
			mrg.Location = new Point(8, 3712);
			mrg.Name = "B";
			mrg.Size = new Size(110, 20);
			mrg.AutoSize = true;
			// 
			// cZ
			// 
			mri.Location = new Point(124, 3712);
			mri.Name = "cZ";
			mri.Size = new Size(60, 40);
			// 
			// cE
			// 
			mrj.Location = new Point(190, 3712);
			mrj.Name = "cE";
			mrj.Size = new Size(100, 20);
			// 
			// cS
			// 
			mrk.Location = new Point(296, 3712);
			mrk.Name = "cS";
			mrk.Size = new Size(100, 20);
			// 
			// c2
			// 
			mrl.Location = new Point(402, 3712);
			mrl.Name = "c2";
			mrl.Size = new Size(100, 20);
			// 
			// cX
			// 
			mrm.Location = new Point(508, 3712);
			mrm.Name = "cX";
			mrm.Size = new Size(100, 20);
			// 
			// cN
			// 
			mrn.Location = new Point(614, 3712);
			mrn.Name = "cN";
			mrn.Size = new Size(100, 20);
			// 
			// cA
			// 
			mro.Location = new Point(720, 3712);
			mro.Name = "cA";
			mro.Size = new Size(100, 20);
			// 
			// cj
			// 
			mrq.Location = new Point(826, 3712);
			mrq.Name = "cj";
			mrq.Size = new Size(100, 20);
			// 
			// vho
			// 
			mrt.Location = new Point(932, 3712);
			mrt.Name = "vho";
			mrt.Size = new Size(64, 64);
			// 
			// M
			// 
			mrv.Location = new Point(1002, 3712);
			mrv.Name = "M";
			mrv.Size = new Size(64, 64);
			// 
			// cI
			// 
			mrw.Location = new Point(1072, 3712);
			mrw.Name = "cI";
			mrw.Size = new Size(60, 40);
			// 
			// c0
			// 
			mry.Location = new Point(1138, 3712);
			mry.Name = "c0";
			mry.Size = new Size(100, 20);
			// 
			// c3
			// 
			mrz.Location = new Point(8, 3782);
			mrz.Name = "c3";
			mrz.Size = new Size(100, 20);
			// 
			// cJ
			// 
			msa.Location = new Point(114, 3782);
			msa.Name = "cJ";
			msa.Size = new Size(100, 20);
			// 
			// cV
			// 
			msb.Location = new Point(220, 3782);
			msb.Name = "cV";
			msb.Size = new Size(100, 20);
			// 
			// cD
			// 
			msc.Location = new Point(326, 3782);
			msc.Name = "cD";
			msc.Size = new Size(100, 20);
			// 
			// cR
			// 
			msd.Location = new Point(432, 3782);
			msd.Name = "cR";
			msd.Size = new Size(100, 20);
			// 
			// cY
			// 
			mse.Location = new Point(538, 3782);
			mse.Name = "cY";
			mse.Size = new Size(60, 40);
			// 
			// c6
			// 
			msf.Location = new Point(604, 3782);
			msf.Name = "c6";
			msf.Size = new Size(100, 20);
			// 
			// cn
			// 
			msh.Location = new Point(710, 3782);
			msh.Name = "cn";
			msh.Size = new Size(60, 40);
			// 
			// cT
			// 
			msi.Location = new Point(776, 3782);
			msi.Name = "cT";
			msi.Size = new Size(100, 20);
			// 
			// cO
			// 
			msj.Location = new Point(882, 3782);
			msj.Name = "cO";
			msj.Size = new Size(100, 20);
			// 
			// cL
			// 
			msk.Location = new Point(988, 3782);
			msk.Name = "cL";
			msk.Size = new Size(100, 20);
			// 
			// cB
			// 
			msl.Location = new Point(1094, 3782);
			msl.Name = "cB";
			msl.Size = new Size(100, 20);
			// 
			// cU
			// 
			msm.Location = new Point(8, 3828);
			msm.Name = "cU";
			msm.Size = new Size(100, 20);
			// 
			// c5
			// 
			msn.Location = new Point(114, 3828);
			msn.Name = "c5";
			msn.Size = new Size(100, 20);
			// 
			// co
			// 
			mso.Location = new Point(220, 3828);
			mso.Name = "co";
			mso.Size = new Size(100, 20);
			// 
			// cp
			// 
			msp.Location = new Point(326, 3828);
			msp.Name = "cp";
			msp.Size = new Size(100, 20);
			// 
			// LabelStTerm
			// 
			LabelStTerm.Location = new Point(432, 3828);
			LabelStTerm.Name = "LabelStTerm";
			LabelStTerm.Size = new Size(100, 20);
			// 
			// LabelEdTerm
			// 
			LabelEdTerm.Location = new Point(538, 3828);
			LabelEdTerm.Name = "LabelEdTerm";
			LabelEdTerm.Size = new Size(100, 20);
			// 
			// LabeltodaysHistory
			// 
			LabeltodaysHistory.Location = new Point(644, 3828);
			LabeltodaysHistory.Name = "LabeltodaysHistory";
			LabeltodaysHistory.Size = new Size(100, 20);
			// 
			// LabelLastTime
			// 
			LabelLastTime.Location = new Point(750, 3828);
			LabelLastTime.Name = "LabelLastTime";
			LabelLastTime.Size = new Size(100, 20);
			// 
			// tab
			// 
			m_tab.Controls.Add(m_tabByoto);
			m_tab.Controls.Add(m_tabSoap);
			m_tab.Controls.Add(m_tabRep);
			m_tab.Controls.Add(m_tabReadListDay);
			m_tab.Location = new Point(8, 3854);
			m_tab.Name = "tab";
			m_tab.Size = new Size(694, 400);
			// 
			// tabByoto
			// 
			m_tabByoto.Controls.Add(_btnByoto);
			m_tabByoto.Controls.Add(_LabelByoto);
			m_tabByoto.Controls.Add(PanelGrdByoto);
			m_tabByoto.Controls.Add(m_GrdByoto);
			m_tabByoto.Location = new Point(1, 24);
			m_tabByoto.Name = "tabByoto";
			m_tabByoto.Size = new Size(690, 176);
			m_tabByoto.Text = "入院";
			// 
			// btnByoto
			// 
			_btnByoto.Location = new Point(8, 8);
			_btnByoto.Name = "btnByoto";
			_btnByoto.Size = new Size(90, 26);
			_btnByoto.Text = "入院";
			_btnByoto.UseVisualStyleBackColor = true;
			// 
			// LabelByoto
			// 
			_LabelByoto.Location = new Point(104, 8);
			_LabelByoto.Name = "LabelByoto";
			_LabelByoto.Size = new Size(100, 20);
			// 
			// PanelGrdByoto
			// 
			PanelGrdByoto.Location = new Point(210, 8);
			PanelGrdByoto.Name = "PanelGrdByoto";
			PanelGrdByoto.Size = new Size(60, 40);
			// 
			// GrdByoto
			// 
			m_GrdByoto.Location = new Point(276, 8);
			m_GrdByoto.Name = "GrdByoto";
			m_GrdByoto.Size = new Size(400, 160);
			// 
			// tabSoap
			// 
			m_tabSoap.Controls.Add(PanelGrdSoap);
			m_tabSoap.Controls.Add(m_GrdSoap);
			m_tabSoap.Location = new Point(1, 24);
			m_tabSoap.Name = "tabSoap";
			m_tabSoap.Size = new Size(488, 176);
			m_tabSoap.Text = "SOAP";
			// 
			// PanelGrdSoap
			// 
			PanelGrdSoap.Location = new Point(8, 8);
			PanelGrdSoap.Name = "PanelGrdSoap";
			PanelGrdSoap.Size = new Size(60, 40);
			// 
			// GrdSoap
			// 
			m_GrdSoap.Location = new Point(74, 8);
			m_GrdSoap.Name = "GrdSoap";
			m_GrdSoap.Size = new Size(400, 160);
			// 
			// tabRep
			// 
			m_tabRep.Controls.Add(PanelGrdRep);
			m_tabRep.Controls.Add(m_GrdRep);
			m_tabRep.Location = new Point(1, 24);
			m_tabRep.Name = "tabRep";
			m_tabRep.Size = new Size(488, 176);
			// 
			// PanelGrdRep
			// 
			PanelGrdRep.Location = new Point(8, 8);
			PanelGrdRep.Name = "PanelGrdRep";
			PanelGrdRep.Size = new Size(60, 40);
			// 
			// GrdRep
			// 
			m_GrdRep.Location = new Point(74, 8);
			m_GrdRep.Name = "GrdRep";
			m_GrdRep.Size = new Size(400, 160);
			// 
			// tabReadListDay
			// 
			m_tabReadListDay.Controls.Add(PanelGrdReadListDay);
			m_tabReadListDay.Location = new Point(1, 24);
			m_tabReadListDay.Name = "tabReadListDay";
			m_tabReadListDay.Size = new Size(82, 56);
			m_tabReadListDay.Text = "";
			// 
			// PanelGrdReadListDay
			// 
			PanelGrdReadListDay.Location = new Point(8, 8);
			PanelGrdReadListDay.Name = "PanelGrdReadListDay";
			PanelGrdReadListDay.Size = new Size(60, 40);
			// 
			// Panel1
			// 
			Panel1.Location = new Point(708, 3854);
			Panel1.Name = "Panel1";
			Panel1.Size = new Size(60, 40);
			// 
			// Button1
			// 
			Button1.Location = new Point(774, 3854);
			Button1.Name = "Button1";
			Button1.Size = new Size(90, 26);
			Button1.UseVisualStyleBackColor = true;
			// 
			// ButtonReloadByoto
			// 
			ButtonReloadByoto.Location = new Point(870, 3854);
			ButtonReloadByoto.Name = "ButtonReloadByoto";
			ButtonReloadByoto.Size = new Size(90, 26);
			ButtonReloadByoto.Text = "再表示";
			ButtonReloadByoto.UseVisualStyleBackColor = true;
			// 
			// ButtonDetailByoto
			// 
			ButtonDetailByoto.Location = new Point(966, 3854);
			ButtonDetailByoto.Name = "ButtonDetailByoto";
			ButtonDetailByoto.Size = new Size(90, 26);
			ButtonDetailByoto.Text = "詳細";
			ButtonDetailByoto.UseVisualStyleBackColor = true;
			// 
			// ButtonDeleteByoto
			// 
			ButtonDeleteByoto.Location = new Point(1062, 3854);
			ButtonDeleteByoto.Name = "ButtonDeleteByoto";
			ButtonDeleteByoto.Size = new Size(90, 26);
			ButtonDeleteByoto.Text = "削除";
			ButtonDeleteByoto.UseVisualStyleBackColor = true;
			// 
			// ButtonKarteByoto
			// 
			ButtonKarteByoto.Location = new Point(1158, 3854);
			ButtonKarteByoto.Name = "ButtonKarteByoto";
			ButtonKarteByoto.Size = new Size(90, 26);
			ButtonKarteByoto.Text = "カルテ";
			ButtonKarteByoto.UseVisualStyleBackColor = true;
			// 
			// ButtonReloadSoap
			// 
			ButtonReloadSoap.Location = new Point(8, 4260);
			ButtonReloadSoap.Name = "ButtonReloadSoap";
			ButtonReloadSoap.Size = new Size(90, 26);
			ButtonReloadSoap.Text = "再表示";
			ButtonReloadSoap.UseVisualStyleBackColor = true;
			// 
			// ButtonDetailSoap
			// 
			ButtonDetailSoap.Location = new Point(104, 4260);
			ButtonDetailSoap.Name = "ButtonDetailSoap";
			ButtonDetailSoap.Size = new Size(90, 26);
			ButtonDetailSoap.Text = "詳細";
			ButtonDetailSoap.UseVisualStyleBackColor = true;
			// 
			// ButtonDeleteSoap
			// 
			ButtonDeleteSoap.Location = new Point(200, 4260);
			ButtonDeleteSoap.Name = "ButtonDeleteSoap";
			ButtonDeleteSoap.Size = new Size(90, 26);
			ButtonDeleteSoap.Text = "削除";
			ButtonDeleteSoap.UseVisualStyleBackColor = true;
			// 
			// ButtonKarteSoap
			// 
			ButtonKarteSoap.Location = new Point(296, 4260);
			ButtonKarteSoap.Name = "ButtonKarteSoap";
			ButtonKarteSoap.Size = new Size(90, 26);
			ButtonKarteSoap.Text = "カルテ";
			ButtonKarteSoap.UseVisualStyleBackColor = true;
			// 
			// ButtonReloadRep
			// 
			ButtonReloadRep.Location = new Point(392, 4260);
			ButtonReloadRep.Name = "ButtonReloadRep";
			ButtonReloadRep.Size = new Size(90, 26);
			ButtonReloadRep.Text = "再表示";
			ButtonReloadRep.UseVisualStyleBackColor = true;
			// 
			// ButtonDetailRep
			// 
			ButtonDetailRep.Location = new Point(488, 4260);
			ButtonDetailRep.Name = "ButtonDetailRep";
			ButtonDetailRep.Size = new Size(90, 26);
			ButtonDetailRep.Text = "詳細";
			ButtonDetailRep.UseVisualStyleBackColor = true;
			// 
			// ButtonDeleteRep
			// 
			ButtonDeleteRep.Location = new Point(584, 4260);
			ButtonDeleteRep.Name = "ButtonDeleteRep";
			ButtonDeleteRep.Size = new Size(90, 26);
			ButtonDeleteRep.Text = "削除";
			ButtonDeleteRep.UseVisualStyleBackColor = true;
			// 
			// LabelNonVisitByoto
			// 
			LabelNonVisitByoto.Location = new Point(680, 4260);
			LabelNonVisitByoto.Name = "LabelNonVisitByoto";
			LabelNonVisitByoto.Size = new Size(100, 20);
			// 
			// LabelNonVisitSoap
			// 
			LabelNonVisitSoap.Location = new Point(786, 4260);
			LabelNonVisitSoap.Name = "LabelNonVisitSoap";
			LabelNonVisitSoap.Size = new Size(100, 20);
			// 
			// LabelNonVisitRep
			// 
			LabelNonVisitRep.Location = new Point(892, 4260);
			LabelNonVisitRep.Name = "LabelNonVisitRep";
			LabelNonVisitRep.Size = new Size(100, 20);
			// 
			// PanelGrdKI
			// 
			PanelGrdKI.Controls.Add(m_GrdKI);
			PanelGrdKI.Location = new Point(8, 4292);
			PanelGrdKI.Name = "PanelGrdKI";
			PanelGrdKI.Size = new Size(422, 176);
			// 
			// GrdKI
			// 
			m_GrdKI.Location = new Point(8, 8);
			m_GrdKI.Name = "GrdKI";
			m_GrdKI.Size = new Size(400, 160);
			// 
			// LabelNonVisitKI
			// 
			LabelNonVisitKI.Location = new Point(436, 4292);
			LabelNonVisitKI.Name = "LabelNonVisitKI";
			LabelNonVisitKI.Size = new Size(100, 20);
			// 
			// LabelNonVisitReadListDay
			// 
			LabelNonVisitReadListDay.Location = new Point(542, 4292);
			LabelNonVisitReadListDay.Name = "LabelNonVisitReadListDay";
			LabelNonVisitReadListDay.Size = new Size(100, 20);
			// 
			// LabelNewestKISetDay
			// 
			LabelNewestKISetDay.Location = new Point(648, 4292);
			LabelNewestKISetDay.Name = "LabelNewestKISetDay";
			LabelNewestKISetDay.Size = new Size(100, 20);
			// 
			// LabelKloc
			// 
			LabelKloc.Location = new Point(754, 4292);
			LabelKloc.Name = "LabelKloc";
			LabelKloc.Size = new Size(100, 20);
			// 
			// LabelKilo
			// 
			LabelKilo.Location = new Point(860, 4292);
			LabelKilo.Name = "LabelKilo";
			LabelKilo.Size = new Size(100, 20);
			// 
			// ButtonAairy
			// 
			ButtonAairy.Location = new Point(966, 4292);
			ButtonAairy.Name = "ButtonAairy";
			ButtonAairy.Size = new Size(90, 26);
			ButtonAairy.Text = "アレルギー";
			ButtonAairy.UseVisualStyleBackColor = true;
			// 
			// ButtonKirokuKakunin
			// 
			ButtonKirokuKakunin.Location = new Point(1062, 4292);
			ButtonKirokuKakunin.Name = "ButtonKirokuKakunin";
			ButtonKirokuKakunin.Size = new Size(90, 26);
			ButtonKirokuKakunin.Text = "記録確認";
			ButtonKirokuKakunin.UseVisualStyleBackColor = true;
			// 
			// ButtonKilo
			// 
			ButtonKilo.Location = new Point(1158, 4292);
			ButtonKilo.Name = "ButtonKilo";
			ButtonKilo.Size = new Size(90, 26);
			ButtonKilo.Text = "体重";
			ButtonKilo.UseVisualStyleBackColor = true;
			// 
			// LabelKagenitaisaku
			// 
			LabelKagenitaisaku.Location = new Point(8, 4474);
			LabelKagenitaisaku.Name = "LabelKagenitaisaku";
			LabelKagenitaisaku.Size = new Size(100, 20);
			// 
			// LabelWeight
			// 
			LabelWeight.Location = new Point(114, 4474);
			LabelWeight.Name = "LabelWeight";
			LabelWeight.Size = new Size(100, 20);
			// 
			// LabelLastWeight
			// 
			LabelLastWeight.Location = new Point(220, 4474);
			LabelLastWeight.Name = "LabelLastWeight";
			LabelLastWeight.Size = new Size(100, 20);
			// 
			// LabelWeightTotalKG
			// 
			LabelWeightTotalKG.Location = new Point(326, 4474);
			LabelWeightTotalKG.Name = "LabelWeightTotalKG";
			LabelWeightTotalKG.Size = new Size(100, 20);
			// 
			// LabelWeightTotal
			// 
			LabelWeightTotal.Location = new Point(432, 4474);
			LabelWeightTotal.Name = "LabelWeightTotal";
			LabelWeightTotal.Size = new Size(100, 20);
			// 
			// LabelWeightTotalG
			// 
			_LabelWeightTotalG.Location = new Point(538, 4474);
			_LabelWeightTotalG.Name = "LabelWeightTotalG";
			_LabelWeightTotalG.Size = new Size(100, 20);
			// 
			// LabelLastWeightTotalKG
			// 
			LabelLastWeightTotalKG.Location = new Point(644, 4474);
			LabelLastWeightTotalKG.Name = "LabelLastWeightTotalKG";
			LabelLastWeightTotalKG.Size = new Size(100, 20);
			// 
			// LabelLastWeightTotal
			// 
			LabelLastWeightTotal.Location = new Point(750, 4474);
			LabelLastWeightTotal.Name = "LabelLastWeightTotal";
			LabelLastWeightTotal.Size = new Size(100, 20);
			// 
			// ButtonKagenitaisaku
			// 
			ButtonKagenitaisaku.Location = new Point(856, 4474);
			ButtonKagenitaisaku.Name = "ButtonKagenitaisaku";
			ButtonKagenitaisaku.Size = new Size(90, 26);
			ButtonKagenitaisaku.Text = "";
			ButtonKagenitaisaku.UseVisualStyleBackColor = true;
			// 
			// ButtonWeightHistory
			// 
			ButtonWeightHistory.Location = new Point(952, 4474);
			ButtonWeightHistory.Name = "ButtonWeightHistory";
			ButtonWeightHistory.Size = new Size(90, 26);
			ButtonWeightHistory.Text = "体重履歴";
			ButtonWeightHistory.UseVisualStyleBackColor = true;
			// 
			// ButtonEnlargement
			// 
			ButtonEnlargement.Location = new Point(1048, 4474);
			ButtonEnlargement.Name = "ButtonEnlargement";
			ButtonEnlargement.Size = new Size(90, 26);
			ButtonEnlargement.Text = "拡大";
			ButtonEnlargement.UseVisualStyleBackColor = true;
			// 
			// ButtonLine1
			// 
			ButtonLine1.Location = new Point(1144, 4474);
			ButtonLine1.Name = "ButtonLine1";
			ButtonLine1.Size = new Size(60, 40);
			// 
			// CheckBox1
			// 
			_CheckBox1.Location = new Point(8, 4520);
			_CheckBox1.Name = "CheckBox1";
			_CheckBox1.Size = new Size(110, 20);
			_CheckBox1.AutoSize = true;
			// 
			// LabelDog
			// 
			LabelDog.Location = new Point(124, 4520);
			LabelDog.Name = "LabelDog";
			LabelDog.Size = new Size(100, 20);
			// 
			// LabelOricon
			// 
			LabelOricon.Location = new Point(230, 4520);
			LabelOricon.Name = "LabelOricon";
			LabelOricon.Size = new Size(100, 20);
			// 
			// LabelCat
			// 
			LabelCat.Location = new Point(336, 4520);
			LabelCat.Name = "LabelCat";
			LabelCat.Size = new Size(100, 20);
			// 
			// LabeloriconG
			// 
			_LabeloriconG.Location = new Point(442, 4520);
			_LabeloriconG.Name = "LabeloriconG";
			_LabeloriconG.Size = new Size(100, 20);
			// 
			// Label20
			// 
			_Label20.Location = new Point(548, 4520);
			_Label20.Name = "Label20";
			_Label20.Size = new Size(100, 20);
			// 
			// Label25
			// 
			_Label25.Location = new Point(654, 4520);
			_Label25.Name = "Label25";
			_Label25.Size = new Size(100, 20);
			// 
			// LabelNoImage
			// 
			LabelNoImage.Location = new Point(760, 4520);
			LabelNoImage.Name = "LabelNoImage";
			LabelNoImage.Size = new Size(100, 20);
			// 
			// LabelST
			// 
			LabelST.Location = new Point(866, 4520);
			LabelST.Name = "LabelST";
			LabelST.Size = new Size(100, 20);
			// 
			// LabelTermST
			// 
			LabelTermST.Location = new Point(972, 4520);
			LabelTermST.Name = "LabelTermST";
			LabelTermST.Size = new Size(100, 20);
			// 
			// LabelIryohi
			// 
			LabelIryohi.Location = new Point(1078, 4520);
			LabelIryohi.Name = "LabelIryohi";
			LabelIryohi.Size = new Size(100, 20);
			// 
			// Label2
			// 
			withEventsField_Label2.Location = new Point(8, 4546);
			withEventsField_Label2.Name = "Label2";
			withEventsField_Label2.Size = new Size(100, 20);
			// 
			// Label1
			// 
			withEventsField_Label1.Location = new Point(114, 4546);
			withEventsField_Label1.Name = "Label1";
			withEventsField_Label1.Size = new Size(100, 20);
			// 
			// GroupBox1
			// 
			withEventsField_GroupBox1.Location = new Point(220, 4546);
			withEventsField_GroupBox1.Name = "GroupBox1";
			withEventsField_GroupBox1.Size = new Size(60, 40);
			withEventsField_GroupBox1.TabStop = false;
			// 
			// StateNone
			// 
			withEventsField_StateNone.Location = new Point(286, 4546);
			withEventsField_StateNone.Name = "StateNone";
			withEventsField_StateNone.Size = new Size(110, 20);
			withEventsField_StateNone.Text = "";
			withEventsField_StateNone.AutoSize = true;
			// 
			// StateBothTra
			// 
			withEventsField_StateBothTra.Location = new Point(402, 4546);
			withEventsField_StateBothTra.Name = "StateBothTra";
			withEventsField_StateBothTra.Size = new Size(110, 20);
			withEventsField_StateBothTra.Text = "";
			withEventsField_StateBothTra.AutoSize = true;
			// 
			// Label17
			// 
			withEventsField_Label17.Location = new Point(518, 4546);
			withEventsField_Label17.Name = "Label17";
			withEventsField_Label17.Size = new Size(100, 20);
			// 
			// BSearch
			// 
			withEventsField_BSearch.Location = new Point(624, 4546);
			withEventsField_BSearch.Name = "BSearch";
			withEventsField_BSearch.Size = new Size(90, 26);
			withEventsField_BSearch.Text = "検索";
			withEventsField_BSearch.UseVisualStyleBackColor = true;
			// 
			// BSearchcb
			// 
			withEventsField_BSearchcb.Location = new Point(720, 4546);
			withEventsField_BSearchcb.Name = "BSearchcb";
			withEventsField_BSearchcb.Size = new Size(90, 26);
			withEventsField_BSearchcb.Text = "検索";
			withEventsField_BSearchcb.UseVisualStyleBackColor = true;
			// 
			// Panel7
			// 
			withEventsField_Panel7.Location = new Point(816, 4546);
			withEventsField_Panel7.Name = "Panel7";
			withEventsField_Panel7.Size = new Size(60, 40);
			// 
			// Label10
			// 
			withEventsField_Label10.Location = new Point(882, 4546);
			withEventsField_Label10.Name = "Label10";
			withEventsField_Label10.Size = new Size(100, 20);
			// 
			// Label8
			// 
			withEventsField_Label8.Location = new Point(988, 4546);
			withEventsField_Label8.Name = "Label8";
			withEventsField_Label8.Size = new Size(100, 20);
			// 
			// Label6
			// 
			withEventsField_Label6.Location = new Point(1094, 4546);
			withEventsField_Label6.Name = "Label6";
			withEventsField_Label6.Size = new Size(100, 20);
			// 
			// Label57
			// 
			withEventsField_Label57.Location = new Point(8, 4592);
			withEventsField_Label57.Name = "Label57";
			withEventsField_Label57.Size = new Size(100, 20);
			// 
			// Label61
			// 
			withEventsField_Label61.Location = new Point(114, 4592);
			withEventsField_Label61.Name = "Label61";
			withEventsField_Label61.Size = new Size(100, 20);
			// 
			// BPet
			// 
			withEventsField_BPet.Location = new Point(220, 4592);
			withEventsField_BPet.Name = "BPet";
			withEventsField_BPet.Size = new Size(90, 26);
			withEventsField_BPet.UseVisualStyleBackColor = true;
			// 
			// BHos
			// 
			withEventsField_BHos.Location = new Point(316, 4592);
			withEventsField_BHos.Name = "BHos";
			withEventsField_BHos.Size = new Size(90, 26);
			withEventsField_BHos.UseVisualStyleBackColor = true;
			// 
			// GroupBox78
			// 
			withEventsField_GroupBox78.Location = new Point(412, 4592);
			withEventsField_GroupBox78.Name = "GroupBox78";
			withEventsField_GroupBox78.Size = new Size(60, 40);
			withEventsField_GroupBox78.TabStop = false;
			// 
			// Label13
			// 
			withEventsField_Label13.Location = new Point(478, 4592);
			withEventsField_Label13.Name = "Label13";
			withEventsField_Label13.Size = new Size(100, 20);
			// 
			// Label11
			// 
			withEventsField_Label11.Location = new Point(584, 4592);
			withEventsField_Label11.Name = "Label11";
			withEventsField_Label11.Size = new Size(100, 20);
			// 
			// SortKeyCB
			// 
			withEventsField_SortKeyCB.Location = new Point(690, 4592);
			withEventsField_SortKeyCB.Name = "SortKeyCB";
			withEventsField_SortKeyCB.Size = new Size(120, 22);
			// 
			// Panel14
			// 
			withEventsField_Panel14.Location = new Point(816, 4592);
			withEventsField_Panel14.Name = "Panel14";
			withEventsField_Panel14.Size = new Size(60, 40);
			// 
			// Panel15
			// 
			withEventsField_Panel15.Location = new Point(882, 4592);
			withEventsField_Panel15.Name = "Panel15";
			withEventsField_Panel15.Size = new Size(60, 40);
			// 
			// BRecheck
			// 
			withEventsField_BRecheck.Location = new Point(948, 4592);
			withEventsField_BRecheck.Name = "BRecheck";
			withEventsField_BRecheck.Size = new Size(90, 26);
			withEventsField_BRecheck.Text = "再表示";
			withEventsField_BRecheck.Click += BRecheck_Click;
			withEventsField_BRecheck.UseVisualStyleBackColor = true;
			// 
			// VIPCheck
			// 
			withEventsField_VIPCheck.Location = new Point(1044, 4592);
			withEventsField_VIPCheck.Name = "VIPCheck";
			withEventsField_VIPCheck.Size = new Size(110, 20);
			withEventsField_VIPCheck.AutoSize = true;
			// 
			// BDelete
			// 
			withEventsField_BDelete.Location = new Point(1160, 4592);
			withEventsField_BDelete.Name = "BDelete";
			withEventsField_BDelete.Size = new Size(90, 26);
			withEventsField_BDelete.Text = "削除";
			withEventsField_BDelete.UseVisualStyleBackColor = true;
			withEventsField_BDelete.Click += BDelete_Click;
			// 
			// BCopy
			// 
			withEventsField_BCopy.Location = new Point(8, 4638);
			withEventsField_BCopy.Name = "BCopy";
			withEventsField_BCopy.Size = new Size(90, 26);
			withEventsField_BCopy.Text = "コピー";
			withEventsField_BCopy.UseVisualStyleBackColor = true;
			// 
			// HistoryGrid
			// 
			withEventsField_HistoryGrid.Location = new Point(104, 4638);
			withEventsField_HistoryGrid.Name = "HistoryGrid";
			withEventsField_HistoryGrid.Size = new Size(400, 160);
			// 
			// GroupBox79
			// 
			withEventsField_GroupBox79.Location = new Point(510, 4638);
			withEventsField_GroupBox79.Name = "GroupBox79";
			withEventsField_GroupBox79.Size = new Size(60, 40);
			withEventsField_GroupBox79.TabStop = false;
			// 
			// Check_UserDateFix_Open
			// 
			withEventsField_Check_UserDateFix_Open.Location = new Point(576, 4638);
			withEventsField_Check_UserDateFix_Open.Name = "Check_UserDateFix_Open";
			withEventsField_Check_UserDateFix_Open.Size = new Size(110, 20);
			withEventsField_Check_UserDateFix_Open.Text = "";
			withEventsField_Check_UserDateFix_Open.AutoSize = true;
			// 
			// Check_UserDateFix_Crea
			// 
			withEventsField_Check_UserDateFix_Crea.Location = new Point(692, 4638);
			withEventsField_Check_UserDateFix_Crea.Name = "Check_UserDateFix_Crea";
			withEventsField_Check_UserDateFix_Crea.Size = new Size(110, 20);
			withEventsField_Check_UserDateFix_Crea.Text = "";
			withEventsField_Check_UserDateFix_Crea.AutoSize = true;
			// 
			// Check_UserDateFix_Close
			// 
			withEventsField_Check_UserDateFix_Close.Location = new Point(808, 4638);
			withEventsField_Check_UserDateFix_Close.Name = "Check_UserDateFix_Close";
			withEventsField_Check_UserDateFix_Close.Size = new Size(110, 20);
			withEventsField_Check_UserDateFix_Close.Text = "";
			withEventsField_Check_UserDateFix_Close.AutoSize = true;
			// 
			// Check_UserDateFix_Final
			// 
			withEventsField_Check_UserDateFix_Final.Location = new Point(924, 4638);
			withEventsField_Check_UserDateFix_Final.Name = "Check_UserDateFix_Final";
			withEventsField_Check_UserDateFix_Final.Size = new Size(110, 20);
			withEventsField_Check_UserDateFix_Final.Text = "";
			withEventsField_Check_UserDateFix_Final.AutoSize = true;
			// 
			// AllViewCheck
			// 
			withEventsField_AllViewCheck.Location = new Point(1040, 4638);
			withEventsField_AllViewCheck.Name = "AllViewCheck";
			withEventsField_AllViewCheck.Size = new Size(110, 20);
			withEventsField_AllViewCheck.Text = "すべて表示";
			withEventsField_AllViewCheck.AutoSize = true;
			// 
			// BFilter
			// 
			withEventsField_BFilter.Location = new Point(1156, 4638);
			withEventsField_BFilter.Name = "BFilter";
			withEventsField_BFilter.Size = new Size(90, 26);
			withEventsField_BFilter.Text = "絞込";
			withEventsField_BFilter.UseVisualStyleBackColor = true;
			// 
			// txt_FilterKeyword
			// 
			withEventsField_txt_FilterKeyword.Location = new Point(8, 4804);
			withEventsField_txt_FilterKeyword.Name = "txt_FilterKeyword";
			withEventsField_txt_FilterKeyword.Size = new Size(100, 22);
			// 
			// GroupBox80
			// 
			withEventsField_GroupBox80.Location = new Point(114, 4804);
			withEventsField_GroupBox80.Name = "GroupBox80";
			withEventsField_GroupBox80.Size = new Size(60, 40);
			withEventsField_GroupBox80.TabStop = false;
			// 
			// FilOptAll
			// 
			withEventsField_FilOptAll.Location = new Point(180, 4804);
			withEventsField_FilOptAll.Name = "FilOptAll";
			withEventsField_FilOptAll.Size = new Size(110, 20);
			withEventsField_FilOptAll.AutoSize = true;
			// 
			// FilOptTri
			// 
			withEventsField_FilOptTri.Location = new Point(296, 4804);
			withEventsField_FilOptTri.Name = "FilOptTri";
			withEventsField_FilOptTri.Size = new Size(110, 20);
			withEventsField_FilOptTri.AutoSize = true;
			// 
			// FilOptVie
			// 
			withEventsField_FilOptVie.Location = new Point(412, 4804);
			withEventsField_FilOptVie.Name = "FilOptVie";
			withEventsField_FilOptVie.Size = new Size(110, 20);
			withEventsField_FilOptVie.AutoSize = true;
			// 
			// Panel4
			// 
			withEventsField_Panel4.Location = new Point(528, 4804);
			withEventsField_Panel4.Name = "Panel4";
			withEventsField_Panel4.Size = new Size(60, 40);
			// 
			// Label4
			// 
			withEventsField_Label4.Location = new Point(594, 4804);
			withEventsField_Label4.Name = "Label4";
			withEventsField_Label4.Size = new Size(100, 20);
			// 
			// Label14
			// 
			withEventsField_Label14.Location = new Point(700, 4804);
			withEventsField_Label14.Name = "Label14";
			withEventsField_Label14.Size = new Size(100, 20);
			// 
			// StateBothOut
			// 
			withEventsField_StateBothOut.Location = new Point(806, 4804);
			withEventsField_StateBothOut.Name = "StateBothOut";
			withEventsField_StateBothOut.Size = new Size(110, 20);
			withEventsField_StateBothOut.Text = "";
			withEventsField_StateBothOut.AutoSize = true;
			// 
			// Label62
			// 
			withEventsField_Label62.Location = new Point(922, 4804);
			withEventsField_Label62.Name = "Label62";
			withEventsField_Label62.Size = new Size(100, 20);
			// 
			// CableFilOut
			// 
			withEventsField_CableFilOut.Location = new Point(1028, 4804);
			withEventsField_CableFilOut.Name = "CableFilOut";
			withEventsField_CableFilOut.Size = new Size(110, 20);
			withEventsField_CableFilOut.Text = "";
			withEventsField_CableFilOut.AutoSize = true;
			// 
			// BCableFilter
			// 
			withEventsField_BCableFilter.Location = new Point(1144, 4804);
			withEventsField_BCableFilter.Name = "BCableFilter";
			withEventsField_BCableFilter.Size = new Size(90, 26);
			withEventsField_BCableFilter.Text = "絞込";
			withEventsField_BCableFilter.UseVisualStyleBackColor = true;
			// 
			// GroupBox81
			// 
			withEventsField_GroupBox81.Location = new Point(8, 4850);
			withEventsField_GroupBox81.Name = "GroupBox81";
			withEventsField_GroupBox81.Size = new Size(60, 40);
			withEventsField_GroupBox81.TabStop = false;
			// 
			// Label12
			// 
			withEventsField_Label12.Location = new Point(74, 4850);
			withEventsField_Label12.Name = "Label12";
			withEventsField_Label12.Size = new Size(100, 20);
			// 
			// SickNameHi
			// 
			withEventsField_SickNameHi.Location = new Point(180, 4850);
			withEventsField_SickNameHi.Name = "SickNameHi";
			withEventsField_SickNameHi.Size = new Size(100, 22);
			// 
			// SickNameHiSearch
			// 
			withEventsField_SickNameHiSearch.Location = new Point(286, 4850);
			withEventsField_SickNameHiSearch.Name = "SickNameHiSearch";
			withEventsField_SickNameHiSearch.Size = new Size(90, 26);
			withEventsField_SickNameHiSearch.Text = "検索";
			withEventsField_SickNameHiSearch.UseVisualStyleBackColor = true;
			// 
			// SickNameHiL
			// 
			withEventsField_SickNameHiL.Location = new Point(382, 4850);
			withEventsField_SickNameHiL.Name = "SickNameHiL";
			withEventsField_SickNameHiL.Size = new Size(100, 20);
			// 
			// Panel6
			// 
			withEventsField_Panel6.Location = new Point(488, 4850);
			withEventsField_Panel6.Name = "Panel6";
			withEventsField_Panel6.Size = new Size(60, 40);
			// 
			// C1DockingTab1
			// 
			withEventsField_C1DockingTab1.Controls.Add(withEventsField_C1DockingTabPage1);
			withEventsField_C1DockingTab1.Controls.Add(withEventsField_C1DockingTabPage2);
			withEventsField_C1DockingTab1.Location = new Point(554, 4850);
			withEventsField_C1DockingTab1.Name = "C1DockingTab1";
			withEventsField_C1DockingTab1.Size = new Size(640, 400);
			// 
			// C1DockingTabPage1
			// 
			withEventsField_C1DockingTabPage1.Controls.Add(withEventsField_CName);
			withEventsField_C1DockingTabPage1.Location = new Point(1, 24);
			withEventsField_C1DockingTabPage1.Name = "C1DockingTabPage1";
			withEventsField_C1DockingTabPage1.Size = new Size(122, 40);
			// 
			// CName
			// 
			withEventsField_CName.Location = new Point(8, 8);
			withEventsField_CName.Name = "CName";
			withEventsField_CName.Size = new Size(100, 20);
			// 
			// C1DockingTabPage2
			// 
			withEventsField_C1DockingTabPage2.Location = new Point(1, 24);
			withEventsField_C1DockingTabPage2.Name = "C1DockingTabPage2";
			withEventsField_C1DockingTabPage2.Size = new Size(60, 40);
			// 
			// GroupBox22
			// 
			withEventsField_GroupBox22.Location = new Point(1200, 4850);
			withEventsField_GroupBox22.Name = "GroupBox22";
			withEventsField_GroupBox22.Size = new Size(60, 40);
			withEventsField_GroupBox22.TabStop = false;
			// 
			// ToLastDays
			// 
			withEventsField_ToLastDays.Location = new Point(8, 5256);
			withEventsField_ToLastDays.Name = "ToLastDays";
			withEventsField_ToLastDays.Size = new Size(100, 22);
			// 
			// FromLastDays
			// 
			withEventsField_FromLastDays.Location = new Point(114, 5256);
			withEventsField_FromLastDays.Name = "FromLastDays";
			withEventsField_FromLastDays.Size = new Size(100, 22);
			// 
			// LastTreatmentType
			// 
			withEventsField_LastTreatmentType.Location = new Point(220, 5256);
			withEventsField_LastTreatmentType.Name = "LastTreatmentType";
			withEventsField_LastTreatmentType.Size = new Size(100, 22);
			// 
			// BLastDayCheck
			// 
			withEventsField_BLastDayCheck.Location = new Point(326, 5256);
			withEventsField_BLastDayCheck.Name = "BLastDayCheck";
			withEventsField_BLastDayCheck.Size = new Size(90, 26);
			withEventsField_BLastDayCheck.Text = "基本情報";
			withEventsField_BLastDayCheck.UseVisualStyleBackColor = true;
			// 
			// Label5
			// 
			withEventsField_Label5.Location = new Point(422, 5256);
			withEventsField_Label5.Name = "Label5";
			withEventsField_Label5.Size = new Size(100, 20);
			// 
			// Label7
			// 
			withEventsField_Label7.Location = new Point(528, 5256);
			withEventsField_Label7.Name = "Label7";
			withEventsField_Label7.Size = new Size(100, 20);
			// 
			// Label58
			// 
			withEventsField_Label58.Location = new Point(634, 5256);
			withEventsField_Label58.Name = "Label58";
			withEventsField_Label58.Size = new Size(100, 20);
			// 
			// Label60
			// 
			withEventsField_Label60.Location = new Point(740, 5256);
			withEventsField_Label60.Name = "Label60";
			withEventsField_Label60.Size = new Size(100, 20);
			// 
			// Label3
			// 
			withEventsField_Label3.Location = new Point(846, 5256);
			withEventsField_Label3.Name = "Label3";
			withEventsField_Label3.Size = new Size(100, 20);
			// 
			// Label9
			// 
			withEventsField_Label9.Location = new Point(952, 5256);
			withEventsField_Label9.Name = "Label9";
			withEventsField_Label9.Size = new Size(100, 20);
			// 
			// GroupBox59
			// 
			withEventsField_GroupBox59.Location = new Point(1058, 5256);
			withEventsField_GroupBox59.Name = "GroupBox59";
			withEventsField_GroupBox59.Size = new Size(60, 40);
			withEventsField_GroupBox59.TabStop = false;
			// 
			// BSetSickName
			// 
			withEventsField_BSetSickName.Location = new Point(1124, 5256);
			withEventsField_BSetSickName.Name = "BSetSickName";
			withEventsField_BSetSickName.Size = new Size(90, 26);
			withEventsField_BSetSickName.Text = "問診";
			withEventsField_BSetSickName.UseVisualStyleBackColor = true;
			// 
			// SickName
			// 
			withEventsField_SickName.Location = new Point(8, 5302);
			withEventsField_SickName.Name = "SickName";
			withEventsField_SickName.Size = new Size(100, 22);
			// 
			// Label63
			// 
			withEventsField_Label63.Location = new Point(114, 5302);
			withEventsField_Label63.Name = "Label63";
			withEventsField_Label63.Size = new Size(100, 20);
			// 
			// Label49
			// 
			withEventsField_Label49.Location = new Point(220, 5302);
			withEventsField_Label49.Name = "Label49";
			withEventsField_Label49.Size = new Size(100, 20);
			// 
			// buttonProjectDate
			// 
			withEventsField_buttonProjectDate.Location = new Point(326, 5302);
			withEventsField_buttonProjectDate.Name = "buttonProjectDate";
			withEventsField_buttonProjectDate.Size = new Size(90, 26);
			withEventsField_buttonProjectDate.Text = "予定日";
			withEventsField_buttonProjectDate.UseVisualStyleBackColor = true;
			// 
			// Panel16
			// 
			withEventsField_Panel16.Location = new Point(422, 5302);
			withEventsField_Panel16.Name = "Panel16";
			withEventsField_Panel16.Size = new Size(60, 40);
			// 
			// WebBrowser1
			// 
			withEventsField_WebBrowser1.Location = new Point(488, 5302);
			withEventsField_WebBrowser1.Name = "WebBrowser1";
			withEventsField_WebBrowser1.Size = new Size(480, 320);
			// 
			// Label59
			// 
			withEventsField_Label59.Location = new Point(974, 5302);
			withEventsField_Label59.Name = "Label59";
			withEventsField_Label59.Size = new Size(100, 20);
			// 
			// BLastDayCheckClear
			// 
			withEventsField_BLastDayCheckClear.Location = new Point(1080, 5302);
			withEventsField_BLastDayCheckClear.Name = "BLastDayCheckClear";
			withEventsField_BLastDayCheckClear.Size = new Size(90, 26);
			withEventsField_BLastDayCheckClear.Text = "クリア";
			withEventsField_BLastDayCheckClear.UseVisualStyleBackColor = true;
			// 
			// nomiPrintButton
			// 
			nomiPrintButton.Location = new Point(8, 5628);
			nomiPrintButton.Name = "nomiPrintButton";
			nomiPrintButton.Size = new Size(90, 26);
			nomiPrintButton.Text = "印刷";
			nomiPrintButton.UseVisualStyleBackColor = true;
			nomiPrintButton.Click += nomiPrintButton_Click;
			// 
			// nomiDelButton
			// 
			nomiDelButton.Location = new Point(104, 5628);
			nomiDelButton.Name = "nomiDelButton";
			nomiDelButton.Size = new Size(90, 26);
			nomiDelButton.Text = "削除";
			nomiDelButton.UseVisualStyleBackColor = true;
			nomiDelButton.Click += nomiDelButton_Click;
			// 
			// label65
			// 
			label65.Location = new Point(200, 5628);
			label65.Name = "label65";
			label65.Size = new Size(100, 20);
			// 
			// label66
			// 
			label66.Location = new Point(306, 5628);
			label66.Name = "label66";
			label66.Size = new Size(100, 20);
			// 
			// kyInjectNoLabel
			// 
			kyInjectNoLabel.Location = new Point(412, 5628);
			kyInjectNoLabel.Name = "kyInjectNoLabel";
			kyInjectNoLabel.Size = new Size(100, 20);
			// 
			// kyDateLabel
			// 
			kyDateLabel.Location = new Point(518, 5628);
			kyDateLabel.Name = "kyDateLabel";
			kyDateLabel.Size = new Size(100, 20);
			// 
			// label63
			// 
			label63.Location = new Point(624, 5628);
			label63.Name = "label63";
			label63.Size = new Size(100, 20);
			// 
			// kyInjectNoCapLabel
			// 
			kyInjectNoCapLabel.Location = new Point(730, 5628);
			kyInjectNoCapLabel.Name = "kyInjectNoCapLabel";
			kyInjectNoCapLabel.Size = new Size(100, 20);
			kyInjectNoCapLabel.Text = "注射済番号";
			// 
			// vaNewDropDownButton
			// 
			vaNewDropDownButton.Location = new Point(836, 5628);
			vaNewDropDownButton.Name = "vaNewDropDownButton";
			vaNewDropDownButton.Size = new Size(90, 26);
			vaNewDropDownButton.Text = "新規";
			vaNewDropDownButton.UseVisualStyleBackColor = true;
			vaNewDropDownButton.MouseClick += vaNewDropDownButton_MouseClick;
			// 
			// nomiDropDownButton
			// 
			nomiDropDownButton.Location = new Point(932, 5628);
			nomiDropDownButton.Name = "nomiDropDownButton";
			nomiDropDownButton.Size = new Size(90, 26);
			nomiDropDownButton.Text = "新規";
			nomiDropDownButton.UseVisualStyleBackColor = true;
			nomiDropDownButton.MouseClick += nomiDropDownButton_MouseClick;
			// 
			// fiDropDownButton
			// 
			fiDropDownButton.Location = new Point(1028, 5628);
			fiDropDownButton.Name = "fiDropDownButton";
			fiDropDownButton.Size = new Size(90, 26);
			fiDropDownButton.Text = "新規";
			fiDropDownButton.UseVisualStyleBackColor = true;
			fiDropDownButton.MouseClick += fiDropDownButton_MouseClick;
			// 
			// imageDataPanel
			// 
			imageDataPanel.Controls.Add(imageDataPanelB);
			imageDataPanel.Controls.Add(imageDataNextPageButton);
			imageDataPanel.Controls.Add(imageDataPrevPageButton);
			imageDataPanel.Controls.Add(imageDataPanelA);
			imageDataPanel.Controls.Add(imageDataGroupBox);
			imageDataPanel.Controls.Add(imageDataPdfRadio);
			imageDataPanel.Controls.Add(imageDataAllRadio);
			imageDataPanel.Controls.Add(imageDataMovieRadio);
			imageDataPanel.Controls.Add(imageDataImgRadio);
			imageDataPanel.Controls.Add(imageDataPanelC);
			imageDataPanel.Controls.Add(imageDataPagePanel);
			imageDataPanel.Location = new Point(8, 5660);
			imageDataPanel.Name = "imageDataPanel";
			imageDataPanel.Size = new Size(522, 148);
			// 
			// imageDataPanelB
			// 
			imageDataPanelB.Location = new Point(8, 8);
			imageDataPanelB.Name = "imageDataPanelB";
			imageDataPanelB.Size = new Size(60, 40);
			// 
			// imageDataNextPageButton
			// 
			imageDataNextPageButton.Location = new Point(74, 8);
			imageDataNextPageButton.Name = "imageDataNextPageButton";
			imageDataNextPageButton.Size = new Size(90, 26);
			imageDataNextPageButton.UseVisualStyleBackColor = true;
			// 
			// imageDataPrevPageButton
			// 
			imageDataPrevPageButton.Location = new Point(170, 8);
			imageDataPrevPageButton.Name = "imageDataPrevPageButton";
			imageDataPrevPageButton.Size = new Size(90, 26);
			imageDataPrevPageButton.UseVisualStyleBackColor = true;
			// 
			// imageDataPanelA
			// 
			imageDataPanelA.Location = new Point(266, 8);
			imageDataPanelA.Name = "imageDataPanelA";
			imageDataPanelA.Size = new Size(60, 40);
			// 
			// imageDataGroupBox
			// 
			imageDataGroupBox.Location = new Point(332, 8);
			imageDataGroupBox.Name = "imageDataGroupBox";
			imageDataGroupBox.Size = new Size(60, 40);
			imageDataGroupBox.Text = "画像データ";
			imageDataGroupBox.TabStop = false;
			// 
			// imageDataPdfRadio
			// 
			imageDataPdfRadio.Location = new Point(398, 8);
			imageDataPdfRadio.Name = "imageDataPdfRadio";
			imageDataPdfRadio.Size = new Size(110, 20);
			imageDataPdfRadio.Text = "PDF";
			imageDataPdfRadio.AutoSize = true;
			// 
			// imageDataAllRadio
			// 
			imageDataAllRadio.Location = new Point(8, 54);
			imageDataAllRadio.Name = "imageDataAllRadio";
			imageDataAllRadio.Size = new Size(110, 20);
			imageDataAllRadio.Text = "すべて";
			imageDataAllRadio.AutoSize = true;
			// 
			// imageDataMovieRadio
			// 
			imageDataMovieRadio.Location = new Point(124, 54);
			imageDataMovieRadio.Name = "imageDataMovieRadio";
			imageDataMovieRadio.Size = new Size(110, 20);
			imageDataMovieRadio.Text = "動画";
			imageDataMovieRadio.AutoSize = true;
			// 
			// imageDataImgRadio
			// 
			imageDataImgRadio.Location = new Point(240, 54);
			imageDataImgRadio.Name = "imageDataImgRadio";
			imageDataImgRadio.Size = new Size(110, 20);
			imageDataImgRadio.Text = "画像";
			imageDataImgRadio.AutoSize = true;
			// 
			// imageDataPanelC
			// 
			imageDataPanelC.Location = new Point(356, 54);
			imageDataPanelC.Name = "imageDataPanelC";
			imageDataPanelC.Size = new Size(60, 40);
			// 
			// imageDataPagePanel
			// 
			imageDataPagePanel.Controls.Add(imageDataPageCountLabel);
			imageDataPagePanel.Controls.Add(imageDataPageCurLabel);
			imageDataPagePanel.Location = new Point(8, 100);
			imageDataPagePanel.Name = "imageDataPagePanel";
			imageDataPagePanel.Size = new Size(228, 40);
			// 
			// imageDataPageCountLabel
			// 
			imageDataPageCountLabel.Location = new Point(8, 8);
			imageDataPageCountLabel.Name = "imageDataPageCountLabel";
			imageDataPageCountLabel.Size = new Size(100, 20);
			// 
			// imageDataPageCurLabel
			// 
			imageDataPageCurLabel.Location = new Point(114, 8);
			imageDataPageCurLabel.Name = "imageDataPageCurLabel";
			imageDataPageCurLabel.Size = new Size(100, 20);
			// 
			// datetimeGrid
			// 
			datetimeGrid.Location = new Point(536, 5660);
			datetimeGrid.Name = "datetimeGrid";
			datetimeGrid.Size = new Size(400, 160);
			// 
			// oneGrid
			// 
			oneGrid.Location = new Point(8, 5826);
			oneGrid.Name = "oneGrid";
			oneGrid.Size = new Size(400, 160);
			// 
			// typicalPanel
			// 
			typicalPanel.Controls.Add(typical1Radio);
			typicalPanel.Controls.Add(typical3Radio);
			typicalPanel.Controls.Add(typical2Radio);
			typicalPanel.Location = new Point(414, 5826);
			typicalPanel.Name = "typicalPanel";
			typicalPanel.Size = new Size(364, 40);
			// 
			// typical1Radio
			// 
			typical1Radio.Location = new Point(8, 8);
			typical1Radio.Name = "typical1Radio";
			typical1Radio.Size = new Size(110, 20);
			typical1Radio.Text = "定型1";
			typical1Radio.AutoSize = true;
			// 
			// typical3Radio
			// 
			typical3Radio.Location = new Point(124, 8);
			typical3Radio.Name = "typical3Radio";
			typical3Radio.Size = new Size(110, 20);
			typical3Radio.Text = "定型3";
			typical3Radio.AutoSize = true;
			// 
			// typical2Radio
			// 
			typical2Radio.Location = new Point(240, 8);
			typical2Radio.Name = "typical2Radio";
			typical2Radio.Size = new Size(110, 20);
			typical2Radio.Text = "定型2";
			typical2Radio.AutoSize = true;
			// 
			// label61
			// 
			label61.Location = new Point(784, 5826);
			label61.Name = "label61";
			label61.Size = new Size(100, 20);
			// 
			// label72
			// 
			label72.Location = new Point(890, 5826);
			label72.Name = "label72";
			label72.Size = new Size(100, 20);
			// 
			// label74
			// 
			label74.Location = new Point(996, 5826);
			label74.Name = "label74";
			label74.Size = new Size(100, 20);
			// 
			// label77
			// 
			label77.Location = new Point(1102, 5826);
			label77.Name = "label77";
			label77.Size = new Size(100, 20);
			// 
			// label78
			// 
			label78.Location = new Point(8, 5992);
			label78.Name = "label78";
			label78.Size = new Size(100, 20);
			// 
			// label80
			// 
			label80.Location = new Point(114, 5992);
			label80.Name = "label80";
			label80.Size = new Size(100, 20);
			// 
			// label81
			// 
			label81.Location = new Point(220, 5992);
			label81.Name = "label81";
			label81.Size = new Size(100, 20);
			// 
			// Button1
			// 
			_Button1.Location = new Point(326, 5992);
			_Button1.Name = "Button1";
			_Button1.Size = new Size(90, 26);
			_Button1.UseVisualStyleBackColor = true;
			// 
			// mrd
			// 
			mrd.Location = new Point(422, 5992);
			mrd.Name = "mrd";
			mrd.Size = new Size(60, 40);
			mrd.TabStop = false;
			// 
			// mre
			// 
			mre.Location = new Point(488, 5992);
			mre.Name = "mre";
			mre.Size = new Size(90, 26);
			mre.UseVisualStyleBackColor = true;
			mre.Click += d6;
			// 
			// mrh
			// 
			mrh.Location = new Point(584, 5992);
			mrh.Name = "mrh";
			mrh.Size = new Size(60, 40);
			mrh.TabStop = false;
			// 
			// mrp
			// 
			mrp.Location = new Point(650, 5992);
			mrp.Name = "mrp";
			mrp.Size = new Size(60, 40);
			mrp.TabStop = false;
			// 
			// mrr
			// 
			mrr.Location = new Point(716, 5992);
			mrr.Name = "mrr";
			mrr.Size = new Size(100, 22);
			// 
			// mrs
			// 
			mrs.Location = new Point(822, 5992);
			mrs.Name = "mrs";
			mrs.Size = new Size(90, 26);
			mrs.UseVisualStyleBackColor = true;
			mrs.Click += nbx;
			// 
			// mru
			// 
			mru.Location = new Point(918, 5992);
			mru.Name = "mru";
			mru.Size = new Size(64, 64);
			mru.MouseLeave += HideTagTooltip;
			mru.MouseEnter += ShowTagTooltip;
			// 
			// msq
			// 
			msq.Location = new Point(988, 5992);
			msq.Name = "msq";
			msq.Size = new Size(110, 20);
			msq.AutoSize = true;
			msq.CheckedChanged += nbw;
			// 
			// ImagePageBrowser
			// 
			ImagePageBrowser.Location = new Point(8, 6062);
			ImagePageBrowser.Name = "ImagePageBrowser";
			ImagePageBrowser.Size = new Size(480, 320);
			ImagePageBrowser.DocumentCompleted += OnWebBrowserDocumentCompleted;
			// 
			// sizerLight
			// 
			// 
			// C1CommandHolder1
			// 
			// 
			// TimerDelConsultItem
			// 
			// 
			// TimerImgDataList_Next
			// 
			// 
			// TimerImgDataList_Prev
			// 
			// 
			// TimerGraph
			// 
			// 
			// C1SuperTooltip1
			// 
			// 
			// C1Report1
			// 
			// 
			// C1ContextMenu1
			// 
			// 
			// LabelTooltip
			// 
			// 
			// FormConsultHistory
			// 
			AutoScaleDimensions = new SizeF(6F, 12F);
			AutoScaleMode = AutoScaleMode.Font;
			AutoScroll = true;
			ClientSize = new Size(1280, 900);
			Controls.Add(label56);
			Controls.Add(panel14);
			Controls.Add(nomiNameLabel);
			Controls.Add(nomiDateLabel);
			Controls.Add(nomiDateNextLabel);
			Controls.Add(label59);
			Controls.Add(nomiEditButton);
			Controls.Add(kyPrintButton);
			Controls.Add(kyDelButton);
			Controls.Add(panel13);
			Controls.Add(kyAreaLabel);
			Controls.Add(kyDateCapLabel);
			Controls.Add(kyokenEditButton);
			Controls.Add(consultHistoryPanel);
			Controls.Add(kyDropDownButton);
			Controls.Add(pageLabel);
			Controls.Add(kensaFormatComboBox);
			Controls.Add(chart);
			Controls.Add(historyGrid);
			Controls.Add(kenTab);
			Controls.Add(graphPanel);
			Controls.Add(kngraphCloseButton);
			Controls.Add(dispHistoryRadio);
			Controls.Add(dispOneRadio);
			Controls.Add(label4);
			Controls.Add(label5);
			Controls.Add(infoMaxCheckPanel);
			Controls.Add(label7);
			Controls.Add(nonKarteMsgLabel);
			Controls.Add(karteDateLabel);
			Controls.Add(addConsultButton);
			Controls.Add(vitalControl);
			Controls.Add(karteAttendingLabel);
			Controls.Add(karteAttendingCapLabel);
			Controls.Add(benExamButton);
			Controls.Add(fkHistoryPanel);
			Controls.Add(ektePdfAddButton);
			Controls.Add(ektePrescriptionAddButton);
			Controls.Add(ekarteConsultDailyPanel);
			Controls.Add(label18);
			Controls.Add(label19);
			Controls.Add(dailyWebBrowser);
			Controls.Add(label22);
			Controls.Add(groupBox10);
			Controls.Add(ekarteImgDataInfoPanel);
			Controls.Add(label25);
			Controls.Add(label46);
			Controls.Add(label58);
			Controls.Add(label68);
			Controls.Add(label85);
			Controls.Add(label87);
			Controls.Add(label88);
			Controls.Add(label89);
			Controls.Add(label98);
			Controls.Add(ekarteImgDatasPanelC);
			Controls.Add(label99);
			Controls.Add(label100);
			Controls.Add(label101);
			Controls.Add(kyokenNoLabel);
			Controls.Add(label23);
			Controls.Add(label24);
			Controls.Add(nkHistoryPanel);
			Controls.Add(panel4);
			Controls.Add(label37);
			Controls.Add(label42);
			Controls.Add(bkHistoryPanel);
			Controls.Add(panel6);
			Controls.Add(label57);
			Controls.Add(label49);
			Controls.Add(label21);
			Controls.Add(label62);
			Controls.Add(label20);
			Controls.Add(label60);
			Controls.Add(nyHistoryPanel);
			Controls.Add(panel8);
			Controls.Add(label91);
			Controls.Add(label14);
			Controls.Add(label13);
			Controls.Add(label9);
			Controls.Add(_HistoryLabel1);
			Controls.Add(_HistoryLabel2);
			Controls.Add(_HistoryLabel3);
			Controls.Add(_HistoryLabel4);
			Controls.Add(_HistoryLabel5);
			Controls.Add(_HistoryGroupBox1);
			Controls.Add(_HistoryLabel6);
			Controls.Add(_HistoryLabel7);
			Controls.Add(_HistoryLabel8);
			Controls.Add(_HistoryLabel9);
			Controls.Add(_HistoryLabel10);
			Controls.Add(_HistoryLabel11);
			Controls.Add(_HistoryLabel12);
			Controls.Add(_HistoryLabel13);
			Controls.Add(_HistoryLabel14);
			Controls.Add(_HistoryLabel15);
			Controls.Add(_HistoryTextBox1);
			Controls.Add(_HistoryTextBox2);
			Controls.Add(_HistoryGrid1);
			Controls.Add(_HistoryLabel16);
			Controls.Add(_HistoryLabel17);
			Controls.Add(_HistoryLabel18);
			Controls.Add(_HistoryButton1);
			Controls.Add(_HistoryLabel19);
			Controls.Add(_HistoryLabel20);
			Controls.Add(_HistoryLabel21);
			Controls.Add(_HistoryLabel22);
			Controls.Add(_HistoryLabel23);
			Controls.Add(_HistoryTextBox3);
			Controls.Add(_HistoryLabel24);
			Controls.Add(_HistoryPanel1);
			Controls.Add(_HistoryComboBox1);
			Controls.Add(_HistoryPanel2);
			Controls.Add(_HistoryButton2);
			Controls.Add(_HistoryButton3);
			Controls.Add(_HistoryButton4);
			Controls.Add(_HistoryButton5);
			Controls.Add(_HistoryLabel25);
			Controls.Add(_HistoryPanel3);
			Controls.Add(_HistoryGroupBox2);
			Controls.Add(_HistoryDropDownButton1);
			Controls.Add(_HistoryButton6);
			Controls.Add(_HistoryButton7);
			Controls.Add(_HistoryButton8);
			Controls.Add(_HistoryGroupBox3);
			Controls.Add(_HistoryPanelEx1);
			Controls.Add(_HistoryLabel26);
			Controls.Add(_HistoryButton9);
			Controls.Add(_HistoryLabel27);
			Controls.Add(_HistoryButton10);
			Controls.Add(_HistoryDropDownButton2);
			Controls.Add(_HistoryGrid2);
			Controls.Add(_HistoryPanel4);
			Controls.Add(_HistoryButton11);
			Controls.Add(_HistoryPanel5);
			Controls.Add(_HistoryGroupBox4);
			Controls.Add(_HistoryCheckBox1);
			Controls.Add(_HistoryCheckBox2);
			Controls.Add(_HistoryCheckBox3);
			Controls.Add(_HistoryLabel28);
			Controls.Add(_HistoryLabel29);
			Controls.Add(_HistoryGroupBox5);
			Controls.Add(_HistoryRadioButton1);
			Controls.Add(_HistoryRadioButton2);
			Controls.Add(_HistoryRadioButton3);
			Controls.Add(_HistoryRadioButton4);
			Controls.Add(_HistoryRadioButton5);
			Controls.Add(_HistoryRadioButton6);
			Controls.Add(_HistoryPanel6);
			Controls.Add(_HistoryLabel30);
			Controls.Add(_HistoryButton12);
			Controls.Add(_HistoryLabel31);
			Controls.Add(_HistoryGroupBox6);
			Controls.Add(_HistoryTextBox4);
			Controls.Add(_HistoryTextBox5);
			Controls.Add(_HistoryLabel32);
			Controls.Add(_PanelSeparater20);
			Controls.Add(_PanelDtaBase);
			Controls.Add(_PanelSeparateConsultHistoryTitle);
			Controls.Add(_PanelWarning);
			Controls.Add(_PanelSeparateWarning);
			Controls.Add(_PanelComment1);
			Controls.Add(_PanelConsultHistoryS1);
			Controls.Add(_PanelConsultHistoryStar_BTN);
			Controls.Add(_PanelSeparateConsultHistoryS1);
			Controls.Add(_Label34);
			Controls.Add(_Label33);
			Controls.Add(_Label32);
			Controls.Add(_Label31);
			Controls.Add(_Label30);
			Controls.Add(_Label29);
			Controls.Add(_Label28);
			Controls.Add(_Label27);
			Controls.Add(_Label26);
			Controls.Add(_Label24);
			Controls.Add(_Label23);
			Controls.Add(_Label22);
			Controls.Add(_Label21);
			Controls.Add(_Label19);
			Controls.Add(_Label18);
			Controls.Add(_Label16);
			Controls.Add(_Label15);
			Controls.Add(_PanelD);
			Controls.Add(_PanelStar);
			Controls.Add(_LabelConsutHistoryS11);
			Controls.Add(_RB_SetFlag1);
			Controls.Add(_RB_SetFlagS11);
			Controls.Add(_RB_SetFlag3);
			Controls.Add(_PanelRadioButton_BtsFlg);
			Controls.Add(_Label53);
			Controls.Add(_Label54);
			Controls.Add(_Label38);
			Controls.Add(_Label37);
			Controls.Add(_Label36);
			Controls.Add(mqv);
			Controls.Add(mqw);
			Controls.Add(mqx);
			Controls.Add(mqy);
			Controls.Add(mqz);
			Controls.Add(mra);
			Controls.Add(mrb);
			Controls.Add(mrc);
			Controls.Add(mrf);
			Controls.Add(mrg);
			Controls.Add(mri);
			Controls.Add(mrj);
			Controls.Add(mrk);
			Controls.Add(mrl);
			Controls.Add(mrm);
			Controls.Add(mrn);
			Controls.Add(mro);
			Controls.Add(mrq);
			Controls.Add(mrt);
			Controls.Add(mrv);
			Controls.Add(mrw);
			Controls.Add(mry);
			Controls.Add(mrz);
			Controls.Add(msa);
			Controls.Add(msb);
			Controls.Add(msc);
			Controls.Add(msd);
			Controls.Add(mse);
			Controls.Add(msf);
			Controls.Add(msh);
			Controls.Add(msi);
			Controls.Add(msj);
			Controls.Add(msk);
			Controls.Add(msl);
			Controls.Add(msm);
			Controls.Add(msn);
			Controls.Add(mso);
			Controls.Add(msp);
			Controls.Add(LabelStTerm);
			Controls.Add(LabelEdTerm);
			Controls.Add(LabeltodaysHistory);
			Controls.Add(LabelLastTime);
			Controls.Add(m_tab);
			Controls.Add(Panel1);
			Controls.Add(Button1);
			Controls.Add(ButtonReloadByoto);
			Controls.Add(ButtonDetailByoto);
			Controls.Add(ButtonDeleteByoto);
			Controls.Add(ButtonKarteByoto);
			Controls.Add(ButtonReloadSoap);
			Controls.Add(ButtonDetailSoap);
			Controls.Add(ButtonDeleteSoap);
			Controls.Add(ButtonKarteSoap);
			Controls.Add(ButtonReloadRep);
			Controls.Add(ButtonDetailRep);
			Controls.Add(ButtonDeleteRep);
			Controls.Add(LabelNonVisitByoto);
			Controls.Add(LabelNonVisitSoap);
			Controls.Add(LabelNonVisitRep);
			Controls.Add(PanelGrdKI);
			Controls.Add(LabelNonVisitKI);
			Controls.Add(LabelNonVisitReadListDay);
			Controls.Add(LabelNewestKISetDay);
			Controls.Add(LabelKloc);
			Controls.Add(LabelKilo);
			Controls.Add(ButtonAairy);
			Controls.Add(ButtonKirokuKakunin);
			Controls.Add(ButtonKilo);
			Controls.Add(LabelKagenitaisaku);
			Controls.Add(LabelWeight);
			Controls.Add(LabelLastWeight);
			Controls.Add(LabelWeightTotalKG);
			Controls.Add(LabelWeightTotal);
			Controls.Add(_LabelWeightTotalG);
			Controls.Add(LabelLastWeightTotalKG);
			Controls.Add(LabelLastWeightTotal);
			Controls.Add(ButtonKagenitaisaku);
			Controls.Add(ButtonWeightHistory);
			Controls.Add(ButtonEnlargement);
			Controls.Add(ButtonLine1);
			Controls.Add(_CheckBox1);
			Controls.Add(LabelDog);
			Controls.Add(LabelOricon);
			Controls.Add(LabelCat);
			Controls.Add(_LabeloriconG);
			Controls.Add(_Label20);
			Controls.Add(_Label25);
			Controls.Add(LabelNoImage);
			Controls.Add(LabelST);
			Controls.Add(LabelTermST);
			Controls.Add(LabelIryohi);
			Controls.Add(withEventsField_Label2);
			Controls.Add(withEventsField_Label1);
			Controls.Add(withEventsField_GroupBox1);
			Controls.Add(withEventsField_StateNone);
			Controls.Add(withEventsField_StateBothTra);
			Controls.Add(withEventsField_Label17);
			Controls.Add(withEventsField_BSearch);
			Controls.Add(withEventsField_BSearchcb);
			Controls.Add(withEventsField_Panel7);
			Controls.Add(withEventsField_Label10);
			Controls.Add(withEventsField_Label8);
			Controls.Add(withEventsField_Label6);
			Controls.Add(withEventsField_Label57);
			Controls.Add(withEventsField_Label61);
			Controls.Add(withEventsField_BPet);
			Controls.Add(withEventsField_BHos);
			Controls.Add(withEventsField_GroupBox78);
			Controls.Add(withEventsField_Label13);
			Controls.Add(withEventsField_Label11);
			Controls.Add(withEventsField_SortKeyCB);
			Controls.Add(withEventsField_Panel14);
			Controls.Add(withEventsField_Panel15);
			Controls.Add(withEventsField_BRecheck);
			Controls.Add(withEventsField_VIPCheck);
			Controls.Add(withEventsField_BDelete);
			Controls.Add(withEventsField_BCopy);
			Controls.Add(withEventsField_HistoryGrid);
			Controls.Add(withEventsField_GroupBox79);
			Controls.Add(withEventsField_Check_UserDateFix_Open);
			Controls.Add(withEventsField_Check_UserDateFix_Crea);
			Controls.Add(withEventsField_Check_UserDateFix_Close);
			Controls.Add(withEventsField_Check_UserDateFix_Final);
			Controls.Add(withEventsField_AllViewCheck);
			Controls.Add(withEventsField_BFilter);
			Controls.Add(withEventsField_txt_FilterKeyword);
			Controls.Add(withEventsField_GroupBox80);
			Controls.Add(withEventsField_FilOptAll);
			Controls.Add(withEventsField_FilOptTri);
			Controls.Add(withEventsField_FilOptVie);
			Controls.Add(withEventsField_Panel4);
			Controls.Add(withEventsField_Label4);
			Controls.Add(withEventsField_Label14);
			Controls.Add(withEventsField_StateBothOut);
			Controls.Add(withEventsField_Label62);
			Controls.Add(withEventsField_CableFilOut);
			Controls.Add(withEventsField_BCableFilter);
			Controls.Add(withEventsField_GroupBox81);
			Controls.Add(withEventsField_Label12);
			Controls.Add(withEventsField_SickNameHi);
			Controls.Add(withEventsField_SickNameHiSearch);
			Controls.Add(withEventsField_SickNameHiL);
			Controls.Add(withEventsField_Panel6);
			Controls.Add(withEventsField_C1DockingTab1);
			Controls.Add(withEventsField_GroupBox22);
			Controls.Add(withEventsField_ToLastDays);
			Controls.Add(withEventsField_FromLastDays);
			Controls.Add(withEventsField_LastTreatmentType);
			Controls.Add(withEventsField_BLastDayCheck);
			Controls.Add(withEventsField_Label5);
			Controls.Add(withEventsField_Label7);
			Controls.Add(withEventsField_Label58);
			Controls.Add(withEventsField_Label60);
			Controls.Add(withEventsField_Label3);
			Controls.Add(withEventsField_Label9);
			Controls.Add(withEventsField_GroupBox59);
			Controls.Add(withEventsField_BSetSickName);
			Controls.Add(withEventsField_SickName);
			Controls.Add(withEventsField_Label63);
			Controls.Add(withEventsField_Label49);
			Controls.Add(withEventsField_buttonProjectDate);
			Controls.Add(withEventsField_Panel16);
			Controls.Add(withEventsField_WebBrowser1);
			Controls.Add(withEventsField_Label59);
			Controls.Add(withEventsField_BLastDayCheckClear);
			Controls.Add(nomiPrintButton);
			Controls.Add(nomiDelButton);
			Controls.Add(label65);
			Controls.Add(label66);
			Controls.Add(kyInjectNoLabel);
			Controls.Add(kyDateLabel);
			Controls.Add(label63);
			Controls.Add(kyInjectNoCapLabel);
			Controls.Add(vaNewDropDownButton);
			Controls.Add(nomiDropDownButton);
			Controls.Add(fiDropDownButton);
			Controls.Add(imageDataPanel);
			Controls.Add(datetimeGrid);
			Controls.Add(oneGrid);
			Controls.Add(typicalPanel);
			Controls.Add(label61);
			Controls.Add(label72);
			Controls.Add(label74);
			Controls.Add(label77);
			Controls.Add(label78);
			Controls.Add(label80);
			Controls.Add(label81);
			Controls.Add(_Button1);
			Controls.Add(mrd);
			Controls.Add(mre);
			Controls.Add(mrh);
			Controls.Add(mrp);
			Controls.Add(mrr);
			Controls.Add(mrs);
			Controls.Add(mru);
			Controls.Add(msq);
			Controls.Add(ImagePageBrowser);
			Name = "FormConsultHistory";
			Text = "FormConsultHistory";
			((ISupportInitialize)mru).EndInit();
			mrp.ResumeLayout(false);
			mrh.ResumeLayout(false);
			mrd.ResumeLayout(false);
			typicalPanel.ResumeLayout(false);
			((ISupportInitialize)oneGrid).EndInit();
			((ISupportInitialize)datetimeGrid).EndInit();
			imageDataPagePanel.ResumeLayout(false);
			imageDataPanelC.ResumeLayout(false);
			imageDataGroupBox.ResumeLayout(false);
			imageDataPanelA.ResumeLayout(false);
			imageDataPanelB.ResumeLayout(false);
			imageDataPanel.ResumeLayout(false);
			withEventsField_Panel16.ResumeLayout(false);
			withEventsField_GroupBox59.ResumeLayout(false);
			withEventsField_GroupBox22.ResumeLayout(false);
			withEventsField_C1DockingTabPage2.ResumeLayout(false);
			withEventsField_C1DockingTabPage1.ResumeLayout(false);
			withEventsField_C1DockingTab1.ResumeLayout(false);
			withEventsField_Panel6.ResumeLayout(false);
			withEventsField_GroupBox81.ResumeLayout(false);
			withEventsField_Panel4.ResumeLayout(false);
			withEventsField_GroupBox80.ResumeLayout(false);
			withEventsField_GroupBox79.ResumeLayout(false);
			((ISupportInitialize)withEventsField_HistoryGrid).EndInit();
			withEventsField_Panel15.ResumeLayout(false);
			withEventsField_Panel14.ResumeLayout(false);
			withEventsField_GroupBox78.ResumeLayout(false);
			withEventsField_Panel7.ResumeLayout(false);
			withEventsField_GroupBox1.ResumeLayout(false);
			ButtonLine1.ResumeLayout(false);
			((ISupportInitialize)m_GrdKI).EndInit();
			PanelGrdKI.ResumeLayout(false);
			Panel1.ResumeLayout(false);
			PanelGrdReadListDay.ResumeLayout(false);
			m_tabReadListDay.ResumeLayout(false);
			((ISupportInitialize)m_GrdRep).EndInit();
			PanelGrdRep.ResumeLayout(false);
			m_tabRep.ResumeLayout(false);
			((ISupportInitialize)m_GrdSoap).EndInit();
			PanelGrdSoap.ResumeLayout(false);
			m_tabSoap.ResumeLayout(false);
			((ISupportInitialize)m_GrdByoto).EndInit();
			PanelGrdByoto.ResumeLayout(false);
			m_tabByoto.ResumeLayout(false);
			m_tab.ResumeLayout(false);
			msh.ResumeLayout(false);
			mse.ResumeLayout(false);
			mrw.ResumeLayout(false);
			((ISupportInitialize)mrv).EndInit();
			((ISupportInitialize)mrt).EndInit();
			mri.ResumeLayout(false);
			_PanelRadioButton_BtsFlg.ResumeLayout(false);
			_GroupBoxStar.ResumeLayout(false);
			_PanelStar.ResumeLayout(false);
			_PanelD.ResumeLayout(false);
			_PanelSeparateConsultHistoryS10.ResumeLayout(false);
			_PanelSeparateConsultHistoryS9.ResumeLayout(false);
			_PanelSeparateConsultHistoryS8.ResumeLayout(false);
			_PanelSeparateConsultHistoryS7.ResumeLayout(false);
			_PanelSeparateConsultHistoryS6.ResumeLayout(false);
			_PanelSeparateConsultHistoryS5.ResumeLayout(false);
			_PanelSeparateConsultHistoryS4.ResumeLayout(false);
			_PanelSeparateConsultHistoryS3.ResumeLayout(false);
			_PanelSeparateConsultHistoryS2.ResumeLayout(false);
			_PanelSeparateConsultHistoryS1.ResumeLayout(false);
			_PanelConsultHistoryStar_BtnS11.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn9.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn8.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn7.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn6.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn5.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn4.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn3.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn2.ResumeLayout(false);
			_PanelConsultHistoryStar_Btn.ResumeLayout(false);
			_PanelConsultHistoryStar_BTN.ResumeLayout(false);
			_PanelConsultHistoryS11.ResumeLayout(false);
			_PanelConsultHistoryS10.ResumeLayout(false);
			_PanelConsultHistoryS9.ResumeLayout(false);
			_PanelConsultHistoryS8.ResumeLayout(false);
			_PanelConsultHistoryS7.ResumeLayout(false);
			_PanelConsultHistoryS6.ResumeLayout(false);
			_PanelConsultHistoryS5.ResumeLayout(false);
			_PanelConsultHistoryS4.ResumeLayout(false);
			_PanelConsultHistoryS3.ResumeLayout(false);
			_PanelConsultHistoryS2.ResumeLayout(false);
			_PanelConsultHistoryS1.ResumeLayout(false);
			_PanelComment1.ResumeLayout(false);
			_PanelSeparateWarning.ResumeLayout(false);
			_PanelWarning.ResumeLayout(false);
			_PanelSeparateConsultHistoryTitle.ResumeLayout(false);
			_PanelDtaBase.ResumeLayout(false);
			_PanelSeparater22.ResumeLayout(false);
			_PanelSeparater21.ResumeLayout(false);
			_PanelSeparater20.ResumeLayout(false);
			_HistoryGroupBox6.ResumeLayout(false);
			_HistoryPanel6.ResumeLayout(false);
			_HistoryGroupBox5.ResumeLayout(false);
			_HistoryGroupBox4.ResumeLayout(false);
			_HistoryPanel5.ResumeLayout(false);
			_HistoryPanel4.ResumeLayout(false);
			((ISupportInitialize)_HistoryGrid2).EndInit();
			_PanelEx1Comment1.ResumeLayout(false);
			_HistoryPanelEx1.ResumeLayout(false);
			_HistoryGroupBox3.ResumeLayout(false);
			_HistoryGroupBox2.ResumeLayout(false);
			_HistoryPanel3.ResumeLayout(false);
			_HistoryPanel2.ResumeLayout(false);
			_HistoryPanel1.ResumeLayout(false);
			((ISupportInitialize)_HistoryGrid1).EndInit();
			_HistoryGroupBox1.ResumeLayout(false);
			panel8.ResumeLayout(false);
			((ISupportInitialize)nyGrid).EndInit();
			nyHistoryPanel.ResumeLayout(false);
			panel6.ResumeLayout(false);
			((ISupportInitialize)bkGrid).EndInit();
			bkHistoryPanel.ResumeLayout(false);
			panel4.ResumeLayout(false);
			((ISupportInitialize)nkGrid).EndInit();
			nkHistoryPanel.ResumeLayout(false);
			ekarteImgDatasPanelA.ResumeLayout(false);
			ekarteImgDatasPanelB.ResumeLayout(false);
			ekarteImgDatasBasePanel.ResumeLayout(false);
			ekarteImgDatasPanelC.ResumeLayout(false);
			ekarteImgDataFilterPanel.ResumeLayout(false);
			ekarteImgDataPagePanel.ResumeLayout(false);
			ekarteImgDataCommentPanel.ResumeLayout(false);
			ekarteImgDataInfoPanel.ResumeLayout(false);
			groupBox10.ResumeLayout(false);
			((ISupportInitialize)ekarteConsultDateGrid).EndInit();
			((ISupportInitialize)ekarteSpecDetailGrid).EndInit();
			ekarteAddConsultGroupBox.ResumeLayout(false);
			ekarteConsultDailyPanel.ResumeLayout(false);
			((ISupportInitialize)fkGrid).EndInit();
			fkExamVer1Panel.ResumeLayout(false);
			fkHistoryPanel.ResumeLayout(false);
			infoMaxCheckPanel.ResumeLayout(false);
			graphPanel.ResumeLayout(false);
			_HistoryTabPage2.ResumeLayout(false);
			_HistoryTabPage1.ResumeLayout(false);
			kenTabPage8.ResumeLayout(false);
			kenTabPage7.ResumeLayout(false);
			kenTab.ResumeLayout(false);
			((ISupportInitialize)historyGrid).EndInit();
			((ISupportInitialize)chart).EndInit();
			_PanelConsultHistoryBody.ResumeLayout(false);
			_PanelConsultHistoryTitle.ResumeLayout(false);
			_PanelConsultHistory1.ResumeLayout(false);
			consultHistoryPanel.ResumeLayout(false);
			panel13.ResumeLayout(false);
			panel14.ResumeLayout(false);
			ResumeLayout(false);
		}
	}
}
