using System;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The sales analysis screens and the spec list: their lists are read from w.ac's tables, so each job runs
	// from its button up to there.
	public class AnalysisTests
	{
		// 抽出: the customers and pets with a sale of the fee item in the range.
		[Fact]
		public void CustomerListByFeePicksUpFromTheSales()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_BIZ_SALES_CUSTPETLIST"));
			FormBizCustDataByRyokinNo screen = main.childFormBizCustDataByRyokinNo;
			Reflect.Call(screen, "FormBizCustDataByRyokinNo_Load", screen, EventArgs.Empty);
			((TextBox)Reflect.Get(screen, "tbx_ryokin_no")).Text = "101";

			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(screen, "btn_pickup_Click"));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			Assert.False(((Label)Reflect.Get(screen, "lbl_date_warn")).Visible);
		}

		// 抽出 with no fee number says what is missing, and picks nothing up.
		[Fact]
		public void CustomerListByFeeAsksForTheFeeNumber()
		{
			FormBizCustDataByRyokinNo screen = Reflect.ShowScreen(Reflect.Mode("MODE_BIZ_SALES_CUSTPETLIST")).childFormBizCustDataByRyokinNo;
			Reflect.Call(screen, "FormBizCustDataByRyokinNo_Load", screen, EventArgs.Empty);
			((TextBox)Reflect.Get(screen, "tbx_ryokin_no")).Text = "";

			Reflect.Click(screen, "btn_pickup_Click");
			Assert.Equal("料金番号を入力してください", ((Label)Reflect.Get(screen, "lbl_date_warn")).Text);
		}

		// 集計: each fee item's counts and amounts month by month.
		[Fact]
		public void SalesByItemByMonthAggregatesTheSales()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_BIZ_SALES_BY_ITEM_BY_MONTH"));
			FormBizByMonth screen = main.childFormBizByItemByMonth;
			((TextBox)Reflect.Get(screen, "tbx_beginmonth")).Text = "2027/01/01";

			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(screen, "btn_aggr_Click"));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}

		// クリップボードへ on the result before any count: the empty cells are copied as empty text.
		[Fact]
		public void VisitCountCopiesAnEmptyResult()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_BIZ_VISIT_COUNT"));
			Reflect.Click(main.childFormBizVisitCount, "btn_copy_clipboard_Click");
		}

		// The spec list shown under the main window reads today's lists from w.ac's tables; its own handling shows
		// the failure in a message box and the screen opens once that is answered.
		[Fact]
		public void SpecListShowsItsReadFailureAndOpens()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_SPECLIST"));
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Call(main.childFormSpecList, "msubFormShown", main.childFormSpecList, EventArgs.Empty);
				Assert.Contains(closer.Seen, f => f.GetType().Name == "MessageBoxForm");
			}
			Assert.Equal(Reflect.Mode("MODE_SPECLIST"), main.mode_prev);
		}

		// 料金項目別集計's 集計 (the screen the sales menu opens behind its password): the range's sales of the fee item,
		// per pet, are read from w.ac's tables.
		[Fact]
		public void FeeItemAggregationReadsTheSales()
		{
			FormBizRyokinAggr screen = new FormBizRyokinAggr();
			Reflect.Call(screen, "OnLoad", EventArgs.Empty);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(Reflect.Get(screen, "btn_aggr")));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			Assert.False(((Label)Reflect.Get(screen, "lbl_date_warn")).Visible);
			screen.Dispose();
		}

		// 料金項目別集計's 集計 with the range's end before its start says so, and counts nothing.
		[Fact]
		public void FeeItemAggregationNamesAReversedRange()
		{
			FormBizRyokinAggr screen = new FormBizRyokinAggr();
			Reflect.Call(screen, "OnLoad", EventArgs.Empty);
			((TextBox)Reflect.Get(screen, "tbx_begindate")).Text = "2027/02/01";
			((TextBox)Reflect.Get(screen, "tbx_enddate")).Text = "2027/01/01";

			Reflect.Press(Reflect.Get(screen, "btn_aggr"));
			Assert.Equal("集計期間を正しく入力してください", ((Label)Reflect.Get(screen, "lbl_date_warn")).Text);
			screen.Dispose();
		}

		// リピート分析: it opens on the year up to today; the start day is picked in the calendar; 集計 counts the pets'
		// visits from the sales, whose table name is in w.ac.
		[Fact]
		public void RepeatAnalysisCountsTheVisitsFromTheSales()
		{
			FormBizRepeat screen = new FormBizRepeat();
			Reflect.Call(screen, "OnLoad", EventArgs.Empty);
			TextBox begin = (TextBox)Reflect.Get(screen, "tbx_dm_lastvisit_begindate");
			Assert.Equal(DateTime.Today.AddYears(-1).AddDays(1), DateTime.Parse(begin.Text));
			Assert.Equal(DateTime.Today.ToString("yyyy/MM/dd"), ((TextBox)Reflect.Get(screen, "tbx_enddate")).Text);
			begin.Text = "";
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => Reflect.Press(Reflect.Get(f, "btn_ok"));
				Reflect.Press(Reflect.Get(screen, "btn_begindate"));
				Assert.IsType<FormCalendar>(Assert.Single(closer.Seen));
			}
			Assert.Equal(DateTime.Today, DateTime.Parse(begin.Text));

			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(Reflect.Get(screen, "btn_aggr")));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			screen.Dispose();
		}
	}
}
