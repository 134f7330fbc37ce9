namespace EvviZo
{
	// The print settings FormDM.PrintReport reads from this dialog under their short
	// names: the printer name shown, and paper, orientation, colour and paper source in declaration order.
	public partial class DialogPrintSettingDm
	{
		internal System.Windows.Forms.Label PrinterNameLabel
		{
			get { return lbl_prt_name; }
		}

		internal string PaperName
		{
			get { return _paperName; }
		}

		internal string Landscape
		{
			get { return _landscape; }
		}

		internal string Color
		{
			get { return _color; }
		}

		internal string PaperSource
		{
			get { return _sourceName; }
		}
	}
}
