using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Drawing;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The customer's registration dialog (name readings, address lists), the visitor entries, the sales and
	// karte dialogs and Home's search boxes, shown and worked as the user does.
	public class CustomerAndSalesDialogTests
	{
		// The customer dialog as the customer screen opens it to edit its customer.
		private static Form CustomerEdit()
		{
			Type customer = typeof(MDIParentStart).Assembly.GetType("w.CustomerRecord");
			ConstructorInfo edit = typeof(DialogCustRegisterEdit).GetConstructor(Reflect.Any, null, new[] { customer }, null);
			return (Form)edit.Invoke(new[] { Activator.CreateInstance(customer, true) });
		}

		// The main window's postal data as the start leaves it (ImportZipCsv makes the set, then fills it).
		private static void ZipDataLoaded()
		{
			Reflect.Set(Reflect.Main(), "_masterDataSet", new System.Data.DataSet());
		}

		// Where the action stopped (the message of what it threw, as the control raised it); null when it ran through.
		private static string StopOf(Action action)
		{
			Exception stop = Record.Exception(action);
			return (stop is TargetInvocationException ? stop.InnerException : stop)?.Message;
		}

		private static T Get<T>(object form, string name)
		{
			return (T)Reflect.Get(form, name);
		}

		// A name emptied with the keyboard empties its reading (the IME only ever adds to it).
		[Fact]
		public void ClearingTheNameClearsItsReading()
		{
			Form dialog = CustomerEdit();
			TextBox family = Get<TextBox>(dialog, "tbx_custname_family");
			TextBox kana = Get<TextBox>(dialog, "tbx_custname_family_kana");
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				kana.Text = "やまだ";
				Reflect.Call(family, "OnKeyUp", new KeyEventArgs(Keys.Back));
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("", kana.Text);
		}

		// An address chosen in the search result goes into the address box; 都道府県名を含める off leaves the
		// prefecture out of it.
		[Fact]
		public void ChosenAddressGoesInWithOrWithoutThePrefecture()
		{
			Form dialog = CustomerEdit();
			ListBox found = Get<ListBox>(dialog, "lbx_searchresult");
			TextBox address = Get<TextBox>(dialog, "tbx_address1");
			string with = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				found.Items.AddRange(new object[] { "東京都港区芝公園4丁目", "東京都港区芝5丁目" });
				found.SelectedIndex = 1;
				with = address.Text;
				Get<CheckBox>(dialog, "cbx_contain_pref_searchresult").Checked = false;
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("東京都港区芝5丁目", with);
			Assert.Equal("港区芝5丁目", address.Text);
		}

		// Choosing a prefecture lists its cities and choosing a city its addresses, both from the registered
		// addresses that w.ac names.
		[Fact]
		public void PrefectureAndCityListTheRegisteredAddresses()
		{
			ZipDataLoaded();
			Form dialog = CustomerEdit();
			ComboBox pref = Get<ComboBox>(dialog, "cbbx_prefname");
			ComboBox city = Get<ComboBox>(dialog, "cbbx_cityname");
			string[] stops = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				stops = new[]
				{
					StopOf(() => pref.SelectedIndex = pref.Items.IndexOf("東京都")),
					StopOf(() => { city.Text = "港区"; Reflect.Call(city, "OnSelectionChangeCommitted", EventArgs.Empty); }),
				};
			}, out seen);

			Assert.Equal(47, pref.Items.Count);
			Assert.Equal(new[] { Reflect.WacStop, Reflect.WacStop }, stops);
		}

		// The karte's system coordination: a reversed period is refused with its warning, which goes once the box
		// is entered to mend it; a right period is taken.
		[Fact]
		public void SystemCoordinationChecksItsPeriod()
		{
			DialogSysCoordVFile dialog = new DialogSysCoordVFile("1001-01", "ポチ", "2027/02/10");
			TextBox begin = Get<TextBox>(dialog, "tbx_range_begin");
			Label warning = Get<Label>(dialog, "lbl_warn_range");
			bool refused = false, mending = true;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				Get<RadioButton>(dialog, "rbtn_range").Checked = true;
				begin.Text = "2027/02/10";
				Get<TextBox>(dialog, "tbx_range_end").Text = "2027/02/01";
				Get<Button>(dialog, "btn_ok").PerformClick();
				refused = warning.Visible && dialog.DialogResult == DialogResult.None;
				Reflect.Call(begin, "OnEnter", EventArgs.Empty);
				mending = warning.Visible;
				begin.Text = "2027/01/10";
				Get<Button>(dialog, "btn_ok").PerformClick();
			}, out seen);

			Assert.Empty(stops);
			Assert.True(refused);
			Assert.False(mending);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
		}

		// The calendar beside a date of the period writes the picked day into it.
		[Fact]
		public void SystemCoordinationCalendarWritesTheDay()
		{
			DialogSysCoordVFile dialog = new DialogSysCoordVFile("1001-01", "ポチ", "2027/02/10");
			Reflect.Call(dialog, "OnLoad", EventArgs.Empty);
			Get<RadioButton>(dialog, "rbtn_range").Checked = true;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f => Reflect.Press(Reflect.Get(f, "btn_ok"));
				Reflect.Press(Reflect.Get(dialog, "btn_calendar_end"));
				Assert.IsType<FormCalendar>(Assert.Single(closer.Seen));
			}
			Assert.Equal(DateTime.Today, DateTime.Parse(Get<TextBox>(dialog, "tbx_range_end").Text));
			dialog.Dispose();
		}

		// The entry of a karte for an unregistered owner opens with its warnings down and the registered pet kinds to
		// choose from.
		[Fact]
		public void UnregisteredKarteEntryListsThePetKinds()
		{
			Type ag = typeof(MDIParentStart).Assembly.GetType("w.ClinicSettings");
			string column = (string)typeof(MDIParentStart).Assembly.GetType("g.kk").GetMethod("aajq", Reflect.Any).Invoke(null, null);
			System.Data.DataTable kinds = new System.Data.DataTable();
			kinds.Columns.Add(column);
			kinds.Rows.Add("犬");
			kinds.Rows.Add("猫");
			FieldInfo kindTable = ag.GetField("dtPetKind", Reflect.Any);
			object loaded = kindTable.GetValue(null);
			kindTable.SetValue(null, kinds);
			try
			{
				DialogUnRegistKarteAdd dialog = new DialogUnRegistKarteAdd();
				bool warned = true;
				List<Form> seen;
				List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
					warned = Get<Label>(dialog, "lbl_warn_custnamesize").Visible || Get<Label>(dialog, "lbl_warn_petnamesize").Visible, out seen);

				Assert.Empty(stops);
				Assert.False(warned);
				Assert.Equal(new object[] { "犬", "猫" }, Get<ComboBox>(dialog, "cbbx_kind").Items.Cast<object>());
			}
			finally
			{
				kindTable.SetValue(null, loaded);
			}
		}

		// The sale's details show the karte number of its row.
		[Fact]
		public void SaleDetailsShowTheKarteNumber()
		{
			string column = (string)typeof(MDIParentStart).Assembly.GetType("g.kk").GetMethod("aayt", Reflect.Any).Invoke(null, null);
			System.Data.DataTable sales = new System.Data.DataTable();
			sales.Columns.Add(column);
			sales.Rows.Add("1001-01");
			DialogSalesDetail dialog = new DialogSalesDetail(sales.Rows[0]);
			string shown = null;
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () => shown = Get<Label>(dialog, "lbl_karte_no").Text, out seen);

			Assert.Empty(stops);
			Assert.Equal("1001-01", shown);
		}

		// A sale paid at the self-register can't go back before its checkout: only after-checkout editing is offered.
		[Fact]
		public void SelfRegisterSaleIsEditedAfterItsCheckout()
		{
			DialogSalesEdit_Select dialog = new DialogSalesEdit_Select(true, "A-0001");
			bool beforeOffered = true;
			string title = null;
			List<Form> seen;
			Reflect.ShowDialogWorked(dialog, () =>
			{
				beforeOffered = Get<Button>(dialog, "btn_before_checkout").Enabled;
				title = Get<Label>(dialog, "lbl_title").Text;
				Get<Button>(dialog, "btn_after_checkout").PerformClick();
			}, out seen);

			Assert.False(beforeOffered);
			Assert.Contains("A-0001", title);
			Assert.Equal(DialogResult.OK, dialog.DialogResult);
			Assert.False(dialog.is_before_checkout);
		}

		// Two diagnoses are chosen from one list: a first one chosen in the other list is forgotten when the list
		// is changed.
		[Fact]
		public void DiagnosisListForgetsAChoiceOfTheOtherList()
		{
			TextBox first = new TextBox(), second = new TextBox();
			DialogDiagnosisList dialog = new DialogDiagnosisList(false, ref first, ref second);
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () =>
			{
				C1.Win.C1FlexGrid.C1FlexGrid general = Get<C1.Win.C1FlexGrid.C1FlexGrid>(dialog, "c1fg_general");
				C1.Win.C1FlexGrid.C1FlexGrid anicom = Get<C1.Win.C1FlexGrid.C1FlexGrid>(dialog, "c1fg_anicom");
				general.Rows.Count = general.Rows.Fixed;
				general.AddItem(new object[] { "外耳炎" }, general.Rows.Count, general.Cols.Fixed);
				general.Row = general.Rows.Fixed;
				Reflect.Call(general, "OnDoubleClick", EventArgs.Empty);
				Get<C1.Win.C1Command.C1DockingTab>(dialog, "C1DockingTab1").SelectedIndex = 1;
				anicom.Rows.Count = anicom.Rows.Fixed;
				anicom.AddItem(new object[] { "皮膚炎" }, anicom.Rows.Count, anicom.Cols.Fixed);
				anicom.AddItem(new object[] { "結膜炎" }, anicom.Rows.Count, anicom.Cols.Fixed);
				anicom.Row = anicom.Rows.Fixed;
				Reflect.Call(anicom, "OnDoubleClick", EventArgs.Empty);
				anicom.Row = anicom.Rows.Fixed + 1;
				Reflect.Call(anicom, "OnDoubleClick", EventArgs.Empty);
			}, out seen);

			Assert.Empty(stops);
			Assert.Equal("皮膚炎", first.Text);
			Assert.Equal("結膜炎", second.Text);
		}

		// 料金項目別集計's amount tips come up over the totals row's cells, and not once the mouse has left them.
		[Fact]
		public void SalesByMonthTipComesUpOverTheTotals()
		{
			FormBizByMonth screen = Reflect.ShowScreen(Reflect.Mode("MODE_BIZ_SALES_BY_ITEM_BY_MONTH")).childFormBizByItemByMonth;
			Reflect.Call(screen, "OnLoad", EventArgs.Empty);
			C1.Win.C1FlexGrid.C1FlexGrid footer = Get<C1.Win.C1FlexGrid.C1FlexGrid>(screen, "c1fg_aggr_footer");
			footer.Rows.Count = 1;
			footer.Cols.Count = 3;
			footer[0, 1] = "5000";
			System.Drawing.Rectangle cell = footer.GetCellRect(0, 1);
			Reflect.Call(footer, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, cell.X + 2, cell.Y + 2, 0));
			C1.Win.C1SuperTooltip.PopupEventArgs over = new C1.Win.C1SuperTooltip.PopupEventArgs(footer);
			Reflect.Call(screen, "c_footer_tip_Popup", Reflect.Get(screen, "c_footer_tip"), over);
			Reflect.Call(footer, "OnMouseLeave", EventArgs.Empty);
			C1.Win.C1SuperTooltip.PopupEventArgs away = new C1.Win.C1SuperTooltip.PopupEventArgs(footer);
			Reflect.Call(screen, "c_footer_tip_Popup", Reflect.Get(screen, "c_footer_tip"), away);

			Assert.False(over.Cancel);
			Assert.True(away.Cancel);
		}

		// Home's keyword goes to the search screen, which searches it at once (its search reads w.ac's customers).
		[Fact]
		public void HomeKeywordIsSearchedOnTheSearchScreen()
		{
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			TextBox keyword = Get<TextBox>(main.childFormHome, "tbx_search_keyword");
			keyword.Text = "山田";
			string stop = StopOf(() => Reflect.Call(keyword, "OnKeyPress", new KeyPressEventArgs((char)Keys.Return)));
			keyword.Text = "";

			Assert.Equal(MDIParentStart.MODE_SEARCH, main.mode_prev);
			Assert.Equal("山田", Get<TextBox>(main.childFormSearch, "TextBoxSearchWord_Simple").Text);
			Assert.Equal(Reflect.WacStop, stop);
		}

		// Home's karte number typed in full-width opens the customer of the half-width number; the box shows its
		// focus while it has it.
		[Fact]
		public void HomeKarteNumberIsTakenInHalfWidth()
		{
			MDIParentStart main = Reflect.ShowScreen(MDIParentStart.MODE_HOME);
			TextBox number = Get<TextBox>(main.childFormHome, "tbx_search_no");
			Reflect.Call(number, "OnEnter", EventArgs.Empty);
			System.Drawing.Color focused = number.BackColor;
			number.Text = "１００１－０１";
			Reflect.Call(number, "OnLeave", EventArgs.Empty);
			System.Drawing.Color left = number.BackColor;
			Reflect.Call(number, "OnKeyPress", new KeyPressEventArgs((char)Keys.Return));
			number.Text = "";

			Assert.Equal(MDIParentStart.MODE_CUSTINFO, main.mode_prev);
			Assert.Equal("1001-01", main.m_karte_no);
			Assert.NotEqual(focused, left);
		}

		// The entry of a new customer and pets fits a 1280-wide screen: its OK is on the screen, captioned.
		[Fact]
		public void CustomerAndPetEntryShowsItsOk()
		{
			DialogVisitorAddCustPet entry = new DialogVisitorAddCustPet(true);
			bool onScreen = false;
			List<Form> seen;
			Reflect.ShowDialogWorked(entry, () =>
			{
				Button ok = Get<Button>(entry, "btn_ok");
				Rectangle screen = Screen.FromControl(entry).WorkingArea;
				onScreen = ok.Visible && entry.Width <= 1280 && screen.Contains(ok.RectangleToScreen(ok.ClientRectangle));
			}, out seen);

			Assert.True(onScreen);
			Assert.Equal("飼主番号", Get<Label>(entry, "Label9").Text);
		}

		// The T-card's magnetic data, as the reader types it, gives the card number.
		[Fact]
		public void TCardDataGivesTheCardNumber()
		{
			Form dialog = CustomerEdit();
			List<Form> seen;
			List<Exception> stops = Reflect.ShowDialogWorked(dialog, () => Get<TextBox>(dialog, "tbx_tcard_mag_read").Text = "A6001234567B", out seen);

			Assert.Empty(stops);
			Assert.Equal("6001234567", Get<TextBox>(dialog, "tbx_tcard_no").Text);
		}

		// A pet's chip embed date the box cannot read is refused as the box is left: the box gets back the date it
		// held when it was entered, not the neutering date's.
		[Fact]
		public void UnreadableEmbedDateGivesBackTheEnteredDate()
		{
			DialogPetRegisterEdit dialog = new DialogPetRegisterEdit(null, null, DialogPetRegisterEdit.MODE_ADD, new Point(-1, -1), -1);
			TextBox neuter = Get<TextBox>(dialog, "tbx_neuter_date");
			TextBox embed = Get<TextBox>(dialog, "tbx_microchip_embed_date");
			neuter.Text = "2019";
			Reflect.Call(neuter, "OnEnter", EventArgs.Empty);
			embed.Text = "2020";
			Reflect.Call(embed, "OnEnter", EventArgs.Empty);
			embed.Text = "2020年4月";
			Exception stop;
			using (ModalCloser closer = new ModalCloser())
			{
				stop = Record.Exception(() => Reflect.Call(embed, "OnLeave", EventArgs.Empty));
			}
			dialog.Dispose();

			Assert.Null(stop);
			Assert.Equal("2020", embed.Text);
		}
	}
}
