using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
    public partial class FormAccount : System.Windows.Forms.Form
    {
        internal virtual System.Windows.Forms.Label AccountLabel1
        {
            get
            {
                return kpv;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kpv = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel2
        {
            get
            {
                return kpw;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kpw = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel3
        {
            get
            {
                return kpx;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kpx = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel4
        {
            get
            {
                return kpy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kpy = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel5
        {
            get
            {
                return kpz;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kpz = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel1
        {
            get
            {
                return kqa;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqa = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel6
        {
            get
            {
                return kqb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqb = value;
            }
        }

        internal virtual System.Windows.Forms.CheckBox AccountCheckBox1
        {
            get
            {
                return kqc;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is detached from the old control before the new one is stored.
                // Replacing the control therefore never leaves Kg attached twice or still attached
                // to a discarded checkbox.
                EventHandler obj = Kg;
                if (kqc != null)
                {
                    kqc.CheckedChanged -= obj;
                }

                kqc = value;
                if (kqc != null)
                {
                    kqc.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel7
        {
            get
            {
                return kqd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqd = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel8
        {
            get
            {
                return kqe;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqe = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel2
        {
            get
            {
                return kqf;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqf = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel9
        {
            get
            {
                return kqg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // TextChanged moves with the label when it is reassigned. Assigning null simply
                // detaches Kv.
                EventHandler obj = Kv;
                if (kqg != null)
                {
                    kqg.TextChanged -= obj;
                }

                kqg = value;
                if (kqg != null)
                {
                    kqg.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel10
        {
            get
            {
                return kqh;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = Ka;
                if (kqh != null)
                {
                    kqh.Click -= obj;
                }

                kqh = value;
                if (kqh != null)
                {
                    kqh.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel11
        {
            get
            {
                return kqi;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqi = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel12
        {
            get
            {
                return kqj;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = K8;
                if (kqj != null)
                {
                    kqj.TextChanged -= obj;
                }

                kqj = value;
                if (kqj != null)
                {
                    kqj.TextChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel13
        {
            get
            {
                return kqk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqk = value;
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton1
        {
            get
            {
                return kql;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = q4;
                if (kql != null)
                {
                    kql.Click -= obj;
                }

                kql = value;
                if (kql != null)
                {
                    kql.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel3
        {
            get
            {
                return kqm;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqm = value;
            }
        }

        internal virtual System.Windows.Forms.VScrollBar AccountVScrollBar1
        {
            get
            {
                return kqn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqn = value;
            }
        }

        internal virtual System.Windows.Forms.RadioButton AccountRadioButton1
        {
            get
            {
                return kqo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = qu;
                if (kqo != null)
                {
                    kqo.CheckedChanged -= obj;
                }

                kqo = value;
                if (kqo != null)
                {
                    kqo.CheckedChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel14
        {
            get
            {
                return kqp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqp = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel15
        {
            get
            {
                return kqq;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqq = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel16
        {
            get
            {
                return kqr;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = G9;
                if (kqr != null)
                {
                    kqr.Click -= obj;
                }

                kqr = value;
                if (kqr != null)
                {
                    kqr.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel17
        {
            get
            {
                return kqs;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = Gx;
                if (kqs != null)
                {
                    kqs.Click -= obj;
                }

                kqs = value;
                if (kqs != null)
                {
                    kqs.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel18
        {
            get
            {
                return kqt;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = zu;
                if (kqt != null)
                {
                    kqt.Click -= obj;
                }

                kqt = value;
                if (kqt != null)
                {
                    kqt.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel19
        {
            get
            {
                return kqu;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = zm;
                if (kqu != null)
                {
                    kqu.Click -= obj;
                }

                kqu = value;
                if (kqu != null)
                {
                    kqu.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel20
        {
            get
            {
                return kqv;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqv = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel4
        {
            get
            {
                return kqw;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqw = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel5
        {
            get
            {
                return kqx;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqx = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel21
        {
            get
            {
                return kqy;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqy = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel22
        {
            get
            {
                return kqz;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kqz = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel6
        {
            get
            {
                return kra;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kra = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel7
        {
            get
            {
                return krb;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krb = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel23
        {
            get
            {
                return krc;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krc = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel24
        {
            get
            {
                return krd;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krd = value;
            }
        }

        internal virtual System.Windows.Forms.GroupBox AccountGroupBox1
        {
            get
            {
                return kre;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                kre = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel25
        {
            get
            {
                return krf;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krf = value;
            }
        }

        internal virtual System.Windows.Forms.Panel AccountPanel8
        {
            get
            {
                return krg;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krg = value;
            }
        }

        internal virtual System.Windows.Forms.ComboBox AccountComboBox1
        {
            get
            {
                return krh;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Each selection change on the combo box calls br. The handler is moved when the
                // control is replaced.
                EventHandler obj = br;
                if (krh != null)
                {
                    krh.SelectedIndexChanged -= obj;
                }

                krh = value;
                if (krh != null)
                {
                    krh.SelectedIndexChanged += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton2
        {
            get
            {
                return kri;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = c8;
                if (kri != null)
                {
                    kri.Click -= obj;
                }

                kri = value;
                if (kri != null)
                {
                    kri.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox AccountTextBox1
        {
            get
            {
                return krj;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This text box carries two handlers, Leave to KS and Enter to KM. Both are
                // detached together and reattached together, so they stay paired.
                EventHandler obj = KS;
                EventHandler obj2 = KM;
                if (krj != null)
                {
                    krj.Leave -= obj;
                    krj.Enter -= obj2;
                }

                krj = value;
                if (krj != null)
                {
                    krj.Leave += obj;
                    krj.Enter += obj2;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox AccountTextBox2
        {
            get
            {
                return krk;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This follows the same paired Leave and Enter pattern, with K2 and KE.
                EventHandler obj = K2;
                EventHandler obj2 = KE;
                if (krk != null)
                {
                    krk.Leave -= obj;
                    krk.Enter -= obj2;
                }

                krk = value;
                if (krk != null)
                {
                    krk.Leave += obj;
                    krk.Enter += obj2;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel26
        {
            get
            {
                return krl;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krl = value;
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel27
        {
            get
            {
                return krm;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krm = value;
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton3
        {
            get
            {
                return krn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = KX;
                if (krn != null)
                {
                    krn.Click -= obj;
                }

                krn = value;
                if (krn != null)
                {
                    krn.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton4
        {
            get
            {
                return kro;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = KN;
                if (kro != null)
                {
                    kro.Click -= obj;
                }

                kro = value;
                if (kro != null)
                {
                    kro.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Button AccountButton5
        {
            get
            {
                return krp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler obj = KA;
                if (krp != null)
                {
                    krp.Click -= obj;
                }

                krp = value;
                if (krp != null)
                {
                    krp.Click += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox AccountPictureBox1
        {
            get
            {
                return krq;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // This is a MouseEventHandler rather than an EventHandler. D therefore receives
                // the click position as well.
                MouseEventHandler obj = D;
                if (krq != null)
                {
                    krq.MouseClick -= obj;
                }

                krq = value;
                if (krq != null)
                {
                    krq.MouseClick += obj;
                }
            }
        }

        internal virtual System.Windows.Forms.Label AccountLabel28
        {
            get
            {
                return krr;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                krr = value;
            }
        }

        /// <summary>
        /// The static constructor fills the shared string fields from g.kk once, before the first
        /// FormAccount is created. It also sets krs to 1.
        /// </summary>
        static FormAccount()
        {
            krs = 1;
            krt = (string)global::g.kk.zkq();
            kru = (string)global::g.kk.zkr();
            krv = (string)global::g.kk.zks();
            krw = (string)global::g.kk.zkt();
            krx = (string)global::g.kk.ashk();
            ksf = (string)global::g.kk.zku();
        }

        private FormCalendar frm_calendar
        {
            get
            {
                // The calendar form reference is stored through Ф, not in a field declared in this
                // file.
                return FormAccount.Ф.υ((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Ф.υ((object)this, value);
            }
        }

        public virtual FormPrintSettingSpecSheet frm_printsetting_specsheet
        {
            get
            {
                return FormAccount.Ф.bbym((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The getter reads through bbym, but the setter writes through the overload of Ф.υ
                // that takes the value's type.
                FormAccount.Ф.υ((object)this, value);
            }
        }

        public virtual FormPrintSettingReceipt frm_printsetting_receipt
        {
            get
            {
                return FormAccount.Ф.bbyn((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Ф.υ((object)this, value);
            }
        }

        public virtual FormPrintSettingBill frm_printsetting_bill
        {
            get
            {
                return FormAccount.Ф.bbyo((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Ф.υ((object)this, value);
            }
        }

        public FormAccount()
        {
            // Activated, Load and Shown are attached before any field is initialised. None of them
            // fires until the form is shown.
            Activated += FormAccount_Activated;
            Load += FormAccount_Load;
            Shown += z3;

            // Pixel sizes scale with MDIParentStart.APPSIZE and are rounded to the nearest
            // integer. For example, 250 at a factor of 1.2 gives 300. The checked conversion
            // throws OverflowException if a scale makes the value exceed the int range.
            kry = checked((int)Math.Round((double)(250f * MDIParentStart.APPSIZE)));
            krz = checked((int)Math.Round((double)(350f * MDIParentStart.APPSIZE)));
            ksa = Color.FromArgb(255, 230, 255);
            ksb = Color.FromArgb(238, 255, 238);
            ksc = Color.FromArgb(255, 230, 255);
            kse = Color.FromArgb(240, 240, 255);
            ksg = Color.FromArgb(0, 96, 0);

            // The four secondary forms start with no instance. Their property setters run here, so
            // the backing storage behind Ф is set explicitly.
            frm_calendar = null;
            frm_printsetting_specsheet = null;
            frm_printsetting_receipt = null;
            frm_printsetting_bill = null;

            // These tables are created empty here and filled by LoadRyokinMaster and
            // LoadRyokinCategoryMaster when the form loads.
            ksl = new DataTable();
            ksm = new DataTable();
            ksn = 0m;
            kso = 0;
            ksp = 0;
            ksq = 0;
            ksr = 0;
            kss = 0;
            kst = 0;
            ksu = 0;
            ksv = 0;
            ksw = 0;
            ksx = 0;
            ksy = 0m;
            ksz = 0;
            kta = 0;
            ktb = 0;
            ktc = 0;
            ktd = 0;
            kte = 0;
            ktf = false;
            // ktg starts at 0.5 as a decimal, not at zero like the neighbouring counters.
            ktg = 0.5m;
            kth = 0;
            kti = 0;
            ktj = 0;
            ktk = 0;
            ktn = false;

            // These layout values use the same APPSIZE scaling and rounding as above. For example,
            // 195 at a factor of 1.5 gives 292.5, which rounds to 292 because Math.Round rounds
            // halves to the even number.
            kts = checked((int)Math.Round((double)(10f * MDIParentStart.APPSIZE)));
            ktt = checked((int)Math.Round((double)(195f * MDIParentStart.APPSIZE)));
            ktu = checked((int)Math.Round((double)(80f * MDIParentStart.APPSIZE)));
            ktv = checked((int)Math.Round((double)(120f * MDIParentStart.APPSIZE)));
            ktw = checked((int)Math.Round((double)(100f * MDIParentStart.APPSIZE)));
            // This offset is negative, so it keeps its sign after scaling. For example, -410 at a
            // factor of 2 gives -820.
            ktx = checked((int)Math.Round((double)(-410f * MDIParentStart.APPSIZE)));
            kty = checked((int)Math.Round((double)(50f * MDIParentStart.APPSIZE)));
            ktz = true;

            kua = new DataTable();
            kub = new global::w.PetRecord();
            kuc = new global::w.CustomerRecord();
            kud = new List<global::w.PetRecord>();
            kue = new global::w.PetRecord();
            kuf = default(global::w.ac.DataSet_SpecIns);
            kuh = "";
            kui = new List<FormAccount.AccountDataSet>();
            // kuj and kum start at 1. kum equal to 1 is the value that makes ReturnToSpecList run
            // its wov() check.
            kuj = 1;
            kuk = new Hashtable();
            kul = false;
            kum = 1;
            kun = new DataTable();
            kuo = new List<global::w.ac.DataSet_SpecDetailCopyPaste>();
            spec_detail_copy_itemlist = new List<object[]>();
            kup = false;
            kuq = false;
            kur = "";
            kuu = 0;
            // kuy is -1 until a category button is clicked. RyokinButton_MouseClick then
            // overwrites it with the button's category id.
            kuy = -1;
            kuz = "";
            kva = "";
            kvb = "";
            kvc = false;
            kvd = false;

            // These print layout measurements are fixed starting values. They are not scaled by
            // APPSIZE.
            kvg = 400d;
            kvh = 8900d;
            kvi = 1500d;
            kvj = 240d;
            kvk = 240d;
            kvl = 8f;
            kvm = 5500d;
            kvn = 3250d;
            kvo = 16;
            kvp = 50;
            kvq = 48;
            kvr = 4300d;
            kvs = 850d;
            kvt = 1;

            kvv = new global::w.SpecSheetSetting();
            kvw = false;
            kvx = false;
            kvy = 0m;
            kvz = 0m;
            kwa = "";
            kwb = "";
            kwc = "";
            kwd = false;
            kwe = new List<object[]>();
            kwf = false;
            kwg = new Dictionary<int, string>();
            kwh = false;
            kwi = "";
            kwj = false;
            kwk = false;
            kwl = "";
            kwm = null;
            kwn = new List<global::w.SpecSheetData>();

            // These three sizes are scaled the same way as the other layout values.
            kwo = checked((int)Math.Round((double)(10f * MDIParentStart.APPSIZE)));
            kwp = checked((int)Math.Round((double)(104f * MDIParentStart.APPSIZE)));
            kwq = checked((int)Math.Round((double)(100f * MDIParentStart.APPSIZE)));

            kwr = null;
            kws = null;
            kwt = 0m;
            kwu = 0m;
            kwv = 0m;
            kww = 0m;
            kwx = 0m;
            kwy = 0m;
            kwz = 0m;
            kxa = 0m;
            kxb = 0m;
            kxc = 0m;
            kxd = 0m;
            kxe = 0m;
            kxf = 0m;
            kxg = "";
            kxh = 0m;
            kxi = 0m;
            kxj = "";
            kxk = 0m;
            kxl = null;
            kxm = false;
            // The timer is created here but is not started in the constructor.
            kxn = new System.Windows.Forms.Timer();
            kxo = null;
            kxp = null;
            kxq = (string)global::g.kk.zkn();
            kxr = 1;
            kxs = true;
            kxt = 0;
            kxu = (string)global::g.kk.ashj();
            kxv = (string)global::g.kk.zko();
            kxw = (string)global::g.kk.zkp();
            kxx = null;
            kxy = false;
            kxz = new List<string[]>();
            kya = 220;
            // This path is built from the application's startup folder followed by a fixed
            // relative part.
            kyb = string.Concat(Application.StartupPath, (string)global::g.kk.alqz());
            kyc = null;

            // wlq() runs after every field above has been given its starting value.
            wlq();
            // ksd is assigned only after wlq() returns. Anything wlq() reads from ksd still has
            // the default Color.
            ksd = Color.FromArgb(238, 255, 238);
        }

        // マスタ・設定の読み込み
        private void LoadMasterData()
        {
            // Clinic data is the first thing read in the load sequence.
            global::w.ClinicSettings.LoadClinicDataFromDB();
            global::w.ClinicSettings.rsz();
            global::w.ClinicSettings.rta();
            global::w.ClinicSettings.J();
            // The fee table is loaded before the category table, and both are loaded before woa().
            LoadRyokinMaster();
            LoadRyokinCategoryMaster();
            woa();
            global::w.ClinicSettings.LoadSpecAccntSettingFromDB();
            global::w.ClinicSettings.LoadCreditCardFromDB();
            global::w.ClinicSettings.LoadSpecCoFromDB();
            global::w.ClinicSettings.LoadProvisoFromDB();
            global::w.ClinicSettings.LoadInsInfo();
            global::w.ClinicSettings.LoadInsPlan();
            global::w.ClinicSettings.O();
            global::w.EtcFunction.c();
            global::w.ClinicSettings.L();
            wmv();
            // LoadInsInfo and LoadInsPlan run a second time here, after wmv(). The second run
            // gives the later calls the state as it stands after wmv().
            global::w.ClinicSettings.LoadInsInfo();
            global::w.ClinicSettings.LoadInsPlan();
            global::w.ClinicSettings.W();
            global::w.ClinicSettings.xkv();
        }

        private void FormAccount_Load(object sender, EventArgs e)
        {
            // All master and settings data is loaded before wmu() runs, so wmu() works with
            // populated tables.
            LoadMasterData();
            wmu();
        }

        /// <summary>
        /// All the text in the box is selected on entry, so typing replaces the old value. The
        /// sender must be a TextBox, or the cast throws InvalidCastException.
        /// </summary>
        private void TextBox_SelectAll(object sender, EventArgs e)
        {
            ((System.Windows.Forms.TextBox)sender).SelectAll();
        }

        private void ReturnToHome(object sender, EventArgs e)
        {
            // w.EtcFunction.BeforeModeChange() always runs. w.EtcFunction.CloseSubDisplays() follows only when w.EtcFunction.IsSubDisplayConnected() reports true.
            global::w.EtcFunction.BeforeModeChange();
            if (global::w.EtcFunction.IsSubDisplayConnected())
            {
                global::w.EtcFunction.CloseSubDisplays();
            }

            // kup is cleared before the form hides, so it does not carry over into the home
            // screen.
            kup = false;
            // The mode is switched before FormHiding is raised, so handlers see the home mode
            // already set.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
            RaiseFormHiding(sender, e);
        }

        private void ReturnToSpecList(object sender, EventArgs e)
        {
            // When kum is 1, leaving for the record list depends on wov(). If it returns true,
            // wE() runs first. If it returns false, the method returns and the mode and hiding
            // event are left unchanged.
            if (kum == 1)
            {
                if (wov())
                {
                    wE();
                }
                else
                {
                    return;
                }
            }

            // This step runs only after the check above has passed, or when kum is not 1.
            global::w.EtcFunction.BeforeModeChange();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SPECLIST;
            RaiseFormHiding(sender, e);
        }

        /// <summary>
        /// Adding and removing subscribers are both synchronized on the form instance. This matches
        /// the control property setters.
        /// </summary>
        public event FormAccount.FormHidingEventHandler FormHiding
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                FormAccount.Ф.υ((object)this, value);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                FormAccount.Ф.bbyq((object)this, value);
            }
        }

        private void RaiseFormHiding(object sender, EventArgs e)
        {
            // wnz() runs before any subscriber is notified. It also runs when no subscriber
            // exists.
            wnz();
            // The delegate is copied to a local variable before the null check. A handler removed
            // between the check and the call then cannot cause a NullReferenceException.
            FormAccount.FormHidingEventHandler handler = kuv;
            if (handler != null)
            {
                handler.Invoke(sender, e);
            }
        }

        public void RefreshSpecData(string karte_no)
        {
            // The chart number is handed to Ф.υ. An empty string is passed through unchanged.
            FormAccount.Ф.υ((object)this, karte_no);
        }

        // 料金マスタの読み込み
        private void LoadRyokinMaster()
        {
            // The table is cleared before filling, so reloading does not duplicate rows. If the
            // query throws, the exception is swallowed and ksl stays empty.
            ksl.Clear();
            try
            {
                // The query text is the prefix from g.kk.ypv() followed by the table name, run on
                // the connection in w.ac.ConnectionString2.
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)global::g.kk.ypv(), global::w.ac.MST_RYOKIN), global::w.ac.ConnectionString2);
                adapter.Fill(ksl);
            }
            catch (Exception)
            {
            }

            // The default selection always runs, even after a failed fill. In that case kuw
            // becomes an empty array rather than null.
            kuw = ksl.Select((string)global::g.kk.zkm());
        }

        // 料金カテゴリマスタの読み込み
        private void LoadRyokinCategoryMaster()
        {
            // This is cleared before filling for the same reason as the fee table. A failed query
            // leaves ksm empty without any error reaching the user.
            ksm.Clear();
            try
            {
                SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)global::g.kk.ypv(), global::w.ac.MST_RYOKIN_CATEGORY), global::w.ac.ConnectionString2);
                adapter.Fill(ksm);
            }
            catch (Exception)
            {
            }
        }

        private DropDownItems frm_item
        {
            get
            {
                // The drop-down reference is read through bbyp and written through Ф.υ. It holds
                // only the most recently created DropDownItems.
                return FormAccount.Ф.bbyp((object)this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormAccount.Ф.υ((object)this, value);
            }
        }

        private void RyokinButton_MouseClick(object sender, MouseEventArgs e)
        {
            System.Windows.Forms.Button button = (System.Windows.Forms.Button)sender;
            // The button's Tag must hold integer text. A null Tag throws NullReferenceException,
            // and non-numeric text makes Conversions.ToInteger throw InvalidCastException.
            int categoryId = Conversions.ToInteger(button.Tag.ToString());
            // The category is recorded before the branch, so both the drop-down path and the
            // filter path leave kuy pointing at the last category clicked.
            kuy = categoryId;

            // A click within 25 pixels of the button's right edge opens the item drop-down for the
            // category. A click anywhere else filters the fee rows to that category. For example,
            // on a 120-pixel button, X values from 95 upward open the drop-down. If the button is
            // 25 pixels wide or narrower, every click opens the drop-down.
            if (e.X >= checked(button.Width - 25))
            {
                // The point (-1, Height - 2) is in the button's own coordinates and is converted
                // to screen coordinates. The drop-down therefore opens just under the button's
                // bottom edge, aligned with its left side.
                Point location = button.PointToScreen(new Point(-1, checked(button.Height - 2)));
                List<string[]> items = this.a(categoryId);
                List<string> ids = new List<string>();
                List<string> names = new List<string>();
                // Each entry must have at least two elements. Element 0 becomes the id and element
                // 1 the display name, so the two arrays stay index-aligned for DropDownItems. An
                // empty list gives an empty drop-down.
                foreach (string[] item in items)
                {
                    ids.Add(item[0]);
                    names.Add(item[1]);
                }

                // A new DropDownItems is created on every arrow click and replaces the previous
                // reference in frm_item. It is sized to the button's width.
                frm_item = new DropDownItems(location, button.Width, ids.ToArray(), names.ToArray());
                frm_item.Show();
            }
            else
            {
                // The category id is appended to the filter prefix to build the DataTable.Select
                // expression. For example, category 3 produces the prefix followed by "3". The
                // resulting rows replace kuw before they are passed on.
                kuw = ksl.Select(string.Concat((string)global::g.kk.zef(), Conversions.ToString(categoryId)));
                this.a(kuw);
            }
        }

        /// <summary>
        /// This handler deliberately does nothing. Attaching it to an event makes that event have
        /// no effect.
        /// </summary>
        private void IgnoreEvent(object sender, EventArgs e)
        {
        }
    }
}
