namespace w
{
	/// <summary>
	/// 複数明細の会計 1 件分 (明細書・領収書の印刷と印刷プレビューに渡す)
	/// </summary>
	internal class SpecSheetData
	{
		internal decimal sot;
		internal decimal soo;
		internal decimal sop;
		internal decimal soq;
		internal decimal sor;
		internal bool sow;
		internal int spc;
		internal int spd;
	}
}
