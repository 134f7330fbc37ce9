using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		internal virtual System.Windows.Forms.Label HistoryLabel1 {
			get { return lsc; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsc = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel2 {
			get { return lsd; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsd = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel3 {
			get { return lse; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lse = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel4 {
			get { return lsf; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsf = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel5 {
			get { return lsg; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsg = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox1 {
			get { return lsh; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsh = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel6 {
			get { return lsi; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsi = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel7 {
			get { return lsj; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsj = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel8 {
			get { return lsk; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsk = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel9 {
			get { return lsl; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsl = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel10 {
			get { return lsm; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsm = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel11 {
			get { return lsn; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lsn != null) {
					lsn.MouseLeave -= dp;
					lsn.MouseEnter -= dU;
				}

				lsn = value;
				if (lsn != null) {
					lsn.MouseLeave += dp;
					lsn.MouseEnter += dU;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel12 {
			get { return lso; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lso = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel13 {
			get { return lsp; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsp = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel14 {
			get { return lsq; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsq = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel15 {
			get { return lsr; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsr = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage HistoryTabPage1 {
			get { return lss; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lss = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox1 {
			get { return lst; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lst = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox2 {
			get { return lsu; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lsu != null) {
					lsu.KeyPress -= w4;
					lsu.Leave -= yF;
					lsu.Enter -= yg;
				}

				lsu = value;
				if (lsu != null) {
					lsu.KeyPress += w4;
					lsu.Leave += yF;
					lsu.Enter += yg;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid1 {
			get { return lsv; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lsv != null) {
					lsv.SelChange -= yc;
				}

				lsv = value;
				if (lsv != null) {
					lsv.SelChange += yc;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel16 {
			get { return lsw; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsw = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel17 {
			get { return lsx; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsx = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel18 {
			get { return lsy; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lsy = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton1 {
			get { return lsz; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lsz != null) {
					lsz.Click -= wj;
				}

				lsz = value;
				if (lsz != null) {
					lsz.Click += wj;
				}
			}
		}

		internal virtual LabelEx HistoryLabelEx1 {
			get { return lta; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lta = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx2 {
			get { return ltb; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltb = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx3 {
			get { return ltc; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltc = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx4 {
			get { return ltd; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltd = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx5 {
			get { return lte; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lte != null) {
					lte.MouseLeave -= y7;
					lte.MouseEnter -= yQ;
				}

				lte = value;
				if (lte != null) {
					lte.MouseLeave += y7;
					lte.MouseEnter += yQ;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel19 {
			get { return ltf; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltf = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel20 {
			get { return ltg; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltg = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel21 {
			get { return lth; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lth = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel22 {
			get { return lti; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lti = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel23 {
			get { return ltj; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltj = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox3 {
			get { return ltk; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltk = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel24 {
			get { return ltl; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltl = value;
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel1 {
			get { return ltm; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltm = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox HistoryComboBox1 {
			get { return ltn; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltn != null) {
					ltn.Enter -= yb;
				}

				ltn = value;
				if (ltn != null) {
					ltn.Enter += yb;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel2 {
			get { return lto; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lto = value;
			}
		}

		internal virtual LabelEx HistoryLabelEx6 {
			get { return ltp; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltp = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton2 {
			get { return ltq; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltq != null) {
					ltq.Click -= df;
				}

				ltq = value;
				if (ltq != null) {
					ltq.Click += df;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton3 {
			get { return ltr; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltr != null) {
					ltr.Click -= yW;
				}

				ltr = value;
				if (ltr != null) {
					ltr.Click += yW;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton4 {
			get { return lts; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lts != null) {
					lts.Click -= y8;
				}

				lts = value;
				if (lts != null) {
					lts.Click += y8;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton5 {
			get { return ltt; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltt != null) {
					ltt.Click -= yv;
				}

				ltt = value;
				if (ltt != null) {
					ltt.Click += yv;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel25 {
			get { return ltu; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltu = value;
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel3 {
			get { return ltv; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltv = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox2 {
			get { return ltw; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				ltw = value;
			}
		}

		internal virtual DropDownButton HistoryDropDownButton1 {
			get { return ltx; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltx != null) {
					ltx.MouseClick -= w9;
				}

				ltx = value;
				if (ltx != null) {
					ltx.MouseClick += w9;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton6 {
			get { return lty; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lty != null) {
					lty.Click -= d4;
				}

				lty = value;
				if (lty != null) {
					lty.Click += d4;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton7 {
			get { return ltz; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (ltz != null) {
					ltz.Click -= dC;
				}

				ltz = value;
				if (ltz != null) {
					ltz.Click += dC;
				}
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton8 {
			get { return lua; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lua != null) {
					lua.Click -= yw;
				}

				lua = value;
				if (lua != null) {
					lua.Click += yw;
				}
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox3 {
			get { return lub; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lub = value;
			}
		}

		internal virtual PanelEx HistoryPanelEx1 {
			get { return luc; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luc = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel26 {
			get { return lud; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lud = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton9 {
			get { return lue; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lue != null) {
					lue.Click -= eQ;
				}

				lue = value;
				if (lue != null) {
					lue.Click += eQ;
				}
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel27 {
			get { return luf; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luf = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton10 {
			get { return lug; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lug != null) {
					lug.Click -= yH;
				}

				lug = value;
				if (lug != null) {
					lug.Click += yH;
				}
			}
		}

		internal virtual DropDownButton HistoryDropDownButton2 {
			get { return luh; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (luh != null) {
					luh.MouseClick -= wx;
					luh.Click -= yG;
				}

				luh = value;
				if (luh != null) {
					luh.MouseClick += wx;
					luh.Click += yG;
				}
			}
		}

		internal virtual C1.Win.C1FlexGrid.C1FlexGrid HistoryGrid2 {
			get { return lui; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (lui != null) {
					lui.Paint -= E;
					lui.BeforeMouseDown -= W;
					lui.BeforeSelChange -= h;
					lui.SelChange -= sX;
				}

				lui = value;
				if (lui != null) {
					lui.Paint += E;
					lui.BeforeMouseDown += W;
					lui.BeforeSelChange += h;
					lui.SelChange += sX;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel4 {
			get { return luj; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luj = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton11 {
			get { return luk; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (luk != null) {
					luk.Click -= gX;
				}

				luk = value;
				if (luk != null) {
					luk.Click += gX;
				}
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel5 {
			get { return lul; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lul = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox4 {
			get { return lum; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lum = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox1 {
			get { return lun; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lun = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox2 {
			get { return luo; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luo = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox HistoryCheckBox3 {
			get { return lup; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lup = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel28 {
			get { return luq; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luq = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel29 {
			get { return lur; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lur = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox5 {
			get { return lus; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lus = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton1 {
			get { return lut; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lut = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton2 {
			get { return luu; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luu = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton3 {
			get { return luv; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luv = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton4 {
			get { return luw; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luw = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton5 {
			get { return lux; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lux = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton HistoryRadioButton6 {
			get { return luy; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luy = value;
			}
		}

		internal virtual System.Windows.Forms.Panel HistoryPanel6 {
			get { return luz; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				luz = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel30 {
			get { return lva; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lva = value;
			}
		}

		internal virtual System.Windows.Forms.Button HistoryButton12 {
			get { return lvb; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvb = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel31 {
			get { return lvc; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvc = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage HistoryTabPage2 {
			get { return lvd; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvd = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox HistoryGroupBox6 {
			get { return lve; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lve = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox4 {
			get { return lvf; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvf = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox HistoryTextBox5 {
			get { return lvg; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvg = value;
			}
		}

		internal virtual System.Windows.Forms.Label HistoryLabel32 {
			get { return lvh; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				lvh = value;
			}
		}
	}
}
