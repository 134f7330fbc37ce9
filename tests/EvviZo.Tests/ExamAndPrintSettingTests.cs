using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The e-karte's exam dialogs and the print settings of the exams, the karte and the spec sheet, opened
	// as their callers open them: each takes entries through its controls and hands back, saves or prints
	// them, up to the settings class (w.ac) where it reads the database, the registry or the layouts.
	public class ExamAndPrintSettingTests
	{
		private static global::w.PetRecord Pet(string birthday)
		{
			global::w.PetRecord pet = new global::w.PetRecord();
			pet.w = 7;
			pet.F = birthday;
			return pet;
		}

		// The texts of the message boxes among the modal forms seen.
		private static string[] Messages(List<Form> seen)
		{
			return seen.Where(f => f.GetType().Name == "MessageBoxForm").Select(Reflect.MessageOf).ToArray();
		}

		private static void Leave(Control box, string text)
		{
			box.Text = text;
			Reflect.Call(box, "OnLeave", EventArgs.Empty);
		}

		// 項目別検査: a time that reads as no time is cleared; the time, comment and special item go back to
		// the karte with the pet's age on the exam day. Its formats are read from w.ac as it loads.
		[Fact]
		public void BloodExamHandsBackItsEntries()
		{
			DialogKensaAddEdit dialog = new DialogKensaAddEdit("2027/02/10", Pet("2020/04/10"));
			string cleared = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				Leave(dialog.C1TextBox_kensa_time, "25:70");
				cleared = dialog.C1TextBox_kensa_time.Text;
				Leave(dialog.C1TextBox_kensa_time, "9:5");
				dialog.tbx_comment.Text = "溶血あり";
				dialog.tbx_kensa_sp1.Text = "絶食";
				dialog.btn_add.PerformClick();
			}, out List<Form> seen);

			Assert.Empty(stops);
			Assert.Equal(new[] { Reflect.WacStop }, Messages(seen));
			Assert.Equal("", cleared);
			Assert.True(dialog.is_registered);
			Assert.Equal("09:05", dialog.kensa_time);
			Assert.Equal("溶血あり", dialog.kensa_comment);
			Assert.Equal("絶食", dialog.kensa_sp1_8[0]);
			Assert.Equal(8, dialog.kensa_sp1_8.Length);
			Assert.Equal("6才10ヶ月", dialog.kensa_age);
		}
			// 検査の印刷物: a printout the dialog doesn't know hands back nothing (as a cancel); the second
		// printout offered hands back its code.
		[Fact]
		public void ExamPrintoutHandsBackTheChosenKind()
		{
			string[] offered = { ALL.typical_kensa_print_name, ALL.typical_gaichu_kensa_print_name, "集計表" };
			string[] chosen = new string[2];
			DialogResult[] results = new DialogResult[2];
			for (int n = 0; n < 2; n++)
			{
				FormPrintSettingKensa dialog = new FormPrintSettingKensa(offered);
				RadioButton pick = n == 0 ? dialog.rbtn_typical3 : dialog.rbtn_typical2;
				List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
				{
					pick.Checked = true;
					dialog.btn_next.PerformClick();
				}, out List<Form> seen);
				Assert.Empty(stops);
				chosen[n] = dialog.typical_select;
				results[n] = dialog.DialogResult;
			}

			Assert.Equal(new[] { "", ALL.typical_gaichu_kensa_print }, chosen);
			Assert.Equal(new[] { DialogResult.Cancel, DialogResult.OK }, results);
		}

		// 検査グラフの承認者: the title asked for with no name gives no bare title; a name typed with the title
		// gives the title and the name. The director's list is read from the masters (w.ac) as it loads.
		[Fact]
		public void ExamGraphHandsBackTheApprover()
		{
			FormPrintSettingKensaGraph dialog = new FormPrintSettingKensaGraph();
			string untitled = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.cbx_job_title.Checked = true;
				untitled = dialog.attending_select;
				dialog.cbbx_attending.Text = "山田";
				dialog.btn_next.PerformClick();
			}, out List<Form> seen);

			Assert.Single(stops);
			Assert.Equal("", untitled);
			Assert.Equal("担当獣医師 山田", dialog.attending_select);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
		}
			// 尿検査の証明書: the pet's age is shown, and the urine and stool exams are put together; the combined
		// preview first looks for the same consult's stool exam and the print first saves the settings, both
		// in w.ac, as the saved settings read as it loads.
		[Fact]
		public void UrineCertificateShowsTheAgeAndStopsAtItsSettings()
		{
			FormConsultHistory karte = Reflect.OpenPetKarte();
			Reflect.Set(Reflect.Get(karte, "CurrentKarte"), "F", "2020/04/10");
			DialogPrintSettingCertiNyoBen dialog = new DialogPrintSettingCertiNyoBen(0, 31);
			string age = null;
			Exception preview = null, print = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.rbtn_pet_age.Checked = true;
				age = dialog.lbl_pet.Text;
				dialog.rbtn_combine.Checked = true;
				preview = Record.Exception(() => dialog.btn_preview.PerformClick());
				dialog.rbtn_one.Checked = true;
				print = Record.Exception(() => dialog.btn_print.PerformClick());
			}, out List<Form> seen);

			string[] years = global::w.EtcFunction.GetAgeAndMonth(new DateTime(2020, 4, 10));
			Assert.Equal(years[0] + years[1], age);
			Assert.IsType<TypeInitializationException>(Assert.Single(stops));
			Assert.IsType<TypeInitializationException>(preview);
			Assert.IsType<TypeInitializationException>(print);
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}
			// 血液検査の証明書 (the karte's list button): the second layout is chosen and an approver typed; the
		// preview has the karte build the list from its layout file and the print first saves the settings,
		// both in w.ac, as the approvers read as it loads.
		[Fact]
		public void BloodCertificateTakesItsLayoutAndStopsAtItsSettings()
		{
			Reflect.OpenPetKarte();
			DialogPrintSettingBloodCerti dialog = new DialogPrintSettingBloodCerti(DialogPrintSettingBloodCerti.PrintMode.CSV, new[] { "" });
			Exception preview = null, print = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.rbtn_typical2.Checked = true;
				dialog.cbbx_attending.Text = "山田";
				preview = Record.Exception(() => dialog.btn_preview.PerformClick());
				print = Record.Exception(() => dialog.btn_print.PerformClick());
			}, out List<Form> seen);

			Assert.Single(stops);
			Assert.Equal("2", dialog.m_typicalNo);
			Assert.IsType<TypeInitializationException>(preview);
			Assert.False(dialog.m_isPreview);
			Assert.IsType<TypeInitializationException>(print);
			Assert.NotEqual(DialogResult.OK, dialog.DialogResult);
		}
			// カルテの印刷設定: a printer choice left unanswered keeps the printer shown. The formats' names are
		// read from w.ac as it loads.
		[Fact]
		public void KartePrintSettingKeepsThePrinter()
		{
			DialogPrintSettingKarte dialog = new DialogPrintSettingKarte(new global::w.CustomerRecord(), Pet("2020/04/10"));
			string before = null, after = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				before = dialog.lbl_prt_name.Text;
				dialog.btn_prt_setting.PerformClick();
				after = dialog.lbl_prt_name.Text;
			}, out List<Form> seen);

			Assert.Single(stops);
			Assert.Contains(seen, f => f.GetType().FullName == "System.Windows.Forms.CommonDialog+DialogForm");
			Assert.Equal(before, after);
		}
			// 電子カルテの印刷 (as the karte's print setting opens it): the comment is printed with its title, and a
		// caution typed and then unchecked is left out; the preview shows the page, the print first saves the
		// settings in w.ac. The titles are read from the masters as it loads.
		[Fact]
		public void EkartePrintShowsTheCheckedTextsAndStopsAtItsSettings()
		{
			System.Data.DataTable consults = new System.Data.DataTable();
			consults.Columns.Add("day");
			consults.Columns.Add("diagnosis");
			System.Data.DataRow[] rows = { consults.Rows.Add("2027/02/10", "外耳炎") };
			FormPrintSettingEkarte dialog = new FormPrintSettingEkarte(new global::w.CustomerRecord(), Pet("2020/04/10"), rows, "", "");
			Exception print = null;
			List<string> lines = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.cbx_print_comment.Checked = true;
				dialog.cbbx_comment_title.Text = "院長";
				dialog.tbx_comment.Text = "次回は2週間後";
				dialog.cbx_print_ps_caution.Checked = true;
				dialog.tbx_print_ps_caution.Text = "食後に投与";
				dialog.cbx_print_ps_caution.Checked = false;
				lines = dialog.KarteLines();
				dialog.btn_preview.PerformClick();
				print = Record.Exception(() => dialog.btn_print.PerformClick());
			}, out List<Form> seen);

			Assert.Single(stops);
			Assert.Equal(new[] { "2027/02/10  外耳炎", "院長", "次回は2週間後" }, lines);
			Assert.False(dialog.tbx_print_ps_caution.Enabled);
			Assert.Contains(seen, f => f is FormPrintPreview);
			Assert.IsType<TypeInitializationException>(print);
		}
			// 明細書の印刷設定 (the account screen's spec sheet button): the comment goes into the print, a next
		// visit time that reads as no time is cleared; printing takes the sheet type and saves its printer
		// setting, whose names are in w.ac, as the sheet types read as it loads.
		[Fact]
		public void SpecSheetTakesTheCommentAndClearsAWrongTime()
		{
			FormPrintSettingSpecSheet dialog = new FormPrintSettingSpecSheet(new FormPrintSettingSpecSheet.KarteButton(), null, false, "", "");
			string time = null;
			Exception print = null;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				dialog.tbx_comment.Text = "お大事に";
				dialog.cbx_print_comment.Checked = true;
				dialog.rbtn_nextdate_input.Checked = true;
				Leave(dialog.c1tbx_time, "25:70");
				time = dialog.c1tbx_time.Text;
				print = Record.Exception(() => dialog.btn_print.PerformClick());
			}, out List<Form> seen);

			Assert.IsType<TypeInitializationException>(Assert.Single(stops));
			Assert.Equal("", time);
			Assert.Equal("お大事に", dialog.m_printData.Comment);
			Assert.True(dialog.m_printData.PrintComment);
			Assert.IsType<TypeInitializationException>(print);
		}
	}
}
