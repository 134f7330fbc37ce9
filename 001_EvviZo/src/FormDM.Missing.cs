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
		private void wyo()
		{
			InitializeComponent();
			_btn_home.Click += zV;
			JoinHandlers();
		}

		// xbm (the query of one DM type)
		private string L()
		{
			throw new NotSupportedException("FormDM.L");
		}

		// xbm (the query of one DM type)
		private string wyy()
		{
			throw new NotSupportedException("FormDM.wyy");
		}

		// xbm (the query of one DM type)
		private string xax()
		{
			throw new NotSupportedException("FormDM.xax");
		}

		// xbl (the query of one DM type)
		private string U()
		{
			throw new NotSupportedException("FormDM.U");
		}

		// xbl (the query of one DM type)
		private string o()
		{
			throw new NotSupportedException("FormDM.o");
		}

		// xbl (the query of one DM type)
		private string p()
		{
			throw new NotSupportedException("FormDM.p");
		}

		// xbl (the query of one DM type)
		private string Z()
		{
			throw new NotSupportedException("FormDM.Z");
		}

		// xbl (the query of one DM type)
		private string I()
		{
			throw new NotSupportedException("FormDM.I");
		}

		// xbl (the query of one DM type)
		private string wzy()
		{
			throw new NotSupportedException("FormDM.wzy");
		}

		// xbm (the query of one DM type)
		private object wyt()
		{
			throw new NotSupportedException("FormDM.wyt");
		}

		// xbm (the query of one DM type)
		private object wyp()
		{
			throw new NotSupportedException("FormDM.wyp");
		}

		// xbm (the query of one DM type)
		private object wza()
		{
			throw new NotSupportedException("FormDM.wza");
		}

		// xbm (the query of one DM type)
		private object wyq()
		{
			throw new NotSupportedException("FormDM.wyq");
		}

		// xbm (the query of one DM type)
		private object xac()
		{
			throw new NotSupportedException("FormDM.xac");
		}

		// SetupByDmType has no caller in any piece, and no piece shows what its part for each DM type
		// sets up; they stay placeholders, on no user's path.
		// SetupByDmType: one DM type
		private void xam()
		{
			throw new NotSupportedException("FormDM.xam");
		}

		// SetupByDmType: one DM type
		private void xah()
		{
			throw new NotSupportedException("FormDM.xah");
		}

		// SetupByDmType: one DM type
		private void xai()
		{
			throw new NotSupportedException("FormDM.xai");
		}

		// SetupByDmType: one DM type
		private void xaj()
		{
			throw new NotSupportedException("FormDM.xaj");
		}

		// SetupByDmType: one DM type
		private void xak()
		{
			throw new NotSupportedException("FormDM.xak");
		}

		// SetupByDmType: one DM type
		private void xal()
		{
			throw new NotSupportedException("FormDM.xal");
		}

		// SetupByDmType: one DM type
		private void xap()
		{
			throw new NotSupportedException("FormDM.xap");
		}

		// SetupByDmType: one DM type
		private void xas()
		{
			throw new NotSupportedException("FormDM.xas");
		}

		// SetupByDmType: one DM type
		private void xaq()
		{
			throw new NotSupportedException("FormDM.xaq");
		}

		// SetupByDmType: one DM type
		private void xar()
		{
			throw new NotSupportedException("FormDM.xar");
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
		private void xbn(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.xbn");
		}

		// WriteDmText (Vaccine; the piece names it w, which the namespace w hides)
		private void WriteDmText_Vaccine(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_Vaccine");
		}

		// WriteDmText (Nomi)
		private void ovc(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.ovc");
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
		private void F(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.F");
		}

		// WriteDmText (User1-5)
		private void __n7902699be42c8a8e46fbbb45(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.__n7902699be42c8a8e46fbbb45");
		}

		// WriteDmText (ListCustNo)
		private void b(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.b");
		}

		// WriteDmText (ListKana)
		private void Q(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.Q");
		}

		// WriteDmText (PickUp; the piece names it W)
		private void WriteDmText_PickUp(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmText_PickUp");
		}

		// WriteDmDetail
		private void r(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.r");
		}

		// WriteDmDetail (the piece names it e)
		private void WriteDmDetail_Filaria(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Filaria");
		}

		// WriteDmDetail
		private void __n2c624232cdd221771294dfbb(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.__n2c624232cdd221771294dfbb");
		}

		// WriteDmDetail (the piece names it v)
		private void WriteDmDetail_Nomi(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.WriteDmDetail_Nomi");
		}

		// WriteDmDetail
		private void G(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.G");
		}

		// WriteDmDetail
		private void H(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.H");
		}

		// WriteDmDetail
		private void z(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.z");
		}

		// WriteDmDetail
		private void q(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.q");
		}

		// WriteDmDetail
		private void K(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.K");
		}

		// WriteDmDetail
		private void s(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.s");
		}

		// WriteDmDetail
		private void d(string text, DataTable table)
		{
			throw new NotSupportedException("FormDM.d");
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
			DataTable targets = our.Copy();
			string text = _cbx_printsetting_is_comment.Checked ? _tbx_printsetting_comment.Text : "";
			WriteDmText(text, targets);
			WriteDmDetail(text, targets);
			report.DataSource.Recordset = targets;
			PrintReport(setting, report, 0, 0);
		}
	}
}
