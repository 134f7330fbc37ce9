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

		// .cs:263
		private void SaveTreatData(SqlCommand sql_cmd, int consult_id, string now_str)
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.SaveTreatData");
		}

		// .cs:287
		private bool IsPsEdited()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.IsPsEdited");
		}

		// .cs:370,375,845
		private void ApplyMedicineFilter()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.ApplyMedicineFilter");
		}

		// .cs:397,413
		private void SetMedicalTypeItems(List<string> types)
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.SetMedicalTypeItems");
		}

		// .cs:418
		private void ShowSpecDetail()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.ShowSpecDetail");
		}

		// .cs:429
		private void ClearPsInput()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.ClearPsInput");
		}

		// .cs:430
		private void SetInputMode(int mode)
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.SetInputMode");
		}

		// .cs:446
		private void SetPsInput(string value1, string value2, string value3, string value4, string value5, string value6, string comment)
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.SetPsInput");
		}

		// .cs:575,760
		private void RefreshPsSets()
		{
			throw new NotSupportedException("DialogEkarteTreatAndPs.RefreshPsSets");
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
