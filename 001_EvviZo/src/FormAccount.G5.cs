using System;

namespace EvviZo
{
	// The parts of FormAccount that the main window and the fee code reach, while the pieces that hold them
	// (FormAccount.4.cs: constructor and FormHiding; FormAccount.9.cs: FormHidingEventHandler, AccountDataSet)
	// are left out of the build (see EvviZo.csproj). When those pieces come in, drop the repeats here.
	public partial class FormAccount
	{
		// 未会計一覧から選び直したとき、表示中の明細を切り替える
		// The main window asks before it leaves the account screen for an incoming call's customer: only when nothing is changed.
		internal bool wb()
		{
			return !_isChanged;
		}

		internal bool Change_On_SelectChanged;

		public FormAccount()
		{
			InitializeComponent();
		}

		public event FormAccount.FormHidingEventHandler FormHiding
		{
			add
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Combine(FormHidingEvent, value);
			}
			remove
			{
				FormHidingEvent = (FormHidingEventHandler)Delegate.Remove(FormHidingEvent, value);
			}
		}

		public delegate void FormHidingEventHandler(object sender, EventArgs e);

		public struct AccountDataSet
		{
			public int pet_id;
			public string karte_no;
			public string petname_disp;
			public int visitor_id;
			public int spec_id;
			public int sheet_no;
			internal global::w.ac.DataSet_SpecIns ds_spec_ins;
		}

		/// <summary>
		/// 外税額の端数処理 (医院の設定「外税額計算の端数処理方法」に従う)
		/// </summary>
		internal static decimal woo(decimal tax)
		{
			switch (global::w.ag.GetRoundTypeByOutTax())
			{
				case global::w.ag.RoundTypeByOutTax.Round_Ten:
					return Math.Round(tax / 10m, MidpointRounding.AwayFromZero) * 10m;
				case global::w.ag.RoundTypeByOutTax.RoundDown_Ten:
					return Math.Floor(tax / 10m) * 10m;
				case global::w.ag.RoundTypeByOutTax.RoundDown_One:
					return Math.Floor(tax);
				case global::w.ag.RoundTypeByOutTax.FiveRound:
					return Math.Ceiling(tax - 0.5m);
				default:
					return Math.Round(tax, MidpointRounding.AwayFromZero);
			}
		}
	}
}
