using System;
using System.Globalization;
using System.Windows.Forms;

namespace EvviZo
{
	/// <summary>
	/// Edits the vital signs of one consultation (weight, temperature, pulse, respiration,
	/// attending vet). ShowDialog returns Edited with the values in ds_vtl, or Cancel.
	/// </summary>
	public partial class DialogVitalAddEdit : Form
	{
		internal enum Result : int
		{
			Edited = 0,
			Cancel = 1,
		}

		internal DataSet_Vital ds_vtl;

		private Result vital_result = Result.Cancel;

		internal DialogVitalAddEdit(DataSet_Vital vital)
		{
			InitializeComponent();
			ds_vtl = vital;
			lbl_date.Text = vital.date;
			tbx_bw.Text = ToText(vital.bw);
			tbx_bt.Text = ToText(vital.bt);
			tbx_p_rate.Text = vital.p_rate == 0 ? "" : vital.p_rate.ToString(CultureInfo.InvariantCulture);
			tbx_r_rate.Text = vital.r_rate == 0 ? "" : vital.r_rate.ToString(CultureInfo.InvariantCulture);
			tbx_attending.Text = vital.attending ?? "";
		}

		/// <summary>
		/// Hides Form.ShowDialog: closing the window any way other than the OK button gives Cancel.
		/// </summary>
		internal new Result ShowDialog()
		{
			base.ShowDialog();
			return vital_result;
		}

		// 0 is the "not recorded" value and shows as an empty box.
		private static string ToText(double value)
		{
			return value == 0d ? "" : value.ToString(CultureInfo.InvariantCulture);
		}

		private static bool TryDouble(TextBox tbx, out double value)
		{
			value = 0d;
			return tbx.Text.Trim().Length == 0 || double.TryParse(tbx.Text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out value) && value >= 0d;
		}

		private static bool TryInt(TextBox tbx, out int value)
		{
			value = 0;
			return tbx.Text.Trim().Length == 0 || int.TryParse(tbx.Text.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out value) && value >= 0;
		}

		private static void Reject(TextBox tbx)
		{
			tbx.Focus();
			tbx.SelectAll();
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			double bw, bt;
			int p_rate, r_rate;
			if (!TryDouble(tbx_bw, out bw)) { Reject(tbx_bw); return; }
			if (!TryDouble(tbx_bt, out bt)) { Reject(tbx_bt); return; }
			if (!TryInt(tbx_p_rate, out p_rate)) { Reject(tbx_p_rate); return; }
			if (!TryInt(tbx_r_rate, out r_rate)) { Reject(tbx_r_rate); return; }
			ds_vtl.bw = bw;
			ds_vtl.bt = bt;
			ds_vtl.p_rate = p_rate;
			ds_vtl.r_rate = r_rate;
			ds_vtl.attending = tbx_attending.Text.Trim();
			vital_result = Result.Edited;
			Close();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			vital_result = Result.Cancel;
			Close();
		}
	}
}
