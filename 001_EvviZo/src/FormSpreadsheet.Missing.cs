using System;
using System.Collections.Generic;
using System.Data;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormSpreadsheet
	{
		// Members the pieces call that no piece of the class holds; each names its callers. Those whose statements no
		// piece holds throw NotSupportedException.

		// .3.cs:418-427: the calendar of the date boxes, kept through the accessors of .6.Designer.cs as the
		// other short-named members are.
		private FormCalendar frm_calendar
		{
			get { return FormSpreadsheetAccessors.GetCalendar(this); }
			set { FormSpreadsheetAccessors.SetCalendar(this, value); }
		}

		// .6.Designer.cs:205 (DisposeForm): the container the form disposes.
		private System.ComponentModel.IContainer qsm
		{
			get { return components; }
		}

		// .6.Designer.cs:221 (SetCalendar): the calendar's FormClosed handler is the one .3.cs writes for it.
		private void rde(object sender, FormClosedEventArgs e)
		{
			closeDateButton(sender, e);
		}

		// .6.Designer.cs:255 (SetDropDownItems: the item drop-down's FormClosed)
		private void a(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// .3.Designer.cs:219
		private void WA()
		{
			throw new NotSupportedException("FormSpreadsheet.WA");
		}

		// .3.Designer.cs:222
		private void W3()
		{
			throw new NotSupportedException("FormSpreadsheet.W3");
		}

		// .3.Designer.cs:223,365
		private void WJ()
		{
			throw new NotSupportedException("FormSpreadsheet.WJ");
		}

		// .3.Designer.cs:423,443
		private void t(string name, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.t");
		}

		// .5.cs:149, .5.designer.cs:199 (the table of one section)
		private DataTable x(int sectionNumber)
		{
			throw new NotSupportedException("FormSpreadsheet.x");
		}

		// .5.cs:235, .5.designer.cs:276 (the rows of one section)
		private List<string[]> a(int sectionNumber, bool p1)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// .5.designer.cs:343,370 (writes a table to a file)
		private void E(string filePath, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.E");
		}

		// .4.cs: the export's error log under the names that piece gives it (err_make adds a line, errOutput writes
		// what was gathered), as wi and xcv of FormSpreadsheet.Names.cs do.
		private void err_make(string text)
		{
			wi(text);
		}

		private void errOutput()
		{
			xcv();
		}

		// .4.cs:231,257,262 (writes a table to the export file)
		private void M(string path, DataTable table)
		{
			throw new NotSupportedException("FormSpreadsheet.M");
		}

		// .4.Designer.cs:157 (PrintReport_w; the piece names it w, which the namespace w hides)
		private C1.C1Report.C1Report BuildReport_w(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_w");
		}

		// .4.Designer.cs:178
		private C1.C1Report.C1Report rde(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.rde");
		}

		// .4.Designer.cs:199
		private C1.C1Report.C1Report x(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.x");
		}

		// .4.Designer.cs:220
		private C1.C1Report.C1Report c(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.c");
		}

		// .4.Designer.cs:241 (PrintReport_g; the piece names it g, which the namespace g hides)
		private C1.C1Report.C1Report BuildReport_g(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_g");
		}

		// .4.Designer.cs:262
		private C1.C1Report.C1Report F(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.F");
		}

		// .4.Designer.cs:283
		private C1.C1Report.C1Report b(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.b");
		}

		// .4.Designer.cs:306
		private C1.C1Report.C1Report a(string filename, DialogPrintSettingSpreadSheet setting, int printType)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// .4.Designer.cs:327
		private System.Collections.Generic.List<C1.C1Report.C1Report> xde(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.xde");
		}

		// .4.Designer.cs:358
		private System.Collections.Generic.List<C1.C1Report.C1Report> xdf(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.xdf");
		}

		// .4.Designer.cs:389
		private C1.C1Report.C1Report rgk(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.rgk");
		}

		// .4.Designer.cs:410
		private C1.C1Report.C1Report W(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.W");
		}

		// .4.Designer.cs:431 (the piece names it e, which the type w.e hides)
		private C1.C1Report.C1Report BuildReport_e(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.BuildReport_e");
		}

		// .4.Designer.cs:452
		private C1.C1Report.C1Report v(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.v");
		}

		// .4.Designer.cs:475
		private C1.C1Report.C1Report G(string filename, DialogPrintSettingSpreadSheet setting)
		{
			throw new NotSupportedException("FormSpreadsheet.G");
		}

		// .4.Designer.cs:337,368 ... (prints the report with the setting and margins)
		private bool a(DialogPrintSettingSpreadSheet setting, C1.C1Report.C1Report report, double top, double bottom)
		{
			throw new NotSupportedException("FormSpreadsheet.a");
		}

		// .4.Designer.cs:497
		private void xcp()
		{
			throw new NotSupportedException("FormSpreadsheet.xcp");
		}

		// .4.Designer.cs:137,143: the print setting dialog kept through the proxy the piece names lg, as the other
		// short-named fields are (rcy is _frm_prtsetting).
		internal class lg
		{
			internal static DialogPrintSettingSpreadSheet bbsi(FormSpreadsheet form)
			{
				return form.rcy;
			}

			internal static void υ(FormSpreadsheet form, DialogPrintSettingSpreadSheet value)
			{
				form.rcy = value;
			}
		}
	}
}
