namespace EvviZo
{
	public partial class FormDM : System.Windows.Forms.Form
	{
		internal virtual System.Windows.Forms.GroupBox GroupBoxMain
		{
			get
			{
                return this.oik;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oik = value;
			}
		}

		internal virtual PanelEx FemaleRadioButton
		{
			get
			{
                return this.oil;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oil = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelHeader
		{
			get
			{
                return this.oim;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oim = value;
			}
		}

		internal virtual PanelEx PanelExBody
		{
			get
			{
                return this.oin;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oin = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelCaption
		{
			get
			{
                return this.oio;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oio = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelNotice
		{
			get
			{
                return this.oip;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_Click = this.Ep;
                if (this.oip != null)
                {
                    this.oip.Click -= value_Click;
                }
                this.oip = value;
                if (this.oip != null)
                {
                    this.oip.Click += value_Click;
                }
			}
		}

		internal virtual System.Windows.Forms.Label LabelHint
		{
			get
			{
                return this.oiq;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_Click = this.E5;
                if (this.oiq != null)
                {
                    this.oiq.Click -= value_Click;
                }
                this.oiq = value;
                if (this.oiq != null)
                {
                    this.oiq.Click += value_Click;
                }
			}
		}

		internal virtual System.Windows.Forms.RadioButton ButtonSixth2
		{
			get
			{
                return this.oir;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.Eo;
                if (this.oir != null)
                {
                    this.oir.CheckedChanged -= value_CheckedChanged;
                }
                this.oir = value;
                if (this.oir != null)
                {
                    this.oir.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.ComboBox CheckBoxSecond2
		{
			get
			{
                return this.ois;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_SelectedIndexChanged = this.EI;
                if (this.ois != null)
                {
                    this.ois.SelectedIndexChanged -= value_SelectedIndexChanged;
                }
                this.ois = value;
                if (this.ois != null)
                {
                    this.ois.SelectedIndexChanged += value_SelectedIndexChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Label LabelSubtitle
		{
			get
			{
                return this.oit;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oit = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelDetail
		{
			get
			{
                return this.oiu;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oiu = value;
			}
		}

		internal virtual System.Windows.Forms.TextBox CheckBoxPrimary
		{
			get
			{
                return this.oiv;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_TextChanged = this.SQ;
                if (this.oiv != null)
                {
                    this.oiv.TextChanged -= value_TextChanged;
                }
                this.oiv = value;
                if (this.oiv != null)
                {
                    this.oiv.TextChanged += value_TextChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.TextBox CheckBoxSecond
		{
			get
			{
                return this.oiw;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oiw = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox ButtonSecondary
		{
			get
			{
                return this.oix;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.EY;
                if (this.oix != null)
                {
                    this.oix.CheckedChanged -= value_CheckedChanged;
                }
                this.oix = value;
                if (this.oix != null)
                {
                    this.oix.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Label LabelStatus
		{
			get
			{
                return this.oiy;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oiy = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox ButtonPrimary
		{
			get
			{
                return this.oiz;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oiz = value;
			}
		}

		internal virtual System.Windows.Forms.Button ButtonConfirm
		{
			get
			{
                return this.oja;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_Click = this.En;
                if (this.oja != null)
                {
                    this.oja.Click -= value_Click;
                }
                this.oja = value;
                if (this.oja != null)
                {
                    this.oja.Click += value_Click;
                }
			}
		}

		internal virtual System.Windows.Forms.Panel PanelFooter
		{
			get
			{
                return this.ojb;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojb = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox ButtonSecondary2
		{
			get
			{
                return this.ojc;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojc = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
                return this.ojd;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojd = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox ButtonTertiary
		{
			get
			{
                return this.oje;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oje = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelTitle
		{
			get
			{
                return this.ojf;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojf = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelLegend
		{
			get
			{
                return this.ojg;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojg = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelRemark
		{
			get
			{
                return this.ojh;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojh = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel2
		{
			get
			{
                return this.oji;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oji = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTab ComboBoxSecond
		{
			get
			{
                return this.ojj;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojj = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage CheckBoxOption
		{
			get
			{
                return this.ojk;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojk = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage TabPage2
		{
			get
			{
                return this.ojl;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojl = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox ButtonThird
		{
			get
			{
                return this.ojm;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojm = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton CheckBoxActive
		{
			get
			{
                return this.ojn;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojn = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton CaptionLabel
		{
			get
			{
                return this.ojo;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojo = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox ButtonQuaternary
		{
			get
			{
                return this.ojp;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojp = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton FirstCheck
		{
			get
			{
                return this.ojq;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.ET;
                if (this.ojq != null)
                {
                    this.ojq.CheckedChanged -= value_CheckedChanged;
                }
                this.ojq = value;
                if (this.ojq != null)
                {
                    this.ojq.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Panel Panel12
		{
			get
			{
                return this.ojr;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojr = value;
			}
		}

		internal virtual System.Windows.Forms.ComboBox BalanceLabel
		{
			get
			{
                return this.ojs;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojs = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox CheckBoxReminder
		{
			get
			{
                return this.ojt;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.Ev;
                if (this.ojt != null)
                {
                    this.ojt.CheckedChanged -= value_CheckedChanged;
                }
                this.ojt = value;
                if (this.ojt != null)
                {
                    this.ojt.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.FlowLayoutPanel ExtraPanel
		{
			get
			{
                return this.oju;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oju = value;
			}
		}

		internal virtual System.Windows.Forms.Panel AltOptionRadio
		{
			get
			{
                return this.ojv;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojv = value;
			}
		}

		internal virtual System.Windows.Forms.Panel PanelToolbar
		{
			get
			{
                return this.ojw;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojw = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelError
		{
			get
			{
                return this.ojx;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojx = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton FooterLabel
		{
			get
			{
                return this.ojy;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.EJ;
                if (this.ojy != null)
                {
                    this.ojy.CheckedChanged -= value_CheckedChanged;
                }
                this.ojy = value;
                if (this.ojy != null)
                {
                    this.ojy.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Label LabelDate
		{
			get
			{
                return this.ojz;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ojz = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelTime
		{
			get
			{
                return this.oka;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oka = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelAmount
		{
			get
			{
                return this.okb;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okb = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelQuantity
		{
			get
			{
                return this.okc;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okc = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelUnit
		{
			get
			{
                return this.okd;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okd = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelTotal
		{
			get
			{
                return this.oke;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oke = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelSubtotal
		{
			get
			{
                return this.okf;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okf = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelTax
		{
			get
			{
                return this.okg;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okg = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelDiscount
		{
			get
			{
                return this.okh;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okh = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelFee
		{
			get
			{
                return this.oki;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oki = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelBalance
		{
			get
			{
                return this.okj;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okj = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelNickname
		{
			get
			{
                return this.okk;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okk = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelBreed
		{
			get
			{
                return this.okl;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okl = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelWeight
		{
			get
			{
                return this.okm;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okm = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelAge
		{
			get
			{
                return this.okn;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okn = value;
			}
		}

		internal virtual System.Windows.Forms.Panel ButtonSixth
		{
			get
			{
                return this.oko;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oko = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelOwner
		{
			get
			{
                return this.okp;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okp = value;
			}
		}

		internal virtual System.Windows.Forms.Panel ButtonPrimary2
		{
			get
			{
                return this.okq;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okq = value;
			}
		}

		internal virtual System.Windows.Forms.RadioButton RadioOptionSixth
		{
			get
			{
                return this.okr;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.ER;
                if (this.okr != null)
                {
                    this.okr.CheckedChanged -= value_CheckedChanged;
                }
                this.okr = value;
                if (this.okr != null)
                {
                    this.okr.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Panel Panel9
		{
			get
			{
                return this.oks;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oks = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel3
		{
			get
			{
                return this.okt;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okt = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox CheckBox3
		{
			get
			{
                return this.oku;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_CheckedChanged = this.Ek;
                if (this.oku != null)
                {
                    this.oku.CheckedChanged -= value_CheckedChanged;
                }
                this.oku = value;
                if (this.oku != null)
                {
                    this.oku.CheckedChanged += value_CheckedChanged;
                }
			}
		}

		internal virtual PanelEx BreedComboBox
		{
			get
			{
                return this.okv;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okv = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelSidebarTitle
		{
			get
			{
                return this.okw;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okw = value;
			}
		}

		internal virtual System.Windows.Forms.PictureBox PictureBox1
		{
			get
			{
                return this.okx;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okx = value;
			}
		}

		internal virtual System.Windows.Forms.NumericUpDown NumericUpDownCount
		{
			get
			{
                return this.oky;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_ValueChanged = this.Ef;
                if (this.oky != null)
                {
                    this.oky.ValueChanged -= value_ValueChanged;
                }
                this.oky = value;
                if (this.oky != null)
                {
                    this.oky.ValueChanged += value_ValueChanged;
                }
			}
		}

		internal virtual System.Windows.Forms.Label LabelVisit
		{
			get
			{
                return this.okz;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.okz = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel6
		{
			get
			{
                return this.ola;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ola = value;
			}
		}

		internal virtual System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
                return this.olb;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olb = value;
			}
		}

		internal virtual System.Windows.Forms.Panel PanelRecords
		{
			get
			{
                return this.olc;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olc = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel7
		{
			get
			{
                return this.old;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.old = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelHistory
		{
			get
			{
                return this.ole;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ole = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel4
		{
			get
			{
                return this.olf;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olf = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel5
		{
			get
			{
                return this.olg;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olg = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelFilter
		{
			get
			{
                return this.olh;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olh = value;
			}
		}

		internal virtual C1.Win.C1Command.C1DockingTabPage TabPage9
		{
			get
			{
                return this.oli;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oli = value;
			}
		}

		internal virtual System.Windows.Forms.GroupBox GroupBox13
		{
			get
			{
                return this.olj;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olj = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox CheckBox1
		{
			get
			{
                return this.olk;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olk = value;
			}
		}

		internal virtual System.Windows.Forms.CheckBox CheckBox2
		{
			get
			{
                return this.oll;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oll = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelArchive
		{
			get
			{
                return this.olm;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olm = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelSearch
		{
			get
			{
                return this.oln;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.oln = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelReport
		{
			get
			{
                return this.olo;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olo = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelExport
		{
			get
			{
                return this.olp;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olp = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelPrint
		{
			get
			{
                return this.olq;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olq = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelVersion
		{
			get
			{
                return this.olr;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olr = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelAuthor
		{
			get
			{
                return this.ols;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.ols = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelNotes
		{
			get
			{
                return this.olt;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olt = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelReference
		{
			get
			{
                return this.olu;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olu = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelSource
		{
			get
			{
                return this.olv;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olv = value;
			}
		}

		internal virtual System.Windows.Forms.Label LabelComment
		{
			get
			{
                return this.olw;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olw = value;
			}
		}

		internal virtual System.Windows.Forms.Panel Panel8
		{
			get
			{
                return this.olx;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                this.olx = value;
			}
		}

		internal virtual System.Windows.Forms.Button ActiveCheck
		{
			get
			{
                return this.oly;
			}
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
                System.EventHandler value_Click = this.Ku;
                if (this.oly != null)
                {
                    this.oly.Click -= value_Click;
                }
                this.oly = value;
                if (this.oly != null)
                {
                    this.oly.Click += value_Click;
                }
			}
		}
	}
}
