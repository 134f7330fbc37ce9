/*
 * Gives the account form short member names: static readonly values, per-instance plain fields,
 * and properties whose getter and setter only read or write one named field. The properties hold
 * no storage or logic of their own, so a write through a short name shows at once through the
 * named field and the reverse. No value is checked, converted or announced on the way through. The
 * payment handlers lean on several of these aliases, for instance reading ktf as a guard and ktq,
 * ktr, ktl and ktm as fallback values when typed input is rejected.
 */
namespace EvviZo
{
	/// <summary>
	/// The logic pieces of this class name some state fields of FormAccount.Designer.cs by short names, joined here in
	/// declaration order from _colorSaved (ksg) to _debugLog, skipping the public spec_detail_copy_itemlist (the controls,
	/// and the state fields whose use shows what they hold, the pieces name by the fields themselves). Fields the
	/// constructors set (readonly in FormAccount.Designer.cs) and two whose type the code names otherwise (kvv, _specSheets)
	/// are fields of their own.
	/// </summary>
	public partial class FormAccount
	{
		/// <summary>
		/// krs to krx, and ksf further down, are static readonly, so they can be assigned only
		/// while the type is being initialized. Every FormAccount instance therefore sees the same
		/// values, and no handler can change them once a form exists.
		/// </summary>
		private static readonly int krs;
		private static readonly string krt;
		private static readonly string kru;
		private static readonly string krv;
		private static readonly string krw;
		private static readonly string krx;
		/// <summary>
		/// kry, krz and the five colors below are ordinary per-instance fields with their own
		/// storage, unlike the forwarding properties that follow, so no named field mirrors a
		/// change made to them.
		/// </summary>
		private int kry;
		private int krz;
		private global::System.Drawing.Color ksa;
		private global::System.Drawing.Color ksb;
		private global::System.Drawing.Color ksc;
		private global::System.Drawing.Color ksd;
		private global::System.Drawing.Color kse;
		private static readonly string ksf;
		/// <summary>
		/// ksg and every property of this shape is a pure alias: each accessor returns or assigns
		/// the named field directly with no conversion, so the property type has to stay identical
		/// to the field type.
		/// </summary>
		private global::System.Drawing.Color ksg { get { return _colorSaved; } set { _colorSaved = value; } }
		/// <summary>
		/// ksq is read with its sign dropped as the fallback limit for the use-point box, and
		/// sReceiptAdjust prints it on the receipt, so a change to _karteNo shows in both places.
		/// </summary>
		private int ksq { get { return _karteNo; } set { _karteNo = value; } }
		private int ksr { get { return _consultNo; } set { _consultNo = value; } }
		private int kss { get { return _specNo; } set { _specNo = value; } }
		private int kst { get { return _attendingId; } set { _attendingId = value; } }
		/// <summary>
		/// ksu is read by UsePointTextBox_TextChanged as the limit when the spec's insurance is in
		/// use, so whatever _cashierId holds bounds the value applied from the use-point box.
		/// </summary>
		private int ksu { get { return _cashierId; } set { _cashierId = value; } }
		/// <summary>
		/// ksv caps the use-point limit whichever of ksu or ksq supplied it: with ksv at 300 and a
		/// limit of 500, at most 300 is applied.
		/// </summary>
		private int ksv { get { return _insuranceId; } set { _insuranceId = value; } }
		private int ksx { get { return _copaymentRate; } set { _copaymentRate = value; } }
		private decimal ksy { get { return _insurancePayment; } set { _insurancePayment = value; } }
		private int ksz { get { return _outpatientCount; } set { _outpatientCount = value; } }
		private int ktd { get { return _inpatientLimit; } set { _inpatientLimit = value; } }
		private int kte { get { return _opLimit; } set { _opLimit = value; } }
		/// <summary>
		/// The use-point, cash and card TextChanged handlers check ktf first and return at once
		/// while it is true. Setting _isUseIns therefore lets code fill those boxes without running
		/// UpdateBillAmount on each change.
		/// </summary>
		private bool ktf { get { return _isUseIns; } set { _isUseIns = value; } }
		private int kth { get { return _specIndex; } set { _specIndex = value; } }
		private int kti { get { return _specCount; } set { _specCount = value; } }
		private int ktj { get { return _pageIndex; } set { _pageIndex = value; } }
		private int ktk { get { return _selectedRow; } set { _selectedRow = value; } }
		/// <summary>
		/// DiscountTextBox_Validating restores ktl into _discountAmount and ktm into _discountRate
		/// when the typed text is rejected, so whatever these hold becomes the discount after a
		/// rejected entry.
		/// </summary>
		private int ktl { get { return _dispType; } set { _dispType = value; } }
		private int ktm { get { return _petDispType; } set { _petDispType = value; } }
		/// <summary>
		/// The cash and card Leave handlers restore ktq and ktr, respectively, when the typed text
		/// is rejected.
		/// </summary>
		private int ktq { get { return _discountType; } set { _discountType = value; } }
		private int ktr { get { return _taxType; } set { _taxType = value; } }
		private int kts { get { return _roundType; } set { _roundType = value; } }
		private int ktt { get { return _receiptDispType; } set { _receiptDispType = value; } }
		private int ktu;
		private int ktv;
		private int ktw;
		private int ktx;
		private int kty;
		private bool ktz { get { return _isChanged; } set { _isChanged = value; } }
		private global::System.Data.DataTable kua { get { return _dtContents; } set { _dtContents = value; } }
		/// <summary>
		/// kub and kuc supply most of the non-argument values that InsertReserve writes, and kub.w
		/// is the key UpdatePetData uses, so their current contents at call time are what reaches
		/// the database.
		/// </summary>
		private global::w.PetRecord kub { get { return _currentSpec; } set { _currentSpec = value; } }
		private global::w.CustomerRecord kuc { get { return _customer; } set { _customer = value; } }
		private global::System.Collections.Generic.List<global::w.PetRecord> kud { get { return _specList; } set { _specList = value; } }
		private global::w.PetRecord kue { get { return _editingSpec; } set { _editingSpec = value; } }
		private string kuh { get { return _insuranceName; } set { _insuranceName = value; } }
		private int kuj { get { return _accountIndex; } set { _accountIndex = value; } }
		private global::System.Collections.Hashtable kuk { get { return _itemTable; } set { _itemTable = value; } }
		private int kum { get { return _multiScrollOffset; } set { _multiScrollOffset = value; } }
		private global::System.Data.DataTable kun { get { return _dtSpecSet; } set { _dtSpecSet = value; } }
		private global::System.Collections.Generic.List<global::w.ac.DataSet_SpecDetailCopyPaste> kuo { get { return specDetailCopyList; } set { specDetailCopyList = value; } }
		private bool kup { get { return isSpecDetailCopied; } set { isSpecDetailCopied = value; } }
		/// <summary>
		/// The cash and card Leave handlers set kuq to false after each reformat of their box.
		/// </summary>
		private bool kuq { get { return _isClosing; } set { _isClosing = value; } }
		private string kur { get { return _consultDateText; } set { _consultDateText = value; } }
		private int kuu { get { return _returnMode; } set { _returnMode = value; } }
		private string kuz { get { return _diagnosis1; } set { _diagnosis1 = value; } }
		private string kva { get { return _diagnosis2; } set { _diagnosis2 = value; } }
		private string kvb { get { return _approvalNo; } set { _approvalNo = value; } }
		private bool kvc { get { return _isWebApproval; } set { _isWebApproval = value; } }
		/// <summary>
		/// kvd is reset to false on every discount validation, whether or not the input is
		/// accepted.
		/// </summary>
		private bool kvd { get { return _isApproved; } set { _isApproved = value; } }
		/// <summary>
		/// InitToolTips replaces whatever kve and kvf hold with new ToolTip instances owned by the
		/// form's components container.
		/// </summary>
		private global::System.Windows.Forms.ToolTip kve { get { return _toolTip; } set { _toolTip = value; } }
		private global::System.Windows.Forms.ToolTip kvf { get { return _toolTipError; } set { _toolTipError = value; } }
		private double kvg { get { return _scaleX; } set { _scaleX = value; } }
		private double kvh { get { return _scaleY; } set { _scaleY = value; } }
		private double kvi { get { return _baseWidth; } set { _baseWidth = value; } }
		private double kvj { get { return _baseHeight; } set { _baseHeight = value; } }
		private double kvk { get { return _fontScale; } set { _fontScale = value; } }
		private float kvl { get { return _baseFontSize; } set { _baseFontSize = value; } }
		private double kvm { get { return _multiScale; } set { _multiScale = value; } }
		private double kvn { get { return _multiOffset; } set { _multiOffset = value; } }
		/// <summary>
		/// sPaper_size writes kvp and kvj into the Detail section's format script, with kvj used
		/// both doubled and as is.
		/// </summary>
		private int kvo { get { return _multiRowHeight; } set { _multiRowHeight = value; } }
		private int kvp { get { return _multiRowCount; } set { _multiRowCount = value; } }
		private int kvq { get { return _multiVisibleCount; } set { _multiVisibleCount = value; } }
		private double kvr { get { return _scrollRatio; } set { _scrollRatio = value; } }
		private double kvs { get { return _scrollPos; } set { _scrollPos = value; } }
		/// <summary>
		/// kvt is inserted as text into the queries built by ExpPAccount and ExpFAccount and into
		/// the report format script, so its value reaches three separate strings.
		/// </summary>
		private int kvt { get { return _scrollMax; } set { _scrollMax = value; } }
		private global::w.SpecSheetSetting kvv;
		private bool kvw { get { return _isSubDisplayEnabled; } set { _isSubDisplayEnabled = value; } }
		private bool kvx { get { return _isCalcMode; } set { _isCalcMode = value; } }
		private decimal kvy { get { return _receiveAmount; } set { _receiveAmount = value; } }
		private decimal kvz { get { return _changeAmount; } set { _changeAmount = value; } }
		private string kwa { get { return _receiptAddressee; } set { _receiptAddressee = value; } }
		private string kwb { get { return _billName; } set { _billName = value; } }
		private bool kwd { get { return _isPrinted; } set { _isPrinted = value; } }
		private global::System.Collections.Generic.List<object[]> kwe { get { return _printItems; } set { _printItems = value; } }
		private bool kwf { get { return _isTaxIncluded; } set { _isTaxIncluded = value; } }
		private bool kwh { get { return _isPointEnabled; } set { _isPointEnabled = value; } }
		private string kwi { get { return _pointText; } set { _pointText = value; } }
		private bool kwj { get { return _isUserFlag1; } set { _isUserFlag1 = value; } }
		private bool kwk { get { return _isUserFlag2; } set { _isUserFlag2 = value; } }
		private string kwl { get { return _tabooText; } set { _tabooText = value; } }
		private global::System.Data.DataTable kwm { get { return _dtMultiSpec; } set { _dtMultiSpec = value; } }
		private global::System.Collections.Generic.List<global::w.SpecSheetData> _specSheets;
		/// <summary>
		/// kwo, kwp and kwq, like kxq, kxu, kya and kyb further down, keep their own storage in the
		/// same way as kry and krz.
		/// </summary>
		private int kwo;
		private int kwp;
		private int kwq;
		private global::System.Windows.Forms.Timer kwr { get { return _timerSubDisplay; } set { _timerSubDisplay = value; } }
		private global::System.Windows.Forms.Timer kws { get { return _timerMultiScroll; } set { _timerMultiScroll = value; } }
		private decimal kwt { get { return _total; } set { _total = value; } }
		private decimal kwu { get { return _totalWithoutTax; } set { _totalWithoutTax = value; } }
		private decimal kwv { get { return _tax; } set { _tax = value; } }
		private decimal kww { get { return _discount; } set { _discount = value; } }
		private decimal kwx { get { return _discountBySpec; } set { _discountBySpec = value; } }
		private decimal kwy { get { return _depositTotal; } set { _depositTotal = value; } }
		private decimal kwz { get { return _depositApply; } set { _depositApply = value; } }
		private decimal kxa { get { return _depositRemain; } set { _depositRemain = value; } }
		private decimal kxb { get { return _unpaidTotal; } set { _unpaidTotal = value; } }
		private decimal kxc { get { return _unpaidWithdrawal; } set { _unpaidWithdrawal = value; } }
		private decimal kxd { get { return _paymentCash; } set { _paymentCash = value; } }
		private decimal kxe { get { return _paymentCreditCard; } set { _paymentCreditCard = value; } }
		private decimal kxf { get { return _remain; } set { _remain = value; } }
		private decimal kxh { get { return _pointUse; } set { _pointUse = value; } }
		private decimal kxi { get { return _pointBalance; } set { _pointBalance = value; } }
		private string kxj { get { return paybackWithdrawalConsultNo; } set { paybackWithdrawalConsultNo = value; } }
		private decimal kxk { get { return paybackWithdrawalAmount; } set { paybackWithdrawalAmount = value; } }
		private global::System.Collections.Generic.List<global::C1.C1Report.C1Report> kxl { get { return _reports; } set { _reports = value; } }
		private bool kxm { get { return _isPrinting; } set { _isPrinting = value; } }
		private global::C1.Win.C1SuperTooltip.C1SuperTooltip kxo { get { return _superTooltipDiscount; } set { _superTooltipDiscount = value; } }
		private global::C1.Win.C1SuperTooltip.C1SuperTooltip kxp { get { return _superTooltipInsPayment; } set { _superTooltipInsPayment = value; } }
		private string kxq;
		private int kxr { get { return _printCount; } set { _printCount = value; } }
		private bool kxs { get { return _isSelfRegister; } set { _isSelfRegister = value; } }
		private int kxt { get { return _selfRegisterStatus; } set { _selfRegisterStatus = value; } }
		private string kxu;
		private string kxv { get { return _selfRegPrintInfo; } set { _selfRegPrintInfo = value; } }
		private string kxw { get { return _multiSelfRegPrintInfo; } set { _multiSelfRegPrintInfo = value; } }
		private bool kxy { get { return _isSorted; } set { _isSorted = value; } }
		private global::System.Collections.Generic.List<string[]> kxz { get { return _sortOrder; } set { _sortOrder = value; } }
		private int kya;
		private string kyb;
	}
}
