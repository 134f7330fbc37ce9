/*
 * Windows Forms dialog that collects print settings for a C1Report printout tied to one of two
 * kinds of exam record, picked by the constructor's type argument. The constructor sets field
 * defaults, builds the controls, then stores the record id in one of two id fields.
 * Designer-backed properties attach and detach each control's event handlers when the control is
 * assigned. Helper methods fill labels with a birthday or age, find the linked record of the other
 * kind through a shared consult id in SQL Server, centre the report on an A4 page to get margins,
 * and write the chosen printer and paper values to the registry.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.C1Report;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using EvviZo;
using Common = w.EtcFunction;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPrintSettingCertiNyoBen : Form
	{
		/// <summary>
		/// Static and read-only, so every instance of the dialog shares this one key string.
		/// </summary>
		private static readonly string print_setting_key = "";

		/// <summary>
		/// Designer container; Dispose releases it together with the components it holds.
		/// </summary>
		private System.ComponentModel.IContainer components;
		private GroupBox _gbx_pet_nybk;
		private RadioButton _rbtn_pet_age;
		private Label _lbl_pet;
		private CheckBox _cbx_pet_chan;
		private RadioButton _rbtn_pet_birth;
		private Panel _Panel2;
		private Button _btn_cancel;
		private Button _btn_print;
		private CheckBox _cbx_print_dupe;
		private Button _btn_preview;
		private GroupBox _gbx_combine_nybk;
		private Label _lbl_msg_nybk;
		private RadioButton _rbtn_one;
		private RadioButton _rbtn_combine;
		private GroupBox _gbx_msg;
		private Label _lbl_msg;
		private GroupBox _gbx_prt_setting;
		private Label _lbl_land;
		private Button _btn_prt_setting;
		private Label _lbl_paper_name;
		private Label _lbl_prt_name;
		private Label _Label13;
		private Label _Label14;
		private Label _Label15;
		private Label _lbl_msg_prtset_load;
		private Timer _Timer1;
		/// <summary>
		/// Backing field for m_frmpreview, whose setter moves the Shown handler from the old
		/// preview form to the new one.
		/// </summary>
		private FormPrintPreview _m_frmpreview;

        /// <summary>
        /// Passing nyo_ben_type 0 stores nyo_ben_id in id_index_nyo_ben; any other value stores it
        /// in id_index_nyo_ben_yosi. The id field that is not chosen keeps -1.
        /// </summary>
        public DialogPrintSettingCertiNyoBen(int nyo_ben_type, int nyo_ben_id)
		{
			// Load and Shown are subscribed before InitializeComponent, so both handlers are in
			// place before the form can be shown.
			Load += new System.EventHandler(this.DialogPrintSettingCertiNyoBen_Load);
			Shown += new System.EventHandler(this.DialogPrintSettingCertiNyoBen_Shown);
            nyo_ben_select = 0;

			nyo_ben_item = new List<string>();

			//印刷試行フラグ
			flagTesuPrint = false;
			id_index_nyo_ben = -1;
			id_index_nyo_ben_yosi = -1;
			name_printer = "";
			printername_new = "";
			name_papersize = "";
			// string_idx starts as a Visual Basic newline, not as an empty string like the other
			// text fields.
			string_idx = Constants.vbNewLine;
			string_source = "";
			m_pp_kbn = "";

			shouhin_max_y = 0;
			shouhin_max_x = 0;

			// Builds the controls through the designer properties, which wires each control's
			// handlers as it is assigned.
			InitializeComponent();

			// The id is assigned after the controls exist, overwriting the -1 defaults set above.
			nyo_ben_select = nyo_ben_type;
			if (nyo_ben_select == 0)
			{
				id_index_nyo_ben = nyo_ben_id;
			}
			else
			{
				id_index_nyo_ben_yosi = nyo_ben_id;
			}

		}

		/// <summary>
		/// The finally block makes sure base.Dispose still runs even if disposing the container
		/// throws.
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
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

        /// <summary>
        /// The Synchronized setter locks the form instance while it removes m_frmpreview_Shown from
        /// the old preview form and adds it to the new one, so a form is never left with two
        /// subscriptions. Assigning null only detaches the handler.
        /// </summary>
        private FormPrintPreview m_frmpreview
		{
			get
			{
				return _m_frmpreview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = m_frmpreview_Shown;
				if (_m_frmpreview != null)
				{
					_m_frmpreview.Shown -= eventHandler;
				}
				_m_frmpreview = value;
				if (_m_frmpreview != null)
				{
					_m_frmpreview.Shown += eventHandler;
				}
			}
		}
		private int nyo_ben_select;
		private List<string> nyo_ben_item;
		private bool flagTesuPrint;

		/// <summary>
		/// Setters such as this one only store the control; only the properties for controls with
		/// handlers rewire events.
		/// </summary>
		internal virtual GroupBox gbx_pet_nybk
		{
			get
			{
				return _gbx_pet_nybk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_pet_nybk = value;
			}
		}
		internal virtual RadioButton rbtn_pet_age
		{
			get
			{
				return _rbtn_pet_age;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Reassigning the radio button moves rbntpetNYBenchange to the new instance, so a
				// replaced button stops raising it.
				EventHandler eventHandler = rbntpetNYBenchange;
				if (_rbtn_pet_age != null)
				{
					_rbtn_pet_age.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_age = value;
				if (_rbtn_pet_age != null)
				{
					_rbtn_pet_age.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Label lbl_pet
		{
			get
			{
				return _lbl_pet;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_pet = value;
			}
		}
		internal virtual CheckBox cbx_pet_chan
		{
			get
			{
				return _cbx_pet_chan;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_pet_chan = value;
			}
		}
		internal virtual RadioButton rbtn_pet_birth
		{
			get
			{
				return _rbtn_pet_birth;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = rbtn_pet_birth_CheckedChanged;
				if (_rbtn_pet_birth != null)
				{
					_rbtn_pet_birth.CheckedChanged -= eventHandler;
				}
				_rbtn_pet_birth = value;
				if (_rbtn_pet_birth != null)
				{
					_rbtn_pet_birth.CheckedChanged += eventHandler;
				}
			}
		}
		internal virtual Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}
		internal virtual Button btn_cancel
		{
			get
			{
				return _btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The same detach-then-attach pattern keeps exactly one Click subscription on
				// whichever button is assigned.
				EventHandler eventHandler = btn_cancel_Click;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= eventHandler;
				}
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += eventHandler;
				}
			}
		}
		internal virtual Button btn_print
		{
			get
			{
				return _btn_print;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = btn_print_Click;
				if (_btn_print != null)
				{
					_btn_print.Click -= eventHandler;
				}
				_btn_print = value;
				if (_btn_print != null)
				{
					_btn_print.Click += eventHandler;
				}
			}
		}
		internal virtual CheckBox cbx_print_dupe
		{
			get
			{
				return _cbx_print_dupe;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_print_dupe = value;
			}
		}
		internal virtual Button btn_preview
		{
			get
			{
				return _btn_preview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = btn_preview_Click;
				if (_btn_preview != null)
				{
					_btn_preview.Click -= eventHandler;
				}
				_btn_preview = value;
				if (_btn_preview != null)
				{
					_btn_preview.Click += eventHandler;
				}
			}
		}
		internal virtual GroupBox gbx_combine_nybk
		{
			get
			{
				return _gbx_combine_nybk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_combine_nybk = value;
			}
		}
		internal virtual Label lbl_msg_nybk
		{
			get
			{
				return _lbl_msg_nybk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_nybk = value;
			}
		}
		internal virtual RadioButton rbtn_one
		{
			get
			{
				return _rbtn_one;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_one = value;
			}
		}
		internal virtual RadioButton rbtn_combine
		{
			get
			{
				return _rbtn_combine;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_combine = value;
			}
		}
		internal virtual GroupBox gbx_msg
		{
			get
			{
				return _gbx_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_msg = value;
			}
		}
		internal virtual Label lbl_msg
		{
			get
			{
				return _lbl_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg = value;
			}
		}
		internal virtual GroupBox gbx_prt_setting
		{
			get
			{
				return _gbx_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_gbx_prt_setting = value;
			}
		}
		internal virtual Label lbl_land
		{
			get
			{
				return _lbl_land;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_land = value;
			}
		}
		internal virtual Button btn_prt_setting
		{
			get
			{
				return _btn_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler eventHandler = btn_prt_setting_Click;
				if (_btn_prt_setting != null)
				{
					_btn_prt_setting.Click -= eventHandler;
				}
				_btn_prt_setting = value;
				if (_btn_prt_setting != null)
				{
					_btn_prt_setting.Click += eventHandler;
				}
			}
		}
		internal virtual Label lbl_paper_name
		{
			get
			{
				return _lbl_paper_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_paper_name = value;
			}
		}
		internal virtual Label lbl_prt_name
		{
			get
			{
				return _lbl_prt_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_prt_name = value;
			}
		}
		internal virtual Label Label13
		{
			get
			{
				return _Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label13 = value;
			}
		}
		internal virtual Label Label14
		{
			get
			{
				return _Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label14 = value;
			}
		}
		internal virtual Label Label15
		{
			get
			{
				return _Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label15 = value;
			}
		}
		internal virtual Label lbl_msg_prtset_load
		{
			get
			{
				return _lbl_msg_prtset_load;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg_prtset_load = value;
			}
		}
		internal virtual Timer Timer1
		{
			get
			{
				return _Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Tick is wired only through this setter, so a Timer put in the backing field
				// directly would raise no Timer1_Tick.
				EventHandler eventHandler = Timer1_Tick;
				if (_Timer1 != null)
				{
					_Timer1.Tick -= eventHandler;
				}
				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += eventHandler;
				}
			}
		}

		/// <summary>
		/// A caller that opened the dialog with ShowDialog receives Cancel as the result.
		/// </summary>
		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}

		private void btn_preview_Click(object sender, EventArgs e)
		{
			ShowPreview();
		}

		/// <summary>
		/// Requires the MDI parent's consult history form and its CurrentKarte to exist, because F
		/// is read with no null check.
		/// </summary>
		private void SetBirthdayText(Label target)
		{
			string birthday = My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte.F;
			if (Operators.CompareString(birthday, "", false) == 0)
			{
				target.Text = "";
				return;
			}

			// Splitting into N parts makes parts.Length - 1 the number of separators, and that
			// count picks the format below.
			string[] parts = Strings.Split(birthday, "", -1, CompareMethod.Binary);
			switch (parts.Length - 1)
			{
				case 0:
					// With no separator, the value is shown only if it is numeric; otherwise the
					// label is cleared.
					if (Versioned.IsNumeric(parts[0]))
					{
						target.Text = parts[0] + "";
					}
					else
					{
						target.Text = "";
					}
					break;
				case 1:
					// IsDate is checked before ToDate, so a malformed value clears the label
					// instead of throwing a conversion exception.
					target.Text = Information.IsDate(birthday) ? Conversions.ToDate(birthday).ToString("") : "";
					break;
				case 2:
					target.Text = Information.IsDate(birthday) ? Conversions.ToDate(birthday).ToString("") : "";
					break;
				// Three or more separators count as an unrecognised format, and the label is
				// cleared.
				default:
					target.Text = "";
					break;
			}
		}

		/// <summary>
		/// Rebuilds the stored value into a date string, then shows the age that
		/// Common.GetAgeAndMonth returns for it.
		/// </summary>
		private void SetAgeText(Label target)
		{
			string birthday = My.MyProject.Forms.MDIParentStart.childFormConsultHistory.CurrentKarte.F;
			if (Operators.CompareString(birthday, "", false) == 0)
			{
				target.Text = "";
				return;
			}

			string[] parts = Strings.Split(birthday, "", -1, CompareMethod.Binary);
			switch (parts.Length - 1)
			{
				case 0:
					birthday = parts[0] + "";
					break;
				case 1:
					birthday = parts[0] + "" + parts[1] + "";
					break;
				// With two separators the string is already in full three-part form and goes
				// straight to the date check.
				case 2:
					// Three parts are passed through unchanged.
					break;
				// Anything longer returns early, so GetAgeAndMonth is never called with an
				// unrecognised value.
				default:
					target.Text = "";
					return;
			}

			// The rebuilt string is validated again, because a value with the right number of
			// parts can still fail to parse as a date.
			if (!Information.IsDate(birthday))
			{
				target.Text = "";
				return;
			}

			string[] age = Common.GetAgeAndMonth(Conversions.ToDate(birthday));
			// An empty first element leaves only the second part on the label, so a zero leading
			// unit is not printed.
			if (Operators.CompareString(age[0], "", false) == 0)
			{
				target.Text = age[1] + "";
			}
			else
			{
				target.Text = age[0] + "" + age[1] + "";
			}
		}

		/// <summary>
		/// Two parameterised queries: the first reads the consult id from the row with this id, the
		/// second reads the other kind of exam rows for that consult id. Returns -1 when nothing
		/// matches.
		/// </summary>
		private int GetBenExamIdFromNyo(int nyo_id)
		{
			int consult_id = -1;
			string sql = "" + GlobalDefine.TBL_NYO_EXAM + "" + "@id" + "";
			// The adapter opens and closes its own connection during Fill; using disposes it when
			// the block ends.
			using (SqlDataAdapter adapter = new SqlDataAdapter(sql, GlobalDefine.ConnectionString))
			{
				adapter.SelectCommand.Parameters.AddWithValue("@id", nyo_id);
				DataTable table = new DataTable();
				adapter.Fill(table);
				// If no row matches, consult_id stays -1 and the second query still runs with -1.
				if (table.Rows.Count > 0)
				{
					consult_id = Conversions.ToInteger(table.Rows[0][""]);
				}
			}

			int ben_id = -1;
			sql = "" + GlobalDefine.TBL_BEN_EXAM + "" + GlobalDefine.TBL_CONSULT_HISTORY + "" + "@id" + "";
			using (SqlDataAdapter adapter = new SqlDataAdapter(sql, GlobalDefine.ConnectionString))
			{
				adapter.SelectCommand.Parameters.AddWithValue("@id", consult_id);
				DataTable table = new DataTable();
				adapter.Fill(table);
				if (table.Rows.Count > 0)
				{
					// The id comes from the last row returned, while name_printer is overwritten
					// from the first row, so both depend on the query's row order.
					ben_id = Conversions.ToInteger(table.Rows[table.Rows.Count - 1][""]);
					name_printer = Conversions.ToString(table.Rows[0][""]);
				}
				else
				{
					ben_id = -1;
				}
			}
			return ben_id;
		}

		/// <summary>
		/// Mirror of GetBenExamIdFromNyo in the other direction. It also returns -1 when nothing is
		/// found and also overwrites name_printer.
		/// </summary>
		private int GetNyoExamIdFromBen(int ben_id)
		{
			int consult_id = -1;
			string sql = "" + GlobalDefine.TBL_BEN_EXAM + "" + "@id" + "";
			using (SqlDataAdapter adapter = new SqlDataAdapter(sql, GlobalDefine.ConnectionString))
			{
				adapter.SelectCommand.Parameters.AddWithValue("@id", ben_id);
				DataTable table = new DataTable();
				adapter.Fill(table);
				if (table.Rows.Count > 0)
				{
					consult_id = Conversions.ToInteger(table.Rows[0][""]);
				}
			}

			int nyo_id = -1;
			sql = "" + GlobalDefine.TBL_NYO_EXAM + "" + GlobalDefine.TBL_CONSULT_HISTORY + "" + "@id" + "";
			using (SqlDataAdapter adapter = new SqlDataAdapter(sql, GlobalDefine.ConnectionString))
			{
				adapter.SelectCommand.Parameters.AddWithValue("@id", consult_id);
				DataTable table = new DataTable();
				adapter.Fill(table);
				if (table.Rows.Count > 0)
				{
					nyo_id = Conversions.ToInteger(table.Rows[table.Rows.Count - 1][""]);
					name_printer = Conversions.ToString(table.Rows[0][""]);
				}
				else
				{
					nyo_id = -1;
				}
			}
			return nyo_id;
		}

		/// <summary>
		/// C1Report layout widths are in twips, and dividing by 56.7 (about 1440 / 25.4) turns them
		/// into millimetres. Example: 11340 twips gives 200 mm. Top and bottom both use a 7.8 mm
		/// minimum.
		/// </summary>
		internal Margins GetReportMargins(PrintDocument document, C1Report report)
		{
			double report_width = report.Layout.Width / 56.7;
			return GetCenteringMargins(document, report_width, 7.8, 7.8);
		}

		private Margins GetCenteringMargins(PrintDocument document, double report_width, double min_top, double min_bottom)
		{
			// PrintableArea is in hundredths of an inch, and multiplying by 0.254 converts it to
			// millimetres.
			RectangleF area = document.DefaultPageSettings.PrintableArea;
			RectangleF area_mm = new RectangleF((float)(area.X * 0.254), (float)(area.Y * 0.254), (float)(area.Width * 0.254), (float)(area.Height * 0.254));
			// When the printable area reads as portrait but the printer's default is landscape, X
			// with Y and width with height are swapped so the sums below follow the landscape
			// page.
			if (area.Width < area.Height && document.PrinterSettings.DefaultPageSettings.Landscape)
			{
				area_mm = new RectangleF((float)(area.Y * 0.254), (float)(area.X * 0.254), (float)(area.Height * 0.254), (float)(area.Width * 0.254));
			}

			// Centres the report across the printable width. Example: 800 hundredths is 203.2 mm;
			// minus 200 mm, halved, gives 1.6 mm per side. A report wider than the area is clamped
			// to no extra space.
			double space = (area_mm.Width - report_width) / 2d;
			if (space < 0d)
			{
				space = 0d;
			}
			double left = area_mm.X + space;

			double top = area_mm.Y;
			if (top < min_top)
			{
				top = min_top;
			}

			// The bottom gap is the page height minus where the printable area ends: 297 mm for
			// portrait A4, 210 mm when swapped to landscape. Example: 297 - 6.35 - 284.48 = 6.17,
			// raised below to 7.8.
			double bottom = 297d - area_mm.Y - area_mm.Height;
			if (area.Width < area.Height && document.PrinterSettings.DefaultPageSettings.Landscape)
			{
				bottom = 210d - area_mm.Y - area_mm.Height;
			}
			if (bottom < 0d)
			{
				bottom = 0d;
			}
			if (bottom < min_bottom)
			{
				bottom = min_bottom;
			}

			// Converts back to hundredths of an inch for Margins(left, right, top, bottom); right
			// is always 0. Example: left 7.95 mm gives 31. checked makes an out-of-range result
			// throw instead of wrapping.
			return new Margins(checked((int)Math.Round(left / 0.254)), 0, checked((int)Math.Round(top / 0.254)), checked((int)Math.Round(bottom / 0.254)));
		}

		/// <summary>
		/// Writes six values under key_name from the current fields, so those fields must be filled
		/// before this is called.
		/// </summary>
		private void SavePrintSetting(string key_name)
		{
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_PRINTERNAME, printername_new);
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_PAPERNAME, name_papersize);
			// Paper size is stored as one string, shouhin_max_y followed by shouhin_max_x.
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_PAPERSIZE, Conversions.ToString(shouhin_max_y) + "" + Conversions.ToString(shouhin_max_x));
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_LANDSCAPE, string_idx);
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_SOURCENAME, m_pp_kbn);
			Common.SetRegistry(key_name, GlobalDefine.REG_NAME_COLOR, string_source);
		}

		/// <summary>
		/// Only one of these two ids is set per dialog; the other stays -1.
		/// </summary>
		internal int id_index_nyo_ben;
		internal int id_index_nyo_ben_yosi;
		private string name_printer;
		private string printername_new;
		internal string name_papersize;
		internal string string_idx;
		internal string string_source;
		internal string m_pp_kbn;
		/// <summary>
		/// Both start at 0 and are saved together as the paper size text.
		/// </summary>
		private int shouhin_max_y;
		private int shouhin_max_x;
	}
}
