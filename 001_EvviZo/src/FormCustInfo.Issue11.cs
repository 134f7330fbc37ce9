using System;
using System.Data;

namespace EvviZo
{
	// The SQL the sales entry (w/ae.3.cs:439-441) and InsertSpec (FormCustInfo.8.Designer.cs:148-150) build for a sale. F(row) is written in
	// FormCustInfo___.cs, which is left out of the build until its column index table comes in (drop this copy
	// then); the other (g there) has no body in this tree. Both refuse until written from their callers.
	public partial class FormCustInfo
	{
		internal string F(DataRow salesRow)
		{
			throw new NotSupportedException("FormCustInfo.F");
		}

		// The piece names it g, which the namespace g hides in this class.
		internal string GetSalesRecordSql(int recordId, DataRow salesRow)
		{
			throw new NotSupportedException("FormCustInfo.GetSalesRecordSql");
		}
	}
}
