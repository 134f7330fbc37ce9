/*
 * Builds and runs the application's main MDI window. The constructor registers the form's event
 * handlers, creates the serial and text buffers, and then lays out two bottom panels that take
 * turns being visible: a status bar and an incoming-call bar. Load runs the start-up steps in a
 * fixed order, advancing the splash progress as it goes, and ends the application if any step
 * throws. Shown then creates every child screen and displays the home screen. ChangeChildForm
 * keeps exactly one child visible, rebuilding it first if it has been disposed.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.IO.Ports;
using System.Net.Sockets;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1Sizer;
using Microsoft.VisualBasic.CompilerServices;
using AppConst = global::w.ac;
using SessionInfo = global::w.CustomerRecord;

namespace EvviZo
{
	public partial class MDIParentStart : Form
	{
		/// <summary>
		/// Handlers, lists and builders are assigned before InitializeComponent, so they already
		/// exist when the controls are created.
		/// </summary>
		public MDIParentStart()
		{
			Load += MDIParentStart_Load;
			Shown += MDIParentStart_Shown;
			FormClosing += MDIParentStart_FormClosing;
			KeyDown += MDIParentStart_KeyDown;
			_portInUseError = 10048;
			_terminateDate = "";
			_statusText = "";
			_version = "";
			_callerLines = new List<string>();
			_displayBuffer = new List<byte>();
			_callerBuffer = new List<byte>();
			_line1Buffer = new List<byte>();
			_line2Buffer = new List<byte>();
			_sendBuffer = new List<byte>();
			_lastBuffer = new List<byte>();
			_receiveText = new StringBuilder();
			_receiveText2 = new StringBuilder();
			_sessionEntries = new List<SessionEntry>();
			_session = new SessionInfo();
			InitializeComponent();
		}

		/// <summary>
		/// Makes the debugger step over this generated layout code instead of stopping inside it.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			Timer1 = new Timer(components);
			Timer2 = new Timer(components);
			C1SizerLight1 = new C1SizerLight(components);
			pnl_nd_status = new Panel();
			lbl_clock = new Label();
			lbl_nd_progress = new Label();
			lbl_nd_msg = new Label();
			btn_calling_history_status = new Button();
			btn_disp_nd = new Button();
			pnl_nd_calling = new Panel();
			lbl_nd_calling_time = new Label();
			lbl_nd_tel_no = new Label();
			lbl_nd_cust = new Label();
			lbl_nd_pet = new Label();
			lbl_nd_addr = new Label();
			btn_nd_cust = new Button();
			btn_calling_history_calling = new Button();
			btn_disp_status = new Button();
			pnl_nd_status.SuspendLayout();
			pnl_nd_calling.SuspendLayout();
			SuspendLayout();
			//
			// Timer1
			//
			Timer1.Interval = 60000;
			//
			// Timer2
			//
			Timer2.Interval = 30000;
			//
			// pnl_nd_status
			//
			pnl_nd_status.Controls.Add(lbl_clock);
			pnl_nd_status.Controls.Add(lbl_nd_progress);
			pnl_nd_status.Controls.Add(lbl_nd_msg);
			pnl_nd_status.Controls.Add(btn_calling_history_status);
			pnl_nd_status.Controls.Add(btn_disp_nd);
			pnl_nd_status.Dock = DockStyle.Bottom;
			pnl_nd_status.Location = new Point(0, 658);
			pnl_nd_status.Name = "pnl_nd_status";
			pnl_nd_status.Size = new Size(1260, 28);
			pnl_nd_status.TabIndex = 1;
			//
			// lbl_clock
			//
			lbl_clock.Location = new Point(4, 6);
			lbl_clock.Name = "lbl_clock";
			lbl_clock.Size = new Size(140, 18);
			lbl_clock.TabIndex = 0;
			//
			// lbl_nd_progress
			//
			lbl_nd_progress.Location = new Point(150, 6);
			lbl_nd_progress.Name = "lbl_nd_progress";
			lbl_nd_progress.Size = new Size(200, 18);
			lbl_nd_progress.TabIndex = 1;
			//
			// lbl_nd_msg
			//
			lbl_nd_msg.Location = new Point(356, 6);
			lbl_nd_msg.Name = "lbl_nd_msg";
			lbl_nd_msg.Size = new Size(560, 18);
			lbl_nd_msg.TabIndex = 2;
			//
			// btn_calling_history_status
			//
			btn_calling_history_status.Location = new Point(1040, 2);
			btn_calling_history_status.Name = "btn_calling_history_status";
			btn_calling_history_status.Size = new Size(100, 24);
			btn_calling_history_status.TabIndex = 3;
			btn_calling_history_status.Text = "着信履歴";
			//
			// btn_disp_nd
			//
			btn_disp_nd.Location = new Point(1146, 2);
			btn_disp_nd.Name = "btn_disp_nd";
			btn_disp_nd.Size = new Size(100, 24);
			btn_disp_nd.TabIndex = 4;
			btn_disp_nd.Text = "着信表示";
			//
			// pnl_nd_calling
			//
			pnl_nd_calling.Controls.Add(lbl_nd_calling_time);
			pnl_nd_calling.Controls.Add(lbl_nd_tel_no);
			pnl_nd_calling.Controls.Add(lbl_nd_cust);
			pnl_nd_calling.Controls.Add(lbl_nd_pet);
			pnl_nd_calling.Controls.Add(lbl_nd_addr);
			pnl_nd_calling.Controls.Add(btn_nd_cust);
			pnl_nd_calling.Controls.Add(btn_calling_history_calling);
			pnl_nd_calling.Controls.Add(btn_disp_status);
			pnl_nd_calling.Dock = DockStyle.Bottom;
			pnl_nd_calling.Location = new Point(0, 630);
			pnl_nd_calling.Name = "pnl_nd_calling";
			pnl_nd_calling.Size = new Size(1260, 28);
			pnl_nd_calling.TabIndex = 2;
			pnl_nd_calling.Visible = false;
			//
			// lbl_nd_calling_time
			//
			lbl_nd_calling_time.Location = new Point(4, 6);
			lbl_nd_calling_time.Name = "lbl_nd_calling_time";
			lbl_nd_calling_time.Size = new Size(120, 18);
			lbl_nd_calling_time.TabIndex = 0;
			//
			// lbl_nd_tel_no
			//
			lbl_nd_tel_no.Location = new Point(130, 6);
			lbl_nd_tel_no.Name = "lbl_nd_tel_no";
			lbl_nd_tel_no.Size = new Size(140, 18);
			lbl_nd_tel_no.TabIndex = 1;
			//
			// lbl_nd_cust
			//
			lbl_nd_cust.Location = new Point(276, 6);
			lbl_nd_cust.Name = "lbl_nd_cust";
			lbl_nd_cust.Size = new Size(180, 18);
			lbl_nd_cust.TabIndex = 2;
			//
			// lbl_nd_pet
			//
			lbl_nd_pet.Location = new Point(462, 6);
			lbl_nd_pet.Name = "lbl_nd_pet";
			lbl_nd_pet.Size = new Size(180, 18);
			lbl_nd_pet.TabIndex = 3;
			//
			// lbl_nd_addr
			//
			lbl_nd_addr.Location = new Point(648, 6);
			lbl_nd_addr.Name = "lbl_nd_addr";
			lbl_nd_addr.Size = new Size(280, 18);
			lbl_nd_addr.TabIndex = 4;
			//
			// btn_nd_cust
			//
			btn_nd_cust.Location = new Point(934, 2);
			btn_nd_cust.Name = "btn_nd_cust";
			btn_nd_cust.Size = new Size(100, 24);
			btn_nd_cust.TabIndex = 5;
			btn_nd_cust.Text = "顧客情報";
			//
			// btn_calling_history_calling
			//
			btn_calling_history_calling.Location = new Point(1040, 2);
			btn_calling_history_calling.Name = "btn_calling_history_calling";
			btn_calling_history_calling.Size = new Size(100, 24);
			btn_calling_history_calling.TabIndex = 6;
			btn_calling_history_calling.Text = "着信履歴";
			//
			// btn_disp_status
			//
			btn_disp_status.Location = new Point(1146, 2);
			btn_disp_status.Name = "btn_disp_status";
			btn_disp_status.Size = new Size(100, 24);
			btn_disp_status.TabIndex = 7;
			btn_disp_status.Text = "状態表示";
			//
			// MDIParentStart
			//
			AutoScaleDimensions = new SizeF(6f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			ClientSize = new Size(BaseFormWidth, BaseFormHeight);
			Controls.Add(pnl_nd_calling);
			Controls.Add(pnl_nd_status);
			IsMdiContainer = true;
			KeyPreview = true;
			Name = "MDIParentStart";
			StartPosition = FormStartPosition.CenterScreen;
			pnl_nd_status.ResumeLayout(false);
			pnl_nd_calling.ResumeLayout(false);
			ResumeLayout(false);
		}

		/// <summary>
		/// 起動処理: スプラッシュに進捗を出しながら、旧バージョン設定の引継ぎ、日付チェック、DB初期化とアップデート、
		/// マスタ読込、データフォルダ作成、製品情報ファイル出力、バックグラウンド処理の順に行う。
		/// </summary>
		private void MDIParentStart_Load(object sender, EventArgs e)
		{
			// Kept so that cmd_args can return it later; cmd_args is null until Load has run.
			_commandArgs = Environment.GetCommandLineArgs();
			try
			{
				// The connection strings come from the Peaks connection call (the server named by the program's setting).
				AppConst.DatabaseServer = Conversions.ToString(global::g.kk.yex());
				try
				{
					// If the value is missing, the default "1" is read, giving a scale of 1. If
					// the read or conversion throws, _appSize keeps its existing value.
					_appSize = Conversions.ToSingle(global::w.EtcFunction.GetRegValue((string)global::g.kk.zac(), AppConst.REG_NAME_APPSIZE, "1"));
				}
				catch (Exception)
				{
					// Without the setting the screen keeps its designed size.
				}
				// The server check runs once here and is cached for the rest of the run.
				_isServer = IsServer;
				_productKind = global::w.EtcFunction.xet();
				// Progress steps 1 to 8 become percentages through SetSplashProgress, so this call
				// shows 12.
				SetSplashProgress(1);
				GetOtherVersionSetting();
				CheckOsSetting();
				SetSplashProgress(2);
				CheckSystemDate();
				SetSplashProgress(3);
				InitializeDB();
				SetSplashProgress(4);
				InitializeServerDatabase();
				SetSplashProgress(5);
				LoadMasterData();
				CreateDataDirectories();
				SetSplashProgress(6);
				WriteProductTypeFile();
				RunDailyTask();
				SetSplashProgress(7);
				StartClock();
				StartUdpReceive();
				Timer1.Start();
				// Runs the dongle check once right away, because Timer1's interval is 60000 ms and
				// its first tick would otherwise come a minute after start.
				tmrDongleCheck_Tick(Timer1, EventArgs.Empty);
				thread_loadzip = new System.Threading.Thread(ImportZipCsv);
				// As a background thread, the import does not keep the process alive once the form
				// closes.
				thread_loadzip.IsBackground = true;
				thread_loadzip.Start();
				SetSplashProgress(8);
				// Set only after every step above has succeeded, since any exception jumps
				// straight to the catch.
				_isLoaded = true;
			}
			catch (Exception ex)
			{
				// A start step that fails (the settings, the date check, the database) ends the program with its message.
				MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information);
				// Mono leaves the box's window owned by this one; it is disposed here, as the end would otherwise have it
				// finalized after the display connection has closed, and its release from this window ends the process.
				Array.ForEach(OwnedForms, box => box.Dispose());
				ProjectData.EndApp();
			}
		}

		private void MDIParentStart_Shown(object sender, EventArgs e)
		{
			// The child screens are built only after the parent window is on screen. mode is set
			// before ChangeChildForm because that method chooses the screen from mode.
			_isShown = true;
			CreateChildForms();
			mode = MODE_HOME;
			ChangeChildForm();
			_isStarted = true;
		}

		/// <summary>
		/// 子画面をすべて作る。他の画面は、まだ表示していない子画面 (顧客管理、会計など) も読み書きする。
		/// </summary>
		private void CreateChildForms()
		{
			// The reception screen is assigned directly, while every other child goes through
			// FormHelpers.
			FormHelpers.SetHome(this, new FormHome());
			FormHelpers.SetCustInfo(this, new FormCustInfo());
			FormHelpers.SetSearch(this, new FormSearch());
			childFormReceptionEpark = new FormReceptionEpark();
			FormHelpers.SetConsultHistory(this, new FormConsultHistory());
			FormHelpers.SetReserve(this, new FormReserve());
			FormHelpers.SetAccount(this, new FormAccount());
			FormHelpers.SetSales(this, new FormSales());
			FormHelpers.SetSpreadsheet(this, new FormSpreadsheet());
			FormHelpers.SetInsRezept(this, new FormInsRezept());
			FormHelpers.SetDM(this, new FormDM());
			FormHelpers.SetSpecList(this, new FormSpecList());
			FormHelpers.SetBizVisitCount(this, new FormBizVisitCount());
			FormHelpers.SetBizCustDataByRyokinNo(this, new FormBizCustDataByRyokinNo());
			FormHelpers.SetBizByMonth(this, new FormBizByMonth());
		}

		private void SetSplashProgress(int step)
		{
			_splashStep = step;
			// This is integer division. For example, step 3 gives 300 / 8 = 37 and step 8 gives
			// 100.
			Splash.SetUpProgress(step * 100 / 8);
		}

		/// <summary>
		/// mode が示す画面を表示し、それ以外の子画面を隠す。
		/// </summary>
		internal void ChangeChildForm()
		{
			// Each branch creates a new instance when the current one is null or disposed, so a
			// child the user has closed is rebuilt the next time its mode is selected.
			Form child = null;
			if (mode == MODE_HOME)
			{
				if (childFormHome == null || childFormHome.IsDisposed)
				{
					FormHelpers.SetHome(this, new FormHome());
				}
				child = childFormHome;
			}
			else if (mode == MODE_CUSTINFO)
			{
				if (childFormCustInfo == null || childFormCustInfo.IsDisposed)
				{
					FormHelpers.SetCustInfo(this, new FormCustInfo());
				}
				child = childFormCustInfo;
			}
			else if (mode == MODE_SEARCH)
			{
				if (childFormSearch == null || childFormSearch.IsDisposed)
				{
					FormHelpers.SetSearch(this, new FormSearch());
				}
				child = childFormSearch;
			}
			else if (mode == MODE_RECEPTION)
			{
				if (childFormReceptionEpark == null || childFormReceptionEpark.IsDisposed)
				{
					childFormReceptionEpark = new FormReceptionEpark();
				}
				child = childFormReceptionEpark;
			}
			else if (mode == MODE_CONSULTHISTORY)
			{
				if (childFormConsultHistory == null || childFormConsultHistory.IsDisposed)
				{
					FormHelpers.SetConsultHistory(this, new FormConsultHistory());
				}
				child = childFormConsultHistory;
			}
			else if (mode == MODE_RESERVE)
			{
				if (childFormReserve == null || childFormReserve.IsDisposed)
				{
					FormHelpers.SetReserve(this, new FormReserve());
				}
				child = childFormReserve;
			}
			else if (mode == MODE_ACCOUNT)
			{
				if (childFormAccount == null || childFormAccount.IsDisposed)
				{
					FormHelpers.SetAccount(this, new FormAccount());
				}
				child = childFormAccount;
			}
			else if (mode == MODE_SALES)
			{
				if (childFormSales == null || childFormSales.IsDisposed)
				{
					FormHelpers.SetSales(this, new FormSales());
				}
				child = childFormSales;
			}
			else if (mode == MODE_SPREADSHEET)
			{
				if (childFormSpreadSheet == null || childFormSpreadSheet.IsDisposed)
				{
					FormHelpers.SetSpreadsheet(this, new FormSpreadsheet());
				}
				child = childFormSpreadSheet;
			}
			else if (mode == MODE_INSREZEPT)
			{
				if (childFormInsRezept == null || childFormInsRezept.IsDisposed)
				{
					FormHelpers.SetInsRezept(this, new FormInsRezept());
				}
				child = childFormInsRezept;
			}
			else if (mode == MODE_DM)
			{
				if (childFormDM == null || childFormDM.IsDisposed)
				{
					FormHelpers.SetDM(this, new FormDM());
				}
				child = childFormDM;
			}
			else if (mode == MODE_SPECLIST)
			{
				if (childFormSpecList == null || childFormSpecList.IsDisposed)
				{
					FormHelpers.SetSpecList(this, new FormSpecList());
				}
				child = childFormSpecList;
			}
			else if (mode == MODE_BIZ_VISIT_COUNT)
			{
				if (childFormBizVisitCount == null || childFormBizVisitCount.IsDisposed)
				{
					FormHelpers.SetBizVisitCount(this, new FormBizVisitCount());
				}
				child = childFormBizVisitCount;
			}
			else if (mode == MODE_BIZ_SALES_CUSTPETLIST)
			{
				if (childFormBizCustDataByRyokinNo == null || childFormBizCustDataByRyokinNo.IsDisposed)
				{
					FormHelpers.SetBizCustDataByRyokinNo(this, new FormBizCustDataByRyokinNo());
				}
				child = childFormBizCustDataByRyokinNo;
			}
			else if (mode == MODE_BIZ_SALES_BY_ITEM_BY_MONTH)
			{
				if (childFormBizByItemByMonth == null || childFormBizByItemByMonth.IsDisposed)
				{
					FormHelpers.SetBizByMonth(this, new FormBizByMonth());
				}
				child = childFormBizByItemByMonth;
			}
			// A mode that matches no branch leaves child null. The method then returns with the
			// visible screen and mode_prev unchanged.
			if (child == null)
			{
				return;
			}
			// The child is attached to this MDI parent before Show, so it opens inside the parent
			// and can be maximized there.
			child.MdiParent = this;
			child.WindowState = FormWindowState.Maximized;
			child.Show();
			child.Activate();
			// Every other MDI child is hidden, not closed, so its state is still there when it is
			// shown again.
			foreach (Form other in MdiChildren)
			{
				if (other != child)
				{
					other.Hide();
				}
			}
			// mode_prev is updated only after a screen has actually been shown.
			mode_prev = mode;
		}

		public bool StartCloseWithoutConfirm;

		public bool FormEnd;

		public bool is_launch_network;

		public string[] cmd_args => _commandArgs;

		/// <summary>
		/// サーバーPCで起動しているとき true。
		/// </summary>
		internal static bool IsServer => global::w.EtcFunction.IsServerPC();

		private void Timer1_Tick(object sender, EventArgs e)
		{
			// Forwards to the same dongle check that Load calls once directly.
			tmrDongleCheck_Tick(sender, e);
		}

		private void Timer2_Tick(object sender, EventArgs e)
		{
			// Stopping first makes Timer2 fire only once for each time it is started.
			Timer2.Stop();
			btn_disp_status_Click(sender, e);
		}

		private void btn_disp_status_Click(object sender, EventArgs e)
		{
			pnl_nd_calling.Visible = false;
			pnl_nd_status.Visible = true;
		}

		/// <summary>
		/// Swaps to the incoming-call bar and starts Timer2. Its 30000 ms interval means the bar
		/// switches back to the status bar after 30 seconds unless the user switches back sooner.
		/// </summary>
		private void btn_disp_nd_Click(object sender, EventArgs e)
		{
			pnl_nd_status.Visible = false;
			pnl_nd_calling.Visible = true;
			Timer2.Start();
		}

		private void btn_nd_cust_Click(object sender, EventArgs e)
		{
			// The customer button on the call bar uses the same handler as CustomerButton.
			CustomerButton_Click(sender, e);
		}

		// The names the other pieces give these fields and handlers.
		internal SplashScreen1 Splash => _splash ?? (_splash = My.MyProject.Forms.SplashScreen1);
		/// <summary>
		/// These two properties only alias _displayPort and _callerPort, so assigning primaryPort
		/// replaces _displayPort.
		/// </summary>
		private SerialPort primaryPort { get => _displayPort; set => _displayPort = value; }
		private SerialPort secondaryPort { get => _callerPort; set => _callerPort = value; }
		/// <summary>
		/// The buffers are returned by reference, so adding to primaryBuffer changes _displayBuffer
		/// itself.
		/// </summary>
		private List<byte> primaryBuffer => _displayBuffer;
		private List<byte> secondaryBuffer => _callerBuffer;
		private StringBuilder logText => _receiveText;
		/// <summary>
		/// The serial settings are read-only views of their backing fields and cannot be changed
		/// through these names.
		/// </summary>
		private int baudRate => _baudRate;
		private Parity parity => _parity;
		private int dataBits => _dataBits;
		private StopBits stopBits => _stopBits;
		/// <summary>
		/// Starts as an empty string, not null, so text can be appended to it without a null check.
		/// </summary>
		private string portErrors = "";
		private bool resyncRequested;
		private bool primaryFrameReceived;
		private bool secondaryFrameReceived;

		/// <summary>
		/// Returns whatever BuildReserveList produces, unchanged.
		/// </summary>
		private string BuildUpdateHistoryText() { return BuildReserveList(); }
		/// <summary>
		/// Both data-received handlers pass their sender and event arguments through unchanged to
		/// the receivers.
		/// </summary>
		private void OnFullDataReceived(object sender, SerialDataReceivedEventArgs e) { OnPrimaryDataReceived(sender, e); }
		private void OnBasicDataReceived(object sender, SerialDataReceivedEventArgs e) { SerialPort1_DataReceived(sender, e); }
	}
}
