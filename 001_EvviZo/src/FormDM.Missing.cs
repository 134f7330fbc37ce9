using System;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormDM
	{
		// Members the pieces call that no piece of the class holds; each names its callers. Those whose statements no
		// piece holds throw NotSupportedException.

		// .7.Designer.cs:96: the constructor's designer call, made (in the VB order) after the fields have their
		// starting values; the home button is joined to its handler zV here, as the designer's wrapper would.
		private void wyo()
		{
			InitializeComponent();
			_btn_home.Click += zV;
			JoinHandlers();
		}

		// .7.Designer.cs:564 (the query of one DM type)
		private string L()
		{
			throw new NotSupportedException("FormDM.L");
		}

		// .7.Designer.cs:595 (the query of one DM type)
		private string wyy()
		{
			throw new NotSupportedException("FormDM.wyy");
		}

		// .7.Designer.cs:598 (the query of one DM type)
		private string xax()
		{
			throw new NotSupportedException("FormDM.xax");
		}

		// .7.Designer.cs:621 (the query of one DM type)
		private string U()
		{
			throw new NotSupportedException("FormDM.U");
		}

		// .7.Designer.cs:624 (the query of one DM type)
		private string o()
		{
			throw new NotSupportedException("FormDM.o");
		}

		// .7.Designer.cs:627 (the query of one DM type)
		private string p()
		{
			throw new NotSupportedException("FormDM.p");
		}

		// .7.Designer.cs:630 (the query of one DM type)
		private string Z()
		{
			throw new NotSupportedException("FormDM.Z");
		}

		// .7.Designer.cs:645 (the query of one DM type)
		private string I()
		{
			throw new NotSupportedException("FormDM.I");
		}

		// .7.Designer.cs:648 (the query of one DM type)
		private string wzy()
		{
			throw new NotSupportedException("FormDM.wzy");
		}

		// .7.Designer.cs:567 (the query of one DM type)
		private object wyt()
		{
			throw new NotSupportedException("FormDM.wyt");
		}

		// .7.Designer.cs:570 (the query of one DM type)
		private object wyp()
		{
			throw new NotSupportedException("FormDM.wyp");
		}

		// .7.Designer.cs:573 (the query of one DM type)
		private object wza()
		{
			throw new NotSupportedException("FormDM.wza");
		}

		// .7.Designer.cs:576 (the query of one DM type)
		private object wyq()
		{
			throw new NotSupportedException("FormDM.wyq");
		}

		// .7.Designer.cs:579 (the query of one DM type)
		private object xac()
		{
			throw new NotSupportedException("FormDM.xac");
		}

		// SetupByDmType (.8.Designer.cs:102) has no caller in any piece, and no piece shows what its part for each DM type
		// sets up; they stay placeholders, on no user's path.
		// .8.Designer.cs:108 (SetupByDmType: one DM type)
		private void xam()
		{
			throw new NotSupportedException("FormDM.xam");
		}

		// .8.Designer.cs:113 (SetupByDmType: one DM type)
		private void xah()
		{
			throw new NotSupportedException("FormDM.xah");
		}

		// .8.Designer.cs:118 (SetupByDmType: one DM type)
		private void xai()
		{
			throw new NotSupportedException("FormDM.xai");
		}

		// .8.Designer.cs:123 (SetupByDmType: one DM type)
		private void xaj()
		{
			throw new NotSupportedException("FormDM.xaj");
		}

		// .8.Designer.cs:128 (SetupByDmType: one DM type)
		private void xak()
		{
			throw new NotSupportedException("FormDM.xak");
		}

		// .8.Designer.cs:138 (SetupByDmType: one DM type)
		private void xal()
		{
			throw new NotSupportedException("FormDM.xal");
		}

		// .8.Designer.cs:143 (SetupByDmType: one DM type)
		private void xap()
		{
			throw new NotSupportedException("FormDM.xap");
		}

		// .8.Designer.cs:154 (SetupByDmType: one DM type)
		private void xas()
		{
			throw new NotSupportedException("FormDM.xas");
		}

		// .8.Designer.cs:159 (SetupByDmType: one DM type)
		private void xaq()
		{
			throw new NotSupportedException("FormDM.xaq");
		}

		// .8.Designer.cs:164 (SetupByDmType: one DM type)
		private void xar()
		{
			throw new NotSupportedException("FormDM.xar");
		}

		// The writers of each DM type's text and detail (WriteDmText, WriteDmDetail): no piece shows what they write or where
		// (the targets' columns and the report's fields they would fill are unnamed, and no piece loads the DM's report
		// layout), so they stay placeholders and the print stops at the writer of its type.
		// .8.Designer.cs:732,787 (Normal, FileImport; the piece names it g, which the namespace g hides), WriteDmText
		private void WriteDmText_Normal(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Normal");
		}

		// .8.Designer.cs:737 (Filaria), WriteDmText
		private void xbn(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.xbn");
		}

		// .8.Designer.cs:742 (Vaccine; the piece names it w, which the namespace w hides), WriteDmText
		private void WriteDmText_Vaccine(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Vaccine");
		}

		// .8.Designer.cs:747 (Nomi), WriteDmText
		private void ovc(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.ovc");
		}

		// .8.Designer.cs:753 (Kyoken; the piece names it x, which the type w.x hides), WriteDmText
		private void WriteDmText_Kyoken(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Kyoken");
		}

		// .8.Designer.cs:758 (PetKind; the piece names it c, which the type w.c hides), WriteDmText
		private void WriteDmText_PetKind(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_PetKind");
		}

		// .8.Designer.cs:763 (Unpaid), WriteDmText
		private void F(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.F");
		}

		// .8.Designer.cs:772 (User1-5), WriteDmText
		private void __n7902699be42c8a8e46fbbb45(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.__n7902699be42c8a8e46fbbb45");
		}

		// .8.Designer.cs:777 (ListCustNo), WriteDmText
		private void b(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.b");
		}

		// .8.Designer.cs:782 (ListKana), WriteDmText
		private void Q(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.Q");
		}

		// .8.Designer.cs:794 (PickUp; the piece names it W, which the type w.W hides), WriteDmText
		private void WriteDmText_PickUp(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_PickUp");
		}

		// .8.Designer.cs:880,935, WriteDmDetail
		private void r(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.r");
		}

		// .8.Designer.cs:885 (the piece names it e, which the type w.e hides), WriteDmDetail
		private void WriteDmDetail_Filaria(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Filaria");
		}

		// .8.Designer.cs:890, WriteDmDetail
		private void __n2c624232cdd221771294dfbb(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.__n2c624232cdd221771294dfbb");
		}

		// .8.Designer.cs:895 (the piece names it v, which the type w.v hides), WriteDmDetail
		private void WriteDmDetail_Nomi(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Nomi");
		}

		// .8.Designer.cs:901, WriteDmDetail
		private void G(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.G");
		}

		// .8.Designer.cs:906, WriteDmDetail
		private void H(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.H");
		}

		// .8.Designer.cs:911, WriteDmDetail
		private void z(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.z");
		}

		// .8.Designer.cs:920, WriteDmDetail
		private void q(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.q");
		}

		// .8.Designer.cs:925, WriteDmDetail
		private void K(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.K");
		}

		// .8.Designer.cs:930, WriteDmDetail
		private void s(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.s");
		}

		// .8.Designer.cs:941, WriteDmDetail
		private void d(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.d");
		}

		// DialogPrintSettingDm.vb.cs:88 (the dialog's print button): the DM's report under its title, one page a target: the
		// DM's text (the comment when 文面 is checked) and its detail written for the targets of its type (WriteDmText,
		// WriteDmDetail, .8.Designer.cs; their writers are placeholders, where the print stops), then printed with the
		// printer and paper the dialog chose (PrintReport).
		internal void DialogPrintSettingDm_End(DialogPrintSettingDm setting)
		{
			Cursor = Cursors.WaitCursor;
			C1.C1Report.C1Report report = new C1.C1Report.C1Report();
			report.ReportName = GetReportTitle();
			DataTable targets = our.Copy();
			string text = _cbx_printsetting_is_comment.Checked ? _tbx_printsetting_comment.Text : "";
			WriteDmText(text, targets);
			WriteDmDetail(text, targets);
			report.DataSource.Recordset = targets;
			PrintReport(setting, report, 0, 0);
		}
	}
}
