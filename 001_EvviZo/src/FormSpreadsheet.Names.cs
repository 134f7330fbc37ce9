/*
 * Gives fourteen short names, twelve of them tables, to fields kept in FormSpreadsheet.cs. Each
 * getter returns its field and each setter assigns it, with no storage or checks of their own, so
 * a read through a short name and a read of the field always agree.
 */
namespace EvviZo;

/// <summary>
/// The other pieces of this class name these fields of FormSpreadsheet.cs by their short
/// names; these properties join the two.
/// </summary>
public partial class FormSpreadsheet
{
	private System.Data.DataTable rbd { get { return table1; } set { table1 = value; } }
	private System.Data.DataTable rbt { get { return table5; } set { table5 = value; } }
	private System.Data.DataTable rbx { get { return table7; } set { table7 = value; } }
	private System.Data.DataTable rca { get { return table8; } set { table8 = value; } }
	private bool rcd { get { return flag10; } set { flag10 = value; } }
	private System.Collections.Generic.List<System.Data.DataTable> rcg { get { return tableList2; } set { tableList2 = value; } }
	private System.Data.DataTable rch { get { return table9; } set { table9 = value; } }
	private System.Data.DataTable rci { get { return table10; } set { table10 = value; } }
	private System.Data.DataTable rcj { get { return table11; } set { table11 = value; } }
	private System.Data.DataTable rcs { get { return table12; } set { table12 = value; } }
	private System.Data.DataTable rcu { get { return table14; } set { table14 = value; } }
	private System.Data.DataTable rcw { get { return table16; } set { table16 = value; } }
	/// <summary>
	/// rda and rdb are the tables that wO and wL write out row by row; assigning a new table here
	/// replaces table18 or table19 itself.
	/// </summary>
	private System.Data.DataTable rda { get { return table18; } set { table18 = value; } }
	private System.Data.DataTable rdb { get { return table19; } set { table19 = value; } }
}
