using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.Win.C1Sizer;

namespace EvviZo
{
	public partial class FormAccount : Form
	{
		internal virtual Panel CloseButton
		{
			get
			{
				Panel result = this.kmp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kmp = value;
			}
		}

		internal virtual GroupBox ChoiceRadio02
		{
			get
			{
				GroupBox result = this.kmq;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kmq = value;
			}
		}

		internal virtual Label TitleLabel2
		{
			get
			{
				Label result = this.kmr;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kmr = value;
			}
		}

		internal virtual Timer MicrochipCheckBox
		{
			get
			{
				Timer result = this.kms;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kms = value;
			}
		}

		internal virtual Button PhotoButton
		{
			get
			{
				Button result = this.kmt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.vo);
				bool flag = this.kmt != null;
				if (flag)
				{
					this.kmt.Click -= value2;
				}
				this.kmt = value;
				bool flag2 = this.kmt != null;
				if (flag2)
				{
					this.kmt.Click += value2;
				}
			}
		}

		internal virtual Button CancelButton2
		{
			get
			{
				Button result = this.kmu;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.xm);
				bool flag = this.kmu != null;
				if (flag)
				{
					this.kmu.Click -= value2;
				}
				this.kmu = value;
				bool flag2 = this.kmu != null;
				if (flag2)
				{
					this.kmu.Click += value2;
				}
			}
		}

		internal virtual Button DeleteButton2
		{
			get
			{
				Button result = this.kmv;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.xu);
				bool flag = this.kmv != null;
				if (flag)
				{
					this.kmv.Click -= value2;
				}
				this.kmv = value;
				bool flag2 = this.kmv != null;
				if (flag2)
				{
					this.kmv.Click += value2;
				}
			}
		}

		internal virtual Button BottomButton
		{
			get
			{
				Button result = this.kmw;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				PaintEventHandler value2 = new PaintEventHandler(this.t);
				EventHandler value3 = new EventHandler(this.qf);
				bool flag = this.kmw != null;
				if (flag)
				{
					this.kmw.Paint -= value2;
					this.kmw.Click -= value3;
				}
				this.kmw = value;
				bool flag2 = this.kmw != null;
				if (flag2)
				{
					this.kmw.Paint += value2;
					this.kmw.Click += value3;
				}
			}
		}

		internal virtual Button ExportButton
		{
			get
			{
				Button result = this.kmx;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.qC);
				PaintEventHandler value3 = new PaintEventHandler(this.M);
				bool flag = this.kmx != null;
				if (flag)
				{
					this.kmx.Click -= value2;
					this.kmx.Paint -= value3;
				}
				this.kmx = value;
				bool flag2 = this.kmx != null;
				if (flag2)
				{
					this.kmx.Click += value2;
					this.kmx.Paint += value3;
				}
			}
		}

		internal virtual C1SizerLight ActiveCheckBox
		{
			get
			{
				C1SizerLight result = this.kmy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kmy = value;
			}
		}

		internal virtual Panel HeaderPanel
		{
			get
			{
				Panel result = this.kmz;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kmz = value;
			}
		}

		internal virtual Panel FooterPanel2
		{
			get
			{
				Panel result = this.kna;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kna = value;
			}
		}

		internal virtual Label NameLabel
		{
			get
			{
				Label result = this.knb;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knb = value;
			}
		}

		internal virtual Label BirthDateLabel2
		{
			get
			{
				Label result = this.knc;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knc = value;
			}
		}

		internal virtual Label SpeciesLabel2
		{
			get
			{
				Label result = this.knd;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knd = value;
			}
		}

		internal virtual Label BreedLabel2
		{
			get
			{
				Label result = this.kne;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kne = value;
			}
		}

		internal virtual Label OwnerLabel2
		{
			get
			{
				Label result = this.knf;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knf = value;
			}
		}

		internal virtual Label ColorLabel3
		{
			get
			{
				Label result = this.kng;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kng = value;
			}
		}

		internal virtual Label WeightLabel3
		{
			get
			{
				Label result = this.knh;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knh = value;
			}
		}

		internal virtual Label GenderLabel3
		{
			get
			{
				Label result = this.kni;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kni = value;
			}
		}

		internal virtual Panel ContentPanel
		{
			get
			{
				Panel result = this.knj;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knj = value;
			}
		}

		internal virtual Label ChipLabel2
		{
			get
			{
				Label result = this.knk;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knk = value;
			}
		}

		internal virtual Label MicrochipLabel
		{
			get
			{
				Label result = this.knl;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knl = value;
			}
		}

		internal virtual Label AddressLabel3
		{
			get
			{
				Label result = this.knm;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knm = value;
			}
		}

		internal virtual Label PhoneLabel3
		{
			get
			{
				Label result = this.knn;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knn = value;
			}
		}

		internal virtual Label EmailLabel2
		{
			get
			{
				Label result = this.kno;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kno = value;
			}
		}

		internal virtual Panel ButtonPanel2
		{
			get
			{
				Panel result = this.knp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knp = value;
			}
		}

		internal virtual CheckBox ActiveCheckBox2
		{
			get
			{
				CheckBox result = this.knq;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kt);
				bool flag = this.knq != null;
				if (flag)
				{
					this.knq.CheckedChanged -= value2;
				}
				this.knq = value;
				bool flag2 = this.knq != null;
				if (flag2)
				{
					this.knq.CheckedChanged += value2;
				}
			}
		}

		internal virtual Panel ApplyButton
		{
			get
			{
				Panel result = this.knr;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knr = value;
			}
		}

		internal virtual Panel BackToListButton
		{
			get
			{
				Panel result = this.kns;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kns = value;
			}
		}

		internal virtual Label NotesLabel
		{
			get
			{
				Label result = this.knt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knt = value;
			}
		}

		internal new virtual GroupBox CancelButton
		{
			get
			{
				GroupBox result = this.knu;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knu = value;
			}
		}

		internal virtual Label VisitLabel
		{
			get
			{
				Label result = this.knv;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knv = value;
			}
		}

		internal virtual Label VaccineLabel2
		{
			get
			{
				Label result = this.knw;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knw = value;
			}
		}

		internal virtual Label AllergyLabel
		{
			get
			{
				Label result = this.knx;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knx = value;
			}
		}

		internal virtual Label DiagnosisLabel
		{
			get
			{
				Label result = this.kny;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kny = value;
			}
		}

		internal virtual Label TreatmentLabel
		{
			get
			{
				Label result = this.knz;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.knz = value;
			}
		}

		internal virtual Label PriceLabel
		{
			get
			{
				Label result = this.koa;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koa = value;
			}
		}

		internal virtual Label DateLabel3
		{
			get
			{
				Label result = this.kob;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kob = value;
			}
		}

		internal virtual Panel PhotoPanel2
		{
			get
			{
				Panel result = this.koc;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koc = value;
			}
		}

		internal virtual Label StatusLabel3
		{
			get
			{
				Label result = this.kod;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kod = value;
			}
		}

		internal virtual Label TypeLabel2
		{
			get
			{
				Label result = this.koe;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koe = value;
			}
		}

		internal virtual Label SexLabel
		{
			get
			{
				Label result = this.kof;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kof = value;
			}
		}

		internal virtual Label IdLabel
		{
			get
			{
				Label result = this.kog;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kog = value;
			}
		}

		internal virtual Panel SearchPanel
		{
			get
			{
				Panel result = this.koh;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koh = value;
			}
		}

		internal virtual Label CodeLabel2
		{
			get
			{
				Label result = this.koi;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koi = value;
			}
		}

		internal virtual Label KindLabel
		{
			get
			{
				Label result = this.koj;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koj = value;
			}
		}

		internal virtual Label ZipLabel
		{
			get
			{
				Label result = this.kok;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kok = value;
			}
		}

		internal virtual Panel DeletePanel
		{
			get
			{
				Panel result = this.kol;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kol = value;
			}
		}

		internal virtual GroupBox ChoiceRadio04
		{
			get
			{
				GroupBox result = this.kom;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kom = value;
			}
		}

		internal virtual Label ReminderLabel2
		{
			get
			{
				Label result = this.kon;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kon = value;
			}
		}

		internal virtual Button ClearButton
		{
			get
			{
				Button result = this.koo;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kz);
				bool flag = this.koo != null;
				if (flag)
				{
					this.koo.Click -= value2;
				}
				this.koo = value;
				bool flag2 = this.koo != null;
				if (flag2)
				{
					this.koo.Click += value2;
				}
			}
		}

		internal virtual Button ConfirmButton
		{
			get
			{
				Button result = this.kop;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kop = value;
			}
		}

		internal virtual CheckBox BreedCheckBox
		{
			get
			{
				CheckBox result = this.koq;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kd);
				bool flag = this.koq != null;
				if (flag)
				{
					this.koq.CheckedChanged -= value2;
				}
				this.koq = value;
				bool flag2 = this.koq != null;
				if (flag2)
				{
					this.koq.CheckedChanged += value2;
				}
			}
		}

		internal virtual CheckBox NeuteredCheckBox2
		{
			get
			{
				CheckBox result = this.kor;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.KK);
				bool flag = this.kor != null;
				if (flag)
				{
					this.kor.CheckedChanged -= value2;
				}
				this.kor = value;
				bool flag2 = this.kor != null;
				if (flag2)
				{
					this.kor.CheckedChanged += value2;
				}
			}
		}

		internal virtual Label WeightUnitLabel2
		{
			get
			{
				Label result = this.kos;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kos = value;
			}
		}

		internal virtual TextBox NameTextBox
		{
			get
			{
				TextBox result = this.kot;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler value2 = new KeyPressEventHandler(this.wp);
				EventHandler value3 = new EventHandler(this.KH);
				EventHandler value4 = new EventHandler(this.KG);
				bool flag = this.kot != null;
				if (flag)
				{
					this.kot.KeyPress -= value2;
					this.kot.Leave -= value3;
					this.kot.Enter -= value4;
				}
				this.kot = value;
				bool flag2 = this.kot != null;
				if (flag2)
				{
					this.kot.KeyPress += value2;
					this.kot.Leave += value3;
					this.kot.Enter += value4;
				}
			}
		}

		internal virtual Label UnitLabel3
		{
			get
			{
				Label result = this.kou;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kou = value;
			}
		}

		internal virtual Button NewButton
		{
			get
			{
				Button result = this.kov;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kr);
				bool flag = this.kov != null;
				if (flag)
				{
					this.kov.Click -= value2;
				}
				this.kov = value;
				bool flag2 = this.kov != null;
				if (flag2)
				{
					this.kov.Click += value2;
				}
			}
		}

		internal virtual Label SummaryLabel2
		{
			get
			{
				Label result = this.kow;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kow = value;
			}
		}

		internal virtual Button EditButton
		{
			get
			{
				Button result = this.kox;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Ky);
				bool flag = this.kox != null;
				if (flag)
				{
					this.kox.Click -= value2;
				}
				this.kox = value;
				bool flag2 = this.kox != null;
				if (flag2)
				{
					this.kox.Click += value2;
				}
			}
		}

		internal virtual Label RemarksLabel
		{
			get
			{
				Label result = this.koy;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.koy = value;
			}
		}

		internal virtual Button CloseButton2
		{
			get
			{
				Button result = this.koz;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.K1);
				bool flag = this.koz != null;
				if (flag)
				{
					this.koz.Click -= value2;
				}
				this.koz = value;
				bool flag2 = this.koz != null;
				if (flag2)
				{
					this.koz.Click += value2;
				}
			}
		}

		internal virtual Panel BottomPanel2
		{
			get
			{
				Panel result = this.kpa;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpa = value;
			}
		}

		internal virtual Label HistoryLabel2
		{
			get
			{
				Label result = this.kpb;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpb = value;
			}
		}

		internal virtual Label SearchLabel
		{
			get
			{
				Label result = this.kpc;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kw);
				bool flag = this.kpc != null;
				if (flag)
				{
					this.kpc.Click -= value2;
				}
				this.kpc = value;
				bool flag2 = this.kpc != null;
				if (flag2)
				{
					this.kpc.Click += value2;
				}
			}
		}

		internal virtual GroupBox AddButton
		{
			get
			{
				GroupBox result = this.kpd;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpd = value;
			}
		}

		internal virtual RadioButton ActionButton05
		{
			get
			{
				RadioButton result = this.kpe;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.KW);
				bool flag = this.kpe != null;
				if (flag)
				{
					this.kpe.CheckedChanged -= value2;
				}
				this.kpe = value;
				bool flag2 = this.kpe != null;
				if (flag2)
				{
					this.kpe.CheckedChanged += value2;
				}
			}
		}

		internal virtual ComboBox BreedComboBox
		{
			get
			{
				ComboBox result = this.kpf;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Ke);
				bool flag = this.kpf != null;
				if (flag)
				{
					this.kpf.SelectedIndexChanged -= value2;
				}
				this.kpf = value;
				bool flag2 = this.kpf != null;
				if (flag2)
				{
					this.kpf.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual RadioButton ActionButton06
		{
			get
			{
				RadioButton result = this.kpg;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.K7);
				bool flag = this.kpg != null;
				if (flag)
				{
					this.kpg.CheckedChanged -= value2;
				}
				this.kpg = value;
				bool flag2 = this.kpg != null;
				if (flag2)
				{
					this.kpg.CheckedChanged += value2;
				}
			}
		}

		internal virtual RadioButton ActionButton07
		{
			get
			{
				RadioButton result = this.kph;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kh);
				bool flag = this.kph != null;
				if (flag)
				{
					this.kph.CheckedChanged -= value2;
				}
				this.kph = value;
				bool flag2 = this.kph != null;
				if (flag2)
				{
					this.kph.CheckedChanged += value2;
				}
			}
		}

		internal virtual Panel ExportPanel
		{
			get
			{
				Panel result = this.kpi;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpi = value;
			}
		}

		internal virtual Label ReasonLabel
		{
			get
			{
				Label result = this.kpj;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpj = value;
			}
		}

		internal virtual Label HelpLabel
		{
			get
			{
				Label result = this.kpk;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.qm);
				bool flag = this.kpk != null;
				if (flag)
				{
					this.kpk.Click -= value2;
				}
				this.kpk = value;
				bool flag2 = this.kpk != null;
				if (flag2)
				{
					this.kpk.Click += value2;
				}
			}
		}

		internal virtual Label FeeLabel
		{
			get
			{
				Label result = this.kpl;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpl = value;
			}
		}

		internal virtual Label TotalLabel2
		{
			get
			{
				Label result = this.kpm;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpm = value;
			}
		}

		internal virtual Panel ClearPanel
		{
			get
			{
				Panel result = this.kpn;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpn = value;
			}
		}

		internal virtual Label BackLabel
		{
			get
			{
				Label result = this.kpo;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.qP);
				bool flag = this.kpo != null;
				if (flag)
				{
					this.kpo.Click -= value2;
				}
				this.kpo = value;
				bool flag2 = this.kpo != null;
				if (flag2)
				{
					this.kpo.Click += value2;
				}
			}
		}

		internal virtual Label NextLabel
		{
			get
			{
				Label result = this.kpp;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpp = value;
			}
		}

		internal virtual GroupBox ButtonPanel3
		{
			get
			{
				GroupBox result = this.kpq;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this.kpq = value;
			}
		}

		internal virtual RadioButton ActionButton08
		{
			get
			{
				RadioButton result = this.kpr;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.K9);
				bool flag = this.kpr != null;
				if (flag)
				{
					this.kpr.CheckedChanged -= value2;
				}
				this.kpr = value;
				bool flag2 = this.kpr != null;
				if (flag2)
				{
					this.kpr.CheckedChanged += value2;
				}
			}
		}

		internal virtual RadioButton NoRadioButton
		{
			get
			{
				RadioButton result = this.kps;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kx);
				bool flag = this.kps != null;
				if (flag)
				{
					this.kps.CheckedChanged -= value2;
				}
				this.kps = value;
				bool flag2 = this.kps != null;
				if (flag2)
				{
					this.kps.CheckedChanged += value2;
				}
			}
		}

		internal virtual RadioButton FormPanel08
		{
			get
			{
				RadioButton result = this.kpt;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kc);
				bool flag = this.kpt != null;
				if (flag)
				{
					this.kpt.CheckedChanged -= value2;
				}
				this.kpt = value;
				bool flag2 = this.kpt != null;
				if (flag2)
				{
					this.kpt.CheckedChanged += value2;
				}
			}
		}

		internal virtual TextBox InputTextBox
		{
			get
			{
				TextBox result = this.kpu;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Kb);
				EventHandler value3 = new EventHandler(this.KF);
				EventHandler value4 = new EventHandler(this.KQ);
				bool flag = this.kpu != null;
				if (flag)
				{
					this.kpu.Leave -= value2;
					this.kpu.Enter -= value3;
					this.kpu.TextChanged -= value4;
				}
				this.kpu = value;
				bool flag2 = this.kpu != null;
				if (flag2)
				{
					this.kpu.Leave += value2;
					this.kpu.Enter += value3;
					this.kpu.TextChanged += value4;
				}
			}
		}
	}
}
