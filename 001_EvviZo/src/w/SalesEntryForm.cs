/*
 * A Windows Forms dialog for one sale record, built from a DataSet whose sales table and
 * sales-detail table it copies into a private row and table. Control properties wire event
 * handlers as controls are assigned. The query and calculation methods read those copies to answer
 * questions about the sale: whether it is still stored, whether any of several conditions hold,
 * which tax type and rate it was recorded with, and what a payment method charges.
 * GetPayMethodCharge depends on the saleTaxType field and ignores saleRow and saleDetails
 * directly.
 */
namespace w
{
	internal partial class SalesEntryForm : System.Windows.Forms.Form
	{
		/// <summary>
		/// Each control is reached through a property. The Synchronized setter locks on the form
		/// instance, so two threads cannot interleave assignments to the same backing field.
		/// </summary>
		internal virtual System.Windows.Forms.Label ung {
			get { return htr; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htr = value;
			}
		}
		
		internal virtual System.Windows.Forms.GroupBox Q {
			get { return hts; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hts = value;
			}
		}
		
		internal virtual System.Windows.Forms.ComboBox unh {
			get { return htt; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htt = value;
			}
		}
		
		internal virtual System.Windows.Forms.GroupBox uni {
			get { return htu; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htu = value;
			}
		}
		
		internal virtual System.Windows.Forms.RadioButton e {
			get { return htv; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htv = value;
			}
		}
		
		internal virtual System.Windows.Forms.RadioButton unj {
			get { return htw; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htw = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unk {
			get { return htx; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htx = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unl {
			get { return hty; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hty = value;
			}
		}
		
		internal virtual System.Windows.Forms.Panel D {
			get { return htz; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				htz = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unm {
			get { return hua; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hua = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unn {
			get { return hub; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hub = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uno {
			get { return huc; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huc = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unp {
			get { return hud; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hud = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unq {
			get { return hue; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hue = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unr {
			get { return huf; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huf = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uns {
			get { return hug; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hug = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unt {
			get { return huh; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huh = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unu {
			get { return hui; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hui = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unv {
			get { return huj; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huj = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unw {
			get { return huk; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huk = value;
			}
		}
		
		/// <summary>
		/// Because the handler is detached from the old button before the new one is stored,
		/// reassigning this property moves the vR subscription instead of leaving the old button
		/// wired. The removal works because a new delegate for the same method and target compares
		/// equal to the one added earlier.
		/// </summary>
		internal virtual System.Windows.Forms.Button unx {
			get { return hul; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler handler = new System.EventHandler(vR);
				
				if (hul != null) {
					hul.Click -= handler;
				}
				
				hul = value;
				
				if (hul != null) {
					hul.Click += handler;
				}
			}
		}
		
		internal virtual System.Windows.Forms.Panel R {
			get { return hum; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hum = value;
			}
		}
		
		internal virtual System.Windows.Forms.Panel uny {
			get { return hun; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hun = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label unz {
			get { return huo; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huo = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uoa {
			get { return hup; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hup = value;
			}
		}
		
		internal virtual System.Windows.Forms.Panel T {
			get { return huq; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huq = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uob {
			get { return hur; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hur = value;
			}
		}
		
		internal virtual System.Windows.Forms.Panel O {
			get { return hus; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hus = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uoc {
			get { return hut; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hut = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uod {
			get { return huu; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huu = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uoe {
			get { return huv; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huv = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uof {
			get { return huw; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huw = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uog {
			get { return hux; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hux = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uoh {
			get { return huy; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huy = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uoi {
			get { return huz; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				huz = value;
			}
		}
		
		/// <summary>
		/// Uses the same detach-then-attach pattern as the other button properties, here for vC.
		/// Assigning null only unsubscribes.
		/// </summary>
		internal virtual System.Windows.Forms.Button X {
			get { return hva; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler handler = new System.EventHandler(vC);
				
				if (hva != null) {
					hva.Click -= handler;
				}
				
				hva = value;
				
				if (hva != null) {
					hva.Click += handler;
				}
			}
		}
		
		internal virtual System.Windows.Forms.Label uoj {
			get { return hvb; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hvb = value;
			}
		}
		
		internal virtual System.Windows.Forms.Label uok {
			get { return hvc; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hvc = value;
			}
		}
		
		internal virtual System.Windows.Forms.Panel L {
			get { return hvd; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hvd = value;
			}
		}
		
		/// <summary>
		/// Moves the c8 Click subscription to whichever button is assigned. A null value leaves no
		/// button wired.
		/// </summary>
		internal virtual System.Windows.Forms.Button N {
			get { return hve; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler handler = new System.EventHandler(c8);
				
				if (hve != null) {
					hve.Click -= handler;
				}
				
				hve = value;
				
				if (hve != null) {
					hve.Click += handler;
				}
			}
		}
		
		/// <summary>
		/// Wires two handlers, q for Paint and Wa for Click. Both are removed from the previous
		/// button before either is added to the new one, so neither event fires on a replaced
		/// control.
		/// </summary>
		internal virtual System.Windows.Forms.Button A {
			get { return hvf; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.Windows.Forms.PaintEventHandler handler = new System.Windows.Forms.PaintEventHandler(q);
				
				System.EventHandler handler1 = new System.EventHandler(Wa);
				
				if (hvf != null) {
					hvf.Paint -= handler;
					hvf.Click -= handler1;
				}
				
				hvf = value;
				
				if (hvf != null) {
					hvf.Paint += handler;
					hvf.Click += handler1;
				}
			}
		}
		
		/// <summary>
		/// Moves the G7 Click subscription from the previous button to the new one, using the same
		/// pattern as the other buttons.
		/// </summary>
		internal virtual System.Windows.Forms.Button j {
			get { return hvg; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.EventHandler handler = new System.EventHandler(G7);
				
				if (hvg != null) {
					hvg.Click -= handler;
				}
				
				hvg = value;
				
				if (hvg != null) {
					hvg.Click += handler;
				}
			}
		}
		
		internal virtual System.Windows.Forms.Label uol {
			get { return hvh; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				hvh = value;
			}
		}
		
		/// <summary>
		/// Unlike the buttons, this subscribes to MouseClick, so w_MouseClick receives a
		/// MouseEventArgs with the click position and button.
		/// </summary>
		internal virtual System.Windows.Forms.PictureBox w {
			get { return hvi; }
			
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				System.Windows.Forms.MouseEventHandler handler = new System.Windows.Forms.MouseEventHandler(w_MouseClick);
				
				if (hvi != null) {
					hvi.MouseClick -= handler;
				}
				
				hvi = value;
				
				if (hvi != null) {
					hvi.MouseClick += handler;
				}
			}
		}
		
		/// <summary>
		/// Takes the caller's DataSet and an item code. The item code is not read anywhere in this
		/// constructor.
		/// </summary>
		internal SalesEntryForm(System.Data.DataSet dataSet, string itemCode)
		{
			// Subscribes Shown and Load before InitializeComponent. Both events fire only after
			// the constructor returns, so every field below is initialised by the time either
			// handler runs.
			Shown += new System.EventHandler(SalesEntryForm_Shown);
			Load += new System.EventHandler(SalesEntryForm_Load);
			
			salesDataSet = null;
			saleRow = null;
			saleDetails = null;
			hvm = -1;
			hvn = -1;
			hvo = "";
			hvp = "";
			hvq = "";
			hvr = 0;
			// Defaults to 0.1 until a later step replaces it. GetSalesTaxRate declares its own
			// local named taxRate, so code inside that method never touches this field.
			taxRate = 0.1m;
			inTaxRoundType = ClinicSettings.RoundTypeByInTax.Round;
			outTaxRoundType = ClinicSettings.RoundTypeByOutTax.Round_One;
			hvx = -1;
			hvy = "";
			insPlanCode = "";
			hwa = "";
			coverageRatePercent = 0;
			hwc = 0;
			newCardAmount = default(decimal);
			newSelfRegAmount = default(decimal);
			cardCorpBrand = "";
			hwg = "";
			hwh = "";
			hwi = false;
			hwj = false;
			hwk = false;
			hwl = false;
			hwm = false;
			hwn = 1;
			salesSubtotal = 0;
			salesDiscount = 0;
			hwq = 0;
			hwr = 0;
			hws = 0;
			hwt = 0;
			hwu = 0;
			hwv = 0;
			hww = 0;
			hwx = 0;
			hwy = default(decimal);
			cashAmount = 0;
			cardAmount = 0;
			selfRegAmount = 0;
			hxc = 0;
			hxd = 0;
			hxe = false;
			// The first and second colours set here reappear as the values of two later fields.
			// Changing one pair does not change the other.
			highlightBackColor = System.Drawing.Color.FromArgb(255, 230, 255);
			hxg = System.Drawing.Color.FromArgb(238, 255, 238);
			detailForeColor = System.Drawing.Color.FromArgb(0, 96, 0);
			ryokinTable = new System.Data.DataTable();
			ryokinCategoryTable = new System.Data.DataTable();
			hxl = new System.Collections.Generic.Dictionary<int, string>();
			selectedCategory = -1;
			fixedRowCount = 1;
			kyakutyakunKubun = "";
			hxp = new System.Collections.Generic.List<object[]>();
			hxq = global::g.kk.zku();
			detailToolTip = null;
			hxs = global::g.kk.zkn();
			hxt = 1;
			salesGridToolTipEnabled = true;
			hxx = "";
			hxy = false;
			hxz = 250;
			hya = 350;
			hyb = (string)global::g.kk.zkq();
			hyc = (string)global::g.kk.zkr();
			hyd = global::g.kk.zks();
			hye = (string)global::g.kk.zkt();
			hyf = (string)global::g.kk.ashk();
			hyg = System.Drawing.Color.FromArgb(255, 230, 255);
			hyh = System.Drawing.Color.FromArgb(238, 255, 238);
			hyi = System.Drawing.Color.FromArgb(240, 240, 255);
			cellValueOnEnter = "";
			hyk = 120;
			hyl = 195;
			salesGridToolTip = null;
			dateTextOnEnter = "";
			optionalDateTextOnEnter = "";
			hyq = 80;
			hyr = 10;
			hys = null;
			hyt = default(decimal);
			hyu = default(decimal);
			balanceText = global::g.kk.ylh();
			hyw = -410;
			hyx = 50;
			hyy = true;
			hyz = null;
			logBuffer = null;
			hzb = global::g.kk.zko();
			hzc = global::g.kk.zkp();
			isChildTenpo = false;
			
			// Assigns the designer controls through the property setters above, which is the point
			// where the Click, Paint and MouseClick handlers become attached.
			InitializeComponent();
			
			salesDataSet = dataSet;
			// Copy() gives the form its own table, so edits to saleRow or saleDetails do not reach
			// the caller's DataSet until they are written back. If the sales table is empty,
			// Rows[0] throws and the form is never built.
			saleRow = salesDataSet.Tables[ac.TBL_SALES].Copy().Rows[0];
			saleDetails = salesDataSet.Tables[ac.TBL_SALES_DETAIL].Copy();
		}
		
		/// <summary>
		/// Closes only when the user answers Yes. The default button is Button2 (No), so pressing
		/// Enter keeps the form open. Closing sets DialogResult to Cancel for the caller.
		/// </summary>
		private void x(object sender, System.EventArgs e)
		{
			if (System.Windows.Forms.MessageBox.Show((string)global::g.kk.auog(), (string)global::g.kk.aeap(), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk, System.Windows.Forms.MessageBoxDefaultButton.Button2) != System.Windows.Forms.DialogResult.Yes)
			{
				return;
			}
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
			Close();
		}
		
		/// <summary>
		/// Runs a scalar query keyed on a value from saleRow and reports true when the count is
		/// above zero. A null scalar converts to 0 and gives false. The using block closes the
		/// connection even if the query throws, but the exception itself still reaches the caller.
		/// </summary>
		private bool SalesRowExists()
		{
			bool functionReturnValue = false;
			using (System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
			{
				cn.Open();
				System.Data.SqlClient.SqlCommand cm = cn.CreateCommand();
				cm.CommandText = global::g.kk.yxz() + ac.TBL_SALES + global::g.kk.zia() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(saleRow[(string)global::g.kk.zhz()]) + global::g.kk.auof();
				functionReturnValue = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(cm.ExecuteScalar()) > 0;
			}
			return functionReturnValue;
		}
		
		/// <summary>
		/// The result starts false and each check can only set it to true, so the result is the OR
		/// of four independent conditions. If any check throws, a message box shows the error and
		/// the value reached so far is returned.
		/// </summary>
		internal bool wjh()
		{
			bool functionReturnValue = false;
			try
			{
				if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[(string)global::g.kk.aefo()]) != 0)
				{
					functionReturnValue = true;
				}
				
				// Reads the first character of a string field only when a boolean field of the
				// sale is set. An empty string makes Substring throw, which ends in the catch
				// branch.
				if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(saleRow[(string)global::g.kk.afdj()]))
				{
					string firstChar = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(saleRow[(string)global::g.kk.acfp()]).Substring(0, 1);
					// Uses the same three first-character values that GetPayMethodCharge tests.
					// The comparison is binary, so it is case-sensitive.
					if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhg(), false) == 0 ||
						Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhi(), false) == 0 ||
						Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhh(), false) == 0)
					{
						functionReturnValue = true;
					}
				}
				
				// Applies only when the ClinicSettings.q() setting is on. Any nonzero value in the
				// three decimal fields then makes the result true; for example, 0, 0 and 500 is
				// enough.
				if (ClinicSettings.q())
				{
					decimal precent = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(saleRow[(string)global::g.kk.aleb()]);
					decimal value = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(saleRow[(string)global::g.kk.alec()]);
					decimal percentValue = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(saleRow[(string)global::g.kk.aled()]);
					if (decimal.Compare(precent, 0) != 0 | decimal.Compare(value, 0) != 0 | decimal.Compare(percentValue, 0) != 0)
					{
						functionReturnValue = true;
					}
				}
				
				// A true ClinicSettings.xkf() forces the result to true regardless of the sale's
				// own data.
				if (ClinicSettings.xkf())
				{
					functionReturnValue = true;
				}
			}
			catch (System.Exception ex)
			{
				System.Windows.Forms.MessageBox.Show(global::g.kk.ahwc() + ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
			}
			
			return functionReturnValue;
		}
		
		/// <summary>
		/// Reloads the form's data and then the shared settings. The insurance info and plan loads
		/// run twice, once on each side of ClinicSettings.O(); keep that order when changing this sequence.
		/// </summary>
		private void LoadMasterData()
		{
			// The three form-level loads come first, then the ClinicSettings loads.
			wiy();
			wjd();
			wja();
			
			ClinicSettings.rsz();
			ClinicSettings.rta();
			ClinicSettings.LoadSpecAccntSettingFromDB();
			ClinicSettings.LoadCreditCardFromDB();
			ClinicSettings.LoadInsInfo();
			ClinicSettings.LoadInsPlan();
			ClinicSettings.O();
			ClinicSettings.LoadInsInfo();
			ClinicSettings.LoadInsPlan();
			ClinicSettings.W();
		}
		
		/// <summary>
		/// The result defaults to InTax, and that default is returned whenever an exception is
		/// swallowed before another value is assigned, such as an overflow in the subtraction.
		/// </summary>
		private ClinicSettings.TaxType GetSalesTaxType()
		{
			ClinicSettings.TaxType functionReturnValue = ClinicSettings.TaxType.InTax;
			try
			{
				int SummaryInTax = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[global::g.kk.abau()]);
				// A zero summary field means the type cannot be taken from the header, so the
				// method starts from the global setting and lets the detail rows override it.
				if (SummaryInTax == 0)
				{
					functionReturnValue = ClinicSettings.GetTaxType();
					// Only the first row that has its flag set and a positive value in its first
					// field decides the type, because the loop breaks there. If no row qualifies,
					// the global type from GetTaxType stands. The local named taxRate shadows the
					// field of the same name.
					foreach (System.Data.DataRow dr in saleDetails.Rows)
					{
						if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(dr[(string)global::g.kk.zij()]))
						{
							decimal taxRate = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[global::g.kk.ahvr()]);
							if (decimal.Compare(taxRate, 0) > 0)
							{
								decimal taxAmt = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[(string)global::g.kk.zii()]);
								// When the row's second field equals its first, the type is InTax.
								// For example, 1100 and 1100 give InTax, while 1000 and 1100 give
								// OutTax.
								if (decimal.Compare(taxAmt, taxRate) == 0)
								{
									functionReturnValue = ClinicSettings.TaxType.InTax;
								}
								else
								{
									functionReturnValue = ClinicSettings.TaxType.OutTax;
								}
								break;
							}
						}
					}
				}
				else
				{
					// With a nonzero summary, the type comes from the header alone.
					int charge_TotalAmt = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[global::g.kk.abas()]);
					int deductionAmt = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[global::g.kk.abar()]);
					
					// The summary is compared with the charge minus the deduction. For example, a
					// charge of 1100 and a deduction of 100 give InTax when the summary is 1000
					// and OutTax when it is 100. The checked subtraction throws on overflow, and
					// that exception is swallowed, leaving InTax.
					if (SummaryInTax == checked(charge_TotalAmt - deductionAmt))
					{
						functionReturnValue = ClinicSettings.TaxType.InTax;
					}
					else
					{
						functionReturnValue = ClinicSettings.TaxType.OutTax;
					}
				}
			}
			catch (System.Exception)
			{
			}
			
			return functionReturnValue;
		}
		
		/// <summary>
		/// Starts from the global rate and only replaces it when a rate can be inferred and falls
		/// in a known band. Free returns 0. Any other type, and any exception, returns whatever
		/// value has been reached at that point.
		/// </summary>
		private decimal GetSalesTaxRate(ClinicSettings.TaxType taxType)
		{
			decimal functionReturnValue = ClinicSettings.GetTaxRate();
			try
			{
				if (taxType == ClinicSettings.TaxType.InTax | taxType == ClinicSettings.TaxType.OutTax)
				{
					decimal taxIn = 0;
					decimal taxFree = 0;
					// Splits the detail amounts by the row flag. taxIn sums the rows with the flag
					// set and taxFree sums the rest, both from the same field.
					foreach (System.Data.DataRow dr in saleDetails.Rows)
					{
						if (Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(dr[(string)global::g.kk.zij()]))
						{
							taxIn = decimal.Add(taxIn, Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[(string)global::g.kk.zii()]));
						}
						else
						{
							taxFree = decimal.Add(taxFree, Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr[(string)global::g.kk.zii()]));
						}
					}
					
					if (decimal.Compare(taxIn, 0) > 0)
					{
						// The header deduction is shared out in proportion to taxIn over the
						// total. For example, taxIn 8000 and taxFree 2000 with a deduction of 500
						// give 500 × 0.8 = 400, so taxTotal is 7600.
						decimal totalTax = decimal.Add(taxIn, taxFree);
						decimal charge_TotalTax = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(saleRow[global::g.kk.abar()]);
						decimal deductionTax = decimal.Multiply(charge_TotalTax, decimal.Divide(taxIn, totalTax));
						decimal taxTotal = decimal.Subtract(taxIn, deductionTax);
						if (decimal.Compare(taxTotal, 0) > 0)
						{
							// Reads a different header field from the one GetSalesTaxType uses for
							// its summary.
							decimal _summaryInTax = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(saleRow[global::g.kk.abat()]);
							decimal caclTaxRate = ClinicSettings.GetTaxRate();
							// For OutTax, the rate is summary / base. For example, 800 / 10000 =
							// 0.08. For InTax, taxTotal includes the summary, so the rate is
							// summary / (taxTotal − summary); for example, 1000 / (11000 − 1000) =
							// 0.10. If that denominator is 0, the division throws and the method
							// returns the global rate.
							if (taxType == ClinicSettings.TaxType.OutTax)
							{
								caclTaxRate = decimal.Divide(_summaryInTax, taxTotal);
							}
							else
							{
								caclTaxRate = decimal.Divide(_summaryInTax, decimal.Subtract(taxTotal, _summaryInTax));
							}
							
							// The bands use strict bounds on both ends, so a computed rate of
							// exactly 0.09, 0.07, 0.06 or 0.04, or any rate outside the three
							// bands, keeps the global rate.
							if (decimal.Compare(caclTaxRate, 0.09m) > 0 & decimal.Compare(caclTaxRate, 0.11m) < 0)
							{
								functionReturnValue = 0.1m;
							}
							else if (decimal.Compare(caclTaxRate, 0.07m) > 0 & decimal.Compare(caclTaxRate, 0.09m) < 0)
							{
								functionReturnValue = 0.08m;
							}
							else if (decimal.Compare(caclTaxRate, 0.04m) > 0 & decimal.Compare(caclTaxRate, 0.06m) < 0)
							{
								functionReturnValue = 0.05m;
							}
						}
						else
						{
							// Applies when the deduction consumes all of the flagged amount or
							// more, so no meaningful base remains and the method falls back to the
							// global rate.
							functionReturnValue = ClinicSettings.GetTaxRate();
						}
					}
					else
					{
						functionReturnValue = ClinicSettings.GetTaxRate();
					}
				}
				else if (taxType == ClinicSettings.TaxType.Free)
				{
					functionReturnValue = 0;
				}
			}
			catch (System.Exception)
			{
			}
			
			return functionReturnValue;
		}
		
		/// <summary>
		/// Builds a scalar query from three saleRow values, using the sale number twice and the
		/// sequence once, and returns the result as a decimal. A null scalar converts to 0, and any
		/// exception, whether from the connection, the query or the conversion, also yields 0. A
		/// caller therefore cannot tell a zero amount from a failure.
		/// </summary>
		private decimal wix()
		{
			decimal functionReturnValue = 0;
			try
			{
				int transKindOfOut = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[global::g.kk.abrv()]);
				int saleSeq = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(saleRow[(string)global::g.kk.zhz()]);
				string saleNo = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(saleRow[(string)global::g.kk.zib()]);
				
				using (System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
				{
					cn.Open();
					System.Data.SqlClient.SqlCommand cm = cn.CreateCommand();
					System.Text.StringBuilder sb = new System.Text.StringBuilder();
					sb.Append(global::g.kk.abnf() + ac.TBL_SALES);
					sb.Append(global::g.kk.aaqf() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(transKindOfOut));
					sb.Append(global::g.kk.aulo());
					sb.Append(global::g.kk.afum());
					sb.Append(global::g.kk.aulp() + saleNo + global::g.kk.aulq() + saleNo + global::g.kk.aulr() + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(saleSeq) + global::g.kk.ycw());
					sb.Append(global::g.kk.ycw());
					sb.Append(global::g.kk.yqa());
					cm.CommandText = sb.ToString();
					functionReturnValue = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(cm.ExecuteScalar());
				}
			}
			catch (System.Exception)
			{
			}
			
			return functionReturnValue;
		}
		
		/// <summary>
		/// isCharge is a whole-number percentage scaled by 0.01. For example, 30 becomes 0.30
		/// before it is passed to the helper that matches the method's first character and the
		/// sale's tax type.
		/// </summary>
		private int GetPayMethodCharge(bool usePMethod, string pMethod, int isCharge)
		{
			int functionReturnValue = 0;
			if (usePMethod)
			{
				decimal percent = decimal.Multiply(isCharge, 0.01m);
				string firstChar = pMethod;
				// VB string comparison treats null as equal to an empty string, so a null or empty
				// pMethod skips Substring and falls through to a charge of 0.
				if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, "", false) != 0)
				{
					firstChar = firstChar.Substring(0, 1);
				}
				if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhg(), false) == 0 ||
					Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhh(), false) == 0)
				{
					// Reads the saleTaxType field, so it must be set before this method runs. Free
					// is grouped with OutTax here, and a value outside the three cases leaves the
					// charge at 0.
					switch (saleTaxType)
					{
						case ClinicSettings.TaxType.InTax:
							functionReturnValue = CalcInsPaymentInTax(percent);
							break;
						
						case ClinicSettings.TaxType.Free:
						case ClinicSettings.TaxType.OutTax:
							functionReturnValue = CalcInsPaymentExTax(percent);
							break;
					}
				}
				else if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(firstChar, global::g.kk.yhi(), false) == 0)
				{
					// The third first-character value uses the deducted-payment helpers. Free is
					// again grouped with OutTax.
					switch (saleTaxType)
					{
						case ClinicSettings.TaxType.InTax:
							functionReturnValue = CalcDeductedPaymentInTax(percent);
							break;
						
						case ClinicSettings.TaxType.OutTax:
						case ClinicSettings.TaxType.Free:
							functionReturnValue = CalcDeductedPaymentExTax(percent);
							break;
					}
				}
				else
				{
					functionReturnValue = 0;
				}
			}
			else
			{
				functionReturnValue = 0;
			}
			
			return functionReturnValue;
		}
	}
	
}
