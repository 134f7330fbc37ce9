/*
 * The main MDI window of the application, which keeps one reference per child screen and a set of
 * integer mode codes that say which screen is active. It also holds the state for serial ports,
 * UDP and incoming calls, loads master data, creates data folders, handles function-key shortcuts
 * and works out the licence end date. Control properties follow one pattern: the setter detaches
 * the event handler from the old control before attaching it to the new one, so handlers move with
 * the control. Most handlers lower in the file lift one child form to TopMost, call
 * ChangeChildForm, and then clear TopMost again.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.IO.Ports;
using System.Net.Sockets;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic.CompilerServices;
using AppConst = global::w.ac;
using SessionInfo = global::w.CustomerRecord;
using MasterData = global::w.ClinicSettings;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class MDIParentStart : Form
	{
		/// <summary>
		/// Screen mode codes stored in mode and mode_prev. Values 10 and 13 have no constant in
		/// this list, so code that compares mode must not assume the numbers are consecutive.
		/// </summary>
		public static readonly int MODE_HOME = 0;
		public static readonly int MODE_CUSTINFO = 1;
		public static readonly int MODE_SEARCH = 2;
		public static readonly int MODE_RECEPTION = 3;
		public static readonly int MODE_CONSULTHISTORY = 4;
		public static readonly int MODE_RESERVE = 5;
		public static readonly int MODE_ACCOUNT = 6;
		public static readonly int MODE_SALES = 7;
		public static readonly int MODE_SPREADSHEET = 8;
		public static readonly int MODE_INSREZEPT = 9;
		public static readonly int MODE_DM = 11;
		public static readonly int MODE_SPECLIST = 12;
		public static readonly int MODE_BIZ_VISIT_COUNT = 14;
		public static readonly int MODE_BIZ_SALES_CUSTPETLIST = 15;
		public static readonly int MODE_BIZ_SALES_BY_ITEM_BY_MONTH = 16;

		private IContainer components;

		[AccessedThroughProperty("Timer1")]
		private Timer _Timer1;

		[AccessedThroughProperty("pnl_nd_status")]
		private Panel _pnl_nd_status;

		[AccessedThroughProperty("lbl_nd_progress")]
		private Label _lbl_nd_progress;

		[AccessedThroughProperty("lbl_nd_msg")]
		private Label _lbl_nd_msg;

		[AccessedThroughProperty("pnl_nd_calling")]
		private Panel _pnl_nd_calling;

		[AccessedThroughProperty("lbl_nd_tel_no")]
		private Label _lbl_nd_tel_no;

		[AccessedThroughProperty("btn_nd_cust")]
		private Button _btn_nd_cust;

		[AccessedThroughProperty("lbl_nd_cust")]
		private Label _lbl_nd_cust;

		[AccessedThroughProperty("lbl_nd_pet")]
		private Label _lbl_nd_pet;

		[AccessedThroughProperty("lbl_nd_addr")]
		private Label _lbl_nd_addr;

		[AccessedThroughProperty("lbl_nd_calling_time")]
		private Label _lbl_nd_calling_time;

		[AccessedThroughProperty("btn_disp_status")]
		private Button _btn_disp_status;

		[AccessedThroughProperty("lbl_clock")]
		private Label _lbl_clock;

		[AccessedThroughProperty("btn_disp_nd")]
		private Button _btn_disp_nd;

		[AccessedThroughProperty("btn_calling_history_status")]
		private Button _btn_calling_history_status;

		[AccessedThroughProperty("btn_calling_history_calling")]
		private Button _btn_calling_history_calling;

		[AccessedThroughProperty("Timer2")]
		private Timer _Timer2;

		[AccessedThroughProperty("C1SizerLight1")]
		private C1SizerLight _C1SizerLight1;

		/// <summary>
		/// Scale factor starting at 1 (unscaled); it is exposed read-only through APPSIZE.
		/// </summary>
		private static float _appSize = 1f;

		/// <summary>
		/// Reference form width and height in a static readonly pair, fixed when the type is
		/// initialised and unchangeable afterwards.
		/// </summary>
		internal static readonly int BaseFormWidth = 1260;

		internal static readonly int BaseFormHeight = 686;

		private AppConst.ProductType _productKind;

		private AppConst.ProductType _subProductKind;

		private bool _isServer;

		private string _version;

		private string _statusText;

		/// <summary>
		/// Lazily filled cache behind TerminateDate; it starts as null and is filled on first read.
		/// </summary>
		private string _terminateDate;

		/// <summary>
		/// Code of the screen now shown, one of the MODE_ constants; mode_prev holds the code that
		/// was active before it.
		/// </summary>
		public int mode;

		public int mode_prev;

		public string m_cust_no_selected;

		/// <summary>
		/// Public handle to a background thread; other code can start or inspect it from outside
		/// this form.
		/// </summary>
		public System.Threading.Thread thread_loadzip;

		public DataTable dt_searchresult;

		[AccessedThroughProperty("childFormHome")]
		private FormHome _childFormHome;

		[AccessedThroughProperty("childFormCustInfo")]
		private FormCustInfo _childFormCustInfo;

		[AccessedThroughProperty("childFormSearch")]
		private FormSearch _childFormSearch;

		[AccessedThroughProperty("childFormReceptionEpark")]
		private FormReceptionEpark _childFormReceptionEpark;

		[AccessedThroughProperty("childFormAccount")]
		private FormAccount _childFormAccount;

		[AccessedThroughProperty("childFormConsultHistory")]
		private FormConsultHistory _childFormConsultHistory;

		[AccessedThroughProperty("childFormReserve")]
		private FormReserve _childFormReserve;

		[AccessedThroughProperty("childFormSales")]
		private FormSales _childFormSales;

		[AccessedThroughProperty("childFormSpreadSheet")]
		private FormSpreadsheet _childFormSpreadSheet;

		[AccessedThroughProperty("childFormInsRezept")]
		private FormInsRezept _childFormInsRezept;

		[AccessedThroughProperty("childFormDM")]
		private FormDM _childFormDM;

		[AccessedThroughProperty("childFormSpecList")]
		private FormSpecList _childFormSpecList;

		[AccessedThroughProperty("childFormBizVisitCount")]
		private FormBizVisitCount _childFormBizVisitCount;

		[AccessedThroughProperty("childFormBizCustDataByRyokinNo")]
		private FormBizCustDataByRyokinNo _childFormBizCustDataByRyokinNo;

		[AccessedThroughProperty("childFormBizByItemByMonth")]
		private FormBizByMonth _childFormBizByItemByMonth;

		/// <summary>
		/// Start-up progress flags; _isLoaded and _isShown are internal so other classes in the
		/// assembly can read or set them.
		/// </summary>
		internal bool _isStarted;

		public string m_karte_no;

		internal SessionInfo _session;

		internal List<SessionEntry> _sessionEntries;

		internal SessionEntry _currentEntry;

		private int _counter;

		private bool _isBusy;

		private string _lastMessage;

		public bool is_change_dispspec;

		public int spec_id_selected;

		public int visitor_id_selected;

		public string m_mac_or_ip_addr;

		public string m_pc_nickname;

		public bool is_nd_loadmem;

		internal string[] _commandArgs;

		private Process _externalProcess;

		internal bool _isLoaded;

		internal bool _isShown;

		internal SplashScreen1 _splash;

		private int _splashStep;

		internal DataSet _masterDataSet;

		private Timer _splashTimer;

		/// <summary>
		/// Two separate serial ports, each with its own byte buffer and open flag; they share the
		/// single set of baud, parity, data-bit and stop-bit settings below.
		/// </summary>
		private SerialPort _displayPort;

		private SerialPort _callerPort;

		private List<byte> _displayBuffer;

		private List<byte> _callerBuffer;

		private List<string> _callerLines;

		private bool _isDisplayOpen;

		private bool _isCallerOpen;

		private string _portName;

		private string _portName2;

		private int _baudRate;

		private Parity _parity;

		private int _dataBits;

		private StopBits _stopBits;

		internal bool _isNdEnabled;

		private string _ndModel;

		private List<byte> _receiveBuffer;

		private bool _isReceiving;

		private StringBuilder _receiveText;

		private StringBuilder _receiveText2;

		/// <summary>
		/// Two parallel sets of buffer, number, name and time fields, one for each line suffix 1
		/// and 2.
		/// </summary>
		private List<byte> _line1Buffer;

		private string _line1TelNo;

		private string _line1Name;

		private DateTime _line1Time;

		private List<byte> _line2Buffer;

		private string _line2TelNo;

		private string _line2Name;

		private DateTime _line2Time;

		private List<byte> _sendBuffer;

		private string _sendText;

		private List<byte> _lastBuffer;

		private string _lastTelNo;

		private bool _isCalling;

		private Timer _callingTimer;

		private bool _isUdpListening;

		private readonly int _portInUseError;

		private UdpClient _udpClient;

		private DataTable _customerTable;

		private DataTable _friendTable;

		private DialogCallingHistory _callingHistoryDialog;

		private Timer _clockTimer;

		/// <summary>
		/// Both names are computed once, during type initialisation, from the string results of
		/// adzn and adzo.
		/// </summary>
		internal static string NdConfigName = (string)global::g.kk.adzn();

		internal static string NdConfigName2 = (string)global::g.kk.adzo();

		/// <summary>
		/// Setter moves Timer1_Tick from the old timer to the new one, so swapping timers never
		/// leaves the handler on a stale timer or attaches it twice. Synchronized makes concurrent
		/// setter calls on this instance run one at a time.
		/// </summary>
		internal virtual Timer Timer1
		{
			get
			{
				Timer @as = _Timer1;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = Timer1_Tick;
				if (_Timer1 != null)
				{
					_Timer1.Tick -= @as;
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += @as;
				}
			}
		}

		/// <summary>
		/// Plain setter with no event wiring, unlike the timer and button properties.
		/// </summary>
		internal virtual C1SizerLight C1SizerLight1
		{
			get
			{
				C1SizerLight @as = _C1SizerLight1;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_C1SizerLight1 = value;
			}
		}

		/// <summary>
		/// The child-form properties from here on store the reference only; they subscribe to
		/// nothing, so any event wiring for these forms has to be done elsewhere.
		/// </summary>
		public virtual FormHome childFormHome
		{
			get
			{
				return this._childFormHome;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_childFormHome = value;
			}
		}

		public virtual FormCustInfo childFormCustInfo
		{
			get
			{
				return this._childFormCustInfo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormCustInfo = value;
			}
		}

		public virtual FormSearch childFormSearch
		{
			get
			{
				return this._childFormSearch;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormSearch = value;
			}
		}

		/// <summary>
		/// The exception among the child forms: its setter moves the FormHiding subscription to the
		/// new instance, so hiding that form always triggers ChangeChildForm through
		/// childFormReceptionEpark_FormHiding.
		/// </summary>
		internal virtual FormReceptionEpark childFormReceptionEpark
		{
			get
			{
				FormReceptionEpark @as = _childFormReceptionEpark;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				FormReceptionEpark.FormHidingEventHandler @as = childFormReceptionEpark_FormHiding;
				if (_childFormReceptionEpark != null)
				{
					_childFormReceptionEpark.FormHiding -= @as;
				}
				_childFormReceptionEpark = value;
				if (_childFormReceptionEpark != null)
				{
					_childFormReceptionEpark.FormHiding += @as;
				}
			}
		}

		public virtual FormAccount childFormAccount
		{
			get
			{
				return this._childFormAccount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormAccount = value;
			}
		}

		public virtual FormConsultHistory childFormConsultHistory
		{
			get
			{
				return this._childFormConsultHistory;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormConsultHistory = value;
			}
		}

		public virtual FormReserve childFormReserve
		{
			get
			{
				return this._childFormReserve;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormReserve = value;
			}
		}

		public virtual FormSales childFormSales
		{
			get
			{
				return this._childFormSales;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormSales = value;
			}
		}

		public virtual FormSpreadsheet childFormSpreadSheet
		{
			get
			{
				return this._childFormSpreadSheet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormSpreadSheet = value;
			}
		}

		public virtual FormInsRezept childFormInsRezept
		{
			get
			{
				return this._childFormInsRezept;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormInsRezept = value;
			}
		}

		public virtual FormDM childFormDM
		{
			get
			{
				return this._childFormDM;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormDM = value;
			}
		}

		public virtual FormSpecList childFormSpecList
		{
			get
			{
				return this._childFormSpecList;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormSpecList = value;
			}
		}

		public virtual FormBizVisitCount childFormBizVisitCount
		{
			get
			{
				return this._childFormBizVisitCount;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormBizVisitCount = value;
			}
		}

		public virtual FormBizCustDataByRyokinNo childFormBizCustDataByRyokinNo
		{
			get
			{
				return this._childFormBizCustDataByRyokinNo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormBizCustDataByRyokinNo = value;
			}
		}

		public virtual FormBizByMonth childFormBizByItemByMonth
		{
			get
			{
				return this._childFormBizByItemByMonth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._childFormBizByItemByMonth = value;
			}
		}

		/// <summary>
		/// Label and panel properties only store the control; none of them wires any events.
		/// </summary>
		internal virtual Panel pnl_nd_status
		{
			get
			{
				Panel @as = _pnl_nd_status;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nd_status = value;
			}
		}

		internal virtual Label lbl_nd_progress
		{
			get
			{
				Label @as = _lbl_nd_progress;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_progress = value;
			}
		}

		internal AppConst.ProductType ProductKind => _productKind;

		internal virtual Label lbl_nd_msg
		{
			get
			{
				Label @as = _lbl_nd_msg;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_msg = value;
			}
		}

		internal AppConst.ProductType SubProductKind => _subProductKind;

		internal virtual Panel pnl_nd_calling
		{
			get
			{
				Panel @as = _pnl_nd_calling;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_nd_calling = value;
			}
		}

		internal virtual Label lbl_nd_tel_no
		{
			get
			{
				Label @as = _lbl_nd_tel_no;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_tel_no = value;
			}
		}

		/// <summary>
		/// Setter moves btn_nd_cust_Click to the new button instance and leaves the old one with no
		/// handler.
		/// </summary>
		internal virtual Button btn_nd_cust
		{
			get
			{
				Button @as = _btn_nd_cust;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = btn_nd_cust_Click;
				if (_btn_nd_cust != null)
				{
					_btn_nd_cust.Click -= @as;
				}
				_btn_nd_cust = value;
				if (_btn_nd_cust != null)
				{
					_btn_nd_cust.Click += @as;
				}
			}
		}

		internal virtual Label lbl_nd_cust
		{
			get
			{
				Label @as = _lbl_nd_cust;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_cust = value;
			}
		}

		internal virtual Label lbl_nd_pet
		{
			get
			{
				Label @as = _lbl_nd_pet;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_pet = value;
			}
		}

		internal virtual Label lbl_nd_addr
		{
			get
			{
				Label @as = _lbl_nd_addr;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_addr = value;
			}
		}

		internal virtual Label lbl_nd_calling_time
		{
			get
			{
				Label @as = _lbl_nd_calling_time;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_nd_calling_time = value;
			}
		}

		internal virtual Button btn_disp_status
		{
			get
			{
				Button @as = _btn_disp_status;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = btn_disp_status_Click;
				if (_btn_disp_status != null)
				{
					_btn_disp_status.Click -= @as;
				}
				_btn_disp_status = value;
				if (_btn_disp_status != null)
				{
					_btn_disp_status.Click += @as;
				}
			}
		}

		internal virtual Label lbl_clock
		{
			get
			{
				Label @as = _lbl_clock;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_clock = value;
			}
		}

		internal virtual Button btn_disp_nd
		{
			get
			{
				Button @as = _btn_disp_nd;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = btn_disp_nd_Click;
				if (_btn_disp_nd != null)
				{
					_btn_disp_nd.Click -= @as;
				}
				_btn_disp_nd = value;
				if (_btn_disp_nd != null)
				{
					_btn_disp_nd.Click += @as;
				}
			}
		}

		/// <summary>
		/// Both calling-history buttons route to the same btn_calling_history_Click, so that
		/// handler can't tell which of the two panels was clicked unless it checks sender.
		/// </summary>
		internal virtual Button btn_calling_history_status
		{
			get
			{
				Button @as = _btn_calling_history_status;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = btn_calling_history_Click;
				if (_btn_calling_history_status != null)
				{
					_btn_calling_history_status.Click -= @as;
				}
				_btn_calling_history_status = value;
				if (_btn_calling_history_status != null)
				{
					_btn_calling_history_status.Click += @as;
				}
			}
		}

		internal virtual Button btn_calling_history_calling
		{
			get
			{
				Button @as = _btn_calling_history_calling;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = btn_calling_history_Click;
				if (_btn_calling_history_calling != null)
				{
					_btn_calling_history_calling.Click -= @as;
				}
				_btn_calling_history_calling = value;
				if (_btn_calling_history_calling != null)
				{
					_btn_calling_history_calling.Click += @as;
				}
			}
		}

		/// <summary>
		/// Timer2 follows the same detach-then-attach pattern for Timer2_Tick as Timer1 does.
		/// </summary>
		internal virtual Timer Timer2
		{
			get
			{
				Timer @as = _Timer2;
				return @as;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler @as = Timer2_Tick;
				if (_Timer2 != null)
				{
					_Timer2.Tick -= @as;
				}
				_Timer2 = value;
				if (_Timer2 != null)
				{
					_Timer2.Tick += @as;
				}
			}
		}

		internal string StatusText => _statusText;

		/// <summary>
		/// Computed at most once while the cached value is non-empty. VB CompareString treats null
		/// as equal to "", so the first read (field null) runs the lookup. If the lookup returns
		/// "", every later read repeats it.
		/// </summary>
		internal string TerminateDate
		{
			get
			{
				if (Operators.CompareString(_terminateDate, "", false) == 0)
				{
					// When a dongle is connected its end date is used; otherwise the date comes
					// from the Peaks.Common64 licence.
					_terminateDate = (!DongleLicense.IsConnectDongle() ? Peaks.Common64.License.GetTerminateDate : DongleLicense.GetDongleTerminateDate());
				}
				return _terminateDate;
			}
		}

		public static float APPSIZE => _appSize;

		/// <summary>
		/// Returns the product type cast from -1 when the current product is Trial, and from 0 for
		/// every other product.
		/// </summary>
		internal AppConst.ProductType TrialProductKind => (AppConst.ProductType)(_productKind == AppConst.ProductType.Trial ? -1 : 0);

		/// <summary>
		/// Empty handler; any event it is attached to is ignored.
		/// </summary>
		private void NoOpHandler(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Forwards to the home form, so childFormHome must already be assigned or this throws.
		/// </summary>
		private void EraseHomeBalloon(object sender, EventArgs e)
		{
			childFormHome.EraseBaloon();
		}

		/// <summary>
		/// F8 and F12 are always marked handled, even when their action is not allowed, so the key
		/// press doesn't reach other handlers. F9 to F11 are listed but do nothing and keep Handled
		/// false. Example: pressing F8 on a non-Enterprise dongle sets Handled and runs nothing.
		/// </summary>
		private void MDIParentStart_KeyDown(object sender, KeyEventArgs e)
		{
			switch (e.KeyCode)
			{
			case Keys.F8:
				e.Handled = true;
				// The product type is read from the dongle at each key press, not from the cached
				// _productKind.
				if (DongleLicense.GetProductType() == AppConst.ProductType.Enterprise)
				{
					DongleLicense.RunF8Function();
				}
				break;
			case Keys.F9:
			case Keys.F10:
			case Keys.F11:
				break;
			case Keys.F12:
				e.Handled = true;
				// F12 is controlled by a clinic setting, not by the product type.
				if (MasterData.IsF12FunctionEnabled())
				{
					DongleLicense.RunF12Function();
				}
				break;
			}
		}

		/// <summary>
		/// Runs every static loader on MasterData in a fixed order. Nothing here catches errors, so
		/// an exception from one loader skips all the loaders after it and passes up to the caller.
		/// Later loaders may depend on clinic data and options loaded first, so keep the order when
		/// adding entries.
		/// </summary>
		private void LoadMasterData()
		{
			MasterData.LoadClinicDataFromDB();
			MasterData.LoadClinicOptionFromDB();
			MasterData.LoadClinicDataFromDB();
			MasterData.LoadClinicOptionFromDB();
			MasterData.LoadSpecAccntSettingFromDB();
			MasterData.LoadCreditCardFromDB();
			MasterData.LoadSpecCoFromDB();
			MasterData.LoadProvisoFromDB();
			MasterData.LoadPetKind();
			MasterData.LoadPetBreed();
			MasterData.LoadPetHairColor();
			MasterData.LoadPetCharacter();
			MasterData.LoadPetBuild();
			MasterData.LoadPetDietary();
			MasterData.LoadPetFeedlot();
			MasterData.LoadPetLikefood();
			MasterData.LoadBloodEval();
			MasterData.LoadBloodFinding();
			MasterData.LoadNdFromDB();
			MasterData.LoadReserveLabel();
			MasterData.LoadReserveOptionFromDB();
			MasterData.LoadSysCoordSetting();
			MasterData.LoadDeadLost();
		}

		/// <summary>
		/// Creates the local document folder and three sub-folders under the image and treatment
		/// roots if they don't exist. Directory.CreateDirectory also creates any missing parent
		/// folders. The first failure ends the whole sequence, so folders later in the list are not
		/// attempted.
		/// </summary>
		private void CreateDataDirectories()
		{
			try
			{
				if (!Directory.Exists(AppConst.PATH_DATA_DOCUMENT_DIR))
				{
					Directory.CreateDirectory(AppConst.PATH_DATA_DOCUMENT_DIR);
				}
				// Each check and create pair builds its path from a base folder plus a string
				// returned by a separate call; the paths are not fixed literals.
				if (!Directory.Exists(AppConst.PATH_DATA_IMAGE_DIR + (string)global::g.kk.aaqs()))
				{
					Directory.CreateDirectory(AppConst.PATH_DATA_IMAGE_DIR + (string)global::g.kk.adwd());
				}
				if (!Directory.Exists(AppConst.PATH_DATA_TREATMENT_DIR + (string)global::g.kk.aaqv()))
				{
					Directory.CreateDirectory(AppConst.PATH_DATA_TREATMENT_DIR + (string)global::g.kk.adwe());
				}
				if (!Directory.Exists(AppConst.PATH_DATA_TREATMENT_DIR + (string)global::g.kk.aaqx()))
				{
					Directory.CreateDirectory(AppConst.PATH_DATA_TREATMENT_DIR + (string)global::g.kk.adwf());
				}
			}
			catch (Exception ex)
			{
				// ProjectData records the exception in VB's Err state while the message is shown,
				// and ClearProjectError resets it so later code does not see a stale error.
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				MessageBox.Show(ex2.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Empty handler, so closing the main window takes no extra steps here.
		/// </summary>
		private void MDIParentStart_FormClosing(object sender, FormClosingEventArgs e)
		{
		}

		/// <summary>
		/// The home form is raised above the others while ChangeChildForm switches screens, then
		/// TopMost is cleared so it goes back to normal z-order.
		/// </summary>
		private void RefreshWithHomeOnTop(object sender, EventArgs e)
		{
			childFormHome.TopMost = true;
			ChangeChildForm();
			childFormHome.TopMost = false;
		}

		private void ChildForm_FormClosing(object sender, FormClosingEventArgs e)
		{
		}

		/// <summary>
		/// A new record number is taken only when the search form returns a non-empty selection. An
		/// empty selection keeps the previous m_karte_no, so ChangeChildForm reopens the last
		/// record.
		/// </summary>
		private void RefreshAfterSearch(object sender, EventArgs e)
		{
			if (!childFormSearch.karte_no_selected.Equals(""))
			{
				m_karte_no = childFormSearch.karte_no_selected;
			}
			// Like the other Refresh handlers, the search form stays on top only for the duration
			// of ChangeChildForm.
			childFormSearch.TopMost = true;
			ChangeChildForm();
			childFormSearch.TopMost = false;
		}

		private void ChildForm_FormClosing2(object sender, FormClosingEventArgs e)
		{
		}

		/// <summary>
		/// Same raise, switch and lower sequence as the home variant, applied to the customer-info
		/// form.
		/// </summary>
		private void RefreshWithCustInfoOnTop(object sender, EventArgs e)
		{
			childFormCustInfo.TopMost = true;
			ChangeChildForm();
			childFormCustInfo.TopMost = false;
		}

		private void RefreshWithConsultHistoryOnTop(object sender, EventArgs e)
		{
			childFormConsultHistory.TopMost = true;
			ChangeChildForm();
			childFormConsultHistory.TopMost = false;
		}

		/// <summary>
		/// Forwards the event straight to ChangeChildForm with no other work; the numbered variants
		/// below do the same.
		/// </summary>
		private void ChildForm_Changed1(object sender, EventArgs e)
		{
			ChangeChildForm();
		}

		private void ChildForm_Changed2(object sender, EventArgs e)
		{
			ChangeChildForm();
		}

		/// <summary>
		/// Reserve form variant of the raise, switch and lower sequence.
		/// </summary>
		private void RefreshWithReserveOnTop(object sender, EventArgs e)
		{
			childFormReserve.TopMost = true;
			ChangeChildForm();
			childFormReserve.TopMost = false;
		}

		private void RefreshWithSalesOnTop(object sender, EventArgs e)
		{
			childFormSales.TopMost = true;
			ChangeChildForm();
			childFormSales.TopMost = false;
		}

		private void RefreshWithSpreadSheetOnTop(object sender, EventArgs e)
		{
			childFormSpreadSheet.TopMost = true;
			ChangeChildForm();
			childFormSpreadSheet.TopMost = false;
		}

		private void RefreshWithInsRezeptOnTop(object sender, EventArgs e)
		{
			childFormInsRezept.TopMost = true;
			ChangeChildForm();
			childFormInsRezept.TopMost = false;
		}

		/// <summary>
		/// Both of these handlers lift the visit-count form, so attaching either one gives the same
		/// effect.
		/// </summary>
		private void RefreshWithBizVisitCountOnTop(object sender, EventArgs e)
		{
			childFormBizVisitCount.TopMost = true;
			ChangeChildForm();
			childFormBizVisitCount.TopMost = false;
		}

		private void RefreshWithBizVisitCountOnTop2(object sender, EventArgs e)
		{
			childFormBizVisitCount.TopMost = true;
			ChangeChildForm();
			childFormBizVisitCount.TopMost = false;
		}

		/// <summary>
		/// The month-report form is lifted here even though its property is named by item and month
		/// and its type is FormBizByMonth.
		/// </summary>
		private void RefreshWithBizByItemByMonthOnTop(object sender, EventArgs e)
		{
			childFormBizByItemByMonth.TopMost = true;
			ChangeChildForm();
			childFormBizByItemByMonth.TopMost = false;
		}

		/// <summary>
		/// Second empty handler; whatever event it is attached to has no effect.
		/// </summary>
		private void NoOpHandler2(object sender, EventArgs e)
		{
		}

		private void ChildForm_Changed3(object sender, EventArgs e)
		{
			ChangeChildForm();
		}

		/// <summary>
		/// Reached only through the subscription made in the childFormReceptionEpark setter, so
		/// assigning a new reception form re-links it here.
		/// </summary>
		private void childFormReceptionEpark_FormHiding(object sender, EventArgs e)
		{
			ChangeChildForm();
		}

		/// <summary>
		/// Another plain forward to ChangeChildForm; the mode it switches to comes from the mode
		/// field, not from sender.
		/// </summary>
		private void ChildForm_Changed4(object sender, EventArgs e)
		{
			ChangeChildForm();
		}
	}
}
