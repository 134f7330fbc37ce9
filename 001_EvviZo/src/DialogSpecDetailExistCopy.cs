/*
 * A three-button dialog that reports which button was chosen through ShowGetResult. Each click
 * handler records a Result value and closes the form, and ShowGetResult blocks in ShowDialog and
 * then returns the recorded value.
 */
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogSpecDetailExistCopy : Form
	{
		internal enum Result : int
		{
			Paste = 0,
			SalesList = 1,
			Cancel = 2
		}

		private Result result;

		public DialogSpecDetailExistCopy() : base()
		{
			this.Load += DialogSpecDetailExistCopy_Load;
			// Default that is returned if the form closes before any button handler runs.
			result = Result.Cancel;
			InitializeComponent();
		}

		private void btn_paste_Click(object sender, EventArgs e)
		{
			result = Result.Paste;
			Close();
		}

		private void btn_sales_list_Click(object sender, EventArgs e)
		{
			result = Result.SalesList;
			Close();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			result = Result.Cancel;
			Close();
		}

		internal Result ShowGetResult()
		{
			ShowDialog();
			return result;
		}
	}
}
