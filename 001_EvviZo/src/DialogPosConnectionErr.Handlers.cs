/*
 * Sets up the connection-error dialog: the error icon and the continue button's initial state are
 * set on load, and focus moves to the dummy button on show.
 */
namespace EvviZo
{
	public partial class DialogPosConnectionErr
	{
		private void DialogPosConnectionErr_Load(object sender, System.EventArgs e)
		{
			pbx_icon.Image = System.Drawing.SystemIcons.Error.ToBitmap();
			btn_force_contine.Enabled = cbx_force_contine.Checked;
		}

		private void DialogPosConnectionErr_Shown(object sender, System.EventArgs e)
		{
			// Focus starts on the blank dummy button rather than on cancel or continue.
			btn_dummy.Focus();
		}

		// 確認を付けたときだけ「続行」を押せる
		private void cbx_force_contine_CheckedChanged(object sender, System.EventArgs e)
		{
			btn_force_contine.Enabled = cbx_force_contine.Checked;
		}
	}
}
