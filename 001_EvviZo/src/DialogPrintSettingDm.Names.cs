namespace EvviZo
{
	// The print settings FormDM.PrintReport reads from this dialog under their short
	// names: the printer name shown, and paper, orientation, colour and paper source in declaration order.
	public partial class DialogPrintSettingDm
	{
		internal System.Windows.Forms.Label c
		{
			get { return lbl_prt_name; }
		}

		internal string gjn
		{
			get { return _paperName; }
		}

		internal string gjo
		{
			get { return _landscape; }
		}

		internal string gjp
		{
			get { return _color; }
		}

		internal string gjq
		{
			get { return _sourceName; }
		}
	}
}
