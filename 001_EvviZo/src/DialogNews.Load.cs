using System;

namespace EvviZo
{
	public partial class DialogNews
	{
		// The news page to show (set by the main window before ShowDialog).
		internal string NewsPath
		{
			set { news_html_filepath = value; }
		}

		// The news page, when one was named, is shown in the browser.
		private void DialogNews_Load(object sender, EventArgs e)
		{
			if (!string.IsNullOrEmpty(news_html_filepath))
			{
				WebBrowser1.DocumentCompleted += WebBrowser1_DocumentCompleted;
				WebBrowser1.Navigate(news_html_filepath);
			}
		}
	}
}
