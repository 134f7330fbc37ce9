/*
 * Shows point figures in a dialog. Service and use amounts are typed into text boxes, and leaving
 * either box parses both of them again, works out the total and the capped use, then refreshes
 * every label. Frames behind the boxes pass focus on to them.
 */
namespace EvviZo
{
	public partial class DialogPoint
	{
		private void DialogPoint_Load(object sender, System.EventArgs e)
		{
			tbx_service.Text = pt_service.ToString((string)AppStrings.PointFormat());
			tbx_use.Text = pt_use.ToString((string)AppStrings.PointFormat());
		}

		/// <summary>
		/// 合計 = 現在 + 今回付与 + サービス、使用は合計まで
		/// </summary>
		private void CalcPoint()
		{
			// If a box does not parse, its field becomes zero, because TryParse writes 0 when it
			// fails.
			decimal.TryParse(tbx_service.Text, System.Globalization.NumberStyles.Number, null, out pt_service);
			decimal.TryParse(tbx_use.Text, System.Globalization.NumberStyles.Number, null, out pt_use);
			pt_total = pt_cur + pt_add + pt_service;
			// For example, a total of 100 and a use of 150 give ret_use 100.
			ret_use = System.Math.Min(pt_use, pt_total);
		}

		private void UpdateDisplay()
		{
			string fmt = (string)AppStrings.PointFormat();
			lbl_cur.Text = pt_cur.ToString(fmt);
			lbl_add.Text = pt_add.ToString(fmt);
			lbl_service.Text = pt_service.ToString(fmt);
			lbl_use.Text = pt_use.ToString(fmt);
			lbl_subtotal.Text = pt_total.ToString(fmt);
			lbl_total.Text = (pt_total - ret_use).ToString(fmt);
			// The warning compares the uncapped entry, while the remaining-points label above
			// shows the total minus the capped value.
			lbl_warn.Visible = pt_use > pt_total;
		}

		private void tbx_service_Enter(object sender, System.EventArgs e)
		{
			tbx_service.SelectAll();
		}

		private void tbx_service_Leave(object sender, System.EventArgs e)
		{
			CalcPoint();
			UpdateDisplay();
		}

		private void tbx_use_Enter(object sender, System.EventArgs e)
		{
			tbx_use.SelectAll();
		}

		private void tbx_use_Leave(object sender, System.EventArgs e)
		{
			CalcPoint();
			UpdateDisplay();
		}

		// 入力欄の背後の枠: フォーカスを入力欄へ渡す
		private void tbx_service_back_Enter(object sender, System.EventArgs e)
		{
			tbx_service.Focus();
		}

		private void tbx_use_back_Enter(object sender, System.EventArgs e)
		{
			tbx_use.Focus();
		}
	}
}
