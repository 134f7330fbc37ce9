using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormDM
	{
		// Members the pieces call that no piece of the class holds; each names its callers. Those whose statements no
		// piece holds throw NotSupportedException.

		// FormDM: the constructor's designer call, made (in the VB order) after the fields have their
		// starting values; the home button is joined to its handler zV here, as the designer's wrapper would.
		private void InitializeFormAndHandlers()
		{
			InitializeComponent();
			_btn_home.Click += zV;
			JoinHandlers();
		}

		// GetLimitText (the query of one DM type)
		private string GetLimitText_Filaria()
		{
			throw new NotSupportedException("FormDM.GetLimitText_Filaria");
		}

		// GetLimitText (the query of one DM type)
		private string GetLimitText_ListCustNo()
		{
			throw new NotSupportedException("FormDM.GetLimitText_ListCustNo");
		}

		// GetLimitText (the query of one DM type)
		private string GetLimitText_ListKana()
		{
			throw new NotSupportedException("FormDM.GetLimitText_ListKana");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_Nomi()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_Nomi");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_Kyoken()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_Kyoken");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_KyokenIssueList()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_KyokenIssueList");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_PetKind()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_PetKind");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_ListCustNo()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_ListCustNo");
		}

		// GetLimitSql (the query of one DM type)
		private string GetLimitSql_ListKana()
		{
			throw new NotSupportedException("FormDM.GetLimitSql_ListKana");
		}

		// GetLimitText (the query of one DM type)
		private object GetLimitText_Vaccine()
		{
			throw new NotSupportedException("FormDM.GetLimitText_Vaccine");
		}

		// GetLimitText (the query of one DM type)
		private object GetLimitText_Nomi()
		{
			throw new NotSupportedException("FormDM.GetLimitText_Nomi");
		}

		// GetLimitText (the query of one DM type)
		private object GetLimitText_Kyoken()
		{
			throw new NotSupportedException("FormDM.GetLimitText_Kyoken");
		}

		// GetLimitText (the query of one DM type)
		private object GetLimitText_KyokenIssueList()
		{
			throw new NotSupportedException("FormDM.GetLimitText_KyokenIssueList");
		}

		// GetLimitText (the query of one DM type)
		private object GetLimitText_PetKind()
		{
			throw new NotSupportedException("FormDM.GetLimitText_PetKind");
		}

		// SetupByDmType has no caller in any piece, and no piece shows what its part for each DM type
		// sets up; they stay placeholders, on no user's path.
		// SetupByDmType: one DM type
		private void SetupByDmType_Normal()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Normal");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_Filaria()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Filaria");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_Vaccine()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Vaccine");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_Nomi()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Nomi");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_Kyoken()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Kyoken");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_PetKind()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_PetKind");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_Unpaid()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_Unpaid");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_User()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_User");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_ListCustNo()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_ListCustNo");
		}

		// SetupByDmType: one DM type
		private void SetupByDmType_ListKana()
		{
			throw new NotSupportedException("FormDM.SetupByDmType_ListKana");
		}

		// The writers of each DM type's text and detail (WriteDmText, WriteDmDetail): no piece shows what they write or where
		// (the targets' columns and the report's fields they would fill are unnamed, and no piece loads the DM's report
		// layout), so they stay placeholders and the print stops at the writer of its type.
		// WriteDmText (Normal, FileImport; the piece names it g, which the namespace g hides)
		private void WriteDmText_Normal(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Normal");
		}

		// WriteDmText (Filaria)
		private void WriteDmText_Filaria(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Filaria");
		}

		// WriteDmText (Vaccine; the piece names it w, which the namespace w hides)
		private void WriteDmText_Vaccine(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Vaccine");
		}

		// WriteDmText (Nomi)
		private void WriteDmText_Nomi(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Nomi");
		}

		// WriteDmText (Kyoken; the piece names it x)
		private void WriteDmText_Kyoken(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Kyoken");
		}

		// WriteDmText (PetKind; the piece names it c)
		private void WriteDmText_PetKind(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_PetKind");
		}

		// WriteDmText (Unpaid)
		private void WriteDmText_Unpaid(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Unpaid");
		}

		// WriteDmText (User1-5)
		private void WriteDmText_User(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_User");
		}

		// WriteDmText (ListCustNo)
		private void WriteDmText_ListCustNo(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_ListCustNo");
		}

		// WriteDmText (ListKana)
		private void WriteDmText_ListKana(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_ListKana");
		}

		// WriteDmText (PickUp; the piece names it W)
		private void WriteDmText_PickUp(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_PickUp");
		}

		// WriteDmDetail
		private void WriteDmDetail_Normal(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Normal");
		}

		// WriteDmDetail (the piece names it e)
		private void WriteDmDetail_Filaria(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Filaria");
		}

		// WriteDmDetail
		private void WriteDmDetail_Vaccine(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Vaccine");
		}

		// WriteDmDetail (the piece names it v)
		private void WriteDmDetail_Nomi(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Nomi");
		}

		// WriteDmDetail
		private void WriteDmDetail_Kyoken(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Kyoken");
		}

		// WriteDmDetail
		private void WriteDmDetail_PetKind(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_PetKind");
		}

		// WriteDmDetail
		private void WriteDmDetail_Unpaid(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Unpaid");
		}

		// WriteDmDetail
		private void WriteDmDetail_User(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_User");
		}

		// WriteDmDetail
		private void WriteDmDetail_ListCustNo(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_ListCustNo");
		}

		// WriteDmDetail
		private void WriteDmDetail_ListKana(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_ListKana");
		}

		// WriteDmDetail
		private void WriteDmDetail_PickUp(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_PickUp");
		}

		// DialogPrintSettingDm.btn_print_Click (the dialog's print button): the DM's report under its title, one page a target: the
		// DM's text (the comment when 文面 is checked) and its detail written for the targets of its type (WriteDmText,
		// WriteDmDetail; their writers are placeholders, where the print stops), then printed with the
		// printer and paper the dialog chose (PrintReport).
		internal void DialogPrintSettingDm_End(DialogPrintSettingDm setting)
		{
			Cursor = Cursors.WaitCursor;
			C1.C1Report.C1Report report = new C1.C1Report.C1Report();
			report.ReportName = GetReportTitle();
			DataTable targets = SearchList.Copy();
			string text = _cbx_printsetting_is_comment.Checked ? _tbx_printsetting_comment.Text : "";
			WriteDmText(text, targets);
			WriteDmDetail(text, targets);
			report.DataSource.Recordset = targets;
			PrintReport(setting, report, 0, 0);
		}
	}
}
