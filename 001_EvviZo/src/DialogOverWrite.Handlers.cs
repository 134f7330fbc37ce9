using System;
using System.IO;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogOverWrite
	{
		// The name the karte reads for the new file name chosen with Alias.
		internal string NewFileName
		{
			get { return alias_filename; }
		}

		// Shows the file being saved and the one already at the destination.
		private void DialogOverWrite_Load(object sender, EventArgs e)
		{
			string dest_path = Path.Combine(dest_dir, src_filename);
			lbl_filename.Text = src_filename;
			lbl_msg.Text = lbl_msg.Text.Replace("{%1}", src_filename);
			lbl_path_src.Text = src_path;
			if (File.Exists(src_path))
			{
				FileInfo info = new FileInfo(src_path);
				lbl_size_new.Text = info.Length.ToString("#,0");
				lbl_date_new.Text = info.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss");
			}
			if (File.Exists(dest_path))
			{
				FileInfo info = new FileInfo(dest_path);
				lbl_size_old.Text = info.Length.ToString("#,0");
				lbl_date_old.Text = info.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss");
			}
			lbl_ext.Text = Path.GetExtension(src_filename);
			tbx_new_filename.Text = Path.GetFileNameWithoutExtension(src_filename);
			lbl_warn.Visible = false;
			tbx_new_filename.Enabled = false;
			btn_alias_save.Enabled = false;
		}

		// The alias entry opens for a new name.
		private void btn_alias_input_Click(object sender, EventArgs e)
		{
			tbx_new_filename.Enabled = true;
			tbx_new_filename.Focus();
			tbx_new_filename_TextChanged(tbx_new_filename, EventArgs.Empty);
		}

		// The new name may be saved when it is a valid file name not yet at the destination (the designer's text
		// comes before the destination is known).
		private void tbx_new_filename_TextChanged(object sender, EventArgs e)
		{
			string name = tbx_new_filename.Text.Trim();
			bool valid = name.Length != 0 && name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0;
			bool exists = valid && dest_dir != null && File.Exists(Path.Combine(dest_dir, name + lbl_ext.Text));
			lbl_warn.Visible = !valid || exists;
			btn_alias_save.Enabled = tbx_new_filename.Enabled && valid && !exists;
		}

		private void tbx_new_filename_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				if (btn_alias_save.Enabled)
				{
					btn_alias_save.PerformClick();
				}
			}
			else if (e.KeyChar != '\b' && Array.IndexOf(Path.GetInvalidFileNameChars(), e.KeyChar) >= 0)
			{
				e.Handled = true;
			}
		}

		private void tbx_new_filename_Enter(object sender, EventArgs e)
		{
			tbx_new_filename.SelectAll();
		}

		private void tbx_new_filename_Leave(object sender, EventArgs e)
		{
			tbx_new_filename.Text = tbx_new_filename.Text.Trim();
		}

		private void btn_alias_save_Click(object sender, EventArgs e)
		{
			alias_filename = tbx_new_filename.Text.Trim() + lbl_ext.Text;
			result = Result.Alias;
			Close();
		}
	}
}
