/*
 * A borderless pop-up calendar form, built by the constructors from a screen position and a target
 * text box, with an optional filter date and age flag. Each constructor attaches the Load,
 * Deactivate and FormClosed handlers, sets defaults, runs InitializeComponent and only then copies
 * its arguments into fields. Losing activation closes the form, and closing shows the caret again
 * in the target text box. The control properties move their event handlers whenever a new control
 * is assigned to them.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class FormCalendar : Form
	{

		//Form は、モデルレス ダイアログのコードで Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes base.Dispose run even if disposing the components throws.
			try
			{
				// When disposing is false the call comes from the finalizer, so the managed
				// components are left alone.
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		internal virtual PanelEx PanelEx1
		{
			get
			{
				return _PanelEx1;
			}

			// Synchronized locks on the form instance, so two setter calls cannot run at once.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_PanelEx1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
				return _Panel1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_ok
		{
			get
			{
				return _btn_ok;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new delegate for the same method and target counts as equal, so -= removes the
				// subscription made by the earlier setter call even though it is a different
				// instance.
				EventHandler value_Click = new EventHandler(btn_ok_Click);
				// Unhooking the old button first means it no longer fires the handler once it has
				// been replaced.
				if (_btn_ok != null)
				{
					_btn_ok.Click -= value_Click;
				}
				_btn_ok = value;
				// Assigning null only clears the field and subscribes nothing.
				if (_btn_ok != null)
				{
					_btn_ok.Click += value_Click;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_close
		{
			get
			{
				return _btn_close;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value_Click = new EventHandler(btn_close_Click);
				if (_btn_close != null)
				{
					_btn_close.Click -= value_Click;
				}
				_btn_close = value;
				if (_btn_close != null)
				{
					_btn_close.Click += value_Click;
				}
			}
		}
		internal virtual Calender.Peaks_Calendar7 calendar
		{
			get
			{
				return _calendar;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both calendar events move together from the old control to the new one, so
				// neither stays on a replaced calendar.
				Calender.Peaks_Calendar7.DateDoubleClickEventHandler value_DateDoubleClick = new Calender.Peaks_Calendar7.DateDoubleClickEventHandler(calendar_DateDoubleClick);
				Calender.Peaks_Calendar7.DateChangedEventHandler value_DateChanged = new Calender.Peaks_Calendar7.DateChangedEventHandler(calendar_DateChanged);
				// The cast to object forces a plain reference check, bypassing any != operator the
				// control type defines.
				if ((object)_calendar != null)
				{
					_calendar.DateDoubleClick -= value_DateDoubleClick;
					_calendar.DateChanged -= value_DateChanged;
				}
				_calendar = value;
				if ((object)_calendar != null)
				{
					_calendar.DateDoubleClick += value_DateDoubleClick;
					_calendar.DateChanged += value_DateChanged;
				}
			}
		}
		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return _Label1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		internal virtual System.Windows.Forms.TextBox tbx_age
		{
			get
			{
				return _tbx_age;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_tbx_age = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_date
		{
			get
			{
				return _lbl_date;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_date = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_date_ja
		{
			get
			{
				return _lbl_date_ja;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_date_ja = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_age
		{
			get
			{
				return _lbl_age;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_age = value;
			}
		}
		internal virtual System.Windows.Forms.Timer Timer1
		{
			get
			{
				return _Timer1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Timer1 follows the same pattern: Tick is unhooked from the old timer and hooked
				// to the new one.
				EventHandler value_Tick = new EventHandler(Timer1_Tick);
				if (_Timer1 != null)
				{
					_Timer1.Tick -= value_Tick;
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += value_Tick;
				}
			}
		}
		private IContainer components;
		[AccessedThroughProperty("PanelEx1")]
		private PanelEx _PanelEx1;
		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_ok")]
		private System.Windows.Forms.Button _btn_ok;
		[AccessedThroughProperty("btn_close")]
		private System.Windows.Forms.Button _btn_close;
		[AccessedThroughProperty("calendar")]
		private Calender.Peaks_Calendar7 _calendar;
		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;
		[AccessedThroughProperty("tbx_age")]
		private System.Windows.Forms.TextBox _tbx_age;
		[AccessedThroughProperty("lbl_date")]
		private System.Windows.Forms.Label _lbl_date;
		[AccessedThroughProperty("lbl_date_ja")]
		private System.Windows.Forms.Label _lbl_date_ja;
		[AccessedThroughProperty("lbl_age")]
		private System.Windows.Forms.Label _lbl_age;
		[AccessedThroughProperty("Timer1")]
		private System.Windows.Forms.Timer _Timer1;
		/// <summary>
		/// Holds the screen point given to every constructor.
		/// </summary>
		private Point m_startPos;
		/// <summary>
		/// FormClosed reads tbx.Handle, so tbx must be set by the time the form closes.
		/// </summary>
		public System.Windows.Forms.TextBox tbx;
		private bool m_is_age;
		private int m_age_year;
		private int m_age_month;
		/// <summary>
		/// Stays at default(DateTime), which is DateTime.MinValue, when the two-argument
		/// constructor is used.
		/// </summary>
		private System.DateTime filter_date;
		private bool m_ButtomUp;
		private int m_elapsedYear;
		private int m_elapsedMonth;
		public string m_consult_date;
		public bool is_select;
		private PreventType m_preventType;
		/// <summary>
		///ウィンドウに影を付けるクラススタイルです。
		///</summary>
		private static readonly int CS_DROPSHADOW = 0x20000;
		/// <summary>
		///ウィンドウの作成時にクラススタイルへ影を追加します。
		///</summary>
		protected override System.Windows.Forms.CreateParams CreateParams
		{
			get
			{
				System.Windows.Forms.CreateParams @params = base.CreateParams;
				// OR adds the drop-shadow bit and keeps every class style the base form already
				// set.
				@params.ClassStyle = @params.ClassStyle | CS_DROPSHADOW;
				return @params;
			}
		}

		//疾病リスク治具用 ペットクル7 #

		public enum PreventType
		{
			//ワクチン
			Vaccine = 0,
			//フィラリア予防
			Filaria = 1,
			//ノミダニ予防
			Nomi = 2,
			//狂犬病予防
			Kyoken = 3,
			//ネコ白血病・エイズ（年１回の検査）+年２ワクチン
			NekoExam = 4
		}



		//キャレット機能をＯＳから制御するＡＰＩ（デバッグ用） 07054
		[DllImport("user32.dll", EntryPoint = "HideCaret", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern bool HideCaret(IntPtr hWnd);
		//キャレット機能をＯＳから制御するＡＰＩ（デバッグ用） 07054
		[DllImport("user32.dll", EntryPoint = "ShowCaret", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		public static extern bool ShowCaret(IntPtr hWnd);
		public string GetSelectedDay
		{
			// The parts are not zero-padded, so 5 March 2024 gives "2024/3/5".
			get
			{
				//「yyyy/mm/dd」で返す
				string strdtm = calendar.Day.Year.ToString() + "/" + calendar.Day.Month.ToString() + "/" + calendar.Day.Day.ToString();
				return strdtm;
			}
		}
		public static Size GetFromSize
		{
			get
			{
				// A fixed size that does not depend on any instance, so callers can read it before
				// building the form.
				Size size_from = new Size(337, 220);
				return size_from;
			}
		}
		public bool SetButtomUp
		{
			// Write-only; m_ButtomUp starts false in each constructor.
			set
			{
				m_ButtomUp = value;
			}
		}

		//コンストラクタには座標を指定する
		public FormCalendar(Point startpos, ref System.Windows.Forms.TextBox tbx)
		{
			// The handlers are attached before InitializeComponent, so they are in place before
			// the form loads.
			Load += new System.EventHandler(FormCalendar_Load);
			Deactivate += new System.EventHandler(FormCalendar_Deactivate);
			FormClosed += new System.Windows.Forms.FormClosedEventHandler(FormCalendar_FormClosed);
			this.tbx = null;
			m_is_age = false;
			m_ButtomUp = false;
			m_elapsedMonth = -1;
			m_consult_date = "";
			//デフォルト値
			is_select = false;
			// InitializeComponent runs before the arguments are stored, so at that point the
			// fields still hold the defaults set above.
			InitializeComponent();
			m_startPos = startpos;
			// Only the reference the caller's variable holds right now is copied; if the caller
			// later points that variable at another text box, this field does not change.
			this.tbx = tbx;
		}
		//説明変数付きコンストラクタ
		public FormCalendar(Point startpos, ref System.Windows.Forms.TextBox tbx, System.DateTime dt)
		{
			Load += new System.EventHandler(FormCalendar_Load);
			Deactivate += new System.EventHandler(FormCalendar_Deactivate);
			FormClosed += new System.Windows.Forms.FormClosedEventHandler(FormCalendar_FormClosed);
			this.tbx = null;
			m_is_age = false;
			m_ButtomUp = false;
			m_elapsedMonth = -1;
			m_consult_date = "";
			is_select = false;
			//デフォルト値
			InitializeComponent();
			m_startPos = startpos;
			this.tbx = tbx;
			// The date is kept in filter_date; this constructor leaves m_is_age at false.
			filter_date = dt;
		}
		//説明変数付きコンストラクタ
		public FormCalendar(Point startpos, ref System.Windows.Forms.TextBox tbx, System.DateTime dt, bool is_age)
		{
			Load += new System.EventHandler(FormCalendar_Load);
			Deactivate += new System.EventHandler(FormCalendar_Deactivate);
			FormClosed += new System.Windows.Forms.FormClosedEventHandler(FormCalendar_FormClosed);
			this.tbx = null;
			m_is_age = false;
			m_ButtomUp = false;
			m_elapsedMonth = -1;
			m_consult_date = "";
			is_select = false;
			//デフォルト値
			InitializeComponent();
			m_startPos = startpos;
			this.tbx = tbx;
			filter_date = dt;
			// This is the only place m_is_age can become true.
			m_is_age = is_age;
		}
		//メインフォームから呼び出すと動く。カレンダーから動かすとアクティブになるけど
		//メインフォームでも動かなくさせたいのでこのメソッドをＯＮにしておく
		//Calenderコンポーネントのプロパティにも入れてあるけどそっちを呼んでも何故か動かんぽ
		//x'mainfromにControl_LostFocusイベントをＯＮにしても動かんかったのでこの設定
		private void FormCalendar_Deactivate(object sender, EventArgs e)
		{
			// Clicking anywhere outside the form takes activation away and closes it.
			Close();
		}
		private void FormCalendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			//キャレットを表示する
			ShowCaret(tbx.Handle);
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			// Removing the Deactivate handler first means the deactivation that can follow Close
			// does not call Close a second time; the new delegate matches the one attached in the
			// constructor.
			this.Deactivate -= new EventHandler(FormCalendar_Deactivate);
			//ここにイベントハンドラ定義を入れないと消せるから注意。。。。
			Close();
		}

	}
}
