/*
 * Shows news in an embedded browser with a close button. IsReady starts false and becomes true
 * only once the browser reports its document completed.
 */
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogNews : Form
	{
		public DialogNews()
		{
			Load += DialogNews_Load;

			IsReady = false;
			InitializeComponent();
			news_html_filepath = null;	
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			Close();
		}

		private void WebBrowser1_DocumentCompleted(object sender, WebBrowserDocumentCompletedEventArgs e)
		{
			IsReady = true;
		}
	}
}
