namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		private FormHidingEventHandler mue;
		internal w.PetRecord mta;
		private string mxj;
		private System.Data.DataTable mya;
		private string mxl;
		private System.Data.DataTable mzq;
		private static int msr;
		private static int mst;
		private string mxk;
		private string mwu;
		private string mxi;
		private w.CustomerRecord msz;
		private static int mss;
		private System.Data.DataTable mzl;
		private System.Windows.Forms.ContextMenuStrip mzz;
		private bool mun;
		private bool muo;
		// SaveConsultHistory reads the pet (mta), the clinic (msz), the vaccines (mup) and rabies records (mvc) and their
		// chosen ids (mut, mvh) under these names.
		private w.PetRecord CurrentKarte { get { return mta; } }
		private System.Windows.Forms.ContextMenuStrip mxb;
		private System.Data.DataTable muu = new System.Data.DataTable();
		private System.Data.DataTable mvc = new System.Data.DataTable();
		private System.Windows.Forms.WebBrowser mxh;
		private static int msu;
		private System.Threading.Thread mye;
		private int naf;
		private System.Data.DataTable mup = new System.Data.DataTable();
		private System.Data.DataTable mvk;
		private System.Collections.Generic.List<object> myb;
		private bool[] mzp;
		private System.Data.DataTable myl;
		private C1.Win.C1SuperTooltip.C1SuperTooltip nah;
		private C1.Win.C1SuperTooltip.C1SuperTooltip mvr;
		private System.Data.DataTable mva = new System.Data.DataTable();
		private System.Data.DataTable mvm;
		private System.Data.DataTable mvq;
		private System.Data.DataTable mwa;
		private int nae;
		private System.Windows.Forms.Timer mkt;
		private System.Windows.Forms.Timer mku;
		private System.Windows.Forms.Timer mkv;
		private DialogVaccineAddEdit mte;
		private DialogVaccineAddEdit mtf;
		private DialogKyokenAddEdit mtg;
		private DialogFilariaAddEdit mth;
		private DialogFilariaAddEdit mti;
		private DialogNomiAddEdit mtj;
		private DialogNomiAddEdit mtk;
		private DialogNekoExamAdd mtm;
		private DialogKensaAddEdit mto;
		private DialogBenExamAddEdit mtq;
		private DialogBenExamAddEdit mtr;
		private DialogConsultCommentAddEdit mts;
		private DialogConsultCommentAddEdit mtt;
		private DropDownSelectDate mum;
		private FormSelectConsultDay mus;
		private string mxr;
		private string mxs;
		private System.Data.DataTable mvi;
		private System.Windows.Forms.Timer mzw;
		private System.Windows.Forms.Timer mzx;
		private w.OverlayItem muh;
		private System.Data.DataTable myi;
		private System.Data.DataTable myh;
		private System.Data.DataTable mvz;
		private System.Collections.Generic.List<string> mvn;
		private System.Data.DataTable myo;
		private System.Data.DataTable nag;
		private System.Data.DataTable myn;
		// The comment edit reads the pet's comments (mwv) under this name.
		private System.Data.DataTable mwr { get { return mwv; } }
		private static int mux;
		private DataSet_Vital mtc;
		private string mxt;
		private string mxu;
		private string mxv;
		private string mxw;
		private System.Collections.Generic.List<int> selectedIdList { get { return mut; } }
		private int selectedKyokenId { get { return mvh; } set { mvh = value; } }
		private string mxq;
		private string mxo;
		private System.Data.DataTable mwv;
		private System.Data.DataTable myp;
		private System.Data.DataTable mzr;
		private System.Data.DataTable nab;
		private static int muf;
		private string mxp;
		private System.Collections.Generic.List<w.OverlayItem> mww;
		private System.Collections.Generic.List<int> mut = new System.Collections.Generic.List<int>();
		private int muz;
		private int mvh;
		private System.Data.DataTable dataTableB { get { return mup; } }
		private System.Data.DataTable dataTableE { get { return mvc; } }
		private static int mwx;
		private System.Data.DataTable myk;
		private System.Data.DataTable mym;
		private string ImageFolder;
		private System.Data.DataTable nac;
		private static string naa;
		private System.Windows.Forms.Timer mks;
		private C1.Win.C1SuperTooltip.C1SuperTooltip mkw;
		private C1.C1Report.C1Report mkx;
		private C1.Win.C1Command.C1ContextMenu mky;
		private DialogFilariaExamAdd mtl;
		private DialogNekoExamAdd mtn;
		private DialogNyoExamAddEdit mtp;
		private DialogVitalAddEdit mtu;
		private DialogVitalAddEdit mtv;
		private System.Diagnostics.Process mui;
		private static int muw;
		private static string msv;
		private static string msw;
		private static string msx;
		private static string msy;
		private static int mve;
		private static int mvf;
		private string mxm;
		private string mxn;
		private string myx;
		private int mvl;
		private System.Collections.Generic.List<C1.Win.C1FlexGrid.CheckEnum> mwf;
		internal w.CustomerRecord Settings { get { return msz; } }
		// The drawing pieces read the karte's templates (mzl) and the day's tables
		// under these names: the SOAP (myl, read by a), the medical record (mym, wq), the comments
		// (mwv), the other exams (myo, nak) and the treatment (myp, x); the SOAP's and the comment's
		// headings carry the record kinds mxm and mxn, as FormConsultHistory2's x and wvh write them.
		private System.Data.DataTable TemplateTable { get { return mzl; } }
		private System.Delegate myf;
		private C1.Win.C1FlexGrid.C1FlexGrid mwz;
		private object myj;
		private string mzi;
		private string mze;
		private string myy;
		private string mzd;
		private string mzj;
		private System.Data.DataTable ConsultItemTable { get { return myl; } }
		private System.Data.DataTable ConsultSummaryTable { get { return mym; } }
		private string MultiRecordPrefix;
		private string BlockMarkerC;
		private string SingleRecordPrefix;
		private System.Data.DataTable ConsultDetailTable { get { return mwv; } }
		private string BlockMarkerA { get { return mxm; } }
		private string BlockMarkerB { get { return mxn; } }
		private System.Data.DataTable ConsultAttachmentTable { get { return myo; } }
		private string BlockMarkerD;
		private System.Data.DataTable ConsultNoteTable { get { return myp; } }
		private string BlockMarkerE;
		private DropDownSelectDate muv;
		private bool muc;
		private static int mul;
		private static int mur;
		private static int mvs;
		private static int mvt;
		private static int mvu;
		private static int mvv;
		private static int mvw;
		private static int mvx;
		private static int mvy;
		private C1.Win.C1FlexGrid.CheckEnum mwe;
		private bool mwq;
	}
}
