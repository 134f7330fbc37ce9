using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using MyProject = EvviZo.My.Resources;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class DialogDiagnosisList : Form
	{
		private IContainer components;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("pnl_diagnosislist")]
		private Panel _pnl_diagnosislist;

		[AccessedThroughProperty("c1fg_general")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_general;

		[AccessedThroughProperty("cbbx_general")]
		private ComboBox _cbbx_general;

		[AccessedThroughProperty("lbl_category")]
		private Label _lbl_category;

		[AccessedThroughProperty("C1DockingTab1")]
		private C1.Win.C1Command.C1DockingTab _C1DockingTab1;

		[AccessedThroughProperty("C1DockingTabPage1")]
		private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage1;

		[AccessedThroughProperty("C1DockingTabPage2")]
		private C1.Win.C1Command.C1DockingTabPage _C1DockingTabPage2;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("c1fg_anicom")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_anicom;

		[AccessedThroughProperty("cbbx_anicom")]
		private ComboBox _cbbx_anicom;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		private DataTable dt_generalCategory;

		private DataTable dt_generalDiagnosis;

		private DataTable dt_anicomCategory;

		private DataTable dt_anicomDiagnosis;

		private bool m_isAnicom;

		private TextBox m_tbxDiagnosis1;

		private TextBox m_tbxDiagnosis2;

		internal string ResultText1;

		internal string ResultText2;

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

		internal virtual Button btn_ok
		{
			get => _btn_ok;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ok_Click;
				if (_btn_ok != null)
				{
					_btn_ok.Click -= value2;
				}
				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get => _btn_cancel;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_cancel_Click;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= value2;
				}
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += value2;
				}
			}
		}

		internal virtual Panel pnl_diagnosislist
		{
			get => _pnl_diagnosislist;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _pnl_diagnosislist = value;
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_general
		{
			get => _c1fg_general;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = c1fg_general_DoubleClick;
				if (_c1fg_general != null)
				{
					_c1fg_general.DoubleClick -= value2;
				}
				_c1fg_general = value;
				if (_c1fg_general != null)
				{
					_c1fg_general.DoubleClick += value2;
				}
			}
		}

		internal virtual ComboBox cbbx_general
		{
			get => _cbbx_general;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_general_SelectedIndexChanged;
				if (_cbbx_general != null)
				{
					_cbbx_general.SelectedIndexChanged -= value2;
				}
				_cbbx_general = value;
				if (_cbbx_general != null)
				{
					_cbbx_general.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual Label lbl_category
		{
			get => _lbl_category;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _lbl_category = value;
		}

		internal virtual C1.Win.C1Command.C1DockingTab C1DockingTab1
		{
			get => _C1DockingTab1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = C1DockingTab1_SelectedIndexChanged;
				C1.Win.C1Command.SelectedIndexChangingEventHandler value3 = C1DockingTab1_SelectedIndexChanging;
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanged -= value2;
					_C1DockingTab1.SelectedIndexChanging -= value3;
				}
				_C1DockingTab1 = value;
				if (_C1DockingTab1 != null)
				{
					_C1DockingTab1.SelectedIndexChanged += value2;
					_C1DockingTab1.SelectedIndexChanging += value3;
				}
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage1
		{
			get => _C1DockingTabPage1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _C1DockingTabPage1 = value;
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage C1DockingTabPage2
		{
			get => _C1DockingTabPage2;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _C1DockingTabPage2 = value;
		}

		internal virtual Panel Panel1
		{
			get => _Panel1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _Panel1 = value;
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_anicom
		{
			get => _c1fg_anicom;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = c1fg_anicom_DoubleClick;
				if (_c1fg_anicom != null)
				{
					_c1fg_anicom.DoubleClick -= value2;
				}
				_c1fg_anicom = value;
				if (_c1fg_anicom != null)
				{
					_c1fg_anicom.DoubleClick += value2;
				}
			}
		}

		internal virtual ComboBox cbbx_anicom
		{
			get => _cbbx_anicom;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = cbbx_anicom_SelectedIndexChanged;
				if (_cbbx_anicom != null)
				{
					_cbbx_anicom.SelectedIndexChanged -= value2;
				}
				_cbbx_anicom = value;
				if (_cbbx_anicom != null)
				{
					_cbbx_anicom.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual Label Label1
		{
			get => _Label1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _Label1 = value;
		}

		public DialogDiagnosisList(ref TextBox tbx_diagnosis)
		{
			base.Load += DialogDiagnosisList_Load;
			base.Shown += DialogDiagnosisList_Shown;
			dt_generalCategory = new DataTable();
			dt_generalDiagnosis = new DataTable();
			dt_anicomCategory = new DataTable();
			dt_anicomDiagnosis = new DataTable();
			m_isAnicom = false;
			m_tbxDiagnosis1 = null;
			m_tbxDiagnosis2 = null;
			ResultText1 = "";
			ResultText2 = "";
			InitializeComponent();
			m_tbxDiagnosis1 = tbx_diagnosis;
		}

		public DialogDiagnosisList(bool is_anicom, ref TextBox tbx_diagnosis1, ref TextBox tbx_diagnosis2)
		{
			base.Load += DialogDiagnosisList_Load;
			base.Shown += DialogDiagnosisList_Shown;
			dt_generalCategory = new DataTable();
			dt_generalDiagnosis = new DataTable();
			dt_anicomCategory = new DataTable();
			dt_anicomDiagnosis = new DataTable();
			m_isAnicom = false;
			m_tbxDiagnosis1 = null;
			m_tbxDiagnosis2 = null;
			ResultText1 = "";
			ResultText2 = "";
			InitializeComponent();
			m_isAnicom = is_anicom;
			m_tbxDiagnosis1 = tbx_diagnosis1;
			m_tbxDiagnosis2 = tbx_diagnosis2;
		}

		private void DialogDiagnosisList_Load(object sender, EventArgs e)
		{
			try
			{
				using (SqlDataAdapter sqlDataAdapter = new SqlDataAdapter((string)modMain.getClient() + MyProject.Resources.sql021 + (string)modMain.getReference(), global::EvviZo.modMain.getTrial))
				{
					sqlDataAdapter.Fill(dt_generalCategory);
				}
				using (SqlDataAdapter sqlDataAdapter2 = new SqlDataAdapter((string)modMain.getClient() + MyProject.Resources.sql019 + (string)modMain.getReference1(), global::EvviZo.modMain.getTrial))
				{
					sqlDataAdapter2.Fill(dt_generalDiagnosis);
				}
				using (SqlDataAdapter sqlDataAdapter3 = new SqlDataAdapter((string)modMain.getClient() + MyProject.Resources.sql020 + (string)modMain.getReference(), global::EvviZo.modMain.getTrial))
				{
					sqlDataAdapter3.Fill(dt_anicomCategory);
				}
				using (SqlDataAdapter sqlDataAdapter4 = new SqlDataAdapter((string)modMain.getClient() + MyProject.Resources.sql022 + (string)modMain.getReference1(), global::EvviZo.modMain.getTrial))
				{
					sqlDataAdapter4.Fill(dt_anicomDiagnosis);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}

		private void C1DockingTab1_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
		}
	}
}
