namespace EvviZo
{
	// The item list asks after OK whether the last treatment replaces the entered one (UserCtrlEkarteItemList.cs:1288):
	// it does unless the dialog was left in insert mode.
	public partial class DialogEkarteLastDo
	{
		internal bool IsOverwrite
		{
			get { return !InsertMode; }
		}
	}
}
