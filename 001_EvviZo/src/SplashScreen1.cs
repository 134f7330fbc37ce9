/*
 * Splash form that sets the main icon and a wait cursor on load and activates itself once shown;
 * lblProgress_Text replaces the progress label's text and repaints it at once.
 */
using Microsoft.VisualBasic;
using System;
using System.Drawing;
using System.Net.Sockets;
using System.Windows.Forms;

namespace EvviZo
{
	public sealed partial class SplashScreen1 : System.Windows.Forms.Form
	{

		public SplashScreen1()
		{

			//This call is required by the Windows Form Designer.
			InitializeComponent();


            Load += SplashScreen_Load;
            Shown += SplashScreen_Shown;

		}
		//フォームをロードします。
		private void SplashScreen_Load(object sender, EventArgs e)
		{
			//アイコンをセットする
			Icon = EvviZo.My.Resources.Resources.icon_main;
            Cursor = Cursors.WaitCursor;
            // Stays blank until the first lblProgress_Text call.
            lbl_progress.Text = "";
        }

		private void SplashScreen_Shown(object sender, EventArgs e)
		{
			Activate();
		}
		//画面ログを表示する
		public void AddLog(string log)
		{
		}
		internal void lblProgress_Text(string str)
		{

			lbl_progress.Text = str;
			lbl_progress.Update();
			// Processes queued window messages so the form keeps responding during long work on
			// this thread.
			System.Windows.Forms.Application.DoEvents();
		}

	}
}
