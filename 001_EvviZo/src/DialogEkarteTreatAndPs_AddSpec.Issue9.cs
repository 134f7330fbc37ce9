namespace EvviZo
{
	// The count the treatment entry reads back (DialogEkarteTreatAndPs.cs:974) under its short name.
	public partial class DialogEkarteTreatAndPs_AddSpec
	{
		internal int cxh
		{
			get { return spec_count; }
		}
	}
}
