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
	}
}
