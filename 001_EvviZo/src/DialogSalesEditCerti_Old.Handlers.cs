/*
 * Shows the system information icon when the dialog loads, and when the PDF button is clicked
 * passes its Tag, converted to a string, to appOpenPdf.
 */
using System;
using System.Drawing;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogSalesEditCerti_Old
	{
		private void DialogSalesEditCerti_Old_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = SystemIcons.Information.ToBitmap();
		}

		// マニュアルの PDF を開く (ファイル名はボタンの Tag)
		private void btn_pdf_Click(object sender, EventArgs e)
		{
			appOpenPdf(Conversions.ToString(btn_pdf.Tag));
		}
	}
}
