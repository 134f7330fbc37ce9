using System;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The start creates every child screen before Home shows, so screens that read another screen before it was
	// ever shown (Home's customer buttons, the analysis screens' back buttons) find it.
	public class ChildScreenTests
	{
		// A new main window through the start's last step (Shown), as the program shows it.
		internal static MDIParentStart Started()
		{
			Reflect.Main().Dispose();
			MDIParentStart main = Reflect.Main();
			Reflect.Call(main, "MDIParentStart_Shown", main, EventArgs.Empty);
			return main;
		}

		[Theory]
		[InlineData("btn_cust_Click")]
		[InlineData("btn_cust_new_Click")]
		public void HomeCustomerButtonsOpenTheCustomerScreen(string handler)
		{
			MDIParentStart main = Started();
			Reflect.Click(main.childFormHome, handler);

			Assert.Equal(MDIParentStart.MODE_CUSTINFO, main.mode_prev);
			Assert.Same(main, main.childFormCustInfo.MdiParent);
		}

		[Fact]
		public void CustomerListByFeeGoesBackToTheSalesMenu()
		{
			MDIParentStart main = Started();
			main.mode = Reflect.Mode("MODE_BIZ_SALES_CUSTPETLIST");
			Reflect.Call(main, "ChangeChildForm");
			Reflect.Click(main.childFormBizCustDataByRyokinNo, "btn_back_Click");

			Assert.Equal(Reflect.Mode("MODE_SALES"), main.mode_prev);
		}
	}
}
