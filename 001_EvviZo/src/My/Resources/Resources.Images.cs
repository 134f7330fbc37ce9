namespace EvviZo.My.Resources
{
	// Pictures the customer dialogs read (DialogCustExcludeMove); like the others, not in the repository.
	internal sealed partial class Resources
	{
		internal static System.Drawing.Bitmap cross {
			get { return GetBitmap("cross"); }
		}

		internal static System.Drawing.Bitmap arrow_redo {
			get { return GetBitmap("arrow_redo"); }
		}

		internal static System.Drawing.Bitmap undo_14_16 {
			get { return GetBitmap("undo_14_16"); }
		}

		internal static System.Drawing.Bitmap completed_16_16 {
			get { return GetBitmap("completed_16_16"); }
		}
	}
}
