using System;
using System.Data;

namespace EvviZo
{
	// The second SQL the sales entry (w/ae.3.cs:441) and InsertSpec (FormCustInfo.8.Designer.cs:150) build for a sale, after
	// F(row) of FormCustInfo___.cs; it has no body in this tree and refuses until written from its callers.
	public partial class FormCustInfo
	{
		// The piece names it g, which the namespace g hides in this class.
		internal string GetSalesRecordSql(int recordId, DataRow salesRow)
		{
			throw new NotSupportedException("FormCustInfo.GetSalesRecordSql");
		}
	}
}
