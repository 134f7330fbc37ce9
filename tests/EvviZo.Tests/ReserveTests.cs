using System;
using System.Reflection;
using System.Windows.Forms;
using EvviZo;
using Xunit;

namespace EvviZo.Tests.Jobs
{
	// The reservation screen's month calendar and the reservation entry, up to the table
	// name, which comes from w.ac.
	public class ReserveTests
	{
		// The month calendar as the reservation screen holds it: moving to another day lays that
		// month out and frames the day; the reservation marks stop at w.ac inside the control's
		// own error handling.
		[Fact]
		public void CalendarLaysOutTheChosenMonth()
		{
			using (Form host = new Form())
			{
				UserCtrlCalendarLarge calendar = new UserCtrlCalendarLarge();
				host.Controls.Add(calendar);
				host.Show();
				calendar.SelectedDay = "2027/2/10";
				Application.DoEvents();

				LabelCalendar[,] days = (LabelCalendar[,])Reflect.Get(calendar, "_LabelCalendar");
				Assert.Equal("2027/02", ((Control)Reflect.Get(calendar, "lbl_header")).Text);
				Assert.Equal("2027/1/31", days[0, 0].Tag);
				Assert.Equal("2027/3/13", days[5, 6].Tag);
				Assert.Equal(3f, days[1, 3].BorderWidth);
				Assert.Equal("2027/2/10", days[1, 3].Tag);
				Assert.Equal("2027/2/10", calendar.SelectedDay);
			}
		}

		// 予約登録 on the reservation screen: the entry dialog for the selected day hands its values
		// back; writing the row stops at the reservation table's name (w.ac).
		[Fact]
		public void ReservationEntryHandsBackTheReservation()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_RESERVE"));
			FormReserve screen = main.childFormReserve;
			// Load switches the screen's docking tab to the calendar page, the one holding the month calendar.
			Reflect.Call(screen, "FormReserve_Load", screen, EventArgs.Empty);
			Assert.Equal((int)FormReserve.TABIDX.IDX_1_CAL, screen.C1DockingTab1.SelectedIndex);
			Assert.True(screen.C1DockingTab1.SelectedTab.Contains(screen.calendarlarge));
			((UserCtrlCalendarLarge)Reflect.Get(screen, "calendarlarge")).SelectedDay = "2027/2/10";
			DialogReserveRegistEdit entry = null;
			using (ModalCloser closer = new ModalCloser())
			{
				closer.OnSeen = f =>
				{
					entry = f as DialogReserveRegistEdit;
					if (entry == null) return;
					((ComboBox)Reflect.Get(entry, "cbbx_time_hour")).Text = "10";
					((ComboBox)Reflect.Get(entry, "cbbx_time_minute")).Text = "30";
					((TextBox)Reflect.Get(entry, "tbx_karte_no")).Text = "1001";
					((TextBox)Reflect.Get(entry, "tbx_petname")).Text = "ポチ";
					Reflect.Click(entry, "btn_register_Click");
				};
				Exception stop = Assert.ThrowsAny<Exception>(() => Reflect.Click(screen, "CT4IC_07_btn_reserve_register_Click"));
				Assert.IsType<TypeInitializationException>(stop.InnerException);
			}
			Assert.NotNull(entry);
			Assert.Equal("2027/02/10", entry.ds_reserve.nextvisit_date);
			Assert.Equal("10:30", entry.ds_reserve.time);
			Assert.Equal("1001", entry.ds_reserve.karte_no);
			Assert.Equal("ポチ", entry.ds_reserve.petname);
		}

		// The reservation entry's calendar button: the picker opens on the entry's date and writes
		// the picked day back into the date box.
		[Fact]
		public void DatePickerWritesThePickedDay()
		{
			using (DialogReserveRegistEdit entry = new DialogReserveRegistEdit("2027/02/10"))
			{
				entry.Show();
				DateTime shown = DateTime.MinValue;
				using (ModalCloser closer = new ModalCloser())
				{
					closer.OnSeen = f =>
					{
						object calendar = Reflect.Get(f, "calendar");
						shown = (DateTime)Reflect.Get(calendar, "Day");
						Reflect.Set(calendar, "Day", new DateTime(2027, 2, 20));
						Reflect.Click(f, "btn_ok_Click");
					};
					Reflect.Click(entry, "btn_date_calendar_Click");
					Assert.IsType<FormCalendar>(Assert.Single(closer.Seen));
				}
				Assert.Equal(new DateTime(2027, 2, 10), shown);
				Assert.Equal("2027/2/20", ((TextBox)Reflect.Get(entry, "tbx_date")).Text);
			}
		}

		// The reminder tool's path is hidden text: the screen finds no tool there and says so
		// with its own message instead of starting anything.
		[Fact]
		public void ReminderToolWithoutItsFileShowsTheMessage()
		{
			MDIParentStart main = Reflect.ShowScreen(Reflect.Mode("MODE_RESERVE"));
			using (ModalCloser closer = new ModalCloser())
			{
				Reflect.Click(main.childFormReserve, "CT4IC_137_btn_ptspost_Click");
				Assert.Single(closer.Seen);
			}
			Assert.Equal(Cursors.Default, main.childFormReserve.Cursor);
		}
	}
}
