using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogEkarteMedicalMemo
	{
		// Members the pieces call that no piece of the class holds; each names its callers. Until their bodies are
		// written from the callers they refuse, as FormConsultHistory.Missing.cs does.

		// .cs:75
		private void SetComment()
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.SetComment");
		}

		// .cs:77,116
		private void SetMedicalGrid()
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.SetMedicalGrid");
		}

		// .cs:78
		private void InitMedicineInput()
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.InitMedicineInput");
		}

		// .cs:142 (the memo insert)
		private string GetInsCmdConsultHistory(int history_id)
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.GetInsCmdConsultHistory");
		}

		// .cs:490
		private void SetMedicineList()
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.SetMedicineList");
		}

		// .cs:508,526
		private void SetEfficacyTypeItems(List<string> items)
		{
			throw new NotSupportedException("DialogEkarteMedicalMemo.SetEfficacyTypeItems");
		}
	}
}
