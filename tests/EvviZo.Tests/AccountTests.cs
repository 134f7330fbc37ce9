using System;
using System.Linq;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The accounting screen (mode 6) as the main window opens it: its controls run their handlers. The spec's
	// tables, the settings and the report files are named by w.ac, whose type initializer stops at its hidden
	// key-file name, so the jobs that read them stop there.
	public class AccountTests
	{
		// A new screen each time, as the main window makes one when the last was closed.
		private static MDIParentStart Open()
		{
			MDIParentStart main = Reflect.Main();
			if (main.childFormAccount != null) main.childFormAccount.Dispose();
			return Reflect.ShowScreen(Reflect.Mode("MODE_ACCOUNT"));
		}

		// The control's own event, as a click on it raises it.
		private static void Press(FormAccount screen, string control)
		{
			Reflect.Press(Reflect.Get(screen, control));
		}

		[Fact]
		public void OpensAndGoesHome()
		{
			MDIParentStart main = Open();
			FormAccount screen = main.childFormAccount;
			// Load reads the clinic first, from the table w.ac names.
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(screen, "FormAccount_Load"));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			Reflect.Call(screen, "OnActivated", EventArgs.Empty);
			Reflect.Call(screen, "OnShown", EventArgs.Empty);

			Press(screen, "_btn_home");
			Assert.Equal(MDIParentStart.MODE_HOME, main.mode_prev);
		}

		// 精算 with no details: the screen's own check says so (its text is hidden) and no account is confirmed.
		[Fact]
		public void PayWithoutDetailsShowsItsCheck()
		{
			FormAccount screen = Open().childFormAccount;
			using (ModalCloser closer = new ModalCloser())
			{
				Press(screen, "_btn_pay");
				Assert.Contains(closer.Seen, f => f.GetType().Name == "MessageBoxForm");
				Assert.DoesNotContain(closer.Seen, f => f is DialogAccountCertificate);
			}
		}

		// ポイント (the multi account's button, joined through its wrapper): the points go back into the spec and the bill.
		[Fact]
		public void PointsGoBackIntoTheSpec()
		{
			FormAccount screen = Open().childFormAccount;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					if (!(f is DialogPoint)) return;
					((TextBox)Reflect.Get(f, "tbx_service")).Text = "100";
					((TextBox)Reflect.Get(f, "tbx_use")).Text = "30";
					Reflect.Click(f, "btn_ok_Click");
				};
				Press(screen, "_btn_multi_point");
				Assert.Contains(closer.Seen, f => f is DialogPoint);
			}
			object spec = Reflect.Get(screen, "kuf");
			Assert.Equal(100m, Reflect.Get(spec, "pt_service"));
			Assert.Equal(30m, Reflect.Get(spec, "pt_use"));
			Assert.Equal(-30, Reflect.Get(screen, "kta"));
		}

		// Receipt, deposit receipt and bill: their print settings lead to the print, whose report file lies in the
		// resource folder w.ac names.
		[Theory]
		[InlineData("_btn_print_receipt", "btn_next_Click")]
		[InlineData("_btn_print_receipt_withdrawal", "btn_next_Click")]
		[InlineData("_btn_print_bill", "button_Click")]
		public void PrintSettingLeadsToThePrint(string button, string next)
		{
			FormAccount screen = Open().childFormAccount;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is FormPrintSettingReceipt || f is FormPrintSettingBill) Reflect.Click(f, next); };
				Exception stop = Assert.ThrowsAny<Exception>(() => Press(screen, button));
				Assert.IsType<TypeInitializationException>(stop.InnerException);
				Assert.Contains(closer.Seen, f => f is FormPrintSettingReceipt || f is FormPrintSettingBill);
			}
		}

		// The calendars under the account date and the onset date write the picked day into their box.
		[Theory]
		[InlineData("_btn_paydate", "_tbx_account_date")]
		[InlineData("_btn_onsetdate1_calender", "_tbx_onsetdate1_pf")]
		public void CalendarWritesThePickedDay(string button, string box)
		{
			FormAccount screen = Open().childFormAccount;
			Press(screen, button);
			FormCalendar calendar = Application.OpenForms.OfType<FormCalendar>().Single();
			Reflect.Click(calendar, "btn_ok_Click");

			Assert.Equal(DateTime.Today, DateTime.Parse(((TextBox)Reflect.Get(screen, box)).Text));
			Assert.True(calendar.IsDisposed);
		}

		// 明細の写し・貼り付け: the copied details are added after the details once the paste is confirmed.
		[Fact]
		public void CopiedDetailsArePasted()
		{
			FormAccount screen = Open().childFormAccount;
			C1FlexGrid details = (C1FlexGrid)Reflect.Get(screen, "_c1fg_spec_detail");
			details.AddItem(new object[] { "a", 1500 }, 1, 0);
			details.AddItem(new object[] { "b", 300 }, 2, 0);
			using (ModalCloser closer = new ModalCloser())
			{
				Press(screen, "_btn_copy_spec_detail");
				closer.OnSeen = f => { if (f is DialogSpecDetailCopyPaste) Reflect.Click(f, "btn_yes_Click"); };
				Press(screen, "_btn_paste_spec");
			}
			Assert.Equal(5, details.Rows.Count);
			Assert.Equal("a", details[3, 0]);
			Assert.Equal(300, details[4, 1]);
		}

		// 保険の計算結果: the plan code heads it compares are hidden text; its own warning follows.
		[Fact]
		public void InsuranceCalculationWarns()
		{
			FormAccount screen = Open().childFormAccount;
			string caption = null;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => caption = f.Text;
				Reflect.Call(Reflect.Get(screen, "_pbx_ins_payment_detail"), "OnMouseClick", new MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0));
			}
			Assert.Equal("情報", caption);
		}

		// 未収の損金: the warning asks first (its OK needs a licence); closed without it, the box goes back.
		[Fact]
		public void UnpaidLossIsConfirmedFirst()
		{
			FormAccount screen = Open().childFormAccount;
			CheckBox loss = (CheckBox)Reflect.Get(screen, "_cbx_loss_unpaid");
			using (ModalCloser closer = new ModalCloser())
			{
				loss.Checked = true;
				Assert.Contains(closer.Seen, f => f is DialogUnpaidLossWarning);
			}
			Assert.False(loss.Checked);
		}

		// 料金の区分: the arrow side of a category button lists the category's items from the table w.ac names.
		[Fact]
		public void FeeCategoryListsItsItems()
		{
			FormAccount screen = Open().childFormAccount;
			Button category = (Button)Reflect.Get(screen, "_dbtn_consult_category2");
			MouseEventArgs arrow = new MouseEventArgs(MouseButtons.Left, 1, category.Width - 5, 5, 0);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Call(category, "OnMouseClick", arrow));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
			Assert.Equal(2, Reflect.Get(screen, "kuy"));
		}

		// Insurance setting (the insurer of the plan code) and a new sheet (its insurance data): each reads a table
		// w.ac names.
		[Theory]
		[InlineData("_btn_ins_setting")]
		[InlineData("_btn_add_spec")]
		public void ButtonStopsAtTheTables(string button)
		{
			FormAccount screen = Open().childFormAccount;
			// The insurance plan table as the program starts: not read yet.
			typeof(FormAccount).Assembly.GetType("w.ag").GetField("rrv", Reflect.Any).SetValue(null, null);
			Exception stop = Assert.ThrowsAny<Exception>(() => Press(screen, button));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}

		// 戻る: back to the spec list, which reads today's lists from w.ac's tables and tells that stop itself.
		[Fact]
		public void BackOpensTheSpecList()
		{
			MDIParentStart main = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				Press(main.childFormAccount, "_btn_back");
				Assert.Contains(closer.Seen, f => f.GetType().Name == "MessageBoxForm");
			}
			Assert.Equal(Reflect.Mode("MODE_SPECLIST"), main.mode_prev);
		}
	}
}
