/*
 * Builds this control's child controls and holds its handlers, which load a preview from a file,
 * frame the control by focus and record the clicked file. The focus handlers set m_IsToggle and
 * the border width, then call Refresh. The Paint handler reads m_IsToggle to pick the border
 * colour, so width and colour change in the same repaint. The clicked file goes into g_Thumbs,
 * which is static and so shared by every instance.
 */
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class UserCtrlImageData
	{
		/// <summary>
		/// All panels and the control suspend layout first, so the fixed positions and sizes set
		/// below cause no layout passes until ResumeLayout(false) at the end.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_del = new Button();
			this.pbx_img = new PictureBox();
			this.lbl_img_filename = new Label();
			this.lbl_img_date = new Label();
			this.lbl_img_category = new Label();
			this.lbl_img_large_group = new Label();
			this.lbl_img_small_group = new Label();
			this.lbl_img_etc = new Label();
			this.lbl_img_comment = new Label();
			this.pnl_imgback = new PanelEx();
			this.pbx_output_file = new PictureBox();
			this.pnl_parfo_R = new Panel();
			this.Panel10 = new Panel();
			this.Panel11 = new Panel();
			this.Panel12 = new Panel();
			this.Panel13 = new Panel();
			this.Panel14 = new Panel();
			this.Panel16 = new Panel();
			this.pnl_parfo_L = new Panel();
			this.Panel7 = new Panel();
			this.Panel6 = new Panel();
			this.Panel5 = new Panel();
			this.Panel4 = new Panel();
			this.Panel3 = new Panel();
			this.Panel2 = new Panel();
			this.lbl_error = new Label();
			this.LabelEx1 = new LabelEx();
			this.LabelEx2 = new LabelEx();
			this.pnl_imgback.SuspendLayout();
			this.pnl_parfo_R.SuspendLayout();
			this.Panel10.SuspendLayout();
			this.Panel11.SuspendLayout();
			this.Panel12.SuspendLayout();
			this.Panel13.SuspendLayout();
			this.Panel14.SuspendLayout();
			this.Panel16.SuspendLayout();
			this.pnl_parfo_L.SuspendLayout();
			this.Panel7.SuspendLayout();
			this.Panel6.SuspendLayout();
			this.Panel5.SuspendLayout();
			this.Panel4.SuspendLayout();
			this.Panel3.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_del
			//
			this.btn_del.Location = new System.Drawing.Point(12, 12);
			this.btn_del.Name = "btn_del";
			this.btn_del.Size = new System.Drawing.Size(88, 28);
			this.btn_del.TabIndex = 0;
			this.btn_del.Text = "削除";
			this.btn_del.UseVisualStyleBackColor = true;
			//
			// pbx_img
			//
			this.pbx_img.Location = new System.Drawing.Point(106, 12);
			this.pbx_img.Name = "pbx_img";
			this.pbx_img.Size = new System.Drawing.Size(100, 100);
			this.pbx_img.TabStop = false;
			//
			// lbl_img_filename
			//
			this.lbl_img_filename.Location = new System.Drawing.Point(212, 12);
			this.lbl_img_filename.Name = "lbl_img_filename";
			this.lbl_img_filename.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_date
			//
			this.lbl_img_date.Location = new System.Drawing.Point(318, 12);
			this.lbl_img_date.Name = "lbl_img_date";
			this.lbl_img_date.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_category
			//
			this.lbl_img_category.Location = new System.Drawing.Point(424, 12);
			this.lbl_img_category.Name = "lbl_img_category";
			this.lbl_img_category.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_large_group
			//
			this.lbl_img_large_group.Location = new System.Drawing.Point(530, 12);
			this.lbl_img_large_group.Name = "lbl_img_large_group";
			this.lbl_img_large_group.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_small_group
			//
			this.lbl_img_small_group.Location = new System.Drawing.Point(636, 12);
			this.lbl_img_small_group.Name = "lbl_img_small_group";
			this.lbl_img_small_group.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_etc
			//
			this.lbl_img_etc.Location = new System.Drawing.Point(12, 118);
			this.lbl_img_etc.Name = "lbl_img_etc";
			this.lbl_img_etc.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_img_comment
			//
			this.lbl_img_comment.Location = new System.Drawing.Point(118, 118);
			this.lbl_img_comment.Name = "lbl_img_comment";
			this.lbl_img_comment.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_imgback
			//
			this.pnl_imgback.Location = new System.Drawing.Point(224, 118);
			this.pnl_imgback.Name = "pnl_imgback";
			this.pnl_imgback.Size = new System.Drawing.Size(200, 120);
			//
			// pbx_output_file
			//
			this.pbx_output_file.Location = new System.Drawing.Point(430, 118);
			this.pbx_output_file.Name = "pbx_output_file";
			this.pbx_output_file.Size = new System.Drawing.Size(100, 100);
			this.pbx_output_file.TabStop = false;
			//
			// pnl_parfo_R
			//
			this.pnl_parfo_R.Location = new System.Drawing.Point(536, 118);
			this.pnl_parfo_R.Name = "pnl_parfo_R";
			this.pnl_parfo_R.Size = new System.Drawing.Size(200, 120);
			//
			// Panel10
			//
			this.Panel10.Location = new System.Drawing.Point(12, 244);
			this.Panel10.Name = "Panel10";
			this.Panel10.Size = new System.Drawing.Size(200, 120);
			//
			// Panel11
			//
			this.Panel11.Location = new System.Drawing.Point(218, 244);
			this.Panel11.Name = "Panel11";
			this.Panel11.Size = new System.Drawing.Size(200, 120);
			//
			// Panel12
			//
			this.Panel12.Location = new System.Drawing.Point(424, 244);
			this.Panel12.Name = "Panel12";
			this.Panel12.Size = new System.Drawing.Size(200, 120);
			//
			// Panel13
			//
			this.Panel13.Location = new System.Drawing.Point(12, 370);
			this.Panel13.Name = "Panel13";
			this.Panel13.Size = new System.Drawing.Size(200, 120);
			//
			// Panel14
			//
			this.Panel14.Location = new System.Drawing.Point(218, 370);
			this.Panel14.Name = "Panel14";
			this.Panel14.Size = new System.Drawing.Size(200, 120);
			//
			// Panel16
			//
			this.Panel16.Location = new System.Drawing.Point(424, 370);
			this.Panel16.Name = "Panel16";
			this.Panel16.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_parfo_L
			//
			this.pnl_parfo_L.Location = new System.Drawing.Point(12, 496);
			this.pnl_parfo_L.Name = "pnl_parfo_L";
			this.pnl_parfo_L.Size = new System.Drawing.Size(200, 120);
			//
			// Panel7
			//
			this.Panel7.Location = new System.Drawing.Point(218, 496);
			this.Panel7.Name = "Panel7";
			this.Panel7.Size = new System.Drawing.Size(200, 120);
			//
			// Panel6
			//
			this.Panel6.Location = new System.Drawing.Point(424, 496);
			this.Panel6.Name = "Panel6";
			this.Panel6.Size = new System.Drawing.Size(200, 120);
			//
			// Panel5
			//
			this.Panel5.Location = new System.Drawing.Point(12, 622);
			this.Panel5.Name = "Panel5";
			this.Panel5.Size = new System.Drawing.Size(200, 120);
			//
			// Panel4
			//
			this.Panel4.Location = new System.Drawing.Point(218, 622);
			this.Panel4.Name = "Panel4";
			this.Panel4.Size = new System.Drawing.Size(200, 120);
			//
			// Panel3
			//
			this.Panel3.Location = new System.Drawing.Point(424, 622);
			this.Panel3.Name = "Panel3";
			this.Panel3.Size = new System.Drawing.Size(200, 120);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 748);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// lbl_error
			//
			this.lbl_error.Location = new System.Drawing.Point(218, 748);
			this.lbl_error.Name = "lbl_error";
			this.lbl_error.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx1
			//
			this.LabelEx1.Location = new System.Drawing.Point(324, 748);
			this.LabelEx1.Name = "LabelEx1";
			this.LabelEx1.Size = new System.Drawing.Size(100, 20);
			//
			// LabelEx2
			//
			this.LabelEx2.Location = new System.Drawing.Point(430, 748);
			this.LabelEx2.Name = "LabelEx2";
			this.LabelEx2.Size = new System.Drawing.Size(100, 20);
			//
			// UserCtrlImageData
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Size = new System.Drawing.Size(820, 880);
			this.Controls.Add(this.LabelEx2);
			this.Controls.Add(this.LabelEx1);
			this.Controls.Add(this.lbl_error);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Panel3);
			this.Controls.Add(this.Panel4);
			this.Controls.Add(this.Panel5);
			this.Controls.Add(this.Panel6);
			this.Controls.Add(this.Panel7);
			this.Controls.Add(this.pnl_parfo_L);
			this.Controls.Add(this.Panel16);
			this.Controls.Add(this.Panel14);
			this.Controls.Add(this.Panel13);
			this.Controls.Add(this.Panel12);
			this.Controls.Add(this.Panel11);
			this.Controls.Add(this.Panel10);
			this.Controls.Add(this.pnl_parfo_R);
			this.Controls.Add(this.pbx_output_file);
			this.Controls.Add(this.pnl_imgback);
			this.Controls.Add(this.lbl_img_comment);
			this.Controls.Add(this.lbl_img_etc);
			this.Controls.Add(this.lbl_img_small_group);
			this.Controls.Add(this.lbl_img_large_group);
			this.Controls.Add(this.lbl_img_category);
			this.Controls.Add(this.lbl_img_date);
			this.Controls.Add(this.lbl_img_filename);
			this.Controls.Add(this.pbx_img);
			this.Controls.Add(this.btn_del);
			this.Name = "UserCtrlImageData";
			this.pnl_imgback.ResumeLayout(false);
			this.pnl_parfo_R.ResumeLayout(false);
			this.Panel10.ResumeLayout(false);
			this.Panel11.ResumeLayout(false);
			this.Panel12.ResumeLayout(false);
			this.Panel13.ResumeLayout(false);
			this.Panel14.ResumeLayout(false);
			this.Panel16.ResumeLayout(false);
			this.pnl_parfo_L.ResumeLayout(false);
			this.Panel7.ResumeLayout(false);
			this.Panel6.ResumeLayout(false);
			this.Panel5.ResumeLayout(false);
			this.Panel4.ResumeLayout(false);
			this.Panel3.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// The control shows it has the focus with a thicker frame (m_IsToggle), as the schema
		// thumbnails do.
		private void OnForcusLeave(object sender, EventArgs e)
		{
			// Refresh repaints at once, and the Paint handler then turns the border back to the
			// ControlDark colour.
			m_IsToggle = false;
			pnl_imgback.BorderWidth = 1f;
			pnl_imgback.Refresh();
		}

		private void OnForcusEnter(object sender, EventArgs e)
		{
			m_IsToggle = true;
			pnl_imgback.BorderWidth = 2f;
			pnl_imgback.Refresh();
		}

		private void pbx_img_Click(object sender, EventArgs e)
		{
			// Every instance writes into the one static field, so clicking any thumbnail replaces
			// the file recorded by any other.
			g_Thumbs.setActiveFilename(m_ImgFullFilename);
		}

		// A double click on the picture asks the parent to show the file (its movie).
		private void MoviePictureBox_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			// With no subscriber, a double click does nothing.
			if (ShowMovieEvent != null)
			{
				ShowMovieEvent(this, e);
			}
		}

		private void pnl_imgback_Paint(object sender, PaintEventArgs e)
		{
			// Only the colour is chosen here, at paint time; the focus handlers set the width.
			pnl_imgback.BorderColor = m_IsToggle ? global::w.ac.colorB4 : System.Drawing.SystemColors.ControlDark;
		}

		// The file's name and its preview; a file that is no picture shows the error label instead.
		private void UserCtrlImageData_Load(object sender, EventArgs e)
		{
			lbl_img_filename.Text = System.IO.Path.GetFileName(m_ImgFullFilename);
			lbl_error.Visible = false;
			// CompareString treats null like "", so a null or empty path stops here with no
			// picture and no error label.
			if (Operators.CompareString(m_ImgFullFilename, "", false) == 0)
			{
				return;
			}
			try
			{
				// Image.FromStream needs its stream open for as long as the image lives. Copying
				// into a new Bitmap lets both usings dispose the stream and the source image here,
				// so the file is not held open afterwards.
				using (System.IO.FileStream stream = new System.IO.FileStream(m_ImgFullFilename, System.IO.FileMode.Open, System.IO.FileAccess.Read))
				using (System.Drawing.Image image = System.Drawing.Image.FromStream(stream))
				{
					pbx_img.Image = new System.Drawing.Bitmap(image);
				}
			}
			catch (Exception)
			{
				// Any failure, such as a missing file or one that is no image, clears the preview
				// rather than leaving an older one.
				pbx_img.Image = null;
				lbl_error.Text = "表示できません";
				lbl_error.Visible = true;
			}
		}

		/// <summary>
		/// The thumbnail last clicked among all image panes: only it answers a right click.
		/// </summary>
		private static class g_Thumbs
		{
			/// <summary>
			/// Starts as "", so getActiveFilename returns "" until the first click.
			/// </summary>
			private static string s_active_filename = "";

			internal static string getActiveFilename()
			{
				return s_active_filename;
			}

			internal static void setActiveFilename(string filename)
			{
				s_active_filename = filename;
			}
		}
	}
}
