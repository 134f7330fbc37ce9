using System;
using System.ComponentModel;
using System.Data;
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

		// ポイント (the multi account's button, joined through its wrapper), then the dialog's OK (created through its
		// wrapper): the points go back into the spec and the bill.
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
					Reflect.Press(Reflect.Get(f, "btn_ok"));
				};
				Press(screen, "_btn_multi_point");
				Assert.Contains(closer.Seen, f => f is DialogPoint);
			}
			object spec = Reflect.Get(screen, "_specIns");
			Assert.Equal(100m, Reflect.Get(spec, "pt_service"));
			Assert.Equal(30m, Reflect.Get(spec, "pt_use"));
			Assert.Equal(-30, Reflect.Get(screen, "_billAmount"));
		}

		// Receipt (both its buttons), deposit receipt and bill: their print settings' 次へ leads to the print, whose report
		// file lies in the resource folder w.ac names.
		[Theory]
		[InlineData("_btn_print_receipt")]
		[InlineData("_btn_receipt")]
		[InlineData("_btn_print_receipt_withdrawal")]
		[InlineData("_btn_print_bill")]
		public void PrintSettingLeadsToThePrint(string button)
		{
			FormAccount screen = Open().childFormAccount;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					if (f is FormPrintSettingReceipt) Reflect.Press(Reflect.Get(f, "btn_next"));
					if (f is FormPrintSettingBill) Reflect.Click(f, "button_Click");
				};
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

		// 明細の写し with details: the copy dialog's OK closes it as confirmed.
		[Fact]
		public void CopyIsConfirmedWithOk()
		{
			FormAccount screen = Open().childFormAccount;
			((C1FlexGrid)Reflect.Get(screen, "_c1fg_spec_detail")).AddItem(new object[] { "a", 1500 }, 1, 0);
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => { if (f is DialogSpecDetailCopyPaste) Reflect.Press(Reflect.Get(f, "btn_ok")); };
				Press(screen, "_btn_copy_spec_detail");
				Assert.Equal(DialogResult.OK, Assert.Single(closer.Seen).DialogResult);
			}
		}

		// 傷病名 (the first of the pet insurance): the diagnosis list shows the names of the category chosen, and the name
		// double-clicked goes into the box. Its masters' query is hidden text, so the test hands it the tables.
		[Fact]
		public void DiagnosisChosenFromTheListGoesIntoTheBox()
		{
			FormAccount screen = Open().childFormAccount;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					if (!(f is DialogDiagnosisList)) return;
					DataTable categories = (DataTable)Reflect.Get(f, "dt_generalCategory");
					categories.Columns.Add("category_no", typeof(int));
					categories.Columns.Add("category_name", typeof(string));
					categories.Columns.Add("sort_no", typeof(int));
					categories.Rows.Add(2, "皮膚", 2);
					categories.Rows.Add(1, "消化器", 1);
					DataTable names = (DataTable)Reflect.Get(f, "dt_generalDiagnosis");
					names.Columns.Add("code", typeof(int));
					names.Columns.Add("category_no", typeof(int));
					names.Columns.Add("disp_name", typeof(string));
					names.Columns.Add("sort_no", typeof(int));
					names.Rows.Add(10, 1, "胃腸炎", 1);
					names.Rows.Add(20, 2, "皮膚炎", 2);
					names.Rows.Add(21, 2, "外耳炎", 1);
					Reflect.Call(f, "OnShown", EventArgs.Empty);
					((ComboBox)Reflect.Get(f, "cbbx_general")).SelectedIndex = 1;
					C1FlexGrid list = (C1FlexGrid)Reflect.Get(f, "c1fg_general");
					Assert.Equal(3, list.Rows.Count);
					list.Row = 2;
					Reflect.Call(list, "OnDoubleClick", EventArgs.Empty);
				};
				Press(screen, "_btn_diagnosis1_pf");
				Assert.Equal(DialogResult.OK, Assert.Single(closer.Seen).DialogResult);
			}
			Assert.Equal("皮膚炎", ((TextBox)Reflect.Get(screen, "_tbx_diagnosis1_pf")).Text);
		}

		// 明細書ごとの値引: its box takes the sheet's own discount and its button switches that discount from an amount to a
		// rate (at most 100%); the account's discount method stays. A discount that is no number is told, and the sheet's
		// discount stays. With two sheets, the sheet left keeps its discount.
		[Fact]
		public void DiscountBySpecIsTheSheetsOwn()
		{
			FormAccount screen = Open().childFormAccount;
			bool accountMethod = (bool)Reflect.Get(screen, "_isDiscountRate");
			TextBox box = (TextBox)Reflect.Get(screen, "_tbx_discount_by_spec");
			box.Text = "300";
			Reflect.Call(box, "OnValidating", new CancelEventArgs());
			Assert.Equal(300m, Reflect.Get(Reflect.Get(screen, "_specIns"), "discount"));
			Press(screen, "_btn_change_discount_by_spec");
			using (ModalCloser closer = new ModalCloser())
			{
				box.Text = "1割";
				Reflect.Call(box, "OnValidating", new CancelEventArgs());
				Assert.Equal("MessageBoxForm", Assert.Single(closer.Seen).GetType().Name);
			}
			// The rate's mark is hidden text, which the box does not show.
			Assert.Equal("100", box.Text);
			Assert.Equal(global::g.kk.yzd(), Reflect.Get(Reflect.Get(screen, "_specIns"), "discount_type"));
			Assert.Equal(accountMethod, Reflect.Get(screen, "_isDiscountRate"));
			((System.Collections.Generic.List<FormAccount.AccountDataSet>)Reflect.Get(screen, "_accountDataList")).AddRange(new FormAccount.AccountDataSet[2]);
			ComboBox sheet = (ComboBox)Reflect.Get(screen, "_cbbx_specselect_edit_disp");
			sheet.Items.AddRange(new object[] { "1", "2" });
			sheet.SelectedIndex = 1;
			Assert.Equal("0", box.Text);
			sheet.SelectedIndex = 0;
			Assert.Equal("100", box.Text);
		}

		// The multi account's card company: the pets' amounts are counted again, as by its payment options.
		[Fact]
		public void MultiCardCompanyCountsTheAmountsAgain()
		{
			FormAccount screen = Open().childFormAccount;
			Reflect.Set(screen, "_isMulti", true);
			Reflect.Set(screen, "_billAmount", -1);
			ComboBox corp = (ComboBox)Reflect.Get(screen, "_cbbx_multi_payment_creditcardcorp");
			corp.Items.Add("VISA");
			corp.SelectedIndex = 0;
			Assert.Equal(Reflect.Call(screen, "GetOwnerShare"), Reflect.Get(screen, "_billAmount"));
		}

		// The accounting's own dialogs answer through their buttons (created through their wrappers): the consult day moved
		// to the day typed (本日 writes it in the hidden date format), the card terminal's error continued past once its box
		// is ticked, the insurance warning answered yes.
		[Fact]
		public void AccountDialogsAnswerThroughTheirButtons()
		{
			using (ModalCloser closer = new ModalCloser())
			{
				DialogSpecDetail_DateChange day = new DialogSpecDetail_DateChange("2026/01/05");
				closer.OnSeen = f =>
				{
					((TextBox)Reflect.Get(f, "tbx_consult_date_dest")).Text = "2026/01/07";
					Reflect.Press(Reflect.Get(f, "btn_ok"));
				};
				Assert.Equal(DialogResult.OK, day.ShowDialog());
				Assert.Equal("2026/01/07", Reflect.Get(day, "m_consult_date_dest"));

				DialogPosConnectionErr terminal = new DialogPosConnectionErr();
				closer.OnSeen = f =>
				{
					((CheckBox)Reflect.Get(f, "cbx_force_contine")).Checked = true;
					Reflect.Press(Reflect.Get(f, "btn_force_contine"));
				};
				Assert.Equal(DialogResult.OK, terminal.ShowDialog());

				closer.OnSeen = f => Reflect.Press(Reflect.Get(f, "btn_yes"));
				Assert.Equal(DialogResult.Yes, new DialogInsPfWarn().ShowDialog());
			}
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
			Assert.Equal(2, Reflect.Get(screen, "_categoryIndex"));
		}

		// Insurance setting (the insurer of the plan code), a new sheet (its insurance data) and 未登録 (the stored pet
		// of the unregistered customer's karte): each reads a table w.ac names.
		[Theory]
		[InlineData("_btn_ins_setting")]
		[InlineData("_btn_add_spec")]
		[InlineData("_btn_unregist")]
		public void ButtonStopsAtTheTables(string button)
		{
			FormAccount screen = Open().childFormAccount;
			// The insurance plan table as the program starts: not read yet.
			typeof(FormAccount).Assembly.GetType("w.ClinicSettings").GetField("dtInsPlan", Reflect.Any).SetValue(null, null);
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
