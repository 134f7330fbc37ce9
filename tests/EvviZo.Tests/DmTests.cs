using System;
using System.Collections.Generic;
using System.Windows.Forms;
using C1.Win.C1Command;
using C1.Win.C1FlexGrid;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The DM screen (Home's DM button, mode 11).
	public class DmTests
	{
		private static FormDM Open()
		{
			return Reflect.ShowScreen(Reflect.Mode("MODE_DM")).childFormDM;
		}

		private static T Field<T>(FormDM dm, string name)
		{
			return (T)Reflect.Get(dm, name);
		}

		// Opening: the choice of DM first; coming forward reads the saved lists, whose table name is in w.ac; Home
		// goes home.
		[Fact]
		public void OpensOnTheChoiceOfDmAndGoesHome()
		{
			FormDM dm = Open();
			Reflect.Call(dm, "tJ", dm, EventArgs.Empty);
			Assert.Equal(0, Field<C1DockingTab>(dm, "_c1tab_main").SelectedIndex);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Call(dm, "t3", dm, EventArgs.Empty));
			Assert.IsType<TypeInitializationException>(stop.InnerException);

			Reflect.Press(Field<Button>(dm, "_btn_home"));
			Assert.Equal(MDIParentStart.MODE_HOME, Reflect.Main().mode_prev);
		}

		// A new search: the conditions of the DM pressed; the search stops at the customers' table name (w.ac).
		[Fact]
		public void NewSearchShowsTheConditionsOfItsDm()
		{
			FormDM dm = Open();
			Reflect.Press(Field<Button>(dm, "_btn_dm_nomi_new"));

			Assert.Equal(1, Field<C1DockingTab>(dm, "_c1tab_main").SelectedIndex);
			Assert.Equal(FormDM.DmType.Nomi, Reflect.Get(dm, "SelectedDmType"));
			Assert.Equal("ノミDM", Field<Label>(dm, "_lbl_dm_title").Text);
			Assert.Equal(2, Field<C1DockingTab>(dm, "_c1tab_dm_search_type").SelectedIndex);
			Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Press(Field<Button>(dm, "_btn_go_serachlist")));
			Assert.IsType<TypeInitializationException>(stop.InnerException);
		}

		// Each DM's title is the heading of its button's panel: 狂犬病交付一覧's new search, カナ別リスト's last result
		// (whose saved lists are read from w.ac's table), a user DM under the name of its list registered.
		[Fact]
		public void TitleIsTheHeadingOfTheButtonsPanel()
		{
			FormDM dm = Open();
			Label title = Field<Label>(dm, "_lbl_dm_title");
			Reflect.Press(Field<Button>(dm, "_btn_dm_ky_issue_new"));
			Assert.Equal("狂犬病交付一覧", title.Text);

			Assert.ThrowsAny<Exception>(() => Reflect.Press(Field<Button>(dm, "_btn_list_kana_searched")));
			Assert.Equal("カナ別リスト", title.Text);

			Field<Label>(dm, "_lbl_dm_user2").Text = "春の健診";
			Assert.ThrowsAny<Exception>(() => Reflect.Press(Field<Button>(dm, "_btn_dm_user2")));
			Assert.Equal("春の健診", title.Text);
		}

		// The period of a search ends a month after its first day; the pet states keep 全て in step.
		[Fact]
		public void PeriodAndPetStatesFollowTheirButtons()
		{
			FormDM dm = Open();
			Field<TextBox>(dm, "_tbx_fila_begindate").Text = "2027/2/10";
			Reflect.Press(Field<Button>(dm, "_btn_fila_endmonth"));
			Assert.Equal("2027/03/09", Field<TextBox>(dm, "_tbx_fila_enddate").Text);

			Field<CheckBox>(dm, "_cbx_list_pet_all").Checked = true;
			Assert.True(Field<CheckBox>(dm, "_cbx_list_pet_adopt").Checked);
			Field<CheckBox>(dm, "_cbx_list_pet_dead").Checked = false;
			Assert.False(Field<CheckBox>(dm, "_cbx_list_pet_all").Checked);
		}

		// The vaccines of the first kind chosen in their list are shown beside the button.
		[Fact]
		public void VaccinesChosenAreShown()
		{
			FormDM dm = Open();
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					C1FlexGrid grid = (C1FlexGrid)Reflect.Get(f, "c1fg");
					grid.Rows.Count = 2;
					grid[1, 0] = true;
					grid[1, 2] = "5種混合";
					Reflect.Click(f, "bia");
				};
				Reflect.Press(Field<Button>(dm, "_btn_vac_medic_edit"));
				Assert.IsType<DialogDmVacMedicList>(Assert.Single(closer.Seen));
			}
			Assert.Equal("5種混合", Field<Label>(dm, "_lbl_vac_medic").Text);
		}

		// 全送付 / 全不送付 on the list before any search: the empty list stays as it is.
		[Fact]
		public void SendAllOnTheEmptyListDoesNothing()
		{
			FormDM dm = Open();
			Reflect.Press(Field<Button>(dm, "_btn_dm_send_all"));
			Reflect.Press(Field<Button>(dm, "_btn_dm_notsend_all"));
			Assert.Equal(1, Field<C1FlexGrid>(dm, "_c1fg_searchlist").Rows.Count);
		}

		// Print: the DM print setting of the DM chosen (未収金) opens and stops at its saved printer, read under a key from
		// w.ac; its 印刷 builds the DM's report and writes the DM's text for the targets first, with the writer of the DM's
		// type, which no piece holds (a placeholder).
		[Fact]
		public void PrintSettingsPrintReachesThePrint()
		{
			FormDM dm = Open();
			Reflect.Press(Field<Button>(dm, "_btn_dm_unpaid"));
			Exception print = null;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					try
					{
						Reflect.Press(Reflect.Get(f, "btn_print"));
					}
					catch (Exception e)
					{
						print = e.InnerException;
					}
				};
				List<Exception> stops = Reflect.Stops(() => Reflect.Press(Field<Button>(dm, "_btn_print_file_db")));
				Assert.IsType<DialogPrintSettingDm>(Assert.Single(closer.Seen));
				Assert.IsType<TypeInitializationException>(Assert.Single(stops));
			}
			Assert.IsType<NotSupportedException>(print);
			Assert.Equal("FormDM.WriteDmText_Unpaid", print.Message);
			Assert.Contains("FormDM.WriteDmText", print.StackTrace);
		}
	}
}
