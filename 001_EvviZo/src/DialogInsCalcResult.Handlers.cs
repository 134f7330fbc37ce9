using System;

namespace EvviZo
{
	public partial class DialogInsCalcResult
	{
		/// <summary>
		/// 保険計算の結果を表示する: 保険請求小計 - 割引 = 保険対象額、そこから自己負担額を引いた額が保険金 (限度額まで)
		/// </summary>
		private void frm_Load(object sender, EventArgs e)
		{
			string fmt = global::g.kk.yie();
			decimal ins_total = _ins_subtotal - _discount;
			// For example, subtotal 1000, discount 100 and disclaimer 50 give total 900 and
			// payment 850.
			decimal ins_payment = ins_total - _disclaimer;
			// A limit of zero or less disables the cap; with a limit of 500, the 850 above becomes
			// 500.
			if (_ins_max > 0 && ins_payment > _ins_max)
			{
				ins_payment = _ins_max;
			}
			lbl_ins_subtotal.Text = _ins_subtotal.ToString(fmt);
			lbl_ins_discount.Text = _discount.ToString(fmt);
			lbl_ins_total.Text = ins_total.ToString(fmt);
			lbl_disclaimer.Text = _disclaimer.ToString(fmt);
			lbl_ins_payment.Text = ins_payment.ToString(fmt);
			lbl_ins_pay_max.Text = _ins_max.ToString(fmt);
			// The limit shows only when positive; the disclaimer panel and discount warning show
			// only when their amount is nonzero.
			lbl_ins_pay_max.Visible = _ins_max > 0;
			pnl_disclaimer.Visible = _disclaimer != 0m;
			lbl_warn_discount_distribute.Visible = _discount != 0;
		}
	}
}
