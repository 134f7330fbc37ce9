/*
 * Lays out the splash form and lets any thread report progress: ShowProgress and SetUpProgress
 * call themselves again through Invoke when off the UI thread, then update the label or the bar.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public sealed partial class SplashScreen1 : System.Windows.Forms.Form
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.progbar = new System.Windows.Forms.ProgressBar();
			this.lbl_progress = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			//Label1
			//
			this.Label1.Font = new System.Drawing.Font(this.Font.FontFamily, 20F, System.Drawing.FontStyle.Bold);
			this.Label1.Location = new System.Drawing.Point(12, 40);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(456, 60);
			this.Label1.TabIndex = 0;
			this.Label1.Text = System.Windows.Forms.Application.ProductName;
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//progbar
			//
			this.progbar.Location = new System.Drawing.Point(12, 150);
			this.progbar.Name = "progbar";
			this.progbar.Size = new System.Drawing.Size(456, 20);
			this.progbar.TabIndex = 1;
			//
			//lbl_progress
			//
			this.lbl_progress.Location = new System.Drawing.Point(12, 176);
			this.lbl_progress.Name = "lbl_progress";
			this.lbl_progress.Size = new System.Drawing.Size(456, 20);
			this.lbl_progress.TabIndex = 2;
			//
			//SplashScreen1
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(480, 210);
			this.ControlBox = false;
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.progbar);
			this.Controls.Add(this.lbl_progress);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "SplashScreen1";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
		}

		//進捗表示ラベル
		internal System.Windows.Forms.Label ProgressLabel
		{
			get { return lbl_progress; }
		}

		//進捗メッセージを表示する
		internal void ShowProgress(string str)
		{
			if (InvokeRequired)
			{
				Invoke(new Action<string>(ShowProgress), str);
				return;
			}
			lblProgress_Text(str);
		}

		internal void SetUpMsg(string str)
		{
			ShowProgress(str);
		}

		//進捗バーを進める
		internal void SetUpProgress(int percent)
		{
			if (InvokeRequired)
			{
				Invoke(new Action<int>(SetUpProgress), percent);
				return;
			}
			// Clamping keeps Value in range, where setting it outside would throw; 120 on a 0 to
			// 100 bar becomes 100.
			progbar.Value = Math.Max(progbar.Minimum, Math.Min(progbar.Maximum, percent));
			progbar.Update();
		}
	}
}
