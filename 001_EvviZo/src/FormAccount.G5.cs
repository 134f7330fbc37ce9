using System;

namespace EvviZo
{
	// The parts of FormAccount that the main window and the fee code reach and that no piece holds.
	public partial class FormAccount
	{
		internal bool Change_On_SelectChanged;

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
