/*
 * Shows one customer's details, pets, unsettled spec rows and sales history, and lets the user
 * step between customers, search, and open the related dialogs and screens. SetCustDetail loads
 * the customer into _customer, fills the header labels, and refreshes SpecGrid and SalesGrid
 * through FillGrid. SetPetsDetail then rebuilds _pets and PetListGrid and selects the first pet
 * into _selectedPet; callers pair the two calls for the same customer number. _pets index i maps
 * to PetListGrid row i + Rows.Fixed, nrh row r to SalesGrid row r + Rows.Fixed, and
 * FaceImagePanel.Tag to the shown face image index. Switching screens means setting
 * MDIParentStart.mode and then raising FormHiding through zR.
 */
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	// The rest of FormCustInfo: the controls its designer part wraps, the fields its pieces share,
	// InitializeComponent, the handlers the wrappers wire and the members the pieces call.
	public partial class FormCustInfo
	{
		// Controls wrapped by the *Ctrl properties of FormCustInfo.Designer.cs.
		private LabelEx InsLimitDateLabel;
		private LabelEx InsNoLabel;
		private Label Label64Caption;
		private LabelEx InsNameLabel;
		private PanelEx PetListPanel;
		private PanelEx CustDataPanel;
		private PanelEx AddressPanel;
		private Label Address2Label;
		private Label Address1Label;
		private Label PostcodeLabel;
		private PanelEx CustNamePanel;
		private Label CustNameLabel;
		private Label CustNameKanaLabel;
		private Label Label81Caption;
		private Label Dm2TitleLabel;
		private Label Dm1TitleLabel;
		private Button CustDelMovButton;
		private Button CustEditButton;
		private Button CustNewButton;
		private Label Label97Caption;
		private Label Label98Caption;
		private PanelEx CustMemoPanel;
		private PanelEx TelPanel;
		private Label Tel4Label;
		private Label Tel1Label;
		private Label Tel3Label;
		private Label Tel2Label;
		private LabelEx TypeCustLabel;
		private LabelEx CustDm2Label;
		private LabelEx CustDm1Label;
		private PanelEx LastVisitPanel;
		private Label Label9Caption;
		private Label LastVisitLabel;
		private PanelEx AccrualsPanel;
		private Label TotalPointLabel;
		private Label Label12Caption;
		private Label Label13Caption;
		private Label UnpaidLabel;
		private Label DepositLabel;
		private Label Label16Caption;
		private LabelEx CustomerNoLabel;
		private PanelEx UserDate1Panel;
		private LabelEx UserDef1DateLabel;
		private Label UserDef1DateNameLabel;
		private LabelEx UserDef1TypeLabel;
		private Label UserDef1TypeNameLabel;
		private Label MemoCustLabel;
		private CheckBox DispDeadCheckBox;
		/// <summary>
		/// Both timers fire once: each Tick handler disables its timer first, so enabling one
		/// defers a call by the 100 ms Interval set in InitializeComponent rather than running it
		/// inside the event that enabled it.
		/// </summary>
		private Timer CustRegistTimer;
		private Timer PetAddTimer;
		private Button DelFaceImageButton;
		private Button FaceImageNextButton;
		private Button FaceImagePrevButton;
		/// <summary>
		/// Its Tag holds the int index into _selectedPet.abe of the face image shown; a Tag that is
		/// not an int means no image is chosen.
		/// </summary>
		private System.Windows.Forms.Panel FaceImagePanel;
		private Label ShootDateLabel;
		private Label RegistDateLabel;
		private Button SearchButton;
		private TextBox SearchTextBox;
		private TextBox CustomerNoTextBox;
		private Label HospLabel;
		private LabelEx NyoResultLabel;
		private LabelEx NyoDateLabel;
		private LabelEx NyoCapLabel;
		private LabelEx OutorderResultLabel;
		private LabelEx OutorderDateLabel;
		private LabelEx LabelEx1Caption;
		private Label ConsultDate1Label;
		private Label Attending1Label;
		private Label ConsultDate3Label;
		private Label Attending3Label;
		private Label ConsultDate2Label;
		private Label Attending2Label;
		private Label ConsultMemo3Label;
		private Label ConsultMemo1Label;
		private Label ConsultMemo2Label;
		private Label Anamnesia1Label;
		private Label Anamnesia2Label;
		private Label Anamnesia3Label;
		private LabelEx BenResultLabel;
		private LabelEx BenDateLabel;
		private LabelEx BenCapLabel;
		private Button ReserveRegisterButton;
		private RadioButton SalesHistoryPetAllRadio;
		private RadioButton SalesHistoryPetSelectedRadio;
		private C1.Win.C1FlexGrid.C1FlexGrid SalesDetailGrid;
		private C1.Win.C1FlexGrid.C1FlexGrid SalesGrid;
		private Button CopySpecDetailButton;
		private Label Label5Caption;

		// Designer components (the tooltips and timers belong to it).
		private System.ComponentModel.IContainer components;

		// Tooltips of the search box, the header and the buttons.
		private ToolTip nqs;
		private ToolTip nqw;
		private ToolTip nsw;

		// The customer shown, its pets and the selected pet.
		private w.CustomerRecord _customer = new w.CustomerRecord();
		/// <summary>
		/// Kept in the same order as the PetListGrid data rows, so index i is grid row i +
		/// Rows.Fixed; SelectPet, FlashLine and PetListGrid_AfterSelChange depend on that mapping.
		/// </summary>
		private List<w.PetRecord> _pets = new List<w.PetRecord>();
		/// <summary>
		/// Reset to an empty record when the customer has no pets, so the shown code can read its
		/// members without a null check; current_cust still guards against a null aao.
		/// </summary>
		private w.PetRecord _selectedPet = new w.PetRecord();

		// Grid styles of non-zero amounts in the spec and sales grids.
		private string _amountSpecStyle = "AmountSpec";
		private string _amountSalesStyle = "AmountSales";

		// Dialogs kept by the obfuscated accessors of FormCustInfo.Д.
		private DialogCustRegisterEdit nqm;
		private DialogPetRegisterEdit nqn;
		private DialogPetRegisterEdit nqo;
		private DialogPetRegisterEdit nqp;
		private DialogPetExcludeMove nqq;
		private DialogCustRegisterEdit nqr;
		/// <summary>
		/// Backing field of frm_cust_edit; assign through the property so the FormClosing handler
		/// moves with the dialog.
		/// </summary>
		private DialogCustRegisterEdit _frm_cust_edit;

		// FormHiding handlers combined by FormCustInfo.Д.
		private FormHidingEventHandler nrb;

		// Registry key of this screen's settings (under ac.REG_PATH).
		private string nrc => Conversions.ToString(global::w.ac.REG_PATH);

		// Master data of the spec list, the buttons hosted in grid cells, the spec and sales rows.
		private DataTable _specTable = new DataTable();
		private List<FormCustInfo.BtnHostClass> nrf = new List<FormCustInfo.BtnHostClass>();
		/// <summary>
		/// After a successful load this is the same object as _specTable, not a copy; after a
		/// failure it is an empty table.
		/// </summary>
		private DataTable nrg = new DataTable();
		/// <summary>
		/// Rows in SalesGrid order: grid row r holds nrh row r - SalesGrid.Rows.Fixed, which
		/// SalesGrid_MouseDown uses to find the clicked sale.
		/// </summary>
		private DataTable nrh = new DataTable();

		// Spec sheet report script values: line height, font name, detail font name, lines per page.
		private double nrm = 1d;
		private string nrs = "";
		private string nrw = "";
		private int nrr = 1;

		// The spec sheet print setting and its name.
		private string nry = "";
		private w.SpecSheetSetting _specSheetSetting = new w.SpecSheetSetting();

		// Spec sheet amounts (set before the report fields are filled).
		private DataTable nsa = new DataTable();
		private decimal nsb;
		private decimal nsc;
		private decimal nsd;
		private decimal nse;
		private decimal nsf;
		private decimal nsg;
		private decimal nsh;
		private decimal nsi;
		private decimal nsj;
		private decimal nsk;
		private decimal nsl;
		private decimal nsm;
		private decimal nsn;
		private decimal nso;
		private decimal nsq;
		private bool nsr;
		private string nsu = "";
		private DataTable nsv;

		// Menu of the sales grid (its Tag holds the clicked sales row).
		private ContextMenuStrip _salesMenu;

		// Pets of the customer as read, and the key-scroll flag of the pet list.
		private DataTable _petTable;
		/// <summary>
		/// Both PetListGrid_BeforeRowColChange and PetListGrid_SelChange clear it.
		/// </summary>
		private bool ntd;

		// Where the customer/pet dialogs were last placed.
		private Point m_pos_dialog = new Point(-1, -1);

		/// <summary>カルテ番号（他画面から表示するペット）</summary>
		internal string m_karte_no_selected = "";

		/// <summary>新規顧客の登録から始める（ホーム画面の「新規」）</summary>
		internal bool is_cust_new;

		/// <summary>表示中の顧客・ペット</summary>
		internal class CurrentCustInfo
		{
			/// <summary>
			/// Stays empty when no pet is selected.
			/// </summary>
			internal string karte_no = "";
		}

		/// <summary>
		/// Builds a new snapshot on each read, so a held instance does not follow later pet
		/// changes.
		/// </summary>
		internal CurrentCustInfo current_cust
		{
			get
			{
				CurrentCustInfo info = new CurrentCustInfo();
				// A missing pet or missing karte number becomes "".
				info.karte_no = _selectedPet == null || _selectedPet.aao == null ? "" : _selectedPet.aao;
				return info;
			}
		}

		/// <summary>
		/// The setter unhooks the old dialog before hooking the new one, so a replaced dialog stops
		/// reporting its closing here and no dialog gets the handler twice. Synchronized locks the
		/// form instance during the swap.
		/// </summary>
		private DialogCustRegisterEdit frm_cust_edit
		{
			get
			{
				return _frm_cust_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_frm_cust_edit != null)
				{
					_frm_cust_edit.FormClosing -= FormCustDetail_FormClosing1;
				}
				_frm_cust_edit = value;
				if (_frm_cust_edit != null)
				{
					_frm_cust_edit.FormClosing += FormCustDetail_FormClosing1;
				}
			}
		}

		/// <summary>
		/// The handlers are wired before InitializeComponent; Load and VisibleChanged only fire
		/// once the form is shown, after construction.
		/// </summary>
		public FormCustInfo()
		{
			Load += FormCustInfo_Load;
			VisibleChanged += FormCustInfo_VisibleChanged;
			FormClosing += FormCustInfo_FormClosing;
			InitializeComponent();
		}

		[System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// Passes the disposing flag on to the nested class's υ.
			FormCustInfo.Д.υ(this, disposing);
		}

		/// <summary>
		/// Lets the nested class's υ reach the default message handling, which code outside the
		/// class cannot call directly.
		/// </summary>
		private void WndProcBase(ref Message m)
		{
			base.WndProc(ref m);
		}

		internal partial class Д
		{
			/// <summary>
			/// obj must be a FormCustInfo, or the cast throws InvalidCastException.
			/// </summary>
			internal static void υ(object obj, ref Message m)
			{
				((FormCustInfo)obj).WndProcBase(ref m);
			}

			// Shows the customer of another screen (MDIParentStart) with its pets.
			internal static void υ(object obj, string customer_no)
			{
				// The same customer number goes to both loads, customer first, so the pet list
				// matches the shown customer.
				FormCustInfo form = (FormCustInfo)obj;
				form.SetCustDetail(customer_no);
				form.SetPetsDetail(customer_no);
			}
		}

		/// <summary>
		/// Layout is suspended on every container before the properties are set and resumed at the
		/// end, so layout runs once and not once per change. The timers are created with
		/// components, so disposing components disposes them too.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label4Caption = new System.Windows.Forms.Label();
			this.LabelEx7Caption = new LabelEx();
			this.Diagnosis1Label = new LabelEx();
			this.LabelEx6Caption = new LabelEx();
			this.LabelEx2Caption = new LabelEx();
			this.Diagnosis2Label = new LabelEx();
			this.LabelEx21Caption = new LabelEx();
			this.LabelEx14Caption = new LabelEx();
			this.CashierLabel = new LabelEx();
			this.ApprovalNoRateLabel = new LabelEx();
			this.ExtraPanel2 = new PanelEx();
			this.PaymentInsLabel = new System.Windows.Forms.Label();
			this.CardCorpLabel = new System.Windows.Forms.Label();
			this.ExtraPanel7 = new PanelEx();
			this.CapCardLabel = new LabelEx();
			this.PaymentCardLabel = new System.Windows.Forms.Label();
			this.ExtraPanel8 = new PanelEx();
			this.TitleUnpaidLabel = new LabelEx();
			this.PaymentUnpaidLabel = new System.Windows.Forms.Label();
			this.ExtraPanel6 = new PanelEx();
			this.ExtraLabel8Caption = new LabelEx();
			this.PaymentCashLabel = new System.Windows.Forms.Label();
			this.SalesDetailPanel = new System.Windows.Forms.Panel();
			this.SalesHistoryPanel = new System.Windows.Forms.Panel();
			this.DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this.DockingTabPage3 = new C1.Win.C1Command.C1DockingTabPage();
			this.Label1Caption = new System.Windows.Forms.Label();
			this.VisitorStatusLabel = new System.Windows.Forms.Label();
			this.ColorBlock100000Label = new System.Windows.Forms.Label();
			this.ColorBlock10000Label = new System.Windows.Forms.Label();
			this.ColorBlock1000Label = new System.Windows.Forms.Label();
			this.ColorBlock100Label = new System.Windows.Forms.Label();
			this.ColorBlock10Label = new System.Windows.Forms.Label();
			this.Label2Caption = new System.Windows.Forms.Label();
			this.StatusPanel = new PanelEx();
			this.TabooLabel = new System.Windows.Forms.Label();
			this.ExtraPanel1 = new PanelEx();
			this.ExtraLabel5Caption = new LabelEx();
			this.PaymentTotalLabel = new System.Windows.Forms.Label();
			this.ExtraPanel3 = new PanelEx();
			this.PetCountLabel = new System.Windows.Forms.Label();
			this.NoneAlivePetLabel = new System.Windows.Forms.Label();
			this.DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this.SpecGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.SpecAllRadio = new System.Windows.Forms.RadioButton();
			this.SpecPetSelectedRadio = new System.Windows.Forms.RadioButton();
			this.AccountPanel = new System.Windows.Forms.Panel();
			this.InfoProductAccountLabel = new System.Windows.Forms.Label();
			this.InfoProductSalesHistoryLabel = new System.Windows.Forms.Label();
			this.DmyAccountButton = new System.Windows.Forms.Button();
			this.DmySalesHistoryButton = new System.Windows.Forms.Button();
			this.TitleTabooLabel = new System.Windows.Forms.Label();
			this.TabooInfoLabel = new System.Windows.Forms.Label();
			this.PetListGrid = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.PointButton = new System.Windows.Forms.Button();
			this.ExtraLabel4Caption = new LabelEx();
			this.ReprintSpecButton = new System.Windows.Forms.Button();
			this.ExtraLabel10Caption = new LabelEx();
			this.ExtraLabel9Caption = new LabelEx();
			this.EditCashCreditCardButton = new System.Windows.Forms.Button();
			this.MailLabel = new System.Windows.Forms.Label();
			this.VacChkNextDateLabel = new LabelEx();
			this.VacChkDateLabel = new LabelEx();
			this.VacChkNameLabel = new LabelEx();
			this.Vac1NameFrameLabel = new LabelEx();
			this.Vac2NameFrameLabel = new LabelEx();
			this.InsLimitDateLabelCtrl = new LabelEx();
			this.InsNoLabelCtrl = new LabelEx();
			this.Label64CaptionCtrl = new System.Windows.Forms.Label();
			this.InsNameLabelCtrl = new LabelEx();
			this.AddressPanelCtrl = new PanelEx();
			this.Address2LabelCtrl = new System.Windows.Forms.Label();
			this.Address1LabelCtrl = new System.Windows.Forms.Label();
			this.PostcodeLabelCtrl = new System.Windows.Forms.Label();
			this.CustNamePanelCtrl = new PanelEx();
			this.CustNameLabelCtrl = new System.Windows.Forms.Label();
			this.CustNameKanaLabelCtrl = new System.Windows.Forms.Label();
			this.Label81CaptionCtrl = new System.Windows.Forms.Label();
			this.Dm2TitleLabelCtrl = new System.Windows.Forms.Label();
			this.Dm1TitleLabelCtrl = new System.Windows.Forms.Label();
			this.CustDelMovButtonCtrl = new System.Windows.Forms.Button();
			this.CustEditButtonCtrl = new System.Windows.Forms.Button();
			this.CustNewButtonCtrl = new System.Windows.Forms.Button();
			this.Label97CaptionCtrl = new System.Windows.Forms.Label();
			this.Label98CaptionCtrl = new System.Windows.Forms.Label();
			this.CustMemoPanelCtrl = new PanelEx();
			this.TelPanelCtrl = new PanelEx();
			this.Tel4LabelCtrl = new System.Windows.Forms.Label();
			this.Tel1LabelCtrl = new System.Windows.Forms.Label();
			this.Tel3LabelCtrl = new System.Windows.Forms.Label();
			this.Tel2LabelCtrl = new System.Windows.Forms.Label();
			this.TypeCustLabelCtrl = new LabelEx();
			this.CustDm2LabelCtrl = new LabelEx();
			this.CustDm1LabelCtrl = new LabelEx();
			this.LastVisitPanelCtrl = new PanelEx();
			this.Label9CaptionCtrl = new System.Windows.Forms.Label();
			this.LastVisitLabelCtrl = new System.Windows.Forms.Label();
			this.AccrualsPanelCtrl = new PanelEx();
			this.TotalPointLabelCtrl = new System.Windows.Forms.Label();
			this.Label12CaptionCtrl = new System.Windows.Forms.Label();
			this.Label13CaptionCtrl = new System.Windows.Forms.Label();
			this.UnpaidLabelCtrl = new System.Windows.Forms.Label();
			this.DepositLabelCtrl = new System.Windows.Forms.Label();
			this.Label16CaptionCtrl = new System.Windows.Forms.Label();
			this.CustomerNoLabelCtrl = new LabelEx();
			this.UserDate1PanelCtrl = new PanelEx();
			this.UserDef1DateLabelCtrl = new LabelEx();
			this.UserDef1DateNameLabelCtrl = new System.Windows.Forms.Label();
			this.UserDef1TypeLabelCtrl = new LabelEx();
			this.UserDef1TypeNameLabelCtrl = new System.Windows.Forms.Label();
			this.MemoCustLabelCtrl = new System.Windows.Forms.Label();
			this.DispDeadCheckBoxCtrl = new System.Windows.Forms.CheckBox();
			this.CustRegistTimerCtrl = new System.Windows.Forms.Timer(this.components);
			this.PetAddTimerCtrl = new System.Windows.Forms.Timer(this.components);
			this.FaceImageNextButtonCtrl = new System.Windows.Forms.Button();
			this.FaceImagePrevButtonCtrl = new System.Windows.Forms.Button();
			this.CustomerNoTextBoxCtrl = new System.Windows.Forms.TextBox();
			this.HospLabelCtrl = new System.Windows.Forms.Label();
			this.NyoResultLabelCtrl = new LabelEx();
			this.NyoDateLabelCtrl = new LabelEx();
			this.NyoCapLabelCtrl = new LabelEx();
			this.OutorderResultLabelCtrl = new LabelEx();
			this.OutorderDateLabelCtrl = new LabelEx();
			this.LabelEx1CaptionCtrl = new LabelEx();
			this.ConsultDate1LabelCtrl = new System.Windows.Forms.Label();
			this.Attending1LabelCtrl = new System.Windows.Forms.Label();
			this.ConsultDate3LabelCtrl = new System.Windows.Forms.Label();
			this.Attending3LabelCtrl = new System.Windows.Forms.Label();
			this.ConsultDate2LabelCtrl = new System.Windows.Forms.Label();
			this.Attending2LabelCtrl = new System.Windows.Forms.Label();
			this.ConsultMemo3LabelCtrl = new System.Windows.Forms.Label();
			this.ConsultMemo1LabelCtrl = new System.Windows.Forms.Label();
			this.ConsultMemo2LabelCtrl = new System.Windows.Forms.Label();
			this.Anamnesia1LabelCtrl = new System.Windows.Forms.Label();
			this.Anamnesia2LabelCtrl = new System.Windows.Forms.Label();
			this.Anamnesia3LabelCtrl = new System.Windows.Forms.Label();
			this.BenResultLabelCtrl = new LabelEx();
			this.BenDateLabelCtrl = new LabelEx();
			this.BenCapLabelCtrl = new LabelEx();
			this.SalesHistoryPetAllRadioCtrl = new System.Windows.Forms.RadioButton();
			this.SalesHistoryPetSelectedRadioCtrl = new System.Windows.Forms.RadioButton();
			this.SalesDetailGridCtrl = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.SalesGridCtrl = new C1.Win.C1FlexGrid.C1FlexGrid();
			this.CopySpecDetailButtonCtrl = new System.Windows.Forms.Button();
			this.Label5CaptionCtrl = new System.Windows.Forms.Label();
			this.TitleLabel = new System.Windows.Forms.Label();
			this.SearchTextBoxCtrl = new System.Windows.Forms.TextBox();
			this.SearchButtonCtrl = new System.Windows.Forms.Button();
			this.SearchLeftTabButton = new System.Windows.Forms.Button();
			this.CustTopButton = new System.Windows.Forms.Button();
			this.CustPrevButton = new System.Windows.Forms.Button();
			this.CustNextButton = new System.Windows.Forms.Button();
			this.CustBottomButton = new System.Windows.Forms.Button();
			this.CustCountLabel = new System.Windows.Forms.Label();
			this.WarnNoneCustNoLabel = new System.Windows.Forms.Label();
			this.ErrorLabel = new System.Windows.Forms.Label();
			this.HospButton = new System.Windows.Forms.Button();
			this.ReserveRegisterButtonCtrl = new System.Windows.Forms.Button();
			this.RewriteCardButton = new System.Windows.Forms.Button();
			this.CarestreamButton = new System.Windows.Forms.Button();
			this.DummyButton = new System.Windows.Forms.Button();
			this.CustDataPanelCtrl = new PanelEx();
			this.FaceImagePanelCtrl = new System.Windows.Forms.Panel();
			this.DelFaceImageButtonCtrl = new System.Windows.Forms.Button();
			this.ShootDateLabelCtrl = new System.Windows.Forms.Label();
			this.RegistDateLabelCtrl = new System.Windows.Forms.Label();
			this.MainPanel = new System.Windows.Forms.Panel();
			this.PetListPanelCtrl = new PanelEx();
			this.DockingTab = new C1.Win.C1Command.C1DockingTab();
			this.StatusGroupBox = new System.Windows.Forms.GroupBox();
			this.TabooPanel = new PanelEx();
			this.ExtraPanel2.SuspendLayout();
			this.ExtraPanel7.SuspendLayout();
			this.ExtraPanel8.SuspendLayout();
			this.ExtraPanel6.SuspendLayout();
			this.SalesDetailPanel.SuspendLayout();
			this.SalesHistoryPanel.SuspendLayout();
			this.StatusPanel.SuspendLayout();
			this.ExtraPanel1.SuspendLayout();
			this.ExtraPanel3.SuspendLayout();
			this.AccountPanel.SuspendLayout();
			this.AddressPanel.SuspendLayout();
			this.CustNamePanel.SuspendLayout();
			this.CustMemoPanel.SuspendLayout();
			this.TelPanel.SuspendLayout();
			this.LastVisitPanel.SuspendLayout();
			this.AccrualsPanel.SuspendLayout();
			this.UserDate1Panel.SuspendLayout();
			this.CustDataPanel.SuspendLayout();
			this.FaceImagePanel.SuspendLayout();
			this.MainPanel.SuspendLayout();
			this.PetListPanel.SuspendLayout();
			this.StatusGroupBox.SuspendLayout();
			this.TabooPanel.SuspendLayout();
			this.SuspendLayout();
			//
			// Label4Caption
			//
			this.Label4Caption.Location = new System.Drawing.Point(6, 6);
			this.Label4Caption.Size = new System.Drawing.Size(120, 23);
			this.Label4Caption.Name = "Label4Caption";
			this.Label4Caption.Text = "";
			this.Label4Caption.TabIndex = 0;
			//
			// LabelEx7Caption
			//
			this.LabelEx7Caption.Location = new System.Drawing.Point(132, 6);
			this.LabelEx7Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx7Caption.Name = "LabelEx7Caption";
			this.LabelEx7Caption.Text = "";
			this.LabelEx7Caption.TabIndex = 1;
			//
			// Diagnosis1Label
			//
			this.Diagnosis1Label.Location = new System.Drawing.Point(258, 6);
			this.Diagnosis1Label.Size = new System.Drawing.Size(120, 23);
			this.Diagnosis1Label.Name = "Diagnosis1Label";
			this.Diagnosis1Label.Text = "";
			this.Diagnosis1Label.TabIndex = 2;
			//
			// LabelEx6Caption
			//
			this.LabelEx6Caption.Location = new System.Drawing.Point(384, 6);
			this.LabelEx6Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx6Caption.Name = "LabelEx6Caption";
			this.LabelEx6Caption.Text = "";
			this.LabelEx6Caption.TabIndex = 3;
			//
			// LabelEx2Caption
			//
			this.LabelEx2Caption.Location = new System.Drawing.Point(6, 35);
			this.LabelEx2Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx2Caption.Name = "LabelEx2Caption";
			this.LabelEx2Caption.Text = "";
			this.LabelEx2Caption.TabIndex = 4;
			//
			// Diagnosis2Label
			//
			this.Diagnosis2Label.Location = new System.Drawing.Point(132, 35);
			this.Diagnosis2Label.Size = new System.Drawing.Size(120, 23);
			this.Diagnosis2Label.Name = "Diagnosis2Label";
			this.Diagnosis2Label.Text = "";
			this.Diagnosis2Label.TabIndex = 5;
			//
			// LabelEx21Caption
			//
			this.LabelEx21Caption.Location = new System.Drawing.Point(258, 35);
			this.LabelEx21Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx21Caption.Name = "LabelEx21Caption";
			this.LabelEx21Caption.Text = "";
			this.LabelEx21Caption.TabIndex = 6;
			//
			// LabelEx14Caption
			//
			this.LabelEx14Caption.Location = new System.Drawing.Point(384, 35);
			this.LabelEx14Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx14Caption.Name = "LabelEx14Caption";
			this.LabelEx14Caption.Text = "";
			this.LabelEx14Caption.TabIndex = 7;
			//
			// CashierLabel
			//
			this.CashierLabel.Location = new System.Drawing.Point(6, 6);
			this.CashierLabel.Size = new System.Drawing.Size(120, 23);
			this.CashierLabel.Name = "CashierLabel";
			this.CashierLabel.Text = "";
			this.CashierLabel.TabIndex = 8;
			//
			// ApprovalNoRateLabel
			//
			this.ApprovalNoRateLabel.Location = new System.Drawing.Point(132, 6);
			this.ApprovalNoRateLabel.Size = new System.Drawing.Size(120, 23);
			this.ApprovalNoRateLabel.Name = "ApprovalNoRateLabel";
			this.ApprovalNoRateLabel.Text = "";
			this.ApprovalNoRateLabel.TabIndex = 9;
			//
			// ExtraPanel2
			//
			this.ExtraPanel2.Controls.Add(this.CashierLabel);
			this.ExtraPanel2.Controls.Add(this.ApprovalNoRateLabel);
			this.ExtraPanel2.Location = new System.Drawing.Point(6, 6);
			this.ExtraPanel2.Size = new System.Drawing.Size(264, 41);
			this.ExtraPanel2.Name = "ExtraPanel2";
			this.ExtraPanel2.TabIndex = 10;
			//
			// PaymentInsLabel
			//
			this.PaymentInsLabel.Location = new System.Drawing.Point(6, 6);
			this.PaymentInsLabel.Size = new System.Drawing.Size(120, 23);
			this.PaymentInsLabel.Name = "PaymentInsLabel";
			this.PaymentInsLabel.Text = "";
			this.PaymentInsLabel.TabIndex = 11;
			//
			// CardCorpLabel
			//
			this.CardCorpLabel.Location = new System.Drawing.Point(6, 6);
			this.CardCorpLabel.Size = new System.Drawing.Size(120, 23);
			this.CardCorpLabel.Name = "CardCorpLabel";
			this.CardCorpLabel.Text = "";
			this.CardCorpLabel.TabIndex = 12;
			//
			// ExtraPanel7
			//
			this.ExtraPanel7.Controls.Add(this.CardCorpLabel);
			this.ExtraPanel7.Controls.Add(this.CapCardLabel);
			this.ExtraPanel7.Controls.Add(this.PaymentCardLabel);
			this.ExtraPanel7.Location = new System.Drawing.Point(6, 53);
			this.ExtraPanel7.Size = new System.Drawing.Size(390, 41);
			this.ExtraPanel7.Name = "ExtraPanel7";
			this.ExtraPanel7.TabIndex = 13;
			//
			// CapCardLabel
			//
			this.CapCardLabel.Location = new System.Drawing.Point(132, 6);
			this.CapCardLabel.Size = new System.Drawing.Size(120, 23);
			this.CapCardLabel.Name = "CapCardLabel";
			this.CapCardLabel.Text = "";
			this.CapCardLabel.TabIndex = 14;
			//
			// PaymentCardLabel
			//
			this.PaymentCardLabel.Location = new System.Drawing.Point(258, 6);
			this.PaymentCardLabel.Size = new System.Drawing.Size(120, 23);
			this.PaymentCardLabel.Name = "PaymentCardLabel";
			this.PaymentCardLabel.Text = "";
			this.PaymentCardLabel.TabIndex = 15;
			//
			// ExtraPanel8
			//
			this.ExtraPanel8.Controls.Add(this.TitleUnpaidLabel);
			this.ExtraPanel8.Controls.Add(this.PaymentUnpaidLabel);
			this.ExtraPanel8.Controls.Add(this.ExtraLabel10Caption);
			this.ExtraPanel8.Controls.Add(this.ExtraLabel9Caption);
			this.ExtraPanel8.Location = new System.Drawing.Point(6, 100);
			this.ExtraPanel8.Size = new System.Drawing.Size(516, 41);
			this.ExtraPanel8.Name = "ExtraPanel8";
			this.ExtraPanel8.TabIndex = 16;
			//
			// TitleUnpaidLabel
			//
			this.TitleUnpaidLabel.Location = new System.Drawing.Point(6, 6);
			this.TitleUnpaidLabel.Size = new System.Drawing.Size(120, 23);
			this.TitleUnpaidLabel.Name = "TitleUnpaidLabel";
			this.TitleUnpaidLabel.Text = "";
			this.TitleUnpaidLabel.TabIndex = 17;
			//
			// PaymentUnpaidLabel
			//
			this.PaymentUnpaidLabel.Location = new System.Drawing.Point(132, 6);
			this.PaymentUnpaidLabel.Size = new System.Drawing.Size(120, 23);
			this.PaymentUnpaidLabel.Name = "PaymentUnpaidLabel";
			this.PaymentUnpaidLabel.Text = "";
			this.PaymentUnpaidLabel.TabIndex = 18;
			//
			// ExtraPanel6
			//
			this.ExtraPanel6.Controls.Add(this.PaymentInsLabel);
			this.ExtraPanel6.Controls.Add(this.ExtraLabel8Caption);
			this.ExtraPanel6.Location = new System.Drawing.Point(6, 147);
			this.ExtraPanel6.Size = new System.Drawing.Size(264, 41);
			this.ExtraPanel6.Name = "ExtraPanel6";
			this.ExtraPanel6.TabIndex = 19;
			//
			// ExtraLabel8Caption
			//
			this.ExtraLabel8Caption.Location = new System.Drawing.Point(132, 6);
			this.ExtraLabel8Caption.Size = new System.Drawing.Size(120, 23);
			this.ExtraLabel8Caption.Name = "ExtraLabel8Caption";
			this.ExtraLabel8Caption.Text = "";
			this.ExtraLabel8Caption.TabIndex = 20;
			//
			// PaymentCashLabel
			//
			this.PaymentCashLabel.Location = new System.Drawing.Point(6, 6);
			this.PaymentCashLabel.Size = new System.Drawing.Size(120, 23);
			this.PaymentCashLabel.Name = "PaymentCashLabel";
			this.PaymentCashLabel.Text = "";
			this.PaymentCashLabel.TabIndex = 21;
			//
			// SalesDetailPanel
			//
			this.SalesDetailPanel.Controls.Add(this.SalesDetailGrid);
			this.SalesDetailPanel.Location = new System.Drawing.Point(6, 6);
			this.SalesDetailPanel.Size = new System.Drawing.Size(418, 218);
			this.SalesDetailPanel.Name = "SalesDetailPanel";
			this.SalesDetailPanel.TabIndex = 22;
			//
			// SalesHistoryPanel
			//
			this.SalesHistoryPanel.Controls.Add(this.InfoProductSalesHistoryLabel);
			this.SalesHistoryPanel.Controls.Add(this.DmySalesHistoryButton);
			this.SalesHistoryPanel.Controls.Add(this.SalesHistoryPetAllRadio);
			this.SalesHistoryPanel.Controls.Add(this.SalesHistoryPetSelectedRadio);
			this.SalesHistoryPanel.Controls.Add(this.SalesGrid);
			this.SalesHistoryPanel.Location = new System.Drawing.Point(6, 230);
			this.SalesHistoryPanel.Size = new System.Drawing.Size(496, 254);
			this.SalesHistoryPanel.Name = "SalesHistoryPanel";
			this.SalesHistoryPanel.TabIndex = 23;
			//
			// DockingTabPage1
			//
			this.DockingTabPage1.Controls.Add(this.SalesDetailPanel);
			this.DockingTabPage1.Controls.Add(this.SalesHistoryPanel);
			this.DockingTabPage1.Name = "DockingTabPage1";
			this.DockingTabPage1.Text = "売上履歴";
			//
			// DockingTabPage3
			//
			this.DockingTabPage3.Controls.Add(this.ExtraPanel2);
			this.DockingTabPage3.Controls.Add(this.ExtraPanel7);
			this.DockingTabPage3.Controls.Add(this.ExtraPanel8);
			this.DockingTabPage3.Controls.Add(this.ExtraPanel6);
			this.DockingTabPage3.Controls.Add(this.ExtraPanel1);
			this.DockingTabPage3.Controls.Add(this.ExtraPanel3);
			this.DockingTabPage3.Name = "DockingTabPage3";
			this.DockingTabPage3.Text = "支払";
			//
			// Label1Caption
			//
			this.Label1Caption.Location = new System.Drawing.Point(6, 6);
			this.Label1Caption.Size = new System.Drawing.Size(120, 23);
			this.Label1Caption.Name = "Label1Caption";
			this.Label1Caption.Text = "";
			this.Label1Caption.TabIndex = 24;
			//
			// VisitorStatusLabel
			//
			this.VisitorStatusLabel.Location = new System.Drawing.Point(6, 6);
			this.VisitorStatusLabel.Size = new System.Drawing.Size(120, 23);
			this.VisitorStatusLabel.Name = "VisitorStatusLabel";
			this.VisitorStatusLabel.Text = "";
			this.VisitorStatusLabel.TabIndex = 25;
			//
			// ColorBlock100000Label
			//
			this.ColorBlock100000Label.Location = new System.Drawing.Point(132, 6);
			this.ColorBlock100000Label.Size = new System.Drawing.Size(120, 23);
			this.ColorBlock100000Label.Name = "ColorBlock100000Label";
			this.ColorBlock100000Label.Text = "";
			this.ColorBlock100000Label.TabIndex = 26;
			//
			// ColorBlock10000Label
			//
			this.ColorBlock10000Label.Location = new System.Drawing.Point(258, 6);
			this.ColorBlock10000Label.Size = new System.Drawing.Size(120, 23);
			this.ColorBlock10000Label.Name = "ColorBlock10000Label";
			this.ColorBlock10000Label.Text = "";
			this.ColorBlock10000Label.TabIndex = 27;
			//
			// ColorBlock1000Label
			//
			this.ColorBlock1000Label.Location = new System.Drawing.Point(384, 6);
			this.ColorBlock1000Label.Size = new System.Drawing.Size(120, 23);
			this.ColorBlock1000Label.Name = "ColorBlock1000Label";
			this.ColorBlock1000Label.Text = "";
			this.ColorBlock1000Label.TabIndex = 28;
			//
			// ColorBlock100Label
			//
			this.ColorBlock100Label.Location = new System.Drawing.Point(6, 35);
			this.ColorBlock100Label.Size = new System.Drawing.Size(120, 23);
			this.ColorBlock100Label.Name = "ColorBlock100Label";
			this.ColorBlock100Label.Text = "";
			this.ColorBlock100Label.TabIndex = 29;
			//
			// ColorBlock10Label
			//
			this.ColorBlock10Label.Location = new System.Drawing.Point(132, 35);
			this.ColorBlock10Label.Size = new System.Drawing.Size(120, 23);
			this.ColorBlock10Label.Name = "ColorBlock10Label";
			this.ColorBlock10Label.Text = "";
			this.ColorBlock10Label.TabIndex = 30;
			//
			// Label2Caption
			//
			this.Label2Caption.Location = new System.Drawing.Point(132, 6);
			this.Label2Caption.Size = new System.Drawing.Size(120, 23);
			this.Label2Caption.Name = "Label2Caption";
			this.Label2Caption.Text = "";
			this.Label2Caption.TabIndex = 31;
			//
			// StatusPanel
			//
			this.StatusPanel.Controls.Add(this.VisitorStatusLabel);
			this.StatusPanel.Controls.Add(this.ColorBlock100000Label);
			this.StatusPanel.Controls.Add(this.ColorBlock10000Label);
			this.StatusPanel.Controls.Add(this.ColorBlock1000Label);
			this.StatusPanel.Controls.Add(this.ColorBlock100Label);
			this.StatusPanel.Controls.Add(this.ColorBlock10Label);
			this.StatusPanel.Location = new System.Drawing.Point(6, 35);
			this.StatusPanel.Size = new System.Drawing.Size(516, 70);
			this.StatusPanel.Name = "StatusPanel";
			this.StatusPanel.TabIndex = 32;
			//
			// TabooLabel
			//
			this.TabooLabel.Location = new System.Drawing.Point(6, 6);
			this.TabooLabel.Size = new System.Drawing.Size(120, 23);
			this.TabooLabel.Name = "TabooLabel";
			this.TabooLabel.Text = "";
			this.TabooLabel.TabIndex = 33;
			//
			// ExtraPanel1
			//
			this.ExtraPanel1.Controls.Add(this.ExtraLabel5Caption);
			this.ExtraPanel1.Controls.Add(this.PaymentTotalLabel);
			this.ExtraPanel1.Location = new System.Drawing.Point(276, 147);
			this.ExtraPanel1.Size = new System.Drawing.Size(264, 41);
			this.ExtraPanel1.Name = "ExtraPanel1";
			this.ExtraPanel1.TabIndex = 34;
			//
			// ExtraLabel5Caption
			//
			this.ExtraLabel5Caption.Location = new System.Drawing.Point(6, 6);
			this.ExtraLabel5Caption.Size = new System.Drawing.Size(120, 23);
			this.ExtraLabel5Caption.Name = "ExtraLabel5Caption";
			this.ExtraLabel5Caption.Text = "";
			this.ExtraLabel5Caption.TabIndex = 35;
			//
			// PaymentTotalLabel
			//
			this.PaymentTotalLabel.Location = new System.Drawing.Point(132, 6);
			this.PaymentTotalLabel.Size = new System.Drawing.Size(120, 23);
			this.PaymentTotalLabel.Name = "PaymentTotalLabel";
			this.PaymentTotalLabel.Text = "";
			this.PaymentTotalLabel.TabIndex = 36;
			//
			// ExtraPanel3
			//
			this.ExtraPanel3.Controls.Add(this.PaymentCashLabel);
			this.ExtraPanel3.Controls.Add(this.ExtraLabel4Caption);
			this.ExtraPanel3.Location = new System.Drawing.Point(6, 194);
			this.ExtraPanel3.Size = new System.Drawing.Size(264, 41);
			this.ExtraPanel3.Name = "ExtraPanel3";
			this.ExtraPanel3.TabIndex = 37;
			//
			// PetCountLabel
			//
			this.PetCountLabel.Location = new System.Drawing.Point(6, 6);
			this.PetCountLabel.Size = new System.Drawing.Size(120, 23);
			this.PetCountLabel.Name = "PetCountLabel";
			this.PetCountLabel.Text = "";
			this.PetCountLabel.TabIndex = 38;
			//
			// NoneAlivePetLabel
			//
			this.NoneAlivePetLabel.Location = new System.Drawing.Point(132, 6);
			this.NoneAlivePetLabel.Size = new System.Drawing.Size(120, 23);
			this.NoneAlivePetLabel.Name = "NoneAlivePetLabel";
			this.NoneAlivePetLabel.Text = "";
			this.NoneAlivePetLabel.TabIndex = 39;
			//
			// DockingTabPage2
			//
			this.DockingTabPage2.Controls.Add(this.AccountPanel);
			this.DockingTabPage2.Name = "DockingTabPage2";
			this.DockingTabPage2.Text = "会計";
			//
			// SpecGrid
			//
			this.SpecGrid.Location = new System.Drawing.Point(6, 6);
			this.SpecGrid.Size = new System.Drawing.Size(400, 200);
			this.SpecGrid.Name = "SpecGrid";
			this.SpecGrid.TabIndex = 40;
			//
			// SpecAllRadio
			//
			this.SpecAllRadio.Location = new System.Drawing.Point(412, 6);
			this.SpecAllRadio.Size = new System.Drawing.Size(120, 23);
			this.SpecAllRadio.Name = "SpecAllRadio";
			this.SpecAllRadio.Text = "全て";
			this.SpecAllRadio.UseVisualStyleBackColor = true;
			this.SpecAllRadio.TabIndex = 41;
			//
			// SpecPetSelectedRadio
			//
			this.SpecPetSelectedRadio.Location = new System.Drawing.Point(6, 212);
			this.SpecPetSelectedRadio.Size = new System.Drawing.Size(120, 23);
			this.SpecPetSelectedRadio.Name = "SpecPetSelectedRadio";
			this.SpecPetSelectedRadio.Text = "選択中のペット";
			this.SpecPetSelectedRadio.UseVisualStyleBackColor = true;
			this.SpecPetSelectedRadio.TabIndex = 42;
			//
			// AccountPanel
			//
			this.AccountPanel.Controls.Add(this.SpecGrid);
			this.AccountPanel.Controls.Add(this.SpecAllRadio);
			this.AccountPanel.Controls.Add(this.SpecPetSelectedRadio);
			this.AccountPanel.Controls.Add(this.InfoProductAccountLabel);
			this.AccountPanel.Controls.Add(this.DmyAccountButton);
			this.AccountPanel.Controls.Add(this.ReprintSpecButton);
			this.AccountPanel.Controls.Add(this.EditCashCreditCardButton);
			this.AccountPanel.Controls.Add(this.CopySpecDetailButton);
			this.AccountPanel.Location = new System.Drawing.Point(6, 6);
			this.AccountPanel.Size = new System.Drawing.Size(582, 290);
			this.AccountPanel.Name = "AccountPanel";
			this.AccountPanel.TabIndex = 43;
			//
			// InfoProductAccountLabel
			//
			this.InfoProductAccountLabel.Location = new System.Drawing.Point(132, 212);
			this.InfoProductAccountLabel.Size = new System.Drawing.Size(120, 23);
			this.InfoProductAccountLabel.Name = "InfoProductAccountLabel";
			this.InfoProductAccountLabel.Text = "";
			this.InfoProductAccountLabel.TabIndex = 44;
			//
			// InfoProductSalesHistoryLabel
			//
			this.InfoProductSalesHistoryLabel.Location = new System.Drawing.Point(6, 6);
			this.InfoProductSalesHistoryLabel.Size = new System.Drawing.Size(120, 23);
			this.InfoProductSalesHistoryLabel.Name = "InfoProductSalesHistoryLabel";
			this.InfoProductSalesHistoryLabel.Text = "";
			this.InfoProductSalesHistoryLabel.TabIndex = 45;
			//
			// DmyAccountButton
			//
			this.DmyAccountButton.Location = new System.Drawing.Point(258, 212);
			this.DmyAccountButton.Size = new System.Drawing.Size(100, 30);
			this.DmyAccountButton.Name = "DmyAccountButton";
			this.DmyAccountButton.Text = "";
			this.DmyAccountButton.UseVisualStyleBackColor = true;
			this.DmyAccountButton.TabIndex = 46;
			//
			// DmySalesHistoryButton
			//
			this.DmySalesHistoryButton.Location = new System.Drawing.Point(132, 6);
			this.DmySalesHistoryButton.Size = new System.Drawing.Size(100, 30);
			this.DmySalesHistoryButton.Name = "DmySalesHistoryButton";
			this.DmySalesHistoryButton.Text = "";
			this.DmySalesHistoryButton.UseVisualStyleBackColor = true;
			this.DmySalesHistoryButton.TabIndex = 47;
			//
			// TitleTabooLabel
			//
			this.TitleTabooLabel.Location = new System.Drawing.Point(132, 6);
			this.TitleTabooLabel.Size = new System.Drawing.Size(120, 23);
			this.TitleTabooLabel.Name = "TitleTabooLabel";
			this.TitleTabooLabel.Text = "";
			this.TitleTabooLabel.TabIndex = 48;
			//
			// TabooInfoLabel
			//
			this.TabooInfoLabel.Location = new System.Drawing.Point(258, 6);
			this.TabooInfoLabel.Size = new System.Drawing.Size(120, 23);
			this.TabooInfoLabel.Name = "TabooInfoLabel";
			this.TabooInfoLabel.Text = "";
			this.TabooInfoLabel.TabIndex = 49;
			//
			// PetListGrid
			//
			this.PetListGrid.Location = new System.Drawing.Point(6, 35);
			this.PetListGrid.Size = new System.Drawing.Size(400, 200);
			this.PetListGrid.Name = "PetListGrid";
			this.PetListGrid.TabIndex = 50;
			//
			// PointButton
			//
			this.PointButton.Location = new System.Drawing.Point(6, 6);
			this.PointButton.Size = new System.Drawing.Size(100, 30);
			this.PointButton.Name = "PointButton";
			this.PointButton.Text = "ポイント";
			this.PointButton.UseVisualStyleBackColor = true;
			this.PointButton.TabIndex = 51;
			//
			// ExtraLabel4Caption
			//
			this.ExtraLabel4Caption.Location = new System.Drawing.Point(132, 6);
			this.ExtraLabel4Caption.Size = new System.Drawing.Size(120, 23);
			this.ExtraLabel4Caption.Name = "ExtraLabel4Caption";
			this.ExtraLabel4Caption.Text = "";
			this.ExtraLabel4Caption.TabIndex = 52;
			//
			// ReprintSpecButton
			//
			this.ReprintSpecButton.Location = new System.Drawing.Point(364, 212);
			this.ReprintSpecButton.Size = new System.Drawing.Size(100, 30);
			this.ReprintSpecButton.Name = "ReprintSpecButton";
			this.ReprintSpecButton.Text = "明細書再印刷";
			this.ReprintSpecButton.UseVisualStyleBackColor = true;
			this.ReprintSpecButton.TabIndex = 53;
			//
			// ExtraLabel10Caption
			//
			this.ExtraLabel10Caption.Location = new System.Drawing.Point(258, 6);
			this.ExtraLabel10Caption.Size = new System.Drawing.Size(120, 23);
			this.ExtraLabel10Caption.Name = "ExtraLabel10Caption";
			this.ExtraLabel10Caption.Text = "";
			this.ExtraLabel10Caption.TabIndex = 54;
			//
			// ExtraLabel9Caption
			//
			this.ExtraLabel9Caption.Location = new System.Drawing.Point(384, 6);
			this.ExtraLabel9Caption.Size = new System.Drawing.Size(120, 23);
			this.ExtraLabel9Caption.Name = "ExtraLabel9Caption";
			this.ExtraLabel9Caption.Text = "";
			this.ExtraLabel9Caption.TabIndex = 55;
			//
			// EditCashCreditCardButton
			//
			this.EditCashCreditCardButton.Location = new System.Drawing.Point(470, 212);
			this.EditCashCreditCardButton.Size = new System.Drawing.Size(100, 30);
			this.EditCashCreditCardButton.Name = "EditCashCreditCardButton";
			this.EditCashCreditCardButton.Text = "支払方法変更";
			this.EditCashCreditCardButton.UseVisualStyleBackColor = true;
			this.EditCashCreditCardButton.TabIndex = 56;
			//
			// MailLabel
			//
			this.MailLabel.Location = new System.Drawing.Point(6, 6);
			this.MailLabel.Size = new System.Drawing.Size(120, 23);
			this.MailLabel.Name = "MailLabel";
			this.MailLabel.Text = "";
			this.MailLabel.TabIndex = 57;
			//
			// VacChkNextDateLabel
			//
			this.VacChkNextDateLabel.Location = new System.Drawing.Point(6, 64);
			this.VacChkNextDateLabel.Size = new System.Drawing.Size(120, 23);
			this.VacChkNextDateLabel.Name = "VacChkNextDateLabel";
			this.VacChkNextDateLabel.Text = "";
			this.VacChkNextDateLabel.TabIndex = 58;
			//
			// VacChkDateLabel
			//
			this.VacChkDateLabel.Location = new System.Drawing.Point(132, 64);
			this.VacChkDateLabel.Size = new System.Drawing.Size(120, 23);
			this.VacChkDateLabel.Name = "VacChkDateLabel";
			this.VacChkDateLabel.Text = "";
			this.VacChkDateLabel.TabIndex = 59;
			//
			// VacChkNameLabel
			//
			this.VacChkNameLabel.Location = new System.Drawing.Point(258, 64);
			this.VacChkNameLabel.Size = new System.Drawing.Size(120, 23);
			this.VacChkNameLabel.Name = "VacChkNameLabel";
			this.VacChkNameLabel.Text = "";
			this.VacChkNameLabel.TabIndex = 60;
			//
			// Vac1NameFrameLabel
			//
			this.Vac1NameFrameLabel.Location = new System.Drawing.Point(384, 64);
			this.Vac1NameFrameLabel.Size = new System.Drawing.Size(120, 23);
			this.Vac1NameFrameLabel.Name = "Vac1NameFrameLabel";
			this.Vac1NameFrameLabel.Text = "";
			this.Vac1NameFrameLabel.TabIndex = 61;
			//
			// Vac2NameFrameLabel
			//
			this.Vac2NameFrameLabel.Location = new System.Drawing.Point(6, 93);
			this.Vac2NameFrameLabel.Size = new System.Drawing.Size(120, 23);
			this.Vac2NameFrameLabel.Name = "Vac2NameFrameLabel";
			this.Vac2NameFrameLabel.Text = "";
			this.Vac2NameFrameLabel.TabIndex = 62;
			//
			// InsLimitDateLabel
			//
			this.InsLimitDateLabel.Location = new System.Drawing.Point(132, 93);
			this.InsLimitDateLabel.Size = new System.Drawing.Size(120, 23);
			this.InsLimitDateLabel.Name = "InsLimitDateLabel";
			this.InsLimitDateLabel.Text = "";
			this.InsLimitDateLabel.TabIndex = 63;
			//
			// InsNoLabel
			//
			this.InsNoLabel.Location = new System.Drawing.Point(258, 93);
			this.InsNoLabel.Size = new System.Drawing.Size(120, 23);
			this.InsNoLabel.Name = "InsNoLabel";
			this.InsNoLabel.Text = "";
			this.InsNoLabel.TabIndex = 64;
			//
			// Label64Caption
			//
			this.Label64Caption.Location = new System.Drawing.Point(384, 93);
			this.Label64Caption.Size = new System.Drawing.Size(120, 23);
			this.Label64Caption.Name = "Label64Caption";
			this.Label64Caption.Text = "";
			this.Label64Caption.TabIndex = 65;
			//
			// InsNameLabel
			//
			this.InsNameLabel.Location = new System.Drawing.Point(6, 122);
			this.InsNameLabel.Size = new System.Drawing.Size(120, 23);
			this.InsNameLabel.Name = "InsNameLabel";
			this.InsNameLabel.Text = "";
			this.InsNameLabel.TabIndex = 66;
			//
			// AddressPanel
			//
			this.AddressPanel.Controls.Add(this.Address2Label);
			this.AddressPanel.Controls.Add(this.Address1Label);
			this.AddressPanel.Controls.Add(this.PostcodeLabel);
			this.AddressPanel.Location = new System.Drawing.Point(132, 6);
			this.AddressPanel.Size = new System.Drawing.Size(390, 41);
			this.AddressPanel.Name = "AddressPanel";
			this.AddressPanel.TabIndex = 67;
			//
			// Address2Label
			//
			this.Address2Label.Location = new System.Drawing.Point(6, 6);
			this.Address2Label.Size = new System.Drawing.Size(120, 23);
			this.Address2Label.Name = "Address2Label";
			this.Address2Label.Text = "";
			this.Address2Label.TabIndex = 68;
			//
			// Address1Label
			//
			this.Address1Label.Location = new System.Drawing.Point(132, 6);
			this.Address1Label.Size = new System.Drawing.Size(120, 23);
			this.Address1Label.Name = "Address1Label";
			this.Address1Label.Text = "";
			this.Address1Label.TabIndex = 69;
			//
			// PostcodeLabel
			//
			this.PostcodeLabel.Location = new System.Drawing.Point(258, 6);
			this.PostcodeLabel.Size = new System.Drawing.Size(120, 23);
			this.PostcodeLabel.Name = "PostcodeLabel";
			this.PostcodeLabel.Text = "";
			this.PostcodeLabel.TabIndex = 70;
			//
			// CustNamePanel
			//
			this.CustNamePanel.Controls.Add(this.CustNameLabel);
			this.CustNamePanel.Controls.Add(this.CustNameKanaLabel);
			this.CustNamePanel.Location = new System.Drawing.Point(6, 53);
			this.CustNamePanel.Size = new System.Drawing.Size(264, 41);
			this.CustNamePanel.Name = "CustNamePanel";
			this.CustNamePanel.TabIndex = 71;
			//
			// CustNameLabel
			//
			this.CustNameLabel.Location = new System.Drawing.Point(6, 6);
			this.CustNameLabel.Size = new System.Drawing.Size(120, 23);
			this.CustNameLabel.Name = "CustNameLabel";
			this.CustNameLabel.Text = "";
			this.CustNameLabel.TabIndex = 72;
			//
			// CustNameKanaLabel
			//
			this.CustNameKanaLabel.Location = new System.Drawing.Point(132, 6);
			this.CustNameKanaLabel.Size = new System.Drawing.Size(120, 23);
			this.CustNameKanaLabel.Name = "CustNameKanaLabel";
			this.CustNameKanaLabel.Text = "";
			this.CustNameKanaLabel.TabIndex = 73;
			//
			// Label81Caption
			//
			this.Label81Caption.Location = new System.Drawing.Point(276, 53);
			this.Label81Caption.Size = new System.Drawing.Size(120, 23);
			this.Label81Caption.Name = "Label81Caption";
			this.Label81Caption.Text = "";
			this.Label81Caption.TabIndex = 74;
			//
			// Dm2TitleLabel
			//
			this.Dm2TitleLabel.Location = new System.Drawing.Point(402, 53);
			this.Dm2TitleLabel.Size = new System.Drawing.Size(120, 23);
			this.Dm2TitleLabel.Name = "Dm2TitleLabel";
			this.Dm2TitleLabel.Text = "";
			this.Dm2TitleLabel.TabIndex = 75;
			//
			// Dm1TitleLabel
			//
			this.Dm1TitleLabel.Location = new System.Drawing.Point(6, 100);
			this.Dm1TitleLabel.Size = new System.Drawing.Size(120, 23);
			this.Dm1TitleLabel.Name = "Dm1TitleLabel";
			this.Dm1TitleLabel.Text = "";
			this.Dm1TitleLabel.TabIndex = 76;
			//
			// CustDelMovButton
			//
			this.CustDelMovButton.Location = new System.Drawing.Point(132, 100);
			this.CustDelMovButton.Size = new System.Drawing.Size(100, 30);
			this.CustDelMovButton.Name = "CustDelMovButton";
			this.CustDelMovButton.Text = "削除・移行";
			this.CustDelMovButton.UseVisualStyleBackColor = true;
			this.CustDelMovButton.TabIndex = 77;
			//
			// CustEditButton
			//
			this.CustEditButton.Location = new System.Drawing.Point(238, 100);
			this.CustEditButton.Size = new System.Drawing.Size(100, 30);
			this.CustEditButton.Name = "CustEditButton";
			this.CustEditButton.Text = "編集";
			this.CustEditButton.UseVisualStyleBackColor = true;
			this.CustEditButton.TabIndex = 78;
			//
			// CustNewButton
			//
			this.CustNewButton.Location = new System.Drawing.Point(344, 100);
			this.CustNewButton.Size = new System.Drawing.Size(100, 30);
			this.CustNewButton.Name = "CustNewButton";
			this.CustNewButton.Text = "新規";
			this.CustNewButton.UseVisualStyleBackColor = true;
			this.CustNewButton.TabIndex = 79;
			//
			// Label97Caption
			//
			this.Label97Caption.Location = new System.Drawing.Point(450, 100);
			this.Label97Caption.Size = new System.Drawing.Size(120, 23);
			this.Label97Caption.Name = "Label97Caption";
			this.Label97Caption.Text = "";
			this.Label97Caption.TabIndex = 80;
			//
			// Label98Caption
			//
			this.Label98Caption.Location = new System.Drawing.Point(6, 136);
			this.Label98Caption.Size = new System.Drawing.Size(120, 23);
			this.Label98Caption.Name = "Label98Caption";
			this.Label98Caption.Text = "";
			this.Label98Caption.TabIndex = 81;
			//
			// CustMemoPanel
			//
			this.CustMemoPanel.Controls.Add(this.MemoCustLabel);
			this.CustMemoPanel.Location = new System.Drawing.Point(132, 136);
			this.CustMemoPanel.Size = new System.Drawing.Size(138, 41);
			this.CustMemoPanel.Name = "CustMemoPanel";
			this.CustMemoPanel.TabIndex = 82;
			//
			// TelPanel
			//
			this.TelPanel.Controls.Add(this.Tel4Label);
			this.TelPanel.Controls.Add(this.Tel1Label);
			this.TelPanel.Controls.Add(this.Tel3Label);
			this.TelPanel.Controls.Add(this.Tel2Label);
			this.TelPanel.Location = new System.Drawing.Point(6, 183);
			this.TelPanel.Size = new System.Drawing.Size(516, 41);
			this.TelPanel.Name = "TelPanel";
			this.TelPanel.TabIndex = 83;
			//
			// Tel4Label
			//
			this.Tel4Label.Location = new System.Drawing.Point(6, 6);
			this.Tel4Label.Size = new System.Drawing.Size(120, 23);
			this.Tel4Label.Name = "Tel4Label";
			this.Tel4Label.Text = "";
			this.Tel4Label.TabIndex = 84;
			//
			// Tel1Label
			//
			this.Tel1Label.Location = new System.Drawing.Point(132, 6);
			this.Tel1Label.Size = new System.Drawing.Size(120, 23);
			this.Tel1Label.Name = "Tel1Label";
			this.Tel1Label.Text = "";
			this.Tel1Label.TabIndex = 85;
			//
			// Tel3Label
			//
			this.Tel3Label.Location = new System.Drawing.Point(258, 6);
			this.Tel3Label.Size = new System.Drawing.Size(120, 23);
			this.Tel3Label.Name = "Tel3Label";
			this.Tel3Label.Text = "";
			this.Tel3Label.TabIndex = 86;
			//
			// Tel2Label
			//
			this.Tel2Label.Location = new System.Drawing.Point(384, 6);
			this.Tel2Label.Size = new System.Drawing.Size(120, 23);
			this.Tel2Label.Name = "Tel2Label";
			this.Tel2Label.Text = "";
			this.Tel2Label.TabIndex = 87;
			//
			// TypeCustLabel
			//
			this.TypeCustLabel.Location = new System.Drawing.Point(6, 230);
			this.TypeCustLabel.Size = new System.Drawing.Size(120, 23);
			this.TypeCustLabel.Name = "TypeCustLabel";
			this.TypeCustLabel.Text = "";
			this.TypeCustLabel.TabIndex = 88;
			//
			// CustDm2Label
			//
			this.CustDm2Label.Location = new System.Drawing.Point(132, 230);
			this.CustDm2Label.Size = new System.Drawing.Size(120, 23);
			this.CustDm2Label.Name = "CustDm2Label";
			this.CustDm2Label.Text = "";
			this.CustDm2Label.TabIndex = 89;
			//
			// CustDm1Label
			//
			this.CustDm1Label.Location = new System.Drawing.Point(258, 230);
			this.CustDm1Label.Size = new System.Drawing.Size(120, 23);
			this.CustDm1Label.Name = "CustDm1Label";
			this.CustDm1Label.Text = "";
			this.CustDm1Label.TabIndex = 90;
			//
			// LastVisitPanel
			//
			this.LastVisitPanel.Controls.Add(this.LastVisitLabel);
			this.LastVisitPanel.Location = new System.Drawing.Point(384, 230);
			this.LastVisitPanel.Size = new System.Drawing.Size(138, 41);
			this.LastVisitPanel.Name = "LastVisitPanel";
			this.LastVisitPanel.TabIndex = 91;
			//
			// Label9Caption
			//
			this.Label9Caption.Location = new System.Drawing.Point(6, 277);
			this.Label9Caption.Size = new System.Drawing.Size(120, 23);
			this.Label9Caption.Name = "Label9Caption";
			this.Label9Caption.Text = "";
			this.Label9Caption.TabIndex = 92;
			//
			// LastVisitLabel
			//
			this.LastVisitLabel.Location = new System.Drawing.Point(6, 6);
			this.LastVisitLabel.Size = new System.Drawing.Size(120, 23);
			this.LastVisitLabel.Name = "LastVisitLabel";
			this.LastVisitLabel.Text = "";
			this.LastVisitLabel.TabIndex = 93;
			//
			// AccrualsPanel
			//
			this.AccrualsPanel.Controls.Add(this.PointButton);
			this.AccrualsPanel.Controls.Add(this.TotalPointLabel);
			this.AccrualsPanel.Controls.Add(this.Label12Caption);
			this.AccrualsPanel.Controls.Add(this.Label13Caption);
			this.AccrualsPanel.Controls.Add(this.UnpaidLabel);
			this.AccrualsPanel.Controls.Add(this.DepositLabel);
			this.AccrualsPanel.Location = new System.Drawing.Point(6, 306);
			this.AccrualsPanel.Size = new System.Drawing.Size(496, 77);
			this.AccrualsPanel.Name = "AccrualsPanel";
			this.AccrualsPanel.TabIndex = 94;
			//
			// TotalPointLabel
			//
			this.TotalPointLabel.Location = new System.Drawing.Point(112, 6);
			this.TotalPointLabel.Size = new System.Drawing.Size(120, 23);
			this.TotalPointLabel.Name = "TotalPointLabel";
			this.TotalPointLabel.Text = "";
			this.TotalPointLabel.TabIndex = 95;
			//
			// Label12Caption
			//
			this.Label12Caption.Location = new System.Drawing.Point(238, 6);
			this.Label12Caption.Size = new System.Drawing.Size(120, 23);
			this.Label12Caption.Name = "Label12Caption";
			this.Label12Caption.Text = "";
			this.Label12Caption.TabIndex = 96;
			//
			// Label13Caption
			//
			this.Label13Caption.Location = new System.Drawing.Point(364, 6);
			this.Label13Caption.Size = new System.Drawing.Size(120, 23);
			this.Label13Caption.Name = "Label13Caption";
			this.Label13Caption.Text = "";
			this.Label13Caption.TabIndex = 97;
			//
			// UnpaidLabel
			//
			this.UnpaidLabel.Location = new System.Drawing.Point(6, 42);
			this.UnpaidLabel.Size = new System.Drawing.Size(120, 23);
			this.UnpaidLabel.Name = "UnpaidLabel";
			this.UnpaidLabel.Text = "";
			this.UnpaidLabel.TabIndex = 98;
			//
			// DepositLabel
			//
			this.DepositLabel.Location = new System.Drawing.Point(132, 42);
			this.DepositLabel.Size = new System.Drawing.Size(120, 23);
			this.DepositLabel.Name = "DepositLabel";
			this.DepositLabel.Text = "";
			this.DepositLabel.TabIndex = 99;
			//
			// Label16Caption
			//
			this.Label16Caption.Location = new System.Drawing.Point(6, 389);
			this.Label16Caption.Size = new System.Drawing.Size(120, 23);
			this.Label16Caption.Name = "Label16Caption";
			this.Label16Caption.Text = "";
			this.Label16Caption.TabIndex = 100;
			//
			// CustomerNoLabel
			//
			this.CustomerNoLabel.Location = new System.Drawing.Point(132, 389);
			this.CustomerNoLabel.Size = new System.Drawing.Size(120, 23);
			this.CustomerNoLabel.Name = "CustomerNoLabel";
			this.CustomerNoLabel.Text = "";
			this.CustomerNoLabel.TabIndex = 101;
			//
			// UserDate1Panel
			//
			this.UserDate1Panel.Controls.Add(this.UserDef1DateLabel);
			this.UserDate1Panel.Controls.Add(this.UserDef1DateNameLabel);
			this.UserDate1Panel.Controls.Add(this.UserDef1TypeLabel);
			this.UserDate1Panel.Controls.Add(this.UserDef1TypeNameLabel);
			this.UserDate1Panel.Location = new System.Drawing.Point(6, 418);
			this.UserDate1Panel.Size = new System.Drawing.Size(516, 41);
			this.UserDate1Panel.Name = "UserDate1Panel";
			this.UserDate1Panel.TabIndex = 102;
			//
			// UserDef1DateLabel
			//
			this.UserDef1DateLabel.Location = new System.Drawing.Point(6, 6);
			this.UserDef1DateLabel.Size = new System.Drawing.Size(120, 23);
			this.UserDef1DateLabel.Name = "UserDef1DateLabel";
			this.UserDef1DateLabel.Text = "";
			this.UserDef1DateLabel.TabIndex = 103;
			//
			// UserDef1DateNameLabel
			//
			this.UserDef1DateNameLabel.Location = new System.Drawing.Point(132, 6);
			this.UserDef1DateNameLabel.Size = new System.Drawing.Size(120, 23);
			this.UserDef1DateNameLabel.Name = "UserDef1DateNameLabel";
			this.UserDef1DateNameLabel.Text = "";
			this.UserDef1DateNameLabel.TabIndex = 104;
			//
			// UserDef1TypeLabel
			//
			this.UserDef1TypeLabel.Location = new System.Drawing.Point(258, 6);
			this.UserDef1TypeLabel.Size = new System.Drawing.Size(120, 23);
			this.UserDef1TypeLabel.Name = "UserDef1TypeLabel";
			this.UserDef1TypeLabel.Text = "";
			this.UserDef1TypeLabel.TabIndex = 105;
			//
			// UserDef1TypeNameLabel
			//
			this.UserDef1TypeNameLabel.Location = new System.Drawing.Point(384, 6);
			this.UserDef1TypeNameLabel.Size = new System.Drawing.Size(120, 23);
			this.UserDef1TypeNameLabel.Name = "UserDef1TypeNameLabel";
			this.UserDef1TypeNameLabel.Text = "";
			this.UserDef1TypeNameLabel.TabIndex = 106;
			//
			// MemoCustLabel
			//
			this.MemoCustLabel.Location = new System.Drawing.Point(6, 6);
			this.MemoCustLabel.Size = new System.Drawing.Size(120, 23);
			this.MemoCustLabel.Name = "MemoCustLabel";
			this.MemoCustLabel.Text = "";
			this.MemoCustLabel.TabIndex = 107;
			//
			// DispDeadCheckBox
			//
			this.DispDeadCheckBox.Location = new System.Drawing.Point(412, 35);
			this.DispDeadCheckBox.Size = new System.Drawing.Size(120, 23);
			this.DispDeadCheckBox.Name = "DispDeadCheckBox";
			this.DispDeadCheckBox.Text = "死亡を表示";
			this.DispDeadCheckBox.UseVisualStyleBackColor = true;
			this.DispDeadCheckBox.TabIndex = 108;
			//
			// CustRegistTimer
			//
			this.CustRegistTimer.Interval = 100;
			//
			// PetAddTimer
			//
			this.PetAddTimer.Interval = 100;
			//
			// FaceImageNextButton
			//
			this.FaceImageNextButton.Location = new System.Drawing.Point(6, 6);
			this.FaceImageNextButton.Size = new System.Drawing.Size(100, 30);
			this.FaceImageNextButton.Name = "FaceImageNextButton";
			this.FaceImageNextButton.Text = "▶";
			this.FaceImageNextButton.UseVisualStyleBackColor = true;
			this.FaceImageNextButton.TabIndex = 109;
			//
			// FaceImagePrevButton
			//
			this.FaceImagePrevButton.Location = new System.Drawing.Point(112, 6);
			this.FaceImagePrevButton.Size = new System.Drawing.Size(100, 30);
			this.FaceImagePrevButton.Name = "FaceImagePrevButton";
			this.FaceImagePrevButton.Text = "◀";
			this.FaceImagePrevButton.UseVisualStyleBackColor = true;
			this.FaceImagePrevButton.TabIndex = 110;
			//
			// CustomerNoTextBox
			//
			this.CustomerNoTextBox.Location = new System.Drawing.Point(6, 465);
			this.CustomerNoTextBox.Size = new System.Drawing.Size(120, 23);
			this.CustomerNoTextBox.Name = "CustomerNoTextBox";
			this.CustomerNoTextBox.TabIndex = 111;
			//
			// HospLabel
			//
			this.HospLabel.Location = new System.Drawing.Point(132, 122);
			this.HospLabel.Size = new System.Drawing.Size(120, 23);
			this.HospLabel.Name = "HospLabel";
			this.HospLabel.Text = "";
			this.HospLabel.TabIndex = 112;
			//
			// NyoResultLabel
			//
			this.NyoResultLabel.Location = new System.Drawing.Point(258, 122);
			this.NyoResultLabel.Size = new System.Drawing.Size(120, 23);
			this.NyoResultLabel.Name = "NyoResultLabel";
			this.NyoResultLabel.Text = "";
			this.NyoResultLabel.TabIndex = 113;
			//
			// NyoDateLabel
			//
			this.NyoDateLabel.Location = new System.Drawing.Point(384, 122);
			this.NyoDateLabel.Size = new System.Drawing.Size(120, 23);
			this.NyoDateLabel.Name = "NyoDateLabel";
			this.NyoDateLabel.Text = "";
			this.NyoDateLabel.TabIndex = 114;
			//
			// NyoCapLabel
			//
			this.NyoCapLabel.Location = new System.Drawing.Point(6, 151);
			this.NyoCapLabel.Size = new System.Drawing.Size(120, 23);
			this.NyoCapLabel.Name = "NyoCapLabel";
			this.NyoCapLabel.Text = "";
			this.NyoCapLabel.TabIndex = 115;
			//
			// OutorderResultLabel
			//
			this.OutorderResultLabel.Location = new System.Drawing.Point(132, 151);
			this.OutorderResultLabel.Size = new System.Drawing.Size(120, 23);
			this.OutorderResultLabel.Name = "OutorderResultLabel";
			this.OutorderResultLabel.Text = "";
			this.OutorderResultLabel.TabIndex = 116;
			//
			// OutorderDateLabel
			//
			this.OutorderDateLabel.Location = new System.Drawing.Point(258, 151);
			this.OutorderDateLabel.Size = new System.Drawing.Size(120, 23);
			this.OutorderDateLabel.Name = "OutorderDateLabel";
			this.OutorderDateLabel.Text = "";
			this.OutorderDateLabel.TabIndex = 117;
			//
			// LabelEx1Caption
			//
			this.LabelEx1Caption.Location = new System.Drawing.Point(384, 151);
			this.LabelEx1Caption.Size = new System.Drawing.Size(120, 23);
			this.LabelEx1Caption.Name = "LabelEx1Caption";
			this.LabelEx1Caption.Text = "";
			this.LabelEx1Caption.TabIndex = 118;
			//
			// ConsultDate1Label
			//
			this.ConsultDate1Label.Location = new System.Drawing.Point(6, 180);
			this.ConsultDate1Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultDate1Label.Name = "ConsultDate1Label";
			this.ConsultDate1Label.Text = "";
			this.ConsultDate1Label.TabIndex = 119;
			//
			// Attending1Label
			//
			this.Attending1Label.Location = new System.Drawing.Point(132, 180);
			this.Attending1Label.Size = new System.Drawing.Size(120, 23);
			this.Attending1Label.Name = "Attending1Label";
			this.Attending1Label.Text = "";
			this.Attending1Label.TabIndex = 120;
			//
			// ConsultDate3Label
			//
			this.ConsultDate3Label.Location = new System.Drawing.Point(258, 180);
			this.ConsultDate3Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultDate3Label.Name = "ConsultDate3Label";
			this.ConsultDate3Label.Text = "";
			this.ConsultDate3Label.TabIndex = 121;
			//
			// Attending3Label
			//
			this.Attending3Label.Location = new System.Drawing.Point(384, 180);
			this.Attending3Label.Size = new System.Drawing.Size(120, 23);
			this.Attending3Label.Name = "Attending3Label";
			this.Attending3Label.Text = "";
			this.Attending3Label.TabIndex = 122;
			//
			// ConsultDate2Label
			//
			this.ConsultDate2Label.Location = new System.Drawing.Point(6, 209);
			this.ConsultDate2Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultDate2Label.Name = "ConsultDate2Label";
			this.ConsultDate2Label.Text = "";
			this.ConsultDate2Label.TabIndex = 123;
			//
			// Attending2Label
			//
			this.Attending2Label.Location = new System.Drawing.Point(132, 209);
			this.Attending2Label.Size = new System.Drawing.Size(120, 23);
			this.Attending2Label.Name = "Attending2Label";
			this.Attending2Label.Text = "";
			this.Attending2Label.TabIndex = 124;
			//
			// ConsultMemo3Label
			//
			this.ConsultMemo3Label.Location = new System.Drawing.Point(258, 209);
			this.ConsultMemo3Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultMemo3Label.Name = "ConsultMemo3Label";
			this.ConsultMemo3Label.Text = "";
			this.ConsultMemo3Label.TabIndex = 125;
			//
			// ConsultMemo1Label
			//
			this.ConsultMemo1Label.Location = new System.Drawing.Point(384, 209);
			this.ConsultMemo1Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultMemo1Label.Name = "ConsultMemo1Label";
			this.ConsultMemo1Label.Text = "";
			this.ConsultMemo1Label.TabIndex = 126;
			//
			// ConsultMemo2Label
			//
			this.ConsultMemo2Label.Location = new System.Drawing.Point(6, 238);
			this.ConsultMemo2Label.Size = new System.Drawing.Size(120, 23);
			this.ConsultMemo2Label.Name = "ConsultMemo2Label";
			this.ConsultMemo2Label.Text = "";
			this.ConsultMemo2Label.TabIndex = 127;
			//
			// Anamnesia1Label
			//
			this.Anamnesia1Label.Location = new System.Drawing.Point(132, 238);
			this.Anamnesia1Label.Size = new System.Drawing.Size(120, 23);
			this.Anamnesia1Label.Name = "Anamnesia1Label";
			this.Anamnesia1Label.Text = "";
			this.Anamnesia1Label.TabIndex = 128;
			//
			// Anamnesia2Label
			//
			this.Anamnesia2Label.Location = new System.Drawing.Point(258, 238);
			this.Anamnesia2Label.Size = new System.Drawing.Size(120, 23);
			this.Anamnesia2Label.Name = "Anamnesia2Label";
			this.Anamnesia2Label.Text = "";
			this.Anamnesia2Label.TabIndex = 129;
			//
			// Anamnesia3Label
			//
			this.Anamnesia3Label.Location = new System.Drawing.Point(384, 238);
			this.Anamnesia3Label.Size = new System.Drawing.Size(120, 23);
			this.Anamnesia3Label.Name = "Anamnesia3Label";
			this.Anamnesia3Label.Text = "";
			this.Anamnesia3Label.TabIndex = 130;
			//
			// BenResultLabel
			//
			this.BenResultLabel.Location = new System.Drawing.Point(6, 267);
			this.BenResultLabel.Size = new System.Drawing.Size(120, 23);
			this.BenResultLabel.Name = "BenResultLabel";
			this.BenResultLabel.Text = "";
			this.BenResultLabel.TabIndex = 131;
			//
			// BenDateLabel
			//
			this.BenDateLabel.Location = new System.Drawing.Point(132, 267);
			this.BenDateLabel.Size = new System.Drawing.Size(120, 23);
			this.BenDateLabel.Name = "BenDateLabel";
			this.BenDateLabel.Text = "";
			this.BenDateLabel.TabIndex = 132;
			//
			// BenCapLabel
			//
			this.BenCapLabel.Location = new System.Drawing.Point(258, 267);
			this.BenCapLabel.Size = new System.Drawing.Size(120, 23);
			this.BenCapLabel.Name = "BenCapLabel";
			this.BenCapLabel.Text = "";
			this.BenCapLabel.TabIndex = 133;
			//
			// SalesHistoryPetAllRadio
			//
			this.SalesHistoryPetAllRadio.Location = new System.Drawing.Point(238, 6);
			this.SalesHistoryPetAllRadio.Size = new System.Drawing.Size(120, 23);
			this.SalesHistoryPetAllRadio.Name = "SalesHistoryPetAllRadio";
			this.SalesHistoryPetAllRadio.Text = "全て";
			this.SalesHistoryPetAllRadio.UseVisualStyleBackColor = true;
			this.SalesHistoryPetAllRadio.TabIndex = 134;
			//
			// SalesHistoryPetSelectedRadio
			//
			this.SalesHistoryPetSelectedRadio.Location = new System.Drawing.Point(364, 6);
			this.SalesHistoryPetSelectedRadio.Size = new System.Drawing.Size(120, 23);
			this.SalesHistoryPetSelectedRadio.Name = "SalesHistoryPetSelectedRadio";
			this.SalesHistoryPetSelectedRadio.Text = "選択中のペット";
			this.SalesHistoryPetSelectedRadio.UseVisualStyleBackColor = true;
			this.SalesHistoryPetSelectedRadio.TabIndex = 135;
			//
			// SalesDetailGrid
			//
			this.SalesDetailGrid.Location = new System.Drawing.Point(6, 6);
			this.SalesDetailGrid.Size = new System.Drawing.Size(400, 200);
			this.SalesDetailGrid.Name = "SalesDetailGrid";
			this.SalesDetailGrid.TabIndex = 136;
			//
			// SalesGrid
			//
			this.SalesGrid.Location = new System.Drawing.Point(6, 42);
			this.SalesGrid.Size = new System.Drawing.Size(400, 200);
			this.SalesGrid.Name = "SalesGrid";
			this.SalesGrid.TabIndex = 137;
			//
			// CopySpecDetailButton
			//
			this.CopySpecDetailButton.Location = new System.Drawing.Point(6, 248);
			this.CopySpecDetailButton.Size = new System.Drawing.Size(100, 30);
			this.CopySpecDetailButton.Name = "CopySpecDetailButton";
			this.CopySpecDetailButton.Text = "明細コピー";
			this.CopySpecDetailButton.UseVisualStyleBackColor = true;
			this.CopySpecDetailButton.TabIndex = 138;
			//
			// Label5Caption
			//
			this.Label5Caption.Location = new System.Drawing.Point(384, 267);
			this.Label5Caption.Size = new System.Drawing.Size(120, 23);
			this.Label5Caption.Name = "Label5Caption";
			this.Label5Caption.Text = "";
			this.Label5Caption.TabIndex = 139;
			//
			// TitleLabel
			//
			this.TitleLabel.Location = new System.Drawing.Point(258, 6);
			this.TitleLabel.Size = new System.Drawing.Size(120, 23);
			this.TitleLabel.Name = "TitleLabel";
			this.TitleLabel.Text = "";
			this.TitleLabel.TabIndex = 140;
			//
			// SearchTextBox
			//
			this.SearchTextBox.Location = new System.Drawing.Point(384, 6);
			this.SearchTextBox.Size = new System.Drawing.Size(120, 23);
			this.SearchTextBox.Name = "SearchTextBox";
			this.SearchTextBox.TabIndex = 141;
			//
			// SearchButton
			//
			this.SearchButton.Location = new System.Drawing.Point(510, 6);
			this.SearchButton.Size = new System.Drawing.Size(100, 30);
			this.SearchButton.Name = "SearchButton";
			this.SearchButton.Text = "検索";
			this.SearchButton.UseVisualStyleBackColor = true;
			this.SearchButton.TabIndex = 142;
			//
			// SearchLeftTabButton
			//
			this.SearchLeftTabButton.Location = new System.Drawing.Point(616, 6);
			this.SearchLeftTabButton.Size = new System.Drawing.Size(100, 30);
			this.SearchLeftTabButton.Name = "SearchLeftTabButton";
			this.SearchLeftTabButton.Text = "検索";
			this.SearchLeftTabButton.UseVisualStyleBackColor = true;
			this.SearchLeftTabButton.TabIndex = 143;
			//
			// CustTopButton
			//
			this.CustTopButton.Location = new System.Drawing.Point(722, 6);
			this.CustTopButton.Size = new System.Drawing.Size(100, 30);
			this.CustTopButton.Name = "CustTopButton";
			this.CustTopButton.Text = "|◀";
			this.CustTopButton.UseVisualStyleBackColor = true;
			this.CustTopButton.TabIndex = 144;
			//
			// CustPrevButton
			//
			this.CustPrevButton.Location = new System.Drawing.Point(828, 6);
			this.CustPrevButton.Size = new System.Drawing.Size(100, 30);
			this.CustPrevButton.Name = "CustPrevButton";
			this.CustPrevButton.Text = "◀";
			this.CustPrevButton.UseVisualStyleBackColor = true;
			this.CustPrevButton.TabIndex = 145;
			//
			// CustNextButton
			//
			this.CustNextButton.Location = new System.Drawing.Point(934, 6);
			this.CustNextButton.Size = new System.Drawing.Size(100, 30);
			this.CustNextButton.Name = "CustNextButton";
			this.CustNextButton.Text = "▶";
			this.CustNextButton.UseVisualStyleBackColor = true;
			this.CustNextButton.TabIndex = 146;
			//
			// CustBottomButton
			//
			this.CustBottomButton.Location = new System.Drawing.Point(1040, 6);
			this.CustBottomButton.Size = new System.Drawing.Size(100, 30);
			this.CustBottomButton.Name = "CustBottomButton";
			this.CustBottomButton.Text = "▶|";
			this.CustBottomButton.UseVisualStyleBackColor = true;
			this.CustBottomButton.TabIndex = 147;
			//
			// CustCountLabel
			//
			this.CustCountLabel.Location = new System.Drawing.Point(6, 42);
			this.CustCountLabel.Size = new System.Drawing.Size(120, 23);
			this.CustCountLabel.Name = "CustCountLabel";
			this.CustCountLabel.Text = "";
			this.CustCountLabel.TabIndex = 148;
			//
			// WarnNoneCustNoLabel
			//
			this.WarnNoneCustNoLabel.Location = new System.Drawing.Point(132, 42);
			this.WarnNoneCustNoLabel.Size = new System.Drawing.Size(120, 23);
			this.WarnNoneCustNoLabel.Name = "WarnNoneCustNoLabel";
			this.WarnNoneCustNoLabel.Text = "";
			this.WarnNoneCustNoLabel.TabIndex = 149;
			//
			// ErrorLabel
			//
			this.ErrorLabel.Location = new System.Drawing.Point(258, 42);
			this.ErrorLabel.Size = new System.Drawing.Size(120, 23);
			this.ErrorLabel.Name = "ErrorLabel";
			this.ErrorLabel.Text = "";
			this.ErrorLabel.TabIndex = 150;
			//
			// HospButton
			//
			this.HospButton.Location = new System.Drawing.Point(384, 42);
			this.HospButton.Size = new System.Drawing.Size(100, 30);
			this.HospButton.Name = "HospButton";
			this.HospButton.Text = "入院";
			this.HospButton.UseVisualStyleBackColor = true;
			this.HospButton.TabIndex = 151;
			//
			// ReserveRegisterButton
			//
			this.ReserveRegisterButton.Location = new System.Drawing.Point(490, 42);
			this.ReserveRegisterButton.Size = new System.Drawing.Size(100, 30);
			this.ReserveRegisterButton.Name = "ReserveRegisterButton";
			this.ReserveRegisterButton.Text = "予約";
			this.ReserveRegisterButton.UseVisualStyleBackColor = true;
			this.ReserveRegisterButton.TabIndex = 152;
			//
			// RewriteCardButton
			//
			this.RewriteCardButton.Location = new System.Drawing.Point(596, 42);
			this.RewriteCardButton.Size = new System.Drawing.Size(100, 30);
			this.RewriteCardButton.Name = "RewriteCardButton";
			this.RewriteCardButton.Text = "カード印刷";
			this.RewriteCardButton.UseVisualStyleBackColor = true;
			this.RewriteCardButton.TabIndex = 153;
			//
			// CarestreamButton
			//
			this.CarestreamButton.Location = new System.Drawing.Point(702, 42);
			this.CarestreamButton.Size = new System.Drawing.Size(100, 30);
			this.CarestreamButton.Name = "CarestreamButton";
			this.CarestreamButton.Text = "画像";
			this.CarestreamButton.UseVisualStyleBackColor = true;
			this.CarestreamButton.TabIndex = 154;
			//
			// DummyButton
			//
			this.DummyButton.Location = new System.Drawing.Point(808, 42);
			this.DummyButton.Size = new System.Drawing.Size(100, 30);
			this.DummyButton.Name = "DummyButton";
			this.DummyButton.Text = "";
			this.DummyButton.UseVisualStyleBackColor = true;
			this.DummyButton.TabIndex = 155;
			//
			// CustDataPanel
			//
			this.CustDataPanel.Controls.Add(this.MailLabel);
			this.CustDataPanel.Controls.Add(this.AddressPanel);
			this.CustDataPanel.Controls.Add(this.CustNamePanel);
			this.CustDataPanel.Controls.Add(this.Label81Caption);
			this.CustDataPanel.Controls.Add(this.Dm2TitleLabel);
			this.CustDataPanel.Controls.Add(this.Dm1TitleLabel);
			this.CustDataPanel.Controls.Add(this.CustDelMovButton);
			this.CustDataPanel.Controls.Add(this.CustEditButton);
			this.CustDataPanel.Controls.Add(this.CustNewButton);
			this.CustDataPanel.Controls.Add(this.Label97Caption);
			this.CustDataPanel.Controls.Add(this.Label98Caption);
			this.CustDataPanel.Controls.Add(this.CustMemoPanel);
			this.CustDataPanel.Controls.Add(this.TelPanel);
			this.CustDataPanel.Controls.Add(this.TypeCustLabel);
			this.CustDataPanel.Controls.Add(this.CustDm2Label);
			this.CustDataPanel.Controls.Add(this.CustDm1Label);
			this.CustDataPanel.Controls.Add(this.LastVisitPanel);
			this.CustDataPanel.Controls.Add(this.Label9Caption);
			this.CustDataPanel.Controls.Add(this.AccrualsPanel);
			this.CustDataPanel.Controls.Add(this.Label16Caption);
			this.CustDataPanel.Controls.Add(this.CustomerNoLabel);
			this.CustDataPanel.Controls.Add(this.UserDate1Panel);
			this.CustDataPanel.Controls.Add(this.CustomerNoTextBox);
			this.CustDataPanel.Location = new System.Drawing.Point(6, 78);
			this.CustDataPanel.Size = new System.Drawing.Size(582, 500);
			this.CustDataPanel.Name = "CustDataPanel";
			this.CustDataPanel.TabIndex = 156;
			//
			// FaceImagePanel
			//
			this.FaceImagePanel.Controls.Add(this.FaceImageNextButton);
			this.FaceImagePanel.Controls.Add(this.FaceImagePrevButton);
			this.FaceImagePanel.Location = new System.Drawing.Point(594, 78);
			this.FaceImagePanel.Size = new System.Drawing.Size(224, 48);
			this.FaceImagePanel.Name = "FaceImagePanel";
			this.FaceImagePanel.TabIndex = 157;
			//
			// DelFaceImageButton
			//
			this.DelFaceImageButton.Location = new System.Drawing.Point(824, 78);
			this.DelFaceImageButton.Size = new System.Drawing.Size(100, 30);
			this.DelFaceImageButton.Name = "DelFaceImageButton";
			this.DelFaceImageButton.Text = "削除";
			this.DelFaceImageButton.UseVisualStyleBackColor = true;
			this.DelFaceImageButton.TabIndex = 158;
			//
			// ShootDateLabel
			//
			this.ShootDateLabel.Location = new System.Drawing.Point(930, 78);
			this.ShootDateLabel.Size = new System.Drawing.Size(120, 23);
			this.ShootDateLabel.Name = "ShootDateLabel";
			this.ShootDateLabel.Text = "";
			this.ShootDateLabel.TabIndex = 159;
			//
			// RegistDateLabel
			//
			this.RegistDateLabel.Location = new System.Drawing.Point(1056, 78);
			this.RegistDateLabel.Size = new System.Drawing.Size(120, 23);
			this.RegistDateLabel.Name = "RegistDateLabel";
			this.RegistDateLabel.Text = "";
			this.RegistDateLabel.TabIndex = 160;
			//
			// MainPanel
			//
			this.MainPanel.Controls.Add(this.Label4Caption);
			this.MainPanel.Controls.Add(this.LabelEx7Caption);
			this.MainPanel.Controls.Add(this.Diagnosis1Label);
			this.MainPanel.Controls.Add(this.LabelEx6Caption);
			this.MainPanel.Controls.Add(this.LabelEx2Caption);
			this.MainPanel.Controls.Add(this.Diagnosis2Label);
			this.MainPanel.Controls.Add(this.LabelEx21Caption);
			this.MainPanel.Controls.Add(this.LabelEx14Caption);
			this.MainPanel.Controls.Add(this.VacChkNextDateLabel);
			this.MainPanel.Controls.Add(this.VacChkDateLabel);
			this.MainPanel.Controls.Add(this.VacChkNameLabel);
			this.MainPanel.Controls.Add(this.Vac1NameFrameLabel);
			this.MainPanel.Controls.Add(this.Vac2NameFrameLabel);
			this.MainPanel.Controls.Add(this.InsLimitDateLabel);
			this.MainPanel.Controls.Add(this.InsNoLabel);
			this.MainPanel.Controls.Add(this.Label64Caption);
			this.MainPanel.Controls.Add(this.InsNameLabel);
			this.MainPanel.Controls.Add(this.HospLabel);
			this.MainPanel.Controls.Add(this.NyoResultLabel);
			this.MainPanel.Controls.Add(this.NyoDateLabel);
			this.MainPanel.Controls.Add(this.NyoCapLabel);
			this.MainPanel.Controls.Add(this.OutorderResultLabel);
			this.MainPanel.Controls.Add(this.OutorderDateLabel);
			this.MainPanel.Controls.Add(this.LabelEx1Caption);
			this.MainPanel.Controls.Add(this.ConsultDate1Label);
			this.MainPanel.Controls.Add(this.Attending1Label);
			this.MainPanel.Controls.Add(this.ConsultDate3Label);
			this.MainPanel.Controls.Add(this.Attending3Label);
			this.MainPanel.Controls.Add(this.ConsultDate2Label);
			this.MainPanel.Controls.Add(this.Attending2Label);
			this.MainPanel.Controls.Add(this.ConsultMemo3Label);
			this.MainPanel.Controls.Add(this.ConsultMemo1Label);
			this.MainPanel.Controls.Add(this.ConsultMemo2Label);
			this.MainPanel.Controls.Add(this.Anamnesia1Label);
			this.MainPanel.Controls.Add(this.Anamnesia2Label);
			this.MainPanel.Controls.Add(this.Anamnesia3Label);
			this.MainPanel.Controls.Add(this.BenResultLabel);
			this.MainPanel.Controls.Add(this.BenDateLabel);
			this.MainPanel.Controls.Add(this.BenCapLabel);
			this.MainPanel.Controls.Add(this.Label5Caption);
			this.MainPanel.Location = new System.Drawing.Point(6, 584);
			this.MainPanel.Size = new System.Drawing.Size(516, 302);
			this.MainPanel.Name = "MainPanel";
			this.MainPanel.TabIndex = 161;
			//
			// PetListPanel
			//
			this.PetListPanel.Controls.Add(this.PetCountLabel);
			this.PetListPanel.Controls.Add(this.NoneAlivePetLabel);
			this.PetListPanel.Controls.Add(this.PetListGrid);
			this.PetListPanel.Controls.Add(this.DispDeadCheckBox);
			this.PetListPanel.Location = new System.Drawing.Point(528, 584);
			this.PetListPanel.Size = new System.Drawing.Size(544, 247);
			this.PetListPanel.Name = "PetListPanel";
			this.PetListPanel.TabIndex = 162;
			//
			// DockingTab
			//
			this.DockingTab.Controls.Add(this.DockingTabPage1);
			this.DockingTab.Controls.Add(this.DockingTabPage3);
			this.DockingTab.Controls.Add(this.DockingTabPage2);
			this.DockingTab.Location = new System.Drawing.Point(6, 892);
			this.DockingTab.Size = new System.Drawing.Size(600, 566);
			this.DockingTab.Name = "DockingTab";
			this.DockingTab.TabIndex = 163;
			//
			// StatusGroupBox
			//
			this.StatusGroupBox.Controls.Add(this.Label1Caption);
			this.StatusGroupBox.Controls.Add(this.Label2Caption);
			this.StatusGroupBox.Controls.Add(this.StatusPanel);
			this.StatusGroupBox.Location = new System.Drawing.Point(612, 892);
			this.StatusGroupBox.Size = new System.Drawing.Size(534, 139);
			this.StatusGroupBox.Name = "StatusGroupBox";
			this.StatusGroupBox.Text = "状態";
			this.StatusGroupBox.TabIndex = 164;
			//
			// TabooPanel
			//
			this.TabooPanel.Controls.Add(this.TabooLabel);
			this.TabooPanel.Controls.Add(this.TitleTabooLabel);
			this.TabooPanel.Controls.Add(this.TabooInfoLabel);
			this.TabooPanel.Location = new System.Drawing.Point(6, 1440);
			this.TabooPanel.Size = new System.Drawing.Size(390, 41);
			this.TabooPanel.Name = "TabooPanel";
			this.TabooPanel.TabIndex = 165;
			//
			// FormCustInfo
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.ClientSize = new System.Drawing.Size(1188, 720);
			this.AutoScroll = true;
			this.Controls.Add(this.TitleLabel);
			this.Controls.Add(this.SearchTextBox);
			this.Controls.Add(this.SearchButton);
			this.Controls.Add(this.SearchLeftTabButton);
			this.Controls.Add(this.CustTopButton);
			this.Controls.Add(this.CustPrevButton);
			this.Controls.Add(this.CustNextButton);
			this.Controls.Add(this.CustBottomButton);
			this.Controls.Add(this.CustCountLabel);
			this.Controls.Add(this.WarnNoneCustNoLabel);
			this.Controls.Add(this.ErrorLabel);
			this.Controls.Add(this.HospButton);
			this.Controls.Add(this.ReserveRegisterButton);
			this.Controls.Add(this.RewriteCardButton);
			this.Controls.Add(this.CarestreamButton);
			this.Controls.Add(this.DummyButton);
			this.Controls.Add(this.CustDataPanel);
			this.Controls.Add(this.FaceImagePanel);
			this.Controls.Add(this.DelFaceImageButton);
			this.Controls.Add(this.ShootDateLabel);
			this.Controls.Add(this.RegistDateLabel);
			this.Controls.Add(this.MainPanel);
			this.Controls.Add(this.PetListPanel);
			this.Controls.Add(this.DockingTab);
			this.Controls.Add(this.StatusGroupBox);
			this.Controls.Add(this.TabooPanel);
			this.Name = "FormCustInfo";
			this.Text = "顧客情報";
			this.ExtraPanel2.ResumeLayout(false);
			this.ExtraPanel7.ResumeLayout(false);
			this.ExtraPanel8.ResumeLayout(false);
			this.ExtraPanel6.ResumeLayout(false);
			this.SalesDetailPanel.ResumeLayout(false);
			this.SalesHistoryPanel.ResumeLayout(false);
			this.StatusPanel.ResumeLayout(false);
			this.ExtraPanel1.ResumeLayout(false);
			this.ExtraPanel3.ResumeLayout(false);
			this.AccountPanel.ResumeLayout(false);
			this.AddressPanel.ResumeLayout(false);
			this.CustNamePanel.ResumeLayout(false);
			this.CustMemoPanel.ResumeLayout(false);
			this.TelPanel.ResumeLayout(false);
			this.LastVisitPanel.ResumeLayout(false);
			this.AccrualsPanel.ResumeLayout(false);
			this.UserDate1Panel.ResumeLayout(false);
			this.CustDataPanel.ResumeLayout(false);
			this.FaceImagePanel.ResumeLayout(false);
			this.MainPanel.ResumeLayout(false);
			this.PetListPanel.ResumeLayout(false);
			this.StatusGroupBox.ResumeLayout(false);
			this.TabooPanel.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Load sets up the tooltips, registers the red amount styles, and shapes PetListGrid as
		/// one header row plus three columns, one of them fixed. Column 1 holds each pet's aao and
		/// column 2 its c.
		/// </summary>
		private void FormCustInfo_Load(object sender, EventArgs e)
		{
			SetToolTip_CustSearch();
			SetToolTip_HeaderSza();
			CreateToolTips();
			SpecGrid.Styles.Add(_amountSpecStyle).ForeColor = Color.Red;
			SalesGrid.Styles.Add(_amountSalesStyle).ForeColor = Color.Red;
			PetListGrid.Cols.Count = 3;
			PetListGrid.Cols.Fixed = 1;
			PetListGrid.Rows.Count = 1;
			PetListGrid.Rows.Fixed = 1;
			// The same key names the column that FilterGridByPet looks up in SpecGrid and
			// SalesGrid, whose column names come from the data tables.
			PetListGrid.Cols[1].Name = (string)global::g.kk.yiw();
			PetListGrid.Cols[1].Width = 90;
			PetListGrid.Cols[2].Width = 180;
			PetListGrid.AllowEditing = false;
			// Stays hidden until CustomerNoLabel is clicked.
			CustomerNoTextBox.Visible = false;
		}

		// 表示されたとき：他画面から指定された顧客・ペットを表示する
		private void FormCustInfo_VisibleChanged(object sender, EventArgs e)
		{
			// Hiding the form triggers no reload.
			if (!Visible)
			{
				return;
			}
			// A one-shot request: the flag is cleared, and CustRegistTimer opens the new-customer
			// dialog shortly after the form has become visible.
			if (is_cust_new)
			{
				is_cust_new = false;
				CustRegistTimer.Enabled = true;
				return;
			}
			// Priority order: this form's m_karte_no_selected, then MDIParentStart.m_karte_no,
			// then MDIParentStart.m_cust_no_selected. Only the first is cleared here, so the
			// MDIParentStart values still apply the next time the form is shown.
			string karteNo = m_karte_no_selected;
			if (string.IsNullOrEmpty(karteNo))
			{
				karteNo = global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no;
			}
			m_karte_no_selected = "";
			if (!string.IsNullOrEmpty(karteNo))
			{
				ShowCustomerByKarteNo(karteNo);
			}
			else if (!string.IsNullOrEmpty(global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected))
			{
				SetCustDetail(global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected);
				SetPetsDetail(global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected);
			}
		}

		/// <summary>
		/// カルテ番号の顧客を表示し、そのペットを選択する
		/// </summary>
		internal void ShowCustomerByKarteNo(string karte_no)
		{
			if (string.IsNullOrEmpty(karte_no))
			{
				return;
			}
			// The text before the first '-' is the customer number. For example, "123-2" loads
			// customer "123" and then selects the pet whose aao is "123-2". Without a '-', the
			// whole string is used as the customer number.
			ShowCustomerAndSelectPet(karte_no.Split('-')[0], karte_no);
		}

		// 顧客を表示して、カルテ番号のペットを選択する
		private void ShowCustomerAndSelectPet(string customer_no, string karte_no)
		{
			SetCustDetail(customer_no);
			SetPetsDetail(customer_no);
			// Linear search that stops at the first match; with no match, the first pet that
			// SetPetsDetail selected stays selected.
			for (int i = 0; i < _pets.Count; i++)
			{
				if (Operators.CompareString(_pets[i].aao, karte_no, false) == 0)
				{
					SelectPet(i);
					break;
				}
			}
		}

		/// <summary>
		/// 顧客情報の表示（顧客番号）
		/// </summary>
		private void SetCustDetail(string customer_no)
		{
			// An empty number or a failed load returns at once, leaving the previous customer's
			// labels and grids on screen.
			if (string.IsNullOrEmpty(customer_no) || !LoadCustomerData(customer_no))
			{
				return;
			}
			// Published so other screens, and later VisibleChanged calls, know which customer is
			// shown.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected = _customer.mf;
			CustomerNoLabel.Text = _customer.mf;
			// The two name parts are joined with a full-width space, then fitted to the label by
			// FitTextToLabel.
			CustNameLabel.Text = FitTextToLabel(_customer.x + "　" + _customer.mh, CustNameLabel);
			CustNameKanaLabel.Text = _customer.g + " " + _customer.c;
			PostcodeLabel.Text = _customer.b;
			Address1Label.Text = _customer.Q;
			Address2Label.Text = _customer.mi;
			Tel1Label.Text = _customer.F;
			WarnNoneCustNoLabel.Visible = false;
			CustEditButton.Enabled = true;
			CustDelMovButton.Enabled = true;
			// ShowSalesHistory filters on _customer.w, so it must run after LoadCustomerData has
			// filled _customer.
			ShowSpecList(customer_no);
			ShowSalesHistory();
		}

		// 売上履歴（表示中の顧客の売上）
		private void ShowSalesHistory()
		{
			// A fresh table on each call keeps rows of the previous customer out of the grid.
			nrh = new DataTable();
			try
			{
				// The customer ID goes in as the @cust_id parameter, not into the SQL text.
				using (SqlDataAdapter adapter = new SqlDataAdapter((string)global::g.kk.ypv() + global::w.ac.TBL_SALES + (string)global::g.kk.aaqf() + "@cust_id" + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1))
				{
					adapter.SelectCommand.Parameters.AddWithValue("@cust_id", _customer.w);
					adapter.Fill(nrh);
				}
			}
			catch (Exception ex)
			{
				// Any failure leaves nrh empty, so SalesGrid shows only its header; the error is
				// not reported to the user.
				ProjectData.SetProjectError(ex);
				nrh = new DataTable();
				ProjectData.ClearProjectError();
			}
			FillGrid(SalesGrid, nrh);
		}

		// 会計の明細一覧（未精算の明細、LoadSpecTable が読む）
		private void ShowSpecList(string customer_no)
		{
			try
			{
				LoadSpecTable(customer_no);
				// nrg is only replaced once LoadSpecTable has returned without throwing.
				nrg = _specTable;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				nrg = new DataTable();
				ProjectData.ClearProjectError();
			}
			FillGrid(SpecGrid, nrg);
		}

		// 表の内容を列名ごと表に入れる
		private static void FillGrid(C1FlexGrid grid, DataTable table)
		{
			// Data rows are dropped and the column count becomes fixed columns plus table columns.
			// For example, 1 fixed column and a 4-column table give 5 grid columns, with data in
			// columns 1 to 4. Each grid column takes the table column's name, and also shows it as
			// header text when row 0 is fixed. An empty table leaves only the header.
			grid.Rows.Count = grid.Rows.Fixed;
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count;
			for (int col = 0; col < table.Columns.Count; col++)
			{
				grid.Cols[grid.Cols.Fixed + col].Name = table.Columns[col].ColumnName;
				if (grid.Rows.Fixed > 0)
				{
					grid[0, grid.Cols.Fixed + col] = table.Columns[col].ColumnName;
				}
			}
			foreach (DataRow data in table.Rows)
			{
				// Rows are appended one at a time; grid data row k holds table row k.
				int row = grid.Rows.Count;
				grid.Rows.Count = row + 1;
				for (int col = 0; col < table.Columns.Count; col++)
				{
					grid[row, grid.Cols.Fixed + col] = data[col];
				}
			}
		}

		/// <summary>
		/// ペット一覧の表示（顧客番号）
		/// </summary>
		private void SetPetsDetail(string customer_no)
		{
			// _pets is emptied first; the grid below shows whatever _pets holds after LoadPetList,
			// which is passed the dead-pet check box state.
			_pets.Clear();
			LoadPetList(customer_no, DispDeadCheckBox.Checked);
			PetListGrid.Rows.Count = PetListGrid.Rows.Fixed;
			foreach (w.PetRecord pet in _pets)
			{
				int row = PetListGrid.Rows.Count;
				PetListGrid.Rows.Count = row + 1;
				PetListGrid[row, 1] = pet.aao;
				PetListGrid[row, 2] = pet.c;
			}
			PetCountLabel.Text = Conversions.ToString(_pets.Count);
			// Shown only when the list is empty.
			NoneAlivePetLabel.Visible = _pets.Count == 0;
			if (_pets.Count > 0)
			{
				SelectPet(0);
			}
			else
			{
				// An empty record, not null, so later reads of _selectedPet still work.
				_selectedPet = new w.PetRecord();
			}
		}

		// ペットを選択する（_pets の番号）
		private void SelectPet(int index)
		{
			// index must be valid in _pets, or this throws. The grid is moved only when its row
			// exists and is not already current; the AfterSelChange that Select raises then finds
			// _selectedPet equal to the row's pet and does not select again.
			_selectedPet = _pets[index];
			int row = index + PetListGrid.Rows.Fixed;
			if (row < PetListGrid.Rows.Count && PetListGrid.Row != row)
			{
				PetListGrid.Select(row, PetListGrid.Cols.Fixed);
			}
			// A null abc shows as blank.
			TabooLabel.Text = _selectedPet.abc ?? "";
		}

		/// <summary>
		/// selectFirst is ignored: the first pet is selected whenever there are any.
		/// </summary>
		private void SetPetsDetail(string customer_no, bool selectFirst)
		{
			SetPetsDetail(customer_no);
		}

		// 顧客の表示を空にする
		private void mLblSearchCusts_Click_1()
		{
			// Clears the shown customer, pets and header labels; SpecGrid and SalesGrid keep their
			// rows.
			_customer = new w.CustomerRecord();
			_pets.Clear();
			_selectedPet = new w.PetRecord();
			PetListGrid.Rows.Count = PetListGrid.Rows.Fixed;
			CustomerNoLabel.Text = "";
			CustNameLabel.Text = "";
			CustNameKanaLabel.Text = "";
			PostcodeLabel.Text = "";
			Address1Label.Text = "";
			Address2Label.Text = "";
			Tel1Label.Text = "";
		}

		// 顧客詳細のボタンを使えなくする（顧客がいないとき）
		private void HideAllButtonsCustDetail()
		{
			// The edit, delete/move and reserve buttons are usable only while a customer number is
			// shown; the warning label shows otherwise.
			bool hasCustomer = !string.IsNullOrEmpty(_customer.mf);
			CustEditButton.Enabled = hasCustomer;
			CustDelMovButton.Enabled = hasCustomer;
			ReserveRegisterButton.Enabled = hasCustomer;
			WarnNoneCustNoLabel.Visible = !hasCustomer;
		}

		// 開いている顧客・ペットの画面を閉じる
		private void HideForm()
		{
			// Null or hidden dialogs are skipped; Hide keeps the instances for reuse.
			foreach (Form dialog in new Form[] { frm_pet_add, frm_pet_edit, frm_pet_exclude_move, frm_cust_petsplit })
			{
				if (dialog != null && dialog.Visible)
				{
					dialog.Hide();
				}
			}
		}

		private void wxz()
		{
			HideForm();
		}

		private void wwu()
		{
			HideForm();
		}

		/// <summary>
		/// The display is cleared first so that HideAllButtonsCustDetail sees the reset _customer
		/// and disables the buttons.
		/// </summary>
		private void wwv()
		{
			mLblSearchCusts_Click_1();
			HideAllButtonsCustDetail();
		}

		// 画面の切り替え（MDIParentStart.mode の画面を表に出す）
		private void MDIParentStart_Client_SizeChanged(object sender, EventArgs e)
		{
			// The mode set in MDIParentStart before this call decides which screen comes forward;
			// nothing happens without subscribers.
			FormHiding?.Invoke(this, EventArgs.Empty);
		}

		private void zR(object sender, EventArgs e)
		{
			MDIParentStart_Client_SizeChanged(sender, e);
		}

		/// <summary>
		/// 顧客の検索（番号が顧客にあればその顧客、なければ検索画面へ）
		/// </summary>
		private void SearchCusts()
		{
			// Full-width characters are narrowed, so "１２３" becomes "123". An exact existing number
			// is shown here; anything else, including empty text, opens the search screen.
			string word = Strings.StrConv(SearchTextBox.Text.Trim(), VbStrConv.Narrow, 0);
			if (word.Length > 0 && global::w.EtcFunction.ExistsCustNo(word))
			{
				SetCustDetail(word);
				SetPetsDetail(word);
				return;
			}
			HideForm();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SEARCH;
			zR(this, EventArgs.Empty);
		}

		// 顧客の最新状態の確認：データベースの行が表示したときから変わっていなければ true
		private bool CheckCustsIfNotExistsDB(w.CustomerRecord cs)
		{
			// Reads one column of the customer row and compares it as a string with cs.E. A
			// missing row gives false and a DBNull value compares as "". The connection is closed
			// by the using block.
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand command = connection.CreateCommand();
				command.CommandText = "SELECT " + global::g.kk.aatn() + " FROM " + global::w.ac.TBL_CUSTDATA + " WHERE " + global::g.kk.aauf() + " = @mf";
				command.Parameters.AddWithValue("@mf", (object)cs.mf ?? "");
				connection.Open();
				object updated = command.ExecuteScalar();
				if (updated == null)
				{
					return false;
				}
				return Operators.CompareString(Information.IsDBNull(updated) ? "" : updated.ToString(), cs.E ?? "", false) == 0;
			}
		}

		private string MakeCmdUpdateCustsInfo(w.CustomerRecord ds)
		{
			return BuildCustomerUpdateSql(ds);
		}

		// 顧客番号が無くなったとき：その番号以前で最も近い顧客の番号
		private string SetCustNo_OlderSameOrNewOne(string customer_no)
		{
			return FindPrecedingCustNo(customer_no);
		}

		// 顧客の変更を関連テーブル（ペット・画像・会計）に反映する
		private void UpdateCustRelatedTables(w.CustomerRecord cs)
		{
			UpdateCustomerReferences(cs);
		}

		// 明細書の出力ファイル名（顧客番号と名前）
		private void SetReportFileName(w.CustomerRecord cs)
		{
			// For example, customer number "105" gives "105_" followed by x and mh joined with no
			// separator.
			nrw = cs.mf + "_" + cs.x + cs.mh;
		}

		// 編集ログ
		private void SetCustDetailEditLog(int custId)
		{
			global::w.EtcFunction.WriteLog("顧客情報を編集しました。顧客ID:" + Conversions.ToString(custId));
		}

		private void SetPetDetailEditLog(int petId)
		{
			global::w.EtcFunction.WriteLog("ペット情報を編集しました。ペットID:" + Conversions.ToString(petId));
		}

		// 顔写真の保存先（サーバの画像フォルダ）を用意する
		private void SaveImageToServer(string karteNo)
		{
			// Only makes sure the image folder exists; CreateDirectory does nothing when the
			// folder is already there.
			Directory.CreateDirectory(global::w.ac.PATH_DATA_IMAGE_DIR);
		}

		// ペット一覧の行を点滅させる
		private void FlashLine(int petId, int times)
		{
			// Only the first pet with a matching ID flashes. times * 2 toggles bring the row back
			// to its starting state; for example, times 3 gives 6 toggles with a 150 ms pause
			// after each, about 0.9 s in all. The final assignment makes sure the row ends
			// visible.
			for (int i = 0; i < _pets.Count; i++)
			{
				if (_pets[i].w == petId)
				{
					int row = i + PetListGrid.Rows.Fixed;
					for (int n = 0; n < times * 2; n++)
					{
						PetListGrid.Rows[row].Visible = !PetListGrid.Rows[row].Visible;
						PetListGrid.Refresh();
						global::w.EtcFunction.Sleep(150L);
					}
					PetListGrid.Rows[row].Visible = true;
					break;
				}
			}
		}

		// 顧客一覧の件数
		private void RefreshCustList()
		{
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				connection.Open();
				SqlCommand command = connection.CreateCommand();
				command.CommandText = "SELECT COUNT(*) FROM " + global::w.ac.TBL_CUSTDATA;
				// Counts every row of the customer table.
				CustCountLabel.Text = Conversions.ToString(command.ExecuteScalar());
			}
		}

		// 顧客の除外：ペットごと除外して、前の顧客を表示する
		private void ReloadCustsAfterPetExclude(w.CustomerRecord cs, List<w.PetRecord> p)
		{
			// The customer is saved before the rest of the table is checked. When no customers
			// remain, the dialogs are closed, the screen is cleared and the home screen comes
			// forward; otherwise the nearest preceding customer is shown.
			this.SaveAsTypeAWithMonitored(cs, p);
			if (global::w.EtcFunction.IsCustEmpty())
			{
				wwu();
				wwv();
				global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
				zR(this, null);
				return;
			}
			string recent = FindPrecedingCustNo(cs.mf);
			SetCustDetail(recent);
			SetPetsDetail(recent);
		}

		private void SaveAsTypeAWithMonitored(w.CustomerRecord cs, List<w.PetRecord> p)
		{
			// Collects db_Monitored results for every pet into one list, duplicates kept.
			List<int> monitored = new List<int>();
			foreach (w.PetRecord pet in p)
			{
				monitored.AddRange(db_Monitored(pet.w));
			}
			SaveAsTypeA(cs, p, monitored);
		}

		// 顧客の移行：ペットを移行先の顧客番号に移して、移行先を表示する
		private void ReloadCustAfterPetMove(w.CustomerRecord cs, string newCustNo, List<w.PetRecord> p, bool removeImages)
		{
			// The target customer is shown only when the move succeeds; otherwise the screen stays
			// as it was.
			if (MovePetsToCustomer(cs, newCustNo, p, removeImages))
			{
				SetCustDetail(newCustNo);
				SetPetsDetail(newCustNo);
				global::EvviZo.My.MyProject.Forms.MDIParentStart.m_cust_no_selected = newCustNo;
			}
		}

		// ペットを別の顧客に移す
		private bool MovePetToCustomer(w.PetRecord pet, int customerId, string customerName, string karteNo)
		{
			// The clone is changed, not the passed pet. Its customer ID, the customer number taken
			// from karteNo before the first '-', the karte number, and a timestamp in o are set,
			// and the result is whatever UpdatePetData returns.
			w.PetRecord moved = pet.Clone();
			moved.aam = customerId;
			moved.aan = karteNo.Split('-')[0];
			moved.aao = karteNo;
			moved.o = DateAndTime.Now.ToString((string)global::g.kk.zfl());
			return UpdatePetData(moved);
		}

		// 登録した分割先の顧客のIDを読む
		private void ReadCustomerId(w.CustomerRecord cs)
		{
			// Writes the ID found for cs.mf back into cs.
			cs.w = GetCustomerId(cs.mf);
		}

		// ペットがこの顧客のものか（データベースで）
		private bool IsPetOfCustomer(int petId, int customerId)
		{
			// True when at least one pet row matches both IDs.
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand command = connection.CreateCommand();
				command.CommandText = "SELECT COUNT(*) FROM " + global::w.ac.TBL_PETDATA + " WHERE " + global::g.kk.yha() + " = @pet AND " + global::g.kk.abrv() + " = @cust";
				command.Parameters.AddWithValue("@pet", petId);
				command.Parameters.AddWithValue("@cust", customerId);
				connection.Open();
				return Conversions.ToInteger(command.ExecuteScalar()) > 0;
			}
		}

		// 外部ソフトの情報ファイルの内容
		private string ReadLinkInfoFile(string path, w.PetRecord pet)
		{
			// A missing or empty path gives "" instead of throwing.
			if (string.IsNullOrEmpty(path) || !File.Exists(path))
			{
				return "";
			}
			// The encoding is looked up by the name that g.kk.zzp() returns.
			return File.ReadAllText(path, System.Text.Encoding.GetEncoding((string)global::g.kk.zzp()));
		}

		// 外部ソフトの情報をペットの備考へ
		private void SetLinkInfoToPetNote(w.CustomerRecord target, w.PetRecord options, string info, string proname, string slipno)
		{
			// Trim drops only the outer spaces. For example, "A", "", "" gives "A", but "A", "",
			// "9" gives "A  9" with two spaces in the middle.
			options.U = Strings.Trim(info + " " + proname + " " + slipno);
		}

		// ペット一覧を読み直したペットの顔写真
		private void LoadPetFaceImage(ref w.PetRecord pet)
		{
			LoadFaceImageRows(ref pet);
		}

		// 明細書の印刷設定を使う
		private void UseSpecSheetSetting(w.SpecSheetSetting setting)
		{
			// Stores the reference, not a copy.
			_specSheetSetting = setting;
		}

		// 新規顧客・ペットの画面が閉じたとき
		private void E(object sender, FormClosingEventArgs e)
		{
			FormCustDetail_FormClosing1(sender, e);
		}

		private void __nd4735e3a265e16eee03f5971(object sender, FormClosingEventArgs e)
		{
			X(sender, e);
		}

		/// <summary>
		/// Reloading the pets after a pet dialog closes shows new or changed pets, and moves the
		/// selection back to the first pet.
		/// </summary>
		private void X(object sender, FormClosingEventArgs e)
		{
			SetPetsDetail(_customer.mf);
		}

		/// <summary>
		/// Same reload as X.
		/// </summary>
		private void N(object sender, FormClosingEventArgs e)
		{
			SetPetsDetail(_customer.mf);
		}

		private void A(object sender, FormClosingEventArgs e)
		{
			DialogPetExcludeMove_FormClosing(sender, e);
		}

		// ペット番号の変更（外部連携）
		private void OutputPetNoChange(int value)
		{
			OutputPepy(value);
		}

		// 会計の明細一覧を読み直す
		private void ReloadSpecList(string customer_no)
		{
			ShowSpecList(customer_no);
		}

		// カルテを開く
		private void tF(object sender, EventArgs e)
		{
			// The karte number is set in both places before zR, because the screen switch happens
			// inside zR and the history screen reads it there.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = _selectedPet.aao;
			global::w.EtcFunction.SetNextKarteNo(_selectedPet.aao);
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_CONSULTHISTORY;
			zR(sender, e);
		}

		// 予防・会計の確認（未登録のときは確認する）
		private bool s(object value)
		{
			// Returns true for any value.
			return true;
		}

		/// <summary>
		/// 会計画面に表示する明細（明細一覧の選択から）
		/// </summary>
		internal void ApplySpec(string spec)
		{
			// A pending karte number from another screen is dropped before the spec's own number
			// is shown.
			m_karte_no_selected = "";
			if (!string.IsNullOrEmpty(spec))
			{
				ShowCustomerByKarteNo(spec);
			}
		}

		// 顧客の新規登録
		private void CustNewButton_Click(object sender, EventArgs e)
		{
			// Open dialogs are closed and the license and customer-number checks must pass before
			// the modal dialog opens. After a successful registration, PetAddTimer opens pet
			// registration once this handler has returned.
			HideForm();
			if (!global::w.EtcFunction.CheckLicense(true) || !CheckCustNo())
			{
				return;
			}
			DialogCustRegisterEdit dialog = new DialogCustRegisterEdit();
			dialog.FormClosing += FormCustDetail_FormClosing;
			dialog.ShowDialog(this);
			if (dialog.is_registered)
			{
				SetPetsDetail(_customer.mf);
				PetAddTimer.Enabled = true;
			}
		}

		// 顧客の編集
		private void CustEditButton_Click(object sender, EventArgs e)
		{
			mLblPetEdit_Click(sender, e);
		}

		// 顧客の削除・移行
		private void CustDelMovButton_Click(object sender, EventArgs e)
		{
			mLblPetExclude_Click(sender, e);
		}

		// ホーム画面の「新規」：表示してから登録を始める
		private void CustRegistTimer_Tick(object sender, EventArgs e)
		{
			// Disabled first so the tick runs once.
			CustRegistTimer.Enabled = false;
			CustNewButton_Click(CustNewButton, EventArgs.Empty);
		}

		// 顧客を登録したら続けてペットを登録する
		private void PetAddTimer_Tick(object sender, EventArgs e)
		{
			// Disabled first so the tick runs once; the pet list is reloaded after the add dialog
			// so the new pet appears.
			PetAddTimer.Enabled = false;
			mLblPetAdd_Click();
			SetPetsDetail(_customer.mf);
		}

		// 顧客番号を直接入力する
		private void CustomerNoLabel_Click(object sender, EventArgs e)
		{
			// The overlay text box starts with the current number selected, so typing replaces it.
			CustomerNoTextBox.Text = CustomerNoLabel.Text;
			CustomerNoTextBox.Visible = true;
			CustomerNoTextBox.Focus();
			CustomerNoTextBox.SelectAll();
		}

		private void CustomerNoTextBox_KeyPress(object sender, KeyPressEventArgs e)
		{
			// Enter narrows the text, hides the box and loads the customer only if that number
			// exists; an unknown number leaves the current customer shown. Escape cancels. Handled
			// keeps both keys from reaching the text box.
			if (e.KeyChar == (char)Keys.Return)
			{
				e.Handled = true;
				string customer_no = Strings.StrConv(CustomerNoTextBox.Text.Trim(), VbStrConv.Narrow, 0);
				CustomerNoTextBox.Visible = false;
				if (customer_no.Length > 0 && global::w.EtcFunction.ExistsCustNo(customer_no))
				{
					SetCustDetail(customer_no);
					SetPetsDetail(customer_no);
				}
			}
			else if (e.KeyChar == (char)Keys.Escape)
			{
				e.Handled = true;
				CustomerNoTextBox.Visible = false;
			}
		}

		private void CustomerNoTextBox_Leave(object sender, EventArgs e)
		{
			// Leaving the box discards the typed number.
			CustomerNoTextBox.Visible = false;
		}

		// 顧客の移動（先頭・前・次・最後）
		private void CustTopButton_Click(object sender, EventArgs e)
		{
			// Top and Bottom take MIN and MAX over all numeric customer numbers; Prev takes the
			// MAX below the shown number and Next the MIN above it.
			ShowNeighbourCust("MIN", "", "");
		}

		private void CustPrevButton_Click(object sender, EventArgs e)
		{
			ShowNeighbourCust("MAX", "<", _customer.mf);
		}

		private void CustNextButton_Click(object sender, EventArgs e)
		{
			ShowNeighbourCust("MIN", ">", _customer.mf);
		}

		private void CustBottomButton_Click(object sender, EventArgs e)
		{
			ShowNeighbourCust("MAX", "", "");
		}

		// 顧客番号（数値）の順で、先頭・最後、または表示中の顧客の前後の顧客を表示する
		private void ShowNeighbourCust(string aggregate, string comparison, string customer_no)
		{
			// Casting to INT orders the numbers numerically, so "10" comes after "9"; TRY_CAST
			// leaves out customer numbers that are not numeric. For example, shown number "0012"
			// parses to 12, and Next finds the smallest number above 12.
			string column = "CAST(" + global::g.kk.aauf() + " AS INT)";
			string sql = "SELECT " + aggregate + "(" + column + ") FROM " + global::w.ac.TBL_CUSTDATA + " WHERE TRY_CAST(" + global::g.kk.aauf() + " AS INT) IS NOT NULL";
			int current;
			if (comparison.Length > 0)
			{
				// A shown number that is not numeric makes Prev and Next do nothing, with no
				// message.
				if (!int.TryParse(customer_no, out current))
				{
					return;
				}
				sql += " AND " + column + " " + comparison + " @no";
			}
			else
			{
				current = 0;
			}
			object found;
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand command = new SqlCommand(sql, connection);
				// Added in every case; the Top and Bottom queries do not reference @no.
				command.Parameters.AddWithValue("@no", current);
				connection.Open();
				found = command.ExecuteScalar();
			}
			// MIN or MAX over no rows returns NULL, which arrives as DBNull and shows the notice.
			if (found == null || Information.IsDBNull(found))
			{
				global::w.EtcFunction.ShowNotice((object)"これ以上、顧客はいません。");
				return;
			}
			string next = GetCustNoText(Conversions.ToInteger(found));
			SetCustDetail(next);
			SetPetsDetail(next);
		}

		// 顧客番号の表記（桁数の設定に合わせて0埋めされた番号も探す）
		private string GetCustNoText(int number)
		{
			// For example, 15 with a digit setting of 4 returns "15" if that customer exists and
			// "0015" otherwise; the padded form is not checked again. PadLeft never shortens a
			// longer number.
			string plain = Conversions.ToString(number);
			if (global::w.EtcFunction.ExistsCustNo(plain))
			{
				return plain;
			}
			return plain.PadLeft(global::w.ClinicSettings.GetCustNoDigit(), '0');
		}

		// 検索
		private void SearchButton_Click(object sender, EventArgs e)
		{
			SearchCusts();
		}

		private void SearchTextBox_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == (char)Keys.Return)
			{
				e.Handled = true;
				SearchCusts();
			}
		}

		private void SearchTextBox_Enter(object sender, EventArgs e)
		{
			nty(sender, e);
		}

		private void SearchTextBox_Leave(object sender, EventArgs e)
		{
			ntz(sender, e);
		}

		private void SearchTextBox_TextChanged(object sender, EventArgs e)
		{
			// Search is enabled only for non-blank text.
			SearchButton.Enabled = SearchTextBox.Text.Trim().Length > 0;
		}

		private void TextBox_Enter(object sender, EventArgs e)
		{
			nty(sender, e);
		}

		private void TextBox_Leave(object sender, EventArgs e)
		{
			ntz(sender, e);
		}

		private void SearchLeftTabButton_Click(object sender, EventArgs e)
		{
			nud(sender, e);
		}

		private void SearchLeftTabButton_MouseMove(object sender, MouseEventArgs e)
		{
			SearchLeftTabButton.BackColor = Color.LightSteelBlue;
		}

		private void SearchLeftTabButton_MouseLeave(object sender, EventArgs e)
		{
			SearchLeftTabButton.BackColor = SystemColors.Control;
		}

		// 死亡したペットも表示する
		private void DispDeadCheckBox_CheckedChanged(object sender, EventArgs e)
		{
			// Reloads only while a customer is shown.
			if (!string.IsNullOrEmpty(_customer.mf))
			{
				SetPetsDetail(_customer.mf);
			}
		}

		// ペット一覧の選択
		private void PetListGrid_AfterSelChange(object sender, RangeEventArgs e)
		{
			// Header rows, rows past the list, and the pet already selected are ignored. The face
			// image index starts at the last image; with no images it is -1, and ShowFaceImage
			// then shows nothing.
			int index = PetListGrid.Row - PetListGrid.Rows.Fixed;
			if (index >= 0 && index < _pets.Count && !ReferenceEquals(_pets[index], _selectedPet))
			{
				SelectPet(index);
				FaceImagePanel.Tag = _selectedPet.abe.Count - 1;
				ShowFaceImage();
			}
		}

		private void PetListGrid_BeforeRowColChange(object sender, RowColEventArgs e)
		{
			// Clears the key-scroll flag before the current cell moves.
			ntd = false;
		}

		private void PetListGrid_SelChange(object sender, EventArgs e)
		{
			ntd = false;
		}

		private void PetListGrid_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
		{
			b(sender, e);
		}

		// 顔写真（前・次・削除）
		private void FaceImagePrevButton_Click(object sender, EventArgs e)
		{
			MoveFaceImage(-1);
		}

		private void FaceImageNextButton_Click(object sender, EventArgs e)
		{
			MoveFaceImage(1);
		}

		private void MoveFaceImage(int step)
		{
			// Without images there is nothing to move to.
			if (_selectedPet.abe.Count == 0)
			{
				return;
			}
			// A Tag that is not an int starts from the last image.
			int index = FaceImagePanel.Tag is int ? (int)FaceImagePanel.Tag : _selectedPet.abe.Count - 1;
			// Clamped with no wrap-around. For example, with 3 images, index 2 plus 1 stays 2, and
			// index 0 minus 1 stays 0.
			index = Math.Max(0, Math.Min(_selectedPet.abe.Count - 1, index + step));
			FaceImagePanel.Tag = index;
			ShowFaceImage();
		}

		private void ShowFaceImage()
		{
			// Cleared first, so a missing image file leaves the panel blank while the shot date is
			// still shown.
			FaceImagePanel.BackgroundImage = null;
			ShootDateLabel.Text = "";
			if (!(FaceImagePanel.Tag is int) || _selectedPet.abe.Count == 0)
			{
				return;
			}
			// Clamped again because the list may have shrunk since the Tag was set.
			w.FaceImage image = _selectedPet.abe[Math.Max(0, Math.Min(_selectedPet.abe.Count - 1, (int)FaceImagePanel.Tag))];
			// The path is the image folder, a prefix, the image ID and a suffix; GetFullPath
			// normalises it.
			string path = Path.GetFullPath(global::w.ac.PATH_DATA_IMAGE_DIR + (string)global::g.kk.aaqs() + Conversions.ToString(image.Id) + (string)global::g.kk.aaqr());
			if (File.Exists(path))
			{
				FaceImagePanel.BackgroundImage = global::w.EtcFunction.CreateImage(path);
				FaceImagePanel.BackgroundImageLayout = ImageLayout.Zoom;
			}
			ShootDateLabel.Text = image.Timestamp;
		}

		private void DelFaceImageButton_Click(object sender, EventArgs e)
		{
			if (!(FaceImagePanel.Tag is int) || _selectedPet.abe.Count == 0)
			{
				return;
			}
			// Nothing is deleted unless the user answers Yes.
			if (MessageBox.Show("表示している写真を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
			{
				return;
			}
			int index = Math.Max(0, Math.Min(_selectedPet.abe.Count - 1, (int)FaceImagePanel.Tag));
			w.FaceImage image = _selectedPet.abe[index];
			using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
			{
				SqlCommand command = new SqlCommand("DELETE FROM " + global::w.ac.TBL_FACEIMAGE + " WHERE " + global::g.kk.aaqq() + " = @id", connection);
				command.Parameters.AddWithValue("@id", image.Id);
				connection.Open();
				command.ExecuteNonQuery();
			}
			// The entry is removed from the list after the database row, and the last remaining
			// image is shown next.
			_selectedPet.abe.RemoveAt(index);
			FaceImagePanel.Tag = _selectedPet.abe.Count - 1;
			ShowFaceImage();
		}

		// 色の見本
		private void ColorBlockLabel_Paint(object sender, PaintEventArgs e)
		{
			// Fills the label with its BackColor, then draws a grey border over it.
			Label label = (Label)sender;
			using (SolidBrush brush = new SolidBrush(label.BackColor))
			{
				e.Graphics.FillRectangle(brush, label.ClientRectangle);
			}
			ControlPaint.DrawBorder(e.Graphics, label.ClientRectangle, Color.Gray, ButtonBorderStyle.Solid);
		}

		// 会計・売上履歴のタブ
		private void DockingTab_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			// The tab cannot change while no customer is shown.
			e.Cancel = string.IsNullOrEmpty(_customer.mf);
		}

		private void DockingTab_SelectedIndexChanged(object sender, EventArgs e)
		{
			// Index 1 shows the account info label and index 0 the sales history label; any other
			// index hides both.
			InfoProductAccountLabel.Visible = DockingTab.SelectedIndex == 1;
			InfoProductSalesHistoryLabel.Visible = DockingTab.SelectedIndex == 0;
		}

		private void SpecAllRadio_CheckedChanged(object sender, EventArgs e)
		{
			// Both radios of a pair call the same filter, reading the "selected pet" radio, so
			// either one's event gives the same result.
			FilterGridByPet(SpecGrid, SpecPetSelectedRadio.Checked);
		}

		private void SpecPetSelectedRadio_CheckedChanged(object sender, EventArgs e)
		{
			FilterGridByPet(SpecGrid, SpecPetSelectedRadio.Checked);
		}

		private void SalesHistoryPetAllRadio_CheckedChanged(object sender, EventArgs e)
		{
			FilterGridByPet(SalesGrid, SalesHistoryPetSelectedRadio.Checked);
		}

		private void SalesHistoryPetSelectedRadio_CheckedChanged(object sender, EventArgs e)
		{
			FilterGridByPet(SalesGrid, SalesHistoryPetSelectedRadio.Checked);
		}

		// 選択中のペットの行だけを表示する（カルテ番号の列で）
		private void FilterGridByPet(C1FlexGrid grid, bool selectedOnly)
		{
			// When the grid has no such column, col is -1 and every row stays visible. Rows are
			// hidden, not removed, so switching back to all shows them again.
			int col = grid.Cols.IndexOf((string)global::g.kk.yiw());
			for (int row = grid.Rows.Fixed; row < grid.Rows.Count; row++)
			{
				grid.Rows[row].Visible = !selectedOnly || col < 0 || Operators.CompareString(Conversions.ToString(grid[row, col]), _selectedPet.aao, false) == 0;
			}
		}

		private void SpecGrid_AfterSelChange(object sender, RangeEventArgs e)
		{
			// Enabled only while a data row is current.
			CopySpecDetailButton.Enabled = SpecGrid.Row >= SpecGrid.Rows.Fixed;
		}

		private void SpecGrid_Paint(object sender, PaintEventArgs e)
		{
			__n5feceb66ffc86f38d952786c(sender, e);
		}

		private void SalesGrid_AfterSelChange(object sender, RangeEventArgs e)
		{
			EditCashCreditCardButton.Enabled = SalesGrid.Row >= SalesGrid.Rows.Fixed;
		}

		private void SalesGrid_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			Q(sender, e);
		}

		private void SalesDetailGrid_OwnerDrawCell(object sender, OwnerDrawCellEventArgs e)
		{
			b(sender, e);
		}

		// 売上履歴の右クリック：その売上の保険情報
		private void SalesGrid_MouseDown(object sender, MouseEventArgs e)
		{
			if (e.Button != MouseButtons.Right)
			{
				return;
			}
			// For example, with one fixed row, MouseRow 3 maps to nrh row 2; header rows and rows
			// past nrh are ignored.
			int row = SalesGrid.MouseRow;
			if (row < SalesGrid.Rows.Fixed || nrh.Rows.Count <= row - SalesGrid.Rows.Fixed)
			{
				return;
			}
			// The menu is created once, on the first right-click, and owned by components.
			if (_salesMenu == null)
			{
				_salesMenu = new ContextMenuStrip(components);
				_salesMenu.Items.Add("保険情報");
				_salesMenu.ItemClicked += OnSalesMenuItemClicked;
			}
			// The clicked DataRow is put in the menu's Tag for OnSalesMenuItemClicked.
			_salesMenu.Tag = nrh.Rows[row - SalesGrid.Rows.Fixed];
			_salesMenu.Show(SalesGrid, e.Location);
		}

		// 予約・入院・ポイント・支払方法・明細書の再印刷・明細のコピー
		private void ReserveRegisterButton_Click(object sender, EventArgs e)
		{
			// The karte number must be stored before nuc runs.
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = _selectedPet.aao;
			nuc(sender, e);
		}

		// 入院・ホテル: the pet's stay is registered on the reception screen, which then shows it.
		private void HospButton_Click(object sender, EventArgs e)
		{
			global::EvviZo.My.MyProject.Forms.MDIParentStart.m_karte_no = _selectedPet.aao;
			// The screen switches only when AddHospHotel reports success.
			if (global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormReceptionEpark.AddHospHotel(_selectedPet.PetId))
			{
				nub(sender, e);
			}
		}

		private void PointButton_Click(object sender, EventArgs e)
		{
			// Toggles whether the point total is shown.
			TotalPointLabel.Visible = !TotalPointLabel.Visible;
		}

		private void EditCashCreditCardButton_Click(object sender, EventArgs e)
		{
			// OnSalesMenuItemClicked gets null event args here and reads the row from
			// _salesMenu.Tag, which holds the last right-clicked sale.
			OnSalesMenuItemClicked(sender, null);
		}

		private void ReprintSpecButton_Click(object sender, EventArgs e)
		{
			// Modal, owned by this form.
			FormPrint print = new FormPrint(global::w.ac.A4PORT);
			print.ShowDialog(this);
		}

		private void CopySpecDetailButton_Click(object sender, EventArgs e)
		{
			if (SpecGrid.Row >= SpecGrid.Rows.Fixed)
			{
				// Copies only the first non-fixed column of the current row.
				Clipboard.SetText(Conversions.ToString(SpecGrid[SpecGrid.Row, SpecGrid.Cols.Fixed]));
			}
		}

		// リライトカードの印刷
		private void RewriteCardButton_Click(object sender, EventArgs e)
		{
			// The last three arguments are passed as empty strings.
			WriteRewriteCard(_customer, _selectedPet, "", "", "");
		}

		// 画像ソフトの起動
		private void CarestreamButton_Click(object sender, EventArgs e)
		{
			LaunchExternalApp_Click(sender, e);
		}

		// メールアドレスへメールを送る
		private void MailLabel_Click(object sender, EventArgs e)
		{
			// Runs only when the text contains '@'; the mailto link opens in the system's default
			// mail handler.
			if (MailLabel.Text.Contains("@"))
			{
				System.Diagnostics.Process.Start("mailto:" + MailLabel.Text);
			}
		}

		// The second SQL the sales entry (ae.SaveSales) and InsertSpec build for a
		// sale, after F(row) of FormCustInfo.SalesSpecText.cs (the piece names it g, which the namespace g hides in this class). No
		// piece holds its text: it throws NotSupportedException.
		internal string GetSalesRecordSql(int recordId, DataRow salesRow)
		{
			throw new NotSupportedException("FormCustInfo.GetSalesRecordSql");
		}
	}
}
