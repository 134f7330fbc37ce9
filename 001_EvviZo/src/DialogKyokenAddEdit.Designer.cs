using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogKyokenAddEdit : Form
	{

		//Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
		[DebuggerNonUserCode()]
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

		internal virtual LabelEx LabelEx3
		{
			get
			{
				return euk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euk = value;
			}
		}

		internal virtual Label lbl_rabies_date
		{
			get
			{
				return eul;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eul = value;
			}
		}

		internal virtual LabelEx LabelEx2
		{
			get
			{
				return eum;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eum = value;
			}
		}

		internal virtual Button btn_add
		{
			get
			{
				return eun;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_additon_Click);
				if (eun != null)
				{
					eun.Click -= handler;
				}
				eun = value;
				if (eun != null)
				{
					eun.Click += handler;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				return euo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_cancel_Click);
				if (euo != null)
				{
					euo.Click -= handler;
				}
				euo = value;
				if (euo != null)
				{
					euo.Click += handler;
				}
			}
		}

		internal virtual LabelEx lbl_kyoken_date_last
		{
			get
			{
				return eup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eup = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_area_last
		{
			get
			{
				return euq;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euq = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return eur;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eur = value;
			}
		}

		internal virtual LabelEx LabelEx7
		{
			get
			{
				return eus;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eus = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_no_secondlast
		{
			get
			{
				return eut;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eut = value;
			}
		}

		internal virtual LabelEx LabelEx1
		{
			get
			{
				return euu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euu = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_no_last
		{
			get
			{
				return euv;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euv = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_date_secondlast
		{
			get
			{
				return euw;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euw = value;
			}
		}

		internal virtual LabelEx lbl_kyoken_area_secondlast
		{
			get
			{
				return eux;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eux = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return euy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euy = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return euz;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				euz = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return eva;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eva = value;
			}
		}

		internal virtual LabelEx LabelEx8
		{
			get
			{
				return evb;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evb = value;
			}
		}

		internal virtual TextBox tbx_injection_no
		{
			get
			{
				return evc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evc = value;
			}
		}

		internal virtual CheckBox cbx_new
		{
			get
			{
				return evd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evd = value;
			}
		}

		internal virtual CheckBox cbx_deputy
		{
			get
			{
				return eve;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				eve = value;
			}
		}

		internal virtual ComboBox cbbx_area
		{
			get
			{
				return evf;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = new KeyPressEventHandler(cbbx_area_KeyPress);
				EventHandler handler2 = new EventHandler(cbbx_area_TextChanged);
				if (evf != null)
				{
					evf.KeyPress -= handler;
					evf.TextChanged -= handler2;
				}
				evf = value;
				if (evf != null)
				{
					evf.KeyPress += handler;
					evf.TextChanged += handler2;
				}
			}
		}

		internal virtual Button btn_edit
		{
			get
			{
				return evg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_edit_Click);
				if (evg != null)
				{
					evg.Click -= handler;
				}
				evg = value;
				if (evg != null)
				{
					evg.Click += handler;
				}
			}
		}

		internal virtual Label lbl_consulte_date
		{
			get
			{
				return evh;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evh = value;
			}
		}

		internal virtual Button btn_set_consult_date
		{
			get
			{
				return evi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_set_consult_date_Click);
				if (evi != null)
				{
					evi.Click -= handler;
				}
				evi = value;
				if (evi != null)
				{
					evi.Click += handler;
				}
			}
		}

		internal virtual Panel pnl_kyoken_pet_info
		{
			get
			{
				return evj;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evj = value;
			}
		}

		internal virtual TextBox tbx_kyoken_features
		{
			get
			{
				return evk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evk = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return evl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evl = value;
			}
		}

		internal virtual TextBox tbx_kyoken_reg_date
		{
			get
			{
				return evm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.tbx_datetime_Leave);
				EventHandler handler2 = new EventHandler(this.tbx_datetime_Enter);
				if (evm != null)
				{
					evm.Leave -= handler;
					evm.Enter -= handler2;
				}
				evm = value;
				if (evm != null)
				{
					evm.Leave += handler;
					evm.Enter += handler2;
				}
			}
		}

		internal virtual Button btn_kyoken_calendar
		{
			get
			{
				return evn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_kyoken_calendar_Click);
				if (evn != null)
				{
					evn.Click -= handler;
				}
				evn = value;
				if (evn != null)
				{
					evn.Click += handler;
				}
			}
		}

		internal virtual TextBox tbx_kyoken_no
		{
			get
			{
				return evo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(tbx_kyoken_no_TextChanged);
				if (evo != null)
				{
					evo.TextChanged -= handler;
				}
				evo = value;
				if (evo != null)
				{
					evo.TextChanged += handler;
				}
			}
		}

		internal virtual Label Label43
		{
			get
			{
				return evp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evp = value;
			}
		}

		internal virtual Label Label42
		{
			get
			{
				return evq;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evq = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return evr;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evr = value;
			}
		}

		internal virtual Panel Panel6
		{
			get
			{
				return evs;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evs = value;
			}
		}

		internal virtual Label lbl_warn_kyoken_no
		{
			get
			{
				return evt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evt = value;
			}
		}

		internal virtual Label lbl_DEBUG
		{
			get
			{
				return evu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evu = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				return evv;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evv = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return evw;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evw = value;
			}
		}

		internal virtual Panel pnl_postpone_info
		{
			get
			{
				return evx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evx = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return evy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evy = value;
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return evz;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				evz = value;
			}
		}

		internal virtual ComboBox cbbx_postpone_reason
		{
			get
			{
				return ewa;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = new KeyPressEventHandler(cbbx_postpone_reason_KeyPress);
				if (ewa != null)
				{
					ewa.KeyPress -= handler;
				}
				ewa = value;
				if (ewa != null)
				{
					ewa.KeyPress += handler;
				}
			}
		}

		internal virtual TextBox tbx_postpone_range
		{
			get
			{
				return ewb;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewb = value;
			}
		}

		internal virtual CheckBox cbx_postpone
		{
			get
			{
				return ewc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.cbx_postpone_CheckedChanged);
				if (ewc != null)
				{
					ewc.CheckedChanged -= handler;
				}
				ewc = value;
				if (ewc != null)
				{
					ewc.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label4
		{
			get
			{
				return ewd;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewd = value;
			}
		}

		internal virtual Panel pnl_kyoken_info
		{
			get
			{
				return ewe;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewe = value;
			}
		}

		internal virtual CheckBox cbx_postpone_fiscal_year
		{
			get
			{
				return ewf;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.cbx_postpone_fiscal_year_CheckedChanged);
				if (ewf != null)
				{
					ewf.CheckedChanged -= handler;
				}
				ewf = value;
				if (ewf != null)
				{
					ewf.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return ewg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewg = value;
			}
		}

		internal virtual TextBox tbx_postpone_regist_no
		{
			get
			{
				return ewh;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewh = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return ewi;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewi = value;
			}
		}

		internal virtual CheckBox CheckBox1
		{
			get
			{
				return ewj;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewj = value;
			}
		}

		internal virtual ComboBox ComboBox1
		{
			get
			{
				return ewk;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewk = value;
			}
		}

		internal virtual CheckBox cbx_postpone_kyoken_no
		{
			get
			{
				return ewl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(cbx_postpone_kyoken_no_CheckedChanged);
				if (ewl != null)
				{
					ewl.CheckedChanged -= handler;
				}
				ewl = value;
				if (ewl != null)
				{
					ewl.CheckedChanged += handler;
				}
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return ewm;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewm = value;
			}
		}

		internal virtual ComboBox cbbx_product_name
		{
			get
			{
				return ewn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewn = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return ewo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewo = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return ewp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewp = value;
			}
		}

		internal virtual ComboBox cbbx_manufacturer
		{
			get
			{
				return ewq;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewq = value;
			}
		}

		internal virtual TextBox tbx_lot_no
		{
			get
			{
				return ewr;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewr = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return ews;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ews = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return ewt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewt = value;
			}
		}

		internal virtual NumericUpDown updown_immune_period
		{
			get
			{
				return ewu;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewu = value;
			}
		}

		internal virtual Button btn_product_name_default
		{
			get
			{
				return ewv;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_product_name_default_Click);
				if (ewv != null)
				{
					ewv.Click -= handler;
				}
				ewv = value;
				if (ewv != null)
				{
					ewv.Click += handler;
				}
			}
		}

		internal virtual Button btn_manufacturer_default
		{
			get
			{
				return eww;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_manufacturer_default_Click);
				if (eww != null)
				{
					eww.Click -= handler;
				}
				eww = value;
				if (eww != null)
				{
					eww.Click += handler;
				}
			}
		}

		internal virtual Label Label17
		{
			get
			{
				return ewx;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewx = value;
			}
		}

		internal virtual Label Label16
		{
			get
			{
				return ewy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				ewy = value;
			}
		}

		private IContainer components = null;

		[AccessedThroughProperty("LabelEx3")]
		private LabelEx euk;
		[AccessedThroughProperty("lbl_rabies_date")]
		private Label eul;
		[AccessedThroughProperty("LabelEx2")]
		private LabelEx eum;
		[AccessedThroughProperty("btn_add")]
		private Button eun;
		[AccessedThroughProperty("btn_cancel")]
		private Button euo;
		[AccessedThroughProperty("lbl_kyoken_date_last")]
		private LabelEx eup;
		[AccessedThroughProperty("lbl_kyoken_area_last")]
		private LabelEx euq;
		[AccessedThroughProperty("Panel1")]
		private Panel eur;
		[AccessedThroughProperty("LabelEx7")]
		private LabelEx eus;
		[AccessedThroughProperty("lbl_kyoken_no_secondlast")]
		private LabelEx eut;
		[AccessedThroughProperty("LabelEx1")]
		private LabelEx euu;
		[AccessedThroughProperty("lbl_kyoken_no_last")]
		private LabelEx euv;
		[AccessedThroughProperty("lbl_kyoken_date_secondlast")]
		private LabelEx euw;
		[AccessedThroughProperty("lbl_kyoken_area_secondlast")]
		private LabelEx eux;
		[AccessedThroughProperty("Label2")]
		private Label euy;
		[AccessedThroughProperty("Label1")]
		private Label euz;
		[AccessedThroughProperty("Label3")]
		private Label eva;
		[AccessedThroughProperty("LabelEx8")]
		private LabelEx evb;
		[AccessedThroughProperty("tbx_injection_no")]
		private TextBox evc;
		[AccessedThroughProperty("cbx_new")]
		private CheckBox evd;
		[AccessedThroughProperty("cbx_deputy")]
		private CheckBox eve;
		[AccessedThroughProperty("cbbx_area")]
		private ComboBox evf;
		[AccessedThroughProperty("btn_edit")]
		private Button evg;
		[AccessedThroughProperty("lbl_consulte_date")]
		private Label evh;
		[AccessedThroughProperty("btn_set_consult_date")]
		private Button evi;
		[AccessedThroughProperty("pnl_kyoken_pet_info")]
		private Panel evj;
		[AccessedThroughProperty("tbx_kyoken_features")]
		private TextBox evk;
		[AccessedThroughProperty("Label5")]
		private Label evl;
		[AccessedThroughProperty("tbx_kyoken_reg_date")]
		private TextBox evm;
		[AccessedThroughProperty("btn_kyoken_calendar")]
		private Button evn;
		[AccessedThroughProperty("tbx_kyoken_no")]
		private TextBox evo;
		[AccessedThroughProperty("Label43")]
		private Label evp;
		[AccessedThroughProperty("Label42")]
		private Label evq;
		[AccessedThroughProperty("GroupBox1")]
		private GroupBox evr;
		[AccessedThroughProperty("Panel6")]
		private Panel evs;
		[AccessedThroughProperty("lbl_warn_kyoken_no")]
		private Label evt;
		[AccessedThroughProperty("lbl_DEBUG")]
		private Label evu;
		[AccessedThroughProperty("Panel2")]
		private Panel evv;
		[AccessedThroughProperty("Label9")]
		private Label evw;
		[AccessedThroughProperty("pnl_postpone_info")]
		private Panel evx;
		[AccessedThroughProperty("Label7")]
		private Label evy;
		[AccessedThroughProperty("Label6")]
		private Label evz;
		[AccessedThroughProperty("cbbx_postpone_reason")]
		private ComboBox ewa;
		[AccessedThroughProperty("tbx_postpone_range")]
		private TextBox ewb;
		[AccessedThroughProperty("cbx_postpone")]
		private CheckBox ewc;
		[AccessedThroughProperty("Label4")]
		private Label ewd;
		[AccessedThroughProperty("pnl_kyoken_info")]
		private Panel ewe;
		[AccessedThroughProperty("cbx_postpone_fiscal_year")]
		private CheckBox ewf;
		[AccessedThroughProperty("Label8")]
		private Label ewg;
		[AccessedThroughProperty("tbx_postpone_regist_no")]
		private TextBox ewh;
		[AccessedThroughProperty("Label10")]
		private Label ewi;
		[AccessedThroughProperty("CheckBox1")]
		private CheckBox ewj;
		[AccessedThroughProperty("ComboBox1")]
		private ComboBox ewk;
		[AccessedThroughProperty("cbx_postpone_kyoken_no")]
		private CheckBox ewl;
		[AccessedThroughProperty("Label11")]
		private Label ewm;
		[AccessedThroughProperty("cbbx_product_name")]
		private ComboBox ewn;
		[AccessedThroughProperty("Label12")]
		private Label ewo;
		[AccessedThroughProperty("Label13")]
		private Label ewp;
		[AccessedThroughProperty("cbbx_manufacturer")]
		private ComboBox ewq;
		[AccessedThroughProperty("tbx_lot_no")]
		private TextBox ewr;
		[AccessedThroughProperty("Label14")]
		private Label ews;
		[AccessedThroughProperty("Label15")]
		private Label ewt;
		[AccessedThroughProperty("updown_immune_period")]
		private NumericUpDown ewu;
		[AccessedThroughProperty("btn_product_name_default")]
		private Button ewv;
		[AccessedThroughProperty("btn_manufacturer_default")]
		private Button eww;
		[AccessedThroughProperty("Label17")]
		private Label ewx;
		[AccessedThroughProperty("Label16")]
		private Label ewy;

		internal int kyokenSakuseiHoho;
		private int editMode;
		internal bool updateOnlyFlag;
		internal bool isNewRegistration;
		internal string targetKyokenNo;
		internal bool isSameKyokenPerson;
		internal bool editInfoIntegrated;
		internal string targetPetID;
		internal string targetVetCode;
		internal string targetVetNo;
		internal bool doClosingProcess;
		internal string targetVaccinationClosingTimestamp;
		internal string mainPetCode;
		internal string masterPetCode;
		internal bool hasMasterPet;
		internal string mainMasterRelation;
		internal string targetOwnerCode;
		internal string targetFiscalYear;
		internal int kyokenCount;
		private DataRow targetKyokenDataRow;
		private int pastKyokenCount;
		public string m_consult_date;
		private string m_old_datetime;
		private DataTable dtb_kyoken_history;
		internal int currentKyokenVersion;
		internal bool canEditKyoken;
		private DataTable dtb_kyoken_prefectures;
		private DataTable dtb_kyoken_except_products_reason;


		private void btn_cancel_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void tbx_datetime_Leave(object sender, EventArgs e)
		{
			TextBox textbox = (TextBox)sender;
			string text = textbox.Text;
			if (Operators.CompareString(text, "", false) != 0)
			{
				if (Information.IsDate(text))
				{
					textbox.Text = Conversions.ToDate(text).ToString((string)global::g.kk.ydn());
					return;
				}
				string[] array = new string[5];
				array[0] = (string)global::g.kk.abmz();
				array[1] = DateAndTime.Today.ToString((string)global::g.kk.ydn());
				array[2] = (string)global::g.kk.abnb();
				array[3] = DateAndTime.Today.ToString((string)global::g.kk.abgt());
				array[4] = (string)global::g.kk.abnc();
				DialogDefault dialogDefault = new DialogDefault(string.Concat(array), (string)global::g.kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
				dialogDefault.ShowDialog(this);
				textbox.Focus();
				textbox.Text = this.m_old_datetime;
			}
		}

		private void GetCboItems()
		{
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString2);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					sqlCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.wV + (string)global::g.kk.awkj();
					this.dtb_kyoken_prefectures.Load(sqlCommand.ExecuteReader());
					sqlCommand.CommandText = (string)global::g.kk.ypv() + global::w.ac.wD + (string)global::g.kk.awkk();
					this.dtb_kyoken_except_products_reason.Load(sqlCommand.ExecuteReader());
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		private static void btn_cancel_delegate_PaintHandler(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			Font font = new Font(button.Font.FontFamily, (float)((MDIParentStart.APPSIZE != 1.0) ? ((double)(button.Font.Size - 1f)) : ((double)button.Font.Size)));
			try
			{
				e.Graphics.DrawString((string)global::g.kk.aguj(), font, Brushes.Black, 1f, 3f);
			}
			finally
			{
				if (font != null)
				{
					((IDisposable)font).Dispose();
				}
			}
		}

		private static void btn_additon_delegate_PaintHandler(object sender, PaintEventArgs e)
		{
			Button button = (Button)sender;
			Font font = new Font(button.Font.FontFamily, (float)((MDIParentStart.APPSIZE != 1.0) ? ((double)(button.Font.Size - 1f)) : ((double)button.Font.Size)));
			try
			{
				e.Graphics.DrawString((string)global::g.kk.aguj(), font, Brushes.Black, 1f, 3f);
			}
			finally
			{
				if (font != null)
				{
					((IDisposable)font).Dispose();
				}
			}
		}
	}
}
