using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteTreatAndPs
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// .cs:418
		private void ShowSpecDetail()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.ShowSpecDetail");
		}

		// .cs:977
		private void RefreshAccount()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.RefreshAccount");
		}

		// .cs:1050
		private void RefreshSpecList()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.RefreshSpecList");
		}
	}
}
