/*
 * Holds the sales-entry form's controls and the state its input handlers share, and builds the
 * control layout. The handlers read and update this state as the user works. saleRow and
 * saleDetails feed the database writes. insuranceType, saleTaxType, taxRate and insPlanCode steer
 * validation and totals. The two saved-text fields let a date box undo a rejected edit.
 */
namespace w
{
	// The fields of the sales-entry form: the controls its wrappers (SalesEntryForm.cs) stand for and the state the
	// constructor sets (in the order of their short names, htr ...), and its designer part InitializeComponent(),
	// which the constructor calls after setting the state. The controls are placed in two columns; their
	// captions and contents are set by the code when the sale is shown.
	internal partial class SalesEntryForm
	{
		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.Label htr;
		private System.Windows.Forms.GroupBox hts;
		private System.Windows.Forms.ComboBox htt;
		private System.Windows.Forms.GroupBox htu;
		private System.Windows.Forms.RadioButton htv;
		private System.Windows.Forms.RadioButton htw;
		private System.Windows.Forms.Label htx;
		private System.Windows.Forms.Label hty;
		private System.Windows.Forms.Panel htz;
		private System.Windows.Forms.Label hua;
		private System.Windows.Forms.Label hub;
		private System.Windows.Forms.Label huc;
		private System.Windows.Forms.Label hud;
		private System.Windows.Forms.Label hue;
		private System.Windows.Forms.Label huf;
		private System.Windows.Forms.Label hug;
		private System.Windows.Forms.Label huh;
		private System.Windows.Forms.Label hui;
		private System.Windows.Forms.Label huj;
		private System.Windows.Forms.Label huk;
		private System.Windows.Forms.Button hul;
		private System.Windows.Forms.Panel hum;
		private System.Windows.Forms.Panel hun;
		private System.Windows.Forms.Label huo;
		private System.Windows.Forms.Label hup;
		private System.Windows.Forms.Panel huq;
		private System.Windows.Forms.Label hur;
		private System.Windows.Forms.Panel hus;
		private System.Windows.Forms.Label hut;
		private System.Windows.Forms.Label huu;
		private System.Windows.Forms.Label huv;
		private System.Windows.Forms.Label huw;
		private System.Windows.Forms.Label hux;
		private System.Windows.Forms.Label huy;
		private System.Windows.Forms.Label huz;
		private System.Windows.Forms.Button hva;
		private System.Windows.Forms.Label hvb;
		private System.Windows.Forms.Label hvc;
		private System.Windows.Forms.Panel hvd;
		private System.Windows.Forms.Button hve;
		private System.Windows.Forms.Button hvf;
		private System.Windows.Forms.Button hvg;
		private System.Windows.Forms.Label hvh;
		private System.Windows.Forms.PictureBox hvi;
		private System.Data.DataSet salesDataSet;
		/// <summary>
		/// The row whose columns the handlers read and update. SaveSales passes it to
		/// GetSalesRecordSql and reads its zhz value for the closing statement, while the first
		/// statement uses a copy of the sales table's first row.
		/// </summary>
		private System.Data.DataRow saleRow;
		/// <summary>
		/// SaveSales writes one detail statement per row of this table, all tied to the same slipId
		/// and time.
		/// </summary>
		private System.Data.DataTable saleDetails;
		private int hvm;
		private int hvn;
		private string hvo;
		private string hvp;
		private string hvq;
		private int hvr;
		private ClinicSettings.TaxType saleTaxType;
		private decimal taxRate;
		private ClinicSettings.RoundTypeByInTax inTaxRoundType;
		private ClinicSettings.RoundTypeByOutTax outTaxRoundType;
		private ac.InsuranceType insuranceType;
		private int hvx;
		private string hvy;
		/// <summary>
		/// When saleTaxType is OutTax, the first character of this code picks the tax rounding rule
		/// in CalculateCoveredTotal; an empty code skips tax there.
		/// </summary>
		private string insPlanCode;
		private string hwa;
		private int coverageRatePercent;
		private int hwc;
		private decimal newCardAmount;
		private decimal newSelfRegAmount;
		private string cardCorpBrand;
		private string hwg;
		private string hwh;
		private bool hwi;
		/// <summary>
		/// hwj adds the a(command) step inside the save transaction. hwk turns on the key check
		/// before Commit unless SaveSales is called with skipCheck.
		/// </summary>
		private bool hwj;
		private bool hwk;
		private bool hwl;
		private bool hwm;
		/// <summary>
		/// Only the value 2 makes EditDateTextBox_Leave validate its text.
		/// </summary>
		private int hwn;
		private int salesSubtotal;
		private int salesDiscount;
		private int hwq;
		private int hwr;
		private int hws;
		private int hwt;
		private int hwu;
		private int hwv;
		private int hww;
		private int hwx;
		private decimal hwy;
		private int cashAmount;
		private int cardAmount;
		private int selfRegAmount;
		private int hxc;
		private int hxd;
		private bool hxe;
		private System.Drawing.Color highlightBackColor;
		private System.Drawing.Color hxg;
		private System.Drawing.Color detailForeColor;
		private System.Data.DataTable ryokinTable;
		private System.Data.DataTable ryokinCategoryTable;
		private System.Data.DataRow[] pickedRows;
		private System.Collections.Generic.Dictionary<int, string> hxl;
		private int selectedCategory;
		private int fixedRowCount;
		private string kyakutyakunKubun;
		private System.Collections.Generic.List<object[]> hxp;
		private object hxq;
		private C1.Win.C1SuperTooltip.C1SuperTooltip detailToolTip;
		private object hxs;
		private int hxt;
		/// <summary>
		/// When false, MouseEnterCell hides the grid tooltip instead of looking up a note.
		/// </summary>
		private bool salesGridToolTipEnabled;
		private string hxx;
		private bool hxy;
		private int hxz;
		private int hya;
		private string hyb;
		private string hyc;
		private object hyd;
		private string hye;
		private string hyf;
		private System.Drawing.Color hyg;
		private System.Drawing.Color hyh;
		private System.Drawing.Color hyi;
		private string cellValueOnEnter;
		private int hyk;
		private int hyl;
		private C1.Win.C1SuperTooltip.C1SuperTooltip salesGridToolTip;
		/// <summary>
		/// Both fields are shared by two Enter/Leave handler pairs, so each Enter overwrites the
		/// text the other box saved.
		/// </summary>
		private string dateTextOnEnter;
		private string optionalDateTextOnEnter;
		private int hyq;
		private int hyr;
		private decimal hyt;
		private decimal hyu;
		private string balanceText;
		private int hyw;
		private int hyx;
		private bool hyy;
		private System.Text.StringBuilder logBuffer;
		private object hzb;
		private object hzc;
		private bool isChildTenpo;
		private object hys;
		private object hyz;

		/// <summary>
		/// Creates all 44 controls first, then places each one and adds it straight to the form's
		/// own Controls, so none sits inside the group boxes or panels. X positions alternate
		/// between 8 and 368 and TabIndex rises in creation order, so Tab moves left then right
		/// across each row. No text, handlers or data are set here. The form gets a fixed dialog
		/// border, a 736 by 960 client area and no minimize or maximize box, and opens centred on
		/// its parent.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.htr = new System.Windows.Forms.Label();
			this.hts = new System.Windows.Forms.GroupBox();
			this.htt = new System.Windows.Forms.ComboBox();
			this.htu = new System.Windows.Forms.GroupBox();
			this.htv = new System.Windows.Forms.RadioButton();
			this.htw = new System.Windows.Forms.RadioButton();
			this.htx = new System.Windows.Forms.Label();
			this.hty = new System.Windows.Forms.Label();
			this.htz = new System.Windows.Forms.Panel();
			this.hua = new System.Windows.Forms.Label();
			this.hub = new System.Windows.Forms.Label();
			this.huc = new System.Windows.Forms.Label();
			this.hud = new System.Windows.Forms.Label();
			this.hue = new System.Windows.Forms.Label();
			this.huf = new System.Windows.Forms.Label();
			this.hug = new System.Windows.Forms.Label();
			this.huh = new System.Windows.Forms.Label();
			this.hui = new System.Windows.Forms.Label();
			this.huj = new System.Windows.Forms.Label();
			this.huk = new System.Windows.Forms.Label();
			this.hul = new System.Windows.Forms.Button();
			this.hum = new System.Windows.Forms.Panel();
			this.hun = new System.Windows.Forms.Panel();
			this.huo = new System.Windows.Forms.Label();
			this.hup = new System.Windows.Forms.Label();
			this.huq = new System.Windows.Forms.Panel();
			this.hur = new System.Windows.Forms.Label();
			this.hus = new System.Windows.Forms.Panel();
			this.hut = new System.Windows.Forms.Label();
			this.huu = new System.Windows.Forms.Label();
			this.huv = new System.Windows.Forms.Label();
			this.huw = new System.Windows.Forms.Label();
			this.hux = new System.Windows.Forms.Label();
			this.huy = new System.Windows.Forms.Label();
			this.huz = new System.Windows.Forms.Label();
			this.hva = new System.Windows.Forms.Button();
			this.hvb = new System.Windows.Forms.Label();
			this.hvc = new System.Windows.Forms.Label();
			this.hvd = new System.Windows.Forms.Panel();
			this.hve = new System.Windows.Forms.Button();
			this.hvf = new System.Windows.Forms.Button();
			this.hvg = new System.Windows.Forms.Button();
			this.hvh = new System.Windows.Forms.Label();
			this.hvi = new System.Windows.Forms.PictureBox();
			this.SuspendLayout();
			//
			// htr
			//
			this.htr.Location = new System.Drawing.Point(8, 8);
			this.htr.Name = "htr";
			this.htr.Size = new System.Drawing.Size(160, 20);
			this.htr.TabIndex = 0;
			this.Controls.Add(this.htr);
			//
			// hts
			//
			this.hts.Location = new System.Drawing.Point(368, 8);
			this.hts.Name = "hts";
			this.hts.Size = new System.Drawing.Size(340, 60);
			this.hts.TabIndex = 1;
			this.Controls.Add(this.hts);
			//
			// htt
			//
			this.htt.Location = new System.Drawing.Point(8, 74);
			this.htt.Name = "htt";
			this.htt.Size = new System.Drawing.Size(160, 20);
			this.htt.TabIndex = 2;
			this.htt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.Controls.Add(this.htt);
			//
			// htu
			//
			this.htu.Location = new System.Drawing.Point(368, 74);
			this.htu.Name = "htu";
			this.htu.Size = new System.Drawing.Size(340, 60);
			this.htu.TabIndex = 3;
			this.Controls.Add(this.htu);
			//
			// htv
			//
			this.htv.Location = new System.Drawing.Point(8, 140);
			this.htv.Name = "htv";
			this.htv.Size = new System.Drawing.Size(160, 20);
			this.htv.TabIndex = 4;
			this.Controls.Add(this.htv);
			//
			// htw
			//
			this.htw.Location = new System.Drawing.Point(368, 140);
			this.htw.Name = "htw";
			this.htw.Size = new System.Drawing.Size(160, 20);
			this.htw.TabIndex = 5;
			this.Controls.Add(this.htw);
			//
			// htx
			//
			this.htx.Location = new System.Drawing.Point(8, 170);
			this.htx.Name = "htx";
			this.htx.Size = new System.Drawing.Size(160, 20);
			this.htx.TabIndex = 6;
			this.Controls.Add(this.htx);
			//
			// hty
			//
			this.hty.Location = new System.Drawing.Point(368, 170);
			this.hty.Name = "hty";
			this.hty.Size = new System.Drawing.Size(160, 20);
			this.hty.TabIndex = 7;
			this.Controls.Add(this.hty);
			//
			// htz
			//
			this.htz.Location = new System.Drawing.Point(8, 200);
			this.htz.Name = "htz";
			this.htz.Size = new System.Drawing.Size(340, 60);
			this.htz.TabIndex = 8;
			this.Controls.Add(this.htz);
			//
			// hua
			//
			this.hua.Location = new System.Drawing.Point(368, 200);
			this.hua.Name = "hua";
			this.hua.Size = new System.Drawing.Size(160, 20);
			this.hua.TabIndex = 9;
			this.Controls.Add(this.hua);
			//
			// hub
			//
			this.hub.Location = new System.Drawing.Point(8, 230);
			this.hub.Name = "hub";
			this.hub.Size = new System.Drawing.Size(160, 20);
			this.hub.TabIndex = 10;
			this.Controls.Add(this.hub);
			//
			// huc
			//
			this.huc.Location = new System.Drawing.Point(368, 230);
			this.huc.Name = "huc";
			this.huc.Size = new System.Drawing.Size(160, 20);
			this.huc.TabIndex = 11;
			this.Controls.Add(this.huc);
			//
			// hud
			//
			this.hud.Location = new System.Drawing.Point(8, 260);
			this.hud.Name = "hud";
			this.hud.Size = new System.Drawing.Size(160, 20);
			this.hud.TabIndex = 12;
			this.Controls.Add(this.hud);
			//
			// hue
			//
			this.hue.Location = new System.Drawing.Point(368, 260);
			this.hue.Name = "hue";
			this.hue.Size = new System.Drawing.Size(160, 20);
			this.hue.TabIndex = 13;
			this.Controls.Add(this.hue);
			//
			// huf
			//
			this.huf.Location = new System.Drawing.Point(8, 290);
			this.huf.Name = "huf";
			this.huf.Size = new System.Drawing.Size(160, 20);
			this.huf.TabIndex = 14;
			this.Controls.Add(this.huf);
			//
			// hug
			//
			this.hug.Location = new System.Drawing.Point(368, 290);
			this.hug.Name = "hug";
			this.hug.Size = new System.Drawing.Size(160, 20);
			this.hug.TabIndex = 15;
			this.Controls.Add(this.hug);
			//
			// huh
			//
			this.huh.Location = new System.Drawing.Point(8, 320);
			this.huh.Name = "huh";
			this.huh.Size = new System.Drawing.Size(160, 20);
			this.huh.TabIndex = 16;
			this.Controls.Add(this.huh);
			//
			// hui
			//
			this.hui.Location = new System.Drawing.Point(368, 320);
			this.hui.Name = "hui";
			this.hui.Size = new System.Drawing.Size(160, 20);
			this.hui.TabIndex = 17;
			this.Controls.Add(this.hui);
			//
			// huj
			//
			this.huj.Location = new System.Drawing.Point(8, 350);
			this.huj.Name = "huj";
			this.huj.Size = new System.Drawing.Size(160, 20);
			this.huj.TabIndex = 18;
			this.Controls.Add(this.huj);
			//
			// huk
			//
			this.huk.Location = new System.Drawing.Point(368, 350);
			this.huk.Name = "huk";
			this.huk.Size = new System.Drawing.Size(160, 20);
			this.huk.TabIndex = 19;
			this.Controls.Add(this.huk);
			//
			// hul
			//
			this.hul.Location = new System.Drawing.Point(8, 380);
			this.hul.Name = "hul";
			this.hul.Size = new System.Drawing.Size(110, 32);
			this.hul.TabIndex = 20;
			this.Controls.Add(this.hul);
			//
			// hum
			//
			this.hum.Location = new System.Drawing.Point(368, 380);
			this.hum.Name = "hum";
			this.hum.Size = new System.Drawing.Size(340, 60);
			this.hum.TabIndex = 21;
			this.Controls.Add(this.hum);
			//
			// hun
			//
			this.hun.Location = new System.Drawing.Point(8, 446);
			this.hun.Name = "hun";
			this.hun.Size = new System.Drawing.Size(340, 60);
			this.hun.TabIndex = 22;
			this.Controls.Add(this.hun);
			//
			// huo
			//
			this.huo.Location = new System.Drawing.Point(368, 446);
			this.huo.Name = "huo";
			this.huo.Size = new System.Drawing.Size(160, 20);
			this.huo.TabIndex = 23;
			this.Controls.Add(this.huo);
			//
			// hup
			//
			this.hup.Location = new System.Drawing.Point(8, 476);
			this.hup.Name = "hup";
			this.hup.Size = new System.Drawing.Size(160, 20);
			this.hup.TabIndex = 24;
			this.Controls.Add(this.hup);
			//
			// huq
			//
			this.huq.Location = new System.Drawing.Point(368, 476);
			this.huq.Name = "huq";
			this.huq.Size = new System.Drawing.Size(340, 60);
			this.huq.TabIndex = 25;
			this.Controls.Add(this.huq);
			//
			// hur
			//
			this.hur.Location = new System.Drawing.Point(8, 542);
			this.hur.Name = "hur";
			this.hur.Size = new System.Drawing.Size(160, 20);
			this.hur.TabIndex = 26;
			this.Controls.Add(this.hur);
			//
			// hus
			//
			this.hus.Location = new System.Drawing.Point(368, 542);
			this.hus.Name = "hus";
			this.hus.Size = new System.Drawing.Size(340, 60);
			this.hus.TabIndex = 27;
			this.Controls.Add(this.hus);
			//
			// hut
			//
			this.hut.Location = new System.Drawing.Point(8, 608);
			this.hut.Name = "hut";
			this.hut.Size = new System.Drawing.Size(160, 20);
			this.hut.TabIndex = 28;
			this.Controls.Add(this.hut);
			//
			// huu
			//
			this.huu.Location = new System.Drawing.Point(368, 608);
			this.huu.Name = "huu";
			this.huu.Size = new System.Drawing.Size(160, 20);
			this.huu.TabIndex = 29;
			this.Controls.Add(this.huu);
			//
			// huv
			//
			this.huv.Location = new System.Drawing.Point(8, 638);
			this.huv.Name = "huv";
			this.huv.Size = new System.Drawing.Size(160, 20);
			this.huv.TabIndex = 30;
			this.Controls.Add(this.huv);
			//
			// huw
			//
			this.huw.Location = new System.Drawing.Point(368, 638);
			this.huw.Name = "huw";
			this.huw.Size = new System.Drawing.Size(160, 20);
			this.huw.TabIndex = 31;
			this.Controls.Add(this.huw);
			//
			// hux
			//
			this.hux.Location = new System.Drawing.Point(8, 668);
			this.hux.Name = "hux";
			this.hux.Size = new System.Drawing.Size(160, 20);
			this.hux.TabIndex = 32;
			this.Controls.Add(this.hux);
			//
			// huy
			//
			this.huy.Location = new System.Drawing.Point(368, 668);
			this.huy.Name = "huy";
			this.huy.Size = new System.Drawing.Size(160, 20);
			this.huy.TabIndex = 33;
			this.Controls.Add(this.huy);
			//
			// huz
			//
			this.huz.Location = new System.Drawing.Point(8, 698);
			this.huz.Name = "huz";
			this.huz.Size = new System.Drawing.Size(160, 20);
			this.huz.TabIndex = 34;
			this.Controls.Add(this.huz);
			//
			// hva
			//
			this.hva.Location = new System.Drawing.Point(368, 698);
			this.hva.Name = "hva";
			this.hva.Size = new System.Drawing.Size(110, 32);
			this.hva.TabIndex = 35;
			this.Controls.Add(this.hva);
			//
			// hvb
			//
			this.hvb.Location = new System.Drawing.Point(8, 736);
			this.hvb.Name = "hvb";
			this.hvb.Size = new System.Drawing.Size(160, 20);
			this.hvb.TabIndex = 36;
			this.Controls.Add(this.hvb);
			//
			// hvc
			//
			this.hvc.Location = new System.Drawing.Point(368, 736);
			this.hvc.Name = "hvc";
			this.hvc.Size = new System.Drawing.Size(160, 20);
			this.hvc.TabIndex = 37;
			this.Controls.Add(this.hvc);
			//
			// hvd
			//
			this.hvd.Location = new System.Drawing.Point(8, 766);
			this.hvd.Name = "hvd";
			this.hvd.Size = new System.Drawing.Size(340, 60);
			this.hvd.TabIndex = 38;
			this.Controls.Add(this.hvd);
			//
			// hve
			//
			this.hve.Location = new System.Drawing.Point(368, 766);
			this.hve.Name = "hve";
			this.hve.Size = new System.Drawing.Size(110, 32);
			this.hve.TabIndex = 39;
			this.Controls.Add(this.hve);
			//
			// hvf
			//
			this.hvf.Location = new System.Drawing.Point(8, 804);
			this.hvf.Name = "hvf";
			this.hvf.Size = new System.Drawing.Size(110, 32);
			this.hvf.TabIndex = 40;
			this.Controls.Add(this.hvf);
			//
			// hvg
			//
			this.hvg.Location = new System.Drawing.Point(368, 804);
			this.hvg.Name = "hvg";
			this.hvg.Size = new System.Drawing.Size(110, 32);
			this.hvg.TabIndex = 41;
			this.Controls.Add(this.hvg);
			//
			// hvh
			//
			this.hvh.Location = new System.Drawing.Point(8, 842);
			this.hvh.Name = "hvh";
			this.hvh.Size = new System.Drawing.Size(160, 20);
			this.hvh.TabIndex = 42;
			this.Controls.Add(this.hvh);
			//
			// hvi
			//
			this.hvi.Location = new System.Drawing.Point(368, 842);
			this.hvi.Name = "hvi";
			this.hvi.Size = new System.Drawing.Size(32, 32);
			this.hvi.TabIndex = 43;
			this.Controls.Add(this.hvi);
			//
			// ae
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(736, 960);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "ae";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
