/*
 * Shows a borderless, rounded message popup that a 50 ms timer fades in, holds for disp_time
 * milliseconds and fades out before closing itself. Load sets the text and starts the timer at
 * zero opacity, and each Timer1_Tick call moves one phase forward.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormNotice
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.lbl_message = new System.Windows.Forms.Label();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight(this.components);
			this.SuspendLayout();
			//
			// lbl_message
			//
			this.lbl_message.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
			this.lbl_message.BackColor = System.Drawing.Color.White;
			this.lbl_message.Location = new System.Drawing.Point(4, 4);
			this.lbl_message.Name = "lbl_message";
			this.lbl_message.Size = new System.Drawing.Size(249, 112);
			this.lbl_message.TabIndex = 0;
			this.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			// Timer1
			//
			this.Timer1.Interval = 50;
			//
			// FormNotice
			//
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.BackColor = System.Drawing.Color.Black;
			this.ClientSize = new System.Drawing.Size(257, 120);
			this.Controls.Add(this.lbl_message);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.Name = "FormNotice";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}

		private void FormNotice_Load(object sender, EventArgs e)
		{
			// Rounded corners for the window and the message panel, sized as they are at load.
			this.Region = RoundRegion(this.Width, this.Height, 16);
			this.lbl_message.Region = RoundRegion(this.lbl_message.Width, this.lbl_message.Height, 10);
			this.lbl_message.Text = this.msg;
			this.TopMost = true;
			this.Timer1.Enabled = true;
			// Fully transparent until the first fade-in step.
			this.Opacity = 0.0;
		}

		/// <summary>
		/// The path joins four quarter arcs clockwise from the top-left corner, and CloseFigure
		/// adds the straight edges. A diameter of 16 gives corners with an 8-pixel radius.
		/// </summary>
		private static Region RoundRegion(int width, int height, int diameter)
		{
			GraphicsPath path = new GraphicsPath();
			path.AddArc(0, 0, diameter, diameter, 180, 90);
			path.AddArc(width - diameter, 0, diameter, diameter, 270, 90);
			path.AddArc(width - diameter, height - diameter, diameter, diameter, 0, 90);
			path.AddArc(0, height - diameter, diameter, diameter, 90, 90);
			path.CloseFigure();
			return new Region(path);
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
			if (this.fadein)
			{
				// Each tick adds Interval / fadein_time to the opacity.
				double stepIn = (double)this.Timer1.Interval / this.fadein_time;
				// Opacity is clamped at 1.0 so this equality can end the phase on the following
				// tick. For example, with a fadein_time of 300, steps of about 0.167 reach 1.0
				// after six ticks.
				if (this.Opacity == 1.0)
				{
					this.fadein = false;
				}
				else if (this.Opacity + stepIn > 1.0)
				{
					this.Opacity = 1.0;
				}
				else
				{
					this.Opacity += stepIn;
				}
				return;
			}
			double stepOut = (double)this.Timer1.Interval / this.fadeout_time;
			// Fading out starts only once disp_time has counted down to zero or below. The timer
			// is stopped before Close so no later tick acts on the closed form.
			if (this.disp_time <= 0)
			{
				if (this.Opacity == 0.0)
				{
					this.Timer1.Enabled = false;
					this.Close();
				}
				else if (this.Opacity - stepOut < 0.0)
				{
					this.Opacity = 0.0;
				}
				else
				{
					this.Opacity -= stepOut;
				}
			}
			else
			{
				// The display time counts down by one interval per tick before fading out.
				this.disp_time -= this.Timer1.Interval;
			}
		}
	}
}
