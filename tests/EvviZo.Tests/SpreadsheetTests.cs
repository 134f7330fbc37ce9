using System;
using System.Collections.Generic;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The sales spreadsheet (the sales menu's button, mode 8) and the analyses of the sales menu.
	public class SpreadsheetTests
	{
		private static FormSpreadsheet Open()
		{
			return Reflect.ShowScreen(Reflect.Mode("MODE_SPREADSHEET")).childFormSpreadSheet;
		}

		// The page buttons show their pages; 今日 sets the day and reads its sales, whose table name is in w.ac.
		[Fact]
		public void PagesAndTheDayFollowTheirButtons()
		{
			FormSpreadsheet sheet = Open();
			Reflect.Press(sheet.btn_byyear);
			Assert.Same(sheet.C1DockingTabPage3, sheet.catab_daymonthyear.SelectedTab);
			Reflect.Press(sheet.btn_byday);

			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(sheet.btn_date_byday_today));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			Assert.Equal(DateTime.Today.ToString("yyyy/MM/dd"), sheet.tbx_date_byday.Text);
		}

		// 表示設定: the filter chosen comes back to the sheet, which is then read again (w.ac).
		[Fact]
		public void FilterChosenIsKept()
		{
			FormSpreadsheet sheet = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					((CheckBox)Reflect.Get(f, "cbx_disp_excluded")).Checked = true;
					Reflect.Click(f, "btn_ok_Click");
				};
				Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(sheet.btn_disp_opt));
				Assert.IsType<TypeInitializationException>(stop.InnerException);
				Assert.IsType<DialogSpreadSheetFilter>(Assert.Single(closer.Seen));
			}
			Assert.Equal(true, Reflect.Get(sheet, "isDispExclude"));
			Assert.Equal("", Reflect.Get(sheet, "filterCreditCard"));
		}

		// 飼主番号: the number given comes back to the day's sheet.
		[Fact]
		public void CustomerNumberGivenIsKept()
		{
			FormSpreadsheet sheet = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					((TextBox)Reflect.Get(f, "tbx_cust_no")).Text = " 1001 ";
					Reflect.Click(f, "btn_ok_Click");
				};
				Assert.ThrowsAny<Exception>(() => Reflect.Press(sheet.btn_sales_byday_chg_cust_no));
			}
			Assert.Equal("1001", sheet.tbx_cust_no_byday.Text);
		}

		// 未収金の登録 stays behind the licence: the refusal is shown and nothing is registered.
		[Fact]
		public void UnpaidRegistrationStaysBehindTheLicence()
		{
			FormSpreadsheet sheet = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Press(sheet.btn_unpaid_registDB);
				Assert.Equal("MessageBoxForm", Assert.Single(closer.Seen).GetType().Name);
			}
		}

		// ファイル出力 opens the closing check, whose check of today's sales stops at their table name (w.ac) and
		// says so in its own message; its OK closes it and nothing is written.
		[Fact]
		public void FileOutputOpensTheClosingCheck()
		{
			FormSpreadsheet sheet = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is DialogPck7Closing) Reflect.Press(Reflect.Get(f, "btn_ok")); };
				Reflect.Press(sheet.btn_output_file);
				Assert.Equal(2, closer.Seen.Count);
				Assert.Equal(DialogResult.OK, Assert.IsType<DialogPck7Closing>(closer.Seen[0]).DialogResult);
				Assert.Equal("締め処理", closer.Seen[1].Text);
			}
		}

		// 印刷: the spreadsheet's print setting opens and reads its saved printer under names from w.ac, and stops there;
		// the program goes on when the dialog is collected (no type error of the dialog is raised again by its finalizer).
		[Fact]
		public void PrintReachesThePrintSetting()
		{
			FormSpreadsheet sheet = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				List<Exception> stops = Reflect.Stops(() => Reflect.Press(sheet.btn_print));
				Assert.IsType<DialogPrintSettingSpreadSheet>(Assert.Single(closer.Seen));
				Assert.IsType<TypeInitializationException>(Assert.Single(stops));
			}
			GC.Collect();
			GC.WaitForPendingFinalizers();
		}

		// Load clears the graph.
		[Fact]
		public void LoadClearsTheGraph()
		{
			FormSpreadsheet sheet = new FormSpreadsheet();
			sheet.C1Chart1.ChartGroups[0].ChartData.SeriesList.Add(new C1.Win.C1Chart.ChartDataSeries());
			Reflect.Call(sheet, "OnLoad", EventArgs.Empty);
			Assert.Empty(sheet.C1Chart1.ChartGroups[0].ChartData.SeriesList);
			sheet.Dispose();
		}

		// The sales menu's repeat-visit and fee-item analyses stay behind the data-analysis password, whose
		// setting is read from w.ac.
		[Theory]
		[InlineData("btn_biz_repeat")]
		[InlineData("btn_biz_ryokin_no_aggr")]
		public void AnalysesStayBehindTheirPassword(string button)
		{
			FormSales menu = Reflect.ShowScreen(Reflect.Mode("MODE_SALES")).childFormSales;
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(Reflect.Get(menu, button)));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}
	}
}
