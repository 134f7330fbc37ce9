namespace EvviZo
{
	// The set name the treatment entry reads back after OK (DialogEkarteTreatAndPs.cs:540) under its short name.
	public partial class DialogPsSetName
	{
		internal string gxf
		{
			get { return tbx_ps_set_name.Text; }
		}
	}
}
