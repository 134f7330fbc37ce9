using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class UserCtrlEkarteItemList
	{
		// Members the other pieces of the class call; each names its callers. Those that throw
		// NotSupportedException refuse the call.

		// .cs:775
		private void load_item_data()
		{
			throw new NotSupportedException("UserCtrlEkarteItemList.load_item_data");
		}

		// .cs:777
		private void init_item_grids()
		{
			throw new NotSupportedException("UserCtrlEkarteItemList.init_item_grids");
		}

		// .cs:785
		private void init_medicine_list()
		{
			throw new NotSupportedException("UserCtrlEkarteItemList.init_medicine_list");
		}

		// .cs:1081
		private void search_by_efficacy_type()
		{
			throw new NotSupportedException("UserCtrlEkarteItemList.search_by_efficacy_type");
		}

		// .cs:1109,1139
		private void fill_cbbx_medical_type(List<string> keyList)
		{
			throw new NotSupportedException("UserCtrlEkarteItemList.fill_cbbx_medical_type");
		}
	}
}
