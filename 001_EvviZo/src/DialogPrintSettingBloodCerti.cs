/*
 * A Windows Forms dialog that collects print settings for blood-exam output and computes page
 * placement. It can be built for one of the PrintMode outputs with a title array, or for a blood
 * list with a pet id, a list of ids and a history count. Radio buttons record the chosen typical
 * number in m_typicalNo, and the attending combo box is filled from ClinicSettings. The printer,
 * paper, position, orientation, source and colour fields are written to the registry under a
 * caller-supplied key. GetPrintMargins centres a C1Report horizontally on the printer's printable
 * area and keeps top and bottom gaps.
 */
using g;
using C1.C1Report;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using w;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPrintSettingBloodCerti : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_print")]
		private Button _btn_print;

		[AccessedThroughProperty("btn_preview")]
		private Button _btn_preview;

		[AccessedThroughProperty("gbx_msg")]
		private GroupBox _gbx_msg;

		[AccessedThroughProperty("lbl_msg")]
		private Label _lbl_msg;

		[AccessedThroughProperty("gbx_prt_setting")]
		private GroupBox _gbx_prt_setting;

		[AccessedThroughProperty("lbl_land")]
		private Label _lbl_land;

		[AccessedThroughProperty("btn_prt_setting")]
		private Button _btn_prt_setting;

		[AccessedThroughProperty("lbl_paper_name")]
		private Label _lbl_paper_name;

		[AccessedThroughProperty("lbl_prt_name")]
		private Label _lbl_prt_name;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("lbl_msg_prtset_load")]
		private Label _lbl_msg_prtset_load;

		[AccessedThroughProperty("gbx_typical")]
		private GroupBox _gbx_typical;

		[AccessedThroughProperty("rbtn_typical3")]
		private RadioButton _rbtn_typical3;

		[AccessedThroughProperty("rbtn_typical2")]
		private RadioButton _rbtn_typical2;

		[AccessedThroughProperty("rbtn_typical1")]
		private RadioButton _rbtn_typical1;

		[AccessedThroughProperty("pnl_blood_list_prtset")]
		private Panel _pnl_blood_list_prtset;

		[AccessedThroughProperty("pnl_prt_setting")]
		private Panel _pnl_prt_setting;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("pnl_blood_graph_prtset")]
		private Panel _pnl_blood_graph_prtset;

		[AccessedThroughProperty("gbx_attending")]
		private GroupBox _gbx_attending;

		[AccessedThroughProperty("cbx_job_title")]
		private CheckBox _cbx_job_title;

		[AccessedThroughProperty("rbtn_attending")]
		private RadioButton _rbtn_attending;

		[AccessedThroughProperty("rbtn_director")]
		private RadioButton _rbtn_director;

		[AccessedThroughProperty("cbbx_attending")]
		private ComboBox _cbbx_attending;

		[AccessedThroughProperty("cbx_print_dupe")]
		private CheckBox _cbx_print_dupe;

		[AccessedThroughProperty("Timer1")]
		private Timer _Timer1;

		[AccessedThroughProperty("pnl_print_format")]
		private Panel _pnl_print_format;

		[AccessedThroughProperty("gbx_kn_format")]
		private GroupBox _gbx_kn_format;

		[AccessedThroughProperty("cbbx_kensa_format")]
		private ComboBox _cbbx_kensa_format;

		/// <summary>
		/// Registry key strings, filled once by the static constructor from getstring.
		/// </summary>
		private static readonly string s_regKey;

		private static readonly string s_regSubKey;

		/// <summary>
		/// Title strings passed in by the print-mode constructor; the blood-list constructor sets a
		/// single empty entry.
		/// </summary>
		private string[] m_sTitle;

		/// <summary>
		/// Set from the Tag of whichever typical radio button was most recently checked; stays
		/// empty until one is checked.
		/// </summary>
		internal string m_typicalNo = "";

		internal string m_targetId = "";

		/// <summary>
		/// Selects the margin gaps in GetPrintMargins: Graph gets a larger bottom gap than every
		/// other mode.
		/// </summary>
		internal PrintMode m_printMode = PrintMode.One;

		/// <summary>
		/// True only when the blood-list constructor was used, along with m_selPetId, m_blIdList
		/// and m_blRirekiCnt.
		/// </summary>
		private bool m_isBloodList = false;

		private int m_selPetId = -1;

		private List<string> m_blIdList;

		private int m_blRirekiCnt = -1;

		/// <summary>
		/// The printer, paper, landscape, source and colour fields are written to the registry as
		/// they stand by SavePrintSetting.
		/// </summary>
		private string m_printerName = "";

		internal string m_paperName = "";

		internal string m_landscape = getstring(101953);

		internal string m_color = getstring(102002);

		internal string m_sourceName = "";

		/// <summary>
		/// Saved together with m_posY as one "x,y" string; both start at 0 in each constructor.
		/// </summary>
		private int m_posX;

		private int m_posY;

		/// <summary>
		/// Assigning the preview form through the m_frmpreview property moves the Shown handler
		/// onto the new instance.
		/// </summary>
		[AccessedThroughProperty("m_frmpreview")]
		private FormPrintPreview _m_frmpreview;

		internal virtual Panel Panel2
		{
			get{  return _Panel2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _Panel2 = value; }
		}

		/// <summary>
		/// Each event-bearing control property unhooks its handler from the old control and hooks
		/// it onto the new one, so reassigning a control never leaves the handler attached twice or
		/// on a stale control. The setter is synchronized on the form instance.
		/// </summary>
		internal virtual Button btn_cancel
		{
			get{  return _btn_cancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = btn_cancel_Click;
				if (_btn_cancel != null)
				{ _btn_cancel.Click -= value2; }
				_btn_cancel = value;
				if (_btn_cancel != null)
				{ _btn_cancel.Click += value2; } }
		}

		internal virtual Button btn_print
		{
			get{  return _btn_print; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = btn_print_Click;
				if (_btn_print != null)
				{ _btn_print.Click -= value2; }
				_btn_print = value;
				if (_btn_print != null)
				{ _btn_print.Click += value2; } }
		}

		internal virtual Button btn_preview
		{
			get{  return _btn_preview; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = btn_preview_Click;
				if (_btn_preview != null)
				{ _btn_preview.Click -= value2; }
				_btn_preview = value;
				if (_btn_preview != null)
				{ _btn_preview.Click += value2; } }
		}

		internal virtual GroupBox gbx_msg
		{
			get{  return _gbx_msg; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _gbx_msg = value; }
		}

		internal virtual Label lbl_msg
		{
			get{  return _lbl_msg; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _lbl_msg = value; }
		}

		internal virtual GroupBox gbx_prt_setting
		{
			get{  return _gbx_prt_setting; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _gbx_prt_setting = value; }
		}

		internal virtual Label lbl_land
		{
			get{  return _lbl_land; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _lbl_land = value; }
		}

		internal virtual Button btn_prt_setting
		{
			get{  return _btn_prt_setting; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = btn_prt_setting_Click;
				if (_btn_prt_setting != null)
				{ _btn_prt_setting.Click -= value2; }
				_btn_prt_setting = value;
				if (_btn_prt_setting != null)
				{ _btn_prt_setting.Click += value2; } }
		}

		internal virtual Label lbl_paper_name
		{
			get{  return _lbl_paper_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _lbl_paper_name = value; }
		}

		internal virtual Label lbl_prt_name
		{
			get{  return _lbl_prt_name; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _lbl_prt_name = value; }
		}

		internal virtual Label Label13
		{
			get{  return _Label13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _Label13 = value; }
		}

		internal virtual Label Label14
		{
			get{  return _Label14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _Label14 = value; }
		}

		internal virtual Label Label15
		{
			get{  return _Label15; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _Label15 = value; }
		}

		internal virtual Label lbl_msg_prtset_load
		{
			get{  return _lbl_msg_prtset_load; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _lbl_msg_prtset_load = value; }
		}

		internal virtual GroupBox gbx_typical
		{
			get{  return _gbx_typical; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _gbx_typical = value; }
		}

		/// <summary>
		/// All three typical radio buttons share rbtn_typical_CheckedChanged.
		/// </summary>
		internal virtual RadioButton rbtn_typical3
		{
			get{  return _rbtn_typical3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = rbtn_typical_CheckedChanged;
				if (_rbtn_typical3 != null)
				{ _rbtn_typical3.CheckedChanged -= value2; }
				_rbtn_typical3 = value;
				if (_rbtn_typical3 != null)
				{ _rbtn_typical3.CheckedChanged += value2; } }
		}

		internal virtual RadioButton rbtn_typical2
		{
			get{  return _rbtn_typical2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = rbtn_typical_CheckedChanged;
				if (_rbtn_typical2 != null)
				{ _rbtn_typical2.CheckedChanged -= value2; }
				_rbtn_typical2 = value;
				if (_rbtn_typical2 != null)
				{ _rbtn_typical2.CheckedChanged += value2; } }
		}

		internal virtual RadioButton rbtn_typical1
		{
			get{  return _rbtn_typical1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = rbtn_typical_CheckedChanged;
				if (_rbtn_typical1 != null)
				{ _rbtn_typical1.CheckedChanged -= value2; }
				_rbtn_typical1 = value;
				if (_rbtn_typical1 != null)
				{ _rbtn_typical1.CheckedChanged += value2; } }
		}

		internal virtual Panel pnl_blood_list_prtset
		{
			get{  return _pnl_blood_list_prtset; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _pnl_blood_list_prtset = value; }
		}

		internal virtual Panel pnl_prt_setting
		{
			get{  return _pnl_prt_setting; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _pnl_prt_setting = value; }
		}

		internal virtual Label Label1
		{
			get{  return _Label1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _Label1 = value; }
		}

		internal virtual Panel pnl_blood_graph_prtset
		{
			get{  return _pnl_blood_graph_prtset; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _pnl_blood_graph_prtset = value; }
		}

		internal virtual GroupBox gbx_attending
		{
			get{  return _gbx_attending; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _gbx_attending = value; }
		}

		internal virtual CheckBox cbx_job_title
		{
			get{  return _cbx_job_title; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = cbx_job_title_CheckedChanged;
				if (_cbx_job_title != null)
				{ _cbx_job_title.CheckedChanged -= value2; }
				_cbx_job_title = value;
				if (_cbx_job_title != null)
				{ _cbx_job_title.CheckedChanged += value2; } }
		}

		internal virtual RadioButton rbtn_attending
		{
			get{  return _rbtn_attending; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = rbtn_attending_CheckedChanged;
				if (_rbtn_attending != null)
				{ _rbtn_attending.CheckedChanged -= value2; }
				_rbtn_attending = value;
				if (_rbtn_attending != null)
				{ _rbtn_attending.CheckedChanged += value2; } }
		}

		internal virtual RadioButton rbtn_director
		{
			get{  return _rbtn_director; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = rbtn_director_CheckedChanged;
				if (_rbtn_director != null)
				{ _rbtn_director.CheckedChanged -= value2; }
				_rbtn_director = value;
				if (_rbtn_director != null)
				{ _rbtn_director.CheckedChanged += value2; } }
		}

		internal virtual ComboBox cbbx_attending
		{
			get{  return _cbbx_attending; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _cbbx_attending = value; }
		}

		internal virtual CheckBox cbx_print_dupe
		{
			get{  return _cbx_print_dupe; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _cbx_print_dupe = value; }
		}

		/// <summary>
		/// The timer's Tick is wired to Timer1_Tick through this setter in the same way as the
		/// buttons.
		/// </summary>
		internal virtual Timer Timer1
		{
			get{  return _Timer1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = Timer1_Tick;
				if (_Timer1 != null)
				{ _Timer1.Tick -= value2; }
				_Timer1 = value;
				if (_Timer1 != null)
				{ _Timer1.Tick += value2; } }
		}

		internal virtual Panel pnl_print_format
		{
			get{  return _pnl_print_format; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _pnl_print_format = value; }
		}

		internal virtual GroupBox gbx_kn_format
		{
			get{  return _gbx_kn_format; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _gbx_kn_format = value; }
		}

		internal virtual ComboBox cbbx_kensa_format
		{
			get{  return _cbbx_kensa_format; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set{ _cbbx_kensa_format = value; }
		}

		private FormPrintPreview m_frmpreview
		{
			get{  return _m_frmpreview; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{ EventHandler value2 = m_frmpreview_Shown;
				if (_m_frmpreview != null)
				{ _m_frmpreview.Shown -= value2; }
				_m_frmpreview = value;
				if (_m_frmpreview != null)
				{ _m_frmpreview.Shown += value2; } }
		}

		/// <summary>
		/// Disposes the designer container only on explicit disposal; base.Dispose runs even if
		/// that throws.
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{   components.Dispose(); }
			}
			finally
			{   base.Dispose(disposing); }
		}

		/// <summary>
		/// Runs once before first use of the type, so every instance sees the same registry key
		/// strings.
		/// </summary>
		static DialogPrintSettingBloodCerti()
		{
			s_regKey = getstring(102000);
			s_regSubKey = getstring(102001);
		}

		/// <summary>
		/// Print-mode construction. Load and Shown are hooked before InitializeComponent, and the
		/// mode and titles are stored after it.
		/// </summary>
		internal DialogPrintSettingBloodCerti(PrintMode fntPrintMode, string[] xSTitle)
		{
			Load += DialogPrintSettingBloodCerti_Load;
			Shown += DialogPrintSettingBloodCerti_Shown;
			m_posX = 0;
			m_posY = 0;
			// Control creation assigns the controls through their properties, which is what
			// attaches their event handlers.
			InitializeComponent();
			m_printMode = fntPrintMode;
			m_sTitle = xSTitle;
		}

		/// <summary>
		/// Blood-list construction: the mode is fixed to One, the title array gets one empty entry,
		/// and the pet, list and history values are kept for later use.
		/// </summary>
		internal DialogPrintSettingBloodCerti(int rSelPetID, List<string> rSBlId, int rBlRirekiCnt)
		{
			Load += DialogPrintSettingBloodCerti_Load;
			Shown += DialogPrintSettingBloodCerti_Shown;
			m_posX = 0;
			m_posY = 0;
			InitializeComponent();
			m_printMode = PrintMode.One;
			m_sTitle = new string[1] { "" };
			m_selPetId = rSelPetID;
			m_blIdList = rSBlId;
			m_blRirekiCnt = rBlRirekiCnt;
			m_isBloodList = true;
		}

		/// <summary>
		/// Closing with DialogResult.Cancel lets the caller tell cancel apart from other outcomes.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		/// <summary>
		/// Maps an exam source string to a display name. Six values map straight to a fixed name.
		/// Four more are resolved by stripping a fixed substring and reading the first cell of a
		/// query on ac.MST_BLOOD_EXAM_USER. Any other input, an empty query result or a failed
		/// query returns "".
		/// </summary>
		private string GetExamItemName(string sSource)
		{
			string result = "";
			string text = sSource;
			// CompareString with TextCompare false is a case-sensitive binary comparison; a result
			// of 0 means equal.
			if (!(Operators.CompareString(text, getstring(102025), TextCompare: false) != 0))
			{
				result = getstring(102026);
			}
			else if (!(Operators.CompareString(text, getstring(102027), TextCompare: false) != 0))
			{
				result = getstring(102028);
			}
			else if (!(Operators.CompareString(text, getstring(102029), TextCompare: false) != 0))
			{
				result = getstring(102030);
			}
			else if (!(Operators.CompareString(text, getstring(102031), TextCompare: false) != 0))
			{
				result = getstring(102032);
			}
			else if (!(Operators.CompareString(text, getstring(102033), TextCompare: false) != 0))
			{
				result = getstring(102034);
			}
			else if (!(Operators.CompareString(text, getstring(102035), TextCompare: false) != 0))
			{
				result = getstring(102036);
			}
			else
			{
				if (Operators.CompareString(text, getstring(102037), TextCompare: false) == 0 || Operators.CompareString(text, getstring(102039), TextCompare: false) == 0 || Operators.CompareString(text, getstring(102041), TextCompare: false) == 0 || Operators.CompareString(text, getstring(102043), TextCompare: false) == 0)
				{
					// The stripped value is concatenated straight into the SQL text between two
					// fixed fragments.
					string text2 = sSource.Replace(getstring(102059), "");
					try
					{
						string[] array = new string[5] { getstring(102061), ac.MST_BLOOD_EXAM_USER, getstring(102062), null, null };
						array[3] = text2;
						array[4] = getstring(99409);
						SqlDataAdapter selectCommand = new SqlDataAdapter(string.Concat(array), ac.ConnectionString2);
						DataTable dataTable = new DataTable();
						selectCommand.Fill(dataTable);
						// With no rows, Rows[0] throws and the catch below leaves result as "".
						result = Conversions.ToString(dataTable.Rows[0][0]);
					}
					catch (Exception ex)
					{
						// Query errors are swallowed, and the project error state is cleared so
						// nothing carries over.
						ProjectData.SetProjectError(ex);
						Exception ex2 = ex;
						ProjectData.ClearProjectError();
					}
				}
			}
			return result;
		}

		/// <summary>
		/// Switching between radio buttons raises CheckedChanged on both the old and new button.
		/// Only the newly checked one writes, so m_typicalNo ends as the new Tag, or "" when the
		/// Tag is null.
		/// </summary>
		private void rbtn_typical_CheckedChanged(object sender, EventArgs e)
		{
			RadioButton radioButton = (RadioButton)sender;
			if (radioButton.Checked)
			{
				m_typicalNo = Conversions.ToString(radioButton.Tag);
			}
		}

		/// <summary>
		/// Always clears first, so repeated calls do not pile up entries. isAttending true lists
		/// staff; otherwise the director comes first, followed by the veterinarians.
		/// </summary>
		private void SetAttendingItems(ComboBox cbbxAttending, bool isAttending = false)
		{
			cbbxAttending.Items.Clear();
			if (isAttending)
			{
				cbbxAttending.Items.AddRange(ClinicSettings.GetStaffs());
			}
			else
			{
				cbbxAttending.Items.Add(ClinicSettings.GetDirector());
				cbbxAttending.Items.AddRange(ClinicSettings.GetVeterinarys());
			}
		}

		/// <summary>
		/// Both radio handlers forward to OnDirectorChecked or OnAttendingChecked with the sender
		/// unwrapped by GetObjectValue.
		/// </summary>
		private void rbtn_director_CheckedChanged(object sender, EventArgs e)
		{
			OnDirectorChecked(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void rbtn_attending_CheckedChanged(object sender, EventArgs e)
		{
			OnAttendingChecked(RuntimeHelpers.GetObjectValue(sender), e);
		}

		/// <summary>
		/// Writes six values under sKey. For example, m_posX 12 and m_posY 3 are stored as "12,3".
		/// </summary>
		private void SavePrintSetting(string sKey)
		{
			EtcFunction.SetRegistrySetting(sKey, ac.REG_NAME_PRINTERNAME, m_printerName);
			EtcFunction.SetRegistrySetting(sKey, ac.REG_NAME_PAPERNAME, m_paperName);
			EtcFunction.SetRegistrySetting(sKey, ac.wO, Conversions.ToString(m_posX) + "," + Conversions.ToString(m_posY));
			EtcFunction.SetRegistrySetting(sKey, ac.REG_NAME_LANDSCAPE, m_landscape);
			EtcFunction.SetRegistrySetting(sKey, ac.REG_NAME_SOURCENAME, m_sourceName);
			EtcFunction.SetRegistrySetting(sKey, ac.REG_NAME_COLOR, m_color);
		}

		/// <summary>
		/// Converts the report's layout width to millimetres by dividing by 56.7, which is about
		/// 1440/25.4, the twips per millimetre. It then picks the gaps: Graph uses a 5 mm minimum
		/// top and a 7.8 mm minimum bottom, and other modes use 5 mm for both.
		/// </summary>
		internal Margins GetPrintMargins(PrintDocument printDoc, C1Report c1Report)
		{
			double num = c1Report.Layout.Width / 56.7;
			Margins result = default(Margins);
			// Example: a width of 10773 gives 10773 / 56.7 = 190 mm.
			result = ((m_printMode != PrintMode.Graph) ? GetPrintMargins(printDoc, num, 5.0, 5.0) : GetPrintMargins(printDoc, num, 5.0, 7.8));
			return result;
		}

		/// <summary>
		/// Returns margins in hundredths of an inch: left centres the content width, right is 0,
		/// top is the printable top raised to dblGapLeftMM, and bottom is the unprintable bottom
		/// band raised to dblGapBottomMM. With printable area X=25, Y=25, W=777, H=1119 and a 190
		/// mm width, this gives left 39, top 25, bottom 25 (31 in Graph mode).
		/// </summary>
		private Margins GetPrintMargins(PrintDocument printDoc, double dblWidthMM, double dblGapLeftMM, double dblGapBottomMM)
		{
			RectangleF printableArea = printDoc.DefaultPageSettings.PrintableArea;
			// PrintableArea is in hundredths of an inch, and 0.254 turns it into millimetres: 777
			// becomes 197.358 mm.
			RectangleF rectangleF = new RectangleF((float)((double)printableArea.X * 0.254), (float)((double)printableArea.Y * 0.254), (float)((double)printableArea.Width * 0.254), (float)((double)printableArea.Height * 0.254));
			// When the printable area is still reported in portrait shape but the printer defaults
			// to landscape, X with Y and width with height are swapped so the rectangle matches
			// the turned page.
			if ((double)printableArea.Width < (double)printableArea.Height && printDoc.PrinterSettings.DefaultPageSettings.Landscape)
			{
				rectangleF = new RectangleF((float)((double)printableArea.Y * 0.254), (float)((double)printableArea.X * 0.254), (float)((double)printableArea.Height * 0.254), (float)((double)printableArea.Width * 0.254));
			}
			// Spare width is split evenly, and a report wider than the printable area is clamped
			// to 0 rather than going negative. Example: (197.358 - 190) / 2 = 3.679 mm.
			double num = ((double)rectangleF.Width - dblWidthMM) / 2.0;
			if (num < 0.0)
			{
				num = 0.0;
			}
			// The left margin is the printable left edge plus half the spare width. Example: 6.35
			// + 3.679 = 10.029 mm, which becomes 39 after conversion.
			double num2 = (double)rectangleF.X + num;
			double num3 = (double)rectangleF.Y;
			// The top margin comes from the printable Y, but is compared against the dblGapLeftMM
			// argument.
			if (num3 < dblGapLeftMM)
			{
				num3 = dblGapLeftMM;
			}
			// The page is taken as 297 mm tall, the A4 portrait height. Example: 297 - 6.35 -
			// 284.226 = 6.424 mm left below the printable area.
			double num4 = 297.0 - (double)rectangleF.Y - (double)rectangleF.Height;
			if ((double)printableArea.Width < (double)printableArea.Height && printDoc.PrinterSettings.DefaultPageSettings.Landscape)
			{
				// For the swapped landscape case, 210 mm (the A4 short side) becomes the page
				// height.
				num4 = 210.0 - (double)rectangleF.Y - (double)rectangleF.Height;
			}
			if (num4 < 0.0)
			{
				num4 = 0.0;
			}
			// Raises the bottom to the minimum gap. Example: 6.424 mm stays under the 5 mm gap,
			// but Graph's 7.8 mm replaces it.
			if (num4 < dblGapBottomMM)
			{
				num4 = dblGapBottomMM;
			}
			// The int casts are checked, so an out-of-range value throws OverflowException instead
			// of wrapping.
			checked
			{
				// Millimetres are converted back to hundredths of an inch with Math.Round.
				// Example: 10.029 / 0.254 = 39.48 rounds to 39.
				Margins result = new Margins((int)Math.Round(num2 / 0.254), 0, (int)Math.Round(num3 / 0.254), (int)Math.Round(num4 / 0.254));
				return result;
			}
		}

		/// <summary>
		/// The output kinds this dialog can be created for. Only Graph changes the margin
		/// calculation shown here.
		/// </summary>
		internal enum PrintMode
		{
			One = 0,
			Histoty = 1,
			Graph = 2,
			CSV = 3
		}
	}
}
